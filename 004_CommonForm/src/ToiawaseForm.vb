''' <summary>
''' 問い合わせフォーム
''' </summary>
Public Class ToiawaseForm
    ''' <summary>
    ''' 取消ボタンの表示状態（設計時プロパティ）
    ''' </summary>
    Protected Property FuncCancelVisible() As Boolean
        Set(ByVal value As Boolean)
            ' Each of these protected properties reads and writes the button directly, so a
            ' derived form can set the button's state in the designer and the getter always
            ' reports the button's current state.
            Me.FuncCancel.Visible = value
        End Set
        Get
            Return Me.FuncCancel.Visible
        End Get
    End Property

    ''' <summary>
    ''' 終了ボタンの表示状態（設計時プロパティ）
    ''' </summary>
    Protected Property FuncCloseVisible() As Boolean
        Set(ByVal value As Boolean)
            Me.FuncClose.Visible = value
        End Set
        Get
            Return Me.FuncClose.Visible
        End Get
    End Property

    ''' <summary>
    ''' 取消ボタンの使用可否（設計時プロパティ）
    ''' </summary>
    Protected Property FuncCancelEnabled() As Boolean
        Set(ByVal value As Boolean)
            Me.FuncCancel.Enabled = value
        End Set
        Get
            Return Me.FuncCancel.Enabled
        End Get
    End Property

    ''' <summary>
    ''' 終了ボタンの使用可否（設計時プロパティ）
    ''' </summary>
    Protected Property FuncCloseEnabled() As Boolean
        Set(ByVal value As Boolean)
            Me.FuncClose.Enabled = value
        End Set
        Get
            Return Me.FuncClose.Enabled
        End Get
    End Property

    ''' <summary>
    ''' 取消ボタンの表示文字列（設計時プロパティ）
    ''' </summary>
    Protected Property FuncCancelText() As String
        Set(ByVal value As String)
            Me.FuncCancel.Text = value
        End Set
        Get
            Return Me.FuncCancel.Text
        End Get
    End Property

    ''' <summary>
    ''' 終了ボタンの表示文字列（設計時プロパティ）
    ''' </summary>
    Protected Property FuncCloseText() As String
        Set(ByVal value As String)
            Me.FuncClose.Text = value
        End Set
        Get
            Return Me.FuncClose.Text
        End Get
    End Property

    ''' <summary>
    ''' 表示処理の呼び出し
    ''' </summary>
    ''' <returns>常にtrue</returns>
    Protected Function CallDisplay() As Boolean

        '表示用プロシージャをコール
        If Display() Then
            ' The form is marked as displaying, and the key controls are refreshed, only when
            ' Display succeeds. On False the display status stays as it was, but focus is still
            ' set below.
            Me.FormDisplayStatus = DisplayStatus.Display
            'キーコントロールの表示
            Me.ChangeKeyControl()
            'キーコントロールの使用可否
            Me.ChangeFuncKeyEnabled()
        End If

        '初期フォーカス
        ExcuteFocus()

        ' The result of Display is not passed on, so callers cannot tell a failed display from a
        ' successful one.
        Return True

    End Function

    ''' <summary>
    ''' 印刷時の強制取消
    ''' </summary>
    ''' <returns>常にtrue</returns>
    Protected Function CompulsionCancel() As Boolean

        'キャンセル処理
        Me.ProcessCancel()
        '画面の状態を表示不能にする
        Me.FormDisplayStatus = DisplayStatus.NotDisplay
        'キーコントロールの表示
        Me.ChangeKeyControl()
        'キーコントロールの使用可否
        Me.ChangeFuncKeyEnabled()
        '編集モードの設定
        Me.EditMode = EditModeType.Unselected
        '初期フォーカス
        ExcuteFocus()

        ' Unlike the Cancel button, this path ignores ProcessCancel's result and always resets the
        ' display status, the key controls and the edit mode.
        Return True

    End Function

#Region "アクションメソッド（継承して実装）"

    ''' <summary>
    ''' 表示処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function Display() As Boolean
        ' Default hook that a derived form overrides. Its True lets CallDisplay switch the form
        ' into the displaying state.
        Return True
    End Function

    ''' <summary>
    ''' プレビュー処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function PreviewClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 印刷処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function PrintClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 取消処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    ''' <remarks>通常、この処理でProcessCancelを呼び出します</remarks>
    Protected Overridable Function CancelClick() As Boolean
        ' Default cancel hook. If it returns True, the Cancel button and Alt+C reset the form to
        ' not displaying. If it returns False, the state is left as it is and only focus is
        ' applied.
        Return True
    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    ''' <remarks>通常、この処理でProcessCloseを呼び出します</remarks>
    Protected Overridable Function CloseClick() As Boolean
        ' Default close hook. True lets the Close button and Alt+X close the form, and False keeps
        ' it open.
        Return True
    End Function

#End Region

#Region "継承元で処理されるメソッド（継承して実装）"

    ''' <summary>
    ''' 表示可能かをチェックする
    ''' （通常は外部から呼び出します）
    ''' </summary>
    ''' <returns>通常True、表示不能時はFalseを返してください</returns>
    ''' <remarks>CheckerWithBackColorで画面情報を
    ''' チェックする処理を記述します。 Backcolorの変更を
    ''' 行わない場合はCheckerで標準で
    ''' チェックする処理を記述します。</remarks>
    Protected Overridable Function IsDisplay() As Boolean
        ' Default check that always allows display. The same pattern applies to the save, delete
        ' and print checks below. None of them is called within this class, so a derived form or
        ' an outside caller decides when they run.
        Return True
    End Function

    ''' <summary>
    ''' 保存可能かをチェックする
    ''' （通常は外部から呼び出します）
    ''' </summary>
    ''' <returns>通常True、保存不能時はFalseを返してください</returns>
    ''' <remarks>CheckerWithBackColorで画面情報を
    ''' チェックする処理を記述します。 Backcolorの変更を
    ''' 行わない場合はCheckerで標準で
    ''' チェックする処理を記述します。</remarks>
    Protected Overridable Function IsSavable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 削除可能かをチェックする
    ''' （通常は外部から呼び出します）
    ''' </summary>
    ''' <returns>通常True、削除不能時はFalseを返してください</returns>
    ''' <remarks>CheckerWithBackColorで画面情報を
    ''' チェックする処理を記述します。 Backcolorの変更を
    ''' 行わない場合はCheckerで標準で
    ''' チェックする処理を記述します。</remarks>
    Protected Overridable Function IsDeletable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 印刷可能かをチェックする
    ''' （通常は外部から呼び出します）
    ''' </summary>
    ''' <returns>通常True、印刷不能時はFalseを返してください</returns>
    ''' <remarks>CheckerWithBackColorで画面情報を
    ''' チェックする処理を記述します。 Backcolorの変更を
    ''' 行わない場合はCheckerで標準で
    ''' チェックする処理を記述します。</remarks>
    Protected Overridable Function IsPrintable() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 表示時のデータ処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function ProcessDisplay() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 登録時のデータ処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function ProcessSave() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 印刷時のデータ処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function ProcessPrint(ByVal printType As BaseForm.PrintType) As Boolean
        ' The printType argument is ignored by this default. An override can use it to choose how
        ' to print.
        Return True
    End Function

    ''' <summary>
    ''' 取消不時のデータ処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function ProcessCancel() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' 終了時のデータ処理
    ''' </summary>
    ''' <returns>通常True／エラー時はFalseを返してください</returns>
    Protected Overridable Function ProcessClose() As Boolean
        Return True
    End Function

#End Region

    ''' <summary>
    ''' プレビューボタンのイベント（フォームで実装の必要無し）
    ''' </summary>
    Private Sub FuncPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'PreviewClickプロシージャを呼び出し
        Me.PreviewClick()

        'フォーカス処理
        Me.ExcuteFocus()

    End Sub

    ''' <summary>
    ''' 印刷ボタンのイベント（フォームで実装の必要無し）
    ''' </summary>
    Private Sub FuncPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'PrintClickプロシージャを呼び出し
        Me.PrintClick()

        'フォーカス処理
        Me.ExcuteFocus()

    End Sub

    ''' <summary>
    ''' 取消ボタンのイベント
    ''' （フォームで実装の必要無し）
    ''' </summary>
    Private Sub FuncCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncCancel.Click

        '取消処理（CancelClick）をコール
        '※取消処理はフォーム開発時に実装
        If Me.CancelClick() Then
            '表示状態を不能に
            Me.FormDisplayStatus = DisplayStatus.NotDisplay
            '画面のキーを使用不能にする
            Me.ChangeKeyControl()
        End If

        'フォーカス処理
        Me.ExcuteFocus()

    End Sub

    ''' <summary>
    ''' 終了ボタンのイベント
    ''' （フォームで実装の必要無し）
    ''' </summary>
    Private Sub FuncClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncClose.Click

        'フォームを閉じる（CloseClickをコール）
        '※CloseClickはフォーム開発時に実装してください
        If Me.CloseClick() Then
            ' Focus is still set after Close, because ExcuteFocus below runs whether or not
            ' CloseClick allowed the close.
            Me.Close()
        End If

        'フォーカス処理
        Me.ExcuteFocus()

    End Sub

    ''' <summary>
    ''' 問い合わせフォームのキーダウン時
    ''' （フォームで実装の必要無し）
    ''' </summary>
    Private Sub ToiawaseForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Only Alt combinations are handled here. Any other key press leaves the form's state
        ' unchanged.
        If e.Alt Then
            Select Case e.KeyCode
                ' Alt+C runs the same steps as the Cancel button. On success it also refreshes the
                ' function-key enablement and sets the edit mode to Unselected, which the button
                ' handler does not do.
                Case Keys.C  '取消

                    '表示されていて使用可能の場合対応処理を呼び出し
                    If Me.FuncCancel.Visible Then
                        ' The shortcut works only if the Cancel button is both visible and
                        ' enabled. This keeps a derived form that hides or disables the button
                        ' through FuncCancelVisible or FuncCancelEnabled from being cancelled by
                        ' the keyboard.
                        If Me.FuncCancel.Enabled Then
                            '取消処理（CancelClick）をコール
                            '※取消処理はフォーム開発時に実装
                            If Me.CancelClick() Then
                                '表示状態を不能に
                                Me.FormDisplayStatus = DisplayStatus.NotDisplay
                                '画面のキーを使用不能にする
                                Me.ChangeKeyControl()
                                'キーコントロールの使用可否
                                Me.ChangeFuncKeyEnabled()
                                'パネルのReadOnly
                                Me.EditMode = EditModeType.Unselected
                            End If

                            'フォーカス処理
                            Me.ExcuteFocus()

                        End If
                    End If

                ' Alt+X has the same visible-and-enabled guard as Alt+C. Unlike the Close button
                ' handler, it does not set focus afterwards.
                Case Keys.X  '終了
                    '表示されていて使用可能の場合対応処理を呼び出し
                    If Me.FuncClose.Visible Then
                        If Me.FuncClose.Enabled Then
                            'フォームを閉じる（CloseClickをコール）
                            '※CloseClickはフォーム開発時に実装してください
                            If Me.CloseClick() Then
                                ' The form closes only when CloseClick returns True, so a derived
                                ' form can keep itself open by returning False.
                                Me.Close()
                            End If
                        End If
                    End If

            End Select
        End If

    End Sub

End Class
