Imports System.Text
Imports MyMessage

''' <summary>
''' Screen that lists T_PRINT slips updated within a date range. Ticked rows are written to a .tsv
''' file in a remembered folder, and their export counters are updated.
''' </summary>
Public Class MMX201

#Region "コントロール"
    ''' <summary>
    ''' Values must match the designer's column order, 0 to 11. Cells are addressed by these
    ''' numbers, and the checkbox column is also addressed as a literal 0 elsewhere.
    ''' </summary>
    Enum SpdCol As Integer
        Checkbox = 0

        Cnt
        InputCode
        Ymd

        MitsumoriId
        MitsumoriEda
        TokuiCode
        TokuiName

        HinmeiCode
        HinmeiName
        Suryo
        KanriNo
    End Enum
#End Region

#Region "フォームロード"
    '-------------------------------------------------------------------------------
    '   フォームロード
    '-------------------------------------------------------------------------------
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' ProcessCancel runs before the dates are filled. It empties the single design-time row,
        ' which carries a sample date value.
        Try
            'ファンクションキー表示設定
            Call SetFuncKeyProperty()
            '初期化
            Call InitializeControl()
            'キャンセルボタン押下処理
            Call ProcessCancel()
            'ファンクションキー表示設定
            Call ChangeFuncKeyEnabled()
            'フォーム初期化処理
            Call InitializeForm()

            Me.FuncSaveText = "出力(F3)"

            ' Both bounds default to today as a yyyyMMdd string.
            Me.dte_MitsumoriYmdStart.InValue = Now().ToString("yyyyMMdd")
            Me.dte_MitsumoriYmdEnd.InValue = Now().ToString("yyyyMMdd")

            ' Restores the folder saved by btnSearch_Dir_Click under section PATH, key CSVOUTDIR.
            Me.txt_CsvDir.InValue = MyUtility.clsUtil.GetIniMestimateFile("PATH", "CSVOUTDIR", False)

        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub
#End Region

#Region "画面初期処理(OVERRIDE)"
    '-------------------------------------------------------------------------------
    '   ファンクションキー表示設定
    '-------------------------------------------------------------------------------
    Protected Overrides Sub SetFuncKeyProperty()
        Me.FuncBackVisible = False
        Me.FuncNextVisible = False
        Me.FuncSaveVisible = True
        Me.FuncDeleteVisible = False
        Me.FuncViewVisible = True
        Me.FuncPrintVisible = False
        Me.FuncCancelVisible = True
        Me.FuncCloseVisible = True
    End Sub
#End Region

#Region "画面初期処理"
    '-------------------------------------------------------------------------------
    '   初期化
    '-------------------------------------------------------------------------------
    Protected Overrides Sub InitializeControl()
        ' コントロール出力書式
        Call SetControlFormat()
        ' スプレッド初期設定
        Call SetSpreadSheet()
        ' コンボボックスアイテムセット
        Call SetComboItem()

    End Sub

    '-------------------------------------------------------------------------------
    'アプリ・コントロールの変色、書式設定
    '-------------------------------------------------------------------------------
    Protected Overrides Sub SetControlFormat()
        CommonControl.Format.SetDateFormat(dte_MitsumoriYmdStart, MySystem.Daykbn, False)
        CommonControl.Format.SetDateFormat(dte_MitsumoriYmdEnd, MySystem.Daykbn, False)
    End Sub
#End Region

#Region "スプレッドシート設定初期設定"
    '-------------------------------------------------------------------------------
    'スプレッドシート設定の初期設定
    '-------------------------------------------------------------------------------
    Protected Overrides Sub SetSpreadSheet()
        spdList.ImeMode = Windows.Forms.ImeMode.On

        ' KanriNo is hidden but must stay in the sheet, because the export reads its key from this
        ' column.
        spdSheet.Columns(SpdCol.KanriNo).Visible = False

    End Sub

#End Region

#Region "コンボボックスアイテムセット"
    '-------------------------------------------------------------------------------
    'コンボボックスアイテムセット
    '-------------------------------------------------------------------------------
    Protected Overrides Sub SetComboItem()
    End Sub
#End Region

#Region "ファンクションキー変色"
    '-------------------------------------------------------------------------------
    'ファンクションキー変色制御
    '-------------------------------------------------------------------------------
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' In the search-condition state, only output, cancel and close are enabled; otherwise only
        ' search, cancel and close are.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            If Me.EditMode = EditModeType.NewDataAppend Then
                Me.FuncDeleteEnabled = False
            Else
                Me.FuncDeleteEnabled = False
            End If
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True
        Else
            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = False
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = True
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True
        End If
    End Sub
#End Region

#Region "マウスダウン"
    Private Sub spdList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles spdList.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MenuAction.Show(spdList, e.X, e.Y)
        End If
    End Sub
#End Region

    ''' <summary>出力を中止されたかどうか</summary>
    Private Property IsCansel() As Boolean

    Private Sub btn_Cansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cansel.Click
        ' キャンセルフラグON。出力ループが行ごとに見て中止する
        IsCansel = True
    End Sub

    Private Sub btnSearch_Dir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Dir.Click
        Dim SelectPath As String = CStr(MyUtility.clsUtil.nz(txt_CsvDir.OutValue, "")).ToString
        If MyUtility.Folder.GetPath(SelectPath, "フォルダを指定してください。") Then
            ' The folder always ends with a backslash, so the file name can be appended directly.
            If SelectPath.Substring(SelectPath.Length - 1, 1) = "\" Then
            Else
                SelectPath = SelectPath & "\"
            End If
            Me.txt_CsvDir.InValue = SelectPath
            ' The folder is saved at once to mestimate.ini in the application's startup folder,
            ' under the same PATH and CSVOUTDIR that Form_Load reads. It is restored next time
            ' even if no export follows.
            MyUtility.Ini.PutIniString(System.Windows.Forms.Application.StartupPath & "\" & "mestimate.ini", "PATH", "CSVOUTDIR", SelectPath)
        End If
    End Sub

#Region "画面移動・処理実行"

#Region "前ページ"
    '-------------------------------------------------------------------------------
    'F1前へ押下時処理
    'Return   :True:正常終了 False:異常終了
    '-------------------------------------------------------------------------------
    Protected Overrides Function BackPageClick() As Boolean
        Try
            Return ProcessMovePage(PageMoveType.BackPage)
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "次ページ"
    '-------------------------------------------------------------------------------
    'F2次へ押下時処理
    'Return   :True:正常終了 False:異常終了
    '-------------------------------------------------------------------------------
    Protected Overrides Function NextPageClick() As Boolean
        Try
            Return ProcessMovePage(PageMoveType.Nextpage)
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "ＣＳＶ出力"
    '-------------------------------------------------------------------------------
    'F3確定押下時処理
    'Return   :True:処理終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function SaveClick() As Boolean
        Try
            If Not IsSavable() Then
                Return False
            End If
            If Not MessageManager.ComfirmeMsg(MessageManager.MsgType.SaveComplete) = Windows.Forms.DialogResult.Yes Then
                Return False
            End If
            Return ProcessSave()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True

    End Function
#End Region

#Region "削除"
    '-------------------------------------------------------------------------------
    'F4削除押下時処理
    'Return   :True:処理終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function DeleteClick() As Boolean
        Try
            If Not IsDeletable() Then
                Return False
            End If
            If Not MessageManager.ComfirmeMsg(MessageManager.MsgType.Delete) = Windows.Forms.DialogResult.Yes Then
                Return False
            End If
            Return ProcessDelete()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True

    End Function
#End Region

#Region "検索"
    '-------------------------------------------------------------------------------
    'F5検索押下時処理
    'Return   :True:処理終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ViewClick() As Boolean
        Try
            If Not IsDisplay() Then
                Return False
            End If
            Return ProcessDisplay()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "印刷"
    '-------------------------------------------------------------------------------
    'F6印刷押下時処理
    'Return   :True:処理終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function PrintClick() As Boolean
        Return True
    End Function
#End Region

#Region "キャンセル"
    '-------------------------------------------------------------------------------
    'F11キャンセル押下時処理
    'Return   :True:処理終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function CancelClick() As Boolean
        Try
            ' Button2 makes No the default, so pressing Enter does not clear the list.
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Return ProcessCancel()
            End If
            ' Focusを移動する
            If dte_MitsumoriYmdStart.Enabled Then
                dte_MitsumoriYmdStart.Focus()
            Else
                spdList.Focus()
            End If

            Return False
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "閉じる"
    '-------------------------------------------------------------------------------
    'F12閉じる押下時処理
    'Return   :True:処理終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function CloseClick() As Boolean
        Try
            If Not MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return False
            End If
            Return ProcessClose()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "検索処理"

#Region "検索実行"
    '-------------------------------------------------------------------------------
    '検索実行
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function Display() As Boolean
        Try
            If Not IsDisplay() Then
                Return False
            End If
            Return ProcessDisplay()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "検索処理チェック"
    '-------------------------------------------------------------------------------
    '検索処理チェック
    'Return   :True:正常　False:入力エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function IsDisplay() As Boolean
        ' A YMDValue of 0 or 10101 counts as no date entered.
        If CInt(MyUtility.clsUtil.nz(Me.dte_MitsumoriYmdStart.YMDValue, 0)) = 0 _
            Or CInt(MyUtility.clsUtil.nz(Me.dte_MitsumoriYmdStart.YMDValue, 0)) = 10101 Then
            SetErrorFocus(Me.dte_MitsumoriYmdStart)
            MessageManager.ErrorMsg("日付開始を入力してください。")
            Return False
        End If

        If CInt(MyUtility.clsUtil.nz(Me.dte_MitsumoriYmdEnd.YMDValue, 0)) = 0 _
            Or CInt(MyUtility.clsUtil.nz(Me.dte_MitsumoriYmdEnd.YMDValue, 0)) = 10101 Then
            SetErrorFocus(Me.dte_MitsumoriYmdEnd)
            MessageManager.ErrorMsg("日付終了を入力してください。")
            Return False
        End If

        ' A start equal to the end is allowed; only a start after the end is rejected.
        If CInt(MyUtility.clsUtil.nz(Me.dte_MitsumoriYmdStart.YMDValue, 0)) > CInt(MyUtility.clsUtil.nz(Me.dte_MitsumoriYmdEnd.YMDValue, 0)) Then
            SetErrorFocus(Me.dte_MitsumoriYmdStart)
            MessageManager.ErrorMsg("日付期間が不正（開始＞終了）です。")
            Return False
        End If

        Return True
    End Function
#End Region
#End Region

#Region "登録処理"
    '-------------------------------------------------------------------------------
    '登録処理チェック
    'Return   :True:処理終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function IsSavable() As Boolean
        Dim ret As Boolean = True
        For i As Integer = 0 To spdSheet.RowCount - 1
            ' Rows loaded by ProcessDisplay hold an empty string or a Boolean here. Empty and
            ' "False" both count as unticked; anything else counts as ticked.
            Dim chk As String = spdSheet.Cells(i, 0).Value.ToString()
            If chk = "False" Or chk = "" Then
                Continue For
            End If
            ret = False
            Exit For
        Next

        ' ret stays True only when no row was ticked.
        If ret = True Then
            MessageManager.ErrorMsg("１件も選択されていません。")
            spdList.Focus()
            SetFocus(Me.spdList, 0, 0)
            Return False
        End If

        Return True
    End Function
    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function
    Protected Overrides Function IsPrintable() As Boolean
        Return True
    End Function


#End Region

#Region "検索処理"
    '-------------------------------------------------------------------------------
    '検索処理
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ProcessDisplay() As Boolean

        ' Lists T_PRINT rows whose 更新日時 falls in the range. When nothing matches, it returns False
        ' before the sheet is touched, so the previous list stays.
        Dim dt As DataTable
        Dim StringSql2 As New StringBuilder
        Dim strYMD_From As String = String.Empty
        Dim strYMD_To As String = String.Empty

        ' The dates become text bounds for 更新日時: a yyyyMMdd value d gives d & "000000" and d &
        ' "999999". Any 更新日時 text that starts with the end date and continues with six digits
        ' sorts no higher than the upper bound, so the range is inclusive by whole day.
        strYMD_From = Me.dte_MitsumoriYmdStart.YMDValue.ToString() & "000000"
        strYMD_To = Me.dte_MitsumoriYmdEnd.YMDValue.ToString() & "999999"

        StringSql2.Length = 0
        StringSql2.Append(" SELECT ")
        StringSql2.Append("      T.削除区分  ")
        StringSql2.Append("    , T.更新端末  ")
        StringSql2.Append("    , T.更新日時  ")
        StringSql2.Append("    , T.管理番号  ")
        StringSql2.Append("    , T.CSV最終出力日  ")
        StringSql2.Append("    , T.CSV回数  ")
        StringSql2.Append("    , T.入力者  ")
        StringSql2.Append("    , T.計算日  ")
        StringSql2.Append("    , T.見積ＩＤ  ")
        StringSql2.Append("    , T.見積ＩＤ枝番  ")
        StringSql2.Append("    , T.TKCODE  ")
        StringSql2.Append("    , T.SHCODE  ")
        StringSql2.Append("    , T.TKNAME  ")
        StringSql2.Append("    , T.SHNAME  ")
        StringSql2.Append("    , T.SURYO_ATAI  ")
        StringSql2.Append("    ,COALESCE(C.社員名称,'')          AS 入力者名称")
        StringSql2.Append(" FROM ")
        StringSql2.Append("    T_PRINT T")
        ' LEFT JOIN keeps slips whose 入力者 has no M_SYAIN row; COALESCE returns '' as their name.
        StringSql2.Append("       LEFT JOIN M_SYAIN  C  ON T.入力者 = C.社員コード")
        StringSql2.Append(" WHERE 1 = 1 ")
        ' Only rows with 削除区分 0 are listed.
        StringSql2.Append(" AND   T.削除区分   = " & 0.ToString())

        StringSql2.Append(" AND   T.更新日時 >= '" & strYMD_From & "'")
        StringSql2.Append(" AND   T.更新日時 <= '" & strYMD_To & "'")


        ' This uses the same ordering as the export query, so file rows follow the order shown on
        ' screen.
        StringSql2.Append(" ORDER BY ")
        StringSql2.Append("      T.入力者  ")
        StringSql2.Append("    , T.計算日  ")
        StringSql2.Append("    , T.見積ＩＤ  ")
        StringSql2.Append("    , T.見積ＩＤ枝番  ")

        dt = MySqlDB.SqlDB.SqlSelect(StringSql2.ToString())
        If dt.Rows.Count = 0 Then
            SetErrorFocus(Me.dte_MitsumoriYmdStart)
            MessageManager.ErrorMsg("該当データが存在しません。")
            Return False
        End If

        EditMode = EditModeType.DataEdit

        ' Dropping the row count to zero first discards the previous result's cells, including the
        ' pink back colours set below, before the new rows are added.
        spdSheet.RowCount = 0
        spdSheet.RowCount = dt.Rows.Count

        ' Always true here, because an empty result has already returned above.
        If dt.Rows.Count > 0 Then

            With Me.spdSheet
                Dim ymd As String

                For i As Integer = 0 To dt.Rows.Count - 1
                    .Rows(i).Height = 25
                    ' Every checkbox starts as an empty string rather than Nothing. IsSavable
                    ' relies on this when it calls Value.ToString().
                    .Cells(i, SpdCol.Checkbox).Value = String.Empty

                    ' The "#" format renders 0 as an empty string, so a slip never exported shows
                    ' a blank count, while 3 shows "3".
                    .Cells(i, SpdCol.Cnt).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i)("CSV回数"), 0)).ToString("#")
                    .Cells(i, SpdCol.InputCode).Value = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("入力者名称"), ""))
                    ' The cell shows the staff name; Tag keeps the raw 入力者 code.
                    .Cells(i, SpdCol.InputCode).Tag = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("入力者"), 0))

                    ' The raw 計算日 number is formatted as an era date and shortened: 平成 becomes H,
                    ' 年 and 月 become dots, and 日 is dropped, matching the "H 99.99.99" sample in
                    ' the designer. Other era names are left as formatted.
                    ymd = MyUtility.MyDateTime.Format(CLng(MyUtility.clsUtil.nz(dt.Rows(i)("計算日"), 0)).ToString.Trim, MySystem.Daykbn, False, "YMD", True, False)
                    ymd = ymd.Replace("平成", "H")
                    ymd = ymd.Replace("年", ".")
                    ymd = ymd.Replace("月", ".")
                    ymd = ymd.Replace("日", "")
                    .Cells(i, SpdCol.Ymd).Value = ymd
                    ' Tag keeps the unformatted 計算日 value.
                    .Cells(i, SpdCol.Ymd).Tag = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("計算日"), 0)).ToString

                    .Cells(i, SpdCol.MitsumoriId).Value = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("見積ＩＤ"), ""))
                    .Cells(i, SpdCol.MitsumoriEda).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i)("見積ＩＤ枝番"), 0)).ToString

                    ' Codes are left-padded with zeros to 5 digits for the customer and 6 for the
                    ' product, so "12" shows as "00012" and "000012".
                    .Cells(i, SpdCol.TokuiCode).Value = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("TKCODE"), "")).PadLeft(5, "0"c)
                    .Cells(i, SpdCol.TokuiName).Value = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("TKNAME"), ""))
                    .Cells(i, SpdCol.HinmeiCode).Value = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("SHCODE"), "")).PadLeft(6, "0"c)
                    .Cells(i, SpdCol.HinmeiName).Value = CStr(MyUtility.clsUtil.nz(dt.Rows(i)("SHNAME"), ""))
                    ' "#,#" adds thousands separators, so 12345 shows as "12,345" and 0 shows
                    ' blank.
                    .Cells(i, SpdCol.Suryo).Value = CDec(MyUtility.clsUtil.nz(dt.Rows(i)("SURYO_ATAI"), 0)).ToString("#,#")
                    ' This hidden column holds the key that the export builds its IN clause from.
                    .Cells(i, SpdCol.KanriNo).Value = CLng(MyUtility.clsUtil.nz(dt.Rows(i)("管理番号"), 0)).ToString()
                    '得意先コード・商品コードが見つかっていなかった時、色を変える
                    If (CInt(MyUtility.clsUtil.nz(dt.Rows(i)("TKCODE"), 0)) = 0) Then
                        .Cells(i, SpdCol.TokuiCode).BackColor = Color.LightPink
                    End If
                    If (CInt(MyUtility.clsUtil.nz(dt.Rows(i)("SHCODE"), 0)) = 0) Then
                        .Cells(i, SpdCol.HinmeiCode).BackColor = Color.LightPink
                    End If

                Next
            End With
        End If

        ' After loading, the list takes focus, search is disabled and output is enabled.
        spdSheet.SetActiveCell(0, 0)

        spdList.Enabled = True
        spdList.Focus()
        Me.SetFocus(spdList, 0, 0)
        Me.FuncViewEnabled = False
        Me.FuncSaveEnabled = True
        Return True
    End Function
#End Region

#Region "画面移動"
    '-------------------------------------------------------------------------------
    '画面移動
    'Param    :move:画面移動フラグ
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean

        Return True
    End Function
#End Region

#Region "登録処理"
    '-------------------------------------------------------------------------------
    '登録処理
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ProcessSave() As Boolean
        Return Me_MakeCSV()
    End Function
#End Region

#Region "削除処理"
    '-------------------------------------------------------------------------------
    '削除処理
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ProcessDelete() As Boolean

        Return True
    End Function
#End Region

#Region "印刷処理"
    '-------------------------------------------------------------------------------
    '印刷処理
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ProcessPrint() As Boolean

        Return True
    End Function
#End Region

#Region "キャンセル処理"
    '-------------------------------------------------------------------------------
    'キャンセル処理
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ProcessCancel() As Boolean
        spdSheet.RowCount = 0
        spdSheet.SetActiveCell(0, 0)
        Me.SetFocus(dte_MitsumoriYmdStart)
        Return True
    End Function
#End Region

#Region "閉じる処理"
    '-------------------------------------------------------------------------------
    '閉じる処理
    'Return   :True:正常終了　False:入力値エラー
    '-------------------------------------------------------------------------------
    Protected Overrides Function ProcessClose() As Boolean

        ' This only brings the main menu forward; nothing in this method closes this form.
        My.Forms.frmMainMenu.Activate()

        Return True
    End Function
#End Region

#End Region

    Private Sub MenuAction1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAction1.Click

        ' An ActiveRowIndex below 0 means there is no active row, so nothing is ticked.
        If spdList.ActiveSheet.ActiveRowIndex >= 0 Then
            spdList.ActiveSheet.Cells(spdList.ActiveSheet.ActiveRowIndex, 0).Value = True
        End If
    End Sub

    Private Sub MenuAction2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAction2.Click
        If spdList.ActiveSheet.ActiveRowIndex >= 0 Then
            spdList.ActiveSheet.Cells(spdList.ActiveSheet.ActiveRowIndex, 0).Value = False
        End If
    End Sub

    Private Sub MenuAction3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAction3.Click
        Me.spdList.SuspendLayout()
        With spdList.ActiveSheet
            Me.Cursor = Cursors.WaitCursor
            ' DoEvents lets the wait cursor appear before the loop. The loop ticks every row in
            ' the sheet, not only the visible ones.
            Application.DoEvents()
            For i As Integer = 0 To .RowCount - 1
                .Cells(i, 0).Value = True
            Next
            Me.Cursor = Cursors.Default
        End With
        Me.spdList.ResumeLayout()
    End Sub

    Private Sub MenuAction4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAction4.Click
        Me.spdList.SuspendLayout()
        With spdList.ActiveSheet
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            For i As Integer = 0 To .RowCount - 1
                .Cells(i, 0).Value = False
            Next
            Me.Cursor = Cursors.Default
        End With
        Me.spdList.ResumeLayout()
    End Sub

#Region "自作パターンのＣＳＶを出力する"
    ''' <summary>
    ''' Writes the ticked rows to a tab-separated file, then raises their export count. Returns
    ''' False when nothing matches, on a lock, or on any exception, which is shown in a message box.
    ''' </summary>
    Private Function Me_MakeCSV() As Boolean

        Try

            Dim cmd As MySqlDB.SqlserCommand
            Dim dt As DataTable
            Dim strQuery As String
            Dim sbSql As New StringBuilder
            Dim r As Integer

            sbSql = New StringBuilder()
            cmd = MySqlDB.SqlDB.GetCommand()

            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
            Application.DoEvents()

            strQuery = String.Empty
            For r = 0 To spdSheet.RowCount - 1
                ' Only a cell whose text reads "True" counts as ticked. Empty or "False" text
                ' leaves the row out.
                If CStr(MyUtility.clsUtil.nz(spdSheet.Cells(r, 0).Text, "")).ToString = "True" Then
                    If strQuery.Length = 0 Then
                        strQuery = strQuery & " 管理番号 IN ( "
                    Else
                        strQuery = strQuery & " ,"
                    End If
                    ' The key comes from the hidden KanriNo column. With two ticked rows holding
                    ' 管理番号 101 and 205, the clause becomes " 管理番号 IN ( 101 ,205 ) ".
                    strQuery = strQuery & CLng(MyUtility.clsUtil.nz(spdSheet.Cells(r, SpdCol.KanriNo).Value, 0)).ToString()
                End If
            Next

            ' The closing parenthesis is added only when at least one row matched. If none
            ' matched, strQuery stays empty and is skipped below.
            If strQuery.Length <> 0 Then
                strQuery = strQuery & " ) "
            End If

            sbSql.Length = 0
            sbSql.Append(" SELECT ")
            sbSql.Append("     削除区分 ")
            sbSql.Append("    ,更新端末 ")
            sbSql.Append("    ,更新日時  ")
            sbSql.Append("    ,管理番号  ")
            sbSql.Append("    ,CSV最終出力日  ")
            sbSql.Append("    ,CSV回数  ")
            sbSql.Append("    ,入力者   ")
            sbSql.Append("    ,計算日   ")
            sbSql.Append("    ,見積ＩＤ  ")
            sbSql.Append("    ,見積ＩＤ枝番  ")
            sbSql.Append("    ,TKCODE  ")
            sbSql.Append("    ,SHCODE  ")
            sbSql.Append("    ,JU_COM  ")
            sbSql.Append("    ,INPUT_CODE  ")
            sbSql.Append("    ,TNCODE  ")
            sbSql.Append("    ,TKCODE_PAR  ")
            sbSql.Append("    ,TKNAME  ")
            sbSql.Append("    ,SHNAME  ")
            sbSql.Append("    ,HACCHU_BI  ")
            sbSql.Append("    ,NOKI  ")
            sbSql.Append("    ,NOKI_COM  ")
            sbSql.Append("    ,SURYO_COM  ")
            sbSql.Append("    ,SURYO_ATAI  ")
            sbSql.Append("    ,TANKA  ")
            sbSql.Append("    ,SHIAGARI_SUNPOU  ")
            sbSql.Append("    ,KAMI_CODE1  ")
            sbSql.Append("    ,KAMI_NAME1  ")
            sbSql.Append("    ,KAMI_CODE2  ")
            sbSql.Append("    ,KAMI_NAME2  ")
            sbSql.Append("    ,SUNPOU_CODE1  ")
            sbSql.Append("    ,SUNPOU_NAME1  ")
            sbSql.Append("    ,SUNPOU_CODE2  ")
            sbSql.Append("    ,SUNPOU_NAME2  ")
            sbSql.Append("    ,TOSHI_MAISU1  ")
            sbSql.Append("    ,TOSHI_MAISU1_COM  ")
            sbSql.Append("    ,TOSHI_MAISU2  ")
            sbSql.Append("    ,TOSHI_MAISU2_COM  ")
            sbSql.Append("    ,YOSHI_NYUKA_BI  ")
            sbSql.Append("    ,YOSHI_NYUKA_BI_COM  ")
            sbSql.Append("    ,AFTER_J_SELECT  ")
            sbSql.Append("    ,AFTER_J_DANSAI  ")
            sbSql.Append("    ,AFTER_J_COM  ")
            sbSql.Append("    ,AFTER_F_SELECT  ")
            sbSql.Append("    ,AFTER_F_ETC  ")
            sbSql.Append("    ,AFTER_F_KBN1  ")
            sbSql.Append("    ,AFTER_F_KBN2  ")
            sbSql.Append("    ,AFTER_F_KBN3  ")
            sbSql.Append("    ,AFTER_F_COM  ")
            sbSql.Append("    ,AFTER_T_SELECT  ")
            sbSql.Append("    ,AFTER_T_ETC  ")
            sbSql.Append("    ,AFTER_T_KBN1  ")
            sbSql.Append("    ,AFTER_T_KBN2  ")
            sbSql.Append("    ,AFTER_T_KBN2_AUTO  ")
            sbSql.Append("    ,AFTER_T_COM  ")
            sbSql.Append("    ,AFTER_D_SELECT  ")
            sbSql.Append("    ,AFTER_D_ETC  ")
            sbSql.Append("    ,AFTER_D_KBN1  ")
            sbSql.Append("    ,AFTER_D_KBN2  ")
            sbSql.Append("    ,AFTER_D_KBN3  ")
            sbSql.Append("    ,AFTER_D_KBN4  ")
            sbSql.Append("    ,AFTER_D_KBN5  ")
            sbSql.Append("    ,AFTER_D_KBN6  ")
            sbSql.Append("    ,AFTER_D_COM  ")
            sbSql.Append("    ,AFTER_X_SELECT  ")
            sbSql.Append("    ,AFTER_X_COM  ")
            sbSql.Append("    ,TOM_KBN1  ")
            sbSql.Append("    ,TOM_KBN2  ")
            sbSql.Append("    ,TOM_KBN3  ")
            sbSql.Append("    ,TOM_KBN4  ")
            sbSql.Append("    ,KESSOKU_SU1  ")
            sbSql.Append("    ,KESSOKU_SU2  ")
            sbSql.Append("    ,TANI  ")
            sbSql.Append("    ,SHIAGARI_MIHON  ")
            sbSql.Append("    ,M_SHCODE1  ")
            sbSql.Append("    ,M_SHCODE2  ")
            sbSql.Append("    ,M_SHCODE3  ")
            sbSql.Append("    ,M_SHCODE4  ")
            sbSql.Append("    ,M_SHCODE5  ")
            sbSql.Append("    ,M_SHCODE6  ")
            sbSql.Append("    ,CS_INFO1  ")
            sbSql.Append("    ,CS_INFO2  ")
            sbSql.Append("    ,CS_INFO3  ")
            sbSql.Append("    ,CS_INFO4  ")
            sbSql.Append("    ,CS_INFO5  ")
            sbSql.Append("    ,PALET  ")
            sbSql.Append("    ,YAKITSUKE_SUNPOU  ")
            sbSql.Append("    ,SAPPAN_KBN  ")
            sbSql.Append("    ,YAKITSUKE_KBN  ")
            sbSql.Append("    ,YAKITSUKE_COM  ")
            sbSql.Append("    ,YAKITSUKE_HAN  ")
            sbSql.Append("    ,SHIAGE_YOTEI_BI  ")
            sbSql.Append("    ,SHIAGE_YOTEI_BI_COM  ")
            sbSql.Append("    ,OKIBAN  ")
            sbSql.Append("    ,YAKITSUKE_HOHOU  ")
            sbSql.Append("    ,YAKITSUKE_HOHOU1  ")
            sbSql.Append("    ,YAKITSUKE_HOHOU2  ")
            sbSql.Append("    ,YAKITSUKE_HOHOU3  ")
            sbSql.Append("    ,YAKITSUKE_HOHOU4  ")
            sbSql.Append("    ,OMOTE_KAISATSU  ")
            sbSql.Append("    ,OMOTE_COLOR  ")
            sbSql.Append("    ,OMOTE_COLOR_COM  ")
            sbSql.Append("    ,URA_KAISATSU  ")
            sbSql.Append("    ,URA_COLOR  ")
            sbSql.Append("    ,URA_COLOR_COM  ")
            sbSql.Append("    ,BIKO1  ")
            sbSql.Append("    ,BIKO2  ")
            sbSql.Append("    ,BIKO3  ")
            sbSql.Append("    ,BIKO4  ")
            sbSql.Append("    ,BIKO5  ")
            sbSql.Append("    ,BIKO6  ")
            sbSql.Append("    ,BIKO7  ")
            sbSql.Append("    ,BIKO8  ")
            sbSql.Append("    ,BIKO9  ")
            sbSql.Append("    ,BIKO10  ")
            sbSql.Append("    ,PRUP_BI  ")
            sbSql.Append("    ,PRUP_COM  ")
            sbSql.Append("    ,KOTEI1_CODE  ")
            sbSql.Append("    ,KOTEI1_NAME  ")
            sbSql.Append("    ,KOTEI1_BI  ")
            sbSql.Append("    ,KOTEI1_COM  ")
            sbSql.Append("    ,KOTEI2_CODE  ")
            sbSql.Append("    ,KOTEI2_NAME  ")
            sbSql.Append("    ,KOTEI2_BI  ")
            sbSql.Append("    ,KOTEI2_COM  ")
            sbSql.Append("    ,KOTEI3_CODE  ")
            sbSql.Append("    ,KOTEI3_NAME  ")
            sbSql.Append("    ,KOTEI3_BI  ")
            sbSql.Append("    ,KOTEI3_COM  ")
            sbSql.Append("    ,KOTEI4_CODE  ")
            sbSql.Append("    ,KOTEI4_NAME  ")
            sbSql.Append("    ,KOTEI4_BI  ")
            sbSql.Append("    ,KOTEI4_COM  ")
            sbSql.Append("    ,KOTEI5_CODE  ")
            sbSql.Append("    ,KOTEI5_NAME  ")
            sbSql.Append("    ,KOTEI5_BI  ")
            sbSql.Append("    ,KOTEI5_COM  ")
            sbSql.Append("    ,KOTEI6_CODE  ")
            sbSql.Append("    ,KOTEI6_NAME  ")
            sbSql.Append("    ,KOTEI6_BI  ")
            sbSql.Append("    ,KOTEI6_COM  ")
            sbSql.Append("    ,NOHIN_BI  ")
            sbSql.Append("    ,NOHIN_COM  ")
            sbSql.Append("    ,NOHIN_BASYO  ")
            sbSql.Append("    ,NOHIN_BASYO_NAME  ")
            sbSql.Append("    ,LOT1_SURYO  ")
            sbSql.Append("    ,LOT1_TANKA  ")
            sbSql.Append("    ,LOT2_SURYO  ")
            sbSql.Append("    ,LOT2_TANKA  ")
            sbSql.Append("    ,LOT3_SURYO  ")
            sbSql.Append("    ,LOT3_TANKA  ")
            sbSql.Append("    ,BETU_SEIKYU  ")
            sbSql.Append("    ,BETSU1_CODE  ")
            sbSql.Append("    ,BETSU1_NAME  ")
            sbSql.Append("    ,BETSU1_GENKA  ")
            sbSql.Append("    ,BETSU1_BAIKA  ")
            sbSql.Append("    ,BETSU2_CODE  ")
            sbSql.Append("    ,BETSU2_NAME  ")
            sbSql.Append("    ,BETSU2_GENKA  ")
            sbSql.Append("    ,BETSU2_BAIKA  ")
            sbSql.Append("    ,BETSU3_CODE  ")
            sbSql.Append("    ,BETSU3_NAME  ")
            sbSql.Append("    ,BETSU3_GENKA  ")
            sbSql.Append("    ,BETSU3_BAIKA  ")
            sbSql.Append("    ,BETSU4_CODE  ")
            sbSql.Append("    ,BETSU4_NAME  ")
            sbSql.Append("    ,BETSU4_GENKA  ")
            sbSql.Append("    ,BETSU4_BAIKA  ")
            sbSql.Append("    ,BETSU5_CODE  ")
            sbSql.Append("    ,BETSU5_NAME  ")
            sbSql.Append("    ,BETSU5_GENKA  ")
            sbSql.Append("    ,BETSU5_BAIKA  ")
            sbSql.Append("    ,BETSU6_TEKIYO  ")
            sbSql.Append("    ,BETSU6_CODE  ")
            sbSql.Append("    ,BETSU6_NAME  ")
            sbSql.Append("    ,BETSU6_GENKA  ")
            sbSql.Append("    ,BETSU6_BAIKA  ")
            sbSql.Append("    ,BETSU7_TEKIYO  ")
            sbSql.Append("    ,BETSU7_CODE  ")
            sbSql.Append("    ,BETSU7_NAME  ")
            sbSql.Append("    ,BETSU7_GENKA  ")
            sbSql.Append("    ,BETSU7_BAIKA  ")
            sbSql.Append("    ,INSATSUHI1_SATSU  ")
            sbSql.Append("    ,INSATSUHI1_TANKA  ")
            sbSql.Append("    ,INSATSUHI2_SATSU  ")
            sbSql.Append("    ,INSATSUHI2_TANKA  ")
            sbSql.Append("    ,KAMINE_CODE  ")
            sbSql.Append("    ,KAMINE_NAME  ")
            sbSql.Append("    ,KAMINE_SURYO  ")
            sbSql.Append("    ,KAMINE_GENKA  ")
            sbSql.Append("    ,KAMINE_MITSU  ")
            sbSql.Append("    ,KAKO1_CODE  ")
            sbSql.Append("    ,KAKO1_NAME  ")
            sbSql.Append("    ,KAKO1_GENKA  ")
            sbSql.Append("    ,KAKO1_MITSU  ")
            sbSql.Append("    ,KAKO2_CODE  ")
            sbSql.Append("    ,KAKO2_NAME  ")
            sbSql.Append("    ,KAKO2_GENKA  ")
            sbSql.Append("    ,KAKO2_MITSU  ")
            sbSql.Append("    ,KAKO3_CODE  ")
            sbSql.Append("    ,KAKO3_NAME  ")
            sbSql.Append("    ,KAKO3_GENKA  ")
            sbSql.Append("    ,KAKO3_MITSU  ")
            sbSql.Append("    ,KAKO4_CODE  ")
            sbSql.Append("    ,KAKO4_NAME  ")
            sbSql.Append("    ,KAKO4_GENKA  ")
            sbSql.Append("    ,KAKO4_MITSU  ")
            sbSql.Append("    ,KAKO5_CODE  ")
            sbSql.Append("    ,KAKO5_NAME  ")
            sbSql.Append("    ,KAKO5_GENKA  ")
            sbSql.Append("    ,KAKO5_MITSU  ")
            sbSql.Append("    ,KAKO6_CODE  ")
            sbSql.Append("    ,KAKO6_NAME  ")
            sbSql.Append("    ,KAKO6_GENKA  ")
            sbSql.Append("    ,KAKO6_MITSU  ")
            sbSql.Append("    ,KAKO7_CODE  ")
            sbSql.Append("    ,KAKO7_NAME  ")
            sbSql.Append("    ,KAKO7_GENKA  ")
            sbSql.Append("    ,KAKO7_MITSU  ")
            sbSql.Append("    ,KAKO8_CODE  ")
            sbSql.Append("    ,KAKO8_NAME  ")
            sbSql.Append("    ,KAKO8_GENKA  ")
            sbSql.Append("    ,KAKO8_MITSU  ")
            sbSql.Append("    ,KOSHIN_BI  ")
            sbSql.Append("    ,KOSHIN_JIKAN  ")
            sbSql.Append("    ,BETSU1_GENKASTR  ")
            sbSql.Append("    ,BETSU1_BAIKASTR  ")
            sbSql.Append("    ,BETSU2_GENKASTR  ")
            sbSql.Append("    ,BETSU2_BAIKASTR  ")
            sbSql.Append("    ,BETSU3_GENKASTR  ")
            sbSql.Append("    ,BETSU3_BAIKASTR  ")
            sbSql.Append("    ,BETSU4_GENKASTR  ")
            sbSql.Append("    ,BETSU4_BAIKASTR  ")
            sbSql.Append("    ,BETSU5_GENKASTR  ")
            sbSql.Append("    ,BETSU5_BAIKASTR  ")
            sbSql.Append("    ,BETSU6_GENKASTR  ")
            sbSql.Append("    ,BETSU6_BAIKASTR  ")
            sbSql.Append("    ,BETSU7_GENKASTR  ")
            sbSql.Append("    ,BETSU7_BAIKASTR  ")
            sbSql.Append("    ,BETSU8_TEKIYO  ")
            sbSql.Append("    ,BETSU8_CODE  ")
            sbSql.Append("    ,BETSU8_NAME  ")
            sbSql.Append("    ,BETSU8_GENKA  ")
            sbSql.Append("    ,BETSU8_BAIKA  ")
            sbSql.Append("    ,BETSU8_GENKASTR  ")
            sbSql.Append("    ,BETSU8_BAIKASTR  ")
            sbSql.Append("    ,BETSU9_TEKIYO  ")
            sbSql.Append("    ,BETSU9_CODE  ")
            sbSql.Append("    ,BETSU9_NAME  ")
            sbSql.Append("    ,BETSU9_GENKA  ")
            sbSql.Append("    ,BETSU9_BAIKA  ")
            sbSql.Append("    ,BETSU9_GENKASTR  ")
            sbSql.Append("    ,BETSU9_BAIKASTR  ")
            sbSql.Append("    ,KAKO9_CODE  ")
            sbSql.Append("    ,KAKO9_NAME  ")
            sbSql.Append("    ,KAKO9_GENKA  ")
            sbSql.Append("    ,KAKO9_MITSU  ")
            sbSql.Append("    ,KAKO10_CODE  ")
            sbSql.Append("    ,KAKO10_NAME  ")
            sbSql.Append("    ,KAKO10_GENKA  ")
            sbSql.Append("    ,KAKO10_MITSU  ")
            sbSql.Append("    ,KAKO11_CODE  ")
            sbSql.Append("    ,KAKO11_NAME  ")
            sbSql.Append("    ,KAKO11_GENKA  ")
            sbSql.Append("    ,KAKO11_MITSU  ")
            sbSql.Append("    ,KAKO12_CODE  ")
            sbSql.Append("    ,KAKO12_NAME  ")
            sbSql.Append("    ,KAKO12_GENKA  ")
            sbSql.Append("    ,KAKO12_MITSU  ")
            sbSql.Append("    ,KAKO13_CODE  ")
            sbSql.Append("    ,KAKO13_NAME  ")
            sbSql.Append("    ,KAKO13_GENKA  ")
            sbSql.Append("    ,KAKO13_MITSU  ")
            sbSql.Append("    ,KAKO14_CODE  ")
            sbSql.Append("    ,KAKO14_NAME  ")
            sbSql.Append("    ,KAKO14_GENKA  ")
            sbSql.Append("    ,KAKO14_MITSU  ")
            sbSql.Append("    ,KAKO15_CODE  ")
            sbSql.Append("    ,KAKO15_NAME  ")
            sbSql.Append("    ,KAKO15_GENKA  ")
            sbSql.Append("    ,KAKO15_MITSU  ")
            sbSql.Append("    ,AFTER_KAKOSAKIMEI  ")
            sbSql.Append("    ,PRUP_BI_END  ")
            sbSql.Append("    ,KOTEI1_BI_END  ")
            sbSql.Append("    ,KOTEI2_BI_END  ")
            sbSql.Append("    ,KOTEI3_BI_END  ")
            sbSql.Append("    ,KOTEI4_BI_END  ")
            sbSql.Append("    ,KOTEI5_BI_END  ")
            sbSql.Append("    ,KOTEI6_BI_END  ")
            sbSql.Append("    ,NOHIN_BASYO_ADR  ")
            sbSql.Append("    ,KAMI_KBN1  ")
            sbSql.Append("    ,KAMI_KBN2  ")
            sbSql.Append("    ,KAMINE2_CODE  ")
            sbSql.Append("    ,KAMINE2_NAME  ")
            sbSql.Append("    ,KAMINE2_SURYO  ")
            sbSql.Append("    ,KAMINE2_GENKA  ")
            sbSql.Append("    ,KAMINE2_MITSU  ")
            sbSql.Append("    ,KAMINE3_CODE  ")
            sbSql.Append("    ,KAMINE3_NAME  ")
            sbSql.Append("    ,KAMINE3_SURYO  ")
            sbSql.Append("    ,KAMINE3_GENKA  ")
            sbSql.Append("    ,KAMINE3_MITSU  ")
            sbSql.Append("    ,KAMINE4_CODE  ")
            sbSql.Append("    ,KAMINE4_NAME  ")
            sbSql.Append("    ,KAMINE4_SURYO  ")
            sbSql.Append("    ,KAMINE4_GENKA  ")
            sbSql.Append("    ,KAMINE4_MITSU  ")
            sbSql.Append("    ,KAMINE5_CODE  ")
            sbSql.Append("    ,KAMINE5_NAME  ")
            sbSql.Append("    ,KAMINE5_SURYO  ")
            sbSql.Append("    ,KAMINE5_GENKA  ")
            sbSql.Append("    ,KAMINE5_MITSU  ")
            sbSql.Append("    ,KAMI_CODE3  ")
            sbSql.Append("    ,KAMI_NAME3  ")
            sbSql.Append("    ,KAMI_KBN3  ")
            sbSql.Append("    ,AFTER_F_KBN4 ")
            sbSql.Append("    ,AFTER_F_KBN5 ")
            sbSql.Append("    ,KAMINE_TANI  ")
            sbSql.Append("    ,KAMINE2_TANI ")
            sbSql.Append("    ,KAMINE3_TANI ")
            sbSql.Append("    ,KAMINE4_TANI ")
            sbSql.Append("    ,KAMINE5_TANI ")
            sbSql.Append(" FROM T_PRINT ")
            sbSql.Append(" WHERE 1 = 1 ")
            ' The WHERE 1 = 1 base lets the filter be appended with AND or left off. The same
            ' strQuery filters the UPDATE further down.
            If strQuery.Length <> 0 Then
                sbSql.Append(" AND " & strQuery.ToString())
            End If
            sbSql.Append(" ORDER BY ")
            sbSql.Append("     入力者   ")
            sbSql.Append("    ,計算日   ")
            sbSql.Append("    ,見積ＩＤ  ")
            sbSql.Append("    ,見積ＩＤ枝番  ")

            dt = MySqlDB.SqlDB.SqlSelect(sbSql.ToString())

            If dt.Rows.Count = 0 Then
                MessageBox.Show("該当データが存在しません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Maximum equals the row count, so one step per row in the loop below ends exactly at
            ' Maximum.
            Me.prb_PgsBar.Maximum = dt.Rows.Count
            Me.prb_PgsBar.Minimum = 0
            Me.prb_PgsBar.Value = 0
            Me.gbx_PgsBar.Visible = True

            Me.btn_Cansel.Visible = True

            Me.Refresh()

            ' The file is written in Shift_JIS. Characters that encoding cannot represent are
            ' replaced by the encoder's fallback character.
            Dim ecDefault As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")
            Dim strFilename As String = String.Empty
            Dim Colsvalue As String

            strFilename = Me.txt_CsvDir.OutValue.Trim
            ' An empty folder box makes Substring throw, and the Catch below shows that as a
            ' message. A path without a trailing backslash gets one added.
            If strFilename.Substring(strFilename.Length - 1, 1) = "\" Then
            Else
                strFilename = strFilename & "\"
            End If

            ' The file name is the login code, date and time joined by underscores. For example,
            ' login 123 gives 123_yyyyMMdd_HHmmss.tsv in the chosen folder.
            strFilename = strFilename & Me.UserInfo.LoginCode.ToString()
            strFilename = strFilename & "_" & Now().ToString("yyyyMMdd_HHmmss")
            strFilename = strFilename & ".tsv"


            Dim sw As System.IO.StreamWriter
            ' Append is False, so an existing file with the same name is replaced rather than
            ' extended. That only happens for the same login within the same second.
            sw = New System.IO.StreamWriter(strFilename, False, ecDefault)

            Dim iColumnNo As Integer = dt.Columns.Count
            Dim dr As DataRow
            ' Column indices follow the order of the SELECT list above, which has 321 columns
            ' numbered 0 to 320. Starting at 6 skips 削除区分, 更新端末, 更新日時, 管理番号, CSV最終出力日 and CSV回数,
            ' so each line begins with 入力者. Adding, removing or reordering a selected column
            ' shifts every field after it in the file.
            Dim iMinColNo As Integer = 6
            ' 320 is the index of KAMINE5_TANI, the last selected column. A column appended to the
            ' SELECT is not written unless this bound is raised to match, and removing a column
            ' makes dr(320) throw.
            Dim iMaxColNo As Integer = 320

            For r = 0 To dt.Rows.Count - 1
                ' 中止ボタン押下：書きかけのファイルは破棄し、出力回数も更新しない
                If IsCansel Then
                    IsCansel = False
                    sw.Close()
                    System.IO.File.Delete(strFilename)
                    Me.gbx_PgsBar.Visible = False
                    MessageManager.ErrorMsg("ＣＳＶ出力を中止しました。")
                    Return False
                End If
                dr = dt.Rows(r)
                For ic As Integer = iMinColNo To iMaxColNo
                    Colsvalue = dr(ic).ToString()
                    ' Quoting follows CSV rules even though the separator is a tab. A value is
                    ' wrapped only when it holds a double quote, comma, tab, CR or LF, or when it
                    ' starts or ends with a space or tab.
                    Colsvalue = EncloseDoubleQuotesIfNeed(Colsvalue)
                    If ic <> iMinColNo Then sw.Write(ControlChars.Tab)
                    sw.Write(Colsvalue)
                Next ic

                ' After the 315 table fields (indices 6 to 320), one more field is written per
                ' row: the logged-in user's SvMyName. Each line therefore has 316 tab-separated
                ' fields.
                sw.Write(ControlChars.Tab)
                sw.Write(Me.UserInfo.SvMyName)

                sw.Write(ControlChars.CrLf)

                prb_PgsBar.Value += 1
                ' DoEvents keeps the progress bar repainting during a long write, and lets a click on
                ' 中止 set IsCansel, which the next row checks.
                Application.DoEvents()
            Next r

            sw.Close()

            prb_PgsBar.Value = prb_PgsBar.Maximum
            Me.gbx_PgsBar.Visible = False
            Me.Refresh()

            sbSql.Length = 0

            sbSql.Append(" UPDATE T_PRINT")
            sbSql.Append(" SET")
            ' The date is written as an unquoted yyyyMMdd number.
            sbSql.Append("   CSV最終出力日 = " & Now().ToString("yyyyMMdd").ToString())
            ' COALESCE treats a NULL count as 0, so a slip's first export stores 1 and its second
            ' stores 2.
            sbSql.Append("  ,CSV回数 = COALESCE(CSV回数,0) + 1 ")
            sbSql.Append(" WHERE 1 = 1 ")
            ' This is the same IN clause the SELECT used, so exactly the exported rows get their
            ' count raised.
            If strQuery.Length <> 0 Then
                sbSql.Append(" AND " & strQuery.ToString())
            End If
            cmd.AddQuery(sbSql.ToString())


            ' The file is already closed on disk when this runs. A failed result therefore leaves
            ' the exported file in place while CSV回数 and CSV最終出力日 stay unchanged.
            If cmd.Execute() <> MySqlDB.SqlDB.SqlStatus.OK Then
                MessageManager.LockMsg()
                Return False
            Else
                Call MessageManager.CustomMsg("ＣＳＶ出力は正常に終了しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If

            Return True


        Catch exp As Exception
            MessageBox.Show(exp.Message)
            Return False
        Finally
            ' Finally restores the cursor on every exit path, including the early returns.
            Me.Cursor = Cursors.Default
        End Try

    End Function
#End Region

#Region "処理を追加"
    Private Function EncloseDoubleQuotesIfNeed(ByVal field As String) As String
        If (NeedEncloseDoubleQuotes(field)) Then
            Return EncloseDoubleQuotes(field)
        End If
        Return field
    End Function

    Private Function EncloseDoubleQuotes(ByVal field As String) As String
        ' Embedded quotes are doubled before the value is wrapped, so ab"c is written as "ab""c".
        If field.IndexOf(""""c) > -1 Then
            ' Replace ' " ' by ' "" '
            field = field.Replace("""", """""")
        End If
        Return """" + field + """"
    End Function

    ''' <summary>
    ''' Returns True when the field needs wrapping in double quotes under the rules used by
    ''' EncloseDoubleQuotesIfNeed.
    ''' </summary>
    Private Function NeedEncloseDoubleQuotes(ByVal field As String) As Boolean
        Return field.IndexOf(""""c) > -1 OrElse _
            field.IndexOf(","c) > -1 OrElse _
            field.IndexOf(ControlChars.Tab) > -1 OrElse _
            field.IndexOf(ControlChars.Cr) > -1 OrElse _
            field.IndexOf(ControlChars.Lf) > -1 OrElse _
            field.StartsWith(" ") OrElse _
            field.StartsWith(ControlChars.Tab) OrElse _
            field.EndsWith(" ") OrElse _
            field.EndsWith(ControlChars.Tab)
    End Function
#End Region

End Class
