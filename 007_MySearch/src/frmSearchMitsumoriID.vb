' A search dialog that looks up estimate records in T_GENKA and hands keys of the chosen rows back
' to its caller. Form_Load picks the mode from Param("Category"), and lblEda.Visible then serves
' as the mode flag for the header captions, the query, the grid filling and the selection.
' ProcessFind builds a WHERE string from the date and text inputs, runs one query and fills
' spdSheet with visible two-line cells plus hidden raw-key columns. ProcessSelect, reached from
' the Select key, a double-click or Enter, reads those hidden columns back into SearchValue and
' sets IsSelect.
Imports MyUtility.MyDateTime
Imports MyUtility.clsUtil
Imports MyMessage.MessageManager
Imports System.Windows.Forms
Imports System.Text
Imports FormLauncher
Imports MySqlDB.SqlDB
Imports CommonControl.Format

''' <summary>
''' Overrides the SearchForm hooks SelectClick, FindClick and CloseClick and routes each one to the
''' matching Process method.
''' </summary>
Public Class frmSearchMitsumoriID
    Inherits CommonForm.SearchForm

#Region "メソッド"
    '/// <summary>
    '/// 列定数
    '/// </summary>
    '/// <remarks></remarks>
    Enum SpdCol
        ''' <summary>
        ''' Column indexes of spdSheet. The first four columns are shown to the user, and the Hide*
        ''' columns hold the raw values that ProcessSelect returns.
        ''' </summary>
        Ymd = 0
        Id
        Aite
        Suryo
        ''' <summary>
        ''' Form_Load hides columns 4 to 8 by number, so HideKanriNo through HideIdEda must keep the
        ''' values 4 to 8.
        ''' </summary>
        HideKanriNo
        HideInput
        HideYmd
        HideId
        HideIdEda
    End Enum

    '/// <summary>
    '/// フォームのロード
    '/// </summary>
    '/// <param name="sender"></param>
    '/// <param name="e"></param>
    '/// <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The Catch is empty, so any exception during load is dropped without a message and the
        ' form still opens.
        Try
            'フォームの初期化
            SetFuncKeyProperty()
            Me.InitializeControl()
            Call ChangeFuncKeyEnabled()
            InitializeForm()

            '==== 2012.03.05 ADD START  ==== 
            If Param("Category").ToString = "ID_GROUP" Then
                '見積ID検索の場合
                Me.lblEda.Visible = True
            Else
                ' The label shows only when Category is "ID_GROUP". In that case rows are grouped
                ' per ID and no branch number is used; when it is hidden, each branch-number row
                ' is listed.
                Me.lblEda.Visible = False
            End If
            '==== 2012.03.05 ADD END ==== 

            spdSheet.ColumnHeader.Cells(0, 0).Text = "入力者" & ControlChars.NewLine & "計算日"

            '==== 2012.03.05 ADD START  ==== 
            If Me.lblEda.Visible Then
                '見積IDのみ
                spdSheet.ColumnHeader.Cells(0, 1).Text = "見積ID"

            Else
                '見積ID＋見積ID枝番
                spdSheet.ColumnHeader.Cells(0, 1).Text = "見積ID" & ControlChars.NewLine & "見積ID枝番"

            End If
            '==== 2012.03.05 ADD END ==== 
            spdSheet.ColumnHeader.Cells(0, 2).Text = "得意先名" & ControlChars.NewLine & "受注名称"
            ' These captions hold two lines because ProcessFind fills each visible cell with two
            ' values joined by a line break.
            spdSheet.ColumnHeader.Cells(0, 3).Text = "数　量"
            'ただし「列非表示管理」初期表示では、非表示としておく
            spdSheet.ColumnHeader.Cells(0, 4).Text = "管理番号"
            '==== 2012.03.05 ADD START  ==== 
            spdSheet.ColumnHeader.Cells(0, 5).Text = "入力者"
            spdSheet.ColumnHeader.Cells(0, 6).Text = "計算日"
            spdSheet.ColumnHeader.Cells(0, 7).Text = "見積ＩＤ"
            spdSheet.ColumnHeader.Cells(0, 8).Text = "見積ＩＤ枝番"
            '==== 2012.03.05 ADD END ==== 

            spdSheet.Columns(4).Visible = False '管理番号
            ' The hidden columns are hidden in both modes. They exist only so that ProcessSelect
            ' can read raw values without parsing the display text.
            spdSheet.Columns(5).Visible = False '入力者

            spdSheet.Columns(6).Visible = False '計算日
            spdSheet.Columns(7).Visible = False '見積ＩＤ
            spdSheet.Columns(8).Visible = False '見積ＩＤ枝番

            '一度フォームをアクティブにした後でフォーカスをセットする
            Me.Activate()
            ' SetFocus comes after Activate so that the focus lands on the start-date box once the
            ' form is active.
            Call SetFocus(Me.dte_FromYmd)

        Catch ex As Exception
        Finally

        End Try
    End Sub

    '/// <summary>
    '/// ファンクションキーの初期設定
    '/// </summary>
    '/// <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        ' Sets the Select, Find and Close keys at load time. ChangeFuncKeyEnabled then adjusts
        ' their enabled state by display status.
        FuncSelectEnabled = True ' 選択ボタン
        FuncFindVisible = True ' 検索ボタン
        FuncCloseVisible = True ' 閉じるボタン

    End Sub

    '/// <summary>
    '/// スプレッドの初期設定
    '/// </summary>
    Protected Overrides Sub InitializeControl()

        'コントロール書式設定
        Call SetControlFormat()

        'スプレッドシート書式設定
        Call SetSpreadSheet()

        '各種Combo設定
        Call SetComboItem()

    End Sub

    '/// <summary>
    '/// コントロール書式設定
    '/// </summary>
    Protected Overrides Sub SetControlFormat()
        ' Both date boxes use the system Daykbn format and start empty. An empty date gives a
        ' YMDValue that ProcessFind treats as no bound.
        SetDateFormat(Me.dte_FromYmd, FormLauncher.Launcher.MySystem.Daykbn, False)
        SetDateFormat(Me.dte_ToYmd, FormLauncher.Launcher.MySystem.Daykbn, False)
        dte_FromYmd.InValue = String.Empty
        dte_ToYmd.InValue = String.Empty

        '見積ID
        SetTextFormat(txt_Value, 40, TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        ' The same box is formatted again. The last call, with a length of 50, is the setting that
        ' stays in force.
        SetTextFormat(txt_Value, 50, TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        SetTextFormat(txt_Value, 50, TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        'スプレッドシート初期化
        Me.spdSheet.RowCount = 0


    End Sub

    '/// <summary>
    '/// スプレッドシートの書式設定
    '/// </summary>
    Protected Overrides Sub SetSpreadSheet()

        'スプレッドシート初期化
        Me.spdSheet.RowCount = 0

        'スプレッドシートの書式設定
        Me.spdSheet.Columns.Default.Resizable = False '列幅変更をしない
        ' Fixes column widths and row heights so the 45-pixel two-line rows set in ProcessFind
        ' keep their layout.
        Me.spdSheet.Rows.Default.Resizable = False '行の高さ変更をしない

    End Sub

    '/// <summary>
    '/// 各種Comboの設定
    '/// </summary>
    '/// <remarks></remarks>
    Protected Overrides Sub SetComboItem()

    End Sub

    '/// <summary>
    '/// ファンクションキー制御
    '/// </summary>
    '/// <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Select is enabled only in Display status. Set_ControlEnabled(True) after a search
        ' re-enables it regardless of status.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            FuncSelectEnabled = True '選択ボタン
            FuncFindEnabled = True '検索ボタン
            FuncCloseEnabled = True '閉じるボタン

        Else
            FuncSelectEnabled = False '選択ボタン
            FuncFindEnabled = True '検索ボタン
            FuncCloseEnabled = True '閉じるボタン
        End If

    End Sub
#End Region

#Region "検索ボタン"

    '得意先検索ボタン
    Private Sub btnSearch_Tokuisaki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Tokuisaki.Click
        '呼び出し元フォームにパラメーターを設定する
        Dim fs As New SearchManager(SearchManager.eSearchType.SearchTokuisaki)
        ' An empty category lists every customer, and IsMultiple False limits the pick to one row.
        fs.ParamCategory = String.Empty                         '検索SQlのWhere句に付加する条件文字（""の場合は全件）
        fs.ParamIsMultiple = False                              'Single選択の場合はFalse                                       'Multi選択の場合はTrue
        fs.ParamCondition = String.Empty                        'パラメータ取得用条件文
        '検索ウィンドウの表示
        fs.ShowForm(Nothing)

        'フォームがアクティブになるように
        Me.Activate()

        ' The first returned name becomes the customer filter, which ProcessFind applies as a
        ' substring LIKE on 受注先名称.
        If fs.IsSelect = True Then
            '行選択された場合

            '得意先名を選択された名称に変更する
            txt_TkName.InValue = fs.ReturnName(0)
            txt_TkName.Focus()
        Else
            '選択されなかった場合は、得意先先頭に
            txt_TkName.Focus()
        End If

    End Sub

    '/// <summary>
    '/// 選択押下時処理
    '/// </summary>
    '/// <returns></returns>
    '/// <remarks></remarks>
    Protected Overrides Function SelectClick() As Boolean
        Try
            ' Passes on ProcessSelect's result. If an exception occurs, the message is shown and
            ' True is returned.
            Return ProcessSelect()

        Catch ex As Exception
            ExceptionMsg(ex)
        End Try
        Return True
    End Function

    '/// <summary>
    '/// 検索押下時処理
    '/// </summary>
    '/// <returns></returns>
    '/// <remarks></remarks>
    Protected Overrides Function FindClick() As Boolean
        Try
            ' ProcessFind returns False when the row-count prompt is declined or when IsCansel is
            ' set during filling. IsCansel is cleared after the message so the next search starts
            ' fresh. A search with no matches returns True and just leaves the grid empty.
            If ProcessFind() = False Then
                If IsCansel Then
                    ErrorMsg("ユーザーにより中止されました")
                    IsCansel = False
                Else
                    NotFoundMsg()
                End If
                Return False
            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        End Try
        Return True

    End Function

    '/// <summary>
    '/// 閉じる押下時処理
    '/// </summary>
    '/// <returns></returns>
    '/// <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        Try
            ' Closing needs a Yes on the confirmation. On No the method returns False and the form
            ' stays open.
            If ComfirmeMsg(MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return ProcessClose
            Else
                Return False
            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        End Try
        Return True
    End Function
#End Region

#Region "選択ボタン押下時処理"
    '/// <summary>
    '/// 選択ボタン押下時処理
    '/// </summary>
    '/// <returns></returns>
    '/// <remarks></remarks>
    Protected Overrides Function ProcessSelect() As Boolean

        '返り値をセット
        Dim SearchVal As New ArrayList             '戻り値1
        ' SearchVal2 and SearchValName are never filled, so the caller receives empty lists for
        ' SearchValue2 and SearchName.
        Dim SearchVal2 As New ArrayList            '戻り値2
        Dim SearchValName As New ArrayList         '戻り値名

        Dim selection() As FarPoint.Win.Spread.Model.CellRange
        Dim idx As Integer
        With Me.spdSheet
            ' The string "0" means single selection. Any other value takes the multi-row path.
            If Param("IsMultiple").ToString = "0" Then
                'Single選択の場合は必ず必要
                If .RowCount = 0 Then Return False

                ' Values go into one flat list, four per row (管理番号, 入力者, 計算日, 見積ＩＤ), or five with
                ' the branch number in branch mode. For example, two rows in branch mode give 10
                ' entries, and the ID of row k sits at index 5k+3.
                SearchVal.Add(.Cells(.ActiveRowIndex, SpdCol.HideKanriNo).Value.ToString)
                SearchVal.Add(.Cells(.ActiveRowIndex, SpdCol.HideInput).Value.ToString)
                SearchVal.Add(.Cells(.ActiveRowIndex, SpdCol.HideYmd).Value.ToString)
                SearchVal.Add(.Cells(.ActiveRowIndex, SpdCol.HideId).Value.ToString)
                '==== 2012.03.05 ADD START  ==== 
                If Not Me.lblEda.Visible Then
                    SearchVal.Add(.Cells(.ActiveRowIndex, SpdCol.HideIdEda).Value.ToString)

                End If
                '==== 2012.03.05 ADD END ==== 
            Else
                '複数選択の場合、選択行を配列に追加
                selection = .GetSelections()
                ' With nothing selected the method returns False, so IsSelect is not set and the
                ' double-click and Enter handlers do not close the form.
                If selection.Count <= 0 Then Return False

                For idx = 0 To selection.Count - 1
                    ' Each range covers rows Row through Row+RowCount-1, so Row=2 with RowCount=3
                    ' adds rows 2, 3 and 4. A row that appears in two ranges is added twice.
                    For row As Integer = selection(idx).Row To selection(idx).Row + selection(idx).RowCount - 1
                        SearchVal.Add(.Cells(row, SpdCol.HideKanriNo).Value.ToString)
                        SearchVal.Add(.Cells(row, SpdCol.HideInput).Value.ToString)
                        SearchVal.Add(.Cells(row, SpdCol.HideYmd).Value.ToString)
                        SearchVal.Add(.Cells(row, SpdCol.HideId).Value.ToString)
                        '==== 2012.03.05 ADD START  ==== 
                        If Not Me.lblEda.Visible Then
                            SearchVal.Add(.Cells(row, SpdCol.HideIdEda).Value.ToString)

                        End If
                        '==== 2012.03.05 ADD END ==== 
                    Next

                Next


            End If
        End With

        '返り値にフラグ
        IsSelect = True
        '返り値を作成
        SearchValue = SearchVal             'データ取得できた場合はセット（選択されなかった場合はNothing）
        ' These are set to new lists even when the lists are empty, never to Nothing.
        SearchValue2 = SearchVal2             'データ取得できた場合はセット（選択されなかった場合はNothing）
        SearchName = SearchValName

        'ステータス変更
        FixedStatus = FixedType.UnFixed
        ' A True result tells the double-click and Enter handlers to close the form.
        Return True

    End Function

    '/// <summary>
    '/// 検索ボタン押下時（データ抽出）処理
    '/// </summary>
    '/// <returns></returns>
    '/// <remarks></remarks>
    Protected Overrides Function ProcessFind() As Boolean
        Try

            ' Locks the inputs and keys while the query runs. The Finally block restores them on
            ' every exit path, including the early Return False.
            Set_ControlEnabled(False)
            Me.spdList.SuspendLayout()
            '砂時計を表示する
            Cursor = Cursors.WaitCursor
            'プログレスバー処理を初期化します
            Call Me.Show_ProgressBar(0, False)

            Dim dt As DataTable
            Dim SQLStr As New StringBuilder
            Dim Where As String = String.Empty
            Dim strItem As String = String.Empty
            Dim WorksheetCnt As Integer = 0
            Dim i As Integer

            '条件文を作成
            '１）状態
            Where &= " AND   COALESCE(T.削除区分,0) = " & 0.ToString
            '１）日付
            If (CType(nz(dte_FromYmd.YMDValue, 0), Integer) <> 0) And (CType(nz(dte_FromYmd.YMDValue, 0), Integer) <> 10101) Then
                '範囲指定があるとき
                Where &= " AND   T.計算日 >= " & CType(nz(dte_FromYmd.YMDValue, 0), Integer).ToString
            End If
            ' A missing date becomes 0, and 0 and 10101 both mean "no bound". Otherwise the
            ' integer form of the date is compared inclusively against 計算日.
            If (CType(nz(dte_ToYmd.YMDValue, 0), Integer) <> 0) And (CType(nz(dte_ToYmd.YMDValue, 0), Integer) <> 10101) Then
                '範囲指定があるとき
                Where &= " AND   T.計算日 <= " & CType(nz(dte_ToYmd.YMDValue, 0), Integer).ToString
            End If
            '２）文字が含まれるデータ
            If nz(txt_Value.OutValue, "").ToString.Length <> 0 Then
                Where &= " AND   T.見積ＩＤ  LIKE  '%" & nz(txt_Value.OutValue, "").ToString.Replace("'", "''") & "%'"
            End If
            ' Text filters match substrings, and single quotes are doubled so the input stays
            ' inside the SQL literal. Any % or _ typed by the user still acts as a LIKE wildcard.
            If nz(txt_TkName.OutValue, "").ToString.Length <> 0 Then
                Where &= " AND   T.受注先名称 LIKE  '%" & nz(txt_TkName.OutValue, "").ToString.Replace("'", "''") & "%'"
            End If
            If nz(txt_ShName.OutValue, "").ToString.Length <> 0 Then
                Where &= " AND   T.受注品名  LIKE  '%" & nz(txt_ShName.OutValue, "").ToString.Replace("'", "''") & "%'"
            End If




            '条件文を作成
            SQLStr.Length = 0

            ' Grouped mode returns one row per 入力者, 計算日 and 見積ＩＤ, with the newest dates first.
            If Me.lblEda.Visible Then
                '見積ID検索の場合（見積ID単位でまとめる）

                'SQLを作成
                SQLStr.Append(" SELECT ")
                SQLStr.Append("     T.入力者")
                SQLStr.Append("   , T.計算日")
                SQLStr.Append("   , T.見積ＩＤ")
                ' Each MIN is taken on its own, so within a group the number, name, product and
                ' quantity may come from different records.
                SQLStr.Append("   , MIN(T.管理番号)     AS 管理番号")
                SQLStr.Append("   , MIN(T.受注先名称)   AS 受注先名称")
                SQLStr.Append("   , MIN(T.受注品名)     AS 受注品名")
                SQLStr.Append("   , MIN(T.受注数量)     AS 受注数量")
                ' 件数 counts the records in the group. The fill loop uses it to add "(他)" below the
                ' quantity.
                SQLStr.Append("   , COUNT(T.見積ＩＤ)   AS 件数")
                ' This correlated subquery gives NULL when no employee matches. The fill loop
                ' turns NULL into an empty name.
                SQLStr.Append("   , (SELECT 社員名称 FROM M_SYAIN WHERE 社員コード = T.入力者) AS 入力者名称")
                SQLStr.Append(" FROM")
                SQLStr.Append("   T_GENKA T ")
                SQLStr.Append(" WHERE 1 = 1 ")
                If Where.Length <> 0 Then SQLStr.Append("    " & Where)
                ' The caller's Condition text is appended to the SQL exactly as given, after the
                ' built filters.
                If Param("Condition").ToString.Length > 0 Then SQLStr.Append(" AND " & Param("Condition").ToString)
                SQLStr.Append(" GROUP BY")
                SQLStr.Append("     T.入力者")
                SQLStr.Append("   , T.計算日")
                SQLStr.Append("   , T.見積ＩＤ")
                SQLStr.Append(" ORDER BY")
                SQLStr.Append("     T.計算日 DESC")
                SQLStr.Append("   , T.見積ＩＤ")
            Else
                '見積ID枝番ごとに表示する場合

                'SQLを作成
                SQLStr.Append(" SELECT")
                ' Branch mode lists every record separately. The LEFT JOIN keeps records that have
                ' no matching employee, with an empty name.
                SQLStr.Append("     T.管理番号")
                SQLStr.Append("    ,T.入力者 ")
                SQLStr.Append("    ,T.計算日 ")
                SQLStr.Append("    ,T.見積ＩＤ ")
                SQLStr.Append("    ,T.見積ＩＤ枝番 ")
                SQLStr.Append("    ,T.受注先名称 ")
                SQLStr.Append("    ,T.受注品名 ")
                SQLStr.Append("    ,T.受注数量 ")
                SQLStr.Append("    ,COALESCE(C.社員名称,'')          AS 入力者名称")
                SQLStr.Append(" FROM T_GENKA T")
                SQLStr.Append("       LEFT JOIN M_SYAIN  C  ON T.入力者 = C.社員コード")
                SQLStr.Append(" WHERE 1 = 1 ")
                If Where.Length <> 0 Then SQLStr.Append("    " & Where)
                If Param("Condition").ToString.Length > 0 Then SQLStr.Append(" AND " & Param("Condition").ToString)
                SQLStr.Append(" ORDER BY ")
                SQLStr.Append("     T.計算日 DESC")
                SQLStr.Append("    ,T.見積ＩＤ ")
                SQLStr.Append("    ,T.見積ＩＤ枝番 ")
            End If


            'ＳＱＬを実行する
            dt = SqlSelect(SQLStr.ToString)

            ' A FindMessageCount of 500 with exactly 500 rows already triggers the prompt, because
            ' the check is greater-than-or-equal.
            Dim intRow As Integer
            ' A FindMessageCount of 0 turns the row-count check off. Declining returns False with
            ' IsCansel set, so FindClick shows the cancel message.
            If Me.MySystem.FindMessageCount <> 0 Then
                If dt.Rows.Count >= Me.MySystem.FindMessageCount Then
                    'データ件数が一定数を越えている場合はメッセージを表示する
                    If CustomMsg("対象データが " & Me.MySystem.FindMessageCount.ToString & " 件以上です。" & Environment.NewLine & _
                                 "時間を要する場合がありますが" & Environment.NewLine & _
                                 "処理を続行しますか　？", "確認", MessageBoxButtons.YesNo, _
                                 MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                        '処理を中止
                        IsCansel = True
                        Return False
                    End If
                End If
            End If

            With Me.spdSheet
                'アクティブセルを先頭に戻す
                .SetActiveCell(0, 0)

                '一覧
                .RowCount = dt.Rows.Count

                ' RowCount is set first, so a result with zero rows leaves an empty grid and skips
                ' the progress bar.
                If dt.Rows.Count > 0 Then

                    '処理されるデータが存在する場合場合、プログレスバー
                    Call Me.Show_ProgressBar(dt.Rows.Count, True)

                    ' IsCansel is checked on each row. If it becomes set, the grid is cleared and
                    ' False is returned, and FindClick then shows the cancel message.
                    For intRow = 0 To dt.Rows.Count - 1

                        ' 中断処理
                        If Me.IsCansel = True Then
                            .RowCount = 0
                            Return False
                        End If

                        ' A height of 45 leaves room for the two lines in each visible cell.
                        .Rows.Get(intRow).Height = 45

                        strItem = String.Empty
                        '入力者名称 ＋ 計算日
                        strItem &= nz(dt.Rows(intRow).Item("入力者名称"), "").ToString
                        strItem &= Environment.NewLine
                        ' 計算日 is formatted with the system Daykbn setting. A NULL date is passed
                        ' on as 0.
                        strItem &= Format(CType(nz(dt.Rows(intRow).Item("計算日"), 0), Integer), Me.MySystem.Daykbn, True, "YMD", True, False)
                        .Cells(intRow, SpdCol.Ymd).Value = strItem
                        '見積ID ＋ （見積ID枝番）==== 2012.03.05 ADD START  ==== 
                        strItem = String.Empty
                        strItem &= nz(dt.Rows(intRow).Item("見積ＩＤ"), "").ToString
                        ' The Then branch is empty, so the branch number is added as a second line
                        ' only when the label is hidden.
                        If Me.lblEda.Visible Then
                        Else
                            strItem &= Environment.NewLine
                            strItem &= nz(dt.Rows(intRow).Item("見積ＩＤ枝番"), 0).ToString

                        End If

                        .Cells(intRow, SpdCol.Id).Value = strItem
                        '==== 2012.03.05 ADD END ==== 
                        '相手先
                        strItem = String.Empty
                        strItem &= nz(dt.Rows(intRow).Item("受注先名称"), "").ToString
                        strItem &= Environment.NewLine
                        strItem &= nz(dt.Rows(intRow).Item("受注品名"), "").ToString
                        .Cells(intRow, SpdCol.Aite).Value = strItem
                        '数量
                        strItem = String.Empty
                        ' The "#,#" format groups thousands, so 1234 shows as "1,234". A quantity
                        ' of 0 or NULL shows as an empty string.
                        strItem &= CType(nz(dt.Rows(intRow).Item("受注数量"), 0), Decimal).ToString("#,#")
                        '==== 2012.03.05 ADD START  ==== 
                        If Me.lblEda.Visible Then
                            ' A count of 2 or more adds "(他)" to show that the group holds more
                            ' records than the one whose MIN values appear.
                            If CType(nz(dt.Rows(intRow).Item("件数"), 0), Long) > 1 Then
                                strItem &= Environment.NewLine
                                strItem &= "(他)"

                            End If

                        End If
                        .Cells(intRow, SpdCol.Suryo).Value = strItem
                        '==== 2012.03.05 ADD START  ==== 
                        '管理番号
                        .Cells(intRow, SpdCol.HideKanriNo).Value = CType(nz(dt.Rows(intRow).Item("管理番号"), 0), Long).ToString
                        ' Hidden values are stored as strings because ProcessSelect reads them
                        ' back with Value.ToString. NULLs become "0", or an empty string for the
                        ' ID.
                        .Cells(intRow, SpdCol.HideInput).Value = CType(nz(dt.Rows(intRow).Item("入力者"), 0), Integer).ToString
                        .Cells(intRow, SpdCol.HideYmd).Value = CType(nz(dt.Rows(intRow).Item("計算日"), 0), Integer).ToString
                        .Cells(intRow, SpdCol.HideId).Value = nz(dt.Rows(intRow).Item("見積ＩＤ"), "").ToString
                        If Me.lblEda.Visible Then
                        Else
                            ' In grouped mode HideIdEda stays empty, which matches ProcessSelect
                            ' skipping that column in the same mode.
                            .Cells(intRow, SpdCol.HideIdEda).Value = nz(dt.Rows(intRow).Item("見積ＩＤ枝番"), 0).ToString

                        End If

                        'プログレスバーを更新します
                        Call Me.Update_ProgressBar(1)
                        '==== 2012.03.05 ADD END ==== 
                    Next intRow

                    ' Clears any row back colors once filling is done.
                    For i = 0 To .RowCount - 1
                        .Rows(i).ResetBackColor()
                    Next i

                End If
            End With
        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
            ' This block also runs after an early Return False or an exception, so the progress
            ' bar is hidden and the cursor and controls are restored in every case.
            Call Me.Hide_ProgressBar()  'プログレスバーを閉じる
            '砂時計を通常のカーソルに戻す
            Cursor = Cursors.Default
            Set_ControlEnabled(True)
            Me.spdList.ResumeLayout()
            spdList.Focus()
            ' Moves the active cell back to the first row, which single selection reads through
            ' ActiveRowIndex.
            spdSheet.SetActiveCell(0, 0)
        End Try

        ' Returns True even after an exception has been reported, so FindClick shows no not-found
        ' message in that case.
        Return True
    End Function
    '/// <summary>
    '/// 閉じるボタン押下時処理
    '/// </summary>
    '/// <returns></returns>
    '/// <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean
        ' No cleanup is done here. CloseClick has already asked for confirmation.
        Return True
    End Function

    ''' <summary>
    ''' In single-select mode a double-click selects the active row and closes the form. On an empty
    ''' grid ProcessSelect returns False and the form stays open.
    ''' </summary>
    Private Sub spd_Ichiran_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick
        Try
            'シングルセレクト時処理
            If Param("IsMultiple").ToString = "0" Then
                If ProcessSelect() Then
                    '「戻り値あり」の場合、戻り値をセットしてからクローズ

                    Me.Close()
                End If
            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try
    End Sub

    Private Sub spd_Ichiran_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown
        Try
            ' Enter does the same as a double-click, and only in single-select mode.
            If e.KeyCode = Keys.Enter Then
                'シングルセレクト時処理
                If Param("IsMultiple").ToString = "0" Then

                    If ProcessSelect() Then
                        '「戻り値あり」の場合、戻り値をセットしてからクローズ

                        Me.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally

        End Try
    End Sub


    'コントロールの使用可否を切り替える
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)

        '使用可否
        dte_FromYmd.Enabled = bEnabled
        ' Only the date boxes, txt_Value and the list are toggled here.
        dte_ToYmd.Enabled = bEnabled
        txt_Value.Enabled = bEnabled
        txt_Value.Enabled = bEnabled
        spdList.Enabled = bEnabled

        ' All three keys follow bEnabled. Enabling them after a search also turns Select on,
        ' whatever the display status.
        FuncSelectEnabled = bEnabled
        FuncFindEnabled = bEnabled
        FuncCloseEnabled = bEnabled

    End Sub
#End Region

End Class
