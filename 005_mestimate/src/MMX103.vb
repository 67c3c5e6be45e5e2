Imports MySqlDB
Imports MyUtility
Imports CommonControl.Format

Partial Public Class MMX103
    '***************************************************************************
    '*
    '* 機能　　　　： 見積書作成
    '*                原価計算から見積書を作り、明細ごとに T_MITSUMORI の１行として登録し、印刷する
    '*
    '***************************************************************************

#Region "SpreadColIndex"
    ''' <summary>
    ''' Spreadの項目（見積明細・別請求）
    ''' </summary>
    Enum SpdCol
        ''' <summary>
        ''' Both sheets use these two column indices: spdSheet for estimate lines and
        ''' spdBetsu_Sheet1 for separate billing. Me_Lines, Me_ClearSheet, SetControlValue and the
        ''' two import buttons all address cells through them, so each sheet must keep the item name
        ''' in column 0 and the amount in column 1.
        ''' </summary>
        HINMEI = 0      '品名
        KINGAKU = 1     '金額
    End Enum
#End Region

    '名称マスタの区分：取引方法 601、有効期限 602
    Private Const TORIHIKI_KBN As Integer = 601
    ''' <summary>
    ''' Each category is used in two ways. It is passed to the name-master search as its
    ''' ParamCategory text, and it is the high part of the lookup key in Me_MeisyoName (category ×
    ''' 100000 + code). Codes are limited to 5 digits, so a code stays inside its own category band:
    ''' 601 with code 99999 gives 60199999, below 602's 60200000.
    ''' </summary>
    Private Const YUKOKIGEN_KBN As Integer = 602
    'T_MITSUMORI.明細区分：見積明細 0、別請求 1
    Private Const MEISAI_KBN As Integer = 0
    ''' <summary>
    ''' The section value is stored in 明細区分. ProcessSave numbers 見積行番号 in one sequence across both
    ''' sections, with estimate lines first. SetControlValue sends any value other than 1 to the
    ''' estimate sheet.
    ''' </summary>
    Private Const BETSU_KBN As Integer = 1
    '見積書の帳票
    Private Const REPORT_FILE As String = "\xlsx\見積書.xlsx"
    ''' <summary>
    ''' The same sheet name serves as the template sheet, the page name, the key for fetching the
    ''' finished document and the prefix of the auto-saved PDF name. REPORT_FILE is appended
    ''' directly to Application.StartupPath, which is why it begins with a backslash.
    ''' </summary>
    Private Const REPORT_SHEET As String = "見積書"
    '見積書自社区分（会社基本情報）ごとの事業所
    Private Shared ReadOnly JISYA_NAMES() As String = {"本社", "大阪", "東京"}

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form_Load"
    ''' <summary>
    ''' フォームロード時
    ''' </summary>
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ProcessCancel runs before ChangeFuncKeyEnabled, so the fields, both sheets and the total
        ' label are already empty when the key states are first set. An exception anywhere in this
        ' chain is shown as a message, and the form still opens.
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
#End Region

#Region "ファンクションキーイベントオーバーライド"

    Protected Overrides Sub SetFuncKeyProperty()
        ' Only visibility is decided here. Whether each visible key can be pressed depends on the
        ' display status and edit mode, in ChangeFuncKeyEnabled.
        Me.FuncBackVisible = False
        Me.FuncNextVisible = False
        Me.FuncSaveVisible = True
        Me.FuncDeleteVisible = True
        Me.FuncViewVisible = False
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
        ' The management number is a half-width numeric field of up to 10 digits. It is read back
        ' with CLng in ProcessDisplay, ProcessSave, ProcessDelete and ProcessPrint.
        SetTextFormat(txt_KanriNo, 10, TextType.HankakuSuchi, False)
        txt_KanriNo.ContentAlignment = ContentAlignment.MiddleRight
        SetTextFormat(txt_InputCode, 4, TextType.HankakuSuchi, True)
        txt_InputCode.ContentAlignment = ContentAlignment.MiddleRight
        SetDateFormat(dte_MitsumoriYmd, MySystem.Daykbn)
        SetTextFormat(txt_Mitsumori_Id, 200, TextType.HanZenAll, False)
        SetTextFormat(txt_TkName, 100, TextType.HanZenAll, False)
        SetTextFormat(txt_AiteTanto, 50, TextType.HanZenAll, False)
        ' The two master-code fields get identical settings. Their 5-digit limit is what keeps
        ' category × 100000 + code within one category in Me_MeisyoName.
        For Each code As CommonControl.ExText In {txt_TorihikiHohoCode, txt_YukokigenCode}
            SetTextFormat(code, 5, TextType.HankakuSuchi, False)
            code.ContentAlignment = ContentAlignment.MiddleRight
        Next
        SetTextFormat(txt_TorihikiHohoName, 50, TextType.HanZenAll, False)
        SetTextFormat(txt_YukokigenName, 50, TextType.HanZenAll, False)
        SetDateFormat(dte_UkeYmd, MySystem.Daykbn)
        SetDateFormat(dte_MitsumoriPrintYmd, MySystem.Daykbn)
        SetTextFormat(txt_Biko, 200, TextType.HanZenAll, False)
    End Sub

    ''' <summary>
    ''' Nothing is configured for the sheets or combos. Every loop over the two sheets stops at the
    ''' sheet's own RowCount, so the number of rows is whatever the sheets already have.
    ''' </summary>
    Protected Overrides Sub SetSpreadSheet()
    End Sub

    Protected Overrides Sub SetComboItem()
    End Sub

    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' While a slip is on screen, Save is always allowed. Delete and Print also need EditMode
        ' to be DataEdit, which ProcessDisplay sets after loading a stored slip. Outside display
        ' status only Close stays usable.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncSaveEnabled = True
            '削除・印刷は登録済みの見積書のみ
            Me.FuncDeleteEnabled = (EditMode = EditModeType.DataEdit)
            Me.FuncPrintEnabled = (EditMode = EditModeType.DataEdit)
            Me.FuncCancelEnabled = True
            Me.FuncCloseEnabled = True
        Else
            Me.FuncSaveEnabled = False
            Me.FuncDeleteEnabled = False
            Me.FuncPrintEnabled = False
            Me.FuncCancelEnabled = False
            Me.FuncCloseEnabled = True
        End If
    End Sub

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' 見積管理番号でEnter：その見積書を表示する
    ''' </summary>
    Private Sub txt_KanriNo_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles txt_KanriNo.EnterKeyDown
        ' Setting MoveCancel stops Enter from moving focus onward. ProcessDisplay places the focus
        ' itself: on the customer name when the slip is found, and back on the number when it is
        ' not.
        CallDisplay()
        e.MoveCancel = True
    End Sub

    ''' <summary>
    ''' 見積管理番号検索
    ''' </summary>
    Private Sub btnSearch_KanriNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_KanriNo.Click
        ' The search allows a single choice. Its first return value is the management number,
        ' which is loaded right away. Cancelling leaves the screen unchanged and returns focus to
        ' the number field.
        Dim mng As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchMitsumoriKanriNo)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()
        If mng.IsSelect Then
            txt_KanriNo.InValue = mng.ReturnValue(0).ToString
            CallDisplay()
        Else
            txt_KanriNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' 履歴一括：選んだ見積書をまとめて出力する。
    ''' 「一覧表示」なら画面に、でなければ会社基本情報の履歴閲覧一括処理（PDF保存・PDF印刷）で出す。
    ''' </summary>
    Private Sub btnSearch_Main_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Main.Click
        ' Several slips can be chosen here. The checkbox works inversely: when it is checked,
        ' byHistory is False and the slips open in the on-screen viewer; when unchecked, they go
        ' through the history batch output. Select is lazy, so each CLng conversion runs inside
        ' Me_Print's loop, still within this Try block.
        Dim mng As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchHistoryReportMitsumoriKanriNo)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = True
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()
        If Not mng.IsSelect Then Return
        Try
            Me_Print(mng.ReturnValue.Cast(Of Object).Select(Function(no) CLng(no)), Not cbx_MitsumorisyoList.Checked)
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 入力者の名称を表示し、原価計算を探す
    ''' </summary>
    Private Sub txt_InputCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_InputCode.Leave
        ' The name lookup shows "※未登録" when the code has no employee. The cost lookup then runs
        ' again, because the input person is one of the three parts of the cost-calculation key.
        dsp_InputName.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), "※未登録")
        Me_GenkaKey()
    End Sub

    ''' <summary>
    ''' 計算日・見積ＩＤを離れたとき、原価計算を探す
    ''' </summary>
    Private Sub Genka_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dte_MitsumoriYmd.Leave, txt_Mitsumori_Id.Leave
        ' The calculation date and estimate ID are the other two key parts. Leaving either field
        ' refreshes the hidden cost number and may fill an empty customer or contact.
        Me_GenkaKey()
    End Sub

    ''' <summary>
    ''' 見積ＩＤでEnter：原価計算（入力者・計算日・見積ＩＤ）がなければ知らせる
    ''' </summary>
    Private Sub txt_Mitsumori_Id_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles txt_Mitsumori_Id.EnterKeyDown
        ' The warning appears only when an ID has been typed. With an empty ID, Enter moves on
        ' without checking. When nothing matches, focus stays on the ID.
        If Not txt_Mitsumori_Id.IsEmpty AndAlso Not Me_GenkaKey() Then
            MyMessage.MessageManager.ErrorMsg("原価計算が登録されていません。")
            e.MoveCancel = True
        End If
    End Sub

    ''' <summary>
    ''' 入力者検索
    ''' </summary>
    Private Sub btnSearch_Syain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Syain.Click
        ' Code and name both come from the search result, so no second name lookup is needed.
        ' Focus goes back to the code field, so leaving it later runs txt_InputCode_Leave and the
        ' cost lookup.
        Dim mng As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchSyain)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()
        If mng.IsSelect Then
            txt_InputCode.InValue = mng.ReturnValue(0).ToString
            dsp_InputName.InValue = mng.ReturnName(0).ToString
        End If
        txt_InputCode.Focus()
    End Sub

    ''' <summary>
    ''' 見積ＩＤ検索：枝番をまとめた原価計算の一覧から選ぶ
    ''' </summary>
    Private Sub btnSearch_MitsumoriID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_MitsumoriID.Click
        ' The "ID_GROUP" category asks the search for the grouped list. The fields are read by
        ' position: value 1 is the input person, 2 the calculation date and 3 the estimate ID;
        ' value 0 is not used here. The fields are set in code, so the cost lookup is called
        ' directly instead of through a Leave event.
        Dim mng As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchMitsumoriID)
        mng.ParamCategory = "ID_GROUP"
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()
        If mng.IsSelect Then
            txt_InputCode.InValue = CInt(clsUtil.nz(mng.ReturnValue(1), 0)).ToString  '入力者
            dsp_InputName.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(mng.ReturnValue(1), 0)), "※未登録")
            dte_MitsumoriYmd.InValue = mng.ReturnValue(2).ToString                  '計算日
            txt_Mitsumori_Id.InValue = mng.ReturnValue(3).ToString                  '見積ID
            Me_GenkaKey()
        End If
        txt_Mitsumori_Id.Focus()
    End Sub

    ''' <summary>
    ''' 見積明細取込：原価計算の受注数量ごとに、受注品名・数量と最終総額合計を見積明細にする
    ''' </summary>
    Private Sub btnMitsumori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMitsumori.Click
        If Not Me_GenkaKey() Then
            MyMessage.MessageManager.ErrorMsg("原価計算が登録されていません。")
            txt_Mitsumori_Id.Focus()
            Return
        End If
        Me_ClearSheet(spdSheet)
        Dim row As Integer = 0
        For Each dr As DataRow In Me_GenkaRows.Rows
            If row >= spdSheet.RowCount Then Exit For
            spdSheet.Cells(row, SpdCol.HINMEI).Value = clsUtil.nz(dr("受注品名"), "").ToString + "　" + CDec(clsUtil.nz(dr("受注数量"), 0)).ToString("#,0")
            spdSheet.Cells(row, SpdCol.KINGAKU).Value = CDec(clsUtil.nz(dr("最終総額合計"), 0))
            row += 1
        Next
        Me_Total()
        spdList.Focus()
    End Sub

    ''' <summary>
    ''' 別請求取込：原価計算の別請求のうち売金額のある項目を、別請求の行にする
    ''' </summary>
    Private Sub btnBetsu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBetsu.Click
        If Not Me_GenkaKey() Then
            MyMessage.MessageManager.ErrorMsg("原価計算が登録されていません。")
            txt_Mitsumori_Id.Focus()
            Return
        End If
        Me_ClearSheet(spdBetsu_Sheet1)
        ' Only the first cost row is used for separate billing. Me_GenkaKey has just returned
        ' True, so at least one row exists. Column names are built from each entry of
        ' MMX101.BETSU_ITEMS as 別請求_<item>_売金額 and 別請求_<item>_種類.
        Dim dr As DataRow = Me_GenkaRows.Rows(0)
        Dim row As Integer = 0
        For Each item As String In MMX101.BETSU_ITEMS
            Dim kingaku As Decimal = CDec(clsUtil.nz(dr("別請求_" + item + "_売金額"), 0))
            ' Items with a zero amount are skipped, so the billing sheet is filled from the top
            ' with only the billed items.
            If kingaku = 0 Then Continue For
            Dim name As String = item
            ' The 種類 column is optional. It replaces the item name only when the table has that
            ' column and the value is non-empty. The 売金額 column is read without this check, so
            ' every listed item must have it in the table.
            If dr.Table.Columns.Contains("別請求_" + item + "_種類") AndAlso clsUtil.nz(dr("別請求_" + item + "_種類"), "").ToString.Length > 0 Then
                name = dr("別請求_" + item + "_種類").ToString
            End If
            spdBetsu_Sheet1.Cells(row, SpdCol.HINMEI).Value = name
            spdBetsu_Sheet1.Cells(row, SpdCol.KINGAKU).Value = kingaku
            row += 1
        Next
        Me_Total()
        spdBetsu.Focus()
    End Sub

    ''' <summary>
    ''' 得意先を離れたとき、取引方法・有効期限が空なら、その得意先の前回の見積書から写す
    ''' </summary>
    Private Sub txt_TkName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_TkName.Leave
        ' Copying happens only when a customer name is present and both name fields are empty. If
        ' either name already holds text, nothing is overwritten.
        If txt_TkName.IsEmpty OrElse Not (txt_TorihikiHohoName.IsEmpty AndAlso txt_YukokigenName.IsEmpty) Then Return
        Dim where As New List(Of String)
        ' The customer name must match exactly, and logically deleted rows are excluded. With
        ' 見積管理番号 DESC, the first row belongs to the newest slip for that customer. Every row of a
        ' slip carries the same header values, so any of its rows would supply the same terms and
        ' validity.
        where.Add("受注先名称 = '" + MyUtility.Str.IwantDbString(txt_TkName.OutValue) + "'")
        where.Add("COALESCE(削除区分,0) = 0")
        Dim order As New List(Of String)
        order.Add("見積管理番号 DESC")
        Dim data As DataTable = SqlGet.見積テーブル(where, order)
        If data.Rows.Count = 0 Then Return
        Me_SetMeisyo(txt_TorihikiHohoCode, txt_TorihikiHohoName, data.Rows(0)("取引方法コード"), data.Rows(0)("取引方法名称"))
        Me_SetMeisyo(txt_YukokigenCode, txt_YukokigenName, data.Rows(0)("有効期限コード"), data.Rows(0)("有効期限名称"))
    End Sub

    ''' <summary>
    ''' 取引方法検索（名称マスタ 601）
    ''' </summary>
    Private Sub btnSearch_TorihikiHoho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_TorihikiHoho.Click
        ' Uses name-master category 601. Me_SearchMeisyo fills the code and name and then returns
        ' focus to the code field.
        Me_SearchMeisyo(TORIHIKI_KBN, txt_TorihikiHohoCode, txt_TorihikiHohoName)
    End Sub

    ''' <summary>
    ''' 有効期限検索（名称マスタ 602）
    ''' </summary>
    Private Sub btnSearch_Yukokigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Yukokigen.Click
        Me_SearchMeisyo(YUKOKIGEN_KBN, txt_YukokigenCode, txt_YukokigenName)
    End Sub

    ''' <summary>
    ''' 取引方法コードを離れたとき、その名称を表示する
    ''' </summary>
    Private Sub txt_TorihikiHohoCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_TorihikiHohoCode.Leave
        ' Leaving the code re-reads the name from the master. An empty or zero code keeps whatever
        ' name was typed.
        Me_MeisyoName(TORIHIKI_KBN, txt_TorihikiHohoCode, txt_TorihikiHohoName)
    End Sub

    ''' <summary>
    ''' 有効期限コードを離れたとき、その名称を表示する
    ''' </summary>
    Private Sub txt_YukokigenCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_YukokigenCode.Leave
        Me_MeisyoName(YUKOKIGEN_KBN, txt_YukokigenCode, txt_YukokigenName)
    End Sub

    ''' <summary>
    ''' 入力中の品名をセルの桁数（バイト数）までにする
    ''' </summary>
    Private Sub spd_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spdList.EditChange, spdBetsu.EditChange
        ' The byte limit is applied to the editing cell of whichever sheet raised the event; both
        ' spreads share this handler.
        Common.SpreadInput.LimitToByteLength(CType(sender, FarPoint.Win.Spread.FpSpread), e)
    End Sub

    ''' <summary>
    ''' 最後のセルから先へ進むと、次の項目へ移る
    ''' </summary>
    Private Sub spd_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles spdList.Advance, spdBetsu.Advance
        ' The arguments are forward, tab stops only, nested controls and wrap-around, so leaving
        ' the last cell moves to the next tab-stop control instead of staying in the grid.
        Me.SelectNextControl(CType(sender, Control), True, True, True, True)
    End Sub

    ''' <summary>
    ''' 明細に入る・セルを移る・明細を離れるたびに、合計金額を表示し直す
    ''' </summary>
    Private Sub spd_Total(ByVal sender As Object, ByVal e As System.EventArgs) Handles spdList.Enter, spdList.LeaveCell, spdList.Leave, spdBetsu.Enter, spdBetsu.LeaveCell, spdBetsu.Leave
        ' Amounts typed into a cell appear in the total only once the cell is left or the grid is
        ' entered or left again, because Me_Total reads the sheets' stored values.
        Me_Total()
    End Sub

#End Region

#Region "ボタンおよびダブルクリックイベント処理 function"

    ''' <summary>
    ''' 新規：画面を消して、新しい見積書を入力する
    ''' </summary>
    Protected Overrides Function NewClick() As Boolean
        ' The management number is left empty, so ProcessSave will assign a new number. The
        ' estimate date defaults to today, and the display status turns Save on.
        ProcessCancel()
        dte_MitsumoriPrintYmd.Value = Today
        FormDisplayStatus = DisplayStatus.Display
        SetFocus(txt_InputCode)
        Return True
    End Function

    ''' <summary>
    ''' 編集：画面を消して、見積管理番号の入力に戻る
    ''' </summary>
    Protected Overrides Function EditClick() As Boolean
        ' Returning to NotDisplay disables everything but Close until a slip is loaded or a new
        ' one is started.
        ProcessCancel()
        FormDisplayStatus = DisplayStatus.NotDisplay
        Return True
    End Function

    Protected Overrides Function SaveClick() As Boolean
        Try
            ' Validation comes before the confirmation, so the user is asked only about a savable
            ' slip. False is returned on failure, on No and on any exception, and the exception is
            ' shown as a message.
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

    Protected Overrides Function PrintClick() As Boolean
        Try
            If Not IsPrintable() Then Return False

            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Print) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessPrint()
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
            ' Button2 makes No the default, so pressing Enter on the prompt does not discard the
            ' input.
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
            ' IsDisplay rejects an empty number before any database read.
            If Not IsDisplay() Then Return False
            Return ProcessDisplay()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

    Protected Overrides Function IsDisplay() As Boolean
        If txt_KanriNo.IsEmpty Then
            MyMessage.MessageManager.ErrorMsg("見積管理番号が未入力です。")
            Me.SetFocus(txt_KanriNo)
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 登録チェック（赤の見出しの項目と、見積明細）
    ''' </summary>
    Protected Overrides Function IsSavable() As Boolean
        ' The checks run in this order and stop at the first failure: customer, estimate date,
        ' then at least one estimate line with a name. Separate billing may be empty, and the
        ' cost-calculation key fields are not required.
        If txt_TkName.IsEmpty Then
            SetErrorFocus(txt_TkName)
            MyMessage.MessageManager.ErrorMsg("得意先を入力してください。")
            Return False
        End If
        If dte_MitsumoriPrintYmd.IsEmpty Then
            SetErrorFocus(dte_MitsumoriPrintYmd)
            MyMessage.MessageManager.ErrorMsg("見積日を入力してください。")
            Return False
        End If
        If Me_Lines(spdSheet).Count = 0 Then
            spdList.Focus()
            MyMessage.MessageManager.ErrorMsg("見積明細を入力してください。")
            Return False
        End If
        Return True
    End Function

    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 見積管理番号の見積書を表示する。なければ知らせる。
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean
        ' Me_MitsumoriRows excludes logically deleted rows, so a number whose rows are all marked
        ' deleted is reported as not found.
        Dim data As DataTable = Me_MitsumoriRows(CLng(clsUtil.nz(txt_KanriNo.OutValue, 0)))
        If data.Rows.Count = 0 Then
            MyMessage.MessageManager.NotFoundMsg()
            Me.SetFocus(txt_KanriNo)
            Return False
        End If
        ' SetControlValue clears the form first and then fills it from the rows. After that the
        ' slip counts as stored, which enables Delete and Print.
        SetControlValue(data)
        EditMode = EditModeType.DataEdit
        SetFocus(txt_TkName)
        Return True
    End Function

    ''' <summary>
    ''' 見積書を、明細（見積明細・別請求）ごとに T_MITSUMORI の行として登録し直す。
    ''' 新しい見積書には見積管理番号を採番し、原価計算にその見積管理番号を写す。
    ''' </summary>
    Protected Overrides Function ProcessSave() As Boolean
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        ' When the number field yields 0, a new number comes from SqlGet.見積管理番号取得; otherwise the
        ' existing slip is rewritten under its own number.
        Dim kanriNo As Long = CLng(clsUtil.nz(txt_KanriNo.OutValue, 0))
        If kanriNo = 0 Then kanriNo = SqlGet.見積管理番号取得()
        ' One 14-digit timestamp string is shared by every inserted row and by the T_GENKA update,
        ' so all rows of one save carry the same update time.
        Dim koshin As String = Now.ToString("yyyyMMddHHmmss")
        Dim inputCode As Integer = CInt(clsUtil.nz(txt_InputCode.OutValue, 0))
        Dim keisanYmd As Integer = CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0))

        ' The slip is saved by deleting all its rows and inserting them again, not by updating
        ' them. Removed lines disappear, and 見積行番号 is renumbered from 1. For example, 3 estimate
        ' lines and 2 billing lines become rows 1–3 with 明細区分 0 and rows 4–5 with 明細区分 1.
        cmd.AddQuery(" DELETE FROM T_MITSUMORI WHERE 見積管理番号 = @p0", kanriNo)
        Dim gyo As Integer = 0
        For Each kbn As Integer In {MEISAI_KBN, BETSU_KBN}
            For Each line As Tuple(Of String, Decimal) In Me_Lines(If(kbn = MEISAI_KBN, spdSheet, spdBetsu_Sheet1))
                gyo += 1
                ' The parameters are positional: @p0..@p20 follow the column list in order. Header
                ' values such as the customer, dates, terms and remarks are repeated on every row,
                ' which is why readers can take them from the first row. 削除区分 is written as 0.
                cmd.AddQuery(" INSERT INTO T_MITSUMORI (削除区分, 更新端末, 更新日時, 見積管理番号, 見積行番号, 明細区分, 見積日, 計算日, 見積ＩＤ, 入力者" _
                           + "   , 受渡期日, 取引方法コード, 取引方法名称, 有効期限コード, 有効期限名称, 受注先名称, 相手担当者, 備考, 別請求管理番号, 明細品名, 明細金額)" _
                           + " VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20)",
                             0, UserInfo.SvMyName, koshin, kanriNo, gyo, kbn,
                             CInt(clsUtil.nz(dte_MitsumoriPrintYmd.YMDValue, 0)), keisanYmd, txt_Mitsumori_Id.OutValue, inputCode,
                             CInt(clsUtil.nz(dte_UkeYmd.YMDValue, 0)),
                             CInt(clsUtil.nz(txt_TorihikiHohoCode.OutValue, 0)), txt_TorihikiHohoName.OutValue,
                             CInt(clsUtil.nz(txt_YukokigenCode.OutValue, 0)), txt_YukokigenName.OutValue,
                             txt_TkName.OutValue, txt_AiteTanto.OutValue, txt_Biko.OutValue,
                             CLng(clsUtil.nz(hide_BetsuGenkaKeisanKanriNo.OutValue, 0)), line.Item1, line.Item2)
            Next
        Next

        '原価計算に見積管理番号を写す（別の原価計算に替えたときは、前の原価計算から外す）
        cmd.AddQuery(" UPDATE T_GENKA SET 見積管理番号 = 0 WHERE 見積管理番号 = @p0", kanriNo)
        ' The order matters. The first update unlinks every cost calculation that held this
        ' number; the second links the one matching the current three-part key. If the key is
        ' unchanged, the same rows are relinked; if it matches nothing, the slip ends up linked to
        ' no cost calculation.
        cmd.AddQuery(" UPDATE T_GENKA SET 更新端末 = @p0, 更新日時 = @p1, 見積管理番号 = @p2 WHERE 入力者 = @p3 AND 計算日 = @p4 AND 見積ＩＤ = @p5",
                     UserInfo.SvMyName, koshin, kanriNo, inputCode, keisanYmd, txt_Mitsumori_Id.OutValue)

        ' All queued statements run through a single Common.Genka.Execute call. When it returns
        ' False, the form is left as it is. The new number appears only in this message, because
        ' the number field is not filled here.
        If Not Common.Genka.Execute(cmd) Then Return False
        If txt_KanriNo.IsEmpty Then MyMessage.MessageManager.InformationMsg("見積管理番号 " + kanriNo.ToString + " で登録しました。")
        Return True
    End Function

    ''' <summary>
    ''' 見積書（全明細の行）を削除し、原価計算から見積管理番号を外す
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        Dim kanriNo As Long = CLng(clsUtil.nz(txt_KanriNo.OutValue, 0))
        ' Rows are physically deleted rather than marked in 削除区分, and every cost calculation that
        ' held the number is unlinked. Both statements run in the same Execute call.
        cmd.AddQuery(" DELETE FROM T_MITSUMORI WHERE 見積管理番号 = @p0", kanriNo)
        cmd.AddQuery(" UPDATE T_GENKA SET 見積管理番号 = 0 WHERE 見積管理番号 = @p0", kanriNo)
        Return Common.Genka.Execute(cmd)
    End Function

    ''' <summary>
    ''' 表示中の見積書を印刷する
    ''' </summary>
    Protected Overrides Function ProcessPrint() As Boolean
        ' Prints only the displayed slip to the on-screen viewer. Its rows are re-read from the
        ' database, so unsaved edits do not appear.
        Me_Print({CLng(clsUtil.nz(txt_KanriNo.OutValue, 0))}, False)
        Return True
    End Function

    ''' <summary>
    ''' すべての項目を消す
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        ' Clears every header field, the hidden cost number, the dates and both sheets. Me_Total
        ' then shows "0 円". Edit mode and display status are not changed here.
        For Each text As CommonControl.ExText In {txt_KanriNo, txt_InputCode, txt_Mitsumori_Id, txt_TkName, txt_AiteTanto,
                                                  txt_TorihikiHohoCode, txt_TorihikiHohoName, txt_YukokigenCode, txt_YukokigenName, txt_Biko}
            text.InValue = String.Empty
        Next
        dsp_InputName.InValue = String.Empty
        hide_BetsuGenkaKeisanKanriNo.InValue = String.Empty
        For Each ymd As CommonControl.ExDate In {dte_MitsumoriYmd, dte_UkeYmd, dte_MitsumoriPrintYmd}
            ymd.Value = Nothing
        Next
        Me_ClearSheet(spdSheet)
        Me_ClearSheet(spdBetsu_Sheet1)
        Me_Total()
        SetFocus(txt_KanriNo)
        Return True
    End Function

    Protected Overrides Function ProcessClose() As Boolean
        ' Only the main menu is activated here; this form itself is not closed in this method.
        My.Forms.frmMainMenu.Activate()
        Return True
    End Function

#End Region

#Region "コントロールに内容設定"

    ''' <summary>
    ''' 見積書の行（見積行番号順）を画面に表示する
    ''' </summary>
    Private Sub SetControlValue(ByVal data As DataTable)
        ' The form is cleared first so that no field keeps a value from the previous slip. Header
        ' values come from the first row, since every row repeats them.
        ProcessCancel()
        Dim dr As DataRow = data.Rows(0)
        txt_KanriNo.InValue = CLng(dr("見積管理番号")).ToString
        ' Me_CodeText turns a stored 0 into an empty field, so a code that was blank when saved
        ' shows as blank again.
        txt_InputCode.InValue = Me_CodeText(dr("入力者"))
        dsp_InputName.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(dr("入力者"), 0)))
        dte_MitsumoriYmd.InValue = clsUtil.DisplayYMDValue(dr("計算日").ToString)
        txt_Mitsumori_Id.InValue = clsUtil.nz(dr("見積ＩＤ"), "").ToString
        hide_BetsuGenkaKeisanKanriNo.InValue = Me_CodeText(dr("別請求管理番号"))
        txt_TkName.InValue = clsUtil.nz(dr("受注先名称"), "").ToString
        txt_AiteTanto.InValue = clsUtil.nz(dr("相手担当者"), "").ToString
        Me_SetMeisyo(txt_TorihikiHohoCode, txt_TorihikiHohoName, dr("取引方法コード"), dr("取引方法名称"))
        Me_SetMeisyo(txt_YukokigenCode, txt_YukokigenName, dr("有効期限コード"), dr("有効期限名称"))
        dte_UkeYmd.InValue = clsUtil.DisplayYMDValue(dr("受渡期日").ToString)
        dte_MitsumoriPrintYmd.InValue = clsUtil.DisplayYMDValue(dr("見積日").ToString)
        txt_Biko.InValue = clsUtil.nz(dr("備考"), "").ToString

        ' Each section has its own row counter. The rows arrive in 見積行番号 order, so each sheet gets
        ' its lines in saved order. For example, sections 0, 0, 1, 0 fill estimate rows 0–2 and
        ' billing row 0. Rows beyond a sheet's RowCount are skipped.
        Dim rows As New Dictionary(Of Integer, Integer) From {{MEISAI_KBN, 0}, {BETSU_KBN, 0}}
        For Each line As DataRow In data.Rows
            Dim kbn As Integer = If(CInt(clsUtil.nz(line("明細区分"), 0)) = BETSU_KBN, BETSU_KBN, MEISAI_KBN)
            Dim sheet As FarPoint.Win.Spread.SheetView = If(kbn = BETSU_KBN, spdBetsu_Sheet1, spdSheet)
            If rows(kbn) >= sheet.RowCount Then Continue For
            sheet.Cells(rows(kbn), SpdCol.HINMEI).Value = clsUtil.nz(line("明細品名"), "").ToString
            sheet.Cells(rows(kbn), SpdCol.KINGAKU).Value = clsUtil.nz(line("明細金額"), Nothing)
            rows(kbn) += 1
        Next
        Me_Total()
    End Sub

    ''' <summary>
    ''' 名称マスタのコードと名称を表示する（コード 0 は空）
    ''' </summary>
    Private Shared Sub Me_SetMeisyo(ByVal code As CommonControl.ExText, ByVal name As CommonControl.ExText, ByVal codeValue As Object, ByVal nameValue As Object)
        code.InValue = Me_CodeText(codeValue)
        name.InValue = clsUtil.nz(nameValue, "").ToString
    End Sub

    ''' <summary>
    ''' コードの表示（0 は空）
    ''' </summary>
    Private Shared Function Me_CodeText(ByVal value As Object) As String
        ' A value of 0 is shown as empty, so codes saved as 0 for blank fields display as blank.
        If CLng(clsUtil.nz(value, 0)) = 0 Then Return String.Empty
        Return CLng(value).ToString
    End Function

    Private Shared Sub Me_ClearSheet(ByVal sheet As FarPoint.Win.Spread.SheetView)
        ' Only the values in the two columns are cleared; the row count and cell formats are left
        ' as they are.
        For row As Integer = 0 To sheet.RowCount - 1
            sheet.Cells(row, SpdCol.HINMEI).Value = Nothing
            sheet.Cells(row, SpdCol.KINGAKU).Value = Nothing
        Next
    End Sub

    ''' <summary>
    ''' 品名のある行の品名と金額
    ''' </summary>
    Private Shared Function Me_Lines(ByVal sheet As FarPoint.Win.Spread.SheetView) As List(Of Tuple(Of String, Decimal))
        Dim lines As New List(Of Tuple(Of String, Decimal))
        For row As Integer = 0 To sheet.RowCount - 1
            ' A line counts only if the name cell's displayed text is non-blank after trimming. A
            ' row holding only an amount, such as blank name with 5000, is ignored in saving,
            ' validation and the total.
            Dim hinmei As String = clsUtil.nz(sheet.Cells(row, SpdCol.HINMEI).Text, "").ToString.Trim
            If hinmei.Length = 0 Then Continue For
            lines.Add(Tuple.Create(hinmei, CDec(clsUtil.nz(sheet.Cells(row, SpdCol.KINGAKU).Value, 0))))
        Next
        Return lines
    End Function

    ''' <summary>
    ''' 見積明細と別請求の金額の合計を表示する
    ''' </summary>
    Private Sub Me_Total()
        ' The total covers named lines from both sheets, the same lines that ProcessSave stores.
        ' For example, 1,200,000 plus 34,567 is shown as "1,234,567 円".
        Dim total As Decimal = Me_Lines(spdSheet).Concat(Me_Lines(spdBetsu_Sheet1)).Sum(Function(line) line.Item2)
        lblGide.Text = total.ToString("#,0") + " 円"
    End Sub

    ''' <summary>
    ''' 名称マスタを検索し、選んだコードと名称を表示する
    ''' </summary>
    Private Sub Me_SearchMeisyo(ByVal kbn As Integer, ByVal code As CommonControl.ExText, ByVal name As CommonControl.ExText)
        ' The category is passed as text, for example "601". The first return value is the code
        ' and the first return name is the name.
        Dim mysh As New MySearch.SearchManager(MySearch.SearchManager.eSearchType.SearchMeisyo)
        mysh.ParamCategory = kbn.ToString
        mysh.ParamIsMultiple = False
        mysh.ParamCondition = String.Empty
        mysh.ShowForm(Nothing)
        Me.Activate()
        If mysh.IsSelect = True Then
            code.InValue = mysh.ReturnValue(0).ToString
            name.InValue = mysh.ReturnName(0).ToString
        End If
        code.Focus()
    End Sub

    ''' <summary>
    ''' コードから名称マスタの名称を表示する（コードが空のときは入力された名称のまま）
    ''' </summary>
    Private Shared Sub Me_MeisyoName(ByVal kbn As Integer, ByVal code As CommonControl.ExText, ByVal name As CommonControl.ExText)
        ' An empty or zero code leaves the name field untouched, so a typed-in name stays.
        ' Otherwise the key is category × 100000 + code; for example, 601 with code 12 gives
        ' 60100012. An unknown key shows "※未登録".
        Dim value As Integer = CInt(clsUtil.nz(code.OutValue, 0))
        If value = 0 Then Return
        name.InValue = SqlGet.名称マスタ区分名称(kbn * 100000 + value, "※未登録")
    End Sub

#End Region

#Region "印刷"

    ''' <summary>
    ''' 見積書を見積管理番号ごとに１ページとして作る。
    ''' byHistory のときは会社基本情報の履歴閲覧一括処理（0：PDF保存、1：PDF印刷）で、でなければ画面に出す。
    ''' </summary>
    Private Sub Me_Print(ByVal kanriNos As IEnumerable(Of Long), ByVal byHistory As Boolean)
        ' One document is built from the template, with one page per management number between
        ' Report.Start/File and Report.End. A number whose rows are all deleted or missing adds no
        ' page.
        Me.repCtrl.FileName = Application.StartupPath + REPORT_FILE
        Me.repCtrl.Report.Start(REPORT_SHEET)
        Me.repCtrl.Report.File()
        For Each kanriNo As Long In kanriNos
            Dim data As DataTable = Me_MitsumoriRows(kanriNo)
            If data.Rows.Count = 0 Then Continue For
            Me.repCtrl.Page.Start(REPORT_SHEET, "1")
            Me_Report(data)
            Me.repCtrl.Page.End()
        Next
        Me.repCtrl.Report.End()

        ' Without byHistory the document opens in a modal viewer. With byHistory, HistoryReportKbn
        ' 0 saves a PDF into the HistoryReportName folder, named 見積書 plus a 14-digit timestamp;
        ' any other value takes the PrintOutPDFWrite branch.
        Using viewer As New MyPrintMaster.ViewerDialog
            viewer.GetDocument(Me.repCtrl.GetDocument(REPORT_SHEET), REPORT_SHEET, 1, True)
            If Not byHistory Then
                viewer.ShowDialog(Me)
            ElseIf MySystem.HistoryReportKbn = 0 Then
                viewer.AutoSavePDF(IO.Path.Combine(MySystem.HistoryReportName, REPORT_SHEET + Now.ToString("yyyyMMddHHmmss") + ".pdf"))
            Else
                viewer.PrintOutPDFWrite(MySystem.HistoryReportName)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' １つの見積書（見積行番号順の行）を帳票のページに書く
    ''' </summary>
    Private Sub Me_Report(ByVal data As DataTable)
        ' Header cells come from the first row. Each row of the slip goes into the indexed cells
        ' (0, i) of the line area, estimate and billing rows alike, in 見積行番号 order.
        Dim dr As DataRow = data.Rows(0)
        With Me.repCtrl
            .Cell("**見積管理番号").Value = CLng(dr("見積管理番号")).ToString
            .Cell("**見積日").Value = MyDateTime.DisplayValueSpread(dr("見積日"))
            .Cell("**受注先名").Value = clsUtil.nz(dr("受注先名称"), "").ToString
            .Cell("**相手担当者").Value = clsUtil.nz(dr("相手担当者"), "").ToString
            .Cell("**見積ID").Value = clsUtil.nz(dr("見積ＩＤ"), "").ToString
            .Cell("**受渡期日").Value = MyDateTime.DisplayValueSpread(dr("受渡期日"))
            .Cell("**取引方法").Value = clsUtil.nz(dr("取引方法名称"), "").ToString
            .Cell("**有効期限").Value = clsUtil.nz(dr("有効期限名称"), "").ToString
            .Cell("**備考").Value = clsUtil.nz(dr("備考"), "").ToString
            .Cell("**担当者").Value = SqlGet.社員名称取得(CInt(clsUtil.nz(dr("入力者"), 0)))
            '自社（会社基本情報の見積書自社区分の事業所）
            .Cell("**自社名").Value = MySystem.KaisyaName
            ' The 見積書自社区分 setting indexes JISYA_NAMES directly: 0, 1 and 2 pick the three entries
            ' in order.
            .Cell("**自社事業所").Value = JISYA_NAMES(MySystem.MitsumoriJisyaKbn)
            ' Trim removes the joining space when the postcode or the fax is empty, so an empty
            ' postcode leaves no leading space.
            .Cell("**自社住所").Value = (MySystem.Post + " " + MySystem.Adr1 + MySystem.Adr2).Trim
            .Cell("**自社電話").Value = (MySystem.Tel + " " + MySystem.Fax).Trim
            ' The printed total is re-summed from the stored amounts of all rows, so it matches
            ' the on-screen total for the same saved slip.
            Dim total As Decimal = 0
            For i As Integer = 0 To data.Rows.Count - 1
                Dim kingaku As Decimal = CDec(clsUtil.nz(data.Rows(i)("明細金額"), 0))
                .Cell("**明細品名", 0, i).Value = clsUtil.nz(data.Rows(i)("明細品名"), "").ToString
                .Cell("**明細金額", 0, i).Value = kingaku
                total += kingaku
            Next
            .Cell("**合計金額").Value = total
        End With
    End Sub

#End Region

#Region "DB"

    ''' <summary>
    ''' 入力者・計算日・見積ＩＤの原価計算を探し、あればその管理番号（見積ＩＤ枝番の最初の行）を持ち、
    ''' 得意先・相手担当者が空なら写す。原価計算があれば True。
    ''' </summary>
    Private Function Me_GenkaKey() As Boolean
        ' When no cost calculation matches, the hidden number is cleared, so a later save does not
        ' keep the previous calculation's 別請求管理番号.
        Dim data As DataTable = Me_GenkaRows()
        If data.Rows.Count = 0 Then
            hide_BetsuGenkaKeisanKanriNo.InValue = String.Empty
            Return False
        End If
        Dim dr As DataRow = data.Rows(0)
        ' The hidden number is the first matching row's 管理番号 and is saved as 別請求管理番号. Customer and
        ' contact are filled only when empty, so typed values are not overwritten.
        hide_BetsuGenkaKeisanKanriNo.InValue = CLng(dr("管理番号")).ToString
        If txt_TkName.IsEmpty Then txt_TkName.InValue = clsUtil.nz(dr("受注先名称"), "").ToString
        If txt_AiteTanto.IsEmpty Then txt_AiteTanto.InValue = clsUtil.nz(dr("相手担当者"), "").ToString
        Return True
    End Function

    Private Function Me_GenkaRows() As DataTable
        ' This lookup uses the same three-part key (input person, calculation date, estimate ID)
        ' as the T_GENKA update in ProcessSave, so the rows found here are the ones linked on
        ' save.
        Return Common.Genka.Rows(Common.Genka.KeyWhere(CInt(clsUtil.nz(txt_InputCode.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)), txt_Mitsumori_Id.OutValue))
    End Function

    ''' <summary>
    ''' 見積管理番号の見積書の行（見積行番号順）
    ''' </summary>
    Private Shared Function Me_MitsumoriRows(ByVal kanriNo As Long) As DataTable
        Dim where As New List(Of String)
        ' The Long number is written into the condition as text. Logically deleted rows are
        ' excluded, and ordering by 見積行番号 gives the line order that SetControlValue and Me_Report
        ' rely on.
        where.Add("見積管理番号 = " + kanriNo.ToString)
        where.Add("COALESCE(削除区分,0) = 0")
        Dim order As New List(Of String)
        order.Add("見積行番号")
        Return SqlGet.見積テーブル(where, order)
    End Function

#End Region

End Class
