' A maintenance screen for a table of category IDs, shown as rows in a spreadsheet grid that the
' user edits freely and then saves all at once. On load, ProcessCancel clears the list and calls
' CallDisplay, which fills the grid from the settings master query through ProcessDisplay. The row
' buttons add blank rows, or remove a row only when the name master has no live record using that
' ID. Saving runs IsSavable over every row, asks for confirmation, then ProcessSave queues a
' DELETE of all M_SETTING rows followed by one INSERT per non-blank grid row and runs them with
' one Execute call. After a successful save the form closes.
Imports CommonForm
Imports MyMessage
Imports MySqlDB
Imports MyUtility


Public Class MMX991

#Region "クラス変数"
    ''' <summary>
    ''' Grid column indices: MCID is 0 and each later member takes the next integer, so the member
    ''' order must match the column layout of spdSheet.
    ''' </summary>
    Enum SpdCol
        MCID = 0        '区分ID
        MCNAME          '区分ID名称
        CODE_KETA       'ｺｰﾄﾞ桁
        NAME_KETA       '名称桁
        EDIT_KBN        'ユーザ編集許可
        KOSHIN_PCNAME   '更新端末
        KOSHIN_DATETIME '更新日時
    End Enum

    ''' <summary>
    ''' The smallest grid size after loading. More records make the grid grow to fit them: 45
    ''' records give 45 rows, while 12 records still give 30 rows.
    ''' </summary>
    Const DEFAULT_ROWS As Integer = 30

#End Region

#Region "コントロールメソッド"
    ''' <summary>
    ''' The order matters. Key visibility is set first, then the controls (which hides the update
    ''' columns), then ProcessCancel loads the data, and only then is key enablement applied from
    ''' FormDisplayStatus. Any exception is shown as a message and the form still opens.
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetFuncKeyProperty()                                            'キーフラグ設定
            InitializeControl()                                             'コントロール初期化
            ProcessCancel()
            ChangeFuncKeyEnabled()                                          'ファンクションキーを制御
            InitializeForm()                                                '他に初期化が必要な場合はここで実装
        Catch ex As Exception                                               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Once the form is visible, the current row gets the input focus colour and the cursor goes to
    ''' the top-left cell, so typing goes straight into the grid.
    ''' </summary>
    Private Sub Form_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).BackColor = ColorInfo.InputFocusColor     '入力フォーカス色
        Me.spdSheet.SetActiveCell(0, 0)
        Me.spdList.Focus()
    End Sub
#End Region

#Region "初期化"

    ''' <summary>
    ''' ファンクションキープロパティセット
    ''' </summary>
    ''' <remarks>使用するファンクションキーのflagを立てる</remarks>
    Protected Overrides Sub SetFuncKeyProperty()
        'ファンクションキーフラグ初期化
        Me.FuncBackVisible = True           '戻る
        Me.FuncNextVisible = True          '次へ
        Me.FuncSaveVisible = True           '更新
        Me.FuncDeleteVisible = True         '削除
        Me.FuncViewVisible = True           '参照
        Me.FuncPrintVisible = True          '印刷
        Me.FuncCancelVisible = True         '取消
        Me.FuncCloseVisible = True          '閉じる

    End Sub

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    ''' <remarks>コントロールの入力可、プロパティ、コンボボックスの設定等</remarks>
    Protected Overrides Sub InitializeControl()
        SetControlFormat()                  'コントロールの設定
        SetSpreadSheet()                    'スプレッドの設定
        SetComboItem()                      'コンボボックス項目設定
    End Sub

    ''' <summary>
    ''' コントロールフォーマット設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetControlFormat()

    End Sub

    ''' <summary>
    ''' スプレッド設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetSpreadSheet()

        '表示制御
        spdSheet.ColumnHeader.Columns(SpdCol.KOSHIN_PCNAME).Visible = False
        ' The update terminal and update time columns are still filled by ProcessDisplay, only
        ' hidden. ProcessSave does not read them; it writes the current user's terminal name and
        ' the current time instead.
        spdSheet.ColumnHeader.Columns(SpdCol.KOSHIN_DATETIME).Visible = False

    End Sub

    ''' <summary>
    ''' コンボボックス項目設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetComboItem()

    End Sub

    ''' <summary>
    ''' ファンクションキー制御
    ''' </summary>
    ''' <remarks>ファンクションキーの有効、無効の制御を行う</remarks>
    Protected Overrides Sub ChangeFuncKeyEnabled()

        '表示モード時と編集モード時で制御を分ける
        If Me.FormDisplayStatus = BaseForm.DisplayStatus.Display Then

            ' Both branches apply the same settings, so in either status only save, cancel and
            ' close are enabled.
            Me.FuncBackEnabled = False          '戻る
            Me.FuncNextEnabled = False         '次へ
            Me.FuncSaveEnabled = True           '更新
            Me.FuncDeleteEnabled = False        '削除
            Me.FuncViewEnabled = False          '参照
            Me.FuncPrintEnabled = False         '印刷
            Me.FuncCancelEnabled = True         '取消
            Me.FuncCloseEnabled = True          '閉じる

        Else

            Me.FuncBackEnabled = False          '戻る
            Me.FuncNextEnabled = False         '次へ
            Me.FuncSaveEnabled = True           '更新
            Me.FuncDeleteEnabled = False        '削除
            Me.FuncViewEnabled = False          '参照
            Me.FuncPrintEnabled = False         '印刷
            Me.FuncCancelEnabled = True         '取消
            Me.FuncCloseEnabled = True          '閉じる

        End If

    End Sub
#End Region

#Region "Gridボタンイベント"
    ''' <summary>
    ''' Also wired to ExCustomButton1. Inserts one blank row right under the active row and moves
    ''' the cursor to its first column: with row 4 active, the new row is index 5 and the cursor
    ''' goes to (5, 0).
    ''' </summary>
    Private Sub btnAddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_AddRow.Click, ExCustomButton1.Click
        '行挿入

        Me.spdSheet.AddRows(Me.spdSheet.ActiveRowIndex + 1, 1)
        Me.spdSheet.SetActiveCell(Me.spdSheet.ActiveRowIndex + 1, 0)
        Me.spdList.Focus()

    End Sub

    ''' <summary>
    ''' Nothing is removed when the grid has a single row, so the grid never becomes empty.
    ''' </summary>
    Private Sub btnDeleteRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DeleteRow.Click
        '行削除

        If spdSheet.RowCount > 1 Then

            '区分IDチェック
            Dim mcid As String = spdSheet.Cells(spdSheet.ActiveRowIndex, SpdCol.MCID).Text
            ' A row whose ID cell is blank or only spaces is left in place, and focus simply
            ' returns to the grid.
            If mcid.Trim.Length <> 0 Then

                '使われているか
                Dim dt As DataTable = MySqlDB.SqlGet.名称マスタ(New List(Of String) From {"削除区分 = " & 0, "区分ＩＤ = " & CInt(mcid)}, Nothing)

                If dt.Rows.Count = 0 Then

                    ' Removal only changes the grid. The table changes when the whole grid is
                    ' written back by ProcessSave.
                    Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).Remove()

                Else

                    ' The row is kept and the cursor returns to its ID cell so the user can see
                    ' which row was refused.
                    MessageManager.ErrorMsg("この区分ＩＤは、名称マスタで使用されている為、削除できません。")
                    Me.spdList.Focus()
                    Me.spdSheet.SetActiveCell(Me.spdSheet.ActiveRowIndex, SpdCol.MCID)
                    Return

                End If
            End If
        End If

        Me.spdList.Focus()

    End Sub

#End Region

#Region "ファンクションキー押下"

    ''' <summary>
    ''' 戻る押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>前レコードの表示又は前の画面に戻る</remarks>
    Protected Overrides Function BackPageClick() As Boolean

        ' Delegates to ProcessMovePage, which returns True without moving. After an exception the
        ' message is shown and True is returned.
        Try
            '戻る制御
            Return Me.ProcessMovePage(BaseForm.PageMoveType.BackPage)

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 次へ押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>次レコードの表示又は次の画面に遷移する</remarks>
    Protected Overrides Function NextPageClick() As Boolean

        Try
            '次へ制御
            Return Me.ProcessMovePage(BaseForm.PageMoveType.NextPage)

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 更新押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>検索画面で編集したデータの更新と、新規更新を行う</remarks>
    Protected Overrides Function SaveClick() As Boolean

        ' Returns False when validation fails, the user declines, or the save fails, and the form
        ' then stays open for correction. Only a confirmed, successful save closes the form.
        Try
            '更新可能チェック
            If Me.IsSavable = False Then Return False
            '更新確認
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Save) = Windows.Forms.DialogResult.Yes Then
                '保存処理
                If Not Me.ProcessSave() Then Return False
                '検索画面に戻る
                Me.Close()
            Else
                Return False
            End If

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function


    ''' <summary>
    ''' 削除押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>検索画面で編集したデータの削除を行う</remarks>
    Protected Overrides Function DeleteClick() As Boolean

        ' IsDeletable and ProcessDelete both return True without touching data, so a confirmed
        ' delete only returns True.
        Try

            '削除可能チェック
            If Me.IsDeletable = False Then Return False
            '削除確認
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Delete) = Windows.Forms.DialogResult.Yes Then
                '削除処理
                Return Me.ProcessDelete()

            Else
                Return False
            End If

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function


    ''' <summary>
    ''' 印刷押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>帳票イベント処理へ</remarks>
    Protected Overrides Function PrintClick() As Boolean

        ' After the IsPrintable check, the form is only reactivated; ProcessPrint is not called
        ' from here.
        Try

            '印刷時更新チェック
            If Me.IsPrintable = False Then Return False

            Me.Activate()

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 取消押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function CancelClick() As Boolean

        ' The cancel confirmation defaults to the second button, so pressing Enter at the prompt
        ' keeps the unsaved edits.
        Try
            '取消確認
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Cancel, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                '取消処理
                Return Me.ProcessCancel()

            Else
                Return False
            End If

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 閉じる押下
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>検索画面へ戻る</remarks>
    Protected Overrides Function CloseClick() As Boolean

        ' After confirmation, the result of ProcessClose is returned, and that method activates
        ' the main menu form.
        Try
            '閉じるの確認
            If MessageManager.ComfirmeMsg(MessageManager.MsgType.Close) = Windows.Forms.DialogResult.Yes Then
                '閉じる処理
                Return Me.ProcessClose()

            Else
                Return False
            End If

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function

#End Region

#Region "ファンクション処理"
    ''' <summary>
    ''' 参照処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>一覧画面の状態で内容を表示する</remarks>
    Protected Overrides Function Display() As Boolean

        ' IsDisplay always passes, so this returns whatever ProcessDisplay returns unless an
        ' exception is raised.
        Try
            '表示可能チェック
            If Me.IsDisplay = False Then Return False

            '内容の表示処理
            Return Me.ProcessDisplay()

        Catch ex As Exception               'Errorならメッセージ表示
            MessageManager.ExceptionMsg(ex)
        Finally
        End Try

        Return True

    End Function
#End Region

#Region "入力・条件チェック"

    ''' <summary>
    ''' 参照可能チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>データを参照可能かチェックする</remarks>
    Protected Overrides Function IsDisplay() As Boolean

        Return True

    End Function
    ''' <summary>
    ''' 更新時入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>保存処理前に入力チェックを行う</remarks>
    Protected Overrides Function IsSavable() As Boolean

        ' Collects the IDs seen so far to detect duplicates. The comparison is on the raw cell
        ' text, so "1" and "01" count as different IDs.
        Dim listMCID As New List(Of String)
        Dim mcid As String = ""
        Dim mcname As String = ""

        ' The cursor is reset to the top-left first. Each failed check then moves the active cell
        ' to the cell that failed, and the first failure stops the scan.
        SetFocus(spdList, 0, 0)

        '行数分チェック
        For no As Integer = 0 To spdSheet.RowCount - 1

            ' A row is skipped only when both ID and name are empty, the same rule ProcessSave
            ' uses, so every row that passes these checks is the set of rows that gets inserted.
            mcid = spdSheet.Cells(no, SpdCol.MCID).Text
            mcname = spdSheet.Cells(no, SpdCol.MCNAME).Text

            '空行はチェック処理しない
            If mcid.Length = 0 And mcname.Length = 0 Then Continue For

            '区分ID名称未入力チェック
            If mcid.Length > 0 AndAlso mcname.Length = 0 Then
                MessageManager.ErrorMsg("区分ID名称が入力されていません。")
                spdSheet.SetActiveCell(no, SpdCol.MCNAME)
                Return False
            End If

            '区分ID未入力
            If mcname.Length > 0 AndAlso mcid.Length = 0 Then
                MessageManager.ErrorMsg("区分IDが入力されていません。")
                spdSheet.SetActiveCell(no, SpdCol.MCID)
                Return False
            End If

            '区分ID名称文字数
            If MyUtility.Str.GetByteCount(mcname) > 40 Then
                MessageManager.ErrorMsg("区分ID名称の入力文字数が制限を超えています。")
                spdSheet.SetActiveCell(no, SpdCol.MCNAME)
                Return False
            End If

            '区分ID重複チェック
            If listMCID.Contains(mcid) Then
                MessageManager.ErrorMsg("区分IDが重複しています。")
                spdSheet.SetActiveCell(no, SpdCol.MCID)
                Return False
            Else
                listMCID.Add(mcid)
            End If

        Next

        Return True
    End Function

    ''' <summary>
    ''' 削除時入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>削除処理呼出し前に入力チェックを行う</remarks>
    Protected Overrides Function IsDeletable() As Boolean

        Return True

    End Function
    ''' <summary>
    ''' 帳票印刷入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>帳票印刷前に入力チェックを行う</remarks>
    Protected Overrides Function IsPrintable() As Boolean

        Return True

    End Function

#End Region
#Region "内部処理"
    ''' <summary>
    ''' データ参照処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>選択レコードの内容を表示する</remarks>
    Protected Overrides Function ProcessDisplay() As Boolean

        ' The row count set here is always replaced below, either by DEFAULT_ROWS or by the record
        ' count.
        Me.spdSheet.RowCount = 20

        '該当レコードを取得する
        Dim dt As DataTable = MySqlDB.SqlGet.名称設定マスタ(New List(Of String), New List(Of String) From {"区分ＩＤ"})
        '該当レコードなし
        If dt.Rows.Count = 0 Then
            ' With no records, the user starts from 30 blank rows.
            spdSheet.RowCount = DEFAULT_ROWS
            SetFocus(spdList, 0, 0)
            Return True
        End If

        ' Layout is suspended while the cells are written and resumed once the loop and the active
        ' cell are set.
        Me.spdList.SuspendLayout()

        With Me.spdSheet

            '行数設定
            If dt.Rows.Count > DEFAULT_ROWS Then
                .RowCount = dt.Rows.Count
            Else
                .RowCount = DEFAULT_ROWS
            End If

            '表示
            For i As Integer = 0 To dt.Rows.Count - 1

                ' Records fill rows from index 0 in the order the query returns them. Rows after
                ' the last record stay empty, and the save checks and insert loop skip them.
                .Cells(i, SpdCol.MCID).Value = dt.Rows(i).Item("区分ＩＤ")
                .Cells(i, SpdCol.MCNAME).Value = dt.Rows(i).Item("区分ＩＤ名称")
                ' The three numeric columns go through clsUtil.nz with 0 as its second argument
                ' before CInt.
                .Cells(i, SpdCol.CODE_KETA).Value = CInt(clsUtil.nz(dt.Rows(i).Item("コード桁数"), 0))
                .Cells(i, SpdCol.NAME_KETA).Value = CInt(clsUtil.nz(dt.Rows(i).Item("名称桁数"), 0))
                .Cells(i, SpdCol.EDIT_KBN).Value = CInt(clsUtil.nz(dt.Rows(i).Item("ユーザ編集区分"), 0))
                .Cells(i, SpdCol.KOSHIN_PCNAME).Value = dt.Rows(i).Item("更新端末")
                .Cells(i, SpdCol.KOSHIN_DATETIME).Value = dt.Rows(i).Item("更新日時")

            Next

            '修正1行は選択しとく
            .SetActiveCell(0, 0)

        End With

        Me.spdList.ResumeLayout()

        SetFocus(spdList, 0, 0)

        Return True

    End Function

    ''' <summary>
    ''' レコード遷移
    ''' </summary>
    ''' <param name="move">遷移区分</param>
    ''' <returns></returns>
    ''' <remarks>状態区分による一覧の選択行の移動を行う</remarks>
    Protected Overrides Function ProcessMovePage(ByVal move As PageMoveType) As Boolean

        Return True

    End Function
    ''' <summary>
    ''' データ保存処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>トランザクション内でデータの状態を実行する</remarks>
    Protected Overrides Function ProcessSave() As Boolean

        ' Every statement is queued on one command object and nothing reaches the database until
        ' Execute, so the table is rebuilt from the grid in a single run.
        Dim sender As SqlserCommand = SqlDB.GetCommand()

        sender.AddQuery("DELETE FROM M_SETTING")

        For no As Integer = 0 To spdSheet.RowCount - 1

            Dim mcid As String = spdSheet.Cells(no, SpdCol.MCID).Text
            Dim mcname As String = spdSheet.Cells(no, SpdCol.MCNAME).Text

            '空行は登録処理しない
            If mcid.Length = 0 And mcname.Length = 0 Then Continue For

            Dim sql As New System.Text.StringBuilder
            sql.Append(" INSERT INTO M_SETTING (")
            sql.Append("    削除区分")
            sql.Append("  , 更新端末")
            sql.Append("  , 更新日時")
            sql.Append("  , 区分ＩＤ")
            sql.Append("  , 区分ＩＤ名称")
            sql.Append("  , コード桁数")
            sql.Append("  , 名称桁数")
            sql.Append("  , ユーザ編集区分")
            sql.Append(" ) VALUES (")
            ' 削除区分 is written as 0, the terminal is UserInfo.SvMyName, and the time is the 14
            ' digits yyyyMMddHHmmss, so 14:05:09 gives digits ending in 140509.
            sql.Append("   " & (0).ToString)
            sql.Append(" ,'" & MyUtility.Str.IwantDbString(Me.UserInfo.SvMyName) & "'")
            sql.Append(" ,'" & Now.ToString("yyyyMMddHHmmss") & "'")
            ' The ID is written as an unquoted number through CInt. The name is passed through
            ' IwantDbString and placed inside single quotes.
            sql.Append(" ," & CInt(mcid).ToString)
            sql.Append(" ,'" & MyUtility.Str.IwantDbString(mcname) & "'")
            sql.Append(" ," & clsUtil.nz(spdSheet.Cells(no, SpdCol.CODE_KETA).Value, 0).ToString)
            sql.Append(" ," & clsUtil.nz(spdSheet.Cells(no, SpdCol.NAME_KETA).Value, 0).ToString)
            ' The edit permission cell value goes through CBool and is stored as 1 for True and 0
            ' for False.
            sql.Append(" ," & If(CBool(spdSheet.Cells(no, SpdCol.EDIT_KBN).Value), 1, 0))
            sql.Append(" )")

            sender.AddQuery(sql.ToString)

        Next

        Dim st As SqlDB.SqlStatus = sender.Execute

        ' Any status but OK is treated as failure: the lock message is shown and False returned.
        If st <> SqlDB.SqlStatus.OK Then
            '排他処理
            MessageManager.LockMsg()

            Return False
        Else

            ' The confirmation message uses the form's title as its caption.
            MessageManager.CustomMsg("登録しました。", Me.Text, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk, Windows.Forms.MessageBoxDefaultButton.Button1)

            Return True
        End If

    End Function

    ''' <summary>
    ''' データ削除処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>トランザクション内でデータの削除を実行</remarks>
    Protected Overrides Function ProcessDelete() As Boolean


        ' No data is changed here. Rows are removed in the grid by the row delete button and the
        ' table follows at the next save.
        Return True

    End Function

    ''' <summary>
    ''' 帳票印刷処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>※デザイン中</remarks>
    Protected Overrides Function ProcessPrint() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' 取消処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>未保存のデータをキャンセル時の状態に戻す</remarks>
    Protected Overrides Function ProcessCancel() As Boolean

        ' Also called from Form_Load, so this is the first data load as well as the cancel action.
        ' The sheet is emptied before CallDisplay, so no edited rows survive the reload.
        Me.spdList.ActiveSheet.RowCount = 0
        Me.CallDisplay()
        Me.spdList.ActiveSheet.SetActiveCell(0, 0)
        Me.spdSheet.Rows(Me.spdSheet.ActiveRowIndex).BackColor = ColorInfo.InputFocusColor     '入力フォーカス色
        Me.spdList.Focus()

    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>終了時に特殊処理が必要になった場合のみ実装</remarks>
    Protected Overrides Function ProcessClose() As Boolean

        ' Only brings the main menu form to the front. This method does not itself close the
        ' current form.
        My.Forms.frmMainMenu.Activate()

        Return True

    End Function
#End Region

End Class
