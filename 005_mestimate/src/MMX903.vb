' Maintains the processing/printing master table M_KAKO through an editable grid, one table row
' per grid row. Loading queries the non-deleted records, joins each work category to its name in
' M_MEISYO, and fills the sheet. Saving deletes every M_KAKO row and then inserts each non-blank
' grid row, all queued on one command, so the grid is the whole table. Work categories are stored
' as "501" followed by a five-digit code, but the grid shows only the short code. After a
' successful save the grid is cleared and reloaded through ProcessCancel.
Imports CommonForm

Public Class MMX903
    Inherits CommonForm.MasterForm

    'データスプレッド列インデックス
    Enum SpdCol As Integer
        ''' <summary>
        ''' Column positions in the sheet, in on-screen order. SAGYOKBNBTN is the button cell that
        ''' opens the work-category search, and the *NAME columns are labels filled in by code.
        ''' </summary>
        CODE = 0
        NAME
        KAKOKBN
        KAKOKBNNAME
        SAGYOKBN
        SAGYOKBNBTN
        SAGYOKBNNAME
    End Enum

    'デフォルト行数
    Const DEFAULT_ROWS As Integer = 30

''' <summary>
''' フォームロード時処理
''' </summary>
''' <param name="sender"></param>
''' <param name="e"></param>
''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The order matters: key visibility is set first, then controls, then ProcessCancel clears
        ' and loads the grid before key enabling and the base form's InitializeForm run.
        Try

            'Function Keyの設定
            SetFuncKeyProperty()

            '初期化処理
            InitializeControl()

            '画面クリア処理
            ProcessCancel()

            'Function Keyの初期設定
            ChangeFuncKeyEnabled()


            'フォーム全体のInitializeForm処理実行
            Me.InitializeForm()

        Catch ex As Exception
            ' Any exception during loading is shown as a message and the form stays open.
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try
    End Sub


    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Highlights the row that is active after loading with the input-focus colour.
        Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).BackColor = Me.ColorInfo.InputFocusColor

        ' Moves to the top-left cell and gives focus to the grid control, so typing starts there.
        Me.spdSheet.SetActiveCell(0, 0)
        Me.spdList.Focus()
    End Sub


#Region "　オーバーライド関数実装部 継承フォームでオーバーライドして使用する　"

    ''' <summary>
    ''' オーバーライドして使用する
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        '============================
        '   Functionボタン表示・非表示制御
        '============================
        Me.FuncBackVisible = True
        ' All eight function keys are shown; ChangeFuncKeyEnabled decides which of them can be
        ' pressed.
        Me.FuncNextVisible = True
        Me.FuncSaveVisible = True
        Me.FuncDeleteVisible = True
        Me.FuncViewVisible = True
        Me.FuncPrintVisible = True
        Me.FuncCancelVisible = True
        Me.FuncCloseVisible = True
    End Sub

    Protected Overrides Sub InitializeControl()

        ' All three setup hooks below are empty, so the grid's layout comes entirely from the
        ' designer.
        SetControlFormat()
        SetSpreadSheet()
        SetComboItem()

    End Sub

    Protected Overrides Sub SetControlFormat()

    End Sub

    Protected Overrides Sub SetSpreadSheet()

    End Sub

    Protected Overrides Sub SetComboItem()

    End Sub

    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' Both branches give the same result: only Save, Cancel and Close are enabled, whichever
        ' display status the form is in.
        If Me.FormDisplayStatus = BaseForm.DisplayStatus.Display Then

            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True

        Else

            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True

        End If


    End Sub

    Private Sub btnAddRow_Click(sender As Object, e As EventArgs) Handles btn_AddRow.Click, ExCustomButton1.Click
        ' Inserts one blank row directly below the active row, so a row added from row 4 becomes
        ' row 5.
        Me.spdSheet.AddRows(Me.spdSheet.ActiveRowIndex + 1, 1)
        ' ActiveRowIndex still points at the old row here, so adding 1 selects the row just
        ' inserted, in its first column.
        Me.spdSheet.SetActiveCell(Me.spdSheet.ActiveRowIndex + 1, 0)
        Me.spdList.Focus()
    End Sub

    Private Sub btnDeleteRow_Click(sender As Object, e As EventArgs) Handles btn_DeleteRow.Click
        ' Keeps at least one row: with a single row left, the button does nothing but return
        ' focus.
        If Me.spdSheet.RowCount > 1 Then
            Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).Remove()
        End If
        Me.spdList.Focus()
    End Sub

    Private Sub spdList_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdList.ButtonClicked
        Dim mysh As MySearch.SearchManager
        Dim intCol As Integer = e.Column
        Select Case intCol
            Case SpdCol.SAGYOKBNBTN
                ' The search lists name-master entries under category "501", the same prefix that
                ' ProcessSave puts in front of the stored work category.
                mysh = New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchMeisyo)
                ' Only one entry can be picked, so ReturnValue(0) and ReturnName(0) below are the
                ' whole selection.
                mysh.ParamCategory = 501L.ToString
                mysh.ParamIsMultiple = False
                mysh.ParamCondition = String.Empty
                mysh.ShowForm(Nothing)
                Me.Activate()
                ' If the search is closed without a choice, the row keeps its old code and name.
                If mysh.IsSelect = True Then
                    Me.spdSheet.Cells(e.Row, SpdCol.SAGYOKBN).Value = mysh.ReturnValue(0).ToString
                    Me.spdSheet.Cells(e.Row, SpdCol.SAGYOKBNNAME).Value = mysh.ReturnName(0).ToString
                End If
                ' Focus returns to the code cell of the same row, whether or not a value was
                ' chosen.
                Me.spdSheet.SetActiveCell(e.Row, SpdCol.SAGYOKBN)
                Me.spdList.Focus()
        End Select
    End Sub

    Private Sub spdList_LeaveCell(sender As Object, e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdList.LeaveCell
        Dim sagyokbn As Integer = 0

        Select Case e.Column

            ' Runs when the user leaves the work-category cell. The short code is turned back into
            ' the full stored key and its name is looked up again.
            Case SpdCol.SAGYOKBN
                '作業区分
                sagyokbn = sagyokbn + 50100000

                ' The full key is 50100000 plus the typed code; for example, 12 becomes 50100012,
                ' the same value ProcessSave stores as "501" & "00012".
                sagyokbn = sagyokbn + CInt(MyUtility.clsUtil.nz(Me.spdSheet.Cells(e.Row, SpdCol.SAGYOKBN).Value, 0))
                ' A code of 0 clears the name without looking it up.
                If CInt(MyUtility.clsUtil.nz(Me.spdSheet.Cells(e.Row, SpdCol.SAGYOKBN).Value, 0)) = 0 Then
                    Me.spdSheet.Cells(e.Row, SpdCol.SAGYOKBNNAME).Value = String.Empty
                Else
                    ' The full key is passed to the name-master lookup with an empty second
                    ' argument, and the result is shown as the work-category name.
                    Me.spdSheet.Cells(e.Row, SpdCol.SAGYOKBNNAME).Value = MySqlDB.SqlGet.名称マスタ区分名称(sagyokbn, "")
                End If

            Case SpdCol.KAKOKBN
                Dim name As String = ""

                ' Normalises the typed text to a plain integer, so "01" is written back into the
                ' cell as "1".
                name = CInt(MyUtility.clsUtil.nz(Me.spdSheet.Cells(e.Row, SpdCol.KAKOKBN).Text, 0)).ToString
                Me.spdSheet.Cells(e.Row, SpdCol.KAKOKBN).Text = name.ToString

                ' Gives 0 the label 加工 and 1 the label 印刷; any other number clears the label.
                Select Case CInt(MyUtility.clsUtil.nz(name, 0))
                    Case 0 '加工 
                        Me.spdSheet.Cells(e.Row, SpdCol.KAKOKBNNAME).Text = "加工"

                    Case 1 '印刷
                        Me.spdSheet.Cells(e.Row, SpdCol.KAKOKBNNAME).Text = "印刷"

                    Case Else
                        Me.spdSheet.Cells(e.Row, SpdCol.KAKOKBNNAME).Text = String.Empty

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' 前ページボタン押下処理
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function BackPageClick() As Boolean
        Try
            ' Page moves are not used on this form. ProcessMovePage always returns True.
            Return ProcessMovePage(BaseForm.PageMoveType.BackPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        ' Reached only when an exception was caught and reported, so the caller still gets True
        ' after an error.
        Return True
    End Function

    ''' <summary>
    ''' 次ページボタン押下処理
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function NextPageClick() As Boolean
        Try
            Return ProcessMovePage(BaseForm.PageMoveType.NextPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True
    End Function

    ''' <summary>
    ''' 保存ボタン押下処理
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function SaveClick() As Boolean
        ' Steps run in this order: validate, confirm, save, then clear and reload the grid. A
        ' False from any step stops the rest.
        Try

            '入力チェック
            If IsSavable() = False Then
                Return False
            End If

            '確認メッセージ()
            Dim ret As DialogResult
            ' The user must confirm before anything is written to the database.
            ret = MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Save)

            'イエスの場合、保存処理を行う
            If ret = Windows.Forms.DialogResult.Yes Then
                '保存処理
                If ProcessSave() = False Then
                    ' On a failed save the grid is not reloaded, so the user's edits stay on
                    ' screen.
                    Return False
                End If
                '画面クリア処理
                ProcessCancel()
            Else
                ' Choosing No leaves the grid unchanged and reports False.
                Return False
            End If

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True
    End Function


    ''' <summary>
    ''' 削除ボタン押下処理
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function DeleteClick() As Boolean
        Try
            '入力チェック
            If IsDeletable() = False Then
                Return False
            End If

            '確認メッセージ()
            Dim ret As DialogResult
            ' IsDeletable and ProcessDelete both return True, so confirming a delete changes
            ' nothing in the database.
            ret = MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Delete)

            'イエスの場合、削除処理を行う
            If ret = Windows.Forms.DialogResult.Yes Then
                '削除処理
                Return ProcessDelete()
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
    ''' 印刷ボタン押下処理
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PrintClick() As Boolean

        Try

            '入力チェック
            If IsPrintable() = False Then
                Return False
            End If

            ' Printing here only validates and reactivates the form; ProcessPrint is not called.
            Me.Activate()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True
    End Function

    ''' <summary>
    ''' キャンセルボタン押下処理
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function CancelClick() As Boolean
        Try
            ' The second button is the default, so pressing Enter does not discard edits by
            ' accident.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Return ProcessCancel()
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
    ''' 閉じるボタン押下処理
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        Try
            ' After confirmation, ProcessClose switches to the main menu form.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return ProcessClose()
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
    ''' 表示処理を行う
    ''' </summary>
    ''' <returns>TRUE：成功、FALSE：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function Display() As Boolean

        ' IsDisplay always passes, so this always goes on to reload the grid from the database.
        Try
            '検証処理
            If IsDisplay() = False Then
                Return False
            End If

            '表示処理実行
            Return ProcessDisplay()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True
    End Function

#End Region

#Region "メイン処理"

    ''' <summary>
    ''' 表示処理
    ''' </summary>
    ''' <returns>TRUE：成功 False：失敗</returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDisplay() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>TRUE：入力OK FALSE：入力NG</returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsSavable() As Boolean

        ' Collects each non-blank row's code text so that a repeated code is caught in a later
        ' row.
        Dim lst As List(Of String) = New List(Of String)

        ' Puts focus on the grid's first cell before the rows are read.
        Me.SetFocus(Me.spdList, 0, 0)


        ' Checks rows top to bottom and stops at the first error. That cell is made active so the
        ' user lands on it.
        For i As Integer = 0 To Me.spdSheet.RowCount - 1
            Dim code As String = Me.spdSheet.Cells(i, SpdCol.CODE).Text
            Dim name As String = Me.spdSheet.Cells(i, SpdCol.NAME).Text
            Dim kakokbn As String = CInt(MyUtility.clsUtil.nz(Me.spdSheet.Cells(i, SpdCol.KAKOKBN).Text, 0)).ToString
            ' Rows with both code and name empty are skipped, just as ProcessSave skips them.
            If code.Length = 0 And name.Length = 0 Then
                Continue For
            End If
            ' Refreshes the type label from the type cell, matching the LeaveCell rule for 0 and
            ' 1. The check after the name checks then reads this refreshed label.
            Select Case CInt(MyUtility.clsUtil.nz(kakokbn, 0))
                Case 0 '加工 
                    Me.spdSheet.Cells(i, SpdCol.KAKOKBNNAME).Text = "加工"

                Case 1 '印刷
                    Me.spdSheet.Cells(i, SpdCol.KAKOKBNNAME).Text = "印刷"

                Case Else
                    Me.spdSheet.Cells(i, SpdCol.KAKOKBNNAME).Text = String.Empty

            End Select

            ' A code needs a name, and a name needs a code.
            If code.Length > 0 AndAlso name.Length = 0 Then
                MyMessage.MessageManager.ErrorMsg("名称が入力されていません。")
                Me.spdSheet.SetActiveCell(i, SpdCol.NAME)
                Return False
            End If
            If name.Length > 0 AndAlso code.Length = 0 Then
                MyMessage.MessageManager.ErrorMsg("コードが入力されていません。")
                Me.spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            End If
            If Me.spdSheet.Cells(i, SpdCol.KAKOKBNNAME).Text.Length > 0 AndAlso code.Length = 0 Then
                MyMessage.MessageManager.ErrorMsg("コードが入力されていません。")
                Me.spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            End If

            ' The limit is 50 by MyUtility.Str.GetByteCount, not 50 characters, so text with
            ' multi-byte characters reaches it sooner.
            If MyUtility.Str.GetByteCount(name) > 50 Then
                MyMessage.MessageManager.ErrorMsg("名称の入力文字数が制限を超えています。")
                Me.spdSheet.SetActiveCell(i, SpdCol.NAME)
                Return False
            End If

            ' Codes are compared as the cell text, and the first row with a given code is the one
            ' kept in the list.
            If lst.Contains(code) Then
                MyMessage.MessageManager.ErrorMsg("コードが重複しています。")
                Me.spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            Else
                lst.Add(code)
            End If
        Next

        Return True

    End Function

    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function


    Protected Overrides Function IsPrintable() As Boolean
        Return True
    End Function

    Protected Overrides Function ProcessDisplay() As Boolean
        ' This row count is replaced below, either by DEFAULT_ROWS or by the number of records
        ' loaded.
        Me.spdSheet.RowCount = 20


        Dim strSQL As New Text.StringBuilder


        ' Reads only records whose deletion flag is 0 or null, ordered by code. The LEFT JOIN
        ' keeps records with no matching name-master entry and gives them an empty work-category
        ' name.
        With strSQL
            .Length = 0
            .Append(" SELECT ")
            .Append("     M.削除区分")
            .Append("    ,M.更新端末")
            .Append("    ,M.更新日時")
            .Append("    ,M.加工印刷コード")
            .Append("    ,M.加工印刷名称")
            .Append("    ,M.作業区分")
            .Append("    ,M.加工印刷区分")
            .Append("    ,COALESCE(A.区分名称,'')     AS 作業区分名")
            .Append(" FROM ")
            .Append("    M_KAKO M")
            .Append("       LEFT JOIN M_MEISYO A ON M.作業区分 = A.区分ＩＤコード")
            .Append(" WHERE 1 = 1 ")
            .Append(" AND   COALESCE(M.削除区分,0) = " & 0.ToString())
            .Append(" ORDER BY ")
            .Append("     M.加工印刷コード")
        End With

        ' The query result decides the sheet size and fills it row by row.
        Dim dtToLoad As DataTable = MySQLDB.SqlDB.SqlSelect(strSQL.ToString())


        '明細データが見つからなかったとき
        If dtToLoad.Rows.Count = 0 Then
            ' An empty table still gets 30 blank rows for entry.
            Me.spdSheet.RowCount = DEFAULT_ROWS
            Me.SetFocus(Me.spdList, 0, 0)

            Return True
        End If

        With Me.spdList

            .SuspendLayout()

            With Me.spdSheet
                ' The sheet has at least 30 rows: 12 records give 30 rows (18 blank), 45 records
                ' give 45 rows.
                If dtToLoad.Rows.Count > DEFAULT_ROWS Then
                    .RowCount = dtToLoad.Rows.Count
                Else
                    .RowCount = DEFAULT_ROWS
                End If


                Dim index2 As Integer
                For i As Integer = 0 To dtToLoad.Rows.Count - 1

                    ' Code and type are written as integers taken from the record; the type label
                    ' is then chosen with the same 0/1 rule used elsewhere.
                    .Cells(i, SpdCol.CODE).Value = CInt(MyUtility.clsUtil.nz(dtToLoad.Rows(i).Item("加工印刷コード"), 0))

                    .Cells(i, SpdCol.NAME).Value = ((MyUtility.clsUtil.nz(dtToLoad.Rows(i).Item("加工印刷名称"), ""))).ToString


                    .Cells(i, SpdCol.KAKOKBN).Value = CInt(MyUtility.clsUtil.nz(dtToLoad.Rows(i).Item("加工印刷区分"), 0))

                    Select Case CInt(MyUtility.clsUtil.nz(dtToLoad.Rows(i).Item("加工印刷区分"), 0))
                        Case 0 '加工 
                            .Cells(i, SpdCol.KAKOKBNNAME).Value = "加工"
                        Case 1 '印刷
                            .Cells(i, SpdCol.KAKOKBNNAME).Value = "印刷"
                        Case Else
                            .Cells(i, SpdCol.KAKOKBNNAME).Value = String.Empty

                    End Select
                    ' Converts the stored full work-category key back to the short code shown in
                    ' the grid.
                    index2 = CInt(MyUtility.clsUtil.nz(dtToLoad.Rows(i).Item("作業区分"), 0))
                    ' Pads to 8 digits and keeps the last five. For example, 50100012 gives
                    ' "00012" and then "12", and 0 gives "00000000" and then "0".
                    .Cells(i, SpdCol.SAGYOKBN).Value = CInt((index2.ToString.PadLeft(8, "0"c)).Substring(3, 5)).ToString()
                    .Cells(i, SpdCol.SAGYOKBNNAME).Value = (MyUtility.clsUtil.nz(dtToLoad.Rows(i).Item("作業区分名"), "")).ToString


                Next

                ' Makes the first cell active once all rows are filled.
                .SetActiveCell(0, 0)

            End With

            ' Layout was suspended while the rows were filled and is resumed here.
            .ResumeLayout()
        End With

        Me.SetFocus(Me.spdList, 0, 0)

        Return True
    End Function

    Protected Overrides Function ProcessMovePage(ByVal move As BaseForm.PageMoveType) As Boolean

        Return True
    End Function


    Protected Overrides Function ProcessSave() As Boolean

        Dim sqlCmn As MySQLDB.SqlserCommand

        sqlCmn = MySQLDB.SqlDB.GetCommand
        ' Every existing row is deleted first, so any grid row left out of the inserts below
        ' disappears from the table. The delete and all inserts are sent together by the single
        ' Execute call further down.
        sqlCmn.AddQuery("DELETE FROM M_KAKO")

        ' Reads every grid row, including the blank rows added for entry, which the check below
        ' skips.
        For index As Integer = 0 To Me.spdSheet.RowCount - 1

            Dim code As String = Me.spdSheet.Cells(index, SpdCol.CODE).Text
            Dim name As String = Me.spdSheet.Cells(index, SpdCol.NAME).Text
            Dim kakoprint As String = CInt(MyUtility.clsUtil.nz(Me.spdSheet.Cells(index, SpdCol.KAKOKBN).Text, 0)).ToString
            ' Builds the stored work category as "501" and the code padded to five digits: 12
            ' becomes "50100012", and an empty cell becomes "50100000".
            Dim sagyouKubunn As String = 501L & CInt(MyUtility.clsUtil.nz(Me.spdSheet.Cells(index, SpdCol.SAGYOKBN).Text, 0)).ToString.PadLeft(5, "0"c)

            ' Rows with no code and no name are not inserted; IsSavable has already rejected rows
            ' with only one of the two.
            If code.Length = 0 And name.Length = 0 Then
                Continue For
            End If

            Dim strSQL As New Text.StringBuilder

            strSQL.Append(" INSERT INTO M_KAKO (")
            strSQL.Append("    削除区分")
            strSQL.Append("  , 更新端末")
            strSQL.Append("  , 更新日時")
            strSQL.Append("  , 加工印刷コード")
            strSQL.Append("  , 加工印刷名称")
            strSQL.Append("  , 作業区分")
            strSQL.Append("  , 加工印刷区分")
            strSQL.Append(" ) VALUES (")
            strSQL.Append("   " & 0.ToString) '削除区分
            strSQL.Append(" ,'" & MyUtility.Str.IwantDbString(Me.UserInfo.SvMyName) & "'")
            ' The update time is stored as a 14-digit local timestamp string, and the terminal
            ' column gets the current user's name.
            strSQL.Append(" ,'" & Now.ToString("yyyyMMddHHmmss") & "'")
            ' The code is inserted as an integer, so leading zeros typed in the grid are not kept.
            strSQL.Append(" ," & CInt(MyUtility.clsUtil.nz(code, 0)).ToString)
            strSQL.Append(" ,'" & MyUtility.Str.IwantDbString(name) & "'")
            ' The work category and the type are inserted as numbers, without quotes.
            strSQL.Append(" ," & sagyouKubunn.ToString)
            strSQL.Append(" ," & kakoprint.ToString)
            strSQL.Append(" )")

            sqlCmn.AddQuery(strSQL.ToString)

        Next

        ' If the batch does not report OK, the lock message is shown and False is returned, so
        ' SaveClick skips the reload.
        If sqlCmn.Execute <> MySQLDB.SqlDB.SqlStatus.OK Then
            MyMessage.MessageManager.LockMsg()
            Return False
        End If

        '更新完了メッセージ
        MyMessage.MessageManager.CustomMsg("登録しました。" & Environment.NewLine & "再読込みします。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk, MessageBoxDefaultButton.Button1)

        ' After the success message, SaveClick calls ProcessCancel, which reloads the saved data
        ' from the database.
        Return True

    End Function


    Protected Overrides Function ProcessDelete() As Boolean
        Return True
    End Function


    Protected Overrides Function ProcessPrint() As Boolean
        Return True
    End Function

    Protected Overrides Function ProcessCancel() As Boolean

        ' Clears every row so that no old edits are mixed with the reloaded data.
        Me.spdList.ActiveSheet.RowCount = 0
        ' CallDisplay is the base-form path to Display, which reloads the records.
        Call CallDisplay()
        Me.spdList.ActiveSheet.SetActiveCell(0, 0)
        ' Gives the active row the input-focus colour again, as Form_Shown does after the first
        ' load.
        Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).BackColor = Me.ColorInfo.InputFocusColor
        Me.spdList.Focus()
    End Function

    Protected Overrides Function ProcessClose() As Boolean

        'フォームを閉じてメニュー画面に戻る
        My.Forms.frmMainMenu.Activate()
        ' The form is not closed here. The main menu is brought to the front and True is returned.
        Return True
    End Function


#End Region

End Class
