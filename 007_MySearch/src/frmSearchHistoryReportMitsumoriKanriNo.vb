' Runs the estimate history search. The user filters by estimate date range, ID, customer name and
' item name, and can fill the customer name from a customer search form. ProcessFind builds a SQL
' query over T_MITSUMORI and fills spdSheet with two-line display cells, plus hidden columns that
' keep the raw values. ProcessSelect reads the hidden 管理番号 column of the active row or of each
' checked row into SearchValue and sets IsSelect. In single-selection mode, a double-click or
' Enter on spdList does the same selection and closes the form.
Imports FormLauncher
Imports MyMessage
Imports MyUtility

Public Class frmSearchHistoryReportMitsumoriKanriNo
#Region "列挙体定義"
    ''' <summary>
    ''' Column indexes of spdSheet. The Hide* columns are hidden at load, and ProcessFind fills them
    ''' with the raw values behind the combined display cells.
    ''' </summary>
    Public Enum SpdCol As Integer
        Check = 0
        Ymd
        Id
        TkName
        Kingaku
        HideKanriNo
        HideInputCode
        HideYmd
        HideId
    End Enum
#End Region

#Region "Formの処理"
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' ファンクションボタンのプロパティを設定
            SetFuncKeyProperty()

            ' コントロールを初期化
            InitializeControl()

            ' ファンクションボタンの使用可否を設定
            ChangeFuncKeyEnabled()

            ' 画面初期表示（作業前）
            InitializeForm()

            ' Each header is split over two lines with vbCrLf so it matches the two-line cell text
            ' that ProcessFind writes into the same column.
            spdSheet.ColumnHeader.Cells(0, SpdCol.Ymd).Text = "見積日" & vbCrLf & "計算日"
            spdSheet.ColumnHeader.Cells(0, SpdCol.Id).Text = "見積ID" & vbCrLf & "受渡期日 取引方法 有効期限 "
            spdSheet.ColumnHeader.Cells(0, SpdCol.TkName).Text = "得意先名" & vbCrLf & "受注品名"
            spdSheet.ColumnHeader.Cells(0, SpdCol.Kingaku).Text = "金　額"
            spdSheet.ColumnHeader.Cells(0, SpdCol.HideKanriNo).Text = "管理番号"

            ' These columns are not shown, but ProcessSelect reads HideKanriNo, so the column must
            ' stay filled even though it is invisible.
            spdSheet.Columns(SpdCol.HideKanriNo).Visible = False
            spdSheet.Columns(SpdCol.HideInputCode).Visible = False
            spdSheet.Columns(SpdCol.HideYmd).Visible = False
            spdSheet.Columns(SpdCol.HideId).Visible = False

            '最初のフォームをアクティブにする
            Me.Activate()
            '初期フォーカス
            SetFocus(dte_FromYmd)

        Catch ex As Exception

        Finally


        End Try
    End Sub

    Protected Overrides Sub SetFuncKeyProperty()
        ' ファンクションボタンを動的に設定
        FuncSelectEnabled = True
        FuncFindVisible = True
        FuncCloseVisible = True
    End Sub

    Protected Overrides Sub InitializeControl()
        ' コントロール書式設定の初期化
        SetControlFormat()

        ' スプレッドシートの初期化
        SetSpreadSheet()

        ' コンボボックスアイテム設定
        SetComboItem()
    End Sub

    Protected Overrides Sub SetControlFormat()

        ' The date display format follows Launcher.MySystem.Daykbn, and ProcessFind formats the
        ' result dates with the same setting.
        CommonControl.Format.SetDateFormat(dte_FromYmd, Launcher.MySystem.Daykbn, False)
        CommonControl.Format.SetDateFormat(dte_ToYmd, Launcher.MySystem.Daykbn, False)

        ' Starting both dates empty means ProcessFind sees no value and adds no date bound.
        dte_FromYmd.InValue = String.Empty
        dte_ToYmd.InValue = String.Empty

        ' Free-text filters are limited to 40 characters for the ID and 50 for the names, in both
        ' half- and full-width.
        CommonControl.Format.SetTextFormat(txt_Value, 40, CommonControl.Format.TextType.HanZenAll, False)
        txt_Value.ContentAlignment = ContentAlignment.MiddleLeft

        CommonControl.Format.SetTextFormat(txt_TkName, 50, CommonControl.Format.TextType.HanZenAll, False)
        txt_TkName.ContentAlignment = ContentAlignment.MiddleLeft

        CommonControl.Format.SetTextFormat(txt_ShName, 50, CommonControl.Format.TextType.HanZenAll, False)
        txt_ShName.ContentAlignment = ContentAlignment.MiddleLeft

        ' スプレッドシート作成
        spdSheet.RowCount = 0

    End Sub

    Protected Overrides Sub SetSpreadSheet()
        ' スプレッドシート作成
        spdSheet.RowCount = 0
        ' Fixed column widths and row heights keep the two-line cells and the 45-pixel rows set in
        ' ProcessFind laid out as designed.
        spdSheet.Columns.Default.Resizable = False
        spdSheet.Rows.Default.Resizable = False
    End Sub

    Protected Overrides Sub SetComboItem()
    End Sub

    ''' <summary>
    ''' The select button is enabled only when the display status is Display. Find and close stay
    ''' enabled in both cases.
    ''' </summary>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        'リンク元になる　見積フォーム用
        If FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.Display Then
            FuncSelectEnabled = True
            FuncFindEnabled = True
            FuncCloseEnabled = True
        Else
            FuncSelectEnabled = False
            FuncFindEnabled = True
            FuncCloseEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer search in single-selection mode with no category or condition. Only the
    ''' first returned name is copied, and focus returns to the name box whether or not a customer
    ''' was chosen.
    ''' </summary>
    Private Sub btnSearch_Tokuisaki_Click(sender As Object, e As System.EventArgs) Handles btnSearch_Tokuisaki.Click
        Dim objSrc As SearchManager
        objSrc = New SearchManager(MySearch.SearchManager.eSearchType.SearchTokuisaki)
        objSrc.ParamCategory = String.Empty
        objSrc.ParamIsMultiple = False
        objSrc.ParamCondition = String.Empty

        objSrc.ShowForm(Nothing)
        Me.Activate()
        If objSrc.IsSelect Then

            txt_TkName.InValue = objSrc.ReturnName(0)

            txt_TkName.Focus()
        Else
            'キャンセルされた場合
            txt_TkName.Focus()

        End If
    End Sub


    ''' <summary>
    ''' Passes on the result of ProcessSelect. If an exception is shown, it returns True.
    ''' </summary>
    Protected Overrides Function SelectClick() As Boolean
        Try
            Return ProcessSelect()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' A False from ProcessFind is told apart by IsCansel. The flag is cleared after the cancel
    ''' message so the next search is not stopped at once.
    ''' </summary>
    Protected Overrides Function FindClick() As Boolean
        Try
            If ProcessFind() = False Then
                If IsCansel = True Then
                    'キャンセルした行
                    MessageManager.ErrorMsg("ユーザーにより中止されました")
                    IsCansel = False
                Else
                    MessageManager.NotFoundMsg()
                End If
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Closes only after the user confirms; answering No returns False and the form stays open.
    ''' </summary>
    Protected Overrides Function CloseClick() As Boolean
        Try
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return ProcessClose()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Returns False when nothing can be picked. In single mode that means an empty sheet; in multi
    ''' mode it means no row whose Check cell reads "True", where a null cell counts as "".
    ''' SearchValue gets the management numbers as strings, while SearchValue2 and SearchName are
    ''' always set to empty lists.
    ''' </summary>
    Protected Overrides Function ProcessSelect() As Boolean
        Dim outKey As New ArrayList
        Dim outValue As New ArrayList
        Dim outName As New ArrayList

        With Me.spdSheet
            If Param("IsMultiple").ToString = "0" Then
                '単一選択
                If .RowCount = 0 Then
                    Return False
                End If


                ' In single mode, the row used is the sheet's active row, not a checked one.
                outValue.Add(.Cells(.ActiveRowIndex, SpdCol.HideKanriNo).Value.ToString())

            Else
                '複数選択
                Dim iCount As Integer
                iCount = 0
                Dim i As Integer
                For i = 0 To spdSheet.RowCount - 1
                    If MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.Check).Value, "").ToString = "True" Then
                        iCount = iCount + 1
                        outValue.Add(.Cells(i, SpdCol.HideKanriNo).Value.ToString())
                    End If
                Next
                If iCount = 0 Then
                    Return False
                Else
                    ' SelectCount is only set in multi mode, to the number of checked rows.
                    Me.SelectCount = iCount
                End If
            End If
        End With

        IsSelect = True
        SearchValue = outValue
        SearchValue2 = outKey
        SearchName = outName
        Me.FixedStatus = CommonForm.BaseForm.FixedType.UnFixed


        Return True
    End Function


    ''' <summary>
    ''' Disables input, builds and runs the query, then fills the sheet. The Finally block restores
    ''' the controls and cursor on every path, including cancel returns and caught exceptions. After
    ''' a caught exception the method still returns True.
    ''' </summary>
    Protected Overloads Overrides Function ProcessFind() As Boolean

        Try
            Dim dtResult As DataTable
            Dim iRow As Integer
            Dim sbSQL As Text.StringBuilder
            Dim sbWhere As String
            Dim sbDargari As String

            ' コントロールを使用不可にする
            Call Set_ControlEnabled(False)
            Me.spdList.SuspendLayout()
            Me.Cursor = Cursors.WaitCursor

            ' プログレスバーの表示
            Call Show_ProgressBar(0, False)

            sbSQL = New Text.StringBuilder()
            sbWhere = String.Empty
            sbDargari = String.Empty

            iRow = 0

            '-------------------------------------------------------------------------------------
            ' 削除区分で絞込み
            '-------------------------------------------------------------------------------------
            sbWhere += " AND   COALESCE(T.削除区分,0) = 0"


            ' A date of 0 or 10101 adds no bound, so an empty box searches without a lower limit.
            ' Any other value is appended as an integer, giving for example " AND T.見積日 >= n".
            If CInt(MyUtility.clsUtil.nz(dte_FromYmd.YMDValue, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(dte_FromYmd.YMDValue, 0)) = 10101 Then
            Else
                sbWhere += " AND   T.見積日 >= " & CInt(MyUtility.clsUtil.nz(dte_FromYmd.YMDValue, 0)).ToString
            End If
            If CInt(MyUtility.clsUtil.nz(dte_ToYmd.YMDValue, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(dte_ToYmd.YMDValue, 0)) = 10101 Then
            Else
                sbWhere += " AND   T.見積日 <= " & CInt(MyUtility.clsUtil.nz(dte_ToYmd.YMDValue, 0)).ToString
            End If

            If MyUtility.clsUtil.nz(txt_Value.OutValue, "").ToString.Length <> 0 Then
                ' Matches the text anywhere by substring. Single quotes are doubled, so A'B
                ' becomes '%A''B%', while % and _ typed by the user still act as LIKE wildcards.
                sbWhere += " AND   T.見積ＩＤ  LIKE  '%" + MyUtility.clsUtil.nz(txt_Value.OutValue, "").ToString.Replace("'", "''") + "%'"
            End If

            If MyUtility.clsUtil.nz(txt_TkName.OutValue, "").ToString.Length <> 0 Then
                sbWhere += " AND   T.受注先名称 LIKE  '%" + MyUtility.clsUtil.nz(txt_TkName.OutValue, "").ToString.Replace("'", "''") + "%'"
            End If

            If MyUtility.clsUtil.nz(txt_ShName.OutValue, "").ToString.Length <> 0 Then
                sbWhere += " AND   T.明細品名  LIKE  '%" + MyUtility.clsUtil.nz(txt_ShName.OutValue, "").ToString.Replace("'", "''") + "%'"
            End If

            sbSQL.Length = 0
            sbSQL.Append(" SELECT DISTINCT")
            sbSQL.Append("     T.見積管理番号")
            sbSQL.Append("    ,T.見積日 ")
            sbSQL.Append("    ,T.計算日 ")
            sbSQL.Append("    ,T.見積ＩＤ ")
            sbSQL.Append("    ,T.入力者 ")
            sbSQL.Append("    ,COALESCE(C.社員名称,'')          AS 入力者名称")
            sbSQL.Append("    ,T.受渡期日 ")
            sbSQL.Append("    ,T.取引方法名称 ")
            sbSQL.Append("    ,T.有効期限名称 ")
            sbSQL.Append("    ,T.受注先名称 ")
            '日付キーが同じ場合 下記に対応しNG　⇒　2行目以降のデータを表示
            sbSQL.Append("    ,(SELECT 明細品名 FROM T_MITSUMORI WHERE 見積管理番号 = T.見積管理番号 AND 見積行番号 = 1) 明細品名 ")
            sbSQL.Append("    ,(SELECT 明細金額 FROM T_MITSUMORI WHERE 見積管理番号 = T.見積管理番号 AND 見積行番号 = 1) 明細金額 ")
            sbSQL.Append(" FROM T_MITSUMORI T")
            ' The LEFT JOIN keeps estimates whose 入力者 has no employee record, and COALESCE turns
            ' the missing name into ''.
            sbSQL.Append("       LEFT JOIN M_SYAIN  C  ON T.入力者 = C.社員コード")
            ' "1 = 1" lets every added filter begin with AND, whether or not any other filter is
            ' present.
            sbSQL.Append(" WHERE 1 = 1 ")
            If sbWhere.Length <> 0 Then
                sbSQL.Append("    " + sbWhere)
            End If
            ' A caller-supplied Condition is added as raw SQL after the screen filters.
            If Param("Condition").ToString.Length > 0 Then
                sbSQL.Append(" AND " + Param("Condition").ToString())
            End If

            sbSQL.Append(" ORDER BY ")
            ' Newest estimate date first, with the management number as the tie-break for equal
            ' dates.
            sbSQL.Append("     T.見積日 DESC")
            sbSQL.Append("    ,T.見積管理番号 ")


            dtResult = MySqlDB.SqlDB.SqlSelect(sbSQL.ToString())

            ' A FindMessageCount of 0 turns the check off. For example, with 500 and 500 or more
            ' rows the user is asked, No is the default, and any answer but Yes sets IsCansel and
            ' returns False before the sheet is touched.
            If MySystem.FindMessageCount <> 0 Then
                If dtResult.Rows.Count >= MySystem.FindMessageCount Then
                    If MessageManager.CustomMsg("対象データが " + MySystem.FindMessageCount.ToString() + " 件以上です。" + Environment.NewLine + "時間を要する場合がありますが" + Environment.NewLine + "処理を続行しますか　？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                        IsCansel = True
                        Return False
                    End If
                End If
            End If

            With spdSheet
                'この２文を入れる事によって、画面を戻り再度スプレッドを起動した時の表示がレコード数分の行数が表示する
                .SetActiveCell(0, 0)
                .RowCount = dtResult.Rows.Count

                If dtResult.Rows.Count > 0 Then
                    Call Show_ProgressBar(dtResult.Rows.Count, True)

                    For iRow = 0 To dtResult.Rows.Count - 1

                        ' 検索キャンセルの場合
                        If IsCansel = True Then
                            'キャンセルした行
                            .RowCount = 0
                            Return False
                        End If

                        ' The 45-pixel height fits the two lines written into each display cell.
                        .Rows.Get(iRow).Height = 45

                        sbDargari = String.Empty
                        '見積日/計算日
                        sbDargari = sbDargari + MyDateTime.Format(CInt(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("見積日"), 0)), MySystem.Daykbn, True, "YMD", True, False)
                        sbDargari = sbDargari + Environment.NewLine

                        sbDargari = sbDargari + MyDateTime.Format(CInt(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("計算日"), 0)), MySystem.Daykbn, True, "YMD", True, False)
                        .Cells(iRow, SpdCol.Ymd).Value = sbDargari

                        sbDargari = String.Empty
                        '見積ID/受渡期日
                        sbDargari = sbDargari + MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("見積ＩＤ"), "").ToString()
                        sbDargari = sbDargari + Environment.NewLine

                        ' A 受渡期日 of 0 or 10101 is replaced by ten spaces, so the method and expiry
                        ' names keep the position they have when a date is shown.
                        If CInt(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("受渡期日"), 0)) = 0 Or _
                        CInt(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("受渡期日"), 0)) = 10101 Then
                            sbDargari = sbDargari + "          "
                        Else
                            sbDargari = sbDargari + MyDateTime.Format(CInt(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("受渡期日"), 0)), MySystem.Daykbn, True, "YMD", True, False)
                        End If

                        sbDargari = sbDargari + " "
                        ' The method name is passed with width 10 and the expiry name with width
                        ' 6, both "LEFT", to lay them out on one line.
                        sbDargari = sbDargari + MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("取引方法名称"), "").ToString(), 10, "", "LEFT")
                        sbDargari = sbDargari + " "
                        sbDargari = sbDargari + MyUtility.Str.PrintOutToStringB(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("有効期限名称"), "").ToString(), 6, "", "LEFT")
                        .Cells(iRow, SpdCol.Id).Value = sbDargari

                        sbDargari = String.Empty
                        '得意先名/品名
                        sbDargari = sbDargari + MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("受注先名称"), "").ToString()
                        sbDargari = sbDargari + Environment.NewLine
                        sbDargari = sbDargari + MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("明細品名"), "").ToString()
                        .Cells(iRow, SpdCol.TkName).Value = sbDargari

                        sbDargari = String.Empty
                        '金額
                        sbDargari = sbDargari + CDec(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("明細金額"), 0)).ToString("#,#")
                        .Cells(iRow, SpdCol.Kingaku).Value = sbDargari


                        '管理番号
                        .Cells(iRow, SpdCol.HideKanriNo).Value = CLng(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("見積管理番号"), 0)).ToString()

                        '見積者コード
                        .Cells(iRow, SpdCol.HideInputCode).Value = CInt(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("入力者"), 0)).ToString()

                        '計算日
                        .Cells(iRow, SpdCol.HideYmd).Value = CInt(MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("計算日"), 0)).ToString()

                        '見積ＩＤ
                        .Cells(iRow, SpdCol.HideId).Value = MyUtility.clsUtil.nz(dtResult.Rows(iRow).Item("見積ＩＤ"), "").ToString()

                        ' プログレスバーの表示を１増やす
                        Update_ProgressBar(1)


                    Next iRow

                    ' Every filled row has its back color reset after loading.
                    For miRow As Integer = 0 To .RowCount - 1
                        .Rows(miRow).ResetBackColor()
                    Next
                End If
            End With

        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally
            ' プログレスバーをクリア
            Call Hide_ProgressBar()
            Me.Cursor = Cursors.Default
            Call Set_ControlEnabled(True)
            Me.spdList.ResumeLayout()
            Me.spdList.Focus()
            spdSheet.SetActiveCell(0, 0)

        End Try

        Return True

    End Function

    Protected Overrides Function ProcessClose() As Boolean
        Return True
    End Function
#End Region

#Region "spdHinchoMeisaiの処理"

    ''' <summary>
    ''' Only in single-selection mode; in multi mode rows are picked with the Check column and the
    ''' select key.
    ''' </summary>
    Private Sub spd_Ichiran_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick
        Try
            If Param("IsMultiple").ToString = "0" Then
                If ProcessSelect() Then
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try
    End Sub

    Private Sub spd_Ichiran_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                If Param("IsMultiple").ToString = "0" Then

                    If ProcessSelect() Then
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        Finally

        End Try

    End Sub
#End Region

    ' コントロール操作可否の設定
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)

        ' コントロールの使用可否を設定
        dte_FromYmd.Enabled = bEnabled
        dte_ToYmd.Enabled = bEnabled
        txt_Value.Enabled = bEnabled
        txt_TkName.Enabled = bEnabled
        txt_ShName.Enabled = bEnabled
        spdList.Enabled = bEnabled

        ' ファンクションボタンの使用可否を設定
        Me.FuncSelectEnabled = bEnabled AndAlso FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.Display
        Me.FuncFindEnabled = bEnabled
        Me.FuncCloseEnabled = bEnabled

    End Sub

End Class
