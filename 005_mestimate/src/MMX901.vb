' This form edits the whole M_KAMI table in one Spread grid, one row per record with the columns
' of SpdCol. Loading goes through ProcessCancel, which empties the sheet and calls CallDisplay;
' ProcessDisplay then fills the sheet from MySqlDB.SqlGet.紙マスタ. The add-row and delete-row buttons
' change only the grid. Nothing reaches the database until save, which runs IsSavable and then
' ProcessSave. ProcessSave sends one command that deletes every row and inserts each non-blank
' grid row, and after a successful save ProcessCancel reloads the grid from the table.
Imports System.Text
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports CommonForm
Imports MyUtility
Imports MyUtility.clsUtil
Imports MySqlDB

Public Class MMX901
    Inherits MasterForm
    ''' <summary>
    ''' Minimum number of sheet rows after loading, so blank rows are always available for typing;
    ''' for example, 12 loaded records give 30 rows and 45 records give 45 rows.
    ''' </summary>
    Private Const DEFAULT_ROWS As Integer = 30

#Region "列挙型"
    ''' <summary>
    ''' Members are used directly as sheet column indexes, so their order must match the grid's
    ''' columns; TANKAKBNNAME is filled from TANKAKBN and is never written to the table.
    ''' </summary>
    Enum SpdCol
        CODE
        NAME
        TANKAKBN
        TANKAKBNNAME
        TANKA
    End Enum

#End Region

#Region "イベント"
    ''' <summary>
    ''' コントロール初期処理
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Function key visibility is set before the controls, then ProcessCancel loads the data,
        ' and only then are enabled states applied; any exception in this chain is shown as a
        ' message rather than stopping the form.
        Try
            SetFuncKeyProperty()
            InitializeControl()
            ProcessCancel()
            ChangeFuncKeyEnabled()
            InitializeForm()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォーム表示時処理
    ''' </summary>
    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Highlights whichever row is active after loading, then puts the cursor on the top-left
        ' cell and gives the grid keyboard focus.
        Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).BackColor = ColorInfo.InputFocusColor
        Me.spdSheet.SetActiveCell(0, 0)
        Me.spdList.Focus()
    End Sub
    ''' <summary>
    ''' 行追加ボタンクリック
    ''' </summary>
    Private Sub btnAddRow_Click(sender As Object, e As EventArgs) Handles btn_AddRow.Click, ExCustomButton1.Click
        ' Inserts one empty row directly below the active row and moves the cursor to it; the
        ' table is untouched until save.
        Me.spdSheet.AddRows(Me.spdSheet.ActiveRowIndex + 1, 1)
        Me.spdSheet.SetActiveCell(Me.spdSheet.ActiveRowIndex + 1, 0)
        Me.spdList.Focus()
    End Sub

    ''' <summary>
    ''' 行削除ボタンクリック
    ''' </summary>
    Private Sub btnDeleteRow_Click(sender As Object, e As EventArgs) Handles btn_DeleteRow.Click
        ' At least one row is always kept, so the sheet never becomes empty; the removed row
        ' disappears from the table only when the next save rewrites it.
        If Me.spdSheet.RowCount > 1 Then
            Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).Remove()
        End If
        Me.spdList.Focus()
    End Sub

    ''' <summary>
    ''' When the cursor leaves a TANKAKBN cell, the text passes through nz and CInt and is written
    ''' back, so "007" becomes "7"; the TANKAKBNNAME cell in the same row is then refreshed from
    ''' that number.
    ''' </summary>
    Private Sub spdList_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles spdList.LeaveCell
        Dim tmpTankaKbnName As String
        Select Case e.Column
            Case SpdCol.TANKAKBN
                tmpTankaKbnName = CInt(nz(Me.spdSheet.Cells(e.Row, SpdCol.TANKAKBN).Text, 0)).ToString
                Me.spdSheet.Cells(e.Row, SpdCol.TANKAKBN).Text = tmpTankaKbnName.ToString
                Me.spdSheet.Cells(e.Row, SpdCol.TANKAKBNNAME).Text = clsUtil.GetTankaKbnName(CInt(nz(tmpTankaKbnName, 0)))
        End Select
    End Sub

#End Region

#Region "標準のFunctionKey処理"
    ''' <summary>
    ''' 6.戻る
    ''' </summary>
    Protected Overrides Function BackPageClick() As Boolean
        Try
            ' ProcessMovePage does nothing here and returns True, so the back and next keys have
            ' no effect on the grid.
            Return ProcessMovePage(PageMoveType.BackPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' 7.次へ
    ''' </summary>
    Protected Overrides Function NextPageClick() As Boolean
        Try
            Return ProcessMovePage(PageMoveType.NextPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' 8.保存
    ''' </summary>
    Protected Overrides Function SaveClick() As Boolean
        Try
            ' Save returns False when validation fails, when the user declines, or when
            ' ProcessSave fails; in each of these cases the grid keeps its edits, and only a
            ' successful save reloads it through ProcessCancel.
            If IsSavable() = False Then
                Return False
            End If
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Save) = Windows.Forms.DialogResult.Yes Then
                If ProcessSave() = False Then
                    Return False
                End If
                ProcessCancel()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function
    ''' <summary>
    ''' 9.削除
    ''' </summary>
    Protected Overrides Function DeleteClick() As Boolean
        Try
            If IsDeletable() = False Then
                Return False
            End If
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Delete) = Windows.Forms.DialogResult.Yes Then
                ' ProcessDelete performs no work and returns True, so a confirmed delete leaves
                ' the table unchanged.
                Return ProcessDelete()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 11.印刷
    ''' </summary>
    Protected Overrides Function PrintClick() As Boolean
        Try
            If IsPrintable() = False Then
                Return False
            End If
            ' IsPrintable always returns True, and this method only reactivates the form;
            ' ProcessPrint is not called from here.
            Me.Activate()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 12.取消
    ''' </summary>
    Protected Overrides Function CancelClick() As Boolean
        Try
            ' The second button is the default, so pressing Enter at the prompt does not discard
            ' the edits.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Return ProcessCancel()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 閉じる
    ''' </summary>
    Protected Overrides Function CloseClick() As Boolean
        Try
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                ' After confirmation ProcessClose brings the main menu form to the front and
                ' returns True.
                Return ProcessClose()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 表示
    ''' </summary>
    Protected Overrides Function Display() As Boolean
        Try
            If IsDisplay() = False Then
                Return False
            End If
            Return ProcessDisplay()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

#End Region

#Region "標準メソッド"
    Protected Overrides Sub SetFuncKeyProperty()
        FuncBackVisible = True
        FuncNextVisible = True
        FuncSaveVisible = True
        FuncDeleteVisible = True
        FuncViewVisible = True
        FuncPrintVisible = True
        FuncCancelVisible = True
        FuncCloseVisible = True
    End Sub

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    Protected Overrides Sub InitializeControl()
        SetControlFormat()
        SetSpreadSheet()
        SetComboItem()
    End Sub
    ''' <summary>
    ''' コントロールのフォーマットを設定する
    ''' </summary>
    Protected Overrides Sub SetControlFormat()
    End Sub

    ''' <summary>
    ''' スプレッドのシートを設定する
    ''' </summary>
    Protected Overrides Sub SetSpreadSheet()
    End Sub
    ''' <summary>
    ''' コンボボックスのアイテムを設定する
    ''' </summary>
    Protected Overrides Sub SetComboItem()
    End Sub

    ''' <summary>
    ''' ファンクションビュー用の状態設定をする
    ''' </summary>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Both branches set the same values, so save, cancel and close are enabled and every other
        ' function key is disabled, whatever the display status.
        If Me.FormDisplayStatus = DisplayStatus.NotDisplay Then
            FuncBackEnabled = False
            FuncNextEnabled = False
            FuncSaveEnabled = True
            FuncDeleteEnabled = False
            FuncViewEnabled = False
            FuncPrintEnabled = False
            FuncCancelEnabled = True
            FuncCloseEnabled = True
        Else
            FuncBackEnabled = False
            FuncNextEnabled = False
            FuncSaveEnabled = True
            FuncDeleteEnabled = False
            FuncViewEnabled = False
            FuncPrintEnabled = False
            FuncCancelEnabled = True
            FuncCloseEnabled = True
        End If
    End Sub

    ''' <summary>
    ''' 入力チェック関数
    ''' </summary>
    Protected Overrides Function IsDisplay() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 入力チェック関数
    ''' </summary>
    Protected Overrides Function IsSavable() As Boolean
        Dim checkCodeList As New List(Of String)

        Me.SetFocus(spdList, SpdCol.CODE, 0)

        ' Rows whose code and name are both empty are skipped, whatever their TANKAKBN or TANKA
        ' cells hold; this matches the skip rule in ProcessSave. The first failing row stops the
        ' check and receives the cursor.
        For i As Integer = 0 To Me.spdSheet.RowCount - 1
            Dim tmpCode As String = Me.spdSheet.Cells(i, SpdCol.CODE).Text
            Dim tmpName As String = Me.spdSheet.Cells(i, SpdCol.NAME).Text
            Dim tmpTankaKbn As String = CInt(nz(Me.spdSheet.Cells(i, SpdCol.TANKAKBN).Text, 0)).ToString

            If tmpCode.Length = 0 And tmpName.Length = 0 Then
                Continue For
            End If

            ' The TANKAKBNNAME cell is refreshed before the checks, so it always reflects the
            ' current TANKAKBN text.
            Me.spdSheet.Cells(i, SpdCol.TANKAKBNNAME).Text = clsUtil.GetTankaKbnName(CInt(nz(tmpTankaKbn, 0)))

            If tmpCode.Length > 0 AndAlso tmpName.Length = 0 Then
                MyMessage.MessageManager.ErrorMsg("紙名称が入力されていません。")
                Me.spdSheet.SetActiveCell(i, SpdCol.NAME)
                Return False
            End If

            If tmpName.Length > 0 AndAlso tmpCode.Length = 0 Then
                MyMessage.MessageManager.ErrorMsg("紙コードが入力されていません。")
                Me.spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            End If

            If Me.spdSheet.Cells(i, SpdCol.TANKAKBNNAME).Text.Length > 0 AndAlso tmpCode.Length = 0 Then
                MyMessage.MessageManager.ErrorMsg("紙コードが入力されていません。")
                Me.spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            End If

            ' The limit counts bytes as returned by MyUtility.Str.GetByteCount, not characters, so
            ' a name can fail with fewer than 50 characters.
            If MyUtility.Str.GetByteCount(tmpName) > 50 Then
                MyMessage.MessageManager.ErrorMsg("紙名称の入力文字数が制限を超えています。")
                Me.spdSheet.SetActiveCell(i, SpdCol.NAME)
                Return False
            End If

            ' Codes are compared by their exact cell text, and each non-blank row's code is added
            ' to the list that later rows are checked against.
            If checkCodeList.Contains(tmpCode) Then
                MyMessage.MessageManager.ErrorMsg("紙コードが重複しています。")
                Me.spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            Else
                checkCodeList.Add(tmpCode)
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' 入力チェック関数
    ''' </summary>
    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 入力チェック関数
    ''' </summary>
    Protected Overrides Function IsPrintable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 表示処理
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean
        ' This value is replaced below in both the empty and the non-empty case.
        Me.spdSheet.RowCount = 20

        Dim dtData As DataTable

        Dim where As New List(Of String)
        Dim where2 As New List(Of String)
        where2.Add("紙コード")

        ' The first list is empty; the second holds the single column name "紙コード"; every returned
        ' row is loaded into the sheet.
        dtData = MySqlDB.SqlGet.紙マスタ(where, where2)

        ' When no records come back, the sheet is reset to DEFAULT_ROWS blank rows and the method
        ' still counts as successful.
        If dtData.Rows.Count = 0 Then
            Me.spdSheet.RowCount = DEFAULT_ROWS
            SetFocus(spdList, SpdCol.CODE, 0)
            Return True
        End If

        ' Layout is suspended while the cells are filled and resumed afterwards.
        spdList.SuspendLayout()

        With Me.spdSheet
            If dtData.Rows.Count > DEFAULT_ROWS Then
                .RowCount = dtData.Rows.Count
            Else
                .RowCount = DEFAULT_ROWS
            End If
            For ii As Integer = 0 To dtData.Rows.Count - 1

                ' Null database values become 0 for the numeric columns and an empty string for
                ' the name, so a row with missing data still loads.
                .Cells(ii, SpdCol.CODE).Value = CInt(nz(dtData.Rows(ii).Item("紙コード"), 0))
                .Cells(ii, SpdCol.NAME).Value = nz(dtData.Rows(ii).Item("紙名称"), "").ToString
                .Cells(ii, SpdCol.TANKAKBN).Value = CInt(nz(dtData.Rows(ii).Item("単価区分"), 0))
                .Cells(ii, SpdCol.TANKA).Value = CDec(nz(dtData.Rows(ii).Item("紙単価"), 0))

                ' The display name is computed from the same TANKAKBN value rather than read from
                ' the table, so it always agrees with the stored value.
                Me.spdSheet.Cells(ii, SpdCol.TANKAKBNNAME).Text = clsUtil.GetTankaKbnName(CInt(nz(dtData.Rows(ii).Item("単価区分"), 0)))
            Next

            .SetActiveCell(0, 0)
        End With

        spdList.ResumeLayout()
        SetFocus(spdList, SpdCol.CODE, 0)

        Return True
    End Function

    ''' <summary>
    ''' ページ移動処理
    ''' </summary>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 保存処理
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean
        'sql
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        Dim sql As StringBuilder

        'update
        cmd.AddQuery("DELETE FROM M_KAMI")

        ' The command starts with a DELETE of all M_KAMI rows, so the saved table ends up holding
        ' exactly the grid's non-blank rows, and rows removed from the grid are removed from the
        ' table.
        For i As Integer = 0 To Me.spdSheet.RowCount - 1
            Dim tmpCode As String = Me.spdSheet.Cells(i, SpdCol.CODE).Text
            Dim tmpName As String = Me.spdSheet.Cells(i, SpdCol.NAME).Text
            Dim tmpTankaKbn As String = CInt(nz(Me.spdSheet.Cells(i, SpdCol.TANKAKBN).Text, 0)).ToString

            ' Uses the same skip rule as IsSavable, so every row that is inserted has passed
            ' validation.
            If tmpCode.Length = 0 And tmpName.Length = 0 Then
                Continue For
            End If

            sql = New StringBuilder
            sql.Append(" INSERT INTO M_KAMI (")
            sql.Append("    削除区分")
            sql.Append("  , 更新端末")
            sql.Append("  , 更新日時")
            sql.Append("  , 紙コード")
            sql.Append("  , 紙名称")
            sql.Append("  , 単価区分")
            sql.Append("  , 紙単価")
            sql.Append(" ) VALUES (")
            ' Each inserted row gets 0 as its first value, the user's SvMyName with single quotes
            ' doubled as its second, and the current time formatted as yyyyMMddHHmmss as its
            ' third.
            sql.Append("   " & 0.ToString())
            sql.Append(" ,'" & Replace(Me.UserInfo.SvMyName, "'", "''") & "'")
            sql.Append(" ,'" & Now.ToString("yyyyMMddHHmmss") & "'")
            ' CInt throws on code text that is not numeric; the exception happens before Execute,
            ' so no query runs and SaveClick's handler shows the message.
            sql.Append(" ," & CInt(tmpCode).ToString)
            sql.Append(" ,'" & MyUtility.Str.IwantDbString(tmpName) & "'")
            sql.Append(" ," & tmpTankaKbn.ToString)
            ' An empty TANKA cell goes through nz to 0 and is saved as 0.
            sql.Append(" ," & CDec(nz(Me.spdSheet.Cells(i, SpdCol.TANKA).Value, 0)).ToString)
            sql.Append(" )")
            cmd.AddQuery(sql.ToString)
        Next

        ' On a lock the method returns False without the success message. SaveClick then skips
        ' ProcessCancel, so the grid keeps the unsaved edits.
        If cmd.Execute <> SqlDB.SqlStatus.OK Then
            MyMessage.MessageManager.LockMsg()
            Return False
        End If

        ' After the user acknowledges this message, True is returned and SaveClick reloads the
        ' grid through ProcessCancel.
        MyMessage.MessageManager.CustomMsg("登録しました。" & Environment.NewLine & "再読込みします。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Return True
    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    Protected Overrides Function ProcessPrint() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 取消処理
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        ' The sheet is emptied first so that no earlier rows remain, whichever branch
        ' ProcessDisplay takes when CallDisplay runs.
        Me.spdList.ActiveSheet.RowCount = 0
        Call Me.CallDisplay()
        Me.spdList.ActiveSheet.SetActiveCell(0, 0)
        Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).BackColor = ColorInfo.InputFocusColor
        Me.spdList.Focus()
    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Protected Overrides Function ProcessClose() As Boolean
        ' Closing only brings the main menu form to the front.
        My.Forms.frmMainMenu.Activate()
        Return True
    End Function

#End Region

End Class
