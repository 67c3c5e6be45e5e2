''' <summary>
''' InputForm is a base form for data-entry screens that drives eight function buttons: Back, Next,
''' Save, Delete, View, Print, Cancel and Close. Each button can be used by mouse click or by a
''' function key from F1 to F9, with no F6. Both paths call the same overridable hook, such as
''' SaveClick. The hook's Boolean result decides whether the shared FormDisplayStatus is set to
''' Display or NotDisplay. After that, ChangeKeyControl and ChangeFuncKeyEnabled refresh the screen,
''' ChangeNewEditButton recolours the New and Edit buttons from EditMode, and ExcuteFocus places the
''' cursor. Subclasses override the hooks and set the protected Visible, Enabled and Text properties
''' to choose which operations a screen offers.
''' </summary>
Public Class InputForm

    '**************************************************
    ' FuncBackのVisibleを設定
    '**************************************************
    Protected Property FuncBackVisible() As Boolean
        Get
            ' Each property in this group reads and writes the button's own Visible value, so no
            ' separate flag is kept. Setting FuncBackVisible to False also blocks F1, because the
            ' KeyDown handler checks FuncBack.Visible before acting.
            Return FuncBack.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncBack.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncNextのVisibleを設定
    '**************************************************
    Protected Property FuncNextVisible() As Boolean
        Get
            Return FuncNext.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Hiding FuncNext here stops both mouse use and F2. The key handler tests
            ' FuncNext.Visible and then FuncNext.Enabled, in that order.
            FuncNext.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncSaveのVisibleを設定
    '**************************************************
    Protected Property FuncSaveVisible() As Boolean
        Get
            Return FuncSave.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncSave.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncDeleteのVisibleを設定
    '**************************************************
    Protected Property FuncDeleteVisible() As Boolean
        Get
            Return FuncDelete.Visible
        End Get
        Set(ByVal value As Boolean)
            ' A hidden Delete button also stops F4. F4 would otherwise reach DeleteClick and then
            ' the reset path that runs when the delete succeeds.
            FuncDelete.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncViewのVisibleを設定
    '**************************************************
    Protected Property FuncViewVisible() As Boolean
        Get
            Return FuncView.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncView.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncPrintのVisibleを設定
    '**************************************************
    Protected Property FuncPrintVisible() As Boolean
        Get
            Return FuncPrint.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncPrint.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncCancelのVisibleを設定
    '**************************************************
    Protected Property FuncCancelVisible() As Boolean
        Get
            Return FuncCancel.Visible
        End Get
        Set(ByVal value As Boolean)
            FuncCancel.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncCloseのVisibleを設定
    '**************************************************
    Protected Property FuncCloseVisible() As Boolean
        Get
            Return FuncClose.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Hiding Close also blocks F9. The F9 branch checks FuncClose.Visible AndAlso
            ' FuncClose.Enabled before calling CloseClick.
            FuncClose.Visible = value
        End Set
    End Property

    '**************************************************
    ' FuncBackのEnabledを設定
    '**************************************************
    Protected Property FuncBackEnabled() As Boolean
        Get
            ' The Enabled properties write straight to the buttons. The KeyDown handler reads the
            ' same Enabled values, so disabling a button through these properties turns off both
            ' the click and its function key.
            Return FuncBack.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncBack.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncNextのEnabledを設定
    '**************************************************
    Protected Property FuncNextEnabled() As Boolean
        Get
            Return FuncNext.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncNext.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncSaveのEnabledを設定
    '**************************************************
    Protected Property FuncSaveEnabled() As Boolean
        Get
            Return FuncSave.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Disabling Save through this property also makes F3 do nothing, including the focus
            ' move to FuncSave.
            FuncSave.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncDeleteのEnabledを設定
    '**************************************************
    Protected Property FuncDeleteEnabled() As Boolean
        Get
            Return FuncDelete.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncDelete.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncViewのEnabledを設定
    '**************************************************
    Protected Property FuncViewEnabled() As Boolean
        Get
            Return FuncView.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncView.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncPrintのEnabledを設定
    '**************************************************
    Protected Property FuncPrintEnabled() As Boolean
        Get
            Return FuncPrint.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncPrint.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncCancelのEnabledを設定
    '**************************************************
    Protected Property FuncCancelEnabled() As Boolean
        Get
            Return FuncCancel.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncCancel.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncCloseのEnabledを設定
    '**************************************************
    Protected Property FuncCloseEnabled() As Boolean
        Get
            Return FuncClose.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncClose.Enabled = value
        End Set
    End Property

    '**************************************************
    ' FuncBackのTextを設定
    '**************************************************
    Protected Property FuncBackText() As String
        Get
            ' The Text properties change only the caption. The function-key mapping in KeyDown is
            ' fixed (F1 is Back, F2 is Next, and so on), so a new caption does not change which
            ' key triggers the button.
            Return FuncBack.Text
        End Get
        Set(ByVal value As String)
            FuncBack.Text = value
        End Set
    End Property

    '**************************************************
    ' FuncNextのTextを設定
    '**************************************************
    Protected Property FuncNextText() As String
        Get
            Return FuncNext.Text
        End Get
        Set(ByVal value As String)
            FuncNext.Text = value
        End Set
    End Property

    '**************************************************
    ' FuncSaveのTextを設定
    '**************************************************
    Protected Property FuncSaveText() As String
        Get
            Return FuncSave.Text
        End Get
        Set(ByVal value As String)
            FuncSave.Text = value
        End Set
    End Property

    '**************************************************
    ' FuncDeleteのTextを設定
    '**************************************************
    Protected Property FuncDeleteText() As String
        Get
            Return FuncDelete.Text
        End Get
        Set(ByVal value As String)
            FuncDelete.Text = value
        End Set
    End Property

    '**************************************************
    ' FuncViewのTextを設定
    '**************************************************
    Protected Property FuncViewText() As String
        Get
            Return FuncView.Text
        End Get
        Set(ByVal value As String)
            FuncView.Text = value
        End Set
    End Property

    '**************************************************
    ' FuncPrintのTextを設定
    '**************************************************
    Protected Property FuncPrintText() As String
        Get
            Return FuncPrint.Text
        End Get
        Set(ByVal value As String)
            FuncPrint.Text = value
        End Set
    End Property

    '**************************************************
    ' FuncCancelのTextを設定
    '**************************************************
    Protected Property FuncCancelText() As String
        Get
            Return FuncCancel.Text
        End Get
        Set(ByVal value As String)
            FuncCancel.Text = value
        End Set
    End Property

    '**************************************************
    ' FuncCloseのTextを設定
    '**************************************************
    Protected Property FuncCloseText() As String
        Get
            Return FuncClose.Text
        End Get
        Set(ByVal value As String)
            FuncClose.Text = value
        End Set
    End Property

    '**************************************************
    ' 表示する
    '**************************************************
    Protected Function CallDisplay() As Boolean
        ' ret starts as False, so the caller gets False whenever Display fails. In that case
        ' FormDisplayStatus and the key and function-key states are left unchanged.
        Dim ret As Boolean = False
        'データ表示
        If Display() Then
            '表示できたら、画面表示状態を「表示済」にする
            '表示できなかったら、画面非表示状態のまま
            FormDisplayStatus = DisplayStatus.Display
            '操作の可否を切り替える
            ChangeKeyControl()
            'ファンクションキーの操作の可否を切り替える
            ChangeFuncKeyEnabled()

            ' True is returned only after the status has moved to Display and both control
            ' refreshes have run.
            ret = True
        End If
        'フォーカスをセットする
        ExcuteFocus()

        ' ExcuteFocus has already run on both the success and the failure path, so the caller does
        ' not need to set focus again.
        Return ret
    End Function

    '**************************************************
    ' 取消履歴のないキャンセル処理
    ' (強制処理時に使用）
    '**************************************************
    Protected Function CompulsionCancel() As Boolean
        'キャンセル処理
        ProcessCancel()
        'データ表示していない状態にする
        FormDisplayStatus = DisplayStatus.NotDisplay
        'キー制御を変更
        ChangeKeyControl()
        'ファンクションキーの操作の可否を切り替える
        ChangeFuncKeyEnabled()
        'フォーカスをセットする
        ExcuteFocus()

        ' The method always returns True and ignores ProcessCancel's result. The reset to
        ' NotDisplay and the refreshes happen even if the cancel hook fails. ChangeNewEditButton
        ' is not called here, so the New and Edit colours keep their last state.
        Return True
    End Function

    '□表示

    '**************************************************
    ' データ表示時処理
    ' 継承先でオーバーライドする
    '**************************************************
    Protected Overridable Function Display() As Boolean
        ' Default True: a subclass that does not override Display makes CallDisplay always switch
        ' the form to the Display state.
        Return True
    End Function

    '□移動 FuncBack
    '**************************************************
    ' Backボタンクリック時処理（前頁）
    '**************************************************
    Protected Overridable Function BackPageClick() As Boolean
        ' With this default, pressing Back or F1 marks the form as displayed even when no page was
        ' loaded. A subclass should return False when the move fails, so the status stays
        ' unchanged.
        Return True
    End Function


    '□移動 FuncNext
    '**************************************************
    ' Nextボタンクリック時処理（次頁）
    '**************************************************
    Protected Overridable Function NextPageClick() As Boolean
        ' Same contract as BackPageClick: True moves FormDisplayStatus to Display and refreshes
        ' the key and function-key states. False only recolours the New and Edit buttons and
        ' resets focus.
        Return True
    End Function

    '□登録 FuncSave
    '**************************************************
    ' Saveボタンクリック時処理
    '**************************************************
    Protected Overridable Function SaveClick() As Boolean
        ' Returning True starts the post-save reset in the handler: the status goes to NotDisplay,
        ' ChangeKeyControl runs, then ProcessCancel clears the screen, then ChangeFuncKeyEnabled.
        ' Returning False leaves the entered data and the display state as they were.
        Return True
    End Function


    '□削除 FuncDelete
    '**************************************************
    ' Deleteボタンクリック時処理
    '**************************************************
    Protected Overridable Function DeleteClick() As Boolean
        ' Same reset contract as SaveClick: True sets NotDisplay and calls ProcessCancel, and
        ' False keeps the current screen.
        Return True
    End Function

    '□表示 FuncView
    '**************************************************
    ' Viewボタンクリック時処理
    '**************************************************
    Protected Overridable Function ViewClick() As Boolean
        ' Both the click handler and F5 ignore this return value. No display-state change follows
        ' a View operation, so any state change must happen inside the override.
        Return True
    End Function
    '□印刷 FuncPrint
    '**************************************************
    ' Printボタンクリック時処理
    '**************************************************
    Protected Overridable Function PrintClick() As Boolean
        ' The result is ignored by FuncPrint_Click and by F7. Printing never changes
        ' FormDisplayStatus or refreshes the key controls in this class.
        Return True
    End Function

    '□取消し FuncCancel
    '**************************************************
    ' Cancelボタンクリック時処理
    '**************************************************
    Protected Overridable Function CancelClick() As Boolean
        ' True sets NotDisplay and refreshes controls. Unlike Save and Delete, the handler does
        ' not call ProcessCancel afterwards, so an override that must clear the screen has to do
        ' it itself.
        Return True
    End Function


    '□終了 FuncClose
    '**************************************************
    ' Closeボタンクリック時処理
    '**************************************************
    Protected Overridable Function CloseClick() As Boolean
        ' Only True leads to Me.Close, so an override can return False to keep the form open, for
        ' example after the user declines to discard changes.
        Return True
    End Function

    '**************************************************
    ' 新規ボタンクリック時処理
    '**************************************************
    Protected Overridable Function NewClick() As Boolean
        ' True makes btnNew_Click set EditMode to NewDataAppend. False leaves EditMode as it was,
        ' but the key, function-key and colour refreshes still run.
        Return True
    End Function

    '**************************************************
    ' 編集ボタンクリック時処理
    '**************************************************
    Protected Overridable Function EditClick() As Boolean
        ' True makes btnEdit_Click set EditMode to DataEdit. As with NewClick, the refreshes after
        ' it run whatever is returned.
        Return True
    End Function

    '**************************************************
    '各処理可否チェック
    '**************************************************

    '**************************************************
    ' 表示可否
    ' 継承先でオーバーライドする
    '**************************************************
    Protected Overridable Function IsDisplay() As Boolean
        ' The default of True means displaying is allowed. An override returns False to report
        ' that the operation is not permitted in the current state.
        Return True
    End Function

    '**************************************************
    ' 登録可否
    ' 継承先でオーバーライドする
    '**************************************************
    Protected Overridable Function IsSavable() As Boolean
        ' Default of True: saving is permitted. An override supplies the real condition.
        Return True
    End Function

    '**************************************************
    ' 削除可否
    ' 継承先でオーバーライドする
    '**************************************************
    Protected Overridable Function IsDeletable() As Boolean
        ' Default of True: deleting is permitted. An override supplies the real condition.
        Return True
    End Function

    '**************************************************
    ' 印刷可否
    ' 継承先でオーバーライドする
    '**************************************************
    Protected Overridable Function IsPrintable() As Boolean
        ' Default of True: printing is permitted. An override supplies the real condition.
        Return True
    End Function

    '**************************************************
    'データ表示処理実処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessDisplay() As Boolean
        ' Shared display work for callers that reach it from several events. The base returns True
        ' without doing anything.
        Return True
    End Function

    '**************************************************
    ' 移動処理実処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessMovePage(ByVal move As PageMoveType) As Boolean
        ' move is a PageMoveType passed by the caller. The base ignores it and reports success.
        Return True
    End Function

    '**************************************************
    ' データ登録時処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessSave() As Boolean

        ' The base does nothing and returns True. Any real save logic belongs in an override.
        Return True
    End Function

    '**************************************************
    ' データ削除時処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessDelete() As Boolean

        ' The base does nothing and returns True. Any real delete logic belongs in an override.
        Return True
    End Function

    '**************************************************
    ' データ表示時処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessView() As Boolean

        ' The base does nothing and returns True. Any real view logic belongs in an override.
        Return True
    End Function
    '**************************************************
    ' データ印刷時処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessPrint() As Boolean

        ' The base does nothing and returns True. Any real print logic belongs in an override.
        Return True
    End Function

    '**************************************************
    ' 取消時処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessCancel() As Boolean
        ' This hook is called after a successful Save or Delete, from both click and key paths,
        ' and by CompulsionCancel. An override therefore affects all of those flows, and its
        ' return value is ignored in every one of them.
        Return True
    End Function

    '**************************************************
    '終了処理実処理
    'クリックイベント・キーイベントなど数種の操作で同じ処理を行うため
    '**************************************************
    Protected Overridable Function ProcessClose() As Boolean

        ' The base does nothing and returns True. Nothing in this class calls it on the close
        ' path, which goes through CloseClick.
        Return True
    End Function

    '**************************************************
    ' FuncBack(FuncBack)クリック時処理
    '**************************************************
    Private Sub FuncBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncBack.Click
        '前頁ボタン操作時処理
        If BackPageClick() Then
            'データが表示されている状態にする
            FormDisplayStatus = DisplayStatus.Display
            'キー制御を変更
            ChangeKeyControl()
            'ファンクションキーの操作の可否を切り替える
            ChangeFuncKeyEnabled()
        End If
        '新規/編集の操作の可否を切り替える
        ChangeNewEditButton()
        'フォーカスをセットする
        ExcuteFocus()
    End Sub

    '**************************************************
    ' FuncNext(FuncNext)クリック時処理
    '**************************************************
    Private Sub FuncNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncNext.Click
        '次頁ボタン操作時処理
        If NextPageClick() Then
            'データが表示されている状態にする
            FormDisplayStatus = DisplayStatus.Display
            'キー制御を変更
            ChangeKeyControl()
            'ファンクションキーの操作の可否を切り替える
            ChangeFuncKeyEnabled()
        End If
        '新規/編集の操作の可否を切り替える
        ChangeNewEditButton()
        'フォーカスをセットする
        ExcuteFocus()
    End Sub

    '**************************************************
    ' FuncSave(FuncSave)クリック時処理
    '**************************************************
    Private Sub FuncSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncSave.Click
        '保存ボタン操作時処理
        If SaveClick() Then
            'データが表示されていない画面にする
            FormDisplayStatus = DisplayStatus.NotDisplay
            'キー制御を変更
            ChangeKeyControl()
            'キャンセル処理
            ProcessCancel()
            'ファンクションキーの操作の可否を切り替える
            ChangeFuncKeyEnabled()
        End If
        '新規/編集の操作の可否を切り替える
        ChangeNewEditButton()
        'フォーカスをセットする
        ExcuteFocus()
    End Sub

    '**************************************************
    ' FuncDelete(FuncDelete)クリック時処理
    '**************************************************
    Private Sub FuncDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncDelete.Click
        '削除ボタン操作時処理
        If DeleteClick() Then
            'データが表示されていない画面にする
            FormDisplayStatus = DisplayStatus.NotDisplay
            'キー制御を変更
            ChangeKeyControl()
            'キャンセル処理
            ProcessCancel()
            'ファンクションキーの操作の可否を切り替える
            ChangeFuncKeyEnabled()
        End If
        '新規/編集の操作の可否を切り替える
        ChangeNewEditButton()
        'フォーカスをセットする
        ExcuteFocus()
    End Sub

    '**************************************************
    ' FuncView(FuncView)クリック時処理
    '**************************************************
    Private Sub FuncView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncView.Click
        '表示ボタン操作時処理
        ViewClick()
    End Sub
    '**************************************************
    ' FuncPrint(FuncPrint)クリック時処理
    '**************************************************
    Private Sub FuncPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncPrint.Click
        '印刷ボタン操作時処理
        PrintClick()
    End Sub

    '**************************************************
    ' FuncCancel(FuncCancel)クリック時処理
    '**************************************************
    Private Sub FuncCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncCancel.Click
        ' The logic matches F8 in MasterForm_KeyDown, so a change to this flow must be made in
        ' both places to keep mouse and keyboard behaviour the same.
        If CancelClick() Then
            'データが表示されていない画面にする
            FormDisplayStatus = DisplayStatus.NotDisplay
            'キー制御を変更
            ChangeKeyControl()
            'ファンクションキーの操作の可否を切り替える
            ChangeFuncKeyEnabled()
        End If
        '新規/編集の操作の可否を切り替える
        ChangeNewEditButton()
        'フォーカスをセットする
        ExcuteFocus()
    End Sub

    '**************************************************
    ' FuncClose(FuncClose)クリック時処理
    '**************************************************
    Private Sub FuncClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncClose.Click
        ' Closing depends only on the hook. The base's True closes the form at once.
        If CloseClick() Then
            ' Me.Close raises the usual form closing events, so handlers there can still cancel
            ' the close.
            Me.Close()
        End If
    End Sub

    '**************************************************
    '新規登録ボタンクリック時処理(Clickイベント)
    '**************************************************
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnNew.Click
        '新規登録に移行
        If NewClick() Then
            'データが表示されているか否かを
            'セットするKey制御を使った時のみ必要
            EditMode = EditModeType.NewDataAppend
        End If
        'キー制御
        ChangeKeyControl()
        'ファンクションキーの制御
        ChangeFuncKeyEnabled()
        '新規/編集の操作の可否を切り替える
        ChangeNewEditButton()
        'フォーカスをセットする
        ExcuteFocus()
    End Sub

    '**************************************************
    '編集ボタンクリック時処理(Clickイベント)
    '**************************************************
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        '編集登録に移行
        If EditClick() Then
            'データが表示されているか否かを
            'セットするKey制御を使った時のみ必要
            EditMode = EditModeType.DataEdit
        End If
        'キー制御
        ChangeKeyControl()
        'ファンクションキーの制御
        ChangeFuncKeyEnabled()
        '新規/編集の操作の可否を切り替える
        ChangeNewEditButton()
        'フォーカスをセットする
        ExcuteFocus()
    End Sub

    '**************************************************
    ' その他初期化
    '**************************************************
    Protected Overrides Sub InitOther()
        '新規/編集の操作の可否を切り替える
        Call ChangeNewEditButton()
        ' The New and Edit colours are set from the current EditMode before the base
        ' initialisation runs, so the buttons start in a consistent colour.
        MyBase.InitOther()

    End Sub

    '**************************************************
    ' - 新規,編集の操作の可否を切り替える
    '**************************************************
    Private Sub ChangeNewEditButton()
        ' Yellow marks the active mode and Olive the other one. An EditMode value not listed here
        ' leaves both colours unchanged.
        Select Case EditMode
            Case EditModeType.NewDataAppend
                btnNew.BackColor = Color.Yellow
                btnEdit.BackColor = Color.Olive

            ' Only DataEdit highlights btnEdit. Every other handled mode highlights btnNew.
            Case EditModeType.DataEdit
                btnNew.BackColor = Color.Olive
                btnEdit.BackColor = Color.Yellow

            ' Unselected gives the same colours as NewDataAppend, so with nothing chosen the New
            ' button looks active.
            Case EditModeType.Unselected
                btnNew.BackColor = Color.Yellow
                btnEdit.BackColor = Color.Olive
        End Select
    End Sub

    '**************************************************
    ' MasterForm KeyDown
    '**************************************************
    Private Sub MasterForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The handler is attached to the form itself. WinForms sends keys pressed while a child
        ' control has focus here only when the form's KeyPreview is on. F6 has no case, so it does
        ' nothing here.
        Select Case e.KeyCode
            Case Keys.F1 'F1:前頁

                '前頁ボタンが表示された状態かつ操作可能な状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncBack.Visible Then
                    ' A key press passes only when the button is both visible and enabled. This
                    ' mirrors the rule that a hidden or disabled button cannot be clicked.
                    If FuncBack.Enabled Then
                        'クリック
                        'ボタンにフォーカスを移す
                        Call FuncBack.Focus()
                        '前頁ボタン操作時処理
                        If BackPageClick() Then
                            'データが表示されている状態にする
                            FormDisplayStatus = DisplayStatus.Display
                            'キー制御を変更
                            ChangeKeyControl()
                            'ファンクションキーの操作の可否を切り替える
                            ChangeFuncKeyEnabled()
                        End If

                        '新規/編集の操作の可否を切り替える
                        Call ChangeNewEditButton()
                        'フォーカスをセットする
                        Call ExcuteFocus()
                    End If
                End If

            Case Keys.F2 'F2:次頁

                '次頁ボタンが表示された状態かつ操作可能な状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncNext.Visible Then
                    ' F2 repeats FuncNext_Click after first moving focus to the button. That focus
                    ' move lets any Leave or validation logic on the previously focused control
                    ' run before NextPageClick.
                    If FuncNext.Enabled Then
                        'クリック
                        'ボタンにフォーカスを移す
                        Call FuncNext.Focus()
                        '次頁ボタン操作時処理
                        If NextPageClick() Then
                            'データが表示されている状態にする
                            FormDisplayStatus = DisplayStatus.Display
                            'キー制御を変更
                            ChangeKeyControl()
                            'ファンクションキーの操作の可否を切り替える
                            ChangeFuncKeyEnabled()
                        End If

                        '新規/編集の操作の可否を切り替える
                        Call ChangeNewEditButton()
                        'フォーカスをセットする
                        Call ExcuteFocus()
                    End If
                End If

            Case Keys.F3 'F3:登録

                '登録ボタンが表示された状態かつ操作可能な状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncSave.Visible Then
                    ' Focus moves to FuncSave before SaveClick, so the control being edited gives
                    ' up focus first. On success the order is NotDisplay, ChangeKeyControl,
                    ' ProcessCancel, then ChangeFuncKeyEnabled, the same as the click path.
                    If FuncSave.Enabled Then
                        'クリック
                        'ボタンにフォーカスを移す
                        Call FuncSave.Focus()
                        '保存ボタン操作時処理
                        If SaveClick() Then
                            'データが表示されていない画面にする
                            FormDisplayStatus = DisplayStatus.NotDisplay
                            'キー制御を変更
                            ChangeKeyControl()
                            'キャンセル処理
                            ProcessCancel()
                            'ファンクションキーの操作の可否を切り替える
                            ChangeFuncKeyEnabled()
                        End If

                        '新規/編集の操作の可否を切り替える
                        Call ChangeNewEditButton()
                        'フォーカスをセットする
                        Call ExcuteFocus()
                    End If
                End If

            Case Keys.F4 'F4:削除

                '削除ボタンが表示された状態かつ操作可能な状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncDelete.Visible Then
                    ' F4 matches FuncDelete_Click, with the extra focus move to FuncDelete before
                    ' the hook runs.
                    If FuncDelete.Enabled Then
                        'クリック
                        'ボタンにフォーカスを移す
                        Call FuncDelete.Focus()
                        '削除ボタン操作時処理
                        If DeleteClick() Then
                            'データが表示されていない画面にする
                            FormDisplayStatus = DisplayStatus.NotDisplay
                            'キー制御を変更
                            ChangeKeyControl()
                            'キャンセル処理
                            ProcessCancel()
                            'ファンクションキーの操作の可否を切り替える
                            ChangeFuncKeyEnabled()
                        End If
                        '新規/編集の操作の可否を切り替える
                        Call ChangeNewEditButton()
                        'フォーカスをセットする
                        Call ExcuteFocus()
                    End If
                End If

            Case Keys.F5 'F5:表示

                '表示ボタンが表示された状態かつ操作可能な状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncView.Visible Then
                    ' Unlike F1 to F4, F5 does not move focus to the button and does not call
                    ' ExcuteFocus afterwards, so focus stays where it was.
                    If FuncView.Enabled Then
                        'クリック
                        '表示ボタン操作時処理
                        ViewClick()
                    End If
                End If
            Case Keys.F7 'F7:印刷

                '印刷ボタンが表示された状態かつ操作可能な状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncPrint.Visible Then
                    ' F7 also skips the focus move and the refresh calls. Only PrintClick runs.
                    If FuncPrint.Enabled Then
                        'クリック
                        '印刷ボタン操作時処理
                        PrintClick()
                    End If
                End If

            Case Keys.F8 'F8:取消し 

                '取消ボタンが表示された状態かつ操作可能な状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncCancel.Visible Then
                    ' F8 does not move focus to FuncCancel before calling CancelClick. Otherwise
                    ' it matches FuncCancel_Click.
                    If FuncCancel.Enabled Then
                        'クリック
                        '取消ボタン操作時処理

                        If CancelClick() Then
                            'データが表示されていない画面にする
                            FormDisplayStatus = DisplayStatus.NotDisplay
                            'キー制御を変更
                            Call ChangeKeyControl()
                            'ファンクションキーの操作の可否を切り替える
                            ChangeFuncKeyEnabled()
                        End If


                        '新規/編集の操作の可否を切り替える
                        Call ChangeNewEditButton()
                        'フォーカスをセットする
                        Call ExcuteFocus()
                    End If
                End If

            ' F9 checks both conditions in one AndAlso test. The effect is the same as the nested
            ' checks used for the other keys.
            Case Keys.F9 'F9:終了

                '終了ボタンが表示された状態であれば
                'ボタン操作した時と同じ処理を行う
                If FuncClose.Visible AndAlso FuncClose.Enabled Then
                    ' There is no focus move or refresh here, because on success the form closes
                    ' and on failure nothing changes.
                    If CloseClick() Then
                        Me.Close()
                    End If
                End If

        End Select

    End Sub

    '**************************************************
    '   初期表示

    '**************************************************
    Private Sub InputForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The Load handler turns ShowSplash off for every form built on this base.
        Me.ShowSplash = False

    End Sub

End Class
