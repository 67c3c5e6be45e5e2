''' <summary>
''' 画面共通のメッセージボックスを表示する。
''' </summary>
Public Class MessageManager

    ''' <summary>
    ''' ComfirmeMsg で表示する確認メッセージの種類
    ''' </summary>
    Public Enum MsgType
        ''' <summary>保存（登録）の確認</summary>
        Save
        ''' <summary>削除の確認</summary>
        Delete
        ''' <summary>キャンセル（取消）の確認</summary>
        Cancel
        ''' <summary>画面を閉じる（終了）確認</summary>
        Close
        ''' <summary>印刷の確認</summary>
        Print
        ''' <summary>印刷プレビューの確認</summary>
        PrintView
        ''' <summary>F3確定でＣＳＶファイルを出力する確認</summary>
        SaveComplete
    End Enum

    ''' <summary>
    ''' 確認メッセージを表示する（はい／いいえ）。
    ''' </summary>
    Public Shared Function ComfirmeMsg(ByVal type As MsgType, Optional ByVal defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
        ' Every branch of the Select, Case Else included, assigns both text and caption, so
        ' neither is read unset.
        Dim text As String
        Dim caption As String

        Select Case type
            Case MsgType.Save
                text = "保存します。よろしいですか？"
                caption = "保存確認"
            Case MsgType.Delete
                text = "削除します。よろしいですか？"
                caption = "削除確認"
            Case MsgType.Cancel
                text = "表示中の内容を取り消します。よろしいですか？"
                caption = "取消確認"
            Case MsgType.Close
                text = "画面を閉じます。よろしいですか？"
                caption = "終了確認"
            Case MsgType.Print
                text = "印刷します。よろしいですか？"
                caption = "印刷確認"
            Case MsgType.PrintView
                text = "印刷プレビューを表示します。よろしいですか？"
                caption = "プレビュー確認"
            Case MsgType.SaveComplete
                text = "ＣＳＶファイルを出力します。よろしいですか？"
                caption = "出力確認"
            ' Case Else runs only for a value outside the named members, such as an integer cast
            ' to MsgType, and shows a generic confirmation.
            Case Else
                text = "処理を実行します。よろしいですか？"
                caption = "確認"
        End Select

        ' With YesNo buttons the result is DialogResult.Yes or DialogResult.No. Button1 gives Yes
        ' the initial focus and Button2 gives it to No, so passing Button2 makes a plain Enter
        ' decline.
        Return MessageBox.Show(text, caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question, defaultButton)
    End Function

    ''' <summary>
    ''' 文言・ボタン・アイコンを指定してメッセージを表示する。
    ''' </summary>
    Public Shared Function CustomMsg(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons,
                                     ByVal icon As MessageBoxIcon, ByVal defaultButton As MessageBoxDefaultButton) As DialogResult
        ' All five arguments go to MessageBox.Show unchanged, so the possible DialogResult values
        ' depend on the buttons the caller chose.
        Return MessageBox.Show(text, caption, buttons, icon, defaultButton)
    End Function

    ''' <summary>
    ''' 例外の内容を表示する。
    ''' </summary>
    Public Shared Sub ExceptionMsg(ByVal ex As Exception)
        ' Only ex.Message is shown, on the line after the fixed heading; the exception type, stack
        ' trace and inner exceptions are not displayed.
        MessageBox.Show("エラーが発生しました。" & vbCrLf & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' エラーメッセージを表示する。
    ''' </summary>
    Public Shared Sub ErrorMsg(ByVal msg As String)
        ' These OK-only messages return nothing; the call simply blocks until the user closes the
        ' box.
        MessageBox.Show(msg, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>
    ''' お知らせのメッセージを表示する。
    ''' </summary>
    Public Shared Sub InformationMsg(ByVal msg As String)
        MessageBox.Show(msg, "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' 排他（ロック）エラーのメッセージを表示する。
    ''' </summary>
    Public Shared Sub LockMsg()
        ' The Exclamation icon is shared with ModifiedMsg, setting conflicts with other terminals
        ' apart from the Information messages.
        MessageBox.Show("他の端末で更新中です。" & vbCrLf & "しばらくしてから再度実行してください。", "排他エラー", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' 検索結果が０件のときのメッセージを表示する。
    ''' </summary>
    Public Shared Sub NotFoundMsg()
        MessageBox.Show("該当するデータがありません。", "検索", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' 表示後に他の端末でデータが更新されたときのメッセージを表示する。
    ''' </summary>
    Public Shared Sub ModifiedMsg()
        MessageBox.Show("他の端末でデータが更新されています。" & vbCrLf & "再表示してから処理してください。", "更新確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' 前のデータがないときのメッセージを表示する。
    ''' </summary>
    Public Shared Sub NoBackData()
        ' The caption names the direction, so the user sees which way navigation ran out of
        ' records.
        MessageBox.Show("前のデータはありません。", "前へ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' 次のデータがないときのメッセージを表示する。
    ''' </summary>
    Public Shared Sub NoNextData()
        MessageBox.Show("次のデータはありません。", "次へ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
