''' <summary>
''' Base form for a row of eight function buttons that can be pressed by mouse or by the keys F1 to
''' F5 and F7 to F9, with each press passed to an overridable hook that a derived form replaces.
''' Each hook returns True by default. When it returns True, the handler writes FormDisplayStatus
''' before calling ChangeKeyControl and ChangeFuncKeyEnabled, so those calls run after the new
''' status is in place. Save, Delete and Cancel also reset EditMode to Unselected. Back, Next, Save,
''' Delete and Cancel end with ExcuteFocus whether or not the hook succeeded, while View and Print
''' only call their hook.
''' </summary>
Public Class MasterFormWide

#Region "ファンクションボタン関連プロパティ"
    ''' <summary>
    ''' 前頁ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncBackVisible() As Boolean
        Get
            ' Control.Visible reports effective visibility, so before the form is shown this
            ' returns False even right after the setter stored True; the same applies to every
            ' Visible property below.
            Return FuncBack.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Hiding the button also makes F1 do nothing, because MasterForm_KeyDown tests this
            ' same Visible flag before calling BackPageClick.
            FuncBack.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 次頁ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncNextVisible() As Boolean
        Get
            Return FuncNext.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Setting False also disables F2, since the key handler checks this flag before
            ' calling NextPageClick.
            FuncNext.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' データ保存ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncSaveVisible() As Boolean
        Get
            Return FuncSave.Visible
        End Get
        Set(ByVal value As Boolean)
            ' While hidden, F3 is ignored as well, so SaveClick cannot run from the keyboard
            ' either.
            FuncSave.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' データ削除ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncDeleteVisible() As Boolean
        Get
            Return FuncDelete.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Hiding this button also turns off F4 and, with it, the keyboard route to
            ' DeleteClick.
            FuncDelete.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 表示ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncViewVisible() As Boolean
        Get
            Return FuncView.Visible
        End Get
        Set(ByVal value As Boolean)
            ' F5 is tied to this flag, so hiding the button stops ViewClick from running by key.
            FuncView.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 印刷ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncPrintVisible() As Boolean
        Get
            Return FuncPrint.Visible
        End Get
        Set(ByVal value As Boolean)
            ' F7 checks this flag, so a hidden print button also blocks PrintClick from the
            ' keyboard.
            FuncPrint.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 取消ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncCancelVisible() As Boolean
        Get
            Return FuncCancel.Visible
        End Get
        Set(ByVal value As Boolean)
            ' F8 tests this flag before calling CancelClick.
            FuncCancel.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 終了ボタンの表示状態を設定、取得します。
    ''' </summary>
    Protected Property FuncCloseVisible() As Boolean
        Get
            Return FuncClose.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Hiding the close button leaves F9 without effect, since the key handler tests the
            ' same flag.
            FuncClose.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' 前頁ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncBackEnabled() As Boolean
        Get
            ' Control.Enabled also reads False when a parent container is disabled, so this can
            ' return False even though the setter last stored True.
            Return FuncBack.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' A disabled button raises no Click, and the key handler checks Enabled too, so both
            ' the mouse and the F1 routes stop.
            FuncBack.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' 次頁ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncNextEnabled() As Boolean
        Get
            Return FuncNext.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Disabling this button stops both the click and F2 from reaching NextPageClick.
            FuncNext.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' データ保存ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncSaveEnabled() As Boolean
        Get
            Return FuncSave.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Disabling save blocks both the click and F3, the only two callers of SaveClick in
            ' this class.
            FuncSave.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' データ削除ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncDeleteEnabled() As Boolean
        Get
            Return FuncDelete.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Disabling this button stops both the click and F4.
            FuncDelete.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' 表示ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncViewEnabled() As Boolean
        Get
            Return FuncView.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncView.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' 印刷ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncPrintEnabled() As Boolean
        Get
            Return FuncPrint.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncPrint.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' 取消ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncCancelEnabled() As Boolean
        Get
            Return FuncCancel.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncCancel.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' 終了ボタンの有効・無効状態を設定、取得します。
    ''' </summary>
    Protected Property FuncCloseEnabled() As Boolean
        Get
            Return FuncClose.Enabled
        End Get
        Set(ByVal value As Boolean)
            FuncClose.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' 前頁ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncBackText() As String
        Get
            ' Only the caption changes; the key mapping stays fixed, so F1 keeps calling
            ' BackPageClick whatever this text says.
            Return FuncBack.Text
        End Get
        Set(ByVal value As String)
            FuncBack.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 次頁ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncNextText() As String
        Get
            Return FuncNext.Text
        End Get
        Set(ByVal value As String)
            FuncNext.Text = value
        End Set
    End Property

    ''' <summary>
    ''' データ保存ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncSaveText() As String
        Get
            Return FuncSave.Text
        End Get
        Set(ByVal value As String)
            ' Relabelling this button does not move its key: F3 still runs SaveClick and the
            ' post-save reset.
            FuncSave.Text = value
        End Set
    End Property

    ''' <summary>
    ''' データ削除ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncDeleteText() As String
        Get
            Return FuncDelete.Text
        End Get
        Set(ByVal value As String)
            FuncDelete.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 表示ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncViewText() As String
        Get
            Return FuncView.Text
        End Get
        Set(ByVal value As String)
            FuncView.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 印刷ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncPrintText() As String
        Get
            Return FuncPrint.Text
        End Get
        Set(ByVal value As String)
            FuncPrint.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 取消ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncCancelText() As String
        Get
            Return FuncCancel.Text
        End Get
        Set(ByVal value As String)
            FuncCancel.Text = value
        End Set
    End Property

    ''' <summary>
    ''' 終了ボタンの表示テキストを設定、取得します。
    ''' </summary>
    Protected Property FuncCloseText() As String
        Get
            Return FuncClose.Text
        End Get
        Set(ByVal value As String)
            FuncClose.Text = value
        End Set
    End Property

#End Region

#Region "継承先からCallDisplayを使用しない場合に使用する"
    ''' <summary>
    ''' Runs the Display hook and, only when it returns True, switches to the displayed state and
    ''' refreshes key control and function key enabling. Focus is set in either case, and the
    ''' function returns True every time, so a failed Display is not passed back to the caller.
    ''' </summary>
    Protected Function CallDisplay() As Boolean

        If Display() Then
            'データ表示に失敗してなければ-----------------------
            FormDisplayStatus = DisplayStatus.Display
            'キーコントロール入れ替え---------------------------
            ChangeKeyControl()
            'ファンクションキーの使用可否入れ替え---------------------------
            ChangeFuncKeyEnabled()
        End If

        'フォーカス設定-------------------------------------
        ExcuteFocus()

        Return True

    End Function

    ''' <summary>
    ''' Cancels without consulting CancelClick. ProcessCancel runs first and its result is ignored.
    ''' Then the form returns to not displayed, key control and function key enabling are refreshed,
    ''' EditMode is reset and focus is set. It returns True in every case.
    ''' </summary>
    Protected Function CompulsionCancel() As Boolean

        '取消処理
        ProcessCancel()

        ' Here ProcessCancel runs before the status change, while the Save and Delete handlers
        ' change the status and key control first and call ProcessCancel after that.
        FormDisplayStatus = DisplayStatus.NotDisplay
        'キーコントロール入れ替え---------------------------
        ChangeKeyControl()
        'ファンクションキーの使用可否入れ替え---------------------------
        ChangeFuncKeyEnabled()

        ' EditMode is reset only after ChangeFuncKeyEnabled, so that call still runs while
        ' EditMode has its previous value.
        EditMode = EditModeType.Unselected

        'フォーカス設定-------------------------------------
        ExcuteFocus()
        Return True


    End Function

#End Region

#Region "継承先で定義する関数"
    ''' <summary>
    ''' With this default, a derived form that does not override Display makes CallDisplay always
    ''' switch to the displayed state.
    ''' </summary>
    Protected Overridable Function Display() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Called by both the button click and F1. True sets the displayed state and refreshes keys.
    ''' False leaves the status untouched, but focus is still set.
    ''' </summary>
    Protected Overridable Function BackPageClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Shared by the click and F2, with the same True and False handling as BackPageClick.
    ''' </summary>
    Protected Overridable Function NextPageClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' True triggers the reset path: status goes to not displayed, ProcessCancel runs, and EditMode
    ''' returns to Unselected. Because the default is True, a form that does not override this gets
    ''' that reset on every save press.
    ''' </summary>
    Protected Overridable Function SaveClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Follows the same path as SaveClick on True, so a non-overriding form is reset by each delete
    ''' press.
    ''' </summary>
    Protected Overridable Function DeleteClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Both callers discard this result and apply no status change or focus afterwards, so any such
    ''' change has to happen inside the override.
    ''' </summary>
    Protected Overridable Function ViewClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The result is ignored by the click and by F7, as with ViewClick.
    ''' </summary>
    Protected Overridable Function PrintClick() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' True returns the form to not displayed and resets EditMode, but unlike Save and Delete no
    ''' ProcessCancel follows, so any clearing has to be done inside the override.
    ''' </summary>
    Protected Overridable Function CancelClick() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Returning False keeps the form open. True lets the caller run Me.Close, which a FormClosing
    ''' handler can still cancel.
    ''' </summary>
    Protected Overridable Function CloseClick() As Boolean
        Return True
    End Function

    Protected Overridable Function IsDisplay() As Boolean
        Return True
    End Function

    Protected Overridable Function IsSavable() As Boolean
        Return True
    End Function

    Protected Overridable Function IsDeletable() As Boolean
        Return True
    End Function

    Protected Overridable Function IsPrintable() As Boolean
        Return True
    End Function


    Protected Overridable Function ProcessDisplay() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessMovePage(ByVal move As PageMoveType) As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessSave() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessDelete() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessView() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessPrint() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Called by CompulsionCancel and after a successful save or delete by button or key, and each
    ''' of these callers ignores its result.
    ''' </summary>
    Protected Overridable Function ProcessCancel() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessClose() As Boolean
        Return True
    End Function

#End Region

#Region " ファンクション ボタン操作 "

    ''' <summary>
    ''' A hidden or disabled button raises no Click, so the Visible and Enabled checks done for F1
    ''' are not needed on this mouse path.
    ''' </summary>
    Private Sub FuncBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncBack.Click

        '前頁処理------------------------------------------
        If BackPageClick() Then              'データ表示中の場合
            'データ表示に失敗してなければ-----------------------
            FormDisplayStatus = DisplayStatus.Display
            'キーコントロール入れ替え---------------------------
            ChangeKeyControl()
            'ファンクションキーの使用可否入れ替え---------------------------
            ChangeFuncKeyEnabled()
        End If

        'フォーカス設定-------------------------------------
        ExcuteFocus()

    End Sub

    ''' <summary>
    ''' Mouse route to NextPageClick; the state update matches the F2 branch.
    ''' </summary>
    Private Sub FuncNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncNext.Click

        '次頁処理------------------------------------------
        If NextPageClick() Then              'データ表示中の場合
            'データ表示に失敗してなければ-----------------------
            FormDisplayStatus = DisplayStatus.Display
            'キーコントロール入れ替え---------------------------
            ChangeKeyControl()
            'ファンクションキーの使用可否入れ替え---------------------------
            ChangeFuncKeyEnabled()
        End If

        'フォーカス設定-------------------------------------
        ExcuteFocus()

    End Sub

    ''' <summary>
    ''' The order matters. Status is written before ChangeKeyControl, and ProcessCancel runs between
    ''' the key control and function key refreshes. EditMode is reset last, so ChangeFuncKeyEnabled
    ''' runs while EditMode still holds its earlier value.
    ''' </summary>
    Private Sub FuncSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncSave.Click

        '登録処理--------------------------------------
        If SaveClick() = True Then           '入力OK
            'データ表示に失敗してなければ-----------------------
            FormDisplayStatus = DisplayStatus.NotDisplay
            'キーコントロール入れ替え---------------------------
            ChangeKeyControl()
            '保存時の後処理
            ProcessCancel()
            'ファンクションキーの使用可否入れ替え---------------------------
            ChangeFuncKeyEnabled()
            EditMode = EditModeType.Unselected
        End If

        'フォーカス設定-------------------------------------
        ExcuteFocus()

    End Sub

    ''' <summary>
    ''' Same sequence as saving. When DeleteClick returns False, nothing changes except that
    ''' ExcuteFocus runs.
    ''' </summary>
    Private Sub FuncDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncDelete.Click

        '削除処理--------------------------------------
        If DeleteClick() = True Then         '削除OK

            FormDisplayStatus = DisplayStatus.NotDisplay
            'キーコントロール入れ替え---------------------------
            ChangeKeyControl()
            '保存時の後処理
            ProcessCancel()
            'ファンクションキーの使用可否入れ替え---------------------------
            ChangeFuncKeyEnabled()

            EditMode = EditModeType.Unselected
        End If

        'フォーカス設定-------------------------------------
        ExcuteFocus()

    End Sub

    ''' <summary>
    ''' Unlike the other buttons, neither a state change nor ExcuteFocus follows, and the hook's
    ''' result is dropped.
    ''' </summary>
    Private Sub FuncView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncView.Click

        '表示処理--------------------------------------
        ViewClick()

    End Sub

    ''' <summary>
    ''' Only the hook runs, with its result unused, matching the F7 branch.
    ''' </summary>
    Private Sub FuncPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncPrint.Click

        PrintClick()

    End Sub

    ''' <summary>
    ''' On success, no ProcessCancel is called, unlike save and delete; the form only returns to not
    ''' displayed and EditMode is reset.
    ''' </summary>
    Private Sub FuncCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncCancel.Click

        '取消処理--------------------------------------
        If CancelClick() = True Then         '取消処理OK
            'データ表示に失敗してなければ-----------------------
            FormDisplayStatus = DisplayStatus.NotDisplay
            'キーコントロール入れ替え---------------------------
            ChangeKeyControl()
            'ファンクションキーの使用可否入れ替え---------------------------
            ChangeFuncKeyEnabled()
            EditMode = EditModeType.Unselected
        End If

        'フォーカス設定-------------------------------------
        ExcuteFocus()

    End Sub
    ''' <summary>
    ''' No ExcuteFocus follows, so a refused close leaves focus wherever the click put it.
    ''' </summary>
    Private Sub FuncClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncClose.Click

        '終了処理--------------------------------------
        If CloseClick() = True Then          '終了OK
            ' Close raises FormClosing, where a handler can still cancel and keep the form open.
            Me.Close()
        End If

    End Sub

#End Region

#Region " ファンクション キー "

    ''' <summary>
    ''' Maps each handled key onto the same hook and state changes as the matching button click, but
    ''' only when that button is both visible and enabled. F6 and unlisted keys fall through with no
    ''' effect. A form receives KeyDown while a child control has focus only if KeyPreview is set.
    ''' </summary>
    Private Sub MasterForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode
            ' F1 to F4 move focus to their button before running the hook; F8 does not.
            ' Visible is the effective visibility, so a button inside a hidden parent counts as
            ' hidden here.
            Case Keys.F1
                '前頁処理-----------------------------------------
                If Me.FuncBack.Visible = True Then   '使用可なら
                    If Me.FuncBack.Enabled = True Then
                        ' Moving focus to the button first makes the edited control lose focus as
                        ' a mouse click would, so its Leave and Validating events run before
                        ' BackPageClick reads the input. The result of Focus is not checked, so
                        ' the hook runs even if focus did not move.
                        Me.FuncBack.Focus()
                        If BackPageClick() Then              'データ表示中の場合
                            'データ表示に失敗してなければ-----------------------
                            FormDisplayStatus = DisplayStatus.Display
                            'キーコントロール入れ替え---------------------------
                            ChangeKeyControl()
                            'ファンクションキーの使用可否入れ替え---------------------------
                            ChangeFuncKeyEnabled()
                        End If

                        'フォーカス設定-------------------------------------
                        ExcuteFocus()
                    End If
                End If

            Case Keys.F2
                '次頁処理-----------------------------------------
                If Me.FuncNext.Visible = True Then   '使用可なら
                    If Me.FuncNext.Enabled = True Then
                        ' Same focus move as F1, so pending input is validated before
                        ' NextPageClick runs.
                        Me.FuncNext.Focus()
                        If NextPageClick() Then              'データ表示中の場合
                            'データ表示に失敗してなければ-----------------------
                            FormDisplayStatus = DisplayStatus.Display
                            'キーコントロール入れ替え---------------------------
                            ChangeKeyControl()
                            'ファンクションキーの使用可否入れ替え---------------------------
                            ChangeFuncKeyEnabled()
                        End If

                        'フォーカス設定-------------------------------------
                        ExcuteFocus()
                    End If
                End If

            Case Keys.F3
                '登録処理-----------------------------------------
                If Me.FuncSave.Visible = True Then   '使用可なら
                    If Me.FuncSave.Enabled = True Then
                        ' Focusing the save button first lets the edited control's validation run
                        ' before SaveClick reads the fields.
                        Me.FuncSave.Focus()
                        ' Same steps as FuncSave_Click, with ProcessCancel between
                        ' ChangeKeyControl and ChangeFuncKeyEnabled and EditMode reset last.
                        If SaveClick() = True Then
                            'データ表示に失敗してなければ-----------------------
                            FormDisplayStatus = DisplayStatus.NotDisplay
                            'キーコントロール入れ替え---------------------------
                            ChangeKeyControl()
                            '保存時の後処理
                            ProcessCancel()
                            'ファンクションキーの使用可否入れ替え---------------------------
                            ChangeFuncKeyEnabled()
                            EditMode = EditModeType.Unselected
                        End If

                        'フォーカス設定-------------------------------------
                        ExcuteFocus()
                    End If
                End If

            Case Keys.F4
                '削除処理-----------------------------------------
                If Me.FuncDelete.Visible = True Then   '使用可なら
                    If Me.FuncDelete.Enabled = True Then
                        ' Same focus move as the other keys, so the current control leaves focus
                        ' before DeleteClick.
                        Me.FuncDelete.Focus()
                        If DeleteClick() = True Then
                            'データ表示に失敗してなければ-----------------------
                            FormDisplayStatus = DisplayStatus.NotDisplay
                            'キーコントロール入れ替え---------------------------
                            ChangeKeyControl()
                            '保存時の後処理
                            ProcessCancel()
                            'ファンクションキーの使用可否入れ替え---------------------------
                            ChangeFuncKeyEnabled()
                            EditMode = EditModeType.Unselected
                        End If

                        'フォーカス設定-------------------------------------
                        ExcuteFocus()
                    End If
                End If

            ' No focus move here, so ViewClick runs while the edited control still holds focus,
            ' and no state change follows.
            Case Keys.F5
                '表示処理-----------------------------------------
                If Me.FuncView.Visible = True Then   '使用可なら
                    If Me.FuncView.Enabled = True Then
                        ViewClick()
                    End If
                End If

            Case Keys.F7
                '印刷処理-----------------------------------------
                If Me.FuncPrint.Visible = True Then   '使用可なら
                    If Me.FuncPrint.Enabled = True Then
                        ' PrintClick is called without a focus move and its result is ignored,
                        ' matching FuncPrint_Click.
                        PrintClick()
                    End If
                End If

            Case Keys.F8
                '取消処理-----------------------------------------
                If Me.FuncCancel.Visible = True Then   '使用可なら
                    If Me.FuncCancel.Enabled = True Then
                        ' Focus is not moved first, so this key does not make the edited control
                        ' lose focus before CancelClick runs.
                        If CancelClick() = True Then
                            'データ表示に失敗してなければ-----------------------
                            FormDisplayStatus = DisplayStatus.NotDisplay
                            'キーコントロール入れ替え---------------------------
                            ChangeKeyControl()
                            'ファンクションキーの使用可否入れ替え---------------------------
                            ChangeFuncKeyEnabled()
                            EditMode = EditModeType.Unselected
                        End If

                        'フォーカス設定-------------------------------------
                        ExcuteFocus()
                    End If
                End If

            ' Closing by F9 requires the close button to be visible and enabled.
            Case Keys.F9
                '終了処理-----------------------------------------
                If Me.FuncClose.Visible = True Then   '使用可なら
                    If Me.FuncClose.Enabled = True Then
                        ' Handled as in FuncClose_Click: neither a focus move nor ExcuteFocus
                        ' happens before or after.
                        If CloseClick() = True Then
                            Me.Close()
                        End If
                    End If
                End If

        End Select

    End Sub


#End Region

    Private Sub MasterForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs on the base Load event, before the Shown handler below.
        ShowSplash = False

    End Sub

    ''' <summary>
    ''' Shown fires only the first time the form is displayed, so this styling is applied once,
    ''' using Panel2's size at that moment.
    ''' </summary>
    Private Sub MasterFormWide_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Try
            ' A blank bitmap the size of Panel2 becomes its background. It keeps that size if
            ' Panel2 is later resized. With zero width or height, the Bitmap constructor throws
            ' ArgumentException, the empty Catch swallows it, and none of the button changes below
            ' are applied.
            Dim b As New Bitmap(Panel2.Width, Panel2.Height)
            Me.Panel2.BackgroundImage = b
            ' Clearing each button's background image lets the plain BackColor set below show
            ' through.
            FuncBack.BackgroundImage = Nothing
            FuncNext.BackgroundImage = Nothing
            FuncSave.BackgroundImage = Nothing
            FuncDelete.BackgroundImage = Nothing
            FuncView.BackgroundImage = Nothing
            FuncPrint.BackgroundImage = Nothing
            FuncCancel.BackgroundImage = Nothing
            FuncClose.BackgroundImage = Nothing

            '背景色設定
            FuncBack.BackColor = Color.AliceBlue
            FuncNext.BackColor = Color.AliceBlue
            FuncSave.BackColor = Color.AliceBlue
            FuncDelete.BackColor = Color.AliceBlue
            FuncView.BackColor = Color.AliceBlue
            FuncPrint.BackColor = Color.AliceBlue
            FuncCancel.BackColor = Color.AliceBlue
            FuncClose.BackColor = Color.AliceBlue

        Catch ex As Exception
        End Try
    End Sub

    Private Sub FuncBack_MouseMove(sender As Object, e As MouseEventArgs) Handles FuncBack.MouseMove
        ' Each mouse move over this button sets its colour back to AliceBlue, the value given in
        ' the Shown handler; FuncClose has a matching handler below.
        FuncBack.BackColor = Color.AliceBlue
    End Sub

    Private Sub FuncClose_MouseMove(sender As Object, e As MouseEventArgs) Handles FuncClose.MouseMove
        ' Same colour reset as FuncBack_MouseMove, applied on each mouse move over the close
        ' button.
        FuncClose.BackColor = Color.AliceBlue
    End Sub
End Class
