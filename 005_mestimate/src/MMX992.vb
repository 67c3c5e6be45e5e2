Imports System.Text
Imports MySqlDB
Imports CommonForm
Imports MyMessage
Imports MyPrintMaster
Imports MyUtility
Imports CommonControl

''' <summary>
''' 名称マスタ
''' </summary>
''' <remarks></remarks>
Public Class MMX992
    Inherits MasterForm
    'Spredのカラム
    Enum SpdCol
        CODE
        NAME
    End Enum

    ''' <summary>
    ''' Registers the edit-change handler in code instead of with a Handles clause, so every change
    ''' typed into a cell editor goes to spdList_EditChange.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler spdList.EditChange, AddressOf spdList_EditChange
    End Sub

    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters: function-key visibility first, then control setup, then ProcessCancel
        ' to reset to the selection state, then enable states. Last, Me_SpreadLengthSet(5, 40, -1)
        ' gives the one blank row left by ProcessCancel a code range of 0 to 99999 and a
        ' 40-character name limit until a 区分ＩＤ is loaded.
        Try
            'ボタンタイトルの設定
            SetFuncKeyProperty()
            'コントロールの初期設定
            InitializeControl()
            'キャンセルボタン処理実行（すべての項目を初期化）
            ProcessCancel()
            'ファンクションポタン制御-初期時
            ChangeFuncKeyEnabled()
            'フォーム閉じるイベント処理実行
            Me.InitializeForm()
            '桁数設定
            Me_SpreadLengthSet(5, 40, -1)
        Catch ex As Exception
            ' Any exception during load is shown as a message and the form stays open.
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' ボタンタイトルの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        ' All eight keys are made visible here. ChangeFuncKeyEnabled and the loading and cancel
        ' code decide which of them can be pressed.
        Me.FuncBackVisible = True                   '項目戻し
        Me.FuncNextVisible = True                   '項目進み
        Me.FuncSaveVisible = True                   '登録
        Me.FuncDeleteVisible = True                   '削除
        Me.FuncViewVisible = True                   '照会
        Me.FuncPrintVisible = True                 '印刷
        Me.FuncCancelVisible = True                  '取消
        Me.FuncCloseVisible = True                   '終了
    End Sub

    ''' <summary>
    ''' コントロールの初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeControl()
        'コントロールの書式
        SetControlFormat()
        'スプレッドシートの設定
        SetSpreadSheet()
        'コンボボックスの設定
        SetComboItem()
    End Sub

    ''' <summary>
    ''' コントロールの書式を設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>
    ''' スプレッドシートの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()
        ' Turns Japanese input on for the whole grid by default. FpSpread1_EditModeOn refines this
        ' for each cell as its editor opens.
        spdList.ImeMode = Windows.Forms.ImeMode.On
    End Sub

    ''' <summary>
    ''' セルEdit時にIME制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FpSpread1_EditModeOn(sender As Object, e As EventArgs) Handles spdList.EditModeOn
        ' Reads the active cell when an editor opens. Only a name-column cell that holds a text
        ' cell type gets IME on. Code cells, which Me_SpreadLengthSet makes numeric, get NoControl
        ' so Japanese input is not forced on them.
        Dim iRow As Integer
        Dim iCol As Integer
        '名称にフォーカスの時日本語ON
        iRow = spdList.ActiveSheet.ActiveRowIndex
        iCol = spdList.ActiveSheet.ActiveColumnIndex
        If iCol = SpdCol.NAME Then
            ' Name cells become TextCellType only through Me_SpreadLengthSet, so a name cell that
            ' has not been through it gets NoControl.
            If TypeOf (spdList.ActiveSheet.GetCellType(iRow, iCol)) Is FarPoint.Win.Spread.CellType.TextCellType Then
                spdList.EditingControl.ImeMode = Windows.Forms.ImeMode.[On]
            Else
                spdList.EditingControl.ImeMode = Windows.Forms.ImeMode.[NoControl]
            End If
        Else
            spdList.EditingControl.ImeMode = Windows.Forms.ImeMode.[NoControl]
        End If
    End Sub


    ''' <summary>
    ''' 入力中の文字をセルの桁数（バイト数）までにする
    ''' </summary>
    Private Sub spdList_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs)
        ' Trimming of the text being typed is delegated to the shared helper, which receives the
        ' grid and the editor event arguments.
        Common.SpreadInput.LimitToByteLength(spdList, e)
    End Sub

    ''' <summary>
    ''' コンボボックスの設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()
        '名称マスタのコンボボックスの内容を表示する
        SqlCombo.SetSettingItem(Me.cmb_KubunID, False)
    End Sub

    ''' <summary>
    ''' ファンクションボタン/メニューバーのKEY制御
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()

        ' Two screen states are handled. In Display, the grid is loaded, Save and Cancel are
        ' usable and View is not. Otherwise only View, Cancel and Close are enabled. SpredHyouji
        ' and ProcessCancel later set FuncSaveEnabled directly, which overrides the value set
        ' here.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncBackEnabled = False                '項目戻し
            Me.FuncNextEnabled = False                '項目進み
            Me.FuncSaveEnabled = True                '登録
            If Me.EditMode = EditModeType.NewDataAppend Then
                '追加モードの時
                Me.FuncDeleteEnabled = False                '削除
            Else
                '編集モードの時
                Me.FuncDeleteEnabled = True                 '削除
            End If
            Me.FuncDeleteEnabled = False                '削除
            Me.FuncViewEnabled = False                '照会
            Me.FuncPrintEnabled = False              '印刷
            Me.FuncCancelEnabled = True              '取消
            Me.FuncCloseEnabled = True               '終了
        Else
            Me.FuncBackEnabled = False                '項目戻し
            Me.FuncNextEnabled = False                '項目進み
            Me.FuncSaveEnabled = False                '登録
            Me.FuncDeleteEnabled = False              '削除
            Me.FuncViewEnabled = True                '照会
            Me.FuncPrintEnabled = False              '印刷
            Me.FuncCancelEnabled = True              '取消
            Me.FuncCloseEnabled = True               '終了
        End If
    End Sub

    ''' <summary>
    ''' 行挿入ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_InsRow_Click(sender As Object, e As EventArgs) Handles btn_InsRow.Click
        ' Inserts a blank row above the current one. With the active row at 2, the new row takes
        ' index 2 and the old row 2 becomes row 3. The active cell stays at index 2, now the new
        ' row's code cell.
        Try
            Dim CodeLength As Integer
            Dim NameLength As Integer

            ' Layout is suspended while rows and cell types change and resumed before focus
            ' returns to the grid.
            spdList.SuspendLayout()
            With spdList.ActiveSheet
                .AddRows(.ActiveRowIndex, 1)
                .SetActiveCell(.ActiveRowIndex, SpdCol.CODE)
            End With
            ' The digit limits come from the settings DataRow cached in cmb_KubunID.Tag. The row
            ' buttons are enabled only by SpredHyouji, which runs after Tag is set. Only the new
            ' row gets cell types, because the rows that already existed have theirs.
            CodeLength = CType(cmb_KubunID.Tag, DataRow)("コード桁数")
            NameLength = CType(cmb_KubunID.Tag, DataRow)("名称桁数")
            Me_SpreadLengthSet(CodeLength, NameLength, spdList.ActiveSheet.ActiveRowIndex)
            spdList.ResumeLayout()
            spdList.Focus()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Return
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 行追加ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_AddRow_Click(sender As Object, e As EventArgs) Handles btn_AddRow.Click
        ' Adds a blank row below the current one. With the active row at 2, the row is added at 3
        ' and the active cell moves to row 3's code column. It then gets the same cell types as in
        ' btn_InsRow_Click.
        Try
            Dim CodeLength As Integer
            Dim NameLength As Integer

            spdList.SuspendLayout()
            With spdList.ActiveSheet
                .AddRows(.ActiveRowIndex + 1, 1)
                .SetActiveCell(.ActiveRowIndex + 1, SpdCol.CODE)
            End With
            CodeLength = CType(cmb_KubunID.Tag, DataRow)("コード桁数")
            NameLength = CType(cmb_KubunID.Tag, DataRow)("名称桁数")
            Me_SpreadLengthSet(CodeLength, NameLength, spdList.ActiveSheet.ActiveRowIndex)
            spdList.ResumeLayout()
            spdList.Focus()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Return
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' 行削除ボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDeleteRow_Click(sender As Object, e As EventArgs) Handles btn_DeleteRow.Click
        ' Removes the active row, but the grid always keeps at least one row. When only one row
        ' exists, the row count is reset to 0 and then 1, which leaves a single empty row.
        Try
            Dim DeleteRow As Integer
            spdList.SuspendLayout()
            With spdList.ActiveSheet
                If .RowCount = 1 Then
                    .RowCount = 0
                    .RowCount = 1
                    .SetActiveCell(0, SpdCol.CODE)
                Else
                    DeleteRow = .ActiveRowIndex
                    ' The active row is parked at 0 before the removal, so the active index does
                    ' not point at the row being removed.
                    .ActiveRowIndex = 0
                    .Rows.Remove(DeleteRow, 1)
                    ' RowCount has already dropped by one here. With 5 rows and row 2 deleted,
                    ' RowCount is 4 and 2 <= 4, so row 2 becomes active, and row 2 is the row that
                    ' followed the deleted one.
                    If DeleteRow <= .RowCount Then
                        .ActiveRowIndex = DeleteRow
                    End If
                End If
            End With
            spdList.ResumeLayout()
            spdList.Focus()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
            Return
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' ファンクションボタン制御-項目戻しボタンクリック(F1)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function BackPageClick() As Boolean
        ' ProcessMovePage always returns True. If it throws, the exception is shown and the method
        ' still returns True.
        Try
            Return Me.ProcessMovePage(PageMoveType.BackPage)
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        ' Reached only after an exception has been shown.
        Return True
    End Function

    ''' <summary>
    ''' ファンクションボタン制御-項目進みボタンクリック(F2)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function NextPageClick() As Boolean
        Try
            Return Me.ProcessMovePage(PageMoveType.NextPage)
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' ファンクションボタン制御-登録ボタンクリック(F3)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function SaveClick() As Boolean
        ' Returns False when validation fails or the user declines the confirmation. Otherwise it
        ' returns the result of ProcessSave.
        Try
            '保存可能か内部チェック
            If Not IsSavable() Then
                Return False
            End If
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Save) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessSave()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' ファンクションボタン制御-削除ボタンクリック(F4)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function DeleteClick() As Boolean
        ' IsDeletable and ProcessDelete both return True without doing anything, so confirming the
        ' prompt deletes nothing.
        Try
            If Not IsDeletable() Then
                Return False
            End If
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Delete) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessDelete()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' ファンクションボタン制御-照会ボタンクリック(F5)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ViewClick() As Boolean
        ' IsDisplay always returns True, so this goes straight to ProcessDisplay, which loads the
        ' selected 区分ＩＤ.
        Try
            If Not Me.IsDisplay() Then
                Return False
            End If
            Return Me.ProcessDisplay()
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' ファンクションボタン制御-印刷ボタンクリック(F6)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PrintClick() As Boolean
        ' Printing does nothing and reports success.
        Return True
    End Function

    ''' <summary>
    ''' ファンクションボタン制御-取消ボタンクリック(F8)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function CancelClick() As Boolean
        ' Button2 is the default in the cancel prompt, so pressing Enter does not discard the
        ' input. If the user declines, focus goes back to the combo when it is still enabled
        ' (selection state). Otherwise it goes to the grid, because SpredHyouji disables the
        ' combo.
        Try
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessCancel()
            Else
                If Me.cmb_KubunID.Enabled = True Then
                    Me.cmb_KubunID.Focus()
                Else
                    spdList.Focus()
                End If
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' ファンクションボタン制御-終了ボタンクリック(F12)
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function CloseClick() As Boolean
        ' Only after the user confirms does ProcessClose run, which brings the main menu forward.
        Try
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                Return Me.ProcessClose()
            Else
                Return False
            End If
        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function


    ''' <summary>
    ''' 照会処理（照会可能か検証して照会処理へ移動）
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function Display() As Boolean
        ' Follows the same check-then-load path as ViewClick.
        Try
            If Not IsDisplay() Then
                Return False
            End If
            Return ProcessDisplay()

        Catch ex As Exception
            MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' 照会が可能か検証します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDisplay() As Boolean
        ' No preconditions are checked before display.
        Return True
    End Function

    ''' <summary>
    ''' 登録可能か検証します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsSavable() As Boolean
        ' Walks every row in order and stops at the first failure, which shows a message, moves
        ' focus to the bad cell and returns False. The checks, in order, are: code required, name
        ' required, no duplicate code, and code and name byte lengths within the limits in the
        ' cached settings row.
        Dim drow As New List(Of String)
        Dim beforIndex As Integer = 0
        For rowCnt As Integer = 0 To spdSheet.RowCount - 1
            Dim bfCode As String = spdSheet.Cells(rowCnt, SpdCol.CODE).Text.Trim
            Dim bfName As String = spdSheet.Cells(rowCnt, SpdCol.NAME).Text.Trim

            'データのない行はチェック対象にしない。
            If spdSheet.RowCount = 1 AndAlso bfCode.Length = 0 AndAlso bfName.Length = 0 Then
                Exit For  '1行あってデータがない場合を除く
            End If
            'コード
            If bfCode.Length = 0 Then
                MessageManager.ErrorMsg("コードが未入力です。")
                spdList.Focus()
                SetFocus(Me.spdList, rowCnt, SpdCol.CODE)
                Return False
            End If
            '名称
            If bfName.Length = 0 Then
                MessageManager.ErrorMsg("名称が未入力です。")
                spdList.Focus()
                SetFocus(Me.spdList, rowCnt, SpdCol.NAME)
                Return False
            End If

            'コードの重複チェック
            If spdList.ActiveSheet.Cells(rowCnt, SpdCol.CODE).Text <> String.Empty Then
                ' For example, if rows 0 and 3 both hold code 12, IndexOf returns 0. The message
                ' names rows 1 and 4 (counted from 1), and the active cell moves to the first of
                ' the two.
                beforIndex = drow.IndexOf(spdList.ActiveSheet.Cells(rowCnt, SpdCol.CODE).Text)
                If beforIndex <> -1 Then
                    MessageManager.ErrorMsg("" + (beforIndex + 1).ToString + "行目と、" + (rowCnt + 1).ToString + "行目のコードが重複しています")
                    spdList.ActiveSheet.SetActiveCell(beforIndex, SpdCol.CODE)
                    Return False
                Else
                    drow.Add(spdList.ActiveSheet.Cells(rowCnt, SpdCol.CODE).Text)
                End If
            End If

            'コードの文字数
            If MyUtility.Str.GetByteCount(bfCode) > CInt(CType(cmb_KubunID.Tag, DataRow)("コード桁数")) Then
                MessageManager.ErrorMsg("コードの入力文字数が制限を超えています。")
                spdSheet.SetActiveCell(rowCnt, SpdCol.CODE)
                Return False
            End If

            '名称の文字数
            If MyUtility.Str.GetByteCount(bfName) > CInt(CType(cmb_KubunID.Tag, DataRow)("名称桁数")) Then
                MessageManager.ErrorMsg("名称の入力文字数が制限を超えています。")
                spdSheet.SetActiveCell(rowCnt, SpdCol.NAME)
                Return False
            End If

        Next

        ' Reached only when every row passed, or after the single-blank-row exit.
        Return True
    End Function

    ''' <summary>
    ''' 削除が可能か検証します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsDeletable() As Boolean
        ' Deletion has no preconditions.
        Return True
    End Function

    ''' <summary>
    ''' 印刷が可能か検証します。
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function IsPrintable() As Boolean
        ' Printing has no preconditions.
        Return True
    End Function

    ''' <summary>
    ''' 照会処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDisplay() As Boolean
        'モードを設定
        Me.EditMode = EditModeType.DataEdit

        '名称マスタデータの取得
        Dim Param As New List(Of String)
        ' Builds the filter for the settings lookup from the combo's OutValue.
        Param.Add("区分ＩＤ = " + cmb_KubunID.OutValue)
        ' Caches the first settings row in Tag. Its コード桁数, 名称桁数 and ユーザ編集区分 are read by
        ' SpredHyouji, IsSavable and the row buttons, so Tag must be set before SpredHyouji runs.
        ' If the lookup returns no rows, Rows(0) throws, and the caller's catch shows the
        ' exception.
        cmb_KubunID.Tag = SqlGet.名称設定マスタ(Param, Nothing).Rows(0)
        '名称マスタデータの表示
        SpredHyouji()
        Return True
    End Function

    ''' <summary>
    ''' 前・後ページへ移動処理
    ''' </summary>
    ''' <param name="move"></param>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessMovePage(ByVal move As BaseForm.PageMoveType) As Boolean
        ' There is no paging, so moving always reports success.
        Return True
    End Function

    ''' <summary>
    ''' 登録処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessSave() As Boolean
        ' Saving replaces everything. A DELETE of all M_MEISYO rows for the 区分ＩＤ is queued first,
        ' then one INSERT for each non-blank grid row, and all are run by a single Execute. Rows
        ' removed from the grid are therefore removed from the table.
        Dim SqlStatement As New StringBuilder
        Dim MyCommand As SqlserCommand = SqlDB.GetCommand()

        ' The one builder is cleared before each statement is built.
        SqlStatement.Length = 0
        SqlStatement.Append("DELETE FROM M_MEISYO WHERE 区分ＩＤ = " + cmb_KubunID.OutValue)
        MyCommand.AddQuery(SqlStatement.ToString)
        For Rows As Integer = 0 To spdSheet.RowCount - 1

            Dim iKubunID As String
            Dim iKubunCode As String
            Dim iKubunIDCode As String
            Dim iKubunName As String

            iKubunCode = spdSheet.Cells(Rows, SpdCol.CODE).Text.Trim
            iKubunName = spdSheet.Cells(Rows, SpdCol.NAME).Text.Trim

            ' Rows with both cells blank are skipped. IsSavable lets such a row through only when
            ' it is the grid's only row.
            If iKubunCode.Length = 0 And iKubunName.Length = 0 Then
                Continue For
            End If

            '値設定
            iKubunID = cmb_KubunID.OutValue
            iKubunIDCode = iKubunCode
            ' 区分ＩＤコード is the 区分ＩＤ followed by the code left-padded with zeros to 5 characters.
            ' OutValue "12" with code "7" gives "1200007".
            iKubunIDCode = cmb_KubunID.OutValue + iKubunIDCode.PadLeft(5, "0"c)

            SqlStatement.Length = 0
            SqlStatement.Append(" INSERT INTO M_MEISYO (")
            SqlStatement.Append("    削除区分")
            SqlStatement.Append("  , 更新端末")
            SqlStatement.Append("  , 更新日時")
            SqlStatement.Append("  , 区分ＩＤ")
            SqlStatement.Append("  , 区分コード")
            SqlStatement.Append("  , 区分ＩＤコード")
            SqlStatement.Append("  , 区分名称")
            SqlStatement.Append(" ) VALUES ( ")
            ' New rows are written with 削除区分 0. 更新日時 is a 14-digit yyyyMMddHHmmss string of the
            ' local time.
            SqlStatement.Append("   " + 0.ToString)                                 '削除区分
            SqlStatement.Append(" ,'" + UserInfo.SvMyName + "'")                    '更新端末
            SqlStatement.Append(" ,'" + Now().ToString("yyyyMMddHHmmss") + "'")     '更新日時
            SqlStatement.Append(" , " + cmb_KubunID.OutValue)                       '区分ＩＤ
            ' The 区分ＩＤ, the code and the combined code are appended unquoted, as numbers. Only the
            ' name is quoted, after MyUtility.Str.IwantDbString.
            SqlStatement.Append(" , " + iKubunCode)                       '区分コード
            SqlStatement.Append(" , " + iKubunIDCode)                       '区分ＩＤコード
            SqlStatement.Append(" ,'" + MyUtility.Str.IwantDbString(iKubunName) + "'")             '区分名称
            SqlStatement.Append(" ) ")

            MyCommand.AddQuery(SqlStatement.ToString)
        Next

        ' If the batch does not return OK, the lock message is shown and False is returned. On
        ' success the grid is left as it is and is not reloaded.
        If MyCommand.Execute <> SqlDB.SqlStatus.OK Then
            MessageManager.LockMsg()
            Return False
        End If
        'メッセージ表示
        MessageManager.CustomMsg("登録しました。", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Return True
    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDelete() As Boolean
        '未使用
        Return True
    End Function

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessPrint() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 取消処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCancel() As Boolean
        '初期表示のモードにする
        Me.cmb_KubunID.SelectedIndex = 0 '空データ
        ' Clears the grid down to one empty row. Setting the count to 0 first drops all existing
        ' rows.
        spdSheet.RowCount = 0
        spdSheet.RowCount = 1
        spdSheet.SetActiveCell(0, 0)

        ' Returns to the selection state: only the combo is usable, and the grid, row buttons and
        ' Save stay off until SpredHyouji runs. Tag keeps the last settings row.
        cmb_KubunID.Enabled = True
        spdList.Enabled = False
        btn_InsRow.Enabled = False
        btn_AddRow.Enabled = False
        btn_DeleteRow.Enabled = False
        FuncSaveEnabled = False

        ' The notice label is hidden here. SpredHyouji shows it only when the loaded 区分ＩＤ is not
        ' user-editable.
        lblMsg.Visible = False
        SetFocus(cmb_KubunID)
        Return True
    End Function

    ''' <summary>
    ''' 閉じる処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessClose() As Boolean

        'メインメニュー画面に戻る
        My.Forms.frmMainMenu.Activate()

        ' Brings the main menu form to the front. This method does not close the current form.
        Return True
    End Function

    ''' <summary>
    ''' コンボボックスが変わったときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb_KubunID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_KubunID.SelectedIndexChanged
        ' Picking a non-empty 区分ＩＤ loads it at once, the same as ProcessDisplay except that
        ' EditMode is not set. SpredHyouji then disables the combo, so the next change is possible
        ' only after a cancel.
        If Not String.IsNullOrEmpty(cmb_KubunID.OutValue) Then
            '名称マスタデータの取得
            Dim Param As New List(Of String)
            Param.Add("区分ＩＤ = " + cmb_KubunID.OutValue)
            cmb_KubunID.Tag = SqlGet.名称設定マスタ(Param, Nothing).Rows(0)
            '名称マスタデータの表示
            SpredHyouji()
        End If
    End Sub

    ''' <summary>
    ''' エンター処理
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb_KubunID_EnterKeyDown(e As CustomKeyEventArgs) Handles cmb_KubunID.EnterKeyDown
        ' Enter on the combo reloads the current 区分ＩＤ through the same steps as a selection
        ' change.
        If Not String.IsNullOrEmpty(cmb_KubunID.OutValue) Then
            '名称マスタデータの取得
            Dim Param As New List(Of String)
            Param.Add("区分ＩＤ = " + cmb_KubunID.OutValue)
            cmb_KubunID.Tag = SqlGet.名称設定マスタ(Param, Nothing).Rows(0)
            '名称マスタデータの表示
            SpredHyouji()
        End If
    End Sub

    ''' <summary>
    ''' 名称マスタデータの表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SpredHyouji()
        ' Loads the M_MEISYO rows for the selected 区分ＩＤ, ordered by 区分コード, and switches the form
        ' to the editing state. It relies on Tag already holding that 区分ＩＤ's settings row.
        Try
            Dim sb As New StringBuilder
            Dim TmpTable As New DataTable
            Dim CodeLength As Integer
            Dim NameLength As Integer

            '登録ボタンの制御
            FuncSaveEnabled = False
            sb.Length = 0
            sb.Append(" SELECT * FROM M_MEISYO A WHERE 区分ＩＤ = " + cmb_KubunID.OutValue + " ORDER BY 区分コード ")

            TmpTable.Clear()
            TmpTable = SqlDB.SqlSelect(sb.ToString)

            If CType(cmb_KubunID.Tag, DataRow)("ユーザ編集区分").ToString = "1" Then
                FuncSaveEnabled = True
                lblMsg.Visible = False
            Else
                lblMsg.Visible = True
            End If
            ' Locks the combo and unlocks the grid and row buttons. Changing to another 区分ＩＤ now
            ' requires a cancel.
            cmb_KubunID.Enabled = False
            spdList.Enabled = True
            btn_InsRow.Enabled = True
            btn_AddRow.Enabled = True
            btn_DeleteRow.Enabled = True
            ' Resets the grid to one row per record. An empty result still leaves one blank row to
            ' type into.
            spdSheet.RowCount = 0
            spdSheet.RowCount = TmpTable.Rows.Count
            If TmpTable.Rows.Count = 0 Then
                spdSheet.RowCount = 1
            End If

            CodeLength = CType(cmb_KubunID.Tag, DataRow)("コード桁数")
            NameLength = CType(cmb_KubunID.Tag, DataRow)("名称桁数")
            ' Cell types for every row are set before the values are filled in, using the limits
            ' from the cached settings row.
            Me_SpreadLengthSet(CodeLength, NameLength) 'スプレッド全体で設定（-1）

            If TmpTable.Rows.Count > 0 Then
                With Me.spdSheet
                    For ii As Integer = 0 To TmpTable.Rows.Count - 1
                        ' Fills the code and name columns row by row in the query's 区分コード order.
                        .Cells(ii, SpdCol.CODE).Value = TmpTable.Rows(ii)("区分コード")
                        .Cells(ii, SpdCol.NAME).Value = TmpTable.Rows(ii)("区分名称")
                    Next
                End With
            End If

            ' Focus goes to the top-left cell so input starts at the first code.
            spdSheet.SetActiveCell(0, 0)

            spdList.Focus()
            SetFocus(spdList, 0, 0)

            ' View stays off while a 区分ＩＤ is loaded. Cancel brings it back through the base state.
            FuncViewEnabled = False

        Catch ex As Exception
            ' On an exception the message is shown and the method returns, skipping any steps that
            ' had not run yet.
            MessageManager.ExceptionMsg(ex)
            Return
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Ex　Spreadの長さの設定
    ''' </summary>
    ''' <param name="CodeLength"></param>
    ''' <param name="NameLength"></param>
    ''' <param name="targetRow"></param>
    ''' <remarks></remarks>
    Private Sub Me_SpreadLengthSet(CodeLength As Integer, NameLength As Integer, Optional targetRow As Integer = -1)
        ' Applies the column limits to every row when targetRow is negative, and to that row only
        ' otherwise. Each row gets its own new cell type instances. Code cells become whole
        ' numbers from 0 to 10^CodeLength - 1, so CodeLength 3 gives 0 to 999. Name cells become
        ' text cells with MaxLength NameLength.
        Dim RowCnt As Integer

        ' At form load this runs with -1 while the grid has one row, so only row 0 is set.
        If targetRow < 0 Then
            For RowCnt = 0 To spdSheet.RowCount - 1
                'スプレッド全体で設定
                Dim CellCell As New FarPoint.Win.Spread.CellType.NumberCellType

                Dim CellName As New FarPoint.Win.Spread.CellType.TextCellType
                CellCell.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.False
                CellCell.MinimumValue = 0
                ' Only CodeLength values 1 to 5 set a maximum. Any other value leaves the cell
                ' type's own default maximum.
                Select Case CodeLength
                    Case 1
                        CellCell.MaximumValue = 9
                    Case 2
                        CellCell.MaximumValue = 99
                    Case 3
                        CellCell.MaximumValue = 999
                    Case 4
                        CellCell.MaximumValue = 9999
                    Case 5
                        CellCell.MaximumValue = 99999
                End Select
                CellCell.DecimalPlaces = 0
                spdSheet.Cells.Get(RowCnt, SpdCol.CODE).CellType = CellCell

                ' Arrow keys are left to the grid rather than the editor. The name accepts all IME
                ' characters, and its TextCellType is what FpSpread1_EditModeOn checks before
                ' turning Japanese input on.
                CellName.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.False
                CellName.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
                CellName.MaxLength = NameLength
                spdSheet.Cells.Get(RowCnt, SpdCol.NAME).CellType = CellName
            Next
        Else
            '指定行のみ設定
            Dim CellCell As New FarPoint.Win.Spread.CellType.NumberCellType

            Dim CellName As New FarPoint.Win.Spread.CellType.TextCellType
            CellCell.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.False
            CellCell.MinimumValue = 0
            Select Case CodeLength
                Case 1
                    CellCell.MaximumValue = 9
                Case 2
                    CellCell.MaximumValue = 99
                Case 3
                    CellCell.MaximumValue = 999
                Case 4
                    CellCell.MaximumValue = 9999
                Case 5
                    CellCell.MaximumValue = 99999
            End Select
            CellCell.DecimalPlaces = 0
            spdSheet.Cells.Get(targetRow, SpdCol.CODE).CellType = CellCell

            CellName.AcceptsArrowKeys = FarPoint.Win.SuperEdit.AcceptsArrowKeys.False
            CellName.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
            CellName.MaxLength = NameLength
            spdSheet.Cells.Get(targetRow, SpdCol.NAME).CellType = CellName
        End If
    End Sub

End Class
