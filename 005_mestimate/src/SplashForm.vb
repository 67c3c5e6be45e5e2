''' <summary>
''' 起動時のスプラッシュスクリーン。共通の待機画面 (CommonForm.SplashForm) に案内を表示する。
''' </summary>
Public Class SplashForm
    Inherits CommonForm.SplashForm

    ''' <summary>
    ''' 案内文を表示する。スプラッシュスクリーンは別のスレッドで動くので、その画面のスレッドで設定する。
    ''' </summary>
    Public Sub SetMessage(ByVal msg As String)
        ' When called from another thread, Invoke runs this same method synchronously on the
        ' splash screen's thread, where InvokeRequired is False, so the message is set there.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of String)(AddressOf SetMessage), msg)
            Return
        End If
        Me.GideMessage = msg
    End Sub

    ''' <summary>
    ''' プログラムのフォルダ
    ''' </summary>
    Public Function GetStartupPath() As String
        Return Application.StartupPath
    End Function

End Class
