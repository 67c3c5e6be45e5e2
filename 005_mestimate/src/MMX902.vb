Imports System.Text
Imports MySqlDB

''' <summary>
''' Maintains one processing and printing master record, keyed by a numeric code, together with its
''' unit-price rows by lot quantity, which are edited in a grid. The base form's function keys drive
''' the flow. ProcessDisplay and the page moves load the record into _targetData and set EditMode.
''' SaveClick validates through IsSavable and writes through ProcessSave. DeleteClick runs
''' IsDeletable, which checks recent usage and concurrent edits and also chooses the delete mode for
''' ProcessDelete. ProcessCancel resets the screen and runs at load and before each page move; when
''' CODE is non-empty, a successful save sets IsChanged and closes the form instead of redisplaying.
''' </summary>
Public Class MMX902
    '***************************************************************************
    '*
    '* 機能　　　　： 加工、印刷情報
    '*                単価マスタを登録する
    '*
    '***************************************************************************
    '
#Region "SpreadColIndex"
    ''' <summary>
    ''' Spreadの項目
    ''' </summary>
    ''' <remarks></remarks>
    Enum SpdCol
        ''' <summary>
        ''' Grid column indexes; ProcessSave reads the same cells by the literal numbers 0 to 3, so
        ''' this enum and those literals must stay in step.
        ''' </summary>
        LOTSU = 0   'スプレッドの項目インデックス（ロット数）
        BAIKA_TANKA = 1   '　　　　　　　　　　インデックス（売単価）
        BIKO = 2   '　　　　　　　　　　インデックス（備考）    2015/11/09追加
        ''' <summary>
        ''' The cost column is written to and read from the 入単価 column of M_KAKOTANKA, while
        ''' BAIKA_TANKA maps to 売単価.
        ''' </summary>
        GENKA_TANKA = 3  '　　　　　　　　　　インデックス（原価単価）
    End Enum
#End Region

    ''' <summary>
    ''' Minimum number of grid rows shown after a cancel and after loading prices; more rows appear
    ''' only when more price rows are stored or the user adds them.
    ''' </summary>
    Private Const DEFAULT_ROWS As Integer = 6

#Region "Fields(Private)"
    Private _frmSplash As CommonForm.SplashForm
    Private _showSplash As Boolean = True '初回表示フラグ
    ''' <summary>
    ''' Master row(s) loaded by ProcessDisplay or a page move, Nothing after ProcessCancel and an
    ''' empty table for a new code; IsDeletable compares it with a fresh read to detect changes made
    ''' elsewhere.
    ''' </summary>
    Private _targetData As DataTable '表示中レコード

#End Region

    ''' <summary>
    ''' Hooks EditChange so each keystroke in a grid cell is trimmed to the cell's byte length.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler spdList.EditChange, AddressOf spdList_EditChange
    End Sub

#Region "Property"

    ''' <summary>
    ''' When non-empty, SaveClick closes the form after a successful save instead of reloading the
    ''' record.
    ''' </summary>
    Public Property CODE As String

    Private _bIsChanged As Boolean
    ''' <summary>
    ''' Set to True only by a successful save while CODE is non-empty; CloseClick resets it to False
    ''' when the user confirms closing.
    ''' </summary>
    Public Property IsChanged() As Boolean
        Get
            Return _bIsChanged
        End Get
        Set(ByVal value As Boolean)
            _bIsChanged = value
        End Set
    End Property

#End Region


#Region "Form_Load"

    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The order matters: controls and the combo are set up before ProcessCancel resets the
        ' grid to DEFAULT_ROWS, and the code is cleared before the key states are computed.
        Try
            SetFuncKeyProperty()
            InitializeControl()
            ProcessCancel()
            txt_CODE.InValue = String.Empty
            ChangeFuncKeyEnabled()
            InitializeForm()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
    End Sub

#End Region

#Region "Form_Show"
    Private Sub MTHB903_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Focus starts on the code field, because every other input depends on a code being
        ' displayed.
        txt_CODE.Focus()
    End Sub
#End Region

#Region "ファンクションキーイベントオーバーライド"

#Region "SetFuncKeyProperty ファンクションキーのプロパティを設定"


    ''' <summary>
    ''' All eight function keys stay visible; ChangeFuncKeyEnabled decides which of them are
    ''' enabled.
    ''' </summary>
    Protected Overrides Sub SetFuncKeyProperty()
        Me.FuncBackVisible = True
        Me.FuncNextVisible = True
        Me.FuncSaveVisible = True
        Me.FuncDeleteVisible = True
        Me.FuncViewVisible = True
        Me.FuncPrintVisible = True
        Me.FuncCancelVisible = True
        Me.FuncCloseVisible = True
    End Sub
#End Region ' SetFuncKeyProperty ファンクションキーのプロパティを設定

#Region "InitializeControl 画面項目の初期設定"


    Protected Overrides Sub InitializeControl()
        SetControlFormat()
        SetSpreadSheet()
        SetComboItem()
    End Sub
#End Region ' InitializeControl 画面項目の初期設定

#Region "SetControlFormat コントロールの書式設定"

    Protected Overrides Sub SetControlFormat()
        ' The code is limited to 5 half-width digits and right-aligned; the name allows 50
        ' characters of any width.
        CommonControl.Format.SetTextFormat(txt_CODE, 5, CommonControl.Format.TextType.HankakuSuchi, True)
        txt_CODE.ContentAlignment = ContentAlignment.TopRight
        CommonControl.Format.SetTextFormat(txt_NAME, 50, CommonControl.Format.TextType.HanZenAll, False)
    End Sub
#End Region ' SetControlFormat コントロールの書式設定

#Region "SetSpreadSheet スプレッドシートの設定"
    Protected Overrides Sub SetSpreadSheet()
        '列の設定
        spdSheet.Columns.Default.Resizable = False
        '行の設定
        spdSheet.Rows.Default.Resizable = False
    End Sub
#End Region '"SetSpreadSheet スプレッドシートの設定"

#Region "SetComboItem コンボボックス項目設定"

    Protected Overrides Sub SetComboItem()
        SqlCombo.SetItem(cmb_SAGYO, 501, True)

    End Sub
#End Region ' SetComboItem コンボボックス項目設定

#Region "ChangeFuncKeyEnabled ファンクションキーの使用可否を表示状態によって変更する"

    ''' <summary>
    ''' In display state, save and cancel are on, view and print are off, and delete is on only for
    ''' an existing record; otherwise only paging, view and close are usable.
    ''' </summary>
    Protected Overrides Sub ChangeFuncKeyEnabled()
        '表示モードの場合
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncBackEnabled = True
            Me.FuncNextEnabled = True
            Me.FuncSaveEnabled = True
            If EditMode = EditModeType.NewDataAppend Then
                Me.FuncDeleteEnabled = False
            Else
                Me.FuncDeleteEnabled = True
            End If
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True
        Else
            Me.FuncBackEnabled = True
            Me.FuncNextEnabled = True
            Me.FuncSaveEnabled = False
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = True
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = False
            Me.FuncCloseEnabled = True
        End If
    End Sub
#End Region ' ChangeFuncKeyEnabled ファンクションキーの使用可否を表示状態によって変更する

#End Region

    ''' <summary>
    ''' 入力中の文字をセルの桁数（バイト数）までにする
    ''' </summary>
    Private Sub spdList_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs)
        ' Runs on each edit so that text over the column's byte limit never reaches the cell.
        Common.SpreadInput.LimitToByteLength(spdList, e)
    End Sub

#Region "ボタンイベント(spdLists)"

#Region "行挿入ボタン処理"
    ''' <summary>
    ''' 行挿入ボタン処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_InsRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InsRow.Click

        ' Inserts above the active row, and the active cell then moves to the inserted row's lot
        ' column.
        Me.spdSheet.AddRows(Me.spdSheet.ActiveRowIndex, 1)
        Me.spdSheet.SetActiveCell(Me.spdSheet.ActiveRowIndex, 0)

        '行追加後、ヘッダーの高さが戻ってしまうので再設定
        For ix As Integer = 0 To spdSheet.RowCount - 1
            ' Every row is reset to height 25 because adding rows resets the heights.
            spdSheet.Rows(ix).Height = 25.0!
        Next


        spdList.Focus() 'コントロールの挿入時にフォーカスを設定しないとエラーになる

    End Sub
#End Region


    Private Sub btn_AddRow_Click(sender As System.Object, e As System.EventArgs) Handles btn_AddRow.Click
        ' Adds a row below the active row and moves the active cell into it.
        Me.spdSheet.AddRows(Me.spdSheet.ActiveRowIndex + 1, 1)
        Me.spdSheet.SetActiveCell(Me.spdSheet.ActiveRowIndex + 1, 0)

        '行追加後、ヘッダーの高さが戻ってしまうので再設定
        For ix As Integer = 0 To spdSheet.RowCount - 1
            spdSheet.Rows(ix).Height = 25.0!
        Next


        spdList.Focus() 'コントロールの挿入時にフォーカスを設定しないとエラーになる

    End Sub

    Private Sub btnDeleteRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DeleteRow.Click
        ' A row is removed only while more than one remains, so this button never empties the
        ' grid.
        If Me.spdSheet.RowCount > 1 Then
            Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).Remove()
        End If

        spdList.Focus() 'コントロールの挿入時にフォーカスを設定しないとエラーになる
    End Sub

#End Region

#Region "加工印刷コード検索ボタンクリック"

    Private Sub btnSearch_Kako_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch_Kako.Click
        ' Opens the search as a single selection with no category or condition filter.
        Dim searchForm As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchKakoInsatsu)
        searchForm.ParamCategory = String.Empty
        searchForm.ParamIsMultiple = False
        searchForm.ParamCondition = String.Empty
        searchForm.ShowForm(Nothing)

        ' Reactivates this form after the search window closes, so focus returns here.
        Me.Activate()     'メインをアクティブに
        If searchForm.IsSelect Then
            ' The first returned value is taken as the code, and focus is set to the name before
            ' the record is loaded.
            txt_CODE.InValue = searchForm.ReturnValue(0).ToString()
            SetFocus(txt_NAME)
            CallDisplay()
        Else
            txt_CODE.Focus()

        End If
    End Sub
#End Region


#Region "コントロールイベント"
#Region "EnterKeyDown"
    ''' <summary>
    ''' キーコードテキストのEnter処理
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt_SHCODE_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles txt_CODE.EnterKeyDown
        ' Only when the record loads is the default Enter move cancelled and focus sent to the
        ' name; on failure the default move applies.
        If CallDisplay() Then
            e.MoveCancel = True
            txt_NAME.Focus()
        End If
    End Sub
#End Region

#End Region

#Region "ボタンおよびダブルクリックイベント処理 function"
#Region "前頁"

    ''' <summary>
    ''' 前頁ボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function BackPageClick() As Boolean
        Try

            ' An exception is reported and execution falls through to Return True.
            Return ProcessMovePage(PageMoveType.BackPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        Return True
    End Function

#End Region

#Region "次頁行"


    ''' <summary>
    ''' 次頁ボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function NextPageClick() As Boolean
        Try
            Return ProcessMovePage(PageMoveType.NextPage)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        Return True
    End Function


#End Region

#Region "登録"


    ''' <summary>
    ''' 登録ボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function SaveClick() As Boolean
        Try
            ' Steps run in order: validate, confirm, save, then either close (when CODE is set) or
            ' reload the record.
            If Not IsSavable() Then Return False

            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Save) = System.Windows.Forms.DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor
                If Not ProcessSave() Then
                    ' The cursor is restored here because the Return skips the reset at the end of
                    ' the method.
                    Me.Cursor = Cursors.Default
                    Return False
                End If
                ' Exit Try skips the reload while still reaching the cursor reset and Return True
                ' below.
                If Not String.IsNullOrEmpty(Me.CODE) Then  '加工登録画面から呼び出された場合
                    _bIsChanged = True
                    Me.Close()
                    Exit Try
                End If

                ' Reloading refreshes _targetData to the saved state, which IsDeletable's change
                ' check needs, and switches EditMode to DataEdit for a new code.
                ProcessDisplay()
                ChangeFuncKeyEnabled()
                SetFocus(txt_NAME)
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        Me.Cursor = Cursors.Default
        Return True
    End Function


#End Region

#Region "削除"


    ''' <summary>
    ''' 削除ボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function DeleteClick() As Boolean
        Try
            ' IsDeletable also sets lbl_DeleteMsg, which ProcessDelete reads to choose between a
            ' flag delete and a physical delete, so the check must run first.
            If Not IsDeletable() Then Return False

            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Delete) = System.Windows.Forms.DialogResult.Yes Then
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


#End Region

#Region "表示"


    ''' <summary>
    ''' 表示ボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ViewClick() As Boolean
        Try
            Return ProcessView()

        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        Return True
    End Function


#End Region

#Region "帳票"


    ''' <summary>
    ''' 帳票ボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PrintClick() As Boolean
        Try
            ' IsPrintable always returns True; this only restores focus to the code field if it is
            ' enabled, otherwise to the name.
            If Not IsPrintable() Then Return False
            Me.Activate()
            If txt_CODE.Enabled = True Then
                txt_CODE.Focus()
            Else
                txt_NAME.Focus()
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        Return True
    End Function


#End Region

#Region "キャンセル"


    ''' <summary>
    ''' キャンセルボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CancelClick() As Boolean
        Try

            ' Button2 is the default, so pressing Enter on the prompt does not clear the screen.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessCancel()
            Else
                txt_NAME.Focus()
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)

        Finally

        End Try
        Return True
    End Function


#End Region

#Region "閉じる"


    ''' <summary>
    ''' 閉じるボタン押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        Try
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = System.Windows.Forms.DialogResult.Yes Then
                ' Closing through the button clears IsChanged.
                _bIsChanged = False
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


#End Region

#End Region

#Region "処理(Private)"
#Region "表示処理"


    ''' <summary>
    ''' データをコントロールにセットして画面を表示
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function Display() As Boolean
        Try
            ' The code must be entered before the record is loaded.
            If Not IsDisplay() Then Return False
            Return ProcessDisplay()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try
        Return True
    End Function


#End Region

#Region "表示処理を実行する前にチェック"
    ''' <summary>
    ''' 表示処理を実行する前にチェック
    ''' </summary>
    ''' <returns>チェックOKの場合True</returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDisplay() As Boolean
        ' An empty code is reported, and focus goes back to the code field.
        If Me.txt_CODE.OutValue.Length = 0 Then
            MyMessage.MessageManager.ErrorMsg("加工印刷コードが未入力です。")
            Me.SetFocus(Me.txt_CODE)
            Return False
        End If
        Return True
    End Function
#End Region



#Region "登録チェック"
    ''' <summary>
    ''' 登録チェック
    ''' </summary>
    ''' <returns>登録更新可能の時はTrueを返す</returns>
    ''' <remarks>登録前のチェック</remarks>
    Protected Overrides Function IsSavable() As Boolean

        Try

            ' The name is mandatory; the grid is checked only after the name passes.
            If txt_NAME.IsEmpty Then
                SetErrorFocus(txt_NAME)
                MyMessage.MessageManager.ErrorMsg("加工印刷名を入力してください")
                Return False
            End If

            ' Duplicate check: blank or zero lots become 0 and are skipped, and each non-zero lot
            ' is compared with every later row. For example, lots 100, 0, 500, 100 match at rows 0
            ' and 3, so the active cell goes to row 0 and the method stops after one message.
            Dim COL_LOTSU As Decimal = 0
            Dim COL_LOTSU_Compare As Decimal = 0

            '変更前ロット数のチェック
            For rowCount As Integer = 0 To spdSheet.RowCount - 1
                COL_LOTSU = MyUtility.clsUtil.nz(spdSheet.Cells(rowCount, SpdCol.LOTSU).Value, 0)   'ロット数を取得
                If COL_LOTSU = 0 Then
                    Continue For
                Else
                    '他の行全てと比較し、重複があれば以降のループを抜ける（エラーメッセージは1度だけ表示させる）
                    For rowCount_2 As Integer = rowCount + 1 To spdSheet.RowCount - 1
                        COL_LOTSU_Compare = MyUtility.clsUtil.nz(spdSheet.Cells(rowCount_2, SpdCol.LOTSU).Value, 0)
                        If COL_LOTSU_Compare = 0 Then
                            Continue For
                        Else
                            If COL_LOTSU = COL_LOTSU_Compare Then
                                MyMessage.MessageManager.ErrorMsg("ロット数が重複しています。")
                                spdSheet.SetActiveCell(rowCount, SpdCol.LOTSU)
                                Return False
                            End If
                        End If
                    Next
                End If
            Next

        Catch ex As Exception
            ' An exception is reported and execution falls through to Return True.
            MyMessage.MessageManager.ExceptionMsg(ex)
        Finally

        End Try


        Return True
    End Function
#End Region

#Region "削除チェック"
    ''' <summary>
    ''' 削除チェック
    ''' </summary>
    ''' <returns>削除可能の時はTrueを返す</returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDeletable() As Boolean

        Dim sql As New StringBuilder
        Dim oDt As System.Data.DataTable
        Dim iNum As Long = 0

        Dim oDt_data As DataTable
        Dim sDt As String = String.Empty
        Dim dNow As System.DateTime = Now  'システム日付
        Dim dCalc As System.DateTime       '登録日付
        Dim iCalc As Long = 0 '日付差分
        Dim iDelNum As Long = 0

        ' Reads the latest 更新日時 recorded in T_KAKO for this code; this decides whether the code
        ' was used recently and which delete mode applies.
        sql.Append(" SELECT ")
        sql.Append("     MAX(更新日時) AS 最大_更新日時 ")
        sql.Append(" FROM ")
        sql.Append("     T_KAKO ")
        sql.Append(" WHERE ")
        sql.Append("     加工印刷コード = " + MyUtility.clsUtil.nz(txt_CODE.OutValue, 0).ToString)
        oDt = MySqlDB.SqlDB.SqlSelect(sql.ToString)

        If oDt.Rows.Count = 0 Then
            Me.lbl_DeleteMsg.Text = "システムで未使用のコードのため、完全削除します。"
        Else
            Me.lbl_DeleteMsg.Text = String.Empty
            ' A NULL maximum (no T_KAKO rows for the code) becomes 0 through nz, which leads to
            ' the unused-code message below.
            iDelNum = MyUtility.clsUtil.nz(oDt.Rows(0)("最大_更新日時"), 0)
            ' The value is zero-padded to 14 digits, and the first 8 digits are kept as the date
            ' part of a yyyyMMddHHmmss-style stamp.
            iNum = CLng(iDelNum.ToString("00000000000000").Substring(0, 8))
            If iNum = 0 Then
                Me.lbl_DeleteMsg.Text = "システムで未使用のコードのため、完全削除します。"
            Else
                sDt = String.Empty
                ' Rebuilds the digits as yyyy/MM/dd so that IsDate and CDate can parse them.
                sDt += iNum.ToString.Substring(0, 4)
                sDt += "/"
                sDt += iNum.ToString.Substring(4, 2)
                sDt += "/"
                sDt += iNum.ToString.Substring(6, 2)

                If IsDate(sDt) Then
                    dCalc = CDate(sDt)
                Else
                    ' An unparsable date is replaced by a far-past date, so the 180-day rule below
                    ' then allows deletion.
                    dCalc = CDate("1900/01/01")
                End If

                ' Whole days from last use to now. Deletion is blocked at 180 or fewer, including
                ' a stamp in the future, which gives a negative difference.
                iCalc = DateDiff(DateInterval.Day, dCalc, dNow)
                If iCalc <= 180 Then
                    SetErrorFocus(txt_NAME)
                    Dim errMsg As String = "このコードは１８０日以内に"
                    errMsg += (Chr(13) & Chr(10))
                    errMsg += "見積原価計算で使用されている為、削除出来ません。"
                    MyMessage.MessageManager.ErrorMsg(errMsg)
                    Return False
                End If
            End If
        End If

        '最新の登録状態でない場合削除することができない
        Dim data As New List(Of String)
        ' Re-reads the master row so it can be compared with what was displayed; if another user
        ' changed it, the delete is refused.
        data.Add("加工印刷コード = " + txt_CODE.OutValue)
        oDt_data = SqlGet.加工印刷マスタ(data, Nothing)

        If MyUtility.Validator.IsModifiedData(_targetData, oDt_data) Then
            MyMessage.MessageManager.ModifiedMsg()
            Return False
        End If

        Return True
    End Function
#End Region

#Region "帳票等の印刷処理を実行する前にチェック"
    ''' <summary>
    ''' 帳票等の印刷処理を実行する前にチェック
    ''' </summary>
    ''' <returns>チェックOKの場合True</returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsPrintable() As Boolean
        Return True
    End Function
#End Region

#Region "表示処理実行"
    ''' <summary>
    ''' 表示処理実行
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDisplay() As Boolean


        ' Loads the master row for the entered code into _targetData.
        Dim data As New List(Of String)
        data.Add("加工印刷コード = " + txt_CODE.OutValue)
        _targetData = SqlGet.加工印刷マスタ(data, Nothing)
        ' With no row, the screen switches to new-record mode with 加工印刷区分 defaulting to "0", and
        ' _targetData stays an empty table.
        If _targetData.Rows.Count = 0 Then
            Me.lbl_EditMsg.Text = "新しい情報を登録します．．．"
            pnl_KAKOKBN.InValue = "0"
            EditMode = EditModeType.NewDataAppend
            Return True
        End If

        ' 削除区分 9 marks a flag-deleted code; the method returns False without changing EditMode or
        ' the controls.
        If _targetData.Rows(0)("削除区分").ToString = "9" Then
            MyMessage.MessageManager.ErrorMsg("すでに削除されているデータです。" + vbCrLf +
                                              "このコードを選択することはできません。")
            Return False
        Else
            SetControlValue(_targetData)
            Me.lbl_EditMsg.Text = "データを編集します．．．"
            EditMode = EditModeType.DataEdit
        End If

        Return True
    End Function
#End Region

#Region "ページ切替処理の実行"
    ''' <summary>
    ''' ページ切替処理の実行
    ''' </summary>
    ''' <param name="move">移動区分 =(PageMoveType.BACK:前へ戻る｜PageMoveType.NEXT:次へ
    '''  進む) </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean
        Dim targetData As DataTable

        ' Finds the neighbouring active code; the result is empty when no neighbour exists.
        targetData = GetSHMFILEPageMove(move)

        If targetData.Rows.Count = 0 Then
            If move = PageMoveType.BackPage Then
                MyMessage.MessageManager.NoBackData()
            Else
                MyMessage.MessageManager.NoNextData()
            End If
            ' Focus stays on the name while a record is shown and on the code otherwise.
            If Me.FormDisplayStatus = DisplayStatus.Display Then
                '新規編集時
                SetFocus(txt_NAME)
            Else
                '初期状態or表示モード
                SetFocus(txt_CODE)
            End If
            Return False
        Else

            ' ProcessCancel sets _targetData to Nothing, so it must run before the new data is
            ' assigned.
            ProcessCancel()
            _targetData = targetData
            SetControlValue(_targetData)
            Me.lbl_EditMsg.Text = "データを編集します．．．"
            Me.EditMode = EditModeType.DataEdit
            SetFocus(txt_NAME)
            Return True
        End If
    End Function
#End Region

#Region "登録処理の実行"
    ''' <summary>
    ''' 登録処理実行
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>排他制御の処理も行います</remarks>
    Protected Overrides Function ProcessSave() As Boolean
        ' Every statement is queued on one command and run by a single Execute; a non-OK status
        ' shows the lock message and returns False.
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        Dim sql As New StringBuilder

        ' A new code first gets a key-only row, so the UPDATE below fills in the columns for both
        ' new and existing records.
        If EditMode = EditModeType.NewDataAppend Then
            sql.Length = 0
            sql.Append(" INSERT INTO M_KAKO (加工印刷コード)")
            sql.Append(" VALUES ('" + txt_CODE.OutValue + "')")
            cmd.AddQuery(sql.ToString)
        End If

        '-------------------------------------
        '　　M_KAKO
        '-------------------------------------
        sql.Length = 0
        sql.Append(" UPDATE ")
        sql.Append("   M_KAKO ")
        sql.Append(" SET ")
        sql.Append("     削除区分 = " + CInt(0).ToString)
        sql.Append("   , 更新端末 = '" + UserInfo.SvMyName + "' ")
        ' Stamp in yyyyMMddHHmmss form, the same 14-digit shape that IsDeletable slices.
        sql.Append("   , 更新日時 = '" + Now.ToString("yyyyMMddHHmmss") + "' ")
        ' Single quotes in the name are doubled so the name stays inside its SQL literal.
        sql.Append("   , 加工印刷名称 = '" + Replace(txt_NAME.OutValue, "'", "''") + "' ")
        sql.Append("   , 加工印刷区分 = " + pnl_KAKOKBN.OutValue)
        ' An empty work-type selection falls back to the literal 50100000.
        sql.Append("   , 作業区分 = '" + MyUtility.clsUtil.nz(cmb_SAGYO.OutValue, 50100000L).ToString + "'")
        sql.Append(" WHERE ")
        sql.Append("     加工印刷コード = " + txt_CODE.OutValue)

        cmd.AddQuery(sql.ToString)

        '---------------------------------------
        '加工印刷単価マスタ
        '---------------------------------------
        sql.Length = 0
        ' The price rows are replaced as a whole: every stored row for the code is deleted and the
        ' current grid rows are inserted again.
        sql.Append(" DELETE FROM M_KAKOTANKA")
        sql.Append(" WHERE 加工印刷コード = '" + txt_CODE.OutValue + "'")
        cmd.AddQuery(sql.ToString)

        Dim rowCount As Integer
        Dim IstCount As Integer
        IstCount = 1
        For rowCount = 0 To spdSheet.Rows.Count - 1
            If CDec(spdSheet.Cells(rowCount, SpdCol.LOTSU).Value) > 0 Then
                sql.Length = 0
                sql.Append(" INSERT INTO M_KAKOTANKA")
                sql.Append(" (")
                sql.Append("      削除区分")
                sql.Append("     ,更新端末")
                sql.Append("     ,更新日時")
                sql.Append("     ,加工印刷コード")
                sql.Append("     ,行番号")
                sql.Append("     ,ロット数")
                sql.Append("     ,摘要")            '2015/11/09
                sql.Append("     ,入単価")
                sql.Append("     ,売単価")
                sql.Append(" ) VALUES (")
                sql.Append("   " + CInt(0).ToString)
                sql.Append(" ,'" + UserInfo.SvMyName + "'")
                sql.Append(" ,'" + Now.ToString("yyyyMMddHHmmss") + "'")
                sql.Append("     ," + txt_CODE.OutValue)
                sql.Append("     ," + CStr(IstCount))
                ' Literal columns: 0 is the lot, 2 the remark, 3 the cost (入単価) and 1 the selling
                ' price, matching SpdCol.
                sql.Append("     ," + MyUtility.clsUtil.nz(spdSheet.Cells(rowCount, 0).Value, 0).ToString)
                sql.Append("     ,'" + Replace(spdSheet.Cells(rowCount, 2).Text, "'", "''") + "'")                '2015/11/09
                sql.Append("     ," + MyUtility.clsUtil.nz(spdSheet.Cells(rowCount, 3).Value, 0).ToString)
                sql.Append("     ," + MyUtility.clsUtil.nz(spdSheet.Cells(rowCount, 1).Value, 0).ToString)
                sql.Append(" )")
                cmd.AddQuery(sql.ToString)
                IstCount = IstCount + 1
            End If
        Next

        If cmd.Execute <> SqlDB.SqlStatus.OK Then
            MyMessage.MessageManager.LockMsg()
            Return False
        End If

        Return True

    End Function
#End Region

#Region "削除処理実行"
    ''' <summary>
    ''' 削除処理実行
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>排他制御の処理も行います</remarks>
    Protected Overrides Function ProcessDelete() As Boolean
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        Dim sql As New StringBuilder

        ' An empty lbl_DeleteMsg (recently used code) leads to flag deletion with 削除区分 9 on both
        ' tables; otherwise both tables lose their rows physically.
        If String.IsNullOrEmpty(MyUtility.clsUtil.nz(Me.lbl_DeleteMsg.Text, "").ToString) Then
            '-------------------------------------
            '　　M_KAKO
            '-------------------------------------
            sql.Length = 0
            sql.Append(" UPDATE M_KAKO")
            ' Codes flagged 9 are later refused by ProcessDisplay and skipped by paging, which
            ' filters on 削除区分 = 0.
            sql.Append("     SET 削除区分 = " & 9)
            sql.Append(" WHERE ")
            sql.Append("     加工印刷コード = " + txt_CODE.OutValue)

            cmd.AddQuery(sql.ToString)
            '-------------------------------------
            '　　M_KAKOTANKA
            '-------------------------------------
            sql.Length = 0
            sql.Append(" UPDATE M_KAKOTANKA")
            sql.Append("     SET 削除区分 = " & 9)
            sql.Append(" WHERE ")
            sql.Append("     加工印刷コード = " + txt_CODE.OutValue)
            cmd.AddQuery(sql.ToString)
        Else
            '-------------------------------------
            '　　M_KAKO
            '-------------------------------------
            sql.Length = 0
            sql.Append(" DELETE FROM M_KAKO")
            sql.Append(" WHERE ")
            sql.Append("     加工印刷コード = " + txt_CODE.OutValue)
            cmd.AddQuery(sql.ToString)

            '-------------------------------------
            '　　M_KAKOTANKA
            '-------------------------------------
            sql.Length = 0
            sql.Append(" DELETE FROM M_KAKOTANKA")
            sql.Append(" WHERE ")
            sql.Append("     加工印刷コード = " + txt_CODE.OutValue)
            cmd.AddQuery(sql.ToString)
        End If

        If cmd.Execute <> SqlDB.SqlStatus.OK Then
            MyMessage.MessageManager.LockMsg()
            Return False
        End If

        Return True
    End Function
#End Region


#Region "表示処理"
    ''' <summary>
    ''' 表示処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessView() As Boolean
        ' Focus is set to the name before loading, matching the search and Enter paths.
        SetFocus(txt_NAME)
        CallDisplay()
        Return True
    End Function
#End Region

#Region "帳票の印刷処理実行"
    ''' <summary>
    ''' 帳票印刷処理実行
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessPrint() As Boolean
        Return True
    End Function

#End Region
#Region "キャンセル処理実行"
    ''' <summary>
    ''' キャンセル処理実行
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCancel() As Boolean
        ' Resets every input. Setting RowCount to 0 before DEFAULT_ROWS also discards old cell
        ' contents.
        txt_NAME.InValue = String.Empty
        pnl_KAKOKBN.InValue = 0
        Me.cmb_SAGYO.SelectedIndex = 0
        spdSheet.RowCount = 0

        spdSheet.RowCount = DEFAULT_ROWS
        For ix As Integer = 0 To spdSheet.RowCount - 1
            spdSheet.Rows(ix).Height = 25.0!
        Next
        ' Clearing _targetData and lbl_DeleteMsg drops the loaded record and resets the delete
        ' mode.
        _targetData = Nothing
        Me.lbl_EditMsg.Text = String.Empty
        Me.lbl_DeleteMsg.Text = String.Empty
        SetFocus(txt_CODE)

        Return True
    End Function
#End Region
#Region "閉じる処理実行"
    ''' <summary>
    ''' 閉じる処理実行
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean
        ' Brings the main menu form to the front.
        My.Forms.frmMainMenu.Activate()
        Return True
    End Function
#End Region


#Region "コントロールに内容設定"


    ''' <summary>
    ''' データテーブルの内容をコントロールにセットする
    ''' </summary>
    ''' <param name="data">取得したデータテーブル</param>
    ''' <remarks></remarks>
    Private Sub SetControlValue(ByVal data As DataTable, Optional ByVal IsSet_KeyCode As Boolean = True)
        '加工印刷情報
        If IsSet_KeyCode Then
            ' The copy path passes False, so the current code is kept while the name, category,
            ' work type and prices are taken from the source.
            txt_CODE.InValue = data.Rows(0)("加工印刷コード")
        End If
        txt_NAME.InValue = data.Rows(0)("加工印刷名称")
        pnl_KAKOKBN.InValue = data.Rows(0)("加工印刷区分")
        Me.cmb_SAGYO.InValue = data.Rows(0)("作業区分")

        'タイトル項目設定
        '品名_共通設定------------------------------------------------------------------------
        spdSheet.RowCount = 0


        Dim cond As New List(Of String)
        cond.Add("加工印刷コード = " + data.Rows(0)("加工印刷コード").ToString)

        '並び順を設定する場合
        Dim Ord As New List(Of String)
        ' Orders the rows by 行番号 so the grid shows them in their saved order.
        Ord.Add("行番号")
        Dim dt As DataTable = SqlGet.加工印刷単価マスタ(cond, Ord)

        If dt.Rows.Count = 0 Then
            '新規
            spdSheet.RowCount = DEFAULT_ROWS
        Else
            ' Layout is suspended while many cells are filled, then resumed below.
            Me.spdList.SuspendLayout()

            With spdSheet
                ' The row count is the larger of the stored rows and DEFAULT_ROWS: 8 stored rows
                ' give 8 grid rows, while 3 stored rows give 6, the last 3 blank.
                If dt.Rows.Count > DEFAULT_ROWS Then
                    '既に登録されている件数が規定数(6)より大きい場合、登録件数だけ描画
                    .RowCount = dt.Rows.Count
                Else
                    '規定数までは最低でも描画
                    .RowCount = DEFAULT_ROWS
                End If
                ' '取得したデータセットをスプレッドの各行にセットする─────────────────────────────────────────────────────
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' NULL lot and price values are shown as 0.
                    .Cells(i, SpdCol.LOTSU).Value = CDec(MyUtility.clsUtil.nz(dt.Rows(i)("ロット数"), 0))
                    .Cells(i, SpdCol.BAIKA_TANKA).Value = CDec(MyUtility.clsUtil.nz(dt.Rows(i)("売単価"), 0))
                    .Cells(i, SpdCol.BIKO).Value = dt.Rows(i)("摘要")
                    .Cells(i, SpdCol.GENKA_TANKA).Value = CDec(MyUtility.clsUtil.nz(dt.Rows(i)("入単価"), 0))

                Next
            End With

            Me.spdList.ResumeLayout()
        End If
        '行高設定
        For ix As Integer = 0 To spdSheet.RowCount - 1
            spdSheet.Rows(ix).Height = 25.0!
        Next
        '品名_共通設定------------------------------------------------------------------------

    End Sub
#End Region


#Region "SHMFILEページ切り替え処理"
    Private Function GetSHMFILEPageMove(ByVal move As PageMoveType) As DataTable
        Dim data As New List(Of String)
        Dim sql As New StringBuilder
        ' The current code as an integer, or 0 when it is blank.
        Dim keyCODE As Integer = CInt(MyUtility.clsUtil.nz(txt_CODE.OutValue, 0))

        ' With no code entered, both directions return the lowest active code.
        If txt_CODE.IsEmpty Then
            sql.Append(" SELECT")
            sql.Append("   MIN(加工印刷コード) AS コード")
            sql.Append(" FROM")
            sql.Append("   M_KAKO")
            sql.Append(" WHERE")
            sql.Append("   削除区分 = " & 0)
        Else
            sql.Append(" SELECT")
            ' Back takes the largest active code below the current one and next the smallest above
            ' it; with active codes 3, 7 and 12 and current 7, these give 3 and 12.
            If move = PageMoveType.BackPage Then
                sql.Append("  MAX(加工印刷コード) As コード")
            ElseIf move = PageMoveType.NextPage Then
                sql.Append("  MIN(加工印刷コード) As コード")
            End If
            sql.Append(" FROM")
            sql.Append("   M_KAKO")
            sql.Append(" WHERE")
            sql.Append("   削除区分 = " & 0)
            If move = PageMoveType.BackPage Then
                sql.Append(" AND 加工印刷コード < " + keyCODE.ToString)
            ElseIf move = PageMoveType.NextPage Then
                sql.Append(" AND 加工印刷コード > " + keyCODE.ToString)
            End If
        End If
        '加工印刷コード前後検索
        data.Add("加工印刷コード = (" + sql.ToString + ")")
        ' The aggregate is wrapped as a subquery condition. With no neighbour it yields NULL, so
        ' the equality matches nothing and the empty table triggers the no-data message in
        ' ProcessMovePage.
        Return SqlGet.加工印刷マスタ(data, Nothing)
    End Function
#End Region

#Region "複写ボタン処理"
    Private Sub btnSHcopy_Click(sender As System.Object, e As System.EventArgs) Handles btnSHcopy.Click
        ' On OK, the chosen code's master and price rows fill the screen; _targetData and EditMode
        ' are left unchanged, so a save writes the copied values under the current code.
        Using copyForm As New frmCopyKako
            If copyForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim data As New List(Of String)
                data.Add("加工印刷コード = " + copyForm.CopyCode)
                Dim copyData As DataTable = SqlGet.加工印刷マスタ(data, Nothing)
                SetControlValue(copyData, False)
            End If
        End Using
    End Sub
#End Region

#End Region

End Class
