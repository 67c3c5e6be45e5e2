''' <summary>
''' Passed to EnterKeyDown handlers, which can set MoveCancel to True to stop the control that
''' raised the event from moving focus afterwards.
''' </summary>
Public Class CustomKeyEventArgs
    Inherits EventArgs

    '拡張イベントキャンセル
    Dim _moveCancel As Boolean = False
    Public Property MoveCancel() As Boolean
        Get
            Return _moveCancel
        End Get
        Set(ByVal Value As Boolean)
            _moveCancel = Value
        End Set
    End Property

End Class
