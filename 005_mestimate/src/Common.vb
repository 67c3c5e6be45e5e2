Namespace Common

    ''' <summary>
    ''' 削除区分 (0:有効 9:削除)
    ''' </summary>
    Public Class DeleteKbn
        Public Const Enabled As Integer = 0
        Public Const Disabled As Integer = 9
    End Class

    ''' <summary>
    ''' スプレッドの入力
    ''' </summary>
    Public Module SpreadInput

        ''' <summary>
        ''' 入力中の文字を、文字セルの桁数（Shift_JIS のバイト数）までにする
        ''' </summary>
        Public Sub LimitToByteLength(ByVal spread As FarPoint.Win.Spread.FpSpread, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs)
            ' Leaves the text as it is unless the active cell is a text cell, the editor is a
            ' TextBoxBase and MaxLength is positive.
            Dim cellType As FarPoint.Win.Spread.CellType.TextCellType = TryCast(spread.ActiveSheet.GetCellType(e.Row, e.Column), FarPoint.Win.Spread.CellType.TextCellType)
            Dim editor As TextBoxBase = TryCast(spread.EditingControl, TextBoxBase)
            If cellType Is Nothing OrElse editor Is Nothing OrElse cellType.MaxLength <= 0 Then Return
            If MyUtility.Str.GetByteCount(editor.Text) <= cellType.MaxLength Then Return
            Dim text As String = editor.Text
            ' Cuts one character at a time from the end, so a double-byte character that crosses
            ' the limit goes whole. With MaxLength 5, "ab" plus two 2-byte characters (6 bytes)
            ' ends as "ab" plus one (4 bytes).
            Do While MyUtility.Str.GetByteCount(text) > cellType.MaxLength
                text = text.Remove(text.Length - 1)
            Loop
            editor.Text = text
            ' Puts the caret at the end of the shortened text so typing goes on from there.
            editor.SelectionStart = text.Length
        End Sub

    End Module

End Namespace
