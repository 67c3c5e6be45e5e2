' Shows a pick list of processing/printing master rows and hands the chosen codes and names back
' through the search-form base class. Form_Load sets up function keys and the sheet, then reads
' Param: with "IsMultiple" = "0" it searches at once with no work-category filter, and otherwise
' it builds a category ID from "Category" first. ProcessFind queries M_KAKO joined to M_MEISYO and
' fills the sheet. ProcessSelect reads either the active row or every checked row into SearchValue
' and SearchName. The shared flag IsCansel carries a cancel from ProcessFind's loop and confirm
' dialog back to FindClick.
Imports CommonForm
Imports CommonControl
Imports System.Text

Public Class frmSearchKako
    Inherits SearchForm

    ''' <summary>
    ''' Positions match the literal column indices used in ProcessSelect and ProcessFind: 0 check
    ''' box, 1 code, 2 name, 3 work-category name, 4 processing/printing label.
    ''' </summary>
    Enum SpdCol
        CHECK             '選択
        CODE              'コード
        NAME              '名称
        KBN               '作業区分
        KAKOINSATSU       '加工・印刷
    End Enum


    Private Sub frmSearchTokui_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5

        End Select
    End Sub



    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender">コントロール自己参照</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Call SetFuncKeyProperty()                   'ファンクションキー設定
            Call InitializeControl()                    'コントロール初期化
            Call ChangeFuncKeyEnabled()                 '実行可能なFunction調整
            Call InitializeForm()                       'フォーム状態初期化

            ' "0" means single-selection mode: the category display is hidden, Tag stays empty so
            ' ProcessFind adds no category filter, and the search runs straight away.
            If Param.Item("IsMultiple").ToString = "0" Then
                dsp_SagyoKbn.InValue = String.Empty
                dsp_SagyoKbn.Tag = String.Empty
                dsp_SagyoKbn.Visible = False
                lblTitle.Visible = False
                Call FindClick()
            Else
                dsp_SagyoKbn.InValue = String.Empty
                dsp_SagyoKbn.Tag = String.Empty
                If Not Param.Item("Category").ToString = String.Empty Then
                    Dim strWork As String = String.Empty

                    ' The ID is "501" followed by the category padded to five digits. For example,
                    ' Category 12 gives "50100012", which becomes Tag and drives the filter in
                    ' ProcessFind.
                    strWork = strWork & (501L).ToString("000")
                    strWork = strWork & CInt(MyUtility.clsUtil.nz(Param.Item("Category"), 0)).ToString("00000")
                    dsp_SagyoKbn.Tag = strWork.ToString
                    ' The display text is the name looked up for the numeric ID. FindClick runs
                    ' after Tag is set, because ProcessFind reads Tag to filter.
                    dsp_SagyoKbn.InValue = MySqlDB.SqlGet.名称マスタ区分名称(CInt(MyUtility.clsUtil.nz(strWork, 0)), "")
                    Call FindClick()

                    dsp_SagyoKbn.Visible = True
                    lblTitle.Visible = True
                Else
                    ' In multiple mode an empty Category leaves Tag empty and runs no search, so
                    ' the list stays at the zero rows set by SetSpreadSheet.
                    Call MyMessage.MessageManager.ErrorMsg("検索項目が判定できません。")
                End If
            End If
            Me.Activate()
        Catch ex As Exception
            Call MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

    End Sub


    ''' <summary>
    ''' 画面項目初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()

        Me.FuncSelectEnabled = True    '選択   有効
        Me.FuncFindVisible = True      '再表示 表示
        Me.FuncCloseVisible = True     '終了   表示

    End Sub

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()

        Call SetControlFormat()
        Call SetSpreadSheet()
        Call SetComboItem()

    End Sub

    ''' <summary>
    ''' コントロール設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>
    ''' Spread設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()

        ' Starts with no rows. ProcessFind later sizes the sheet to the query result.
        spdSheet.RowCount = 0
        spdSheet.Columns.Default.Resizable = False
        spdSheet.Rows.Default.Resizable = False

    End Sub

    ''' <summary>
    ''' コンボアイテム設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()


    End Sub

    ''' <summary>
    ''' 実行可能なFunctionを調整
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' Select is enabled only in Display status; Find and Close stay enabled in every status.
        If FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncSelectEnabled = True   '選択   有効
            Me.FuncFindEnabled = True     '再表示 有効
            Me.FuncCloseEnabled = True    '終了   有効
        Else
            Me.FuncSelectEnabled = False  '選択   無効
            Me.FuncFindEnabled = True     '再表示 有効
            Me.FuncCloseEnabled = True    '終了   有効
        End If

    End Sub

    ''' <summary>
    ''' Spreadダブルクリックイベント
    ''' </summary>
    ''' <param name="sender">コントロール自己参照</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick
        Try
            ' Double-click selects and closes only in single mode. In multiple mode, rows are
            ' picked with the check boxes and the Select function key.
            If Param.Item("IsMultiple").ToString = "0" Then
                ' The form closes only when ProcessSelect found a row. On an empty sheet it stays
                ' open.
                If ProcessSelect() Then Call Me.Close()
            End If

        Catch ex As Exception
            Call MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub



    ''' <summary>
    ''' Spread KeyDownイベント
    ''' </summary>
    ''' <param name="sender">コントロール自己参照</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                If Param.Item("IsMultiple").ToString = "0" Then
                    ' Enter behaves like a double-click: single mode only, and the form closes
                    ' only on a successful select.
                    If ProcessSelect() Then Call Me.Close()
                End If
            End If

        Catch ex As Exception
            Call MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' 選択按押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function SelectClick() As Boolean

        Try

            ' A False from ProcessSelect (nothing shown or nothing checked) is passed to the
            ' caller without any message.
            If Not ProcessSelect() Then
                Return False
            End If

        Catch ex As Exception
            Call MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 再表示按押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function FindClick() As Boolean

        Try
            ' A False from ProcessFind counts as a user cancel when IsCansel is set. The flag is
            ' reset here so the next search starts clean. Any other False shows the not-found
            ' message, including a False returned after ProcessFind has already reported an
            ' exception.
            If Not ProcessFind() Then
                If IsCansel Then
                    Call MyMessage.MessageManager.ErrorMsg("ユーザーにより中止されました")
                    IsCansel = False
                Else
                    Call MyMessage.MessageManager.NotFoundMsg()
                End If
                Return False
            End If

        Catch ex As Exception
            Call MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 終了ボタン押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean

        Try
            Dim ret As DialogResult
            ret = MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close)
            ' Only an explicit Yes runs ProcessClose. Any other answer returns False so the form
            ' stays open.
            If ret = Windows.Forms.DialogResult.Yes Then
                If Not ProcessClose() Then
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            Call MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSelect() As Boolean

        Dim alCode As New ArrayList
        Dim alName As New ArrayList

        With spdSheet

            If Param.Item("IsMultiple").ToString = "0" Then
                If .RowCount = 0 Then
                    Return False                  '1件も表示されていない場合、処理終了
                End If
                ' Column 1 Tag holds the code string exactly as read from the database, so leading
                ' zeros are kept. Column 2 is the name. Single mode returns exactly one entry
                ' taken from the active row.
                alCode.Add(.Cells(.ActiveRowIndex, 1).Tag)
                alName.Add(.Cells(.ActiveRowIndex, 2).Text)
            Else       '複数選択の時（作業区分が空白の時）
                Dim iCount As Integer = 0
                Dim iRow As Integer
                For iRow = 0 To spdSheet.RowCount - 1                                '行分処理を行っていく 
                    ' A row counts as chosen when its check-box cell value converts to the text
                    ' "True". Unchecked and empty cells are skipped.
                    If MyUtility.clsUtil.nz(spdSheet.Cells(iRow, 0).Value, "").ToString = "True" Then
                        iCount += 1                                                         '選択項目をカウント
                        alCode.Add(.Cells(iRow, 1).Tag)
                        alName.Add(.Cells(iRow, 2).Text)
                    End If
                Next
                If iCount = 0 Then                                                      '選択項目が1件もない場合
                    Return False
                Else
                    ' SelectCount is set only in multiple mode, and it equals the number of
                    ' entries added to alCode and alName.
                    SelectCount = iCount
                End If
            End If

        End With

        ' The results are published only after a successful pick. The two lists are index-aligned,
        ' so alCode(n) and alName(n) come from the same row.
        IsSelect = True
        SearchValue = alCode
        SearchName = alName
        FixedStatus = FixedType.UnFixed

        Return True

    End Function

    ''' <summary>
    ''' 再表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessFind() As Boolean

        Try
            '作業区分
            Dim SagyoKbn As String = String.Empty
            ' Builds "50100000", the ID that Form_Load would produce for category 0. It is used
            ' below as an "all categories" value.
            SagyoKbn = SagyoKbn & (501L).ToString("000")
            SagyoKbn = SagyoKbn & "00000"

            ' Locks the list and function keys, suspends layout, and shows a wait cursor while
            ' loading. The Finally block undoes all of this on every exit path, including the
            ' early Return False paths.
            Call Set_ControlEnabled(False)
            spdList.SuspendLayout()
            Me.Cursor = Cursors.WaitCursor
            Call Show_ProgressBar(0, False)

            '加工マスタ情報取得
            Dim sql As New StringBuilder
            sql.Append(" SELECT")
            sql.Append("      M.加工印刷コード")
            sql.Append("     ,M.加工印刷名称")
            sql.Append("     ,M.作業区分")
            sql.Append("     ,CASE WHEN COALESCE(M.加工印刷区分,0) = 0 THEN '加工'")
            sql.Append("      ELSE '印刷' END 加工印刷区分名")
            sql.Append("     ,COALESCE(S.区分名称,'') AS 作業区分名")
            sql.Append(" FROM")
            sql.Append("     M_KAKO AS M")
            '区分名称を取得するため
            sql.Append("       LEFT JOIN M_MEISYO S ON S.区分ＩＤコード = M.作業区分")
            sql.Append(" WHERE 1 = 1")
            ' Rows whose delete flag is null count as 0 through COALESCE, so they are kept. Only
            ' rows with a nonzero flag are excluded.
            sql.Append(" AND   COALESCE(M.削除区分,0) = " & 0)
            '作業区分
            If CInt(MyUtility.clsUtil.nz(dsp_SagyoKbn.Tag, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(dsp_SagyoKbn.Tag, 0)) = CInt(MyUtility.clsUtil.nz(SagyoKbn, 0)) Then
            Else
                ' The filter is added only when Tag converts to a nonzero value other than
                ' 50100000. For example, Tag "50100012" adds "AND M.作業区分 = 50100012".
                sql.Append(" AND M.作業区分 = " & CInt(MyUtility.clsUtil.nz(dsp_SagyoKbn.Tag, 0)).ToString)
            End If
            '指定条件がある時
            If Param.Item("Condition").ToString.Length > 0 Then
                ' Any "Condition" text from the caller is appended verbatim as an extra AND
                ' clause, so it must be valid SQL against the M and S aliases.
                sql.Append(" AND " & Param.Item("Condition").ToString)
            End If
            sql.Append(" ORDER BY")
            sql.Append("     M.加工印刷コード")
            Dim dt As DataTable = MySqlDB.SqlDB.SqlSelect(sql.ToString)

            '件数チェック
            If Not MySystem.FindMessageCount = 0 Then
                ' The check is switched off when FindMessageCount is 0. Otherwise reaching the
                ' threshold asks for confirmation, with No as the default button.
                If dt.Rows.Count >= MySystem.FindMessageCount Then
                    Dim ret As DialogResult = MyMessage.MessageManager.CustomMsg("対象データが " & MySystem.FindMessageCount.ToString & " 件以上です。" & System.Environment.NewLine _
                                                                          & "時間を要する場合がありますが" & System.Environment.NewLine _
                                                                          & "処理を続行しますか　？",
                                                                            "確認", MessageBoxButtons.YesNo,
                                                                            MessageBoxIcon.Question,
                                                                            MessageBoxDefaultButton.Button2)
                    ' Declining returns False as a cancel, and FindClick then shows the cancel
                    ' message; the Finally block still re-enables the controls.
                    If ret <> Windows.Forms.DialogResult.Yes Then
                        IsCansel = True
                        Return False
                    End If
                End If
            End If

            With spdSheet
                ' Resets the active cell before RowCount is changed. RowCount then makes the sheet
                ' exactly as long as the result.
                .SetActiveCell(0, 0)
                .RowCount = dt.Rows.Count
                If dt.Rows.Count > 0 Then
                    Call Show_ProgressBar(dt.Rows.Count, True)

                    Dim i As Integer
                    For i = 0 To dt.Rows.Count - 1
                        ' IsCansel is checked once per row. When it is set, the sheet is emptied
                        ' and False is returned, which FindClick reports as a user cancel.
                        If IsCansel Then                                                        '処理中止ボタンが押下された
                            .RowCount = 0
                            Return False                                                        '処理終了
                        End If

                        .Rows(i).Height = 25 '行の高さ
                        ' The visible code is the integer value, while Tag keeps the raw string.
                        ' For example, "0012" shows as "12", but ProcessSelect returns "0012".
                        .Cells(i, 1).Text = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷コード"), 0)).ToString
                        .Cells(i, 1).Tag = dt.Rows(i).Item("加工印刷コード").ToString
                        .Cells(i, 2).Text = dt.Rows(i).Item("加工印刷名称").ToString
                        .Cells(i, 3).Text = dt.Rows(i).Item("作業区分名").ToString
                        .Cells(i, 4).Text = dt.Rows(i).Item("加工印刷区分名").ToString

                        ' Each row advances the progress bar by one, up to the total passed to
                        ' Show_ProgressBar above.
                        Call Update_ProgressBar(1)
                    Next
                End If
            End With

        Catch ex As Exception
            Call MyMessage.MessageManager.ExceptionMsg(ex)
            Return False
        Finally
            Call Hide_ProgressBar()
            Me.Cursor = Cursors.Default
            Call Set_ControlEnabled(True)
            spdList.ResumeLayout()
            spdList.Focus()
            ' Focus and active cell go back to the first row so that Enter or Select acts on a row
            ' right away.
            spdSheet.SetActiveCell(0, 0)
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean
        ' No cleanup is needed, so CloseClick always proceeds once the user confirms.
        Return True
    End Function

    ''' <summary>
    ''' 画面コントロールEnabled設定
    ''' </summary>
    ''' <param name="bEnabled">設定値</param>
    ''' <remarks></remarks>
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)

        ' Also used by ProcessFind to block selection, re-search and close while the sheet is
        ' being filled.
        spdList.Enabled = bEnabled

        Me.FuncSelectEnabled = bEnabled
        Me.FuncFindEnabled = bEnabled
        Me.FuncCloseEnabled = bEnabled

    End Sub


End Class
