' A search form that lists employee codes and names from M_SYAIN in a spread grid and hands the
' user's choice back through the base SearchForm's shared fields. On load it sets up the function
' keys and the grid, then searches at once through FindClick, which calls ProcessFind to build the
' SQL, fill rows and drive a progress bar. A choice is made by double-click, Enter or the select
' key; double-click and Enter act only when Param "IsMultiple" is "0", and they close the form
' after ProcessSelect succeeds. ProcessSelect reads the active row or every selected range and
' stores codes in SearchValue and names in SearchName.
Imports System.Text

Public Class frmSearchSyain
    Inherits CommonForm.SearchForm

#Region " Enum "
    ''' <summary>
    ''' Column indexes of the grid: CODE is 0 and NAME is 1. Both ProcessFind and ProcessSelect
    ''' address cells through these values.
    ''' </summary>
    Enum SpdCol
        CODE
        NAME
    End Enum
#End Region

#Region " Form_Load "
    ''' <summary>
    ''' フォームロード時の実行処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Function key properties are set before the controls are built and before the enabled
        ' states are applied. The automatic search then runs, so the grid is already filled when
        ' the form appears.
        Try

            SetFuncKeyProperty()
            InitializeControl()
            ChangeFuncKeyEnabled()

            '項目初期化処理(デリゲート)
            InitializeForm()

            '自動検索
            FindClick()
            ' Runs after the automatic search, which may have shown a not-found message or a
            ' large-result confirmation.
            Me.Activate()

        Catch ex As Exception
            ' Any error during load is only reported, and the form still opens.
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub
#End Region

#Region " SetFuncKeyProperty（オーバーライド） "
    ''' <summary>
    ''' ファンクションキープロパティの設定(デリゲート)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        '　選択イベント有
        FuncSelectEnabled = True            '選択メニューの利用可否
        ' Search and close are shown here; their enabled state is set separately in
        ' ChangeFuncKeyEnabled and Set_ControlEnabled.
        FuncFindVisible = True
        FuncCloseVisible = True
    End Sub
#End Region

#Region " InitializeControl "
    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        ' SetControlFormat and SetComboItem are empty in this form, so only SetSpreadSheet changes
        ' anything.
        SetControlFormat()
        SetSpreadSheet()
        SetComboItem()
    End Sub
#End Region

#Region " SetControlFormat "
    ''' <summary>
    ''' コントロールの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()
    End Sub
#End Region

#Region " SetSpreadSheet "
    ''' <summary>
    ''' スプレッドシートの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()
        With spd_Ichiran_Sheet1
            ' The grid starts with no rows; ProcessFind later sets RowCount from the query result.
            .Rows.Count = 0
            .Columns.Default.Resizable = False
            .Rows.Default.Resizable = False

        End With
    End Sub
#End Region

#Region " SetComboItem "
    ''' <summary>
    ''' コンボボックスの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()
    End Sub
#End Region

#Region " ChangeFuncKeyEnabled "
    ''' <summary>
    ''' 各ファンクションキーの利用可否が切り替わる際の処理(デリゲート)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ''　利用するイベントはEnable=True
        FuncSelectEnabled = True           '選択
        FuncFindEnabled = True             '検索
        FuncCloseEnabled = True            '閉じる
    End Sub
#End Region

#Region " spd_Ichiran_CellDoubleClick "
    ''' <summary>
    ''' グリッドダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_CellDoubleClick(ByVal sender As System.Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spd_Ichiran.CellDoubleClick
        Try
            ' Only single-select mode reacts to a double-click. In multiple mode nothing happens
            ' here, and the select function key must be used.
            If Me.Param.Item("IsMultiple").ToString = "0" Then
                If ProcessSelect() = True Then
                    Me.Close()
                End If
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

    End Sub
#End Region

#Region " spd_Ichiran_KeyDown "
    ''' <summary>
    ''' グリッドエンターキー押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub spd_Ichiran_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spd_Ichiran.KeyDown
        Try
            ' Enter follows the same rule as a double-click: it selects and closes only when
            ' "IsMultiple" is "0" and ProcessSelect returns True.
            If e.KeyCode = Keys.Enter Then
                If Me.Param.Item("IsMultiple").ToString = "0" Then
                    If ProcessSelect() = True Then
                        Me.Close()
                    End If
                End If
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

    End Sub
#End Region

#Region " SelectClick（オーバーライド） "
    ''' <summary>
    ''' 選択処理(デリゲート)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function SelectClick() As Boolean
        Try
            Return ProcessSelect()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
            ' As in FindClick and CloseClick, an exception still returns True after the message.
            Return True
        Finally
        End Try
    End Function
#End Region

#Region " FindClick（オーバーライド） "
    ''' <summary>
    ''' 検索処理(デリゲート)
    ''' </summary>
    ''' <returns>
    ''' True     '正常終了
    ''' False    '異常終了
    ''' </returns>
    ''' <remarks></remarks>
    Protected Overrides Function FindClick() As Boolean
        Try
            ' ProcessFind returns False both for zero rows and for a user cancel, so both show the
            ' not-found message. Declining the large-result confirmation returns True, so no
            ' message appears in that case.
            If ProcessFind() = False Then
                MyMessage.MessageManager.NotFoundMsg()
                Return False
            End If
            Return True
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
            Return True
        Finally
        End Try
    End Function
#End Region

#Region " CloseClick（オーバーライド） "
    ''' <summary>
    ''' 終了処理(デリゲート)
    ''' </summary>
    ''' <returns>
    ''' True     '正常終了
    ''' False    '異常終了
    ''' </returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        '終了確認ダイアログ
        Try
            ' Only a Yes answer reaches ProcessClose, which always returns True in this form.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return ProcessClose()
            End If

            '正常処理でもFalseを返しフォームは閉じない
            Return False
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
            Return True
        Finally
        End Try
    End Function
#End Region

#Region " ProcessSelect（オーバーライド） "
    ''' <summary>
    ''' 選択処理（デリゲート）
    ''' </summary>
    ''' <returns>True(正常)／False(異常)</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSelect() As Boolean

        '戻り値を返す場合は、SearchValue等の共有変数に値を設定しIsSelect = True をセットしておく
        Dim returnValue As New System.Collections.ArrayList
        Dim returnValue2 As New System.Collections.ArrayList
        Dim returnOther As New System.Collections.ArrayList

        With spd_Ichiran_Sheet1
            ' In single mode the active row is used. On an empty grid ActiveRowIndex is negative,
            ' so the method returns False and leaves the base fields untouched.
            If Me.Param.Item("IsMultiple").ToString = "0" Then
                If .ActiveRowIndex < 0 Then Return False
                returnValue.Add(.Cells(.ActiveRowIndex, SpdCol.CODE).Value)
                returnOther.Add(.Cells(.ActiveRowIndex, SpdCol.NAME).Value)
            Else
                ' In multiple mode each selection range adds RowCount rows starting at Row. For
                ' example, Row 2 with RowCount 3 adds rows 2, 3 and 4. A row covered by two ranges
                ' is added twice.
                Dim cr As FarPoint.Win.Spread.Model.CellRange() = .GetSelections
                If cr.Count <= 0 Then Return False

                For i As Integer = 0 To cr.Count - 1
                    For row As Integer = cr(i).Row To cr(i).Row + cr(i).RowCount - 1
                        returnValue.Add(.Cells(row, SpdCol.CODE).Value)
                        returnOther.Add(.Cells(row, SpdCol.NAME).Value)
                    Next
                Next
            End If
        End With

        ' These fields are written only after at least one row has been read. SelectCount equals
        ' the number of codes collected.
        MyBase.IsSelect = True                              '選択（True：選択した／False：選択せず閉じた）
        MyBase.SearchValue = returnValue                    '選択データ1
        MyBase.SearchValue2 = returnValue2                  '選択データ2
        MyBase.SearchName = returnOther                     '選択データ
        MyBase.SelectCount = returnValue.Count              '選択数
        MyBase.FixedStatus = CommonForm.BaseForm.FixedType.UnFixed        '選択時にモードを変更する場合に設定（新規／更新）

        Return True
    End Function
#End Region

#Region " ProcessFind（オーバーライド） "
    ''' <summary>
    ''' 検索処理（デリゲート）
    ''' </summary>
    ''' <returns>True(正常)／False(異常)</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessFind() As Boolean

        Try
            'コントロールの操作を禁止
            Set_ControlEnabled(False)

            'スプレッドの再描画を止める
            spd_Ichiran.SuspendLayout()

            Me.Cursor = Cursors.WaitCursor

            ''プログレスバーの初期化処理
            Show_ProgressBar(0, False)

            Dim strSql As New StringBuilder()
            strSql.Append(" SELECT")
            strSql.Append("      A.社員コード")
            strSql.Append("     ,A.社員名称")
            strSql.Append(" FROM")
            strSql.Append("     M_SYAIN A")
            strSql.Append(" WHERE 1 = 1")
            ' "WHERE 1 = 1" lets every later condition begin with AND. Only rows whose 削除区分 is 0
            ' are returned.
            strSql.Append(" AND   A.削除区分 = " & 0)
            ' The Condition parameter is appended as a SQL fragment exactly as given. An empty
            ' string adds nothing to the query.
            If Me.Param.Item("Condition").ToString.Length > 0 Then
                strSql.Append(" AND " & Me.Param.Item("Condition").ToString)
            End If
            strSql.Append(" ORDER BY")
            strSql.Append("     社員コード")

            Dim MyDataTable As DataTable
            MyDataTable = MySqlDB.SqlDB.SqlSelect(strSql.ToString)

            ''対象データがWarningCount件以上の場合は確認
            If Me.MySystem.FindMessageCount <> 0 Then
                If MyDataTable.Rows.Count >= Me.MySystem.FindMessageCount Then
                    Dim intRtn As DialogResult = _
                    MyMessage.MessageManager.CustomMsg( _
                      "対象データが " & Me.MySystem.FindMessageCount.ToString & " 件以上です。" & Environment.NewLine & _
                      "時間を要する場合がありますが" & Environment.NewLine & _
                      "処理を続行しますか　？", _
                      "確認", _
                      MessageBoxButtons.YesNo, _
                      MessageBoxIcon.Question, _
                      MessageBoxDefaultButton.Button2)
                    If intRtn <> DialogResult.Yes Then
                        Return True
                    End If
                End If
            End If

            ' The active cell is moved to the top before RowCount changes, and it is reset again
            ' in Finally.
            With spd_Ichiran_Sheet1
                'カレントセルを先頭行，先頭列に移動
                .SetActiveCell(0, 0)

                '行数を設定
                .RowCount = MyDataTable.Rows.Count

                '検索件数が0件より大きい場合
                If MyDataTable.Rows.Count > 0 Then
                    ''プログレスバーの初期化処理
                    Me.Show_ProgressBar(MyDataTable.Rows.Count, True)

                    ' 取得した社員マスタ情報を、スプレッドに設定する
                    For i As Integer = 0 To MyDataTable.Rows.Count - 1

                        ' Checked once per row, so a cancel stops the load at the next row. The
                        ' sheet is emptied rather than left half filled, and the flag is cleared so the
                        ' next search is not stopped at once. The False return also makes FindClick
                        ' show the not-found message.
                        If Me.IsCansel = True Then
                            spd_Ichiran_Sheet1.RowCount = 0
                            Me.IsCansel = False
                            Return False
                        End If

                        ' Each loaded row gets a fixed height of 25.
                        .Rows(i).Height = 25

                        .Cells(i, SpdCol.CODE).Text = MyDataTable.Rows(i)("社員コード").ToString
                        .Cells(i, SpdCol.NAME).Text = MyUtility.clsUtil.nz(MyDataTable.Rows(i)("社員名称"), "").ToString

                        'プログレスバーを 1 上げる
                        Update_ProgressBar(1)
                    Next
                Else
                    ' With zero rows RowCount has already been set to 0, so the grid is empty when
                    ' False is returned.
                    Return False
                End If
            End With

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
            ' Returning True after the error message keeps FindClick from also showing the
            ' not-found message.
            Return True
        Finally
            ''プログレスバー終了処理
            Hide_ProgressBar()

            ' The Finally block runs on every exit, including cancel, zero rows, a declined
            ' confirmation and errors. The cursor, progress bar and control states are therefore
            ' restored each time.
            Me.Cursor = Cursors.Default

            '※ここには終了確認は行わない

            'コントロールの操作を許可
            Set_ControlEnabled(True)

            'スプレッドのレイアウトを再開
            spd_Ichiran.ResumeLayout()

            ' チェックボタン等、イベントトリガーによる初期フォーカスの設定
            spd_Ichiran.Focus()

            ' After each search, the selection starts from the first cell of the grid.
            spd_Ichiran_Sheet1.SetActiveCell(0, 0)

        End Try

        Return True
    End Function
#End Region

#Region " ProcessClose（オーバーライド） "
    ''' <summary>
    ''' 終了処理（デリゲート）
    ''' </summary>
    ''' <returns>True(正常)／False(異常)</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean
        ' No cleanup is needed, so a confirmed close always succeeds.
        Return True
    End Function
#End Region


#Region " コントロールの操作許可制御 "
    ''' <summary>
    ''' コントロールの操作を制御
    ''' </summary>
    ''' <param name="bEnabled">操作可否</param>
    ''' <remarks></remarks>
    Private Sub Set_ControlEnabled(ByVal bEnabled As Boolean)

        ' Disables or enables the grid and all three function keys together. ProcessFind calls
        ' this with False before loading and with True in its Finally block.
        spd_Ichiran.Enabled = bEnabled

        'ファンクションボタンの制御
        FuncSelectEnabled = bEnabled
        FuncFindEnabled = bEnabled
        FuncCloseEnabled = bEnabled

    End Sub
#End Region

End Class
