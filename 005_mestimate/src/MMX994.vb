Option Explicit On

Imports mestimate.Common
Imports MySqlDB
Imports MyUtility
Imports MyUtility.clsUtil
Imports MyMessage.MessageManager
Imports MySearch
Imports MySearch.SearchManager

Imports System.Data.OleDb
Imports System.Text

Partial Public Class MMX994
    Inherits CommonForm.MasterForm


    ''' <summary>
    ''' Column indexes of the employee grid. Column 4, written as a bare number in SetSpreadSheet
    ''' and Me_SpreadCodeLength, is MENU_CODE. KOSHIN_PCNAME and KOSHIN_DATETIME are hidden at setup
    ''' but are still filled by ProcessDisplay.
    ''' </summary>
    Enum SpdCol As Integer
        CODE = 0
        NAME = 1
        LOGIN_ID = 2
        LOGIN_PASS = 3
        MENU_CODE = 4
        MENU_BTN = 5
        MENU_NAME = 6
        DEL_KBN = 7
        DEL_NAME = 8
        KOSHIN_PCNAME = 9
        KOSHIN_DATETIME = 10
    End Enum

#Region "定数宣言"
    ''' <summary>
    ''' Minimum number of rows ProcessDisplay shows. With 10 records the grid has 25 rows, 15 of
    ''' them blank. With 30 records it grows to 30 rows.
    ''' </summary>
    Const DEFAULT_ROWS As Integer = 25
#End Region


#Region "メンバー宣言"
    ''' <summary>
    ''' Paired option lists: index n of the value list goes with index n of the name list.
    ''' Me_SpreadComboValue clears all three pairs, and Me_SpreadCombo passes them as ItemData and
    ''' Items to combo cell types.
    ''' </summary>
    Dim valueList As New List(Of String)
    Dim nameList As New List(Of String)

    ''' <summary>
    ''' Delete-flag options filled by Me_SpreadComboValue: "0" with label "0:有効" and "9" with label
    ''' "9:削除". They feed the two-line DEL_KBN combos.
    ''' </summary>
    Dim valueList2 As New List(Of String)
    Dim nameList2 As New List(Of String)

    ''' <summary>
    ''' Menu options read from M_MEISYO for category 404. The value is the stored 区分ＩＤコード and the
    ''' label is the zero-padded 区分コード followed by the name.
    ''' </summary>
    Dim valueList3 As New List(Of String)
    Dim nameList3 As New List(Of String)
    ''' <summary>
    ''' Upper bound for the numeric MENU_CODE cells, set by SetSpreadSheet from the configured code
    ''' digit count. It stays 0 when no setting row exists or the digit count is outside 1 to 5,
    ''' which allows only the value 0.
    ''' </summary>
    Private _MenuCodeMaxValue As Integer
#End Region


#Region "フォームイベント処理"
    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender">フォームオブジェクト</param>
    ''' <param name="e">実行イベント</param>
    ''' <remarks>フォームロード時に処理を行う</remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' The order matters. InitializeControl runs SetSpreadSheet, which sets _MenuCodeMaxValue
        ' before any later call builds MENU_CODE cell types from it. ProcessCancel then reloads
        ' the grid, and only after that are password masking and the numeric code type applied to
        ' the final set of rows.
        Try
            ' ファンクションキーのプロパティを設定
            SetFuncKeyProperty()
            ' コントロール初期化
            InitializeControl()
            ' 明細初期化
            ProcessCancel()
            ChangeFuncKeyEnabled()
            ' フォームの初期化
            InitializeForm()
            ' With no argument, masking follows the current caption of btnPassWord, so the grid
            ' matches what the button says.
            Me_SpreadPassWord()
            ' Covers every row currently in the grid. If the grid has zero rows, the range 0 to -1
            ' runs no iterations.
            Me_SpreadCodeLength(0, spdSheet.RowCount - 1)
        Catch ex As Exception
            ' Any failure during load is reported through ExceptionMsg and the form still opens.
            ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' フォームを表示した直後に発生します。
    ''' </summary>
    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Colours the row that is active before the cursor moves, then places the cursor on the
        ' top-left cell and gives the grid focus.
        spdSheet.Rows(spdSheet.ActiveRowIndex).BackColor = ColorInfo.InputFocusColor
        spdSheet.SetActiveCell(0, 0)
        spdList.Focus()
    End Sub

    ''' <summary>
    ''' ファンクションキーのプロパティを設定
    ''' </summary>
    ''' <remarks>継承先でオーバーライドしてプロパティ設定処理を実装する</remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        ' Shows all eight function keys. Whether each is enabled is decided separately in
        ' ChangeFuncKeyEnabled.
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
    ''' コントロール初期化
    ''' </summary>
    Protected Overrides Sub InitializeControl()
        ' 入力コントロールフォーマット設定
        SetControlFormat()
        ' スプレッド初期化
        SetSpreadSheet()
        ' コンボアイテム設定
        SetComboItem()
    End Sub

    ''' <summary>
    ''' 入力コントロールフォーマット設定
    ''' </summary>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>
    ''' スプレッド初期化
    ''' </summary>
    Protected Overrides Sub SetSpreadSheet()
        ' Reads the code digit count for category 404 from the setting master and turns it into
        ' the largest allowed menu code: n digits give 10^n - 1. For example, 3 digits give 999.
        ' That bound is applied to every existing MENU_CODE cell.
        Dim dt As DataTable

        Dim kensakuWehre As New List(Of String)
        Dim kensakuOrder As New List(Of String)

        kensakuWehre.Clear()
        kensakuOrder.Clear()

        ' Reset first so that a missing or out-of-range setting leaves the bound at 0 rather than
        ' an earlier value.
        _MenuCodeMaxValue = 0

        kensakuWehre.Add("区分ＩＤ = " & 404)
        dt = SqlGet.名称設定マスタ(kensakuWehre, kensakuOrder)
        ' Any nonzero row count converts to True. Only the first returned row is read.
        If dt.Rows.Count Then
            ' A null digit count becomes 0 through nz. Like any value other than 1 to 5, it
            ' matches no Case, so the bound stays 0.
            Select Case CInt(nz(dt.Rows(0)("コード桁数"), 0))
                Case 1
                    _MenuCodeMaxValue = 9
                Case 2
                    _MenuCodeMaxValue = 99
                Case 3
                    _MenuCodeMaxValue = 999
                Case 4
                    _MenuCodeMaxValue = 9999
                Case 5
                    _MenuCodeMaxValue = 99999
            End Select
        End If
        dt.Clear()


        Dim cellType1 As New FarPoint.Win.Spread.CellType.NumberCellType
        ' One cell type instance is shared by all rows and accepts whole numbers from 0 to
        ' _MenuCodeMaxValue. With a bound of 99, an entry of 150 is outside the allowed range.
        Dim cellType2 As New FarPoint.Win.Spread.CellType.NumberCellType()
        With cellType2
            .DecimalPlaces = 0
            .MinimumValue = 0
            .MaximumValue = _MenuCodeMaxValue
        End With
        ' Only reaches the rows that exist at this point. Rows added later get the same limits
        ' through Me_SpreadCodeLength.
        For i As Integer = 0 To spdSheet.RowCount - 1
            spdSheet.Cells(i, 4).CellType = cellType2
        Next

        ' Update terminal and timestamp stay hidden. ProcessSave never reads them back; it writes
        ' fresh values instead.
        spdSheet.ColumnHeader.Columns(SpdCol.KOSHIN_PCNAME).Visible = False
        spdSheet.ColumnHeader.Columns(SpdCol.KOSHIN_DATETIME).Visible = False
    End Sub

    ''' <summary>
    ''' コンボアイテム設定
    ''' </summary>
    Protected Overrides Sub SetComboItem()

    End Sub

    ''' <summary>
    ''' ファンクションキーの制御
    ''' </summary>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' Both branches set the same states, so only Save, Cancel and Close are ever enabled,
        ' whatever the display status is.
        If FormDisplayStatus = DisplayStatus.Display Then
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
    ''' パスワード表示ボタン
    ''' </summary>
    Private Sub btnPassWord_Click(sender As Object, e As EventArgs) Handles btnPassWord.Click
        ' The button caption doubles as the mask state. Me_SpreadPassWord with mode 0 compares
        ' against this exact literal, so the captions here and there must stay identical.
        If btnPassWord.Text = "パスワード表示" Then
            ' Mode 1 clears the password character so passwords appear as plain text.
            Me_SpreadPassWord(1)
            btnPassWord.Text = "パスワードを隠す"
            spdList.Focus()
        Else
            ' Mode 2 restores the "*" mask.
            Me_SpreadPassWord(2)
            btnPassWord.Text = "パスワード表示"
            spdList.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Inserts a blank row at the active position and pushes the current row down, so the cursor
    ''' stays on the same index, which is now the new row. The new row then gets the password cell
    ''' type and the menu code limits that other rows already have.
    ''' </summary>
    Private Sub btn_InsRoww_Click(sender As Object, e As EventArgs) Handles btn_InsRow.Click

        Try

            With spdList
                .SuspendLayout()
                With .ActiveSheet
                    .AddRows(.ActiveRowIndex, 1)
                    .SetActiveCell(.ActiveRowIndex, SpdCol.CODE)
                End With
                ' Rebuilds the password cell type for every row, so the inserted row is masked or
                ' unmasked to match the button.
                Me_SpreadPassWord()
                Me_SpreadCodeLength(spdList.ActiveSheet.ActiveRowIndex, spdList.ActiveSheet.ActiveRowIndex)
                .ResumeLayout()
                spdList.Focus()
            End With
        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Removes the active row at once and without confirmation, but never the last remaining row.
    ''' The database changes only when Save rewrites the whole table from the grid.
    ''' </summary>
    Private Sub btnDeleteRow_Click(sender As Object, e As EventArgs) Handles btn_DeleteRow.Click
        If spdSheet.RowCount <= 1 Then
        Else
            spdSheet.Rows(spdSheet.ActiveRowIndex).Remove()
        End If

        spdList.Focus()
    End Sub

    ''' <summary>
    ''' Adds a row directly below the active one and moves the cursor there. For example, with row 3
    ''' active the new row is 4. It then applies the same cell types as btn_InsRoww_Click.
    ''' </summary>
    Private Sub btn_AddRow_Click(sender As Object, e As EventArgs) Handles btn_AddRow.Click
        Try

            With spdList
                .SuspendLayout()
                With .ActiveSheet
                    .AddRows(.ActiveRowIndex + 1, 1)
                    ' Inserting below the active row does not shift it, so ActiveRowIndex still
                    ' points at the old row and +1 reaches the new one.
                    .SetActiveCell(.ActiveRowIndex + 1, SpdCol.CODE)
                End With
                Me_SpreadPassWord()
                ' By now ActiveRowIndex is the new row, so only that row gets the numeric menu
                ' code type.
                Me_SpreadCodeLength(spdList.ActiveSheet.ActiveRowIndex, spdList.ActiveSheet.ActiveRowIndex)
                .ResumeLayout()
                spdList.Focus()
            End With
        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    Private Sub spdList_Advance(sender As Object, e As FarPoint.Win.Spread.AdvanceEventArgs) Handles spdList.Advance
    End Sub

    ''' <summary>
    ''' Only the MENU_BTN column is handled. It opens the name search for category 404 with single
    ''' selection, and on a selection writes the first returned code and name into the same row.
    ''' </summary>
    Private Sub spdList_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdList.ButtonClicked

        Dim frm As SearchManager

        Select Case e.Column

            Case SpdCol.MENU_BTN

                frm = New SearchManager(eSearchType.SearchMeisyo)
                frm.ParamCategory = 404.ToString
                frm.ParamIsMultiple = False
                frm.ParamCondition = String.Empty
                frm.ShowForm()

                ' Brings this form back to the front once ShowForm returns, before the result is
                ' read.
                Call Me.Activate()
                If frm.IsSelect Then
                    spdSheet.Cells(e.Row, SpdCol.MENU_CODE).Value = frm.ReturnValue(0).ToString
                    spdSheet.Cells(e.Row, SpdCol.MENU_NAME).Value = frm.ReturnName(0).ToString
                End If
                ' The cursor returns to the menu code cell whether or not anything was chosen.
                spdSheet.SetActiveCell(e.Row, SpdCol.MENU_CODE)
                spdList.Focus()

        End Select

    End Sub

    ''' <summary>
    ''' Fills dependent cells when the cursor leaves a column. Leaving MENU_CODE looks up the menu
    ''' name; leaving DEL_KBN normalises the delete flag and its label.
    ''' </summary>
    Private Sub spdList_LeaveCell(sender As Object, e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdList.LeaveCell
        Dim iRow As Integer = e.Row
        Dim dt As DataTable
        Dim iDeleteKbn As Integer
        If e.Column = SpdCol.MENU_CODE Then
            Dim kensakuWehre As New List(Of String)
            kensakuWehre.Add("削除区分 = " & DeleteKbn.Enabled)
            kensakuWehre.Add("区分ＩＤ = " & 404.ToString)
            ' An empty menu code cell is looked up as code 0. Only entries whose delete flag is
            ' DeleteKbn.Enabled are searched.
            kensakuWehre.Add("区分コード = " & CInt(MyUtility.clsUtil.nz(spdSheet.Cells(e.Row, SpdCol.MENU_CODE).Value, 0)).ToString)
            dt = SqlGet.名称マスタ(kensakuWehre, Nothing)
            If dt.Rows.Count Then
                spdSheet.Cells(e.Row, SpdCol.MENU_NAME).Value = MyUtility.clsUtil.nz(dt.Rows(0)("区分名称"), "").ToString
            Else
                ' No match clears the name, so a stale name never stays beside a changed code.
                spdSheet.Cells(e.Row, SpdCol.MENU_NAME).Value = String.Empty
            End If
        End If

        If e.Column = SpdCol.DEL_KBN Then
            ' An empty cell is treated as DeleteKbn.Enabled.
            iDeleteKbn = MyUtility.clsUtil.nz(spdSheet.Cells(e.Row, SpdCol.DEL_KBN).Value, DeleteKbn.Enabled)
            If iDeleteKbn = DeleteKbn.Disabled Then
                spdSheet.Cells(e.Row, SpdCol.DEL_NAME).Value = "削除"
            Else
                ' Any value other than DeleteKbn.Disabled, for example 5, is overwritten with
                ' DeleteKbn.Enabled and labelled 有効.
                spdSheet.Cells(e.Row, SpdCol.DEL_KBN).Value = DeleteKbn.Enabled.ToString
                spdSheet.Cells(e.Row, SpdCol.DEL_NAME).Value = "有効"

            End If
        End If

    End Sub

#End Region

#Region "仮想関数処理"
    ''' <summary>
    ''' 前の伝票を表示する関数です。
    ''' </summary>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function BackPageClick() As Boolean
        ' Passes the request to ProcessMovePage, which returns True here without moving. If an
        ' exception occurs, it is reported and True is returned.
        Try

            Return ProcessMovePage(PageMoveType.BackPage)

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 次の伝票を表示する関数です。
    ''' </summary>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function NextPageClick() As Boolean

        Try

            Return ProcessMovePage(PageMoveType.NextPage)

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True

    End Function

    ''' <summary>
    ''' 伝票の登録を行う関数です。
    ''' </summary>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function SaveClick() As Boolean
        ' Runs in order: validation, confirmation, then ProcessSave. Returns False when validation
        ' fails, the user declines, or the save fails. After a reported exception it reaches the
        ' final Return True.
        Try

            If Me.IsSavable = False Then
                Return False
            End If

            If ComfirmeMsg(MsgType.Save) = DialogResult.Yes Then
                If ProcessSave() = False Then
                    Return False
                End If

            Else
                Return False

            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 伝票を削除する関数です。
    ''' </summary>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function DeleteClick() As Boolean
        ' IsDeletable and ProcessDelete both return True here, so confirming the prompt yields
        ' True without changing any data.
        Try

            If Not Me.IsDeletable Then
                Return False
            End If

            If ComfirmeMsg(MsgType.Delete) = Windows.Forms.DialogResult.Yes Then
                Return ProcessDelete()

            Else
                Return False

            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 伝票を印刷する関数です。
    ''' </summary>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function PrintClick() As Boolean
        ' The Try block holds no statements, so printing always returns True.
        Try

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 入力中の処理をキャンセルする関数です。
    ''' </summary>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function CancelClick() As Boolean
        Try

            ' Button2 is the default button, so pressing Enter on the prompt does not discard the
            ' edits.
            If ComfirmeMsg(MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Return ProcessCancel()

            Else
                Return False

            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' フォームを閉じる関数です。
    ''' </summary>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function CloseClick() As Boolean
        Try

            ' On Yes, ProcessClose brings the main menu forward.
            If ComfirmeMsg(MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return ProcessClose()

            Else
                Return False

            End If

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 条件に対する伝票を表示する関数です。
    ''' </summary>
    Protected Overrides Function Display() As Boolean
        ' IsDisplay always returns True here, so this goes straight to ProcessDisplay.
        Try

            If Not IsDisplay() Then
                Return False
            End If

            Return ProcessDisplay()

        Catch ex As Exception
            ExceptionMsg(ex)
        Finally
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 画面に表示可能な状態かの判断を行います。
    ''' </summary>
    ''' <returns>画面に表示可能な場合、Trueを返します。</returns>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function IsDisplay() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 画面に入力された値の検証処理を行います。
    ''' </summary>
    ''' <returns>検証OKの場合、Trueを返します。</returns>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function IsSavable() As Boolean
        ' Checks each row in order and stops at the first problem, putting the cursor on the
        ' offending cell. Rows with neither code nor name are skipped here and in ProcessSave, so
        ' blank padding rows never block a save. The checks are: name present, code present, menu
        ' set when a login ID is set, a valid delete flag, and a unique code.
        Dim list As New List(Of String)
        ' Focuses the grid before any error so the SetActiveCell calls below land in a visible
        ' grid.
        SetFocus(spdList, SpdCol.CODE, 0)


        For i As Integer = 0 To spdSheet.RowCount - 1
            Dim iInsCode As String = spdSheet.Cells(i, SpdCol.CODE).Text
            Dim iInsName As String = spdSheet.Cells(i, SpdCol.NAME).Text
            If iInsCode.Length = 0 And iInsName.Length = 0 Then Continue For

            If iInsCode.Length > 0 AndAlso iInsName.Length = 0 Then
                ErrorMsg("名称が入力されていません。")
                spdSheet.SetActiveCell(i, SpdCol.NAME)
                Return False
            End If

            If iInsName.Length > 0 AndAlso iInsCode.Length = 0 Then
                ErrorMsg("コードが入力されていません。")
                spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            End If

            ' A nonzero text length converts to True, so any login ID text triggers the menu
            ' check.
            If MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.LOGIN_ID).Text, "").ToString.Length Then

                ' An empty cell and 0 are both treated as no menu.
                If CInt(MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.MENU_CODE).Value, 0)) = 0 Then
                    ErrorMsg("ログインIDを設定した場合、メニュー種類は必須です。")
                    spdSheet.SetActiveCell(i, SpdCol.MENU_CODE)
                    Return False
                End If
            End If

            ' Accepts 0, which is also what an empty cell becomes, or DeleteKbn.Disabled. Any
            ' other value stops the save.
            If CInt(MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.DEL_KBN).Value, 0)) = 0 Or CInt(MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.DEL_KBN).Value, 0)) = DeleteKbn.Disabled Then
            Else
                ErrorMsg("有効欄の値が不正です。")
                spdSheet.SetActiveCell(i, SpdCol.DEL_KBN)
                Return False
            End If

            ' Compares cell text exactly. For example, code 12 in rows 1 and 4 reports the
            ' duplicate on row 4.
            If list.Contains(iInsCode) Then
                ErrorMsg("コードが重複しています。")
                spdSheet.SetActiveCell(i, SpdCol.CODE)
                Return False
            End If

            list.Add(iInsCode)
        Next

        Return True
    End Function

    ''' <summary>
    ''' 伝票が削除可能なのかどうかを判断します。
    ''' </summary>
    ''' <returns>削除可能な場合、Trueを返します</returns>
    Protected Overrides Function IsDeletable() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 伝票が印刷可能なのかどうかを判断します。
    ''' </summary>
    ''' <returns>印刷可能な場合、Trueを返します</returns>
    Protected Overrides Function IsPrintable() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 画面に対しデータ検索を行い表示します。
    ''' </summary>
    ''' <returns>正常に処理が行えた場合、Trueを返します。</returns>
    ''' <remarks>継承先でオーバーライドして処理を実装してください。</remarks>
    Protected Overrides Function ProcessDisplay() As Boolean

        ' Replaces the grid contents with every M_SYAIN record, sorted by employee code, plus the
        ' menu name from M_MEISYO. The grid is padded to at least DEFAULT_ROWS rows.
        Dim dt As DataTable
        Dim iRow As Integer

        ' Dropping all rows first means no values from an earlier display remain. Password and
        ' numeric code types are applied again after each new row count is set.
        spdSheet.RowCount = 0

        Dim sb As New System.Text.StringBuilder()
        sb.Length = 0
        sb.Append(" SELECT ")
        sb.Append("     M.社員コード ")
        sb.Append("    ,M.社員名称 ")
        sb.Append("    ,M.ログインＩＤ ")
        sb.Append("    ,M.パスワード ")
        sb.Append("    ,M.メニュー種類 ")
        sb.Append("    ,M.削除区分 ")
        sb.Append("    ,M.更新端末 ")
        sb.Append("    ,M.更新日時 ")
        sb.Append("    ,L.区分名称 AS メニュー種類名")
        sb.Append(" FROM M_SYAIN AS M ")
        ' Joins on the full stored value in メニュー種類. The LEFT JOIN keeps employees that have no
        ' matching entry, leaving their menu name null.
        sb.Append("      LEFT JOIN M_MEISYO AS L ON M.メニュー種類 = L.区分ＩＤコード")
        sb.Append(" ORDER BY ")
        sb.Append("     M.社員コード ")
        dt = MySqlDB.SqlDB.SqlSelect(sb.ToString)

        ' With no employees, 25 empty rows are prepared so data can be entered from scratch.
        If dt.Rows.Count = 0 Then
            spdSheet.RowCount = DEFAULT_ROWS
            Me_SpreadPassWord()
            Me_SpreadCodeLength(0, spdSheet.RowCount - 1)
            SetFocus(spdList, SpdCol.CODE, 0)
            Return True
        End If

        With spdList
            .SuspendLayout()
            With spdSheet
                If dt.Rows.Count > DEFAULT_ROWS Then
                    .RowCount = dt.Rows.Count
                Else
                    .RowCount = DEFAULT_ROWS
                End If
                Me_SpreadPassWord()
                Me_SpreadCodeLength(0, spdSheet.RowCount - 1)
                For iRow = 0 To dt.Rows.Count - 1
                    .Cells(iRow, SpdCol.CODE).Value = dt.Rows(iRow)("社員コード")
                    .Cells(iRow, SpdCol.NAME).Text = MyUtility.clsUtil.nz(dt.Rows(iRow)("社員名称"), "").ToString
                    .Cells(iRow, SpdCol.LOGIN_ID).Text = MyUtility.clsUtil.nz(dt.Rows(iRow)("ログインＩＤ"), "").ToString
                    .Cells(iRow, SpdCol.LOGIN_PASS).Text = MyUtility.clsUtil.nz(dt.Rows(iRow)("パスワード"), "").ToString
                    ' Stored as text to match the string item values used by the delete-flag
                    ' combo.
                    .Cells(iRow, SpdCol.DEL_KBN).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(iRow)("削除区分"), 0)).ToString
                    ' Values other than Enabled and Disabled leave the label cell empty.
                    Select Case CInt(MyUtility.clsUtil.nz(dt.Rows(iRow)("削除区分"), 0))
                        Case DeleteKbn.Enabled
                            .Cells(iRow, SpdCol.DEL_NAME).Value = "有効"
                        Case DeleteKbn.Disabled
                            .Cells(iRow, SpdCol.DEL_NAME).Value = "削除"
                    End Select
                    ' The stored value carries a 40400000 offset that is removed for display. For
                    ' example, 40400003 shows as 3. ProcessSave adds the offset back.
                    .Cells(iRow, SpdCol.MENU_CODE).Value = CInt(MyUtility.clsUtil.nz(dt.Rows(iRow)("メニュー種類"), 0)) - 40400000
                    .Cells(iRow, SpdCol.MENU_NAME).Value = dt.Rows(iRow)("メニュー種類名")

                    .Cells(iRow, SpdCol.KOSHIN_PCNAME).Value = dt.Rows(iRow)("更新端末")
                    .Cells(iRow, SpdCol.KOSHIN_DATETIME).Value = dt.Rows(iRow)("更新日時")


                Next

                ' Starts the cursor at the top-left cell after loading.
                .SetActiveCell(0, 0)
            End With

            .ResumeLayout()
        End With

        SetFocus(spdList, SpdCol.CODE, 0)
        Return True

    End Function
#End Region

#Region "画面処理"
    ''' <summary>
    ''' 次の伝票を表示する処理
    ''' </summary>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean
        ' No paging is done on this screen. It returns True.
        Return True
    End Function

    ''' <summary>
    ''' 伝票の登録を行う関数です。
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean
        ' Builds one batch: TRUNCATE first, then one INSERT for each non-blank grid row, all run
        ' by a single Execute. The table ends up holding exactly the grid rows, so rows removed
        ' from the grid are removed from M_SYAIN.
        Dim Sql As SqlserCommand = MySqlDB.SqlDB.GetCommand

        Sql.AddQuery("TRUNCATE TABLE M_SYAIN")

        For i As Integer = 0 To spdSheet.RowCount - 1
            Dim iInsCode As String = spdSheet.Cells(i, SpdCol.CODE).Text
            Dim iInsName As String = spdSheet.Cells(i, SpdCol.NAME).Text
            Dim iInsLoginId As String = MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.LOGIN_ID).Value, "").ToString
            Dim iInsLoginPass As String = MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.LOGIN_PASS).Value, "").ToString
            ' nz returns an Object, which is converted implicitly to Integer here.
            Dim iInsDel As Integer = MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.DEL_KBN).Value, 0)
            ' Reverses the display offset. Menu code 3 is saved as 40400003, and an empty cell is
            ' saved as 40400000.
            Dim iInsMenu As Integer = 40400000 + CInt(MyUtility.clsUtil.nz(spdSheet.Cells(i, SpdCol.MENU_CODE).Value, 0))

            ' The same blank-row rule as IsSavable. Skipped rows are not inserted, so after the
            ' TRUNCATE they no longer exist.
            If iInsCode.Length = 0 And iInsName.Length = 0 Then Continue For

            Dim sb As New System.Text.StringBuilder()
            sb.Append(" INSERT INTO M_SYAIN (")
            sb.Append("    削除区分")
            sb.Append("  , 更新端末")
            sb.Append("  , 更新日時")
            sb.Append("  , 社員コード")
            sb.Append("  , 社員名称")
            sb.Append("  , ログインＩＤ")
            sb.Append("  , パスワード")
            sb.Append("  , メニュー種類")
            sb.Append(" ) VALUES (")
            sb.Append("   " & iInsDel.ToString)
            ' The terminal comes from UserInfo.SvMyName, and the timestamp is a 14-digit
            ' yyyyMMddHHmmss string taken when the row is built.
            sb.Append(" ,'" & UserInfo.SvMyName & "'")
            sb.Append(" ,'" & Now().ToString("yyyyMMddHHmmss") & "'")
            ' The code is written unquoted as a numeric literal, while the text fields pass
            ' through MyUtility.Str.IwantDbString and are quoted.
            sb.Append(" ," & iInsCode)
            sb.Append(" ,'" & MyUtility.Str.IwantDbString(iInsName) & "'")
            sb.Append(" ,'" & MyUtility.Str.IwantDbString(iInsLoginId) & "'")
            sb.Append(" ,'" & MyUtility.Str.IwantDbString(iInsLoginPass) & "'")
            sb.Append(" ," & iInsMenu.ToString)
            sb.Append(" )")
            Sql.AddQuery(sb.ToString)
        Next

        ' Any status other than OK shows LockMsg and returns False. The completion message appears
        ' only after a successful Execute.
        If Sql.Execute <> MySqlDB.SqlDB.SqlStatus.OK Then
            MyMessage.MessageManager.LockMsg()
            Return False
        End If
        CustomMsg("登録しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)

        Return True
    End Function

    ''' <summary>
    ''' 伝票を削除する関数です。
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 伝票を印刷する関数です。
    ''' </summary>
    Protected Overrides Function ProcessPrint() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 入力中の処理をキャンセルする関数です。
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        ' CallDisplay reloads the grid and discards unsaved edits. The first row is then
        ' highlighted and the grid focused, matching Form_Shown.
        CallDisplay()
        spdList.ActiveSheet.SetActiveCell(0, 0)
        spdSheet.Rows(spdSheet.ActiveRowIndex).BackColor = ColorInfo.InputFocusColor
        spdList.Focus()
    End Function

    ''' <summary>
    ''' フォームの終了処理を行う関数です
    ''' </summary>
    Protected Overrides Function ProcessClose() As Boolean
        ' Brings frmMainMenu forward and reports success to CloseClick.
        frmMainMenu.Activate()
        Return True
    End Function

    ''' <summary>
    ''' Rebuilds the three option list pairs. Delete-flag options are fixed. Menu options are the
    ''' enabled category-404 entries from M_MEISYO, ordered by code, with labels padded to the
    ''' configured digit count. For example, 3 digits, code 5 and name X give "005:X".
    ''' </summary>
    Private Sub Me_SpreadComboValue()

        valueList.Clear()
        nameList.Clear()

        valueList2.Clear()
        nameList2.Clear()

        valueList3.Clear()
        nameList3.Clear()

        Dim dt As DataTable
        Dim sb As New System.Text.StringBuilder

        valueList2.Add("0")
        nameList2.Add("0:有効")
        valueList2.Add("9")
        nameList2.Add("9:削除")


        sb.Length = 0
        sb.Append(" SELECT")
        sb.Append("      A.区分ＩＤコード")
        sb.Append("     ,A.区分コード")
        sb.Append("     ,A.区分名称")
        sb.Append("     ,B.コード桁数")
        sb.Append("     ,B.名称桁数")
        sb.Append(" FROM")
        sb.Append("     M_MEISYO A")
        sb.Append("          LEFT JOIN M_SETTING B ON A.区分ＩＤ = B.区分ＩＤ")
        sb.Append(" WHERE 1 = 1")
        sb.Append(" AND   A.削除区分 = " & DeleteKbn.Enabled)
        sb.Append(" AND   A.区分ＩＤ = " & 404)
        sb.Append(" ORDER BY ")
        sb.Append("    区分コード ")
        dt = MySqlDB.SqlDB.SqlSelect(sb.ToString)

        If dt.Rows.Count > 0 Then
            ' All rows share category 404, so the joined digit count from the first row applies to
            ' every label. A digit count of 0 leaves codes unpadded.
            Dim dataLength As Integer = nz(dt.Rows(0)("コード桁数"), 0)
            For iRow As Integer = 0 To dt.Rows.Count - 1
                ' The item value is the full 区分ＩＤコード. This differs from the numeric MENU_CODE
                ' cells, which hold the short code without the offset.
                valueList3.Add(nz(dt.Rows(iRow)("区分ＩＤコード"), 0).ToString)
                nameList3.Add((nz(dt.Rows(iRow)("区分コード"), 0)).ToString.PadLeft(dataLength, "0"c) & ":" & nz(dt.Rows(iRow)("区分名称"), "").ToString)
            Next
        End If

    End Sub

    ''' <summary>
    ''' A negative targetRow gives every row new DEL_KBN and MENU_CODE combos; otherwise only that
    ''' row gets them. ToArray copies the lists at call time, so Me_SpreadComboValue must run first
    ''' for the current options to appear.
    ''' </summary>
    Private Sub Me_SpreadCombo(Optional targetRow As Integer = -1)
        Dim Combo As FarPoint.Win.Spread.CellType.ComboBoxCellType


        If targetRow < 0 Then

            For iRow As Integer = 0 To spdSheet.RowCount - 1
                Combo = New FarPoint.Win.Spread.CellType.ComboBoxCellType
                With Combo
                    .AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
                    .AutoSearch = FarPoint.Win.AutoSearch.None
                    .ButtonAlign = FarPoint.Win.ButtonAlign.Right
                    .EditorValue = FarPoint.Win.Spread.CellType.EditorValue.ItemData
                    ' Two visible lines match the two delete-flag options.
                    .MaxDrop = 2
                    .ItemData = valueList2.ToArray
                    .Items = nameList2.ToArray
                End With
                spdSheet.Cells.Get(iRow, SpdCol.DEL_KBN).CellType = Combo
            Next

            For iRow As Integer = 0 To spdSheet.RowCount - 1
                Combo = New FarPoint.Win.Spread.CellType.ComboBoxCellType
                With Combo
                    .AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
                    .AutoSearch = FarPoint.Win.AutoSearch.None
                    .ButtonAlign = FarPoint.Win.ButtonAlign.Right
                    .EditorValue = FarPoint.Win.Spread.CellType.EditorValue.ItemData
                    .MaxDrop = 10
                    .ItemData = valueList3.ToArray
                    .Items = nameList3.ToArray
                End With
                spdSheet.Cells.Get(iRow, SpdCol.MENU_CODE).CellType = Combo
            Next
        Else

            Combo = New FarPoint.Win.Spread.CellType.ComboBoxCellType
            With Combo
                .AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
                .AutoSearch = FarPoint.Win.AutoSearch.None
                .ButtonAlign = FarPoint.Win.ButtonAlign.Right
                .EditorValue = FarPoint.Win.Spread.CellType.EditorValue.ItemData
                .MaxDrop = 15
                .ItemData = valueList.ToArray
                .Items = nameList.ToArray
            End With

            Combo = New FarPoint.Win.Spread.CellType.ComboBoxCellType
            With Combo
                .AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
                .AutoSearch = FarPoint.Win.AutoSearch.None
                .ButtonAlign = FarPoint.Win.ButtonAlign.Right
                .EditorValue = FarPoint.Win.Spread.CellType.EditorValue.ItemData
                .MaxDrop = 2
                .ItemData = valueList2.ToArray
                .Items = nameList2.ToArray
            End With
            spdSheet.Cells.Get(targetRow, SpdCol.DEL_KBN).CellType = Combo

            Combo = New FarPoint.Win.Spread.CellType.ComboBoxCellType
            With Combo
                .AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
                .AutoSearch = FarPoint.Win.AutoSearch.None
                .ButtonAlign = FarPoint.Win.ButtonAlign.Right
                .EditorValue = FarPoint.Win.Spread.CellType.EditorValue.ItemData
                .MaxDrop = 10
                .ItemData = valueList3.ToArray
                .Items = nameList3.ToArray
            End With
            spdSheet.Cells.Get(targetRow, SpdCol.MENU_CODE).CellType = Combo
        End If


    End Sub

    ''' <summary>
    ''' Mode 0 follows the button caption, 1 shows passwords, and 2 masks them with "*". Any other
    ''' mode leaves the character empty, which shows the text. Each row gets its own TextCellType
    ''' limited to 50 characters, and cell values are kept because only the cell type changes.
    ''' </summary>
    Private Sub Me_SpreadPassWord(Optional iShow As Integer = 0)

        Dim SetChar As String = String.Empty
        Select Case iShow
            Case 0
                If btnPassWord.Text = "パスワード表示" Then
                    SetChar = "*"
                Else
                    SetChar = ""
                End If
            Case 1
                SetChar = ""
            Case 2
                SetChar = "*"
        End Select

        ' Covers every current row, so callers run this again after adding rows.
        For iRow As Integer = 0 To spdSheet.RowCount - 1
            Dim textCellType As New FarPoint.Win.Spread.CellType.TextCellType
            textCellType.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.None
            textCellType.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
            textCellType.MaxLength = 50
            textCellType.PasswordChar = SetChar

            spdSheet.Cells.Get(iRow, SpdCol.LOGIN_PASS).CellType = textCellType
        Next
    End Sub

    ''' <summary>
    ''' Applies the 0 to _MenuCodeMaxValue whole-number limits to column 4 for rows targetRow
    ''' through targetRow2 inclusive. For example, (0, 24) covers 25 rows, and a second index
    ''' smaller than the first covers none. It must follow SetSpreadSheet so the bound is already
    ''' set.
    ''' </summary>
    Private Sub Me_SpreadCodeLength(targetRow As Integer, targetRow2 As Integer)
        Dim cellType2 As New FarPoint.Win.Spread.CellType.NumberCellType()
        With cellType2
            .DecimalPlaces = 0
            .MinimumValue = 0
            .MaximumValue = _MenuCodeMaxValue
        End With
        For i As Integer = targetRow To targetRow2
            spdSheet.Cells(i, 4).CellType = cellType2
        Next
    End Sub


#End Region

End Class
