Imports MySqlDB
Imports MyUtility
Imports CommonControl.Format

Partial Public Class MMX101
    Inherits CommonForm.MasterForm
    '***************************************************************************
    '*
    '* 機能　　　　： 原価計算入力
    '*                原価計算のヘッダ（受注数量ごとに T_GENKA の１行）を登録する
    '*
    '***************************************************************************

#Region "SpreadColIndex"
    ''' <summary>
    ''' Spreadの項目（別請求）
    ''' </summary>
    Enum SpdCol
        ''' <summary>
        ''' Column indexes of spdList. The sheet rows follow BETSU_ITEMS. From row YOBI_ROW on, this
        ''' column holds a typed kind; the rows before it are left alone by the clear and save code.
        ''' </summary>
        SYURUI = 0          '別請求（予備１～３は種類）
        KAKOSAKI = 1        '加工先コード
        KAKOSAKI_BTN = 2    '加工先検索ボタン
        KAKOSAKI_NAME = 3   '加工先名
        SURYO = 4           '数量
        KAKERU = 5          '×
        IRI_TANKA = 6       '入単価
        URI_TANKA = 7       '売単価
        IRI_KINGAKU = 8     '入金額
        URI_KINGAKU = 9     '売金額
    End Enum
#End Region

    ''' <summary>
    ''' 別請求の行ごとの項目名（T_GENKA の 別請求_＜項目名＞_… 列）。行の並びと同じ。
    ''' </summary>
    Friend Shared ReadOnly BETSU_ITEMS() As String = {"デザイン", "版下", "データ作成", "製版", "焼付", "木型", "予備１", "予備２", "予備３"}

    ''' <summary>
    ''' 本社品目コード１～６の列名
    ''' </summary>
    Private Shared ReadOnly SHCODE_COLUMNS() As String = {"本社品目コード", "本社品目コード２", "本社品目コード３", "本社品目コード４", "本社品目コード５", "本社品目コード６"}

    '加工先は名称マスタの区分 705
    Private Const KAKOSAKI_KBN As Integer = 705
    '予備１～３の行（別請求の列に種類を入力する）
    Private Const YOBI_ROW As Integer = 6

#Region "コントロール（デザイナが生成し、宣言のないもの）"
    ''' <summary>
    ''' Released in Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents hide_KanriNo2 As CommonControl.ExLabel
    Friend WithEvents hide_KanriNo3 As CommonControl.ExLabel
    Friend WithEvents hide_KanriNo4 As CommonControl.ExLabel
    Friend WithEvents hide_KanriNo5 As CommonControl.ExLabel
    Friend WithEvents hide_KanriNo6 As CommonControl.ExLabel
    Friend WithEvents num_Suryo5 As CommonControl.ExNumber
    Friend WithEvents num_Suryo6 As CommonControl.ExNumber
#End Region

#Region "Fields(Private)"
    ''' <summary>受注数量１～６（見積ＩＤ枝番 0～5 の行）</summary>
    Private _suryo() As CommonControl.ExNumber
    ''' <summary>受注数量１～６の行の管理番号（未登録は空）</summary>
    Private _kanriNo() As CommonControl.ExLabel
    ''' <summary>本社品目コード１～６</summary>
    Private _shCode() As CommonControl.ExText

    '別請求の入金額・売金額の合計
    Private _iriTotal As Decimal
    ''' <summary>
    ''' Me_Total recomputes both totals from the sheet on every edit, display and clear. ProcessSave
    ''' writes them as stored, so they must match the sheet at save time.
    ''' </summary>
    Private _uriTotal As Decimal
#End Region

    ''' <summary>
    ''' The arrays can only be filled after InitializeComponent has created the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The index in _suryo and _kanriNo is the 見積ＩＤ枝番 (0–5). ProcessSave and SetControlValue
        ' pair the two arrays by index, so their orders must match.
        _suryo = {num_Suryo1, num_Suryo2, num_Suryo3, num_Suryo4, num_Suryo5, num_Suryo6}
        _kanriNo = {hide_KanriNo1, hide_KanriNo2, hide_KanriNo3, hide_KanriNo4, hide_KanriNo5, hide_KanriNo6}
        ' Same order as SHCODE_COLUMNS; ProcessSave and SetControlValue read both arrays by the
        ' same index.
        _shCode = {txt_ShCode, txt_ShCode2, txt_ShCode3, txt_ShCode4, txt_ShCode5, txt_ShCode6}
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Releases the designer container only on an explicit dispose. The base class dispose
            ' runs in Finally, even if this step throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Form_Load"
    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Order: function keys, then control formats, then ProcessCancel clears the body. The key
        ' fields are reset last, because ProcessCancel keeps them.
        Try
            SetFuncKeyProperty()
            InitializeControl()
            ProcessCancel()
            'キー項目の初期値（デザイナの見本の値を消す）
            txt_InputCode.InValue = String.Empty
            dsp_InputName.InValue = String.Empty
            ' The calculation date starts at today.
            dte_MitsumoriYmd.Value = Today
            txt_Mitsumori_Id.InValue = String.Empty
            ChangeFuncKeyEnabled()
            InitializeForm()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
    End Sub
#End Region

#Region "ファンクションキーイベントオーバーライド"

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

    Protected Overrides Sub InitializeControl()
        SetControlFormat()
        SetSpreadSheet()
        SetComboItem()
    End Sub

    Protected Overrides Sub SetControlFormat()
        ' The input code takes up to 4 half-width digits, shown right-aligned.
        SetTextFormat(txt_InputCode, 4, TextType.HankakuSuchi, True)
        txt_InputCode.ContentAlignment = ContentAlignment.MiddleRight
        SetDateFormat(dte_MitsumoriYmd, MySystem.Daykbn)
        ' 見積ＩＤ allows up to 200 characters of any width.
        SetTextFormat(txt_Mitsumori_Id, 200, TextType.HanZenAll, False)
        SetTextFormat(txt_Insatsu_Id, 20, TextType.HanZenAll, False)
        SetNumberFormat(num_Sunpou1, 9999, 0, 0)
        SetNumberFormat(num_Sunpou2, 9999, 0, 0)
        SetTextFormat(txt_TkName, 80, TextType.HanZenAll, False)
        SetTextFormat(txt_AiteTanto, 50, TextType.HanZenAll, False)
        SetTextFormat(txt_ShName, 50, TextType.HanZenAll, False)
        SetTextFormat(txt_TkCode, 5, TextType.HankakuSuchi, True)
        txt_TkCode.ContentAlignment = ContentAlignment.MiddleRight
        For Each shCode As CommonControl.ExText In _shCode
            SetTextFormat(shCode, 6, TextType.HankakuSuchi, True)
            shCode.ContentAlignment = ContentAlignment.MiddleRight
        Next
        For Each suryo As CommonControl.ExNumber In _suryo
            ' Each ordered quantity can be up to 999999999999.
            SetNumberFormat(suryo, 999999999999D, 0, 0)
        Next
    End Sub

    ''' <summary>
    ''' Left empty: the sheet layout and combos need no setup in code on this screen.
    ''' </summary>
    Protected Overrides Sub SetSpreadSheet()
    End Sub

    Protected Overrides Sub SetComboItem()
    End Sub

    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' In the Display state, Save, Cancel and Close are on, and Delete is on only for a loaded
        ' record. In any other state only Close is enabled.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            '削除は登録済みの原価計算のみ
            Me.FuncDeleteEnabled = (EditMode = EditModeType.DataEdit)
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True
        Else
            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = False
            Me.FuncDeleteEnabled = False
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = False
            Me.FuncCloseEnabled = True
        End If
    End Sub

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' 見積ＩＤでEnter：キー（入力者・計算日・見積ＩＤ）で表示する
    ''' </summary>
    Private Sub txt_Mitsumori_Id_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles txt_Mitsumori_Id.EnterKeyDown
        ' When CallDisplay returns True, MoveCancel stops the Enter key's usual move to the next
        ' control.
        If CallDisplay() Then
            e.MoveCancel = True
        End If
    End Sub

    ''' <summary>
    ''' 入力者の名称を表示する（未登録のコードは「※未登録」）
    ''' </summary>
    Private Sub txt_InputCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_InputCode.Leave
        ' An empty code is passed as 0. An unknown code shows "※未登録".
        dsp_InputName.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), "※未登録")
    End Sub

    ''' <summary>
    ''' 入力者検索
    ''' </summary>
    Private Sub btnSearch_Syain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Syain.Click
        Dim mng As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchSyain)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()
        If mng.IsSelect Then
            ' Index 0 of the return is the employee code and its name.
            txt_InputCode.InValue = mng.ReturnValue(0).ToString
            dsp_InputName.InValue = mng.ReturnName(0).ToString
        End If
        txt_InputCode.Focus()
    End Sub

    ''' <summary>
    ''' 見積ＩＤ検索：枝番をまとめた一覧から選び、その原価計算を表示する
    ''' </summary>
    Private Sub btnSearch_MitsumoriID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_MitsumoriID.Click
        Dim mng As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchMitsumoriID)
        ' ID_GROUP returns [管理番号, 入力者, 計算日, 見積ＩＤ] without the branch, as this screen holds every branch.
        mng.ParamCategory = "ID_GROUP"
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()

        If mng.IsSelect Then
            ' CInt turns a NULL 入力者 into 0 and drops any formatting from the returned value.
            txt_InputCode.InValue = CInt(clsUtil.nz(mng.ReturnValue(1), 0)).ToString  '入力者
            ' Setting InValue does not raise Leave, so the handler is called directly to show the
            ' employee name.
            txt_InputCode_Leave(Nothing, Nothing)
            dte_MitsumoriYmd.InValue = mng.ReturnValue(2).ToString                  '計算日
            txt_Mitsumori_Id.InValue = mng.ReturnValue(3).ToString                  '見積ID
            ' Runs only after all three key fields are set from the search result.
            CallDisplay()
        Else
            txt_Mitsumori_Id.Focus()
        End If
    End Sub

    ''' <summary>
    ''' 得意先検索（原価計算に登録済みの受注先名称から選ぶ）
    ''' </summary>
    Private Sub btnSearch_Tokuisaki_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Tokuisaki.Click
        Dim fs As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchTokuisaki)
        fs.ParamCategory = String.Empty
        fs.ParamIsMultiple = False
        fs.ParamCondition = String.Empty
        fs.ShowForm(Nothing)
        Me.Activate()
        If fs.IsSelect = True Then
            ' Only the name is copied; txt_TkCode keeps its value.
            txt_TkName.InValue = fs.ReturnName(0)
        End If
        txt_TkName.Focus()
    End Sub

    ''' <summary>
    ''' 複写：選んだ原価計算（全受注数量）の内容を、表示中のキーに写す
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Using disposes the dialog even if the copy throws. The current key is passed in as the
        ' dialog's parameters.
        Using copyForm As New frmCopyGenka
            copyForm.ParaSyain = CInt(clsUtil.nz(txt_InputCode.OutValue, 0))
            copyForm.ParaYmd = CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0))
            copyForm.ParaMitsumoriID = txt_Mitsumori_Id.OutValue
            If copyForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim data As New List(Of String)
                ' Finds the chosen row by 管理番号, then reloads every branch that shares its key.
                data.Add("管理番号 = " + CLng(copyForm.CopyKanriNo).ToString)
                Dim copyRow As DataTable = SqlGet.原価計算テーブル(data, Nothing)
                If copyRow.Rows.Count > 0 Then
                    With copyRow.Rows(0)
                        ' With IsSet_KeyCode False, the displayed key's _kanriNo values stay. A
                        ' save then updates those rows, or inserts new ones where the label is
                        ' empty; the copied rows themselves are never touched. The output count
                        ' and estimate number are not copied either.
                        SetControlValue(Me_GenkaRows(CInt(clsUtil.nz(.Item("入力者"), 0)), CInt(clsUtil.nz(.Item("計算日"), 0)), clsUtil.nz(.Item("見積ＩＤ"), "").ToString), False)
                    End With
                End If
            End If
        End Using
        Me.Activate()
        txt_Insatsu_Id.Focus()
    End Sub

    ''' <summary>
    ''' 加工先検索（名称マスタ 705）
    ''' </summary>
    Private Sub spdList_ButtonClicked(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdList.ButtonClicked
        ' ButtonClicked fires for any button cell; only the supplier search column acts.
        If e.Column <> SpdCol.KAKOSAKI_BTN Then Return
        Dim mysh As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchMeisyo)
        ' The search category is the 名称マスタ class 705, passed as text.
        mysh.ParamCategory = KAKOSAKI_KBN.ToString
        mysh.ParamIsMultiple = False
        mysh.ParamCondition = String.Empty
        mysh.ShowForm(Nothing)
        Me.Activate()
        If mysh.IsSelect = True Then
            Me.spdSheet.Cells(e.Row, SpdCol.KAKOSAKI).Value = mysh.ReturnValue(0).ToString
            Me.spdSheet.Cells(e.Row, SpdCol.KAKOSAKI_NAME).Value = mysh.ReturnName(0).ToString
        End If
        ' Focus goes back to the code cell whether or not a supplier was chosen.
        Me.spdSheet.SetActiveCell(e.Row, SpdCol.KAKOSAKI)
        Me.spdList.Focus()
    End Sub

    ''' <summary>
    ''' 加工先コードのセルを離れたとき、加工先名を表示する
    ''' </summary>
    Private Sub spdList_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spdList.LeaveCell
        If e.Column = SpdCol.KAKOSAKI Then
            Me_KakosakiName(e.Row)
        End If
    End Sub

    ''' <summary>
    ''' スプレッドを離れたとき：入力中だったセルが加工先コードなら、LeaveCell と同じく加工先名を表示する
    ''' </summary>
    Private Sub spdList_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdList.Leave
        ' ActiveColumnIndex still points at the cell being left. This handler covers focus leaving
        ' the spread straight from the code cell.
        If Me.spdSheet.ActiveColumnIndex = SpdCol.KAKOSAKI Then
            Me_KakosakiName(Me.spdSheet.ActiveRowIndex)
        End If
    End Sub

    ''' <summary>
    ''' 数量・単価・金額の入力中に、金額と合計を計算し直す
    ''' </summary>
    Private Sub spdList_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdList.EditChange
        ' A change in quantity or a unit price recomputes the row's amounts, then the totals.
        ' Typing an amount only retotals, so a hand-entered amount lasts until the quantity or a
        ' price of that row changes.
        Select Case e.Column
            Case SpdCol.SURYO, SpdCol.IRI_TANKA, SpdCol.URI_TANKA
                Me_Kingaku(e.Row)
                Me_Total()
            Case SpdCol.IRI_KINGAKU, SpdCol.URI_KINGAKU
                Me_Total()
        End Select
    End Sub

#End Region

#Region "ボタンおよびダブルクリックイベント処理 function"

    Protected Overrides Function SaveClick() As Boolean
        Try
            ' Checks run before the confirm message. An exception shows a message and returns
            ' False.
            If Not IsSavable() Then Return False

            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Save) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessSave()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

    Protected Overrides Function DeleteClick() As Boolean
        Try
            If Not IsDeletable() Then Return False

            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Delete) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessDelete()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

    Protected Overrides Function CancelClick() As Boolean
        Try
            ' Cancel defaults to the second button (No). After an exception this returns True,
            ' unlike Save and Delete.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessCancel()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

    Protected Overrides Function CloseClick() As Boolean
        Try
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Close) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessClose()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return True
    End Function

#End Region

#Region "処理(Private)"

    Protected Overrides Function Display() As Boolean
        Try
            ' The key check comes first, so ProcessDisplay always gets all three key fields.
            If Not IsDisplay() Then Return False
            Return ProcessDisplay()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' キー（入力者・計算日・見積ＩＤ）の入力チェック
    ''' </summary>
    Protected Overrides Function IsDisplay() As Boolean
        ' Checked in the order input code, date, ID; only the first missing one is reported and
        ' focused.
        If txt_InputCode.IsEmpty Then
            MyMessage.MessageManager.ErrorMsg("入力者が未入力です。")
            Me.SetFocus(txt_InputCode)
            Return False
        End If
        If dte_MitsumoriYmd.IsEmpty Then
            MyMessage.MessageManager.ErrorMsg("計算日が未入力です。")
            Me.SetFocus(dte_MitsumoriYmd)
            Return False
        End If
        If txt_Mitsumori_Id.IsEmpty Then
            MyMessage.MessageManager.ErrorMsg("見積IDが未入力です。")
            Me.SetFocus(txt_Mitsumori_Id)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 登録チェック（赤の見出しの項目と、行になる受注数量）
    ''' </summary>
    Protected Overrides Function IsSavable() As Boolean
        If txt_TkName.IsEmpty Then
            SetErrorFocus(txt_TkName)
            MyMessage.MessageManager.ErrorMsg("得意先を入力してください。")
            Return False
        End If
        If txt_ShName.IsEmpty Then
            SetErrorFocus(txt_ShName)
            MyMessage.MessageManager.ErrorMsg("受注名称を入力してください。")
            Return False
        End If
        ' An empty quantity counts as 0, so at least one of the six must be nonzero. Only
        ' num_Suryo3 = 500 passes and saves a single row for branch 2.
        If _suryo.All(Function(suryo) CDec(clsUtil.nz(suryo.Value, 0)) = 0) Then
            SetErrorFocus(num_Suryo1)
            MyMessage.MessageManager.ErrorMsg("受注数量を入力してください。")
            Return False
        End If
        Return True
    End Function

    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' キーの原価計算を表示する。なければ新規。
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean
        ' Reads only active rows for the key, in branch order.
        Dim data As DataTable = Me_GenkaRows(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)), txt_Mitsumori_Id.OutValue)
        ' With no rows, new mode starts and the body is not cleared, so whatever is on screen
        ' becomes the new record.
        If data.Rows.Count = 0 Then
            Me.lbl_EditMsg.Text = "新しい情報を登録します．．．"
            EditMode = EditModeType.NewDataAppend
        Else
            SetControlValue(data)
            Me.lbl_EditMsg.Text = "データを編集します．．．"
            ' EditMode decides whether Delete is enabled (see ChangeFuncKeyEnabled).
            EditMode = EditModeType.DataEdit
        End If
        SetFocus(txt_Insatsu_Id)
        Return True
    End Function

    ''' <summary>
    ''' 受注数量ごとに T_GENKA の行を追加・更新し、消した受注数量の行は明細ごと削除する。
    ''' 印刷伝票があれば本社コードを更新する。
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean
        ' Every statement of the save goes into one command, so all rows and the T_PRINT update
        ' commit or roll back together.
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        ' Gets the first 管理番号 for new rows. Each further insert in this save takes the next number
        ' by a local increment.
        Dim newKanriNo As Long = SqlGet.原価計算管理番号取得(0)

        For eda As Integer = 0 To _suryo.Length - 1
            Dim suryo As Decimal = CDec(clsUtil.nz(_suryo(eda).Value, 0))
            Dim kanriNo As Long = CLng(clsUtil.nz(_kanriNo(eda).OutValue, 0))

            ' A zero or empty quantity deletes a saved branch together with its detail rows; a
            ' never-saved branch is skipped. Clearing branch 1 after branches 0 and 1 were saved
            ' deletes branch 1's rows.
            If suryo = 0 Then
                If kanriNo <> 0 Then Me_DeleteQuery(cmd, kanriNo)
                Continue For
            End If

            Dim columns As New List(Of String)
            Dim values As New List(Of Object)
            ' add keeps columns and values aligned index for index; the @p numbering of both
            ' statements relies on this.
            Dim add = Sub(column As String, value As Object)
                          columns.Add(column)
                          values.Add(value)
                      End Sub
            add("削除区分", 0)
            add("更新端末", UserInfo.SvMyName)
            ' The timestamp is stored as yyyyMMddHHmmss text.
            add("更新日時", Now.ToString("yyyyMMddHHmmss"))
            add("入力者", CInt(clsUtil.nz(txt_InputCode.OutValue, 0)))
            add("計算日", CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)))
            add("見積ＩＤ", txt_Mitsumori_Id.OutValue)
            add("見積ＩＤ枝番", eda)
            add("印刷ＩＤ", txt_Insatsu_Id.OutValue)
            add("見出寸法１", num_Sunpou1.OutValue)
            add("見出寸法２", num_Sunpou2.OutValue)
            add("受注先名称", txt_TkName.OutValue)
            add("受注品名", txt_ShName.OutValue)
            add("受注数量", suryo)
            add("相手担当者", txt_AiteTanto.OutValue)
            add("本社受注先コード", CInt(clsUtil.nz(txt_TkCode.OutValue, 0)))
            For i As Integer = 0 To _shCode.Length - 1
                add(SHCODE_COLUMNS(i), CInt(clsUtil.nz(_shCode(i).OutValue, 0)))
            Next
            For row As Integer = 0 To BETSU_ITEMS.Length - 1
                Dim item As String = "別請求_" + BETSU_ITEMS(row) + "_"
                With Me.spdSheet
                    ' The kind column exists only for the spare rows (indexes 6–8).
                    If row >= YOBI_ROW Then add(item + "種類", .Cells(row, SpdCol.SYURUI).Text)
                    add(item + "加工先", .Cells(row, SpdCol.KAKOSAKI).Value)
                    add(item + "加工先名", .Cells(row, SpdCol.KAKOSAKI_NAME).Text)
                    add(item + "数量", .Cells(row, SpdCol.SURYO).Value)
                    add(item + "入単価", .Cells(row, SpdCol.IRI_TANKA).Value)
                    ' The selling unit price goes to the column named 単価, not 売単価.
                    add(item + "単価", .Cells(row, SpdCol.URI_TANKA).Value)
                    add(item + "入金額", .Cells(row, SpdCol.IRI_KINGAKU).Value)
                    add(item + "売金額", .Cells(row, SpdCol.URI_KINGAKU).Value)
                End With
            Next
            ' Totals come from the last Me_Total run. Every branch row gets the same 別請求 values
            ' and totals.
            add("別請求_合計_入金額", _iriTotal)
            add("別請求_合計_売金額", _uriTotal)
            add("別請求_合計_粗利益", _uriTotal - _iriTotal)
            ' Rounded to two decimals, or 0 when the selling total is 0.
            add("別請求_合計_粗利率", Me_Arariritsu())

            If kanriNo = 0 Then
                ' 管理番号 goes first as @p0, so column i becomes @p(i+1). With N columns there are
                ' N+1 values and placeholders @p0–@pN.
                values.Insert(0, newKanriNo)
                cmd.AddQuery(" INSERT INTO T_GENKA (管理番号, " + String.Join(", ", columns) + ")" _
                           + " VALUES (" + String.Join(", ", Enumerable.Range(0, values.Count).Select(Function(p) "@p" & p)) + ")", values.ToArray)
                ' Advances only after an insert, so updates use up no number.
                newKanriNo += 1
            Else
                ' 管理番号 is added after the N column values, at index N, which the WHERE reads as
                ' @pN. With 100 columns the SET uses @p0–@p99 and the WHERE uses @p100.
                values.Add(kanriNo)
                cmd.AddQuery(" UPDATE T_GENKA SET " + String.Join(", ", columns.Select(Function(column, p) column + " = @p" & p)) _
                           + " WHERE 管理番号 = @p" & columns.Count, values.ToArray)
            End If
        Next

        '印刷伝票があれば、本社受注先コード・本社品目コードを写す
        cmd.AddQuery(" UPDATE T_PRINT SET 更新端末 = @p0, 更新日時 = @p1, TKCODE = @p2, SHCODE = @p3" _
                   + "   , M_SHCODE2 = @p4, M_SHCODE3 = @p5, M_SHCODE4 = @p6, M_SHCODE5 = @p7, M_SHCODE6 = @p8" _
                   + " WHERE 入力者 = @p9 AND 計算日 = @p10 AND 見積ＩＤ = @p11",
                     UserInfo.SvMyName, Now.ToString("yyyyMMddHHmmss"),
                     CInt(clsUtil.nz(txt_TkCode.OutValue, 0)), CInt(clsUtil.nz(txt_ShCode.OutValue, 0)),
                     CInt(clsUtil.nz(txt_ShCode2.OutValue, 0)), CInt(clsUtil.nz(txt_ShCode3.OutValue, 0)),
                     CInt(clsUtil.nz(txt_ShCode4.OutValue, 0)), CInt(clsUtil.nz(txt_ShCode5.OutValue, 0)),
                     CInt(clsUtil.nz(txt_ShCode6.OutValue, 0)),
                     CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)),
                     txt_Mitsumori_Id.OutValue)

        ' The T_PRINT update queued above matches on the key only and changes nothing when no
        ' print slip exists. On a lock or error, Genka.Execute shows a message and returns False,
        ' and nothing is saved.
        Return Common.Genka.Execute(cmd)
    End Function

    ''' <summary>
    ''' 原価計算（全受注数量の行）を、原価計算明細（T_YOSHI・T_INSATSU・T_KAKO）ごと削除する
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        ' Rows are read again from the database rather than taken from the _kanriNo labels, so
        ' every active branch of the key is deleted.
        Dim data As DataTable = Me_GenkaRows(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)), txt_Mitsumori_Id.OutValue)
        For Each row As DataRow In data.Rows
            Me_DeleteQuery(cmd, CLng(clsUtil.nz(row("管理番号"), 0)))
        Next
        Return Common.Genka.Execute(cmd)
    End Function

    ''' <summary>
    ''' キー以外を消す
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        ' Keys stay. The body, 管理番号 labels and status displays are cleared, so a later save
        ' inserts new rows.
        Me_ClearBody()
        For Each kanriNo As CommonControl.ExLabel In _kanriNo
            kanriNo.InValue = String.Empty
        Next
        dsp_HonsyaCnt.InValue = String.Empty
        dsp_MitsumoriNo.InValue = String.Empty
        Me.lbl_EditMsg.Text = String.Empty
        SetFocus(txt_InputCode)
        Return True
    End Function

    Protected Overrides Function ProcessClose() As Boolean
        ' Only activates the main menu and returns True.
        My.Forms.frmMainMenu.Activate()
        Return True
    End Function

#End Region

#Region "コントロールに内容設定"

    ''' <summary>
    ''' 原価計算の行（見積ＩＤ枝番順）を画面に表示する
    ''' </summary>
    ''' <param name="data">１つの原価計算の T_GENKA の行</param>
    ''' <param name="IsSet_KeyCode">False（複写）のときは管理番号・出力回数を写さない</param>
    Private Sub SetControlValue(ByVal data As DataTable, Optional ByVal IsSet_KeyCode As Boolean = True)
        Me_ClearBody()

        ' The first row (lowest branch) supplies the shared header and 別請求 fields. Callers pass a
        ' table with at least one row.
        Dim dr As DataRow = data.Rows(0)
        txt_Insatsu_Id.InValue = clsUtil.nz(dr("印刷ＩＤ"), "").ToString
        If clsUtil.nz(dr("見出寸法１"), "").ToString.Length > 0 Then num_Sunpou1.InValue = dr("見出寸法１")
        If clsUtil.nz(dr("見出寸法２"), "").ToString.Length > 0 Then num_Sunpou2.InValue = dr("見出寸法２")
        txt_TkName.InValue = clsUtil.nz(dr("受注先名称"), "").ToString
        txt_ShName.InValue = clsUtil.nz(dr("受注品名"), "").ToString
        txt_AiteTanto.InValue = clsUtil.nz(dr("相手担当者"), "").ToString
        txt_TkCode.InValue = Me_CodeText(dr("本社受注先コード"))
        For i As Integer = 0 To _shCode.Length - 1
            _shCode(i).InValue = Me_CodeText(dr(SHCODE_COLUMNS(i)))
        Next

        For Each row As DataRow In data.Rows
            Dim eda As Integer = CInt(clsUtil.nz(row("見積ＩＤ枝番"), 0))
            ' A branch outside 0–5 has no control and is skipped.
            If eda < 0 OrElse eda >= _suryo.Length Then Continue For
            _suryo(eda).InValue = CDec(clsUtil.nz(row("受注数量"), 0))
            If IsSet_KeyCode Then _kanriNo(eda).InValue = CLng(row("管理番号")).ToString
        Next

        If IsSet_KeyCode Then
            ' A NULL or 0 count shows "未出力".
            If CInt(clsUtil.nz(dr("本社用出力カウント"), 0)) = 0 Then
                dsp_HonsyaCnt.InValue = "未出力"
            Else
                dsp_HonsyaCnt.InValue = CInt(dr("本社用出力カウント")).ToString
            End If
            ' A NULL or 0 estimate number shows "未反映".
            If CLng(clsUtil.nz(dr("見積管理番号"), 0)) = 0 Then
                dsp_MitsumoriNo.InValue = "未反映"
            Else
                dsp_MitsumoriNo.InValue = CLng(dr("見積管理番号")).ToString
            End If
        End If

        For row As Integer = 0 To BETSU_ITEMS.Length - 1
            Dim item As String = "別請求_" + BETSU_ITEMS(row) + "_"
            With Me.spdSheet
                If row >= YOBI_ROW Then .Cells(row, SpdCol.SYURUI).Value = clsUtil.nz(dr(item + "種類"), "").ToString
                ' A NULL value leaves the cell empty rather than 0.
                .Cells(row, SpdCol.KAKOSAKI).Value = clsUtil.nz(dr(item + "加工先"), Nothing)
                .Cells(row, SpdCol.KAKOSAKI_NAME).Value = clsUtil.nz(dr(item + "加工先名"), "").ToString
                .Cells(row, SpdCol.SURYO).Value = clsUtil.nz(dr(item + "数量"), Nothing)
                .Cells(row, SpdCol.IRI_TANKA).Value = clsUtil.nz(dr(item + "入単価"), Nothing)
                .Cells(row, SpdCol.URI_TANKA).Value = clsUtil.nz(dr(item + "単価"), Nothing)
                .Cells(row, SpdCol.IRI_KINGAKU).Value = clsUtil.nz(dr(item + "入金額"), Nothing)
                .Cells(row, SpdCol.URI_KINGAKU).Value = clsUtil.nz(dr(item + "売金額"), Nothing)
            End With
        Next
        ' Totals are recomputed from the loaded cells; the stored total columns are not read.
        Me_Total()
    End Sub

    ''' <summary>
    ''' キー・管理番号・出力回数を残して、入力項目と別請求を消す
    ''' </summary>
    Private Sub Me_ClearBody()
        txt_Insatsu_Id.InValue = String.Empty
        num_Sunpou1.Value = Nothing
        num_Sunpou2.Value = Nothing
        txt_TkName.InValue = String.Empty
        txt_AiteTanto.InValue = String.Empty
        txt_ShName.InValue = String.Empty
        txt_TkCode.InValue = String.Empty
        For Each shCode As CommonControl.ExText In _shCode
            shCode.InValue = String.Empty
        Next
        For Each suryo As CommonControl.ExNumber In _suryo
            suryo.Value = Nothing
        Next
        With Me.spdSheet
            ' Walks the sheet's RowCount. The kind column is cleared only from YOBI_ROW on, so the
            ' rows before it keep their contents.
            For row As Integer = 0 To .RowCount - 1
                If row >= YOBI_ROW Then .Cells(row, SpdCol.SYURUI).Value = Nothing
                For Each column As SpdCol In {SpdCol.KAKOSAKI, SpdCol.KAKOSAKI_NAME, SpdCol.SURYO, SpdCol.IRI_TANKA, SpdCol.URI_TANKA, SpdCol.IRI_KINGAKU, SpdCol.URI_KINGAKU}
                    .Cells(row, column).Value = Nothing
                Next
            Next
        End With
        ' Resets the totals, so _iriTotal and _uriTotal are 0 after a clear.
        Me_Total()
    End Sub

    ''' <summary>
    ''' 本社コードの表示（0 は空）
    ''' </summary>
    Private Shared Function Me_CodeText(ByVal value As Object) As String
        ' A NULL or 0 code shows as empty; 123 shows as "123".
        If CLng(clsUtil.nz(value, 0)) = 0 Then Return String.Empty
        Return CLng(value).ToString
    End Function

#End Region

#Region "計算"

    ''' <summary>
    ''' 加工先コードから加工先名を表示する（コードが空のときは入力された名称のまま）
    ''' </summary>
    Private Sub Me_KakosakiName(ByVal row As Integer)
        ' An empty or 0 code keeps a typed name as it is.
        Dim code As Integer = CInt(clsUtil.nz(Me.spdSheet.Cells(row, SpdCol.KAKOSAKI).Value, 0))
        If code = 0 Then Return
        ' The lookup key is KAKOSAKI_KBN × 100000 + code, so code 12 looks up 70500012. The second
        ' argument is an empty string.
        Me.spdSheet.Cells(row, SpdCol.KAKOSAKI_NAME).Value = SqlGet.名称マスタ区分名称(KAKOSAKI_KBN * 100000 + code, "")
    End Sub

    ''' <summary>
    ''' 入金額 = 数量 × 入単価、売金額 = 数量 × 売単価（数量が空なら金額も空）
    ''' </summary>
    Private Sub Me_Kingaku(ByVal row As Integer)
        With Me.spdSheet
            ' An empty quantity clears both amounts. Otherwise an empty unit price counts as 0:
            ' quantity 3, 入単価 100 and 売単価 empty give 300 and 0.
            If clsUtil.nz(.Cells(row, SpdCol.SURYO).Value, "").ToString.Length = 0 Then
                .Cells(row, SpdCol.IRI_KINGAKU).Value = Nothing
                .Cells(row, SpdCol.URI_KINGAKU).Value = Nothing
            Else
                Dim suryo As Decimal = CDec(.Cells(row, SpdCol.SURYO).Value)
                .Cells(row, SpdCol.IRI_KINGAKU).Value = suryo * CDec(clsUtil.nz(.Cells(row, SpdCol.IRI_TANKA).Value, 0))
                .Cells(row, SpdCol.URI_KINGAKU).Value = suryo * CDec(clsUtil.nz(.Cells(row, SpdCol.URI_TANKA).Value, 0))
            End If
        End With
    End Sub

    ''' <summary>
    ''' 入金額・売金額の合計、粗利益額（売 − 入）と粗利益率（粗利益額 ÷ 売）を表示する
    ''' </summary>
    Private Sub Me_Total()
        ' Both totals are reset and summed over all sheet rows on every call. 入 1,000 and 売 1,500
        ' give profit 500 and rate 33.33％.
        _iriTotal = 0
        _uriTotal = 0
        For row As Integer = 0 To Me.spdSheet.RowCount - 1
            _iriTotal += CDec(clsUtil.nz(Me.spdSheet.Cells(row, SpdCol.IRI_KINGAKU).Value, 0))
            _uriTotal += CDec(clsUtil.nz(Me.spdSheet.Cells(row, SpdCol.URI_KINGAKU).Value, 0))
        Next
        ' "#,0" shows thousands separators and no decimals.
        dsp_IriTotal.InValue = _iriTotal.ToString("#,0")
        dsp_UriTotal.InValue = _uriTotal.ToString("#,0")
        dsp_Ararigaku.InValue = (_uriTotal - _iriTotal).ToString("#,0")
        dsp_Arariritsu.InValue = Me_Arariritsu().ToString("0.00") + "％"
    End Sub

    Private Function Me_Arariritsu() As Decimal
        ' Returns 0 when the selling total is 0, so there is no division by zero.
        Return Common.Genka.Arariritsu(_iriTotal, _uriTotal)
    End Function

#End Region

#Region "DB"

    ''' <summary>
    ''' キーの原価計算の行（削除区分 0、見積ＩＤ枝番順）
    ''' </summary>
    Private Shared Function Me_GenkaRows(ByVal inputCode As Integer, ByVal ymd As Integer, ByVal mitsumoriId As String) As DataTable
        ' Same key conditions and active-row filter as Common.Genka, in branch order.
        Return Common.Genka.Rows(Common.Genka.KeyWhere(inputCode, ymd, mitsumoriId))
    End Function

    ''' <summary>
    ''' 管理番号の原価計算の行と、その原価計算明細の削除を追加する
    ''' </summary>
    Private Shared Sub Me_DeleteQuery(ByVal cmd As SqlserCommand, ByVal kanriNo As Long)
        ' Removes the header row and each detail table's rows by 管理番号. Statements are only queued;
        ' they run in the caller's transaction when Execute is called.
        For Each table As String In {"T_GENKA", "T_INSATSU", "T_KAKO", "T_YOSHI"}
            cmd.AddQuery(" DELETE FROM " + table + " WHERE 管理番号 = @p0", kanriNo)
        Next
    End Sub

#End Region

End Class
