''' <summary>
''' Button that cannot take focus, because its Selectable control style is turned off.
''' </summary>
Public Class ExNotSelectableButton
    Inherits Button

    Public Sub New()
        ' この呼び出しは、Windowsフォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.SetStyle(ControlStyles.Selectable, False)
    End Sub

End Class
