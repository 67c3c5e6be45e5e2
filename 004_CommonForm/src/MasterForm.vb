''' <summary>
''' Provides a template for master-maintenance screens, built on BaseForm. It has eight function
''' buttons: back, next, save, delete, view, print, cancel and close. Each button can be pressed or
''' reached through a function key, and each calls an overridable hook that a derived screen
''' replaces. When back or next succeeds, the display status becomes Display; when save, delete or
''' cancel succeeds, it returns to NotDisplay, key control and button enablement are refreshed, and
''' EditMode goes back to Unselected. The protected properties let subclasses show, enable or
''' relabel buttons without touching the controls.
''' </summary>
Public Class MasterForm
    Inherits BaseForm

    ''
    '  前頁ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncBackVisible() As Boolean
        Get
            ' Every button property here reads and writes the control directly, with no backing
            ' field, so the property and the button itself always agree. In Windows Forms the
            ' Visible getter also reflects the visibility of the parent, so reading it before the
            ' form is shown can return False even after True was set.
            Return Me.FuncBack.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncBack.Visible = value
        End Set
    End Property

    ''
    '  次頁ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncNextVisible() As Boolean
        Get
            Return Me.FuncNext.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncNext.Visible = value
        End Set
    End Property

    ''
    '  登録ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncSaveVisible() As Boolean
        Get
            Return Me.FuncSave.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncSave.Visible = value
        End Set
    End Property

    ''
    '  削除ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncDeleteVisible() As Boolean
        Get
            Return Me.FuncDelete.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncDelete.Visible = value
        End Set
    End Property

    ''
    '  表示ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncViewVisible() As Boolean
        Get
            Return Me.FuncView.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncView.Visible = value
        End Set
    End Property

    ''
    '  印刷ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncPrintVisible() As Boolean
        Get
            Return Me.FuncPrint.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncPrint.Visible = value
        End Set
    End Property

    ''
    '  取消ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncCancelVisible() As Boolean
        Get
            Return Me.FuncCancel.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncCancel.Visible = value
        End Set
    End Property

    ''
    '  終了ボタンの表示・非表示を制御します。
    ''
    Protected Property FuncCloseVisible() As Boolean
        Get
            Return Me.FuncClose.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncClose.Visible = value
        End Set
    End Property


    ''
    '  前頁ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncBackEnabled() As Boolean
        Get
            ' Enabled is tested together with Visible in MasterForm_KeyDown, so disabling a button
            ' through these properties also silences its function key.
            Return Me.FuncBack.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncBack.Enabled = value
        End Set
    End Property

    ''
    '  次頁ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncNextEnabled() As Boolean
        Get
            Return Me.FuncNext.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncNext.Enabled = value
        End Set
    End Property

    ''
    '  登録ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncSaveEnabled() As Boolean
        Get
            Return Me.FuncSave.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncSave.Enabled = value
        End Set
    End Property

    ''
    '  削除ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncDeleteEnabled() As Boolean
        Get
            Return Me.FuncDelete.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncDelete.Enabled = value
        End Set
    End Property

    ''
    '  表示ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncViewEnabled() As Boolean
        Get
            Return Me.FuncView.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncView.Enabled = value
        End Set
    End Property

    ''
    '  印刷ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncPrintEnabled() As Boolean
        Get
            Return Me.FuncPrint.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncPrint.Enabled = value
        End Set
    End Property

    ''
    '  取消ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncCancelEnabled() As Boolean
        Get
            Return Me.FuncCancel.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncCancel.Enabled = value
        End Set
    End Property


    ''
    '  終了ボタンの活性／非活性を制御します。
    ''
    Protected Property FuncCloseEnabled() As Boolean
        Get
            Return Me.FuncClose.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncClose.Enabled = value
        End Set
    End Property


    ''
    '  前頁ボタンのテキストを制御します。
    ''
    Protected Property FuncBackText() As String
        Get
            ' Text changes only the caption. The function key is bound to the button in
            ' MasterForm_KeyDown, not to its label, so relabelling a button never moves its
            ' shortcut.
            Return Me.FuncBack.Text
        End Get
        Set(ByVal value As String)
            Me.FuncBack.Text = value
        End Set
    End Property

    ''
    '  次頁ボタンのテキストを制御します。
    ''
    Protected Property FuncNextText() As String
        Get
            Return Me.FuncNext.Text
        End Get
        Set(ByVal value As String)
            Me.FuncNext.Text = value
        End Set
    End Property

    ''
    '  登録ボタンのテキストを制御します。
    ''
    Protected Property FuncSaveText() As String
        Get
            Return Me.FuncSave.Text
        End Get
        Set(ByVal value As String)
            Me.FuncSave.Text = value
        End Set
    End Property

    ''
    '  削除ボタンのテキストを制御します。
    ''
    Protected Property FuncDeleteText() As String
        Get
            Return Me.FuncDelete.Text
        End Get
        Set(ByVal value As String)
            Me.FuncDelete.Text = value
        End Set
    End Property

    ''
    '  表示ボタンのテキストを制御します。
    ''
    Protected Property FuncViewText() As String
        Get
            Return Me.FuncView.Text
        End Get
        Set(ByVal value As String)
            Me.FuncView.Text = value
        End Set
    End Property

    ''
    '  印刷ボタンのテキストを制御します。
    ''
    Protected Property FuncPrintText() As String
        Get
            Return Me.FuncPrint.Text
        End Get
        Set(ByVal value As String)
            Me.FuncPrint.Text = value
        End Set
    End Property

    ''
    '  取消ボタンのテキストを制御します。
    ''
    Protected Property FuncCancelText() As String
        Get
            Return Me.FuncCancel.Text
        End Get
        Set(ByVal value As String)
            Me.FuncCancel.Text = value
        End Set
    End Property


    ''
    '  終了ボタンのテキストを制御します。
    ''
    Protected Property FuncCloseText() As String
        Get
            Return Me.FuncClose.Text
        End Get
        Set(ByVal value As String)
            Me.FuncClose.Text = value
        End Set
    End Property


    ''' <summary>
    ''' Runs the overridable Display hook and, if it succeeds, puts the form into Display status and
    ''' then refreshes key control and button enablement, in that order.
    ''' </summary>
    Protected Function CallDisplay() As Boolean

        ' The result of Display decides only whether the status changes; ExcuteFocus runs either
        ' way.
        If Me.Display() Then
            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.Display
            MyBase.ChangeKeyControl()
            Me.ChangeFuncKeyEnabled()
        End If
        ExcuteFocus()
        ' Returns True whether or not Display succeeded.
        Return True
    End Function

    ''' <summary>
    ''' Forces the screen back to the no-record state without asking CancelClick. ProcessCancel runs
    ''' first, then the status becomes NotDisplay, key control and button enablement are refreshed,
    ''' and EditMode becomes Unselected. Unlike the save and delete paths, ProcessCancel here runs
    ''' before ChangeKeyControl. Always returns True.
    ''' </summary>
    Protected Function CompulsionCancel() As Boolean
        Me.ProcessCancel()
        MyBase.FormDisplayStatus = BaseForm.DisplayStatus.NotDisplay
        MyBase.ChangeKeyControl()
        Me.ChangeFuncKeyEnabled()

        EditMode = BaseForm.EditModeType.Unselected
        ExcuteFocus()

        Return True
    End Function

    ''
    '  表示します。
    ''
    Protected Overridable Function Display() As Boolean
        ' The default accepts unconditionally. A subclass returns False to leave the status
        ' unchanged in CallDisplay.
        Return True
    End Function

    ''
    '  前頁処理を実施します。
    ''
    Protected Overridable Function BackPageClick() As Boolean
        ' Each Click hook returns True by default, which lets the matching button or key go
        ' straight to its state transition. A subclass returns False to veto it: status and
        ' EditMode stay as they were, but focus is still reset.
        Return True
    End Function

    ''
    '  次頁処理を実施します。
    ''
    Protected Overridable Function NextPageClick() As Boolean
        Return True
    End Function

    ''
    '  登録処理を実施します。
    ''
    Protected Overridable Function SaveClick() As Boolean
        Return True
    End Function

    ''
    '  削除処理を実施します。
    ''
    Protected Overridable Function DeleteClick() As Boolean
        Return True
    End Function

    ''
    '  表示処理を実施します。
    ''
    Protected Overridable Function ViewClick() As Boolean
        Return True
    End Function

    ''
    '  印刷処理を実施します。
    ''
    Protected Overridable Function PrintClick() As Boolean
        Return True
    End Function

    ''
    '  取消処理を実施します。
    ''
    Protected Overridable Function CancelClick() As Boolean
        ' With the default True, the cancel button and F8 always reset the screen to NotDisplay
        ' and Unselected.
        Return True
    End Function

    ''
    '  終了処理を実施します。
    ''
    Protected Overridable Function CloseClick() As Boolean
        ' Returning False keeps the form open; True lets the caller call Close.
        Return True
    End Function

    ''
    '  Displayの処理を実施して良いか否かを判定します。
    ''
    Protected Overridable Function IsDisplay() As Boolean
        ' The default permits display with no checks. The Is hooks below also default to True.
        Return True
    End Function

    ''
    '  Saveの処理を実施して良いか否かを判定します。
    ''
    Protected Overridable Function IsSavable() As Boolean
        Return True
    End Function

    ''
    '  Deleteの処理を実施して良いか否かを判定します。
    ''
    Protected Overridable Function IsDeletable() As Boolean
        Return True
    End Function

    ''
    '  Printの処理を実施して良いか否かを判定します。
    ''
    Protected Overridable Function IsPrintable() As Boolean
        Return True
    End Function

    ''
    '  Displayの処理を実施します。
    ''
    Protected Overridable Function ProcessDisplay() As Boolean
        Return True
    End Function

    ''
    '  前頁・次頁の処理を実施します。
    ''
    Protected Overridable Function ProcessMovePage(ByVal move As BaseForm.PageMoveType) As Boolean
        ' move carries a BaseForm.PageMoveType telling the direction; the default ignores it.
        Return True
    End Function

    ''
    '  Saveの処理を実施します。
    ''
    Protected Overridable Function ProcessSave() As Boolean
        Return True
    End Function

    ''
    '  Deleteの処理を実施します。
    ''
    Protected Overridable Function ProcessDelete() As Boolean
        Return True
    End Function

    ''
    '  Viewの処理を実施します。
    ''
    Protected Overridable Function ProcessView() As Boolean
        Return True
    End Function

    ''
    '  Printの処理を実施します。
    ''
    Protected Overridable Function ProcessPrint() As Boolean
        Return True
    End Function

    ''
    '  編集モードの処理を実施します。
    ''
    Protected Overridable Function ProcessCancel() As Boolean
        ' ProcessCancel is the only Process hook this class calls itself. It is called from
        ' CompulsionCancel and from successful saves and deletes, by button and by F3/F4, so an
        ' override runs after every successful save or delete. It is not called on the plain
        ' cancel path, whether by button or F8.
        Return True
    End Function

    ''
    '  Closeの処理を実施します。
    ''
    Protected Overridable Function ProcessClose() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Back and next share one pattern. On success the form enters Display status, then key control
    ''' and button enablement are refreshed in that order. ExcuteFocus runs whether or not the hook
    ''' succeeded.
    ''' </summary>
    Private Sub FuncBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncBack.Click
        If BackPageClick() = True Then
            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.Display
            MyBase.ChangeKeyControl()
            Me.ChangeFuncKeyEnabled()
        End If

        ExcuteFocus()

    End Sub

    Private Sub FuncNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncNext.Click
        If NextPageClick() = True Then
            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.Display
            MyBase.ChangeKeyControl()
            Me.ChangeFuncKeyEnabled()
        End If

        ExcuteFocus()

    End Sub

    ''' <summary>
    ''' On success the status returns to NotDisplay. ChangeKeyControl runs before ProcessCancel and
    ''' ChangeFuncKeyEnabled runs after it, so button enablement is recomputed only once the cancel
    ''' step has finished.
    ''' </summary>
    Private Sub FuncSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncSave.Click
        If SaveClick() = True Then
            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.NotDisplay
            MyBase.ChangeKeyControl()
            Me.ProcessCancel()
            Me.ChangeFuncKeyEnabled()

            ' EditMode is cleared last, so ProcessCancel and ChangeFuncKeyEnabled still run while
            ' the edit mode of the save is in place.
            EditMode = BaseForm.EditModeType.Unselected
        End If
        ExcuteFocus()

    End Sub

    Private Sub FuncDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncDelete.Click
        If DeleteClick() = True Then
            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.NotDisplay
            MyBase.ChangeKeyControl()
            Me.ProcessCancel()
            Me.ChangeFuncKeyEnabled()

            ' Same order as save: status, key control, ProcessCancel, button enablement, then
            ' EditMode.
            EditMode = BaseForm.EditModeType.Unselected
        End If
        ExcuteFocus()

    End Sub

    ''' <summary>
    ''' View and print change no status and do not reset focus, and the result of their hook is
    ''' discarded.
    ''' </summary>
    Private Sub FuncView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncView.Click
        ViewClick()
    End Sub

    Private Sub FuncPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncPrint.Click
        PrintClick()
    End Sub

    Private Sub FuncCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncCancel.Click
        ' Performs the same reset as save but without calling ProcessCancel, so clearing the
        ' inputs is left to CancelClick itself.
        If CancelClick() = True Then
            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.NotDisplay
            MyBase.ChangeKeyControl()
            Me.ChangeFuncKeyEnabled()

            EditMode = BaseForm.EditModeType.Unselected
        End If

        ExcuteFocus()

    End Sub

    Private Sub FuncClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncClose.Click
        If CloseClick() = True Then
            ' Close raises the usual FormClosing and FormClosed events, whose handlers can still
            ' cancel the close.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Maps function keys to the same hooks as the buttons: F1 back, F2 next, F3 save, F4 delete,
    ''' F5 view, F7 print, F8 cancel and F9 close. F6 and any other key fall through. Each key acts
    ''' only when its button is both Visible and Enabled; for example, with FuncSaveVisible set to
    ''' False, pressing F3 does nothing.
    ''' </summary>
    Private Sub MasterForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                If FuncBack.Visible = True Then
                    If FuncBack.Enabled = True Then
                        ' Moving focus to the button first makes the control being edited lose
                        ' focus, so its Leave event and any validation can run before
                        ' BackPageClick. F1 to F4 do this; F5 and F7 to F9 do not.
                        FuncBack.Focus()
                        If BackPageClick() = True Then
                            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.Display
                            MyBase.ChangeKeyControl()
                            Me.ChangeFuncKeyEnabled()
                        End If

                        ExcuteFocus()

                    End If
                End If
            Case Keys.F2
                If FuncNext.Visible = True Then
                    If FuncNext.Enabled = True Then
                        ' Same sequence as F1 but for NextPageClick; a True result also leads to
                        ' Display status.
                        FuncNext.Focus()
                        If NextPageClick() = True Then
                            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.Display
                            MyBase.ChangeKeyControl()
                            Me.ChangeFuncKeyEnabled()
                        End If

                        ExcuteFocus()

                    End If
                End If
            Case Keys.F3
                If FuncSave.Visible = True Then
                    If FuncSave.Enabled = True Then
                        ' As with F1 and F2, focus is moved to the button before saving.
                        FuncSave.Focus()
                        If SaveClick() = True Then
                            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.NotDisplay
                            MyBase.ChangeKeyControl()
                            Me.ProcessCancel()
                            Me.ChangeFuncKeyEnabled()

                            EditMode = BaseForm.EditModeType.Unselected
                        End If

                        ExcuteFocus()

                    End If
                End If
            Case Keys.F4
                If FuncDelete.Visible = True Then
                    If FuncDelete.Enabled = True Then
                        ' Same focus-then-hook order as F3, followed by the same reset sequence
                        ' that FuncDelete_Click uses.
                        FuncDelete.Focus()
                        If DeleteClick() = True Then
                            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.NotDisplay
                            MyBase.ChangeKeyControl()
                            Me.ProcessCancel()
                            Me.ChangeFuncKeyEnabled()

                            EditMode = BaseForm.EditModeType.Unselected
                        End If

                        ExcuteFocus()
                    End If
                End If
            Case Keys.F5
                If FuncView.Visible = True Then
                    If FuncView.Enabled = True Then
                        ' As with the button, the hook result is ignored and focus is not reset.
                        ViewClick()
                    End If
                End If
            Case Keys.F7
                If FuncPrint.Visible = True Then
                    If FuncPrint.Enabled = True Then
                        ' Print by F7 behaves exactly like the button: no status change and no
                        ' ExcuteFocus.
                        PrintClick()
                    End If
                End If
            Case Keys.F8
                If FuncCancel.Visible = True Then
                    If FuncCancel.Enabled = True Then
                        ' F8 runs the cancel reset without first focusing the button, so the
                        ' edited control keeps focus while CancelClick runs.
                        If CancelClick() = True Then
                            MyBase.FormDisplayStatus = BaseForm.DisplayStatus.NotDisplay
                            MyBase.ChangeKeyControl()
                            Me.ChangeFuncKeyEnabled()

                            EditMode = BaseForm.EditModeType.Unselected
                        End If

                        ExcuteFocus()

                    End If
                End If
            Case Keys.F9
                ' The two states are combined into one AndAlso condition, but it tests the same
                ' Visible and Enabled pair as the other keys.
                If FuncClose.Visible = True AndAlso FuncClose.Enabled = True Then
                    If CloseClick() = True Then
                        Me.Close()
                    End If
                End If
        End Select
    End Sub

    Private Sub MasterForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' ShowSplash is set to False on every load of a screen derived from MasterForm; what the
        ' flag controls is defined in BaseForm.
        MyBase.ShowSplash = False
    End Sub
End Class
