''' <summary>
''' Lists paper-master rows fetched through MySqlDB.SqlGet.紙マスタ in a spreadsheet and hands the
''' chosen codes and names back through base-class properties. On load it sets up the function keys
''' and the sheet, then runs a search at once, so the list is already filled when the form first
''' shows. ProcessFind always clears the sheet first and keeps only rows whose 削除区分 is 0, plus any
''' extra filter passed in Param("Condition"). Param("IsMultiple") chooses the mode: "0" takes the
''' active row and allows double-click or Enter to pick it, and any other value collects every
''' selected range. ProcessSelect fills SearchValue, SearchName and SelectCount and marks the form
''' as Fixed.
''' </summary>
Public Class frmSearchKami
    Inherits CommonForm.SearchForm

    ''' <summary>
    ''' スプレッドのカラム定義
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum SpdCol As Integer

        ''' <summary>コード</summary>
        CODE
        ''' <summary>名称</summary>
        NAME
        ''' <summary>単価区分</summary>
        KBN
        ''' <summary>単価</summary>
        TANKA
    End Enum

#Region "初期処理 (メニューから呼ばれる初期処理"

    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント データを格納している e パラメーター</param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The steps run in this order because FindClick fills the sheet that SetSpreadSheet has
        ' just configured.
        Try

            ''処理ボタン関連設定
            Call Me.SetFuncKeyProperty()

            ''コントロール関連設定
            Call Me.InitializeControl()

            ''処理ボタン設定
            Call Me.ChangeFuncKeyEnabled()

            '初期処理
            Call Me.InitializeForm()

            '初期検索
            Call Me.FindClick()

            ''フォーカス取得
            Me.Activate()

        Catch ex As Exception
            ' Any exception during setup or the first search is reported here and the form still
            ' opens.
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 左下の各ボタンに対しShow,Hide,Enableを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        ''処理ボタン設定
        Me.FuncSelectEnabled = True
        ' Visibility is set here, and ChangeFuncKeyEnabled later sets the enabled state of the
        ' same buttons.
        Me.FuncFindVisible = True
        Me.FuncCloseVisible = True
    End Sub

    ''' <summary>
    ''' コントロールの初期表示
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        ''コントロールの設定
        Call Me.SetControlFormat()

        ''スプレッド設定
        Call Me.SetSpreadSheet()

        ''コンボ設定
        Call Me.SetComboItem()
    End Sub

    ''' <summary>
    ''' コントロールの表示設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>
    ''' スプレッドの項目設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()
        ''スプレッドのクリア
        With Me.spdSheet
            ''スプレッドのクリア
            .RowCount = 0
            ''リサイズ不可
            .Columns.Default.Resizable = False
            ' ProcessFind calls this method before every search, so RowCount = 0 also empties
            ' earlier results.
            .Rows.Default.Resizable = False
        End With

    End Sub

    ''' <summary>
    ''' コンボボックスの内容設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()

    End Sub

    ''' <summary>
    ''' ファンクションキー制御
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' All three buttons stay enabled, because no state on this form ever disables them.
        Me.FuncSelectEnabled = True
        Me.FuncFindEnabled = True
        Me.FuncCloseEnabled = True
    End Sub


    Protected Overrides Function SelectClick() As Boolean
        Try
            ''レコード選択処理
            If Me.ProcessSelect() = False Then
                ' False means nothing was selected, so the caller gets a result that does not let
                ' the form close.
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        ' This line is also reached after an exception has been reported, so that case returns
        ' True.
        Return True
    End Function

#End Region

#Region "検索処理(検索ボタン押下時)"

    ''' <summary>
    ''' 検索処理を行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function FindClick() As Boolean

        Try
            ''検索処理
            If Me.ProcessFind() = False Then
                ''検索結果が０件
                MyMessage.MessageManager.NotFoundMsg()
                ' ProcessFind returns False only when the query gives zero rows, so the not-found
                ' message appears only in that case.
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        ' A declined large-result prompt also ends here, because ProcessFind returns True for it.
        Return True
    End Function

#End Region

#Region "終了処理(終了ボタン押下時)"

    ''' <summary>
    ''' 終了処理を行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        Try

            ''終了処理
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = System.Windows.Forms.DialogResult.Yes Then
                ' Only the user's Yes answer reaches ProcessClose, which currently always returns
                ' True.
                If Me.ProcessClose() = True Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        ' This is reached only after an exception has been reported, because every other path
        ' returns earlier.
        Return True
    End Function

    ''' <summary>
    ''' 選択時の処理
    ''' </summary>
    ''' <returns>True:閉じる/False:閉じない</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSelect() As Boolean

        ''複数選択の場合
        Dim checkValues As ArrayList = New ArrayList
        ' Both lists are filled in parallel, so index n of checkNames belongs to index n of
        ' checkValues.
        Dim checkNames As ArrayList = New ArrayList

        With Me.spdSheet

            ' Any value other than "0", including "1", takes the multiple-selection branch.
            If Me.Param("IsMultiple").ToString = "0" Then
                'シングル選択の場合
                '1. アクティブセット取得
                If .ActiveRowIndex < 0 Then
                    '未選択の場合は閉じさせない
                    Return False
                Else
                    ' Values are read from the sheet cells, which ProcessFind filled as strings.
                    checkValues.Add(.Cells(.ActiveRowIndex, SpdCol.CODE).Value)
                    checkNames.Add(.Cells(.ActiveRowIndex, SpdCol.NAME).Value)
                End If
            Else
                '複数選択の場合
                ' 複数選択の場合GetSelectionsを確認
                Dim rngList() As FarPoint.Win.Spread.Model.CellRange = .GetSelections
                ' With no selected range the method returns early and leaves the earlier selection
                ' properties unchanged.
                If rngList.Count <= 0 Then
                    '未選択の場合は閉じさせない
                    Return False
                Else
                    For i As Integer = 0 To rngList.Count - 1
                        ' セレクトされたレコードを取得
                        Dim startRow As Integer = Math.Max(rngList(i).Row, 0)
                        ' A negative Row means the whole column is selected, so the range covers
                        ' every row. For example, Row = -1 gives rows 0 to RowCount-1, while Row =
                        ' 3 with RowCount = 2 gives rows 3 to 4.
                        Dim endRow As Integer = If(rngList(i).Row < 0, .RowCount - 1, rngList(i).Row + rngList(i).RowCount - 1)
                        For row As Integer = startRow To endRow
                            ' Rows that fall in overlapping ranges are added once for each range,
                            ' so duplicates are possible.
                            checkValues.Add(.Cells(row, SpdCol.CODE).Value)
                            checkNames.Add(.Cells(row, SpdCol.NAME).Value)
                        Next
                    Next
                End If
            End If
        End With

        Me.IsSelect = True
        Me.SearchValue = checkValues
        Me.SearchName = checkNames
        ' SelectCount matches the number of values collected and counts any duplicates.
        Me.SelectCount = checkValues.Count

        ''確定扱いとする
        Me.FixedStatus = CommonForm.BaseForm.FixedType.Fixed

        Return True
    End Function

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <returns>True:表示設定/False:表示未設定</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessFind() As Boolean

        '' SetSpreadSheet()が必要
        Me.SetSpreadSheet()

        Dim dt As DataTable
        Dim colname As List(Of String) = New List(Of String)
        colname.Add("紙コード")

        Dim where As List(Of String) = New List(Of String)
        ' Rows with a deletion flag other than 0 are always left out, whatever the caller's
        ' condition says.
        where.Add("削除区分" & " = " & 0)

        If Me.Param("Condition").ToString() <> String.Empty Then
            ' The caller's condition string is passed as one more clause, exactly as written.
            where.Add(Me.Param("Condition").ToString())
        End If

        ' Only 紙コード is named in colname, but the loop below also reads 紙名称, 単価区分 and 紙単価 from the
        ' result.
        dt = MySqlDB.SqlGet.紙マスタ(where, colname)
        '検索
        With Me.spdSheet
            If dt.Rows.Count = 0 Then
                .RowCount = 0

                ' The sheet is left empty and False makes FindClick show the not-found message.
                Return False
            ElseIf Me.MySystem.FindMessageCount <> 0 AndAlso _
                   dt.Rows.Count >= Me.MySystem.FindMessageCount Then
                ' A FindMessageCount of 0 turns this prompt off. With a limit of 1000, a result of
                ' 1000 rows or more asks the user first, and the default button is No.
                If MyMessage.MessageManager.CustomMsg("対象データが " & Me.MySystem.FindMessageCount.ToString & " 件以上です。" & Environment.NewLine & "時間を要する場合がありますが" & Environment.NewLine & "処理を続行しますか　？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) <> System.Windows.Forms.DialogResult.Yes Then

                    ' Declining returns True, so no not-found message appears, and the sheet stays
                    ' empty from the earlier SetSpreadSheet call.
                    Return True
                End If
            End If

            .RowCount = 0
            ' Resetting to 0 and then setting the full count gives fresh rows for the fill loop.
            .RowCount = dt.Rows.Count

            For i As Integer = 0 To dt.Rows.Count - 1
                .Cells(i, SpdCol.CODE).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("紙コード"), "").ToString
                .Cells(i, SpdCol.NAME).Value = MyUtility.clsUtil.nz(dt.Rows(i).Item("紙名称"), "").ToString
                ' Price-type values 0, 1 and 2 map to unit labels, and any other value shows a
                ' blank cell.
                Select Case CInt(MyUtility.clsUtil.nz(dt.Rows(i).Item("単価区分"), 0))
                    Case 0
                        .Cells(i, SpdCol.KBN).Value = "Kg単位"
                    Case 1
                        .Cells(i, SpdCol.KBN).Value = "枚g単位"
                    Case 2
                        .Cells(i, SpdCol.KBN).Value = "れん単位"
                    Case Else
                        .Cells(i, SpdCol.KBN).Value = String.Empty
                End Select

                ' A zero price is shown as a blank cell, not as 0.00.
                If CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("紙単価"), 0)) = 0 Then
                    .Cells(i, SpdCol.TANKA).Value = String.Empty
                Else
                    ' The price is shown with thousands separators and two decimals, so 1234.5
                    ' becomes "1,234.50".
                    .Cells(i, SpdCol.TANKA).Value = CDec(MyUtility.clsUtil.nz(dt.Rows(i).Item("紙単価"), 0)).ToString("#,0.00")
                End If
            Next

            ''フォーカス設定
            Call Me.SetFocus(Me.spdList, SpdCol.CODE, 0)

            ' Row 0 becomes the active row, so single mode can pick it right away with Enter.
            .SetActiveCell(0, 0)
        End With

        Return True
    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <returns>True:閉じる/False:閉じない</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean

        ' Closing has no cleanup, so confirming the close always succeeds.
        Return True
    End Function

    ''' <summary>
    ''' 選択時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub spdList_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spdList.CellDoubleClick

        Try
            ' Double-click selects only in single mode, while multiple mode needs the select
            ' button.
            If Me.Param("IsMultiple").ToString = "0" Then
                ' The form closes only when ProcessSelect found an active row.
                If ProcessSelect() Then
                    '選択後閉じる
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' 選択時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub spdList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles spdList.KeyDown
        Try
            ' Enter works the same as a double-click and is ignored in multiple mode.
            If e.KeyCode = System.Windows.Forms.Keys.Enter AndAlso _
               Me.Param("IsMultiple").ToString = "0" Then
                If ProcessSelect() Then
                    '選択後閉じる
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Errors from selecting or closing are reported, and the form stays open.
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub
#End Region

End Class
