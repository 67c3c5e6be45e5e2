' Lists and deletes estimate data for a date range. Each grid row is one distinct (入力者, 計算日, 見積ＩＤ)
' key found in T_GENKA, T_MITSUMORI or T_PRINT, with a ● in each table's column where rows for
' that key exist. Form_Load clears the grid and fills in a default range running from one year ago
' to today. View runs IsDisplay and then ProcessDisplay, which fills spdSheet and keeps the raw
' key values in cell Tags and in the MitsumoriId cell. Delete runs IsDeletable, asks for
' confirmation, and then calls ProcessDelete, which reads those cells back for ticked rows and
' queues the deletes on one command that runs at the end.
Imports System.Text

Imports MyMessage
Imports MySearch
Imports MyInfo
Imports MySqlDB
Imports MyUtility.clsUtil



Partial Public Class MMX203
    Inherits CommonForm.MasterForm
#Region "Field"


#End Region

#Region "Enum"
    ''' <summary>
    ''' Column indexes of spdSheet. ProcessDisplay writes to the grid by these indexes and
    ''' ProcessDelete reads from it by them, so reordering columns in the designer means changing
    ''' these values too.
    ''' </summary>
    Public Enum SpdCol
        Checkbox = 0
        InputCode = 1
        Ymd = 2
        MitsumoriId = 3
        EdaCnt = 4
        GenkaKeisan = 5
        Mitsumori = 6
        Insatsu = 7
        GenkaKeisanKanriNo = 8
        MitsumoriKanriNo = 9
        InsatsuKanriNo = 10
    End Enum


#End Region

#Region "ハンドラー"

#Region "Form Load"
    ''' <summary>
    ''' The order matters: key visibility, control formats, a cleared grid, key enabling and base
    ''' form initialisation all come first, and the default date range is written last.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' ファンクションキーのプロパティを設定する
            Me.SetFuncKeyProperty()

            ' コントロールを初期化する
            Me.InitializeControl()

            '処理中止
            Me.ProcessCancel()

            '' ファンクションキーの制御を行なう
            Me.ChangeFuncKeyEnabled()

            '画面を初期化する
            MyBase.InitializeForm()

            ' The range start is today minus one year and the end is today. Both are written as
            ' yyyyMMdd text, which is the same digit form that IsDisplay and ProcessDisplay later
            ' read back through YMDValue.
            Dim dteWork1 As Date      'Work日付型
            dteWork1 = Now
            dteWork1 = DateAdd(DateInterval.Year, -1, dteWork1)
            dte_MitsumoriYmdStart.InValue = dteWork1.ToString("yyyyMMdd")
            dte_MitsumoriYmdEnd.InValue = Now.ToString("yyyyMMdd")
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub
#End Region

#Region "SetFuncKeyProperty:ファンクションキーのプロパティを設定する"
    ''' <summary>
    ''' This sets only which keys are visible: Back, Next, Save and Print are hidden. Which of the
    ''' visible keys are enabled is decided by ChangeFuncKeyEnabled and by ProcessDisplay.
    ''' </summary>
    Protected Overrides Sub SetFuncKeyProperty()
        Me.FuncBackVisible = False
        Me.FuncNextVisible = False
        Me.FuncSaveVisible = False
        Me.FuncDeleteVisible = True
        Me.FuncViewVisible = True
        Me.FuncPrintVisible = False
        Me.FuncCancelVisible = True
        Me.FuncCloseVisible = True
    End Sub
#End Region

#Region "InitializeControl:コントロールを初期化する"
    ''' <summary>
    ''' The formats are set before the grid layout, and the combo boxes are filled last.
    ''' </summary>
    Protected Overrides Sub InitializeControl()
        '項目を初期化する
        Me.SetControlFormat()
        Me.SetSpreadSheet()
        Me.SetComboItem()
    End Sub
#End Region

#Region "SetControlFormat:コントロールの表示形式を設定する"
    Protected Overrides Sub SetControlFormat()
        ' コントロールプロパティの設定ここから ================================================================
        '--------------------------------------------------------
        '日付
        '--------------------------------------------------------
        CommonControl.Format.SetDateFormat(Me.dte_MitsumoriYmdStart, Me.MySystem.Daykbn, False)
        CommonControl.Format.SetDateFormat(Me.dte_MitsumoriYmdEnd, Me.MySystem.Daykbn, False)
    End Sub
#End Region

#Region "SetSpreadSheet:Spreadにフォーマットを設定する"
    Protected Overrides Sub SetSpreadSheet()
        ' IME is switched on for the grid.
        Me.spdList.ImeMode = Windows.Forms.ImeMode.[On]

        '非表示
        Me.spdSheet.Columns(SpdCol.GenkaKeisanKanriNo).Visible = False
        ' These three columns stay hidden; ProcessDisplay fills each of them with an empty string.
        Me.spdSheet.Columns(SpdCol.MitsumoriKanriNo).Visible = False
        Me.spdSheet.Columns(SpdCol.InsatsuKanriNo).Visible = False

    End Sub
#End Region

#Region "SetComboItem:ComboBoxの要素を設定する"
    Protected Overrides Sub SetComboItem()

    End Sub
#End Region

#Region "ChangeFuncKeyEnabled:ファンクションキーの制御を行なう"
    ''' <summary>
    ''' ファンクションキーの制御を行なう
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' In Display status, View and Delete both end up disabled. In any other status, only View
        ' of the two is enabled. ProcessDisplay overrides this after a successful fill by turning
        ' View off and Delete on.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            '初期状態の時はボタン初期値
            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = False
            If MyBase.EditMode = EditModeType.NewDataAppend Then
                Me.FuncDeleteEnabled = True
            Else
                Me.FuncDeleteEnabled = True
            End If
            ' This later assignment decides the result, so Delete ends up disabled whichever
            ' EditMode branch ran above.
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True
        Else
            '検索状態の時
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

#Region "========== 一覧外右クリックメニュー =========="
    ''' <summary>
    ''' Only a right click opens MenuAction, and it opens at the pointer position relative to
    ''' spdList; every other mouse button is ignored here.
    ''' </summary>
    Private Sub spdList_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles spdList.MouseDown
        '右クリック時のみメニュー表示
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.MenuAction.Show(Me.spdList, e.X, e.Y)
        End If
    End Sub
#End Region

#End Region


#Region "「戻る」ボタンをクリックした時の処理(前のレコードへ移動)"
    ''' <summary>
    ''' This delegates to ProcessMovePage, which returns True. If an exception occurs, it is shown
    ''' and the method then falls through to return True.
    ''' </summary>
    Protected Overrides Function BackPageClick() As Boolean
        Try
            Return Me.ProcessMovePage(PageMoveType.BackPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "「進む」ボタンをクリックした時の処理(次のレコードへ移動)"
    ''' <summary>
    ''' Same pattern as BackPageClick, but moving to the next page.
    ''' </summary>
    Protected Overrides Function NextPageClick() As Boolean
        Try
            Return Me.ProcessMovePage(PageMoveType.NextPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "Saveクリック"
    ''' <summary>
    ''' IsSavable and ProcessSave both return True, so the result depends only on the answer to the
    ''' Save confirmation.
    ''' </summary>
    Protected Overrides Function SaveClick() As Boolean
        Try
            If Me.IsSavable = False Then
                Return False
            End If

            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Save) = Windows.Forms.DialogResult.Yes Then

                Return Me.ProcessSave()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "Deleteクリック"
    ''' <summary>
    ''' The selection check runs before the confirmation, so the user is never asked to confirm a
    ''' delete when no row is ticked. The method returns False when nothing is ticked or the user
    ''' answers No; otherwise it returns ProcessDelete's result.
    ''' </summary>
    Protected Overrides Function DeleteClick() As Boolean
        Try
            If Me.IsDeletable = False Then
                Return False
            End If

            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Delete) = Windows.Forms.DialogResult.Yes Then

                Return Me.ProcessDelete()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "Viewクリック"
    ''' <summary>
    ''' This goes through the same path as Display: validation by IsDisplay, then the query in
    ''' ProcessDisplay.
    ''' </summary>
    Protected Overrides Function ViewClick() As Boolean
        Try
            If Me.IsDisplay = False Then
                Return False
            End If
            Return Me.ProcessDisplay()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "Printクリック"
    ''' <summary>
    ''' This returns True without printing anything.
    ''' </summary>
    Protected Overrides Function PrintClick() As Boolean
        Return True
    End Function
#End Region

#Region "Cancelクリック"
    Protected Overrides Function CancelClick() As Boolean
        Try
            ' Button2 is the default button, so pressing Enter does not confirm. On any answer
            ' other than Yes, focus goes back to the start date if it is enabled, or else to the
            ' grid, and the grid is left as it is.
            If Not MessageManager.ComfirmeMsg(MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                If Me.dte_MitsumoriYmdStart.Enabled = True Then
                    Me.dte_MitsumoriYmdStart.Focus()
                Else
                    Me.spdList.Focus()
                End If
                Return False
            End If
            ' On Yes, ProcessCancel empties the grid and moves focus to the start date.
            Return Me.ProcessCancel()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "Closeクリック"
    Protected Overrides Function CloseClick() As Boolean
        Try
            ' On Yes, ProcessClose brings frmMainMenu to the front and returns True.
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessClose()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "Display:表示ボタンをクリックした時の処理"
    ''' <summary>
    ''' This is the same check-then-query sequence as ViewClick.
    ''' </summary>
    Protected Overrides Function Display() As Boolean
        Try
            If Me.IsDisplay = False Then
                Return False
            End If
            Return Me.ProcessDisplay()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function
#End Region

#Region "IsDisplay:表示可能かどうか判断する"
    ''' <summary>
    ''' Each date is read as an integer through nz(..., 0), so a missing value becomes 0. A value of
    ''' 0 or 10101 is treated as not entered.
    ''' </summary>
    Protected Overrides Function IsDisplay() As Boolean
        ' 開始値・終了値のチェック
        If CInt(nz(dte_MitsumoriYmdStart.YMDValue, 0)) = 0 Or CInt(nz(dte_MitsumoriYmdStart.YMDValue, 0)) = 10101 Then
            Me.SetErrorFocus(dte_MitsumoriYmdStart)
            MessageManager.ErrorMsg("日付開始を入力してください。")
            Return False
        End If
        If CInt(nz(dte_MitsumoriYmdEnd.YMDValue, 0)) = 0 Or CInt(nz(dte_MitsumoriYmdEnd.YMDValue, 0)) = 10101 Then
            Me.SetErrorFocus(dte_MitsumoriYmdEnd)
            MessageManager.ErrorMsg("日付終了を入力してください。")
            Return False
        End If
        ' The yyyyMMdd digits grow with the date, so a plain integer comparison puts days in
        ' order. A start equal to the end is allowed and covers a single day.
        If CInt(nz(dte_MitsumoriYmdStart.YMDValue, 0)) > CInt(nz(dte_MitsumoriYmdEnd.YMDValue, 0)) Then
            Me.SetErrorFocus(dte_MitsumoriYmdStart)
            MessageManager.ErrorMsg("日付期間が不正（開始＞終了）です。")
            Return False
        End If
        Return True
    End Function
#End Region

#Region "IsSavable:データ保存可かどうかチェックする"
    Protected Overrides Function IsSavable() As Boolean

        Return True
    End Function
#End Region

#Region "IsDeletable:データ削除可かどうかチェックする"
    ''' <summary>
    ''' Every row is scanned. A checkbox whose text is "False" or "" counts as unticked; anything
    ''' else stops the scan as a selection. Rows freshly loaded by ProcessDisplay hold String.Empty,
    ''' so they start out unticked. An empty grid skips the loop and gets the error.
    ''' </summary>
    Protected Overrides Function IsDeletable() As Boolean
        ' 全件未選択チェック
        Dim blnWork1 As Boolean
        blnWork1 = True
        For i As Integer = 0 To Me.spdSheet.RowCount - 1
            Dim strWork1 As String
            strWork1 = Me.spdSheet.Cells(i, SpdCol.Checkbox).Value.ToString()
            If strWork1 = "False" Or strWork1 = "" Then
                'OK
            Else
                blnWork1 = False
                Exit For
            End If
        Next
        If blnWork1 Then
            MyMessage.MessageManager.ErrorMsg("１件も選択されていません。")
            Me.spdList.Focus()
            ' Focus goes to the checkbox cell of the first row.
            Me.SetFocus(Me.spdList, SpdCol.Checkbox, 0)
            Return False
        End If

        Return True
    End Function
#End Region

#Region "IsPrintable:印刷可能かどうかチェックする"
    ''' <summary>
    ''' This returns True with no checks.
    ''' </summary>
    Protected Overrides Function IsPrintable() As Boolean

        Return True
    End Function
#End Region

#Region "ProcessDisplay:表示処理"
    ''' <summary>
    ''' Builds one query over the three tables and fills spdSheet. One grid row is made per distinct
    ''' key, and the hidden columns are written empty.
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean
        Dim stb As New StringBuilder

        ' This single WHERE clause is pasted into all three union branches. It keeps rows whose
        ' 削除区分 is 0 or NULL and whose 計算日 falls within the range, both ends included, with a NULL
        ' 計算日 compared as 0.
        Dim strWhere As String = String.Empty

        strWhere &= " WHERE COALESCE(削除区分,0) = " & (0).ToString()
        strWhere &= " AND   COALESCE(計算日,0)  >= " & Me.dte_MitsumoriYmdStart.YMDValue.ToString
        strWhere &= " AND   COALESCE(計算日,0)  <= " & Me.dte_MitsumoriYmdEnd.YMDValue.ToString

        stb.Length = 0
        stb.Append(" SELECT ")
        stb.Append("      入力者 ")
        stb.Append("   , 計算日 ")
        stb.Append("    , 見積ＩＤ ")
        ' The correlated subqueries are evaluated once for each outer key: 社員名称 comes from M_SYAIN
        ' for the 入力者 code, and the four counts are row counts for that key in T_GENKA,
        ' T_MITSUMORI and T_PRINT.
        stb.Append("    , ( SELECT 社員名称 FROM M_SYAIN WHERE 社員コード = TMP.入力者) AS 社員名称  ")
        stb.Append("    , ( SELECT COUNT(*) FROM T_GENKA WHERE 入力者 = TMP.入力者 AND 計算日 = TMP.計算日 AND 見積ＩＤ = TMP.見積ＩＤ) AS 枝番数  ")
        stb.Append("    , ( SELECT COUNT(*) FROM T_GENKA WHERE 入力者 = TMP.入力者 AND 計算日 = TMP.計算日 AND 見積ＩＤ = TMP.見積ＩＤ) AS 原価計算データ  ")
        stb.Append("    , ( SELECT COUNT(*) FROM T_MITSUMORI WHERE 入力者 = TMP.入力者 AND 計算日 = TMP.計算日 AND 見積ＩＤ = TMP.見積ＩＤ) AS 見積データ  ")
        stb.Append("    , ( SELECT COUNT(*) FROM T_PRINT WHERE 入力者 = TMP.入力者 AND 計算日 = TMP.計算日 AND 見積ＩＤ = TMP.見積ＩＤ) AS 印刷伝票データ  ")
        stb.Append(" FROM ")
        stb.Append("   (  ")
        stb.Append("     SELECT ")
        stb.Append("        '1' AS データ種別 ")
        stb.Append("       , 入力者 ")
        stb.Append("       , 計算日 ")
        stb.Append("       , 見積ＩＤ  ")
        stb.Append("     FROM ")
        stb.Append("       T_GENKA  ")
        stb.Append("     " & strWhere.ToString)
        stb.Append("     GROUP BY ")
        stb.Append("         入力者 ")
        stb.Append("       , 計算日 ")
        stb.Append("       , 見積ＩＤ  ")
        ' Each branch tags its rows with a different データ種別, so UNION does not merge the same key
        ' coming from two tables. For example, a key found in T_GENKA and T_PRINT yields rows '1'
        ' and '3'. The outer GROUP BY below then collapses them into one grid row.
        stb.Append("   UNION  ")
        stb.Append("     SELECT ")
        stb.Append("        '2' AS データ種別 ")
        stb.Append("       , 入力者 ")
        stb.Append("       , 計算日 ")
        stb.Append("       , 見積ＩＤ  ")
        stb.Append("     FROM ")
        stb.Append("       T_MITSUMORI  ")
        stb.Append("     " & strWhere.ToString)
        stb.Append("     GROUP BY ")
        stb.Append("         入力者 ")
        stb.Append("       , 計算日 ")
        stb.Append("       , 見積ＩＤ  ")
        stb.Append("   UNION  ")
        stb.Append("     SELECT ")
        stb.Append("        '3' AS データ種別 ")
        stb.Append("       , 入力者 ")
        stb.Append("       , 計算日 ")
        stb.Append("       , 見積ＩＤ  ")
        stb.Append("     FROM ")
        stb.Append("          T_PRINT  ")
        stb.Append("     " & strWhere.ToString)
        stb.Append("        GROUP BY ")
        stb.Append("         入力者 ")
        stb.Append("       , 計算日 ")
        stb.Append("       , 見積ＩＤ  ")
        stb.Append("  ) TMP  ")
        stb.Append(" GROUP BY ")
        stb.Append("    入力者 ")
        stb.Append("  , 計算日 ")
        stb.Append("  , 見積ＩＤ  ")
        stb.Append(" ORDER BY ")
        stb.Append("    入力者 ")
        stb.Append("  , 計算日 ")
        stb.Append("  , 見積ＩＤ  ")

        ' The query's result set is returned as a DataTable.
        Dim dtData As DataTable = SqlDB.SqlSelect(stb.ToString)

        ' When nothing matches, an error is shown, focus goes to the start date, and the existing
        ' grid is left untouched.
        If dtData.Rows.Count = 0 Then
            Me.SetErrorFocus(Me.dte_MitsumoriYmdStart)
            MessageManager.ErrorMsg("該当データが存在しません。")
            Return False
        End If


        ' Setting RowCount to 0 and then to the new count discards every old row before refilling.
        Me.EditMode = EditModeType.DataEdit
        Me.spdSheet.RowCount = 0
        Me.spdSheet.RowCount = dtData.Rows.Count

        ' The row count is always above zero at this point, because an empty result has already
        ' returned.
        If dtData.Rows.Count > 0 Then
            With Me.spdSheet
                For i As Integer = 0 To dtData.Rows.Count - 1

                    .Rows(i).Height = 25
                    .Cells(i, SpdCol.Checkbox).Value = String.Empty
                    ' The Tag keeps the raw 入力者 code, while Value shows the employee name.
                    ' ProcessDelete reads this Tag back with CInt, so it must stay numeric text.
                    .Cells(i, SpdCol.InputCode).Tag = nz(dtData.Rows(i)("入力者"), 0).ToString


                    '社員名称
                    .Cells(i, SpdCol.InputCode).Value = nz(dtData.Rows(i)("社員名称"), "").ToString
                    ' The Tag keeps 計算日 as trimmed digits for ProcessDelete, while Value below
                    ' shows the formatted text.
                    .Cells(i, SpdCol.Ymd).Tag = CLng(nz(dtData.Rows(i)("計算日"), 0)).ToString.Trim
                    Dim strYMD As String = MyUtility.MyDateTime.Format(CLng(nz(dtData.Rows(i)("計算日"), 0)).ToString.Trim, Me.MySystem.Daykbn, False, "YMD", True, False)
                    ' The formatted date is shortened: "平成" becomes "H", 年 and 月 become dots, and
                    ' 日 is dropped. Any other era name in the text is left as it is.
                    strYMD = strYMD.Replace("平成", "H")
                    strYMD = strYMD.Replace("年", ".")
                    strYMD = strYMD.Replace("月", ".")
                    strYMD = strYMD.Replace("日", "")
                    .Cells(i, SpdCol.Ymd).Value = strYMD
                    ' ProcessDelete reads this displayed value back as the key, so it must stay
                    ' unformatted.
                    .Cells(i, SpdCol.MitsumoriId).Value = nz(dtData.Rows(i)("見積ＩＤ"), "").ToString
                    .Cells(i, SpdCol.EdaCnt).Value = CInt(nz(dtData.Rows(i)("枝番数"), 0)).ToString
                    ' A count above zero shows "●" and zero shows an empty cell. ProcessDelete
                    ' tests for exactly "●" to decide which tables to delete from.
                    .Cells(i, SpdCol.GenkaKeisan).Value = IIf(CInt(nz(dtData.Rows(i)("原価計算データ"), 0)) = 0, String.Empty, "●")

                    .Cells(i, SpdCol.Mitsumori).Value = IIf(CInt(nz(dtData.Rows(i)("見積データ"), 0)) = 0, String.Empty, "●")
                    .Cells(i, SpdCol.Insatsu).Value = IIf(CInt(nz(dtData.Rows(i)("印刷伝票データ"), 0)) = 0, String.Empty, "●")

                    .Cells(i, SpdCol.GenkaKeisanKanriNo).Value = String.Empty
                    .Cells(i, SpdCol.MitsumoriKanriNo).Value = String.Empty
                    .Cells(i, SpdCol.InsatsuKanriNo).Value = String.Empty

                Next
            End With

        End If

        ' After the fill, the grid is enabled and focus goes to its first cell.
        Me.spdSheet.SetActiveCell(0, 0)

        Me.spdList.Enabled = True
        Me.spdList.Focus()
        Me.SetFocus(Me.spdList, 0, 0)

        'ボタンの制御
        Me.FuncViewEnabled = False
        ' This overrides ChangeFuncKeyEnabled's result: after a successful display, View is off
        ' and Delete is on.
        Me.FuncDeleteEnabled = True

        Return True
    End Function
#End Region

#Region "ProcessMovePage:ページ移動を行なう"
    ''' <summary>
    ''' This returns True without moving to any page.
    ''' </summary>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean
        Return True
    End Function
#End Region

#Region "ProcessSave:保存処理"
    ''' <summary>
    ''' This returns True without saving.
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean
        Return True
    End Function
#End Region

#Region "ProcessDelete:削除処理"
    ''' <summary>
    ''' Every DELETE is queued on one command and runs only at tran.Execute. Any status there but
    ''' OK shows the lock message and returns False.
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        ' Every DELETE is added to this command; only the SELECTs below run immediately.
        Dim tran As SqlserCommand = SqlDB.GetCommand

        Dim inyuryokusha As Integer '入力者
        Dim keisanbi As Integer '計算日
        Dim mitsumoriid As String '見積ＩＤ

        Dim gsekishu As Long
        Dim doorikaiToshi As Long
        Dim stb As New StringBuilder

        '（削除項目）
        gsekishu = 0
        doorikaiToshi = 0
        inyuryokusha = 0
        keisanbi = 0
        mitsumoriid = String.Empty

        stb.Length = 0


        ' Key values are read for every row, but statements are built only for ticked rows.
        For nListCounter As Integer = 0 To Me.spdSheet.RowCount - 1

            ' These come from the Tags written by ProcessDisplay. nz turns a missing Tag into 0.
            inyuryokusha = CInt(nz(spdSheet.Cells(nListCounter, SpdCol.InputCode).Tag, 0))
            keisanbi = CInt(nz(spdSheet.Cells(nListCounter, SpdCol.Ymd).Tag, 0))
            mitsumoriid = nz(spdSheet.Cells(nListCounter, SpdCol.MitsumoriId).Value, "").ToString

            ' Only the exact text "True" counts here. The menu actions store Boolean True, whose
            ' ToString gives "True".
            If nz(spdSheet.Cells(nListCounter, SpdCol.Checkbox).Value, "").ToString = "True" Then
                '原価計算
                If nz(spdSheet.Cells(nListCounter, SpdCol.GenkaKeisan).Value, "").ToString = "●" Then
                    ' The T_GENKA rows for the key are read first, because each row's 管理番号 drives
                    ' deletes in four tables. This SELECT runs before any of the queued deletes.
                    stb.Length = 0
                    stb.Append(" SELECT ")
                    stb.Append("      T.削除区分  ")
                    stb.Append("    , T.更新端末  ")
                    stb.Append("    , T.更新日時  ")
                    stb.Append("    , T.管理番号  ")
                    stb.Append(" FROM ")
                    stb.Append("    T_GENKA T")
                    stb.Append(" WHERE 1 = 1 ")
                    stb.Append(" AND   T.入力者 = " & inyuryokusha.ToString)
                    stb.Append(" AND   T.計算日 = " & keisanbi.ToString)
                    ' Single quotes are doubled so the ID stays inside the SQL literal; for
                    ' example, O'B becomes 'O''B'.
                    stb.Append(" AND   T.見積ＩＤ = '" & mitsumoriid.Replace("'", "''") & "'")
                    Dim dtData As DataTable = SqlDB.SqlSelect(stb.ToString)

                    If dtData.Rows.Count <> 0 Then

                        For i As Integer = 0 To dtData.Rows.Count - 1

                            '原価データ削除
                            stb.Length = 0
                            stb.Append(" DELETE FROM T_GENKA")
                            stb.Append(" WHERE 1 = 1 ")
                            ' A NULL 管理番号 becomes 0 in each of the four statements.
                            stb.Append(" AND   管理番号 = " & CLng(nz(dtData.Rows(i)("管理番号"), 0)).ToString)
                            tran.AddQuery(stb.ToString)


                            '印刷伝票データ削除
                            stb.Length = 0
                            stb.Append(" DELETE FROM T_INSATSU")
                            stb.Append(" WHERE 1 = 1 ")
                            stb.Append(" AND   管理番号 = " & CLng(nz(dtData.Rows(i)("管理番号"), 0)).ToString)
                            tran.AddQuery(stb.ToString)

                            '工程データ削除
                            stb.Length = 0
                            stb.Append(" DELETE FROM T_KAKO")
                            stb.Append(" WHERE 1 = 1 ")
                            stb.Append(" AND   管理番号 = " & CLng(nz(dtData.Rows(i)("管理番号"), 0)).ToString)
                            tran.AddQuery(stb.ToString)

                            '資材データ削除
                            stb.Length = 0
                            stb.Append(" DELETE FROM T_YOSHI")
                            stb.Append(" WHERE 1 = 1 ")
                            stb.Append(" AND   管理番号 = " & CLng(nz(dtData.Rows(i)("管理番号"), 0)).ToString)
                            tran.AddQuery(stb.ToString)

                        Next

                    End If
                    dtData.Clear()
                End If
                '見積
                If nz(spdSheet.Cells(nListCounter, SpdCol.Mitsumori).Value, "").ToString = "●" Then
                    ' T_MITSUMORI is deleted by the three-part key, not by 管理番号.
                    stb.Length = 0
                    stb.Length = 0
                    stb.Append(" DELETE FROM T_MITSUMORI")
                    stb.Append(" WHERE 1 = 1 ")
                    stb.Append(" AND   入力者 = " & inyuryokusha.ToString)
                    stb.Append(" AND   計算日 = " & keisanbi.ToString)
                    stb.Append(" AND   見積ＩＤ = '" & mitsumoriid.Replace("'", "''") & "'")
                    tran.AddQuery(stb.ToString)
                End If
                '印刷伝票
                If nz(spdSheet.Cells(nListCounter, SpdCol.Insatsu).Value, "").ToString = "●" Then
                    ' T_PRINT is likewise deleted by the three-part key.
                    stb.Length = 0
                    stb.Length = 0
                    stb.Append(" DELETE FROM T_PRINT")
                    stb.Append(" WHERE 1 = 1 ")
                    stb.Append(" AND   入力者 = " & inyuryokusha.ToString)
                    stb.Append(" AND   計算日 = " & keisanbi.ToString)
                    stb.Append(" AND   見積ＩＤ = '" & mitsumoriid.Replace("'", "''") & "'")
                    tran.AddQuery(stb.ToString)
                End If


            End If
        Next

        ' All queued statements run here together. On success the method returns True without
        ' reloading the grid.
        If tran.Execute <> SqlDB.SqlStatus.OK Then
            MessageManager.LockMsg()
            Return False
        End If

        Return True

    End Function
#End Region

#Region "ProcessPrint:印刷処理"
    Protected Overrides Function ProcessPrint() As Boolean
        Return True
    End Function
#End Region

#Region "ProcessCancel:中止処理"
    ''' <summary>
    ''' Form_Load and a confirmed Cancel both call this: it drops all rows and moves focus to the
    ''' start date.
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        '明細シート初期化
        Me.spdSheet.RowCount = 0
        'ActiveCell設定 
        Me.spdSheet.SetActiveCell(0, 0)

        '実行日にフォーカスセット
        Me.SetFocus(Me.dte_MitsumoriYmdStart)
        Return True
    End Function
#End Region

#Region "ProcessClose:終了処理"
    Protected Overrides Function ProcessClose() As Boolean
        ' This only brings frmMainMenu to the front.
        My.Forms.frmMainMenu.Activate()               'メニューフォームを前面に表示
        Return True
    End Function
#End Region

#Region "右クリックメニュー選択ClickEvent"
    Private Sub MenuAction1_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles MenuAction1.Click
        ' ActiveRowIndex is checked against zero so the tick is applied only when there is an
        ' active row. The value stored is Boolean True, which ProcessDelete later reads as "True".
        If Me.spdList.ActiveSheet.ActiveRowIndex >= 0 Then
            Me.spdList.ActiveSheet.Cells(Me.spdList.ActiveSheet.ActiveRowIndex, SpdCol.Checkbox).Value = True
        End If
    End Sub

#End Region

#Region "右クリックメニュー解除ClickEvent"
    Private Sub MenuAction2_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles MenuAction2.Click
        ' This stores Boolean False, whose "False" text IsDeletable treats as unticked.
        If Me.spdList.ActiveSheet.ActiveRowIndex >= 0 Then
            Me.spdList.ActiveSheet.Cells(Me.spdList.ActiveSheet.ActiveRowIndex, SpdCol.Checkbox).Value = False
        End If
    End Sub

#End Region

#Region "右クリックメニュー全選択ClickEvent"
    ''' <summary>
    ''' Ticks every row. Layout is suspended and the wait cursor set, and DoEvents lets the cursor
    ''' repaint before the loop runs.
    ''' </summary>
    Private Sub MenuAction3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAction3.Click
        '再表示プロパティ
        Me.spdList.SuspendLayout()

        ' Works on spdList.ActiveSheet; setting Sht to Nothing at the end only clears the local
        ' variable.
        Dim Sht As FarPoint.Win.Spread.SheetView = Me.spdList.ActiveSheet
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        'イベント実行
        Windows.Forms.Application.DoEvents()

        '全部選択
        For i As Integer = 0 To Sht.RowCount - 1
            Sht.Cells(i, SpdCol.Checkbox).Value = True
        Next


        Me.Cursor = System.Windows.Forms.Cursors.Default
        Sht = Nothing

        '再表示プロパティ
        Me.spdList.ResumeLayout()
    End Sub
#End Region

#Region "右クリックメニュー全解除ClickEvent"
    ''' <summary>
    ''' Unticks every row using the same steps as the tick-all action. Each cell gets Boolean False,
    ''' which IsDeletable treats as unticked.
    ''' </summary>
    Private Sub MenuAction4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAction4.Click
        '再表示プロパティ
        Me.spdList.SuspendLayout()

        Dim Sht As FarPoint.Win.Spread.SheetView = Me.spdList.ActiveSheet
        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        'イベント実行
        Windows.Forms.Application.DoEvents()

        '全部解除
        For i As Integer = 0 To Sht.RowCount - 1
            Sht.Cells(i, SpdCol.Checkbox).Value = False
        Next


        Me.Cursor = System.Windows.Forms.Cursors.Default
        Sht = Nothing

        '再表示プロパティ
        Me.spdList.ResumeLayout()
    End Sub
#End Region

End Class
