''' <summary>
''' A search dialog that queries T_GENKA, lists the matches in spdSheet and returns the chosen 管理番号
''' values to the calling form through SearchValue. Form_Load reads Param "Category": "ID_GROUP"
''' shows lblEda, and that visibility then acts as the mode flag, switching both the header captions
''' and ProcessFind between a grouped query (one row per 入力者, 計算日 and 見積ＩＤ) and a per-record query
''' that includes 見積ＩＤ枝番. ProcessFind builds the WHERE text from the date pickers and text boxes,
''' fills two-line display cells and hidden raw-value columns, and ProcessSelect reads HideKanriNo
''' back from them. Param "IsMultiple" decides whether the active row or every checked row is
''' returned. IsCansel is shared between ProcessFind, which sets it when the user declines a large
''' result, and FindClick, which reports the cancellation and clears it.
''' </summary>
Public Class frmSearchHistoryReportMitsumoriID
    Inherits CommonForm.SearchForm

#Region "定数・構造体"
    ''' <summary>
    ''' Column indexes of spdSheet; the first five are visible and the Hide* columns hold raw values
    ''' and are hidden in Form_Load, while Check is the column ProcessSelect compares with "True" in
    ''' multiple mode.
    ''' </summary>
    Public Enum SpdCol
        Check
        Ymd
        Id
        Aite
        Suryo
        HideKanriNo
        HideInput
        HideYmd
        HideId
        HideIdEda
    End Enum
#End Region


    ''' <summary>
    ''' フォームロードイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '-------------------------------------------
            '最初に必ず行う処理
            '-------------------------------------------
            ' ファンクションキーの設定
            SetFuncKeyProperty()

            ' コントロールの初期設定
            InitializeControl()

            ' ファンクションキーの設定
            ChangeFuncKeyEnabled()

            ' ファンクションキーのイベントハンドラの設定及び、処理の優先度(Shift、Ctrlとの組み合わせ）の設定
            ' コントロールの初期設定後に実行
            MyBase.InitializeForm()

            ''-----------------------
            '' 個別処理
            ''-----------------------
            If Param.Item("Category").ToString() = "ID_GROUP" Then
                ' lblEda is shown only for Category "ID_GROUP"; every other value hides it, and
                ' ProcessFind and the header setup below branch on this visibility.
                Me.lblEda.Visible = True
            Else
                Me.lblEda.Visible = False
            End If

            ' The visible captions use vbCrLf to give two lines, matching the two-line values
            ' ProcessFind writes into the same cells.
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.Ymd).Text = "入力者" & vbCrLf & "計算日"
            If Me.lblEda.Visible Then
                ' In grouped mode 枝番 is not displayed, so the ID caption keeps a single line.
                Me.spdSheet.ColumnHeader.Cells(0, SpdCol.Id).Text = "見積ID"
            Else
                Me.spdSheet.ColumnHeader.Cells(0, SpdCol.Id).Text = "見積ID" & vbCrLf & "見積ID枝番"
            End If
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.Aite).Text = "得意先名" & vbCrLf & "受注名称"
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.Suryo).Text = "数　量"

            ' The hidden columns still get captions; ProcessSelect reads HideKanriNo, while the
            ' other hidden values are only written in this file.
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.HideKanriNo).Text = "管理番号"
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.HideInput).Text = "入力者"
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.HideYmd).Text = "計算日"
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.HideId).Text = "見積ＩＤ"
            Me.spdSheet.ColumnHeader.Cells(0, SpdCol.HideIdEda).Text = "見積ＩＤ枝番"

            Me.spdSheet.Columns(SpdCol.HideKanriNo).Visible = False
            Me.spdSheet.Columns(SpdCol.HideInput).Visible = False
            Me.spdSheet.Columns(SpdCol.HideYmd).Visible = False
            Me.spdSheet.Columns(SpdCol.HideId).Visible = False
            Me.spdSheet.Columns(SpdCol.HideIdEda).Visible = False

            '-------------------------------------------
            '最後に呼ぶこと
            '-------------------------------------------

            Me.Activate()
            'デフォルトフォーカス設定
            SetFocus(Me.dte_FromYmd)

        Catch ex As Exception

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' ファンクションキーの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        ' Only the initial flags are set here; ChangeFuncKeyEnabled then turns Select off until
        ' the form is in the Display state.
        FuncSelectEnabled = True        '「Enter:選択」
        FuncFindVisible = True          'F5「実行」
        FuncCloseVisible = True         'F12「終了」

    End Sub

    ''' <summary>
    ''' 追加のコントロール初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        ' Formats are applied first, then the sheet is reset, then the combo setup runs, which has
        ' no body here.
        SetControlFormat()
        SetSpreadSheet()
        SetComboItem()
    End Sub

    ''' <summary>
    ''' コントロール書式設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()
        ' Both pickers use the system Daykbn setting and start empty, so no date range is preset
        ' when the form opens.
        CommonControl.Format.SetDateFormat(Me.dte_FromYmd, FormLauncher.Launcher.MySystem.Daykbn, False)
        CommonControl.Format.SetDateFormat(Me.dte_ToYmd, FormLauncher.Launcher.MySystem.Daykbn, False)
        Me.dte_FromYmd.InValue = String.Empty
        Me.dte_ToYmd.InValue = String.Empty

        '見積ID
        CommonControl.Format.SetTextFormat(Me.txt_Value, 40, CommonControl.Format.TextType.HankakuAll, False)
        Me.txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        CommonControl.Format.SetTextFormat(Me.txt_Value, 50, CommonControl.Format.TextType.HankakuAll, False)
        Me.txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        '受注品名
        CommonControl.Format.SetTextFormat(Me.txt_Value, 50, CommonControl.Format.TextType.HankakuAll, False)
        Me.txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        '画面クリア後フォーカス設定
        Me.spdSheet.RowCount = 0


    End Sub

    ''' <summary>
    ''' スプレッドシートの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()
        '表示行数を設定
        spdSheet.RowCount = 0

        'Columns(列)の初期設定
        spdSheet.Columns.Default.Resizable = False

        'Rows(行)の初期設定
        spdSheet.Rows.Default.Resizable = False

    End Sub

    ''' <summary>
    ''' コンボボックスにアイテムの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()
    End Sub

    ''' <summary>
    ''' ファンクションキーの使用可不可設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Display is the state after a search that found rows: only then can a row be selected.
        If FormDisplayStatus = DisplayStatus.Display Then
            '検索前
            FuncSelectEnabled = True    '「Enter：選択	戻り値を連携元フォームに戻し、フォームを閉じる」
            ' Find and Close are enabled in both states; only FuncSelectEnabled depends on
            ' FormDisplayStatus.
            FuncFindEnabled = True      'F5  実行
            FuncCloseEnabled = True     'F12 終了
        Else
            '検索後
            FuncSelectEnabled = False   '「Enter：選択	戻り値を連携元フォームに戻し、フォームを閉じる」
            FuncFindEnabled = True      'F5  実行
            FuncCloseEnabled = True     'F12 終了
        End If
    End Sub

    ''' <summary>
    '''  入力時検索ボタン押下処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSearch_Tokuisaki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch_Tokuisaki.Click
        ' Opens the customer search in single-select mode with no category or condition;
        ' Me.Activate then brings this form forward again.
        Dim sm As New SearchManager(SearchManager.eSearchType.SearchTokuisaki)
        sm.ParamCategory = String.Empty
        sm.ParamIsMultiple = False
        sm.ParamCondition = String.Empty
        sm.ShowForm(Nothing)
        Me.Activate()
        ' Only the returned name is copied, not a code, so ProcessFind matches 受注先名称 against this
        ' text with LIKE; focus lands on txt_TkName whether or not a row was picked.
        If sm.IsSelect Then
            Me.txt_TkName.InValue = sm.ReturnName.Item(0)
            Me.txt_TkName.Focus()
        Else
            Me.txt_TkName.Focus()
        End If
    End Sub


    ''' <summary>
    ''' 選択時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function SelectClick() As Boolean
        ' Returns ProcessSelect's result, so False leaves the form open with nothing returned.
        Try
            '選択処理
            Return Me.ProcessSelect()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        ' Reached only after an exception has been shown.
        Return True
    End Function

    ''' <summary>
    ''' 検索時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function FindClick() As Boolean
        ' A False result from ProcessFind produces either the cancel message or the not-found
        ' message, chosen by IsCansel.
        Try
            '検索処理
            If Not Me.ProcessFind() Then
                If IsCansel Then
                    MyMessage.MessageManager.ErrorMsg("ユーザーにより中止されました")
                    ' The flag is cleared so the next search does not stop at the IsCansel check
                    ' inside the fill loop.
                    IsCansel = False
                Else
                    MyMessage.MessageManager.NotFoundMsg()
                End If

                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        Return True
    End Function

    ''' <summary>
    ''' 閉じるボタンクリック処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        Try
            '終了処理を呼ぶ前に終了確認メッセージを出力して判断する場合
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = System.Windows.Forms.DialogResult.Yes Then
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

    ''' <summary>
    ''' Select時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSelect() As Boolean
        ' retValue2 and retName receive no items, so SearchValue2 and SearchName are handed back
        ' as empty lists.
        Dim retValue As New ArrayList
        Dim retValue2 As New ArrayList
        Dim retName As New ArrayList

        With Me.spdSheet

            ' "0" means single selection from the active row; an empty sheet returns False so
            ' nothing is handed back.
            If Param.Item("IsMultiple").ToString() = "0" Then
                '単一選択
                If .RowCount = 0 Then
                    Return False
                End If

                retValue.Add(.Cells(.ActiveRowIndex, SpdCol.HideKanriNo).Value.ToString())

            Else
                '複数選択
                Dim iCnt As Integer = 0
                For i = 0 To spdSheet.RowCount - 1
                    ' nz turns a null Check value into "", so only cells whose value prints as
                    ' "True" count; with five rows and rows 1 and 3 checked, retValue holds two
                    ' 管理番号 strings and SelectCount becomes 2.
                    If MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.Check).Value, "").ToString() = "True" Then
                        iCnt = iCnt + 1
                        retValue.Add(.Cells(i, SpdCol.HideKanriNo).Value.ToString())
                    End If
                Next

                If iCnt = 0 Then
                    Return False
                Else
                    ' SelectCount is assigned only in multiple mode, and only when at least one
                    ' row was checked.
                    SelectCount = iCnt
                End If

            End If

        End With


        '親フォームへの返却処理
        IsSelect = True
        ' The values are the HideKanriNo strings; in grouped mode each is the MIN(管理番号) of its
        ' group.
        SearchValue = retValue
        SearchValue2 = retValue2
        SearchName = retName

        '親フォームへの返却処理はここまで

        FixedStatus = CommonForm.BaseForm.FixedType.Fixed

        ' IsSelect, the Search* values and FixedStatus are all set before True is returned, and
        ' callers close the form only on True.
        Return True

    End Function

    ''' <summary>
    ''' Find時の処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessFind() As Boolean
        Try
            ' Filters and function keys are disabled and the list layout suspended for the whole
            ' search; the Finally block undoes each of these steps.
            Me.Set_ControlEnabled(False)

            Me.spdList.SuspendLayout()
            Me.Cursor = Cursors.WaitCursor

            '-------------------------------------
            'ここに検索処理を実装する
            '-------------------------------------
            Me.Show_ProgressBar(0, False)
            Dim sbSQL As New System.Text.StringBuilder

            ' Each condition is a fragment starting with " AND", appended after "WHERE 1 = 1", so
            ' any combination of filters, including none, stays valid SQL.
            Dim sWhere As String = String.Empty
            Dim wValue As String = String.Empty
            Dim iCnt As Integer = 0

            '基本条件セット
            sWhere = sWhere & " AND   COALESCE(T.削除区分,0) = " & "0"

            '計算日範囲指定時
            If CInt(MyUtility.clsUtil.nz(Me.dte_FromYmd.YMDValue, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(Me.dte_FromYmd.YMDValue, 0)) = 10101 Then
            Else
                ' The lower bound is added only when the picker value is neither 0 nor 10101 (nz
                ' maps null to 0); a value n is inlined as the literal "T.計算日 >= n".
                sWhere = sWhere & " AND   T.計算日 >= " & CInt(MyUtility.clsUtil.nz(Me.dte_FromYmd.YMDValue, 0)).ToString()
            End If

            ' The upper bound follows the same rule and is inclusive.
            If CInt(MyUtility.clsUtil.nz(Me.dte_ToYmd.YMDValue, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(Me.dte_ToYmd.YMDValue, 0)) = 10101 Then
            Else
                sWhere = sWhere & " AND   T.計算日 <= " & CInt(MyUtility.clsUtil.nz(Me.dte_ToYmd.YMDValue, 0)).ToString()
            End If

            '見積ID
            If MyUtility.clsUtil.nz(Me.txt_Value.OutValue, "").ToString.Length <> 0 Then
                ' Contains-match on the text with single quotes doubled, so input a'b becomes LIKE
                ' '%a''b%'.
                sWhere = sWhere & " AND   T.見積ＩＤ  LIKE  '%" & MyUtility.clsUtil.nz(Me.txt_Value.OutValue, "").ToString().Replace("'", "''") & "%'"
            End If

            '得意先名
            If MyUtility.clsUtil.nz(Me.txt_TkName.OutValue, "").ToString.Length <> 0 Then
                ' Same contains-match and quote doubling on the customer name.
                sWhere = sWhere & " AND   T.受注先名称 LIKE  '%" & MyUtility.clsUtil.nz(Me.txt_TkName.OutValue, "").ToString().Replace("'", "''") & "%'"
            End If

            '受注名称
            If MyUtility.clsUtil.nz(Me.txt_ShName.OutValue, "").ToString.Length <> 0 Then
                ' Same contains-match and quote doubling on txt_ShName.
                sWhere = sWhere & " AND   T.受注品名  LIKE  '%" & MyUtility.clsUtil.nz(Me.txt_ShName.OutValue, "").ToString().Replace("'", "''") & "%'"
            End If

            ' Empties the builder so the statement is built fresh on every search.
            sbSQL.Length = 0
            If Me.lblEda.Visible Then
                sbSQL.Append(" SELECT ")
                sbSQL.Append("     T.入力者")
                sbSQL.Append("   , T.計算日")
                sbSQL.Append("   , T.見積ＩＤ")
                ' Each MIN is taken on its own, so 管理番号, name, product and quantity shown for a
                ' group may come from different records; 件数 counts the group's rows for the "(他)"
                ' marker.
                sbSQL.Append("   , MIN(T.管理番号)     AS 管理番号")
                sbSQL.Append("   , MIN(T.受注先名称)   AS 受注先名称")
                sbSQL.Append("   , MIN(T.受注品名)     AS 受注品名")
                sbSQL.Append("   , MIN(T.受注数量)     AS 受注数量")
                sbSQL.Append("   , COUNT(T.見積ＩＤ)   AS 件数")
                sbSQL.Append("   , (SELECT 社員名称 FROM M_SYAIN WHERE 社員コード = T.入力者) AS 入力者名称")
                sbSQL.Append(" FROM")
                sbSQL.Append("   T_GENKA T ")
                sbSQL.Append(" WHERE 1 = 1 ")
                If sWhere.Length <> 0 Then
                    sbSQL.Append("    " & sWhere)
                End If

                ' The caller's Condition text is appended as-is after the user filters and before
                ' GROUP BY.
                If Param.Item("Condition").ToString().Length > 0 Then
                    sbSQL.Append(" AND " & Param.Item("Condition").ToString())
                End If

                sbSQL.Append(" GROUP BY")
                sbSQL.Append("     T.入力者")
                sbSQL.Append("   , T.計算日")
                sbSQL.Append("   , T.見積ＩＤ")
                ' Newest 計算日 first, then by ID within a day.
                sbSQL.Append(" ORDER BY")
                sbSQL.Append("     T.計算日 DESC")
                sbSQL.Append("   , T.見積ＩＤ")
            Else

                ' Per-record mode: the LEFT JOIN keeps records with no matching employee, and
                ' COALESCE turns their name into ''.
                sbSQL.Append(" SELECT")
                sbSQL.Append("     T.管理番号")
                sbSQL.Append("    ,T.入力者 ")
                sbSQL.Append("    ,T.計算日 ")
                sbSQL.Append("    ,T.見積ＩＤ ")
                sbSQL.Append("    ,T.見積ＩＤ枝番 ")
                sbSQL.Append("    ,T.受注先名称 ")
                sbSQL.Append("    ,T.受注品名 ")
                sbSQL.Append("    ,T.受注数量 ")
                sbSQL.Append("    ,COALESCE(C.社員名称,'')          AS 入力者名称")
                sbSQL.Append(" FROM T_GENKA T")
                sbSQL.Append("       LEFT JOIN M_SYAIN  C  ON T.入力者 = C.社員コード")
                sbSQL.Append(" WHERE 1 = 1 ")
                If sWhere.Length <> 0 Then
                    sbSQL.Append("    " & sWhere)
                End If

                If Param.Item("Condition").ToString().Length > 0 Then
                    sbSQL.Append(" AND " & Param.Item("Condition").ToString())
                End If
                sbSQL.Append(" ORDER BY ")
                sbSQL.Append("     T.計算日 DESC")
                sbSQL.Append("    ,T.見積ＩＤ ")
                sbSQL.Append("    ,T.見積ＩＤ枝番 ")
            End If

            ' The whole result is loaded before the row-count check, so the confirmation below
            ' only governs filling the sheet.
            Dim dt As DataTable = MySqlDB.SqlDB.SqlSelect(sbSQL.ToString())


            ' A FindMessageCount of 0 turns the check off; with a threshold of 1000, 1000 rows
            ' prompts and 999 does not, and the default button is No.
            If (MySystem.FindMessageCount <> 0) AndAlso (dt.Rows.Count >= MySystem.FindMessageCount) Then
                Dim message As String = _
                      ("対象データが " + MySystem.FindMessageCount.ToString + " 件以上です。") & Environment.NewLine & _
                      "時間を要する場合がありますが" & Environment.NewLine & _
                      "処理を続行しますか　？"
                Dim result As DialogResult = _
                    MyMessage.MessageManager.CustomMsg(message, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                If result <> Windows.Forms.DialogResult.Yes Then
                    ' A False return reaches FindClick, which shows the cancel message because
                    ' IsCansel is set. Finally still runs.
                    IsCansel = True
                    Return False
                End If
            End If

            With Me.spdSheet
                ' Moves the active cell to the top before the row count changes.
                .SetActiveCell(0, 0)

                ' RowCount follows the result, so zero rows leaves an empty sheet and the method
                ' still returns True.
                .RowCount = dt.Rows.Count()
                If dt.Rows.Count() > 0 Then
                    Me.Show_ProgressBar(dt.Rows.Count, True)
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' If IsCansel is set, the partly filled sheet is emptied and False is
                        ' returned, which FindClick reports as a cancellation.
                        If IsCansel Then
                            Me.spdSheet.RowCount = 0
                            Return False
                        End If

                        ' The taller row fits the two-line values written below.
                        .Rows.Get(i).Height = 45.0!

                        wValue = String.Empty
                        wValue = wValue & MyUtility.clsUtil.nz(dt.Rows(i).Item("入力者名称"), "").ToString()
                        ' The second line is the 計算日 integer formatted through MyDateTime.Format
                        ' with the system Daykbn.
                        wValue = wValue & Environment.NewLine & MyUtility.MyDateTime.Format(CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("計算日"), 0)), MySystem.Daykbn, True, "YMD", True, False)
                        .Cells(i, SpdCol.Ymd).Value = wValue

                        wValue = String.Empty
                        wValue = wValue & MyUtility.clsUtil.nz(dt.Rows(i).Item("見積ＩＤ"), "").ToString()
                        ' The grouped query has no 見積ＩＤ枝番 column, so the branch number is added
                        ' only in per-record mode.
                        If Me.lblEda.Visible Then
                            '非表示
                        Else
                            wValue = wValue & Environment.NewLine & MyUtility.clsUtil.nz(dt.Rows(i).Item("見積ＩＤ枝番"), 0).ToString()
                        End If
                        .Cells(i, SpdCol.Id).Value = wValue

                        wValue = String.Empty
                        wValue = wValue & MyUtility.clsUtil.nz(dt.Rows(i).Item("受注先名称"), "").ToString()
                        wValue = wValue & Environment.NewLine & MyUtility.clsUtil.nz(dt.Rows(i).Item("受注品名"), "").ToString()
                        .Cells(i, SpdCol.Aite).Value = wValue

                        wValue = String.Empty
                        ' "#,#" adds group separators, so 1234567 becomes "1,234,567" and 0
                        ' becomes an empty string.
                        wValue = wValue & CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("受注数量"), 0)).ToString("#,#")
                        If Me.lblEda.Visible Then
                            ' In grouped mode a 件数 of 3 adds a "(他)" line, marking that the group
                            ' holds more rows than the one shown.
                            If CLng(MyUtility.clsUtil.nz(dt.Rows(i).Item("件数"), 0)) > 1 Then
                                wValue = wValue & Environment.NewLine & "(他)"

                            End If
                        End If
                        .Cells(i, SpdCol.Suryo).Value = wValue

                        '非表示
                        .Cells(i, SpdCol.HideKanriNo).Value = CLng(MyUtility.clsUtil.nz(dt.Rows(i).Item("管理番号"), 0)).ToString()
                        ' Raw values are stored as strings: 管理番号 through CLng, 入力者 and 計算日 through
                        ' CInt.
                        .Cells(i, SpdCol.HideInput).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("入力者"), 0)).ToString()
                        .Cells(i, SpdCol.HideYmd).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("計算日"), 0)).ToString()
                        .Cells(i, SpdCol.HideId).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("見積ＩＤ"), "").ToString()
                        If Me.lblEda.Visible Then
                        Else
                            ' In grouped mode HideIdEda stays empty.
                            .Cells(i, SpdCol.HideIdEda).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("見積ＩＤ枝番"), 0).ToString()
                        End If

                        '進捗バーを１つ進める
                        Me.Update_ProgressBar(1)
                    Next i

                    ' Clears row colours left over from the previous search.
                    For i = 0 To .RowCount - 1
                        .Rows(i).ResetBackColor()      '前検索時の色戻し
                    Next
                End If

            End With

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally
            ' Finally also runs on the early Return False paths, so the progress bar, cursor,
            ' enabled state and layout are restored in every case.
            Me.Hide_ProgressBar()
            Me.Cursor = Cursors.Default

            Me.Set_ControlEnabled(True)

            Me.spdList.ResumeLayout()
            Me.spdList.Focus()
            spdSheet.SetActiveCell(0, 0)

        End Try
        ' True is returned after a zero-row fill and also after an exception message.
        Return True
    End Function

    ''' <summary>
    ''' Close時の処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean

        ' Performs no work and always allows closing.
        Return True

    End Function

    ''' <summary>
    ''' スプレッドシートのダブルクリックイベント（明細）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick
        Try
            ' Double-click selects and closes only in single mode, and only when ProcessSelect
            ' succeeds, so an empty sheet keeps the form open.
            If Param.Item("IsMultiple").ToString() = "0" Then
                '単一選択の場合
                If ProcessSelect() Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' スプレッドシートのKeyDownイベント処理（明細）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown
        Try
            ' Enter on the list behaves the same as a double-click.
            If e.KeyCode = Keys.Enter Then
                If Param.Item("IsMultiple").ToString() = "0" Then
                    '単一選択の場合
                    If ProcessSelect() Then
                        Me.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' コントロールの使用可不可設定
    ''' </summary>
    ''' <param name="bEnabled"></param>
    ''' <remarks></remarks>
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)
        '上段
        dte_FromYmd.Enabled = bEnabled
        ' Toggles the date pickers, txt_Value, spdList and the three function-key flags together.
        dte_ToYmd.Enabled = bEnabled
        txt_Value.Enabled = bEnabled
        txt_Value.Enabled = bEnabled

        '下段
        spdList.Enabled = bEnabled
        ' Re-enabling sets FuncSelectEnabled to True whether or not the search found rows.
        FuncSelectEnabled = bEnabled
        FuncFindEnabled = bEnabled
        FuncCloseEnabled = bEnabled
    End Sub

End Class
