''' <summary>
''' INFORMATION MASTER MAINTENANCE
''' </summary>
Public Partial Class MMX993
    Inherits CommonForm.MasterForm

    ''' <summary>
    ''' SPREADLIST
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum SpdCol As Integer
        ''' <summary>
        ''' The column indexes double as the grid's cell indexes, and ProcessDisplay writes the two
        ''' date columns by the literal indexes 0 and 1. Renumbering these members means changing
        ''' those writes as well.
        ''' </summary>
        COLUMN_START_DATE = 0 ' 開始日付
        COLUMN_END_DATE = 1 ' 終了日付
        COLUMN_INFO_VALUE = 2 ' インフォメーション
        ''' <summary>
        ''' SetSpreadSheet hides this column. ProcessSave still reads its text and stores 1 in 自動区分
        ''' when the cell holds anything, and 0 when it is empty.
        ''' </summary>
        COLUMN_AUTO_KBN = 3 ' 自動区分
    End Enum

    ''' <summary>
    ''' デフォルトのレコード数
    ''' </summary>
    ''' <remarks></remarks>
    Private Const DEFAULT_ROWS As Integer = 50
    ''' <summary>
    ''' This is the layout of the stored 適用開始日付 and 適用終了日付 values. ProcessDisplay parses them with
    ''' it and shows them as yyyy/MM/dd. ProcessSave writes the same eight digits back as integers
    ''' after removing "/".
    ''' </summary>
    Private FMT_DATE As String = "yyyyMMdd"
    ''' <summary>
    ''' This token stands in for CRLF in stored 内容 text. ReplaceLF swaps CRLF for it before saving,
    ''' and ReplaceCHR13 swaps it back when displaying, so multi-line text survives the round trip.
    ''' </summary>
    Private inf_vbCrL As String = "{}"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Form_Load
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The order matters. ProcessCancel clears the grid and reloads it through CallDisplay
        ' before the function keys are enabled. Any exception in the chain is only reported, and
        ' the form still opens.
        Try
            ' Set function key property.
            Call SetFuncKeyProperty()
            ' Initialize control.
            Call InitializeControl()
            ' Process cancel.
            Call ProcessCancel()
            ' Change function key enabled.
            Call ChangeFuncKeyEnabled()
            ' Initialize common component.
            Call InitializeForm()
        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' フォーム表示後
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' The row highlighted here is whatever row is active before the cursor is moved to cell
        ' (0,0) on the next line. After a normal load that is row 0.
        spdSheet.Rows(spdSheet.ActiveRowIndex).BackColor = ColorInfo.InputFocusColor
        spdSheet.SetActiveCell(0, 0)
        spdList.Focus()
    End Sub

    ''' <summary>
    ''' Set function key property.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        ' Every function key is made visible here. Whether each one is usable is decided
        ' separately in ChangeFuncKeyEnabled.
        Me.FuncBackVisible = True
        Me.FuncNextVisible = True
        Me.FuncSaveVisible = True
        Me.FuncDeleteVisible = True
        Me.FuncViewVisible = True
        Me.FuncPrintVisible = True
        Me.FuncCancelVisible = True
        Me.FuncCloseVisible = True
    End Sub

    ''' <summary>
    ''' Initialize control.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        ' The format, grid layout and combo setup run in this order. Only SetSpreadSheet does any
        ' work; the other two are empty.
        Call SetControlFormat()
        Call SetSpreadSheet()
        Call SetComboItem()
    End Sub

    ''' <summary>
    ''' Set control format.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>
    ''' Set spread sheet.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()
        ' The auto column is only hidden, not removed, so ProcessSave can still read it. The
        ' information column is widened to take the freed space.
        spdSheet.ColumnHeader.Columns(SpdCol.COLUMN_AUTO_KBN).Visible = False
        spdSheet.ColumnHeader.Columns(SpdCol.COLUMN_INFO_VALUE).Width = 572
    End Sub

    ''' <summary>
    ''' Set combo item.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()

    End Sub

    ''' <summary>
    ''' Change function key enabled.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' Both branches assign identical values. Save, Cancel and Close are enabled and the rest
        ' disabled whatever FormDisplayStatus is.
        If (FormDisplayStatus = DisplayStatus.Display) Then

            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True

        Else

            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True

        End If

    End Sub

    ''' <summary>
    ''' 行挿入
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_InsRoww_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_InsRow.Click
        ' This inserts above the current row. With row 3 active, the new blank row takes index 3
        ' and the old row moves to 4. The active index stays 3, so the cursor lands on the new row
        ' at column 0.
        Try
            spdList.SuspendLayout()
            With spdList.ActiveSheet
                ' 行挿入
                .AddRows(.ActiveRowIndex, 1)
                ' 最初の列をアクティブにする
                .SetActiveCell(.ActiveRowIndex, 0)
            End With
            ' Layout is resumed after the insert so the grid redraws once rather than per change.
            spdList.ResumeLayout()
            ' フォーカスをスプレッドに設定
            spdList.Focus()
        Catch exp As Exception
            '例外発生
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 行削除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDeleteRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_DeleteRow.Click
        ' At least one row is always kept. With a single row the click only refocuses the grid and
        ' deletes nothing.
        If spdSheet.RowCount > 1 Then
            ' 行削除
            spdSheet.Rows(spdSheet.ActiveRowIndex).Remove()
        End If
        ' フォーカスをスプレッドに設定
        spdList.Focus()

    End Sub

    ''' <summary>
    ''' 行追加
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_AddRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_AddRow.Click
        ' This adds below the current row. With row 3 active, the new row is created at index 4,
        ' and the cursor is moved to row 4, column 0.
        Try
            spdList.SuspendLayout()
            With spdList.ActiveSheet
                ' 行挿入
                .AddRows(.ActiveRowIndex + 1, 1)
                ' 最初の列をアクティブにする
                .SetActiveCell(.ActiveRowIndex + 1, 0)
            End With
            spdList.ResumeLayout()
            ' フォーカスをスプレッドに設定
            spdList.Focus()
        Catch exp As Exception
            '例外発生
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Process back page.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function BackPageClick() As Boolean

        ' The result of ProcessMovePage is passed straight through, and here that method always
        ' returns True.
        Try
            ' Back page
            Return Me.ProcessMovePage(PageMoveType.BackPage)
        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally

        End Try

        ' This is reached only when ProcessMovePage threw and the exception was reported.
        Return True

    End Function

    ''' <summary>
    ''' Process next page.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function NextPageClick() As Boolean

        Try
            ' Next page
            Return Me.ProcessMovePage(PageMoveType.NextPage)
        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Process save.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function SaveClick() As Boolean

        ' Save runs in three stages: grid validation, a confirmation dialog, then ProcessSave. A
        ' failed check, a No answer or an exception all return False.
        Try
            ' Savable.
            If Not Me.IsSavable() Then
                Return False
            End If
            ' Confirm save.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Save) = DialogResult.Yes Then
                ' Save
                Return Me.ProcessSave()
            Else
                Return False
            End If
        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
            Return False
        Finally

        End Try

    End Function

    ''' <summary>
    ''' Process delete.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function DeleteClick() As Boolean

        ' This mirrors SaveClick. Here IsDeletable and ProcessDelete both just return True, so
        ' confirming does nothing else.
        Try
            ' Deletable.
            If Not Me.IsDeletable() Then
                Return False
            End If
            ' Confirm delete.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Delete) = DialogResult.Yes Then
                Return Me.ProcessDelete()
            Else
                Return False
            End If
        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally

        End Try

        ' This is reached only after an exception has been reported.
        Return True

    End Function

    ''' <summary>
    ''' Process print.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PrintClick() As Boolean

        ' Printing does nothing and reports success.
        Return True

    End Function

    ''' <summary>
    ''' Process cancel.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CancelClick() As Boolean

        ' The cancel confirmation defaults to the second button, so pressing Enter does not throw
        ' away edits. Yes clears and reloads the grid from the database.
        Try

            ' Confirm cancel.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                'キャンセル
                Return ProcessCancel()
            Else
                Return False
            End If

        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally

        End Try

        ' This is reached only after an exception in the confirmation or the reload.
        Return True

    End Function

    ''' <summary>
    ''' Process close.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean

        ' Close asks for confirmation first. On Yes, ProcessClose brings the main menu to the
        ' front.
        Try

            ' Confirm close.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = DialogResult.Yes Then
                ' Close
                Return ProcessClose()
            Else
                Return False
            End If
        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally

        End Try

        ' This is reached only after an exception has been reported.
        Return True

    End Function

    ''' <summary>
    ''' Display.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Display() As Boolean

        ' Data exceptions thrown by ProcessDisplay, such as a stored date that cannot be parsed,
        ' are caught here. They are reported, and True is returned.
        Try
            ' Displayable.
            If Not Me.IsDisplay() Then
                Return False
            End If
            Return Me.ProcessDisplay()
        Catch exp As Exception
            ' Exception
            Call MyMessage.MessageManager.ExceptionMsg(exp)
        Finally

        End Try

        Return True

    End Function

    ''' <summary>
    ''' Is displayable.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDisplay() As Boolean

        ' There are no preconditions for loading the master.
        Return True

    End Function

    ''' <summary>
    ''' Is savable.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsSavable() As Boolean

        ' This scans every grid row, including the padding rows, and stops at the first error. It
        ' shows the message, puts the cursor on the offending cell and returns False.
        Dim intRtn As Integer
        Dim strINFO_VALUE As String 'インフォメーション内容
        Dim strSTART_DATE As String '適用開始日
        Dim strEND_DATE As String '適用終了日


        ' The grid is read through spdList.ActiveSheet, but errors are pointed at through
        ' spdSheet.
        Dim sheet As FarPoint.Win.Spread.SheetView = spdList.ActiveSheet

        For intRow As Integer = 0 To sheet.RowCount - 1
            intRtn = 0
            ' Slashes and underscores are stripped from the date text. A fully entered date is
            ' left as bare digits, and a cell containing only those characters becomes empty.
            strSTART_DATE = sheet.Cells(intRow, SpdCol.COLUMN_START_DATE).Text.Replace("/", "").Replace("_", "")
            strEND_DATE = sheet.Cells(intRow, SpdCol.COLUMN_END_DATE).Text.Replace("/", "").Replace("_", "")
            strINFO_VALUE = sheet.Cells(intRow, SpdCol.COLUMN_INFO_VALUE).Text
            ' Rows whose three cells are all empty are skipped entirely. Any row with at least one
            ' value must pass every check below.
            If EmptyCheck(strSTART_DATE, strEND_DATE, strINFO_VALUE) = True Then
                If strSTART_DATE.Length = 0 Then
                    Call MyMessage.MessageManager.ErrorMsg("適用開始日が入力されていません。")
                    spdSheet.SetActiveCell(intRow, SpdCol.COLUMN_START_DATE)
                    spdList.Focus()
                    Return False
                End If

                ' The digits are read as a number and reshaped into a slashed date for IsDate. For
                ' example, "12345678" becomes "1234/56/78", which fails because there is no month
                ' 56.
                If Not (IsDate(CInt(MyUtility.clsUtil.nz(strSTART_DATE, 0)).ToString("0000/00/00"))) Then
                    Call MyMessage.MessageManager.ErrorMsg("適用開始日が不正です。")
                    spdSheet.SetActiveCell(intRow, SpdCol.COLUMN_START_DATE)
                    spdList.Focus()
                    Return False
                End If


                If strEND_DATE.Length = 0 Then
                    Call MyMessage.MessageManager.ErrorMsg("適用終了日が入力されていません。")
                    spdSheet.SetActiveCell(intRow, SpdCol.COLUMN_END_DATE)
                    spdList.Focus()
                    Return False
                End If

                ' The end date gets the same numeric reshaping and IsDate check as the start date.
                If Not (IsDate(CInt(MyUtility.clsUtil.nz(strEND_DATE, 0)).ToString("0000/00/00"))) Then
                    Call MyMessage.MessageManager.ErrorMsg("適用終了日が不正です。")
                    spdSheet.SetActiveCell(intRow, SpdCol.COLUMN_END_DATE)
                    spdList.Focus()
                    Return False
                End If

                ' This is a textual comparison of the digit strings. It agrees with date order
                ' when both are eight digits. A start after the end is rejected, while equal dates
                ' are allowed.
                If strSTART_DATE > strEND_DATE Then
                    Call MyMessage.MessageManager.ErrorMsg("適用範囲が不正です。")
                    spdSheet.SetActiveCell(intRow, SpdCol.COLUMN_START_DATE)
                    spdList.Focus()
                    Return False
                End If


                If strINFO_VALUE.Length = 0 Then
                    Call MyMessage.MessageManager.ErrorMsg("インフォメーション内容が入力されていません。")
                    spdSheet.SetActiveCell(intRow, SpdCol.COLUMN_INFO_VALUE)
                    spdList.Focus()
                    Return False
                End If


                ' The limit is 200 by MyUtility.Str.GetByteCount, which the message equates to 100
                ' full-width characters. Line breaks count as they stand in the cell, before
                ' ReplaceLF changes them.
                If MyUtility.Str.GetByteCount(strINFO_VALUE) > 200 Then
                    Call MyMessage.MessageManager.ErrorMsg("インフォメーションは全角100文字以内で入力してください。")
                    spdSheet.SetActiveCell(intRow, SpdCol.COLUMN_INFO_VALUE)
                    spdList.Focus()
                    Return False
                End If



            End If
        Next
        ' Reaching here means every non-blank row passed validation.
        sheet = Nothing
        Return True

    End Function

    ''' <summary>
    ''' Is deletable.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDeletable() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Is printable.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsPrintable() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Process display.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDisplay() As Boolean

        ' No select columns are passed, and rows come back ordered by 行番号. ProcessSave writes that
        ' column from the grid row position, so rows reload in the order they were saved.
        Dim dtMaster As DataTable
        Dim strSelect As List(Of String) = New List(Of String)
        Dim strOrderBy As List(Of String) = New List(Of String)
        Dim strINFO_VALUE As String 'インフォメーション内容
        Dim STR As String = String.Empty

        strOrderBy.Add("行番号")

        ' Get information master.
        dtMaster = MySqlDB.SqlGet.インフォメーションマスタ(strSelect, strOrderBy)

        ' When the master is empty the grid is given 50 blank rows for entry, and the fill loop is
        ' skipped.
        If dtMaster.Rows.Count = 0 Then
            ' Master Data is empty.
            spdSheet.RowCount = DEFAULT_ROWS
            ' Set focus.
            Call Me.SetFocus(spdList, 0, 0)
            Return True
        End If
        ' Lock drawing.
        spdList.SuspendLayout()

        ' After filling, the row count is padded to at least DEFAULT_ROWS. For example, 12 records
        ' give 50 rows and 70 records give 70.
        With spdSheet
            ' Master Data is not empty.
            .RowCount = dtMaster.Rows.Count
            ' Set data.
            For intRow As Integer = 0 To dtMaster.Rows.Count - 1

                strINFO_VALUE = String.Empty
                STR = String.Empty


                '適用開始終了日の2列をスプレッドにセット(YYYYMMDD -> YYYY/MM/DD)
                STR = dtMaster.Rows(intRow).Item("適用開始日付").ToString()
                ' ParseExact requires the stored value to be exactly yyyyMMdd. Anything else
                ' throws, which ends the fill and is reported by Display.
                .Cells(intRow, 0).Value = DateTime.ParseExact(STR, FMT_DATE, Nothing).ToString("yyyy/MM/dd")

                STR = dtMaster.Rows(intRow).Item("適用終了日付").ToString()
                .Cells(intRow, 1).Value = DateTime.ParseExact(STR, FMT_DATE, Nothing).ToString("yyyy/MM/dd")


                'インフォメーション
                .Cells(intRow, SpdCol.COLUMN_INFO_VALUE).Value = ReplaceCHR13(dtMaster.Rows(intRow).Item("内容").ToString())

            Next intRow
            ' Set default rows.
            spdSheet.RowCount = Math.Max(dtMaster.Rows.Count, DEFAULT_ROWS)
            ' Set focus.
            .SetActiveCell(0, 0)

        End With

        ' Drawing is resumed once the whole sheet has been filled.
        spdList.ResumeLayout()
        ' Set focus.
        spdList.Focus()

        Return True

    End Function

    ''' <summary>
    ''' Process move page.
    ''' </summary>
    ''' <param name="move"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean

        ' Page movement is not used on this form and always reports success.
        Return True

    End Function

    ''' <summary>
    ''' Process save.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSave() As Boolean

        'INFOマスタをクリア
        Dim sqlDB As MySqlDB.SqlserCommand = MySqlDB.SqlDB.GetCommand()
        ' Saving replaces the whole table. The truncate and every insert are queued on one command
        ' and sent together by Execute, so nothing reaches the database until validation and the
        ' loop have finished.
        sqlDB.AddQuery("TRUNCATE TABLE M_INFO")

        Dim intRow_end As Integer
        Dim strINFO_VALUE As String
        Dim sqlRow_Insert As Text.StringBuilder
        Dim intSeq As Integer
        With spdList.ActiveSheet
            ' Every grid row is visited. Only rows whose start date gives a non-zero number are
            ' inserted, so blank padding rows are dropped.
            For intRow As Integer = 0 To spdSheet.RowCount - 1
                intSeq = 0
                intRow_end = 0
                strINFO_VALUE = String.Empty

                ' intSeq holds the start date as a yyyyMMdd integer. It doubles as the skip test,
                ' where 0 means the row is empty.
                intSeq = CInt(MyUtility.clsUtil.nz(spdSheet.Cells(intRow, SpdCol.COLUMN_START_DATE).Text.Replace("/", "").Replace("_", ""), 0))
                If intSeq <> 0 Then
                    intRow_end = CInt(MyUtility.clsUtil.nz(spdSheet.Cells(intRow, SpdCol.COLUMN_END_DATE).Text.Replace("/", "").Replace("_", ""), 0))
                    ' CRLFs in the information text are turned into the inf_vbCrL token before
                    ' storage.
                    strINFO_VALUE = ReplaceLF((MyUtility.clsUtil.nz(spdSheet.Cells(intRow, SpdCol.COLUMN_INFO_VALUE).Value.ToString(), "")).ToString)
                    sqlRow_Insert = New Text.StringBuilder

                    sqlRow_Insert.Append(" INSERT INTO M_INFO (")
                    sqlRow_Insert.Append("  削除区分")
                    sqlRow_Insert.Append(", 更新端末")
                    sqlRow_Insert.Append(", 更新日時")
                    sqlRow_Insert.Append(", 適用開始日付 ")
                    sqlRow_Insert.Append(", 適用終了日付 ")
                    sqlRow_Insert.Append(", 行番号 ")
                    sqlRow_Insert.Append(", 内容 ")
                    sqlRow_Insert.Append(", 自動区分 ")
                    sqlRow_Insert.Append(") VALUES (")

                    ' Each row is written with 削除区分 0, the user's name as 更新端末 and a
                    ' yyyyMMddHHmmss timestamp as 更新日時.
                    sqlRow_Insert.Append("   " + (0).ToString)
                    sqlRow_Insert.Append(" ,'" + MyUtility.Str.IwantDbString(Me.UserInfo.SvMyName) + "'")
                    sqlRow_Insert.Append(" ,'" + Now.ToString("yyyyMMddHHmmss") + "'")
                    sqlRow_Insert.Append(" , " + CType(intSeq, String))
                    sqlRow_Insert.Append(" , " + CType(intRow_end, String))
                    ' 行番号 is the grid position plus one, and skipped blank rows leave gaps. For
                    ' example, data in rows 0 and 2 is stored as 1 and 3, and ordering on reload
                    ' is still correct.
                    sqlRow_Insert.Append(" , " + CType(intRow + 1, String))
                    sqlRow_Insert.Append(" ,'" + MyUtility.Str.IwantDbString(strINFO_VALUE) + "' ")
                    ' Any text in the hidden auto column marks the record as automatic.
                    If spdSheet.Cells(intRow, SpdCol.COLUMN_AUTO_KBN).Text.Length = 0 Then
                        sqlRow_Insert.Append(" ,0 ")
                    Else
                        sqlRow_Insert.Append(" ,1 ")
                    End If
                    sqlRow_Insert.Append(" )")

                    sqlDB.AddQuery(sqlRow_Insert.ToString)
                End If 'intSeq
            Next intRow
        End With
        ' If the batch does not return OK, the lock message is shown and False is returned. The
        ' grid keeps the user's edits.
        If sqlDB.Execute() <> MySqlDB.SqlDB.SqlStatus.OK Then
            MyMessage.MessageManager.LockMsg()
            Return False
        End If

        ' The success notice is shown only after Execute reports OK.
        MyMessage.MessageManager.CustomMsg("登録しました。",
                                     Me.Text,
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Information,
                                     MessageBoxDefaultButton.Button1)
        Return True
    End Function

    ''' <summary>
    ''' Process delete.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDelete() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Process print.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessPrint() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Process cancel.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCancel() As Boolean

        '表示行をクリア
        Me.spdList.ActiveSheet.RowCount = 0

        '再表示
        Call CallDisplay()

    End Function


    ''' <summary>
    ''' Process close.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean

        ' メインメニューをアクティブ化
        My.Forms.frmMainMenu.Activate()

        ' This only activates the main menu. The function itself always returns True.
        Return True

    End Function

    ''' <summary>
    ''' 開始／終了日時の表示変換
    ''' </summary>
    ''' <param name="COLUMN_START_DATE"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function DateTimeFmtCheck(ByVal COLUMN_START_DATE As String) As String
        ' The text is parsed with DateValue and formatted using the current culture. Slashes are
        ' removed and the first eight characters kept, which yields yyyyMMdd only when the culture
        ' writes dates as yyyy/MM/dd. Empty input returns empty.
        Dim intTIME_VALUE As Integer = Nothing
        Dim strDATE_VALUE As String = String.Empty
        If COLUMN_START_DATE.Length <> 0 Then
            strDATE_VALUE = DateValue(COLUMN_START_DATE).ToString
            strDATE_VALUE = Replace(strDATE_VALUE.ToString, "/", "", 1, -1)
            strDATE_VALUE = Strings.Left(strDATE_VALUE, 8)
            Return strDATE_VALUE
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' 日付と情報内容が全てヌルの場合
    ''' </summary>
    ''' <param name="dteSTART_DATE"></param>
    ''' <param name="dteEND_DATE"></param>
    ''' <param name="txtINFO_VALUE"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function EmptyCheck(ByVal dteSTART_DATE As String, ByVal dteEND_DATE As String, ByVal txtINFO_VALUE As String) As Boolean
        ' This returns False only when all three values are null or empty. The And operator
        ' evaluates every operand, which is harmless here.
        If String.IsNullOrEmpty(dteSTART_DATE) And String.IsNullOrEmpty(dteEND_DATE) And String.IsNullOrEmpty(txtINFO_VALUE) Then
            Return False
        Else : Return True
        End If

    End Function


    ''' <summary>
    ''' Every CRLF becomes the inf_vbCrL token. For example, "A", CRLF, "B" becomes "A{}B". A lone
    ''' CR or LF is left unchanged.
    ''' </summary>
    Protected Function ReplaceLF(ByVal txtINFO_VALUE As String) As String
        Dim txtCHANGE_VALUE As String = txtINFO_VALUE
        txtCHANGE_VALUE = Replace(txtINFO_VALUE, vbCrLf, inf_vbCrL)
        Return txtCHANGE_VALUE
    End Function

    ''' <summary>
    ''' This is the inverse of ReplaceLF: each inf_vbCrL token is turned back into CRLF for display
    ''' in the grid.
    ''' </summary>
    Protected Function ReplaceCHR13(ByVal txtINFO_VALUE As String) As String
        Dim txtCHANGE_VALUE As String = String.Empty
        txtCHANGE_VALUE = Replace(txtINFO_VALUE, inf_vbCrL, vbCrLf)
        Return txtCHANGE_VALUE
    End Function

End Class
