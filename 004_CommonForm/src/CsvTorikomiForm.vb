''' <summary>
''' Base for CSV import screens built around four function buttons (find, save, cancel, close),
''' whose visibility, enabled state and captions are exposed to subclasses as protected properties.
''' Subclasses override the empty hook functions, which all return True by default. The private
''' click handlers call the matching hook and, only when it returns True, update FormDisplayStatus,
''' call ChangeKeyControl and ChangeFuncKeyEnabled, and, for save and cancel, reset EditMode to
''' Unselected. Find, save and cancel always end with ExcuteFocus, whatever the hook returned.
''' </summary>
Public Class CsvTorikomiForm
    Inherits CommonForm.BaseForm


    '-------------------------------------------------------------------------------
    '   画面操作制御
    '-------------------------------------------------------------------------------

#Region "ボタン操作制御プロパティー"
    ''' <summary>
    ''' Each of these properties reads or writes the inherited button control directly and keeps no
    ''' state of its own, so a subclass can hide, disable or relabel a button at any time.
    ''' </summary>
    Protected Property FuncFindVisible() As Boolean
        Get
            Return Me.FuncFind.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncFind.Visible = Value
        End Set
    End Property
    Protected Property FuncSaveVisible() As Boolean
        Get
            Return Me.FuncSave.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncSave.Visible = Value
        End Set
    End Property
    Protected Property FuncCancelVisible() As Boolean
        Get
            Return Me.FuncCancel.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncCancel.Visible = Value
        End Set
    End Property
    Protected Property FuncCloseVisible() As Boolean
        Get
            Return Me.FuncClose.Visible
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncClose.Visible = Value
        End Set
    End Property
    Protected Property FuncFindEnabled() As Boolean
        Get
            Return Me.FuncFind.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncFind.Enabled = Value
        End Set
    End Property
    Protected Property FuncSaveEnabled() As Boolean
        Get
            Return Me.FuncSave.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncSave.Enabled = Value
        End Set
    End Property
    Protected Property FuncCancelEnabled() As Boolean
        Get
            Return Me.FuncCancel.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncCancel.Enabled = Value
        End Set
    End Property
    Protected Property FuncCloseEnabled() As Boolean
        Get
            Return Me.FuncClose.Enabled
        End Get
        Set(ByVal Value As Boolean)
            Me.FuncClose.Enabled = Value
        End Set
    End Property
    Protected Property FuncFindText() As String
        Get
            Return Me.FuncFind.Text
        End Get
        Set(ByVal Value As String)
            Me.FuncFind.Text = Value
        End Set
    End Property
    Protected Property FuncSaveText() As String
        Get
            Return Me.FuncSave.Text
        End Get
        Set(ByVal Value As String)
            Me.FuncSave.Text = Value
        End Set
    End Property
    Protected Property FuncCancelText() As String
        Get
            Return Me.FuncCancel.Text
        End Get
        Set(ByVal Value As String)
            Me.FuncCancel.Text = Value
        End Set
    End Property
    Protected Property FuncCloseText() As String
        Get
            Return Me.FuncClose.Text
        End Get
        Set(ByVal Value As String)
            Me.FuncClose.Text = Value
        End Set
    End Property
#End Region

#Region "編集モードの設定"
    ''' <summary>
    ''' Always returns True, even when Display fails; a False from Display only means the status
    ''' stays as it was and ChangeKeyControl is skipped, so callers cannot detect the failure from
    ''' this result.
    ''' </summary>
    Protected Function CallDisplay() As Boolean
        ' 各処理の集約点

        If Display() Then
            '   画面制御変更
            Me.FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.Display
            Call ChangeKeyControl()
        End If

        Return True
    End Function
    ''' <summary>
    ''' ProcessCancel's result is ignored here, so the screen is always forced back to NotDisplay
    ''' and Unselected even if the cancel work fails.
    ''' </summary>
    Protected Function CompulsionCancel() As Boolean
        ' 強制キャンセル処理

        ' キャンセル処理
        Call ProcessCancel()

        '   画面制御変更
        Me.FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.NotDisplay
        ' FormDisplayStatus is assigned before this call, so the key-control update runs with the
        ' status already set to NotDisplay.
        Call ChangeKeyControl()

        '   データモード変更
        Call ChangeFuncKeyEnabled()
        ' EditMode is reset only after ChangeFuncKeyEnabled has run, so that call still sees the
        ' previous edit mode.
        Me.EditMode = CommonForm.BaseForm.EditModeType.Unselected

        '   フォーカス設定
        Call ExcuteFocus()

        Return True
    End Function
#End Region

#Region "画面表示・制御処理"
    ''' <summary>
    ''' With the default True, CallDisplay switches to Display even when a subclass does not
    ''' override this.
    ''' </summary>
    Protected Overridable Function Display() As Boolean
        ' 初期表示（セット処理）
        Return True
    End Function
    Protected Overridable Function FindClick() As Boolean
        ' 開始ボタン操作処理
        Return True
    End Function
    Protected Overridable Function SaveClick() As Boolean
        ' 登録ボタン操作処理
        Return True
    End Function
    Protected Overridable Function CancelClick() As Boolean
        ' キャンセルボタン操作処理
        Return True
    End Function
    Protected Overridable Function CloseClick() As Boolean
        ' 終了ボタン操作処理
        Return True
    End Function
#End Region

#Region "データ登録及び取得用処理"
    ''' <summary>
    ''' No code in this class calls the Is* or Process* functions, apart from ProcessCancel; a
    ''' subclass calls them from its own overrides of the click hooks.
    ''' </summary>
    Protected Overridable Function IsDisplay() As Boolean
        ' 初期表示時DB操作可否判定処理
        Return True
    End Function
    Protected Overridable Function IsFind() As Boolean
        ' 開始時DB操作可否判定処理
        Return True
    End Function
    Protected Overridable Function IsSavable() As Boolean
        ' 登録時DB操作可否判定処理
        Return True
    End Function
    Protected Overridable Function ProcessDisplay() As Boolean
        ' 初期表示時DB操作処理
        Return True
    End Function
    Protected Overridable Function ProcessFind() As Boolean
        ' 開始時DB操作処理
        Return True
    End Function
    Protected Overridable Function ProcessSave() As Boolean
        ' 登録時DB操作処理
        Return True
    End Function
    Protected Overridable Function ProcessCancel() As Boolean
        ' キャンセル処理
        Return True
    End Function
    Protected Overridable Function ProcessClose() As Boolean
        ' 終了処理
        Return True
    End Function
#End Region

#Region "ボタン操作処理"
    ' 開始ボタン押下時処理
    Private Sub FuncFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuncFind.Click
        ' If FindClick returns False, the display status and button state stay unchanged, but
        ' focus is still reset below.
        If Me.FindClick() Then
            '   画面制御変更
            Me.FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.Display
            Call ChangeKeyControl()
            Call ChangeFuncKeyEnabled()
        End If
        Call ExcuteFocus()
    End Sub
    ' 登録ボタン押下時処理
    Private Sub FuncSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncSave.Click
        ' After a successful save the screen goes back to NotDisplay; ChangeKeyControl runs before
        ' ProcessCancel here, the reverse of the order in CompulsionCancel.
        If Me.SaveClick() Then
            '   画面制御変更
            Me.FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.NotDisplay
            Call ChangeKeyControl()
            ' キャンセル処理
            Call ProcessCancel()
            '   データモード変更
            Call ChangeFuncKeyEnabled()
            Me.EditMode = CommonForm.BaseForm.EditModeType.Unselected
        End If
        Call ExcuteFocus()
    End Sub
    ' キャンセルボタン押下時処理
    Private Sub FuncCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuncCancel.Click
        ' Unlike save and CompulsionCancel, this path does not call ProcessCancel; any cancel work
        ' must happen inside the CancelClick override.
        If Me.CancelClick() Then
            '   画面制御変更
            Me.FormDisplayStatus = CommonForm.BaseForm.DisplayStatus.NotDisplay
            Call ChangeKeyControl()
            '   データモード変更
            Call ChangeFuncKeyEnabled()
            Me.EditMode = CommonForm.BaseForm.EditModeType.Unselected
        End If
        Call ExcuteFocus()
    End Sub
    ' 終了ボタン押下時処理
    Private Sub FuncClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FuncClose.Click
        ' A CloseClick override can return False to keep the form open; no focus reset follows on
        ' either path.
        If Me.CloseClick() Then
            Me.Close()
        End If
    End Sub
#End Region

End Class
