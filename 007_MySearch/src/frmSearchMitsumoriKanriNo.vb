' Lets the user search estimates by estimate date range, estimate ID, customer name and item name,
' shows the matches in a Spread grid, and hands the chosen rows' hidden key values back to the
' caller. Form_Load runs the base-form setup hooks, then labels the grid headers and hides the key
' columns. FindClick calls ProcessFind, which builds SQL from the filter controls plus an optional
' caller condition and fills the grid row by row under a progress bar that the user can cancel.
' The Select key, a double-click and Enter all go through ProcessSelect, which copies the hidden
' columns of the active or selected rows into SearchValue. Param("IsMultiple") chooses between
' single-row and range selection throughout.
Imports FarPoint.Win.Spread
Imports FormLauncher
Imports MyMessage
Imports MyUtility
Imports MySearch.SearchManager

Public Class frmSearchMitsumoriKanriNo
    Inherits CommonForm.SearchForm

#Region "メンバー定数"
    ''' <summary>
    ''' Column indexes of spdSheet. The first four columns show two-line text built in ProcessFind,
    ''' and the Hide* columns hold the raw values that ProcessSelect returns. Both methods address
    ''' cells by these numbers, so renumbering must keep them in step.
    ''' </summary>
    Public Enum SpdCol
        Ymd = 0
        Id = 1
        TkName = 2
        Kingaku = 3
        HideKanriNo = 4
        HideInputCode = 5
        HideYmd = 6
        HideId = 7
    End Enum
#End Region

#Region "初期処理"
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            AnimatorType = eAnimatorType.Sequence

            '**********************************************************************
            'フォームの各種設定をする
            '**********************************************************************
            '基本各種設定(ファンクションキー設定を変える場合はオーバーライドしたメソッドで指定する)
            Call SetFuncKeyProperty()
            ' These base-form hooks run before the header texts below are set, so the row reset in
            ' SetControlFormat and SetSpreadSheet happens on a grid that is not yet labelled.
            Call InitializeControl()
            Call ChangeFuncKeyEnabled()
            Call InitializeForm()

            ' Each visible cell holds two lines separated by a newline, so the headers use vbCrLf
            ' to match. For example, this column shows the estimate date over the calculation
            ' date.
            spdSheet.ColumnHeader.Cells(0, SpdCol.Ymd).Text = "見積日" + vbCrLf + "計算日"
            ' The second header line names delivery date, trade method and validity in the same
            ' order and padding that ProcessFind writes them.
            spdSheet.ColumnHeader.Cells(0, SpdCol.Id).Text = "見積ID" + vbCrLf + "受渡期日 取引方法 有効期限 "
            spdSheet.ColumnHeader.Cells(0, SpdCol.TkName).Text = "得意先名" + vbCrLf + "受注品名"
            spdSheet.ColumnHeader.Cells(0, SpdCol.Kingaku).Text = "金　額"
            spdSheet.ColumnHeader.Cells(0, SpdCol.HideKanriNo).Text = "管理番号"

            '非表示
            spdSheet.Columns(SpdCol.HideKanriNo).Visible = False
            ' Hidden columns still carry data, and ProcessSelect reads them. Hiding them only
            ' affects what is displayed.
            spdSheet.Columns(SpdCol.HideInputCode).Visible = False
            spdSheet.Columns(SpdCol.HideYmd).Visible = False
            spdSheet.Columns(SpdCol.HideId).Visible = False

            Activate()
            ' The cursor starts in the from-date box, the first search filter.
            Call SetFocus(dte_FromYmd)

        Catch ex As Exception
            ' Any error during load is dropped without a message, and the form stays open with
            ' whatever setup had already finished.
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' ファンクションキー制御
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        '**********************************************************************
        'ファンクションボタン出力制御
        '**********************************************************************
        FuncSelectEnabled = True
        FuncFindVisible = True
        FuncCloseVisible = True
    End Sub

    ''' <summary>
    ''' コントロール制御
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        '**********************************************************************
        'フォームンとコントロールのフォーマットの設定
        '**********************************************************************
        Call SetControlFormat()

        '**********************************************************************
        '一覧グリッドのフォーマット設定
        '**********************************************************************
        Call SetSpreadSheet()

        '**********************************************************************
        'コンボのアイテム等コントロールのデータの設定
        '**********************************************************************
        Call SetComboItem()
    End Sub

    ''' <summary>
    ''' フォームコントロールのフォーマット
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()
        '**********************************************************************
        'テキストフォーマット
        '**********************************************************************
        Call CommonControl.Format.SetDateFormat(dte_FromYmd, CDec(Launcher.MySystem.Daykbn), False)
        ' Both date boxes use the system Daykbn format. Clearing InValue means no date bound
        ' applies until one is typed, because ProcessFind reads an empty value as 0.
        Call CommonControl.Format.SetDateFormat(dte_ToYmd, CDec(Launcher.MySystem.Daykbn), False)
        dte_FromYmd.InValue = String.Empty
        dte_ToYmd.InValue = String.Empty
        CommonControl.Format.SetTextFormat(txt_Value, 40, CommonControl.Format.TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft
        CommonControl.Format.SetTextFormat(txt_Value, 50, CommonControl.Format.TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft
        CommonControl.Format.SetTextFormat(txt_Value, 50, CommonControl.Format.TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        ' The grid starts empty, and rows appear only after a search.
        spdSheet.RowCount = 0
    End Sub

    ''' <summary>
    ''' スプレッドシートフォーマット
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()
        spdSheet.RowCount = 0
        ' Fixed row and column sizes keep the 45-pixel two-line rows that ProcessFind sets.
        spdSheet.Columns.Default.Resizable = False
        spdSheet.Rows.Default.Resizable = False
    End Sub

    ''' <summary>
    ''' スプレッドシートアイテム設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()

    End Sub

    ''' <summary>
    ''' コントロールモードによる使用可否
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Select is enabled only in Display status; Find and Close stay enabled in every status.
        If Me.FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.Display Then
            FuncSelectEnabled = True
            FuncFindEnabled = True
            FuncCloseEnabled = True
        Else
            FuncSelectEnabled = False
            FuncFindEnabled = True
            FuncCloseEnabled = True
        End If
    End Sub

    Private Sub btnSearch_Tokuisaki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Tokuisaki.Click
        ' Opens the customer search with no category or condition and asks for a single pick. Only
        ' the first returned name is copied into txt_TkName.
        Dim s As New SearchManager(eSearchType.SearchTokuisaki)
        s.ParamCategory = String.Empty
        s.ParamIsMultiple = False
        s.ParamCondition = String.Empty
        s.ShowForm(Nothing)
        ' Brings this form back to the front once the customer search has returned. Focus then
        ' goes to the customer name box whether or not a customer was chosen.
        Activate()

        If s.IsSelect = True Then
            txt_TkName.InValue = s.ReturnName(0)
            txt_TkName.Focus()
        Else
            txt_TkName.Focus()
        End If
    End Sub

#End Region

#Region "ボタンイベント"
    ''' <summary>
    ''' 選択ボタン
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function SelectClick() As Boolean
        ' Returns whatever ProcessSelect returns. If an exception occurs, the message is shown and
        ' the function falls through to return True.
        Try
            '**********************************************************************
            '入力チェック完了後、選択時の処理
            '**********************************************************************
            Return ProcessSelect()

        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Exit Try
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 検索ボタン
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function FindClick() As Boolean
        Try
            '**********************************************************************
            '一覧データの取得
            '非表示項目をセットして戻り値有要
            '**********************************************************************
            If ProcessFind() = False Then
                If IsCansel Then
                    MessageManager.ErrorMsg("ユーザーにより中止されました")
                    IsCansel = False
                Else
                    Call MessageManager.NotFoundMsg()
                End If
                Return False
            End If

        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Exit Try
        Finally
        End Try
        ' This line is also reached after an exception has been reported in the Catch block.
        Return True
    End Function

    ''' <summary>
    ''' 閉じるボタン
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        Try
            ' Closing needs confirmation. Any answer other than Yes returns False, and the form
            ' stays open.
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return ProcessClose()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Exit Try
        Finally

        End Try
        Return True
    End Function
#End Region

#Region "各ファンクション"
    ''' <summary>
    ''' 選択前処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSelect() As Boolean
        '戻り値（スプレッドの対象コード）
        Dim SelectArray As New System.Collections.ArrayList
        Dim HideArray As New System.Collections.ArrayList
        Dim DspArray As New System.Collections.ArrayList

        With spdSheet
            '選択可能行数を確認
            If Param("IsMultiple").ToString() = "0" Then
                If .RowCount = 0 Then
                    Return False
                End If
            End If

            If Param("IsMultiple").ToString() = "0" Then
                ' Single mode returns four strings from the active row in this order: management
                ' number, input user code, calculation date, estimate ID. The caller reads them in
                ' that fixed order.
                SelectArray.Add(.Cells(.ActiveRowIndex, SpdCol.HideKanriNo).Value.ToString())
                SelectArray.Add(.Cells(.ActiveRowIndex, SpdCol.HideInputCode).Value.ToString())
                SelectArray.Add(.Cells(.ActiveRowIndex, SpdCol.HideYmd).Value.ToString())
                SelectArray.Add(.Cells(.ActiveRowIndex, SpdCol.HideId).Value.ToString())
            Else
                'サンプルでは行に対して行っているがここは列で今後複数選択有の場合は
                Dim CellRanges() As FarPoint.Win.Spread.Model.CellRange = .GetSelections
                ' Multi-selection mode works from the grid's selection ranges, and with no
                ' selection it returns False.
                If CellRanges.Count <= 0 Then
                    Return False
                End If

                For RngNo As Integer = 0 To CellRanges.Count - 1
                    ' Each range adds every row from Row to Row + RowCount - 1. For example, Row 2
                    ' with RowCount 3 adds rows 2, 3 and 4, which gives 12 strings. A row covered
                    ' by two ranges is added twice.
                    For row As Integer = CellRanges(RngNo).Row To CellRanges(RngNo).Row + CellRanges(RngNo).RowCount - 1
                        SelectArray.Add(.Cells(row, SpdCol.HideKanriNo).Value.ToString())
                        SelectArray.Add(.Cells(row, SpdCol.HideInputCode).Value.ToString())
                        SelectArray.Add(.Cells(row, SpdCol.HideYmd).Value.ToString())
                        SelectArray.Add(.Cells(row, SpdCol.HideId).Value.ToString())
                    Next
                Next
            End If
        End With

        ' The caller reads the result through IsSelect and the Search* properties. FixedStatus is
        ' set to Fixed only after a successful selection.
        IsSelect = True
        SearchValue = SelectArray
        SearchValue2 = HideArray
        SearchName = DspArray

        Me.FixedStatus = CommonForm.BaseForm.FixedType.Fixed
        Return True
    End Function

    ''' <summary>
    ''' 検索前処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessFind() As Boolean
        Dim dt As DataTable
        Dim i As Integer
        Dim j As Integer
        Dim sb As Text.StringBuilder
        Dim cellYmd As String
        Dim wkCnt As Integer
        Dim Condition As String

        Try
            '検索中はブレーク不可にする
            Set_ControlEnabled(False)
            ' Layout is suspended while the grid is being filled. The Finally block resumes it on
            ' every path, including early returns.
            spdList.SuspendLayout()
            Cursor = Cursors.WaitCursor

            Call Show_ProgressBar(0, False)

            '**********************************************************************
            'SELECT SQL BOXの条件作成
            '**********************************************************************

            '文字列挿入バッファー生成
            sb = New Text.StringBuilder

            '検索条件部
            Condition = String.Empty
            cellYmd = String.Empty
            wkCnt = 0

            ' Every search excludes rows where 削除区分 is neither null nor 0; a null flag counts as
            ' 0.
            Condition += " AND   COALESCE(T.削除区分,0) = 0"
            ' nz turns an empty date into 0, and a value of 0 or 10101 adds no lower bound. Any
            ' other value is appended as a bare integer and compared with 見積日.
            If CInt(MyUtility.clsUtil.nz(dte_FromYmd.YMDValue, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(dte_FromYmd.YMDValue, 0)) = 10101 Then
            Else
                Condition += " AND   T.見積日 >= " & CInt(MyUtility.clsUtil.nz(dte_FromYmd.YMDValue, 0)).ToString()
            End If

            If CInt(MyUtility.clsUtil.nz(dte_ToYmd.YMDValue, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(dte_ToYmd.YMDValue, 0)) = 10101 Then
            Else
                Condition += " AND   T.見積日 <= " & CInt(MyUtility.clsUtil.nz(dte_ToYmd.YMDValue, 0)).ToString()
            End If

            If clsUtil.nz(txt_Value.OutValue, "").ToString().Length <> 0 Then
                ' Single quotes are doubled so the text stays inside the SQL literal. For example,
                ' O'Neil becomes '%O''Neil%', a substring match.
                Condition += " AND   T.見積ＩＤ  LIKE  '%" & clsUtil.nz(txt_Value.OutValue, "").ToString().Replace("'", "''") & "%'"
            End If

            If clsUtil.nz(txt_TkName.OutValue, "").ToString().Length <> 0 Then
                Condition += " AND   T.受注先名称 LIKE  '%" & clsUtil.nz(txt_TkName.OutValue, "").ToString().Replace("'", "''") & "%'"
            End If

            If clsUtil.nz(txt_ShName.OutValue, "").ToString().Length <> 0 Then
                ' T ranges over every line of T_MITSUMORI, so this filter can match an item name
                ' on any line. The grid, however, shows only the line-1 name from the subquery.
                Condition += " AND   T.明細品名  LIKE  '%" & clsUtil.nz(txt_ShName.OutValue, "").ToString().Replace("'", "''") & "%'"
            End If

            '見積マスタより該当キーのデータが存在するか

            sb.Length = 0
            ' DISTINCT removes duplicate output rows produced by the several lines of one
            ' estimate. Item name and amount come only from the subqueries for 見積行番号 = 1.
            sb.Append(" SELECT DISTINCT")
            sb.Append("     T.見積管理番号")
            sb.Append("    ,T.見積日 ")
            sb.Append("    ,T.計算日 ")
            sb.Append("    ,T.見積ＩＤ ")
            sb.Append("    ,T.入力者 ")
            sb.Append("    ,COALESCE(C.社員名称,'')          AS 入力者名称")
            sb.Append("    ,T.受渡期日 ")
            sb.Append("    ,T.取引方法名称 ")
            sb.Append("    ,T.有効期限名称 ")
            sb.Append("    ,T.受注先名称 ")
            sb.Append("    ,(SELECT 明細品名 FROM T_MITSUMORI WHERE 見積管理番号 = T.見積管理番号 AND 見積行番号 = 1) 明細品名 ")
            sb.Append("    ,(SELECT 明細金額 FROM T_MITSUMORI WHERE 見積管理番号 = T.見積管理番号 AND 見積行番号 = 1) 明細金額 ")
            sb.Append(" FROM T_MITSUMORI T")
            sb.Append("       LEFT JOIN M_SYAIN  C  ON T.入力者 = C.社員コード")
            ' WHERE 1 = 1 lets every later condition begin with AND, whether or not any filter was
            ' set.
            sb.Append(" WHERE 1 = 1 ")
            If Condition.Length <> 0 Then
                sb.Append("    " & Condition)
            End If

            '追加Where句があればここで追加する・・・
            If Param("Condition").ToString().Length > 0 Then
                ' The caller's Param("Condition") is appended as written as one more AND clause.
                ' It must therefore be valid SQL that refers to alias T or C.
                sb.Append(" AND " & Param("Condition").ToString())
            End If

            ' Estimates are listed newest estimate date first, with ties ordered by management
            ' number.
            sb.Append(" ORDER BY ")
            sb.Append("     T.見積日 DESC")
            sb.Append("    ,T.見積管理番号 ")

            dt = MySqlDB.SqlDB.SqlSelect(sb.ToString())
            '検索件数チェック
            If Me.MySystem.FindMessageCount <> 0 Then
                ' A FindMessageCount of 0 turns this prompt off. Otherwise, once the row count
                ' reaches the limit the user is asked to continue, with No as the default. Any
                ' answer but Yes sets IsCansel and returns False, leaving the grid unchanged.
                If dt.Rows.Count >= Me.MySystem.FindMessageCount Then
                    If MessageManager.CustomMsg("対象データが " & Me.MySystem.FindMessageCount.ToString & " 件以上です。" & Environment.NewLine & _
                                             "時間を要する場合がありますが" & Environment.NewLine & "処理を続行しますか　？", "確認", MessageBoxButtons.YesNo, _
                                             MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                        IsCansel = True
                        Return False
                    End If
                End If
            End If

            '一旦クリアが必要らしい
            With spdSheet
                ' The active cell is moved to (0,0) before RowCount is changed, and setting
                ' RowCount to the result size replaces the previous rows.
                .SetActiveCell(0, 0)
                '一覧のクリア
                .RowCount = dt.Rows.Count

                If dt.Rows.Count > 0 Then
                    Call Show_ProgressBar(dt.Rows.Count, True)

                    '行単位の取得
                    For i = 0 To dt.Rows.Count - 1
                        ' If IsCansel becomes True while rows are being filled, the grid is
                        ' emptied and False is returned. The Finally block still restores the
                        ' controls.
                        If IsCansel = True Then
                            '中止がクリックされたらバックする・・・
                            .RowCount = 0
                            Return False
                        End If

                        ' A height of 45 fits the two-line text placed in each visible cell.
                        .Rows(i).Height = 45

                        cellYmd = String.Empty
                        ' Integer dates from the database are turned into display text by
                        ' MyDateTime.Format using the system Daykbn setting.
                        cellYmd += MyUtility.MyDateTime.Format(CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("見積日"), 0)), CDec(Me.MySystem.Daykbn), True, _
                                                                   "YMD", True, False)

                        cellYmd += System.Environment.NewLine
                        cellYmd += MyUtility.MyDateTime.Format(CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("計算日"), 0)), CDec(Me.MySystem.Daykbn), True, _
                                                                  "YMD", True, False)

                        .Cells(i, SpdCol.Ymd).Value = cellYmd.ToString
                        cellYmd = String.Empty
                        cellYmd += MyUtility.clsUtil.nz(dt.Rows(i).Item("見積ＩＤ"), "").ToString
                        cellYmd += System.Environment.NewLine
                        ' A delivery date of 0 or 10101 is replaced by ten spaces, so trade method
                        ' and validity stay at the same position on the line.
                        If CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("受渡期日"), 0)) = 0 Or _
                           CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("受渡期日"), 0)) = 10101 Then
                            cellYmd += "          "
                        Else
                            cellYmd += MyUtility.MyDateTime.Format(CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("受渡期日"), 0)), CDec(Me.MySystem.Daykbn), True, "YMD", _
                               True, False)
                        End If

                        cellYmd += " "
                        ' Trade method and validity are fitted to widths 10 and 6, left-aligned,
                        ' so that they line up under the second header line.
                        cellYmd += MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(dt.Rows(i).Item("取引方法名称"), "").ToString, 10, "", "LEFT")
                        cellYmd += " "
                        cellYmd += MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(dt.Rows(i).Item("有効期限名称"), "").ToString, 6, "", "LEFT")

                        .Cells(i, SpdCol.Id).Value = cellYmd.ToString
                        cellYmd = String.Empty
                        cellYmd += MyUtility.clsUtil.nz(dt.Rows(i).Item("受注先名称"), "").ToString
                        cellYmd += System.Environment.NewLine
                        cellYmd += MyUtility.clsUtil.nz(dt.Rows(i).Item("明細品名"), "").ToString

                        .Cells(i, SpdCol.TkName).Value = cellYmd.ToString
                        cellYmd = String.Empty
                        ' The "#,#" format inserts group separators, so 1234567 becomes
                        ' "1,234,567". A zero or null amount gives an empty cell, because that
                        ' format prints nothing for 0.
                        cellYmd += CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("明細金額"), 0)).ToString("#,#")
                        .Cells(i, SpdCol.Kingaku).Value = cellYmd.ToString

                        ' The hidden values are stored as strings. A null management number, input
                        ' user or calculation date becomes "0", and a null ID becomes "".
                        .Cells(i, SpdCol.HideKanriNo).Value = CLng(MyUtility.clsUtil.nz(dt.Rows(i).Item("見積管理番号"), 0)).ToString()
                        .Cells(i, SpdCol.HideInputCode).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("入力者"), 0)).ToString()
                        ' HideYmd holds the calculation date (計算日), not the estimate date.
                        .Cells(i, SpdCol.HideYmd).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("計算日"), 0)).ToString()
                        .Cells(i, SpdCol.HideId).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("見積ＩＤ"), "").ToString

                        Call Update_ProgressBar(1)
                    Next i

                    ' Clears row back colours over the full row count once all rows have been
                    ' filled.
                    For j = 0 To .RowCount - 1 Step 1
                        .Rows(j).ResetBackColor()
                    Next

                End If
            End With

        Catch ex As Exception
            ' The error is reported, and after the Finally block the function still returns True,
            ' so FindClick shows no not-found message.
            MessageManager.ExceptionMsg(ex)
        Finally
            ' Runs on every exit path: it hides the progress bar, restores the cursor and
            ' controls, and puts focus on the grid at cell (0,0).
            Call Hide_ProgressBar()
            Cursor = Cursors.Default
            Call Set_ControlEnabled(True)
            spdList.ResumeLayout()
            spdList.Focus()
            spdSheet.SetActiveCell(0, 0)
        End Try
        ' An empty result also reaches this line, so a search with zero rows returns True with an
        ' empty grid.
        Return True
    End Function

    ''' <summary>
    ''' 閉じる前処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean
        '**********************************************************************
        '閉じる際の処理(例・・・クリーニング作業)
        '**********************************************************************
        Return True
    End Function
#End Region

    ''' <summary>
    ''' ダブルクリック時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick
        Try
            ' Double-click selection works only in single mode, and the form closes only when
            ' ProcessSelect returns True.
            If Param("IsMultiple").ToString() = "0" Then
                '↓ダブルクリックは単一選択時に有効
                If ProcessSelect() Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Exit Try
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' グリッドのキー入力処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown
        Try
            ' Enter in single mode selects and closes just as a double-click does. In multi mode,
            ' Enter is left to the grid.
            If e.KeyCode = Keys.Enter AndAlso Param("IsMultiple").ToString() = "0" Then
                '↓ファンクションキーでは単一選択時にエンターの場合に有効
                If ProcessSelect() Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Exit Try
        Finally
        End Try
    End Sub

#Region "サブルーチン"
    ''' <summary>
    ''' 処理中のコントロール制御
    ''' </summary>
    ''' <param name="bEnabled"></param>
    ''' <remarks></remarks>
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)
        ' Called with False while ProcessFind runs and with True from its Finally block. It also
        ' switches the Select, Find and Close keys, which overrides the values set by
        ' ChangeFuncKeyEnabled.
        dte_FromYmd.Enabled = bEnabled
        dte_ToYmd.Enabled = bEnabled
        txt_Value.Enabled = bEnabled
        txt_Value.Enabled = bEnabled
        spdList.Enabled = bEnabled

        FuncSelectEnabled = bEnabled
        FuncFindEnabled = bEnabled
        FuncCloseEnabled = bEnabled

    End Sub

#End Region
End Class
