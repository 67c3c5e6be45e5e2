Imports System.Windows.Forms
Imports CommonForm
Imports MySearch
Imports MySqlDB
Imports MyUtility

Partial Public Class MMX104
    Inherits CommonForm.MasterForm

    ''' <summary>
    ''' Standard designer disposal: releases the component container only when called from
    ''' Dispose(True), and the Finally block makes sure the base form is disposed even if releasing
    ''' the components throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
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
        Try
            ' Function-key visibility is set before the controls are built, and the 名称 handlers
            ' are attached before ProcessCancel clears the fields; ChangeFuncKeyEnabled then runs
            ' on the cleared state, so the buttons start out matching an empty form.
            SetFuncKeyProperty()
            InitializeControl()
            '名称マスタのコード（紙・寸法・色・工程・別請求・紙値段・加工値段）の検索ボタンと名称表示
            Me_AddMeisyoHandler(Me.Controls)
            ProcessCancel()
            Me_FormPrintLamp()
            ChangeFuncKeyEnabled()
            InitializeForm()
        Catch ex As Exception
            ' Any failure during load is reported through the common exception message instead of
            ' stopping the form from opening.
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' ESC：タブ切替（次のタブへ、最後のタブからは最初へ）／F6：グループスキップ（今のグループの次の項目へ）
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                ' Wraps around to the first tab: with three tabs and index 2 selected, (2 + 1) Mod
                ' 3 = 0.
                tabPrint.SelectedIndex = (tabPrint.SelectedIndex + 1) Mod tabPrint.TabCount
                e.Handled = True
            Case Keys.F6
                Dim group As Control = Me.ActiveControl
                ' Climbs from the focused control until its parent is a TabPage or the form
                ' itself, so group ends up as the outermost container inside the current tab.
                While group IsNot Nothing AndAlso group.Parent IsNot Nothing AndAlso Not TypeOf group.Parent Is TabPage AndAlso Not group.Parent Is Me
                    group = group.Parent
                End While
                ' Moves to the next tab-stop control after that whole container; a control that
                ' sits directly on the tab page is its own group, so F6 then acts like a plain
                ' Tab.
                If group IsNot Nothing Then Me.SelectNextControl(group, True, True, True, True)
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' タブを切り替えたら（ESC・クリック）、そのタブの最初の項目へ
    ''' </summary>
    Private Sub tabPrint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabPrint.SelectedIndexChanged
        ' A Nothing start control makes SelectNextControl pick the first tab-stop control inside
        ' the newly shown page, searching nested containers and wrapping.
        tabPrint.SelectedTab.SelectNextControl(Nothing, True, True, True, True)
    End Sub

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

    Protected Overrides Sub SetSpreadSheet()
    End Sub

    ''' <summary>
    ''' 単位（名称区分 102）
    ''' </summary>
    Protected Overrides Sub SetComboItem()
        ' Fills the unit combo from 名称区分 102.
        SqlCombo.SetItem(cmb_TANI, 102, True)
    End Sub

    Protected Overrides Sub ChangeFuncKeyEnabled()
        ' All action keys except Close stay disabled until the form is in display status.
        If Me.FormDisplayStatus = DisplayStatus.Display Then
            Me.FuncBackEnabled = False
            Me.FuncNextEnabled = False
            Me.FuncSaveEnabled = True
            '削除・再発行は登録済みの印刷伝票のみ
            Me.FuncDeleteEnabled = (EditMode = EditModeType.DataEdit)
            Me.FuncViewEnabled = False
            Me.FuncPrintEnabled = (EditMode = EditModeType.DataEdit)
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

    Protected Overrides Function SaveClick() As Boolean
        Try
            ' Validation runs before the confirmation dialog, so the user is never asked to
            ' confirm a save that would be rejected.
            If Not IsSavable() Then Return False

            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Save) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessSave()
            Else
                Return False
            End If
        Catch ex As Exception
            ' Exceptions from validation, confirmation or saving are shown to the user and the
            ' save is reported as not done.
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

    Protected Overrides Function DeleteClick() As Boolean
        Try
            ' IsDeletable always returns True, so deletion is gated only by the enabled Delete key
            ' and the confirmation dialog.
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

    ''' <summary>
    ''' 再発行：表示中の印刷伝票を frmPrint_401V2 で発行する
    ''' </summary>
    Protected Overrides Function PrintClick() As Boolean
        Try
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Print) = System.Windows.Forms.DialogResult.Yes Then
                Using showFrm As New MyPrintMaster.frmPrint_401V2
                    ' The four key values are passed to the print form; an empty field becomes 0,
                    ' or an empty string for the ID.
                    showFrm.TARGET_INPUT = clsUtil.nz(txt_INPUT_CODE.OutValue, 0)
                    showFrm.TARGET_YMD = clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)
                    showFrm.TARGET_ID = clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString
                    showFrm.TARGET_EDA = clsUtil.nz(num_IdEda.OutValue, 0)
                    showFrm.ShowDialog()
                End Using
                ' Returns True once the print dialog has closed, whatever the user did inside it.
                Return True
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        Return False
    End Function

    Protected Overrides Function CancelClick() As Boolean
        Try
            ' Button2 makes No the default answer, so pressing Enter on the confirmation does not
            ' wipe the input.
            If MyMessage.MessageManager.ComfirmeMsg(MyMessage.MessageManager.MsgType.Cancel, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                Return ProcessCancel()
            Else
                Return False
            End If
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
        ' After an exception this returns True, unlike SaveClick, DeleteClick and PrintClick,
        ' which return False.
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
            ' The key fields must be filled before the database is read.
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
        ' Checks run in screen order and stop at the first empty field, so focus lands on the
        ' earliest missing key; the branch number is not checked and is treated as 0 when empty.
        If txt_INPUT_CODE.IsEmpty Then
            MyMessage.MessageManager.ErrorMsg("入力者が未入力です。")
            Me.SetFocus(txt_INPUT_CODE)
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
    ''' 登録チェック：キー（入力者・計算日・見積ＩＤ）と伝票の得意先・品名
    ''' </summary>
    Protected Overrides Function IsSavable() As Boolean
        If Not IsDisplay() Then
            ' On a missing key IsDisplay has already shown its message, and ExcuteFocus is then
            ' called before giving up.
            ExcuteFocus()
            Return False
        End If
        If txt_TKNAME.IsEmpty Then
            ' For the slip's own fields the focus is set before the message is shown.
            SetErrorFocus(txt_TKNAME)
            MyMessage.MessageManager.ErrorMsg("得意先を入力してください。")
            Return False
        End If
        If txt_SHNAME.IsEmpty Then
            SetErrorFocus(txt_SHNAME)
            MyMessage.MessageManager.ErrorMsg("品名を入力してください。")
            Return False
        End If
        Return True
    End Function

    Protected Overrides Function IsDeletable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' キーの印刷伝票を表示する。なければ新規。
    ''' </summary>
    Protected Overrides Function ProcessDisplay() As Boolean
        ' Reads T_PRINT with the four-part key from Me_KeyWhere.
        Dim data As DataTable = SqlGet.印刷伝票テーブル(Me_KeyWhere())
        ' No row means the key is new. The fields keep whatever was typed, and EditMode switches
        ' so that ChangeFuncKeyEnabled disables Delete and Print.
        If data.Rows.Count = 0 Then
            Me.lbl_EditMsg.Text = "新しい情報を登録します．．．"
            EditMode = EditModeType.NewDataAppend
        Else
            SetControlValue(data)
            Me.lbl_EditMsg.Text = "データを編集します．．．"
            EditMode = EditModeType.DataEdit
        End If
        ' Whether the slip is new or loaded, input continues at the customer name.
        SetFocus(txt_TKNAME)
        Return True
    End Function

    ''' <summary>
    ''' キーの印刷伝票を削除する
    ''' </summary>
    Protected Overrides Function ProcessDelete() As Boolean
        Dim cmd As SqlserCommand = SqlDB.GetCommand
        ' Parameters are bound positionally to @p0–@p3 in the order 入力者, 計算日, 見積ＩＤ, 枝番; empty
        ' fields become 0 or an empty string, matching the values Me_KeyWhere uses.
        cmd.AddQuery(" DELETE FROM T_PRINT WHERE 入力者 = @p0 AND 計算日 = @p1 AND 見積ＩＤ = @p2 AND 見積ＩＤ枝番 = @p3" _
                     , CInt(clsUtil.nz(txt_INPUT_CODE.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)) _
                     , clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString, CInt(clsUtil.nz(num_IdEda.OutValue, 0)))
        ' Any status other than OK is reported with the lock message and the delete counts as
        ' failed.
        If cmd.Execute() <> SqlDB.SqlStatus.OK Then
            MyMessage.MessageManager.LockMsg()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' すべての項目を消す
    ''' </summary>
    Protected Overrides Function ProcessCancel() As Boolean
        ' Clears every input field, then sets the calculation date back to today, so the form
        ' never starts with an empty date.
        Me_ClearControls(Me.Controls)
        dte_MitsumoriYmd.Value = Today
        Me.lbl_EditMsg.Text = String.Empty
        SetFocus(txt_INPUT_CODE)
        Return True
    End Function

    Protected Overrides Function ProcessClose() As Boolean
        ' Closing hands activation back to the main menu form.
        My.Forms.frmMainMenu.Activate()
        Return True
    End Function

    ''' <summary>
    ''' 入力者・計算日・見積ＩＤ・枝番の条件
    ''' </summary>
    Private Function Me_KeyWhere() As Generic.List(Of String)
        ' Common.Genka.KeyWhere supplies the conditions for input person, date and estimate ID;
        ' the branch number is added here, so branch 2 adds "見積ＩＤ枝番 = 2" and an empty branch adds
        ' "= 0".
        Dim where As Generic.List(Of String) = Common.Genka.KeyWhere(CInt(clsUtil.nz(txt_INPUT_CODE.OutValue, 0)), CInt(clsUtil.nz(dte_MitsumoriYmd.YMDValue, 0)), clsUtil.nz(txt_Mitsumori_Id.OutValue, "").ToString)
        where.Add("見積ＩＤ枝番 = " & CInt(clsUtil.nz(num_IdEda.OutValue, 0)).ToString)
        Return where
    End Function

    ''' <summary>
    ''' 入力項目を再帰的に消す（見出しの ExLabel とランプのボタンは消さない）
    ''' </summary>
    Private Sub Me_ClearControls(ByVal controls As Control.ControlCollection)
        For Each ctl As Control In controls
            ' An ExLabel is cleared only when its name starts with "lbl_", so result labels such
            ' as the employee names are emptied while other labels keep their text. ExText,
            ' ExLabel and ExDate are cleared late-bound through InValue.
            If TypeOf ctl Is CommonControl.ExText OrElse (TypeOf ctl Is CommonControl.ExLabel AndAlso ctl.Name.StartsWith("lbl_")) OrElse TypeOf ctl Is CommonControl.ExDate Then
                CType(ctl, Object).InValue = String.Empty
            ElseIf TypeOf ctl Is CommonControl.ExNumber Then
                CType(ctl, CommonControl.ExNumber).Value = Nothing
            ElseIf TypeOf ctl Is CommonControl.ExCheckBox Then
                CType(ctl, CommonControl.ExCheckBox).Checked = False
            ElseIf TypeOf ctl Is CommonControl.ExComboBox Then
                ' An index of -1 leaves the combo with no selection.
                CType(ctl, CommonControl.ExComboBox).SelectedIndex = -1
            ElseIf TypeOf ctl Is CommonControl.ExPanel Then
                CType(ctl, CommonControl.ExPanel).ClearChecked()
            End If
            ' Recurses into containers such as tab pages and panels, so fields at any depth are
            ' cleared.
            If ctl.HasChildren Then Me_ClearControls(ctl.Controls)
        Next
    End Sub

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' 入力者でEnter：入力者名を表示する（SetControlValue からも呼ばれるので e は使わない）
    ''' </summary>
    Private Sub txt_INPUT_CODE_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles txt_INPUT_CODE.EnterKeyDown
        ' An empty code is looked up as 0, and a code that is not found shows "※未登録". Because this
        ' handler also runs on Leave, the name is refreshed whenever focus leaves the field.
        lbl_INPUT_NAME.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(txt_INPUT_CODE.OutValue, 0)), "※未登録")
    End Sub

    Private Sub txt_INPUT_CODE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_INPUT_CODE.Leave
        ' Passes Nothing because the Enter handler does not read its argument.
        txt_INPUT_CODE_EnterKeyDown(Nothing)
    End Sub

    ''' <summary>
    ''' 担当者でEnter：担当者名を表示する
    ''' </summary>
    Private Sub txt_TNCODE_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles txt_TNCODE.EnterKeyDown
        ' Same lookup as for the input person, applied to the person in charge.
        lbl_TNNAME.InValue = SqlGet.社員名称取得(CInt(clsUtil.nz(txt_TNCODE.OutValue, 0)), "※未登録")
    End Sub

    ''' <summary>
    ''' 枝番でEnter：キー（入力者・計算日・見積ＩＤ・枝番）で表示する
    ''' </summary>
    Private Sub num_IdEda_EnterKeyDown(ByVal e As CommonControl.CustomKeyEventArgs) Handles num_IdEda.EnterKeyDown
        ' When the display succeeds, MoveCancel is set on the Enter event; after a failure the
        ' Enter is left as it is.
        If CallDisplay() Then
            e.MoveCancel = True
        End If
    End Sub

    Private Sub txt_TNCODE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_TNCODE.Leave
        txt_TNCODE_EnterKeyDown(Nothing)
    End Sub

    ''' <summary>
    ''' 社員検索（入力者・担当者）
    ''' </summary>
    Private Sub btnSearch_InputCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_InputCode.Click
        Me_SearchSyain(txt_INPUT_CODE, lbl_INPUT_NAME)
    End Sub

    Private Sub btnSearch_Tanto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Tanto.Click
        Me_SearchSyain(txt_TNCODE, lbl_TNNAME)
    End Sub

    Private Sub Me_SearchSyain(ByVal code As CommonControl.ExText, ByVal name As CommonControl.ExLabel)
        ' Single-selection employee search: ReturnValue(0) and ReturnName(0) hold the one chosen
        ' code and name.
        Dim mng As New MySearch.SearchManager(SearchManager.eSearchType.SearchSyain)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        ' The search form is shown modally, and this form is re-activated afterwards so focus
        ' comes back here.
        Me.Activate()
        If mng.IsSelect Then
            code.InValue = mng.ReturnValue(0).ToString
            name.InValue = mng.ReturnName(0).ToString
        End If
        ' Focus goes back to the code field whether or not a row was picked; when it leaves again,
        ' the Leave handler reloads the name from the employee table.
        code.Focus()
    End Sub

    ''' <summary>
    ''' 見積ＩＤ検索（原価計算）・登録済の印刷伝票検索：選んだキー（入力者・計算日・見積ＩＤ・枝番）で表示する
    ''' </summary>
    Private Sub btnSearch_MitsumoriID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_MitsumoriID.Click
        Me_SearchKey(SearchManager.eSearchType.SearchMitsumoriID)
    End Sub

    Private Sub btnSearch_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Print.Click
        Me_SearchKey(SearchManager.eSearchType.SearchPrint)
    End Sub

    Private Sub Me_SearchKey(ByVal type As SearchManager.eSearchType)
        ' Both search types return the key in ReturnValue positions 1 to 4 (input person, date,
        ' ID, branch); position 0 is not used here.
        Dim mng As New MySearch.SearchManager(type)
        mng.ParamCategory = String.Empty
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()
        If mng.IsSelect Then
            ' Setting InValue raises no Leave event, so the input-person name is looked up
            ' explicitly right after the code is set.
            txt_INPUT_CODE.InValue = CInt(clsUtil.nz(mng.ReturnValue(1), 0)).ToString '入力者
            txt_INPUT_CODE_EnterKeyDown(Nothing)
            dte_MitsumoriYmd.InValue = mng.ReturnValue(2).ToString   '計算日
            txt_Mitsumori_Id.InValue = mng.ReturnValue(3).ToString   '見積ID
            num_IdEda.InValue = CInt(clsUtil.nz(mng.ReturnValue(4), 0)).ToString  '見積ID枝番
            ' After all four key fields are filled, the slip for that key is shown at once.
            CallDisplay()
        End If
    End Sub

    ''' <summary>
    ''' 納先：納品先名・住所を MMX104Nohinsaki で編集して戻す
    ''' </summary>
    Private Sub btnNohinEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNohinEdit.Click
        Using dlg As New MMX104Nohinsaki
            dlg.NohinsakiNameValue = clsUtil.nz(txt_NOHIN_BASYO_NAME.OutValue, "").ToString
            dlg.NohinsakiAdrValue = clsUtil.nz(txt_NOHIN_BASYO_ADR.OutValue, "").ToString
            ' The edited name and address are copied back only on OK; Cancel leaves both fields
            ' unchanged.
            If dlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                txt_NOHIN_BASYO_NAME.InValue = dlg.NohinsakiNameValue
                txt_NOHIN_BASYO_ADR.InValue = dlg.NohinsakiAdrValue
            End If
        End Using
    End Sub

    ''' <summary>
    ''' 名称区分：ProcessSave がコードの前に付ける区分（紙 701・寸法 702・色 703・工程 704・別請求 705・紙値段 706・加工値段 707）、ほかは 0
    ''' </summary>
    Private Shared Function Me_MeisyoKubun(ByVal codeName As String) As Integer
        ' Like with "#" matches exactly one digit, so "txt_KAMI_CODE3" gives 701, while
        ' "txt_KAKO*_CODE" also covers two-digit slots such as "txt_KAKO15_CODE" (707) and the
        ' unnumbered "txt_KAMINE_CODE" (706).
        If codeName Like "txt_KAMI_CODE#" Then Return 701
        If codeName Like "txt_SUNPOU_CODE#" Then Return 702
        If codeName Like "txt_*_COLOR" Then Return 703
        If codeName Like "txt_KOTEI#_CODE" Then Return 704
        If codeName Like "txt_BETSU#_CODE" Then Return 705
        If codeName Like "txt_KAMINE*_CODE" Then Return 706
        If codeName Like "txt_KAKO*_CODE" Then Return 707
        Return 0
    End Function

    Private Sub Me_AddMeisyoHandler(ByVal controls As Control.ControlCollection)
        For Each ctl As Control In controls
            ' A search button is linked to its code field by its name: the first four characters
            ' are replaced with "txt_", so a button named "btn_KAMI_CODE1" serves
            ' "txt_KAMI_CODE1".
            If TypeOf ctl Is CommonControl.ExSearchButton AndAlso Me_MeisyoKubun("txt_" & ctl.Name.Substring(4)) <> 0 Then
                AddHandler ctl.Click, AddressOf btn_Meisyo_Click
            ElseIf TypeOf ctl Is CommonControl.ExText AndAlso Me_MeisyoKubun(ctl.Name) <> 0 Then
                ' A code field with a nonzero category gets a Leave handler that fills its name
                ' field.
                AddHandler ctl.Leave, AddressOf txt_Meisyo_Leave
            End If
            ' Walks every nested container, so buttons and fields inside tabs and panels are wired
            ' up too.
            If ctl.HasChildren Then Me_AddMeisyoHandler(ctl.Controls)
        Next
    End Sub

    ''' <summary>
    ''' コードの検索ボタン：名称マスタをその区分で検索して、コードと名称を入れる
    ''' </summary>
    Private Sub btn_Meisyo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Searches nested controls, which finds the code field on any tab; the button-name rule is
        ' the same one used in Me_AddMeisyoHandler.
        Dim code As CommonControl.ExText = Me.Controls.Find("txt_" & CType(sender, Control).Name.Substring(4), True)(0)
        Dim mng As New MySearch.SearchManager(SearchManager.eSearchType.SearchMeisyo)
        ' The category is passed as text, for example "704" for process codes.
        mng.ParamCategory = Me_MeisyoKubun(code.Name).ToString
        mng.ParamIsMultiple = False
        mng.ParamCondition = String.Empty
        mng.ShowForm(Nothing)
        Me.Activate()
        If mng.IsSelect Then
            code.InValue = mng.ReturnValue(0).ToString
            ' Fills the name right away, because setting InValue alone raises no Leave event.
            txt_Meisyo_Leave(code, Nothing)
        End If
        code.Focus()
    End Sub

    ''' <summary>
    ''' コードを出るとき：名称欄（CODE を NAME にした欄）に名称マスタの名称を入れる（0・空は消す）
    ''' </summary>
    Private Sub txt_Meisyo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim code As CommonControl.ExText = CType(sender, CommonControl.ExText)
        Dim names As Control() = Me.Controls.Find(code.Name.Replace("_CODE", "_NAME"), True)
        ' Color fields contain no "_CODE", so Replace leaves their name unchanged and Find returns
        ' the field itself; this check stops a name from being written into the color code field.
        If code.Name.IndexOf("_CODE") < 0 OrElse names.Length = 0 Then Return
        Dim value As Integer = CInt(clsUtil.nz(code.OutValue, 0))
        ' The master key combines category and code: category 704 with code 12 gives 704 × 100000
        ' + 12 = 70400012. A code of 0 or an empty code clears the name without a lookup.
        CType(names(0), Object).InValue = If(value = 0, String.Empty, SqlGet.名称マスタ区分名称(Me_MeisyoKubun(code.Name) * 100000 + value, ""))
    End Sub

    ''' <summary>
    ''' 印刷後の処理：選択（自社・富士ビニール・和歌山ﾄﾑｿﾝ・大一紙工所・その他）にチェックのある行だけ入力でき、ﾄﾑｿﾝの「貼」にチェックのあるときだけ自動・手貼を選べる
    ''' </summary>
    Private Sub chk_AFTER_SELECT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_AFTER_J_SELECT.CheckedChanged, chk_AFTER_F_SELECT.CheckedChanged, chk_AFTER_T_SELECT.CheckedChanged, chk_AFTER_D_SELECT.CheckedChanged, chk_AFTER_X_SELECT.CheckedChanged, chk_AFTER_T_KBN2.CheckedChanged
        ' Every enabled state is recomputed from all the checkboxes on each change, so the order
        ' in which boxes are ticked does not matter.
        pnl_AFTER_J_DANSAI.Enabled = chk_AFTER_J_SELECT.Checked
        txt_AFTER_J_COM.Enabled = chk_AFTER_J_SELECT.Checked
        ExPanel9.Enabled = chk_AFTER_F_SELECT.Checked
        txt_AFTER_F_ETC.Enabled = chk_AFTER_F_SELECT.Checked
        ExPanel8.Enabled = chk_AFTER_T_SELECT.Checked
        txt_AFTER_T_ETC.Enabled = chk_AFTER_T_SELECT.Checked
        ' The auto/manual choice follows only the 貼 checkbox, independently of the row's own
        ' select checkbox.
        pnl_AFTER_T_KBN2_AUTO.Enabled = chk_AFTER_T_KBN2.Checked
        ExPanel7.Enabled = chk_AFTER_D_SELECT.Checked
        txt_AFTER_D_ETC.Enabled = chk_AFTER_D_SELECT.Checked
        txt_AFTER_X_COM.Enabled = chk_AFTER_X_SELECT.Checked
    End Sub

    ''' <summary>
    ''' 原価計算から取込：キーの原価計算を伝票に写す
    ''' </summary>
    Private Sub btnRirekiCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRirekiCopy.Click
        Try
            ' Errors while copying from the cost calculation are shown as a message instead of
            ' escaping the click handler.
            Me_GenkaKeisanData()
        Catch ex As Exception
            MyMessage.MessageManager.ExceptionMsg(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 出力ランプ：ドット "1"・レーザー "2"・発行無 "0" を mthb401V2.ini に書いて点け直す
    ''' </summary>
    Private Sub btnPrintTractor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintTractor.Click
        Me_PutPrintLamp("1")
    End Sub

    Private Sub btnPrintLaser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintLaser.Click
        Me_PutPrintLamp("2")
    End Sub

    Private Sub btnPrintNothing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintNothing.Click
        Me_PutPrintLamp("0")
    End Sub

    Private Sub Me_PutPrintLamp(ByVal output As String)
        ' Writes the output mode to section REPORT, key OUTPUT of mthb401V2.ini in the application
        ' folder, then redraws the lamps so they show the value just written.
        MyUtility.Ini.PutIniString(Application.StartupPath + "\mthb401V2.ini", "REPORT", "OUTPUT", output)
        Me_FormPrintLamp()
    End Sub

#End Region

#Region "原価計算取込の部品"

    ''' <summary>
    ''' 名称からコードを作る。原価計算には名称マスタのコードがないので、コードは空にして名称だけを写す。
    ''' </summary>
    Private Function Me_GenkaKeisanDataMkCode(ByVal name As String) As String
        ' Ignores name and always returns an empty code.
        Return String.Empty
    End Function

    ''' <summary>
    ''' 別請求の入金額（kind "入"）・売金額（kind "売"）の表示文字列（0 は空）
    ''' </summary>
    Private Function Me_GenkaKeisanDataBetsuSeikyuKingaku(ByVal row As DataRow, ByVal item As String, ByVal kind As String) As String
        ' The column name is built from item and kind; for example kind "入" reads
        ' "別請求_<item>_入金額". DBNull counts as 0.
        Dim kingaku As Decimal = CDec(clsUtil.nz(row("別請求_" & item & "_" & kind & "金額"), 0))
        If kingaku = 0 Then Return String.Empty
        ' For example, 1234567 gives "1,234,567".
        Return kingaku.ToString("#,##0")
    End Function

    ''' <summary>
    ''' 紙値段の欄 slot（1～5）：isFirst（原価計算の行）のときは消し、用紙の行のときは紙名・通し枚数・入金額・売金額を入れる
    ''' </summary>
    Private Sub Me_GenkaKeisanDataKamiNedan(ByVal row As DataRow, ByVal slot As Integer, ByVal isFirst As Boolean)
        ' Slots above 5 are ignored, so callers can go on counting rows without checking the
        ' limit.
        If slot > 5 Then Return
        ' Slot 1 uses the unnumbered controls (txt_KAMINE_CODE), and slot 3 uses txt_KAMINE3_CODE.
        Dim no As String = If(slot = 1, "", slot.ToString)
        Dim code As Object = Me.Controls.Find("txt_KAMINE" & no & "_CODE", True)(0)
        Dim name As Object = Me.Controls.Find("txt_KAMINE" & no & "_NAME", True)(0)
        Dim suryo As Object = Me.Controls.Find("txt_KAMINE" & no & "_SURYO", True)(0)
        Dim genka As Object = Me.Controls.Find("num_KAMINE" & no & "_GENKA", True)(0)
        Dim mitsu As Object = Me.Controls.Find("num_KAMINE" & no & "_MITSU", True)(0)
        If isFirst Then
            code.InValue = String.Empty
            name.InValue = String.Empty
            suryo.InValue = String.Empty
            genka.InValue = 0
            mitsu.InValue = 0
        Else
            code.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(row("紙名"), "").ToString)
            name.InValue = clsUtil.nz(row("紙名"), "").ToString
            ' The sheet count is stored as formatted text with thousands separators, while cost
            ' and price go into the number controls as Decimal.
            suryo.InValue = CDec(clsUtil.nz(row("通し枚数"), 0)).ToString("#,##0")
            genka.InValue = CDec(clsUtil.nz(row("入金額"), 0))
            mitsu.InValue = CDec(clsUtil.nz(row("売金額"), 0))
        End If
    End Sub

    ''' <summary>
    ''' 加工値段の欄 slot（1～15）：kind 0 は消す、1 は外注加工の行（加工印刷名・入金額・売金額）、2 は原価計算の運賃
    ''' </summary>
    Private Sub Me_GenkaKeisanDataKakotei(ByVal row As DataRow, ByVal slot As Integer, ByVal kind As Integer)
        ' Slots above 15 are ignored; any kind other than 0, 1 or 2 leaves the slot as it is.
        If slot > 15 Then Return
        Dim code As Object = Me.Controls.Find("txt_KAKO" & slot & "_CODE", True)(0)
        Dim name As Object = Me.Controls.Find("txt_KAKO" & slot & "_NAME", True)(0)
        Dim genka As Object = Me.Controls.Find("num_KAKO" & slot & "_GENKA", True)(0)
        Dim mitsu As Object = Me.Controls.Find("num_KAKO" & slot & "_MITSU", True)(0)
        Select Case kind
            Case 0
                code.InValue = String.Empty
                name.InValue = String.Empty
                genka.InValue = 0
                mitsu.InValue = 0
            Case 1
                code.InValue = Me_GenkaKeisanDataMkCode(clsUtil.nz(row("加工印刷名"), "").ToString)
                name.InValue = clsUtil.nz(row("加工印刷名"), "").ToString
                genka.InValue = CDec(clsUtil.nz(row("入金額"), 0))
                mitsu.InValue = CDec(clsUtil.nz(row("売金額"), 0))
            Case 2
                code.InValue = String.Empty
                name.InValue = "運賃"
                genka.InValue = CDec(clsUtil.nz(row("運賃"), 0))
                ' The freight amount is used as both cost and estimate price, so this row adds no
                ' margin.
                mitsu.InValue = CDec(clsUtil.nz(row("運賃"), 0))
        End Select
    End Sub

#End Region

End Class
