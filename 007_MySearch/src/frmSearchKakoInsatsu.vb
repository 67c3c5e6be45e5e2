''' <summary>
''' A search dialog that lists rows from M_KAKO, with a work-type name joined from M_MEISYO, in a
''' spread and returns the chosen codes and names through SearchValue and SearchName. Form_Load sets
''' up the function keys and sheet, turns the Category parameter into a type filter held in
''' dsp_KakoKbn.Tag, and then calls FindClick so the list is filled on opening. ProcessFind builds
''' the SQL from that Tag and the Condition parameter, may ask before loading a large result, and
''' writes one sheet row per result row. A double-click, Enter or the Select key chooses rows, and
''' the IsMultiple parameter decides whether the active row or every selected range is returned.
''' IsCansel is shared by ProcessFind and FindClick to tell a user cancel apart from other failures.
''' </summary>
Public Class frmSearchKakoInsatsu
    '-----------------------------------------------------------------------
    '---   スプレッド定数定義
    '-----------------------------------------------------------------------
    Enum SpdCol
        ''' <summary>
        ''' Column indexes into spdSheet, running from 0 for CODE to 3 for KAKOINSATSU; ProcessFind
        ''' writes cells and ProcessSelect reads them by these values, so reordering the members
        ''' moves data into other columns.
        ''' </summary>
        CODE
        NAME
        KBN
        KAKOINSATSU
    End Enum

    '-----------------------------------------------------------------------
    '---   KeyDownイベント
    '-----------------------------------------------------------------------
    Private Sub frmSearchTokui_KeyDown(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
        End Select
    End Sub

    '-----------------------------------------------------------------------
    '--- Loadイベント
    '-----------------------------------------------------------------------
    Private Sub Form_Load(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Funcキーの設定
            Call SetFuncKeyProperty()

            'コントロールの初期化
            Call InitializeControl()

            'ファンクションキーのEnabled設定
            Call ChangeFuncKeyEnabled()

            'システム初期処理
            Call InitializeForm()

            ' 2014/02/14 加工作業区分追加
            ' ADD START 
            Me.dsp_KakoKbn.InValue = String.Empty
            ' Tag is reset to an empty string before any branch so that ProcessFind's Tag.ToString
            ' never sees Nothing, and it must be set before FindClick because ProcessFind builds
            ' its type filter from it.
            dsp_KakoKbn.Tag = String.Empty
            ' Category is normalised through nz and CInt into a digit string: 0 stores "0" and
            ' shows 加工, 1 stores "1" and shows 印刷, and another number such as 2 stores "2" and
            ' also shows 印刷, but ProcessFind adds no type filter for it.
            If Not Param("Category").ToString = String.Empty Then
                dsp_KakoKbn.Tag = CInt(MyUtility.clsUtil.nz(Param("Category"), 0)).ToString("0")
                If CInt(MyUtility.clsUtil.nz(dsp_KakoKbn.Tag, 0)) = 0 Then
                    Me.dsp_KakoKbn.InValue = "加工"
                Else
                    Me.dsp_KakoKbn.InValue = "印刷"
                End If
            Else
                ' An empty Category leaves Tag empty, which ProcessFind reads as no type filter,
                ' and the display shows 全て.
                dsp_KakoKbn.Tag = String.Empty
                Me.dsp_KakoKbn.InValue = "全て"
            End If

            ' ADD END 

            Call FindClick()

            ' 2014/02/14 加工作業区分追加
            ' Modify START 
            Me.dsp_KakoKbn.Visible = True
            Me.lblTitle.Visible = True
            ' Modify END 

            'アクティブにする
            Me.Activate()

        Catch ex As Exception
            ' An exception from setup is reported here, the form stays open, and Activate is
            ' skipped.
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

    End Sub

    '-----------------------------------------------------------------------
    '--- Funcキーの設定
    '-----------------------------------------------------------------------
    Protected Overrides Sub SetFuncKeyProperty()
        'Funcキーの設定
        Me.FuncSelectEnabled = True 　'選択
        Me.FuncFindVisible = True     '検索
        Me.FuncCloseVisible = True    '閉じる
    End Sub

    '-----------------------------------------------------------------------
    '--- コントールの初期化
    '-----------------------------------------------------------------------
    Protected Overrides Sub InitializeControl()
        'コントロールのフォーマット設定
        SetControlFormat()
        'スプレッドシートの装飾
        SetSpreadSheet()
        'コンボボックスのアイテムセット
        SetComboItem()
    End Sub

    '-----------------------------------------------------------------------
    '--- コントロールのフォーマット設定
    '-----------------------------------------------------------------------
    Protected Overrides Sub SetControlFormat()

    End Sub

    '-----------------------------------------------------------------------
    '--- スプレッドシートの装飾
    '-----------------------------------------------------------------------
    Protected Overrides Sub SetSpreadSheet()
        'スプレッドシートの明細部設定
        With spdSheet
            ' RowCount 0 leaves the list empty until ProcessFind sizes it to the result, and
            ' single-mode ProcessSelect treats an empty sheet as nothing to select.
            .RowCount = 0
            .Columns.Default.Resizable = False
            .Rows.Default.Resizable = False
        End With
    End Sub

    '-----------------------------------------------------------------------
    '--- コンボボックスのアイテムセット
    '-----------------------------------------------------------------------
    Protected Overrides Sub SetComboItem()

    End Sub

    '-----------------------------------------------------------------------
    '--- ファンクションキーのEnabled設定
    '-----------------------------------------------------------------------
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Select is available only in the Display status. Find and Close are always available.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncSelectEnabled = True 　'選択
            Me.FuncFindEnabled = True     '検索
            Me.FuncCloseEnabled = True    '閉じる
        Else
            Me.FuncSelectEnabled = False   '選択
            Me.FuncFindEnabled = True      '検索
            Me.FuncCloseEnabled = True     '閉じる
        End If
    End Sub

    '-----------------------------------------------------------------------
    '---   セルをダブルクリックした時の動作
    '-----------------------------------------------------------------------
    Private Sub spd_Ichiran_CellDoubleClick(ByVal sender As Object, _
                                            ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick
        Try
            ' Only in single-selection mode ("0") does a double-click choose a row, and the form
            ' closes only when ProcessSelect returns True, meaning the sheet had at least one row;
            ' in multiple mode this handler does nothing.
            If Param("IsMultiple").ToString = "0" Then
                If ProcessSelect() Then Me.Close()
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    '-----------------------------------------------------------------------
    '---   リストでキーを押した時の動作
    '-----------------------------------------------------------------------
    Private Sub spd_Ichiran_KeyDown(ByVal sender As Object, _
                                    ByVal e As KeyEventArgs) Handles spdList.KeyDown
        Try
            ' Key code 13 is Enter, and it behaves the same as the double-click handler.
            If e.KeyCode = 13 Then
                If Param("IsMultiple").ToString = "0" Then
                    If ProcessSelect() Then Me.Close()
                End If
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    '-----------------------------------------------------------------------
    '--- 選択ボタンクリック
    '-----------------------------------------------------------------------
    Protected Overrides Function SelectClick() As Boolean
        Try
            '選択処理
            If Not ProcessSelect() Then
                ' Exit Function returns the default False, which is the result when ProcessSelect
                ' finds nothing to select.
                Exit Function
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    '-----------------------------------------------------------------------
    ' 検索ボタンクリック
    '-----------------------------------------------------------------------
    Protected Overrides Function FindClick() As Boolean
        ' When ProcessFind was stopped by the user, the cancel message is shown and IsCansel is
        ' cleared; without clearing it, the next ProcessFind would stop at the first row of its
        ' fill loop and empty the sheet.
        Try
            '検索処理
            If Not ProcessFind() Then
                If Me.IsCansel Then
                    MyMessage.MessageManager.ErrorMsg("ユーザーにより中止されました")
                    Me.IsCansel = False
                Else
                    '該当するデータがありません。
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

    '-----------------------------------------------------------------------
    ' 閉じるボタンクリック
    '-----------------------------------------------------------------------
    Protected Overrides Function CloseClick() As Boolean
        Try
            '終了しますか？
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                If Not ProcessClose() Then
                    Exit Function
                End If
            Else
                Exit Function
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function


    '-----------------------------------------------------------------------
    ' 選択処理
    '-----------------------------------------------------------------------
    Protected Overrides Function ProcessSelect() As Boolean
        ' Codes come from the CODE cell Tag and names from the NAME cell text, added to two
        ' parallel lists so that entry n of one matches entry n of the other.
        Dim lSelectTag As New ArrayList
        Dim lSelectName As New ArrayList

        With spdSheet
            ' Single mode takes only the active row. Multiple mode walks every selected range row
            ' by row: selecting rows 2–4 and then row 7 gives four entries in that order, and
            ' overlapping ranges add the same row twice.
            If Param("IsMultiple").ToString = "0" Then
                If .RowCount = 0 Then
                    Return False
                End If
                lSelectTag.Add(.Cells(.ActiveRowIndex, SpdCol.CODE).Tag)
                lSelectName.Add(.Cells(.ActiveRowIndex, SpdCol.NAME).Text)
            Else
                Dim sels() As FarPoint.Win.Spread.Model.CellRange = .GetSelections
                If sels.Count <= 0 Then
                    Return False
                End If

                For i As Integer = 0 To sels.Count - 1
                    For r As Integer = sels(i).Row To sels(i).Row + sels(i).RowCount - 1
                        lSelectTag.Add(.Cells(r, SpdCol.CODE).Tag)
                        lSelectName.Add(.Cells(r, SpdCol.NAME).Text)
                    Next
                Next
            End If
        End With

        'Search画面を閉じる前に選択された情報
        'をセットする
        Me.IsSelect = True
        Me.SearchValue = lSelectTag
        Me.SearchName = lSelectName
        Me.FixedStatus = FixedType.Fixed

        Return True
    End Function

    '-----------------------------------------------------------------------
    '--- 検索処理
    '-----------------------------------------------------------------------
    Protected Overrides Function ProcessFind() As Boolean
        Dim dt As DataTable
        Dim strSQL As System.Text.StringBuilder

        ' Controls are disabled, layout is suspended and the cursor is changed for the whole
        ' search; the Finally block undoes each of these on every exit, including the cancel
        ' returns inside this Try.
        Try
            'コントロールの利用不能
            Call Set_ControlEnabled(False)
            '描画抑制開始
            spdList.SuspendLayout()
            '処理中はマウスカーソルをビジー状態とする（砂時計）
            Me.Cursor = Cursors.WaitCursor

            'プログレスバーの表示
            Call Show_ProgressBar(0, False)

            'SQL文生成
            strSQL = New System.Text.StringBuilder
            ' The query returns the code, the name, the raw work type, a label derived from 加工印刷区分
            ' and the M_MEISYO name; the LEFT JOIN with COALESCE keeps items that have no name row
            ' and gives them an empty work-type name.
            strSQL.Append(" SELECT")
            strSQL.Append("      M.加工印刷コード")
            strSQL.Append("     ,M.加工印刷名称")
            strSQL.Append("     ,M.作業区分")
            ' Rows whose type is NULL are displayed as 加工. The type filter uses the same
            ' COALESCE, so those rows match the 加工 filter.
            strSQL.Append("     ,CASE WHEN COALESCE(M.加工印刷区分,0) = 0 THEN '加工'")
            strSQL.Append("      ELSE '印刷' END 加工印刷区分名")
            strSQL.Append("     ,COALESCE(S.区分名称,'') AS 作業区分名")
            strSQL.Append(" FROM")
            strSQL.Append("     M_KAKO AS M")
            strSQL.Append("       LEFT JOIN M_MEISYO S ON S.区分ＩＤコード = M.作業区分")
            ' WHERE 1 = 1 lets every later condition begin with AND whether or not earlier
            ' conditions were added, and rows with a NULL 削除区分 count as 0 and are listed.
            strSQL.Append(" WHERE 1 = 1")
            strSQL.Append(" AND   COALESCE(M.削除区分,0) = " & 0)
            ' 2014/02/14 加工作業区分追加
            ' ADD START 
            If (dsp_KakoKbn.Tag.ToString.Length <> 0) AndAlso _
               (CInt(MyUtility.clsUtil.nz(dsp_KakoKbn.Tag, 0)) = 0 Or
                CInt(MyUtility.clsUtil.nz(dsp_KakoKbn.Tag, 0)) = 1) Then
                strSQL.Append(" AND COALESCE(M.加工印刷区分,0) = " & CInt(MyUtility.clsUtil.nz(dsp_KakoKbn.Tag, 0)).ToString)
            End If
            ' ADD END 
            If Param("Condition").ToString.Length > 0 Then
                ' Condition is appended as raw SQL after AND, so it must be a complete boolean
                ' expression over the M and S aliases; an empty string adds nothing.
                strSQL.Append(" AND " & Param("Condition").ToString)
            End If
            strSQL.Append(" ORDER BY")
            strSQL.Append("     M.加工印刷コード")

            'SQL実行
            dt = MySqlDB.SqlDB.SqlSelect(strSQL.ToString)

            '--2009/03/16-- START--［MySystem.FindMessageCount]値により対象データが指定以上の場合は続行の確認メッセージを表示
            If MySystem.FindMessageCount <> 0 AndAlso dt.Rows.Count >= MySystem.FindMessageCount Then
                If MyMessage.MessageManager.CustomMsg("対象データが " & MySystem.FindMessageCount.ToString & " 件以上です。" & Environment.NewLine & _
                                                "時間を要する場合がありますが" & Environment.NewLine & _
                                                "処理を続行しますか　？" _
                                                , "確認", MessageBoxButtons.YesNo _
                                                , MessageBoxIcon.Question _
                                                , MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                    ' Declining leaves the sheet as it was, and the Finally block still restores
                    ' the form. FindClick then shows the cancel message, because IsCansel is set.
                    Me.IsCansel = True
                    Return False
                End If
            End If
            '--2008/03/16-- END --

            '検索データを一覧に書き込む
            With spdSheet

                'カレントセル設定
                .SetActiveCell(0, 0)

                '虫食い行不許可対応
                .RowCount = dt.Rows.Count

                ' Setting RowCount to the result size removes rows from the previous search. With
                ' zero rows the sheet ends up empty, no progress bar is shown, and the function
                ' still returns True.
                If dt.Rows.Count > 0 Then
                    Call Show_ProgressBar(dt.Rows.Count, True)
                    For i As Integer = 0 To dt.Rows.Count - 1
                        ' If IsCansel is set while the rows are being written, the partly filled
                        ' sheet is emptied instead of being left incomplete, and FindClick then
                        ' reports the cancel.
                        If IsCansel Then
                            .RowCount = 0
                            Return False
                        End If

                        .Rows(i).Height = 25  '行の高さを設定

                        ' The CODE text is the code converted to an integer, so a stored text
                        ' value such as "007" shows as 7, while the Tag keeps the unconverted
                        ' string that ProcessSelect returns.
                        .Cells(i, SpdCol.CODE).Text = CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("加工印刷コード"), 0)).ToString
                        .Cells(i, SpdCol.CODE).Tag = dt.Rows(i).Item("加工印刷コード").ToString
                        .Cells(i, SpdCol.NAME).Text = dt.Rows(i).Item("加工印刷名称").ToString
                        .Cells(i, SpdCol.KBN).Text = dt.Rows(i).Item("作業区分名").ToString
                        .Cells(i, SpdCol.KAKOINSATSU).Text = dt.Rows(i).Item("加工印刷区分名").ToString

                        'プログレスバー更新
                        Call Update_ProgressBar(1)
                    Next

                End If

            End With

        Catch ex As Exception
            ' Query and fill errors are reported here, and the Finally block still restores the
            ' cursor, the controls and the layout and moves to the first cell.
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
            'プログレスバーの非表示
            Call Hide_ProgressBar()
            'マウスカーソルを元に戻す
            Me.Cursor = Cursors.Default
            'コントロールの利用可能
            Call Set_ControlEnabled(True)
            '描画抑制解除
            spdList.ResumeLayout()
            ' フォーカスをスプレッドへ移す
            spdList.Focus()

            'カレントセルを先頭行先頭セルへ移す
            spdSheet.SetActiveCell(0, 0)
        End Try
        ' This is reached after success and also after a caught exception; only the two cancel
        ' paths return False.
        Return True
    End Function

    '-----------------------------------------------------------------------
    '--- 閉じる処理
    '-----------------------------------------------------------------------
    Protected Overrides Function ProcessClose() As Boolean
        ' There is nothing to release, so CloseClick goes ahead once the user confirms.
        Return True
    End Function


    '-----------------------------------------------------------------------
    '--- コントロール使用可否設定（ユーザーがスプレッドをスクロールできない）
    '-----------------------------------------------------------------------
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)
        ' Disabling spdList stops scrolling and clicks while ProcessFind fills it. All three keys
        ' are switched together, so re-enabling turns Select on whatever FormDisplayStatus is.
        Me.spdList.Enabled = bEnabled
        Me.FuncSelectEnabled = bEnabled
        Me.FuncFindEnabled = bEnabled
        Me.FuncCloseEnabled = bEnabled
    End Sub


End Class
