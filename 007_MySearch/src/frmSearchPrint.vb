Imports System.Text
Imports CommonControl
Imports CommonControl.Format
Imports CommonForm
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FormLauncher
Imports GrapeCity.Win.Editors
Imports MyInfo
Imports MyMessage
Imports MySearch.SearchManager
Imports MyUtility
Imports MySqlDB
''' <summary>
''' Lets the user search records in T_PRINT by calculation-date range, estimate ID, customer name
''' and order name, lists the matches in a spread sheet, and hands the chosen rows back to the
''' caller. Form_Load sets up the function keys, controls and column headers. FindClick runs
''' ProcessFind, which builds and runs the SQL and fills four visible two-line columns plus five
''' hidden key columns. SelectClick, a double-click or Enter call ProcessSelect, which reads the
''' hidden columns into SearchValue as five strings per chosen row. The caller's Param("IsMultiple")
''' picks single or multiple selection, and Param("Condition") adds an extra SQL condition.
''' </summary>
Public Class frmSearchPrint
    Inherits SearchForm

    '==============================================================
    '
    '   機能：フォームLoad時イベント
    '
    '==============================================================
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Function-key flags are set before ChangeFuncKeyEnabled adjusts their enabled state
            ' by display status.
            SetFuncKeyProperty()
            InitializeControl()
            ChangeFuncKeyEnabled()
            InitializeForm()

            '連番条件文字列をチェック
            If Param("Condition").ToString.Length > 0 Then
                lblEda.Visible = True
            Else
                lblEda.Visible = False
            End If

            ' vbNewLine stacks two captions in one header cell to match the two-line cell text
            ' built in ProcessFind, such as the input person's name above the calculation date.
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.Ymd)).Text = "入力者" & vbNewLine & "計算日"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.Id)).Text = "見積ID" & vbNewLine & "見積ID枝番"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.Aite)).Text = "得意先名" & vbNewLine & "受注名称"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.Suryo)).Text = "数　量"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.HideKanriNo)).Text = "管理番号"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.HideInput)).Text = "入力者"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.HideYmd)).Text = "計算日"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.HideId)).Text = "見積ＩＤ"
            spdSheet.ColumnHeader.Cells(0, CInt(SpdCol.HideIdEda)).Text = "見積ＩＤ枝番"
            '非表示カラムを設定する
            spdSheet.Columns(CInt(SpdCol.HideKanriNo)).Visible = False
            spdSheet.Columns(CInt(SpdCol.HideInput)).Visible = False
            spdSheet.Columns(CInt(SpdCol.HideYmd)).Visible = False
            spdSheet.Columns(CInt(SpdCol.HideId)).Visible = False
            spdSheet.Columns(CInt(SpdCol.HideIdEda)).Visible = False
            '
            Me.Activate()
            SetFocus(dte_FromYmd)
        Catch ex As Exception

        Finally

        End Try


    End Sub

    ''' <summary>
    ''' These are column indexes into spdSheet. Columns 0 to 3 are shown to the user and 4 to 8 are
    ''' hidden keys. ProcessSelect reads 4 to 8 in this order, so the order here fixes the order of
    ''' values in the returned list.
    ''' </summary>
    Public Enum SpdCol
        Ymd = 0
        Id = 1
        Aite = 2
        Suryo = 3
        HideKanriNo = 4
        HideInput = 5
        HideYmd = 6
        HideId = 7
        HideIdEda = 8
    End Enum

#Region "各種設定　−　オーバーライド可−"

    '==============================================================
    '
    '   機能：ファンクションキー設定を行う（オーバーライド可）
    '
    '==============================================================
    Protected Overrides Sub SetFuncKeyProperty()

        'キー機能使用可否を設定
        FuncSelectEnabled = True             '選択ボタンのEnalbed設定
        ' Only visibility is set here; ChangeFuncKeyEnabled decides which keys are enabled.
        FuncFindVisible = True
        FuncCloseVisible = True

    End Sub

    '==============================================================
    '
    '   機能：コントロール　初期設定を行う（オーバーライド可）
    '
    '   　：SetControlFormat  - コントロールのフォーマット設定
    '     ：SetSpreadSheet　 - Spread シート設定
    '　    ：SetComboItem　  - コンボボックス・デフォルト設定
    '
    '==============================================================
    Protected Overrides Sub InitializeControl()

        ' Formats are applied first, then the sheet layout, then combo items, which this form
        ' leaves empty.
        SetControlFormat()          '   コントロール　フォーマット設定
        SetSpreadSheet()            '   Spread　シート設定
        SetComboItem()              '   コンボアイテム設定

    End Sub

    '==============================================================
    '
    '   機能：コントロール　Format設定を行う（オーバーライド可）
    '
    '==============================================================
    Protected Overrides Sub SetControlFormat()

        '   計算日の日付フォーマットを、システムマスタの設定に準じて設定する
        SetDateFormat(dte_FromYmd, New Decimal(Launcher.MySystem.Daykbn), False)
        SetDateFormat(dte_ToYmd, New Decimal(Launcher.MySystem.Daykbn), False)


        '   初期値を設定
        dte_FromYmd.InValue = String.Empty
        dte_ToYmd.InValue = String.Empty

        '見積ID
        Call SetTextFormat(txt_Value, 40, Format.TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        '得意先名
        Call SetTextFormat(txt_Value, 50, Format.TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        '受注名称
        Call SetTextFormat(txt_Value, 50, Format.TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        '
        spdSheet.RowCount = 0
    End Sub

    '==============================================================
    '
    '   機能：Spread Sheet　設定を行う（オーバーライド可）
    '
    '==============================================================
    Protected Overrides Sub SetSpreadSheet()

        ' The sheet starts empty, so no rows are listed until the first search.
        spdSheet.RowCount = 0

        '行・列のサイズ変更を不可とする
        spdSheet.Columns.Default.Resizable = False
        spdSheet.Rows.Default.Resizable = False

    End Sub

    '==============================================================
    '
    '   機能：コンボアイテム　設定を行う（オーバーライド可）
    '
    '==============================================================
    Protected Overrides Sub SetComboItem()


    End Sub


#End Region

#Region "各種設定　−　オーバーライド不可−"

    '==============================================================
    '
    '   機能：フォーム　モード状態により、ファンクションキーの
    '        　状態を変える
    '==============================================================
    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' Select is enabled only in Display status. Find and Close stay enabled in both branches.
        If FormDisplayStatus = DisplayStatus.Display Then

            FuncSelectEnabled = True
            FuncFindEnabled = True
            FuncCloseEnabled = True

        Else

            FuncSelectEnabled = False
            FuncFindEnabled = True
            FuncCloseEnabled = True


        End If


    End Sub

#End Region

#Region "コントロールイベント"
    '==============================================================
    '
    '   機能：得意先ボタン押下
    '   備考: 
    '
    '==============================================================
    Private Sub btnSearch_Tokuisaki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Tokuisaki.Click

        ' Opens the customer search in single-select mode with no category or condition. If a
        ' customer is chosen, the first returned name goes into txt_TkName, which ProcessFind then
        ' matches with LIKE.
        Dim search As New SearchManager(eSearchType.SearchTokuisaki)

        '検索条件設定
        search.ParamCategory = String.Empty                         ' カテゴリ
        search.ParamIsMultiple = False                              ' 検索方法(True：複数検索、False：単一検索)
        search.ParamCondition = String.Empty                        ' 条件

        '得意先検索フォームの起動
        search.ShowForm(Nothing)
        ' Brings this form back to the front before focus is set in either branch.
        Me.Activate()


        If search.IsSelect Then
            txt_TkName.InValue = search.ReturnName(0)
            txt_TkName.Focus()
        Else
            txt_TkName.Focus()
        End If

    End Sub

#End Region

#Region "Common処理"

    '==============================================================
    '
    '   機能：選択ボタン処理を行う（オーバーライド）
    '
    '   備考: 
    '
    '==============================================================
    Protected Overrides Function SelectClick() As Boolean

        ' Returns False only when ProcessSelect finds nothing to select. After an exception the
        ' message is shown and True is still returned.
        Try
            If Not ProcessSelect() Then

                Return False

            End If

        Catch ex As Exception

            Call MessageManager.ExceptionMsg(ex)

        Finally


        End Try

        Return True

    End Function

    '==============================================================
    '
    '   機能：検索ボタン押下処理を行う(オーバーライド）
    '
    '   備考:
    '
    '==============================================================
    Protected Overrides Function FindClick() As Boolean

        Try

            ' IsCansel tells a user cancel apart from other failures. A cancel can come from the
            ' row-count prompt or happen during the fill. The flag is cleared so the next search
            ' starts fresh.
            If Not ProcessFind() Then

                If Me.IsCansel Then
                    MessageManager.ErrorMsg("ユーザーにより中止されました")

                    Me.IsCansel = False
                Else
                    MessageManager.NotFoundMsg()


                End If

                Return False

            End If

        Catch ex As Exception

            Call MessageManager.ExceptionMsg(ex)

        Finally


        End Try

        Return True


    End Function

    '==============================================================
    '
    '   機能：Close ボタン処理を行う（オーバーライド）
    '
    '   備考: 
    '
    '==============================================================
    Protected Overrides Function CloseClick() As Boolean

        Try

            ' 確認メッセージを表示する
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = DialogResult.Yes Then

                Return ProcessClose()

            Else

                Return False

            End If


        Catch ex As Exception

            Call MessageManager.ExceptionMsg(ex)


        Finally


        End Try

        ' Reached only after an exception, which is reported before True is returned.
        Return True

    End Function

    '==============================================================
    '
    '   機能：Select処理を行う
    '
    '   備考: 
    '
    '==============================================================
    Protected Overrides Function ProcessSelect() As Boolean

        ' list_Preserv receives five strings per selected row. list_Del and list_Name are handed
        ' back empty.
        Dim list_Preserv As New ArrayList
        Dim list_Del As New ArrayList
        Dim list_Name As New ArrayList

        'ArrayListに入れる順番
        '管理番号
        '入力者
        '計算日
        '見積ID
        '見積ID枝番
        With spdSheet

            ' "0" means single selection: only the active row is returned.
            If Param("IsMultiple").ToString() = "0" Then

                '最終行を過ぎた場合
                If .RowCount = 0 Then
                    Return False
                End If

                ' The values go in SpdCol order (管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番), so a caller reads
                ' each row as five consecutive entries.
                list_Preserv.Add(.Cells(.ActiveRowIndex, CInt(SpdCol.HideKanriNo)).Value.ToString)
                list_Preserv.Add(.Cells(.ActiveRowIndex, CInt(SpdCol.HideInput)).Value.ToString)
                list_Preserv.Add(.Cells(.ActiveRowIndex, CInt(SpdCol.HideYmd)).Value.ToString)
                list_Preserv.Add(.Cells(.ActiveRowIndex, CInt(SpdCol.HideId)).Value.ToString)
                list_Preserv.Add(.Cells(.ActiveRowIndex, CInt(SpdCol.HideIdEda)).Value.ToString)

            Else

                ' In multiple mode each selection range adds its rows top to bottom. For example,
                ' ranges covering rows 2–3 and row 5 give 15 strings, for rows 2, 3 and 5 in that
                ' order.
                Dim select_Range() As FarPoint.Win.Spread.Model.CellRange = .GetSelections()

                If (select_Range.Count <= 0) Then

                    Return False

                End If

                For i As Integer = 0 To select_Range.Count - 1

                    For row As Integer = select_Range(i).Row To select_Range(i).Row + select_Range(i).RowCount - 1
                        list_Preserv.Add(.Cells(row, CInt(SpdCol.HideKanriNo)).Value.ToString)
                        list_Preserv.Add(.Cells(row, CInt(SpdCol.HideInput)).Value.ToString)
                        list_Preserv.Add(.Cells(row, CInt(SpdCol.HideYmd)).Value.ToString)
                        list_Preserv.Add(.Cells(row, CInt(SpdCol.HideId)).Value.ToString)
                        list_Preserv.Add(.Cells(row, CInt(SpdCol.HideIdEda)).Value.ToString)
                    Next

                Next

            End If


        End With

        'フォーム　Select 

        IsSelect = True
        ' The results are published through the base form's properties, and IsSelect marks that a
        ' selection was made.
        SearchValue = list_Preserv
        SearchValue2 = list_Del
        SearchName = list_Name

        'PG自動検索
        Me.FixedStatus = FixedType.Fixed

        Return True

    End Function


    '==============================================================
    '
    '   機能：Find処理を行う
    '
    '   備考: 検索時に必要な処理を記述
    '
    '==============================================================
    Protected Overrides Function ProcessFind() As Boolean
        Dim dt_PrintVoucher As DataTable
        Dim i_Cnt As Integer
        Dim sb_SqlBase As StringBuilder
        Dim str_Where As String
        Dim str_DisplayString As String
        Try
            ' Inputs, the list and the function keys are disabled for the whole search. The
            ' Finally block turns them back on, including after a cancel or an error.
            Set_ControlEnabled(False)
            Me.spdList.SuspendLayout()

            '   処理中はカーソルをビジー状態にする
            Me.Cursor = Cursors.WaitCursor

            '   プログレスバーを初期化し、表示する
            Me.Show_ProgressBar(0, False)

            sb_SqlBase = New StringBuilder

            str_Where = String.Empty
            str_DisplayString = String.Empty

            i_Cnt = 0

            ' Deleted rows are always excluded, and a NULL 削除区分 counts as 0. Each condition starts
            ' with AND because the base query ends in WHERE 1 = 1.
            str_Where &= " AND   COALESCE(T.削除区分,0) = " & CInt(0).ToString

            '計算日（開始日）
            If CInt(nz(dte_FromYmd.YMDValue, 0)) = 0 _
                Or CInt(nz(dte_FromYmd.YMDValue, 0)) = 10101 Then
            Else
                str_Where &= " AND   T.計算日 >= " & CInt(nz(dte_FromYmd.YMDValue, 0)).ToString
            End If

            '計算日（終了日）
            If CInt(nz(dte_ToYmd.YMDValue, 0)) = 0 _
                Or CInt(nz(dte_ToYmd.YMDValue, 0)) = 10101 Then
            Else
                str_Where &= " AND   T.計算日 <= " & CInt(nz(dte_ToYmd.YMDValue, 0)).ToString
            End If

            '見積ID
            If nz(txt_Value.OutValue, "").ToString.Length <> 0 Then
                ' This is a partial match on both sides. Single quotes are doubled so the text
                ' stays inside the SQL literal; for example, ab'c becomes '%ab''c%'.
                str_Where &= " AND   T.見積ＩＤ  LIKE  '%" & nz(txt_Value.OutValue, "").ToString.Replace("'", "''") & "%'"
            End If

            '得意先名
            If nz(txt_TkName.OutValue, "").ToString.Length <> 0 Then
                str_Where &= " AND   T.TKNAME LIKE " & " '%" & nz(txt_TkName.OutValue, "").ToString.Replace("'", "''") & "%'"
            End If

            '受注名称
            If nz(txt_ShName.OutValue, "").ToString.Length <> 0 Then
                str_Where &= " AND   T.SHNAME  LIKE " & " '%" & nz(txt_ShName.OutValue, "").ToString.Replace("'", "''") & "%'"
            End If

            With sb_SqlBase
                ' Clears the builder before the statement is assembled.
                .Length = 0

                .Append(" SELECT")
                .Append("     T.管理番号")
                .Append("    ,T.入力者 ")
                .Append("    ,T.計算日 ")
                .Append("    ,T.見積ＩＤ ")
                .Append("    ,T.見積ＩＤ枝番 ")
                .Append("    ,T.TKNAME ")
                .Append("    ,T.SHNAME ")
                .Append("    ,T.SURYO_ATAI ")
                ' The LEFT JOIN keeps print rows that have no matching employee, and COALESCE
                ' turns their missing name into an empty string.
                .Append("    ,COALESCE(C.社員名称,'')          AS 入力者名称")
                .Append(" FROM T_PRINT T")
                .Append("       LEFT JOIN M_SYAIN  C  ON T.入力者 = C.社員コード")
                .Append(" WHERE 1 = 1 ")
                ' WHERE条件 
                If str_Where.Length <> 0 Then
                    .Append("    " & str_Where)
                End If

                ' 連番条件
                If Param("Condition").ToString.Length > 0 Then
                    ' The caller's Condition is appended as written and joined with AND, after the
                    ' user's filters.
                    .Append(" AND " & Param("Condition").ToString)
                End If

                ' Newest calculation dates come first, then rows are ordered by estimate ID and
                ' branch number.
                .Append(" ORDER BY ")
                .Append("     T.計算日 DESC")
                .Append("    ,T.見積ＩＤ ")
                .Append("    ,T.見積ＩＤ枝番 ")

            End With

            dt_PrintVoucher = SqlDB.SqlSelect(sb_SqlBase.ToString)

            ' A FindMessageCount of 0 turns the prompt off. Otherwise, a result at or above that
            ' count asks for confirmation, with No as the default. Declining sets IsCansel and
            ' returns before the sheet is changed.
            If MySystem.FindMessageCount <> 0 Then

                If dt_PrintVoucher.Rows.Count >= MySystem.FindMessageCount Then

                    If MessageManager.CustomMsg("対象データが " & MySystem.FindMessageCount.ToString & " 件以上です。" & Environment.NewLine & "時間を要する場合がありますが" & Environment.NewLine & "処理を続行しますか　？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> DialogResult.Yes Then

                        Me.IsCansel = True
                        Return False

                    End If
                End If
            End If


            With spdSheet

                ' The active cell moves to the origin before RowCount is replaced with the new
                ' result size.
                .SetActiveCell(0, 0)
                .RowCount = dt_PrintVoucher.Rows.Count

                If dt_PrintVoucher.Rows.Count > 0 Then
                    ' The progress bar's maximum is the row count, and it advances by one per row
                    ' filled.
                    Me.Show_ProgressBar(dt_PrintVoucher.Rows.Count, True)

                    For i As Integer = 0 To dt_PrintVoucher.Rows.Count - 1


                        ' IsCansel is checked before each row. If it is set during the fill, every
                        ' row is removed rather than leaving a partial list.
                        If Me.IsCansel Then

                            'キャンセルをされた場合は途中で検索を行うがキャンセルされた時点までの
                            'データはすべて破棄し、メソッドを終了する


                            .RowCount = 0
                            Return False

                        End If

                        ' A height of 45 gives room for the two lines each visible cell holds.
                        .Rows.Get(i).Height = 45

                        'セルの文字の行間を調整するため「\n」文字を含む
                        '0
                        str_DisplayString = String.Empty
                        ' For example, an input person named X and a calculation date produce "X",
                        ' a line break, then the date formatted by Daykbn. A missing name gives
                        ' just the line break and the date.
                        str_DisplayString = str_DisplayString & nz(dt_PrintVoucher.Rows(i)("入力者名称"), "").ToString
                        str_DisplayString = str_DisplayString & Environment.NewLine
                        str_DisplayString = str_DisplayString & MyUtility.MyDateTime.Format(CInt(nz(dt_PrintVoucher.Rows(i)("計算日"), 0)), MySystem.Daykbn, True, "YMD", True, False)
                        .Cells(i, CInt(SpdCol.Ymd)).Value = str_DisplayString
                        '1
                        str_DisplayString = String.Empty
                        str_DisplayString = str_DisplayString & nz(dt_PrintVoucher.Rows(i)("見積ＩＤ"), "").ToString
                        str_DisplayString = str_DisplayString & Environment.NewLine
                        ' A NULL branch number shows as 0.
                        str_DisplayString = str_DisplayString & nz(dt_PrintVoucher.Rows(i)("見積ＩＤ枝番"), 0).ToString
                        .Cells(i, CInt(SpdCol.Id)).Value = str_DisplayString
                        '2
                        str_DisplayString = String.Empty
                        str_DisplayString = str_DisplayString & nz(dt_PrintVoucher.Rows(i)("TKNAME"), "").ToString
                        str_DisplayString = str_DisplayString & Environment.NewLine
                        str_DisplayString = str_DisplayString & nz(dt_PrintVoucher.Rows(i)("SHNAME"), "").ToString
                        .Cells(i, CInt(SpdCol.Aite)).Value = str_DisplayString
                        '3
                        str_DisplayString = String.Empty
                        ' "#,#" adds thousands separators, so 12345 shows as 12,345. A quantity of
                        ' 0 or NULL formats as an empty string.
                        str_DisplayString = str_DisplayString & CDec(nz(dt_PrintVoucher.Rows(i)("SURYO_ATAI"), 0)).ToString("#,#")
                        .Cells(i, CInt(SpdCol.Suryo)).Value = str_DisplayString

                        ' Hidden keys are stored as strings: 管理番号 as Long, 入力者 and 計算日 as Integer.
                        ' A NULL becomes "0", and ProcessSelect returns these strings as they are.
                        .Cells(i, CInt(SpdCol.HideKanriNo)).Value = CLng(nz(dt_PrintVoucher.Rows(i)("管理番号"), 0)).ToString

                        .Cells(i, CInt(SpdCol.HideInput)).Value = CInt(nz(dt_PrintVoucher.Rows(i)("入力者"), 0)).ToString

                        .Cells(i, CInt(SpdCol.HideYmd)).Value = CInt(nz(dt_PrintVoucher.Rows(i)("計算日"), 0)).ToString


                        .Cells(i, CInt(SpdCol.HideId)).Value = nz(dt_PrintVoucher.Rows(i)("見積ＩＤ"), "").ToString

                        .Cells(i, CInt(SpdCol.HideIdEda)).Value = nz(dt_PrintVoucher.Rows(i)("見積ＩＤ枝番"), 0).ToString


                        Me.Update_ProgressBar(1)

                    Next
                    'クリア

                    For intIndex As Integer = 0 To .RowCount - 1

                        ' Clears any background color on every row after the fill.
                        .Rows(intIndex).ResetBackColor()

                    Next

                End If

            End With

        Catch ex As Exception

            ' The error is shown, and the method still falls through to Return True.
            Call MessageManager.ExceptionMsg(ex)

        Finally

            ' These steps run on every exit, including both Return False paths, so the cursor,
            ' progress bar and controls are always restored.
            Me.Hide_ProgressBar()
            Me.Cursor = Cursors.Default
            Set_ControlEnabled(True)
            Me.spdList.ResumeLayout()
            Me.spdList.Focus()
            spdSheet.SetActiveCell(0, 0)

        End Try

        ' True is returned even when no rows match, and the sheet is then simply left empty.
        Return True

    End Function

    '==============================================================
    '
    '   機能：Close処理(オーバーライド)
    '
    '   備考: 
    '
    '==============================================================
    Protected Overrides Function ProcessClose() As Boolean

        ' No extra work is needed on close; True lets CloseClick report that closing may go ahead.
        Return True

    End Function

#End Region

    ''' <summary>
    ''' A double-click only selects and closes in single mode. If ProcessSelect returns False
    ''' because the sheet is empty, the form stays open.
    ''' </summary>
    Private Sub spd_Ichiran_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick
        Try

            '単一検索の場合のみ
            If Param("IsMultiple").ToString() = "0" Then


                If Not ProcessSelect() Then

                    Exit Sub

                End If

                Me.Close()

            End If

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    Private Sub spd_Ichiran_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown
        Try
            ' Enter behaves like a double-click: it acts only in single mode and closes only after
            ' a successful select.
            If e.KeyCode = Keys.Enter Then

                'Enterキー押下の場合のみ
                '単一検索の場合のみ
                If Param("IsMultiple").ToString() = "0" Then


                    If Not ProcessSelect() Then

                        Exit Sub

                    End If

                    Me.Close()

                End If
            End If

        Catch ex As Exception
            Call MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' One switch for the inputs, the list and all three function keys. ProcessFind calls it with
    ''' False at the start and with True in its Finally block.
    ''' </summary>
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)
        dte_FromYmd.Enabled = bEnabled
        dte_ToYmd.Enabled = bEnabled
        txt_Value.Enabled = bEnabled
        txt_TkName.Enabled = bEnabled
        txt_ShName.Enabled = bEnabled
        spdList.Enabled = bEnabled
        FuncSelectEnabled = bEnabled
        FuncFindEnabled = bEnabled
        FuncCloseEnabled = bEnabled
    End Sub

End Class
