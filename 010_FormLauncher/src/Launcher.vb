Imports CommonForm

''' <summary>
''' 画面の起動。ログイン時に設定した色・会社情報・ログインユーザーを各画面に渡して表示する。
''' </summary>
Public Class Launcher

    ''' <summary>メニューの ITEM の画面種別: 1 はダイアログ、それ以外はメインメニューのパネル内に表示</summary>
    Public Const FormTypeDialog As Integer = 1

    ''' <summary>
    ''' SetInfo passes these three values to each form launched here, as they stand at that moment;
    ''' if a value was never assigned, the form gets Nothing.
    ''' </summary>
    Public Shared Property ColorInfo As MyInfo.ColorInfo
    Public Shared Property MySystem As MyInfo.MySystem
    Public Shared Property UserInfo As MyInfo.UserInfo

    Private Shared Sub SetInfo(ByVal form As BaseForm)
        form.ColorInfo = ColorInfo
        form.MySystem = MySystem
        form.UserInfo = UserInfo
    End Sub

    ''' <summary>
    ''' 検索画面をモーダルで表示し、行が選択されたときは True を返す。
    ''' </summary>
    Public Shared Function ShowSearchForm(Of T As SearchForm)(ByVal form As T) As Boolean
        SetInfo(form)
        form.ShowDialog()
        ' ShowDialog blocks until the form closes, so IsSelect is read only after the user has
        ' finished. The form is not disposed here, so the caller can still read the selected row.
        Return form.IsSelect
    End Function

    ''' <summary>
    ''' メニューから画面を表示する。パネル内に表示するときは、表示中の画面を閉じてから置き換える。
    ''' </summary>
    Public Shared Sub ShowFormMenu(ByVal form As BaseForm, ByVal owner As Form, ByVal panel As Panel, ByVal type As Integer)
        SetInfo(form)
        If type = FormTypeDialog Then
            form.ShowDialog(owner)
            ' ShowDialog does not dispose the form on close, so the dialog is disposed here.
            form.Dispose()
            Return
        End If

        ' ToList takes a copy first, because removing items from panel.Controls while enumerating
        ' it directly would break the loop.
        For Each shown As Form In panel.Controls.OfType(Of Form)().ToList()
            shown.Close()
            panel.Controls.Remove(shown)
        Next
        ' A Form must have TopLevel set to False before it can be added as a child control of the
        ' panel.
        form.TopLevel = False
        form.FormBorderStyle = FormBorderStyle.None
        form.Dock = DockStyle.Fill
        panel.Controls.Add(form)
        form.Show()
        form.BringToFront()
    End Sub

End Class
