''' <summary>
''' Base form for print screens: it provides four function buttons (preview, print, cancel, close),
''' each reachable by mouse click or by the F6 to F9 keys, plus a progress bar with an abort button.
''' Both the click handlers and the key handler call the same overridable hooks, so a derived screen
''' overrides PreviewClick, PrintClick, CancelClick or CloseClick rather than handling events
''' itself. A True result from CancelClick switches FormDisplayStatus to NotDisplay and calls
''' ChangeKeyControl; a True result from CloseClick closes the form. Long print runs call
''' Show_ProgressBar, then Update_ProgressBar per step, then Hide_ProgressBar, and poll IsCansel
''' between steps.
''' </summary>
Public Class PrintForm
    Inherits BaseForm

    ''' <summary>画面プレビューボタン表示プロパティ</summary>
    Protected Property FuncPreviewVisible() As Boolean
        Get
            ' The key handler checks this same Visible flag, so hiding a button through these
            ' properties also disables its function key.
            Return Me.FuncPreview.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncPreview.Visible = value
        End Set
    End Property
    ''' <summary>印刷ボタン表示プロパティ</summary>
    Protected Property FuncPrintVisible() As Boolean
        Get
            Return Me.FuncPrint.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncPrint.Visible = value
        End Set
    End Property
    ''' <summary>取消ボタン表示プロパティ</summary>
    Protected Property FuncCancelVisible() As Boolean
        Get
            Return Me.FuncCancel.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncCancel.Visible = value
        End Set
    End Property
    ''' <summary>終了ボタン表示プロパティ</summary>
    Protected Property FuncCloseVisible() As Boolean
        Get
            Return Me.FuncClose.Visible
        End Get
        Set(ByVal value As Boolean)
            Me.FuncClose.Visible = value
        End Set
    End Property

    ''' <summary>画面プレビューボタンEnabled制御プロパティ</summary>
    Protected Property FuncPrviewEnabled() As Boolean
        Get
            ' Setting this False blocks both the button click and the F6 shortcut, because the key
            ' handler checks Enabled before calling PreviewClick.
            Return Me.FuncPreview.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncPreview.Enabled = value
        End Set
    End Property

    ''' <summary>印刷ボタンEnabled制御プロパティ</summary>
    Protected Property FuncPrintEnabled() As Boolean
        Get
            Return Me.FuncPrint.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncPrint.Enabled = value
        End Set
    End Property

    ''' <summary>取消ボタンEnabled制御プロパティ</summary>
    Protected Property FuncCancelEnabled() As Boolean
        Get
            Return Me.FuncCancel.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncCancel.Enabled = value
        End Set
    End Property

    ''' <summary>終了ボタンEnabled制御プロパティ</summary>
    Protected Property FuncCloseEnabled() As Boolean
        Get
            Return Me.FuncClose.Enabled
        End Get
        Set(ByVal value As Boolean)
            Me.FuncClose.Enabled = value
        End Set
    End Property

    ''' <summary>画面プレビューボタンText制御プロパティ</summary>
    Protected Property FuncPreviewText() As String
        Get
            Return Me.FuncPreview.Text
        End Get
        Set(ByVal value As String)
            Me.FuncPreview.Text = value
        End Set
    End Property

    ''' <summary>印刷ボタンText制御プロパティ</summary>
    Protected Property FuncPrintText() As String
        Get
            Return Me.FuncPrint.Text
        End Get
        Set(ByVal value As String)
            Me.FuncPrint.Text = value
        End Set
    End Property

    ''' <summary>取消ボタンText制御プロパティ</summary>
    Protected Property FuncCancelText() As String
        Get
            Return Me.FuncCancel.Text
        End Get
        Set(ByVal value As String)
            Me.FuncCancel.Text = value
        End Set
    End Property

    ''' <summary>終了ボタンText制御プロパティ</summary>
    Protected Property FuncCloseText() As String
        Get
            Return Me.FuncClose.Text
        End Get
        Set(ByVal value As String)
            Me.FuncClose.Text = value
        End Set
    End Property

#Region "ボタン押下時処理"

    ''' <summary>プレビューイベント</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function PreviewClick() As Boolean
        ' The click and F6 handlers ignore this result, so returning False has no effect beyond
        ' what the override itself does.
        Return True
    End Function

    ''' <summary>印刷イベント</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function PrintClick() As Boolean
        Return True
    End Function

    ''' <summary>取消イベント</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function CancelClick() As Boolean
        ' Returning False leaves FormDisplayStatus and the key controls unchanged, while focus
        ' handling still runs.
        Return True
    End Function

    ''' <summary>終了イベント</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function CloseClick() As Boolean
        ' Returning False keeps the form open, so an override can use this to veto closing.
        Return True
    End Function

#End Region

#Region "ボタン押下時イベント"

    'プレビューイベント
    Private Sub FuncPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncPreview.Click

        'プレビューイベント
        PreviewClick()

        'フォーカス制御
        ExcuteFocus()

    End Sub

    '印刷イベント
    Private Sub FuncPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncPrint.Click

        '印刷イベント
        PrintClick()

        'フォーカス制御
        ExcuteFocus()

    End Sub

    '取消イベント
    Private Sub FuncCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncCancel.Click

        '取消イベント
        If CancelClick() Then
            ' This runs only when the hook returns True; ExcuteFocus below runs whether or not it
            ' does.
            Me.FormDisplayStatus = DisplayStatus.NotDisplay
            '表示・非表示コントロールの制御
            Me.ChangeKeyControl()
        End If

        'フォーカス制御
        ExcuteFocus()

    End Sub

    '終了イベント
    Private Sub FuncClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncClose.Click

        '終了イベント
        If CloseClick() Then
            ' No ExcuteFocus call follows here because the form is closing.
            Me.Close()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PrintForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '初期処理
        Me.Icon = New System.Drawing.Icon(Application.StartupPath & "\icon\g_paper.ico")
        ' The icon is loaded from an icon folder under Application.StartupPath, so that file must
        ' be deployed beside the executable.
        Me.ShowSplash = False

        ' Clears any abort flag before the screen is first used.
        Me.IsCansel = False

    End Sub

#Region "プログレスバー"

    ''' <summary>
    ''' プログレスバーの表示
    ''' </summary>
    ''' <param name="iMaximum">最大値</param>
    ''' <remarks></remarks>
    Protected Sub Show_ProgressBar(ByVal iMaximum As Integer, Optional ByVal bCanselVisibled As Boolean = True)
        ' The range is 0 to iMaximum and Value restarts at 0, so with iMaximum = 50 the caller can
        ' add up to 50 units through Update_ProgressBar. A negative iMaximum makes ProgressBar
        ' throw.
        prb_PgsBar.Maximum = iMaximum
        prb_PgsBar.Minimum = 0
        prb_PgsBar.Value = 0
        ' Resetting here means an abort from an earlier run does not stop the new one.
        Me.IsCansel = False
        Me.gbx_PgsBar.Visible = True
        ' Passing False hides the abort button, so the run cannot be interrupted from the screen.
        Me.btn_Cansel.Visible = bCanselVisibled
        ' Repaints immediately so the bar appears before the caller's loop keeps the UI thread
        ' busy.
        Refresh()
    End Sub

    ''' <summary>
    ''' プログレスバーの非表示
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub Hide_ProgressBar()
        ' Fills the bar before hiding it, which leaves Value at Maximum until the next
        ' Show_ProgressBar resets it.
        prb_PgsBar.Value = prb_PgsBar.Maximum
        Me.gbx_PgsBar.Visible = False
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' プログレスバーの更新
    ''' </summary>
    ''' <param name="iCnt">Prtした総数 </param>
    ''' <remarks></remarks>
    Protected Sub Update_ProgressBar(ByVal iCnt As Integer)
        ' iCnt is added to the current Value rather than assigned. With Maximum 100, three calls
        ' with 10 leave Value at 30. The running total must stay within Maximum, or the
        ' ProgressBar throws.
        prb_PgsBar.Value += iCnt
        ' Pumping pending messages lets the bar repaint and lets a click on btn_Cansel run and set
        ' IsCansel while the print loop is still on the UI thread.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>印刷を中止されたかどうか</summary>
    Public Property IsCansel() As Boolean

    ''' <summary>
    ''' 中止時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Cansel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cansel.Click
        ' This only raises the flag, so the print loop in the derived screen must check IsCansel
        ' itself. The flag is reset on load and each time Show_ProgressBar starts a run.
        IsCansel = True
    End Sub

#End Region

    '画面プレビュー：Business
    '印刷：Business
    '取消：共通
    '終了：共通

#Region " ファンクションボタンキー制御 "

    ''' <summary>
    ''' [BASE]ファンクションキー制御を行なう
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PrintForm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '押されたキーに応じた処理を行なう
        Select Case e.KeyCode
            ' Each key repeats its button's click handler, but only while that button is both
            ' visible and enabled.
            Case Keys.F6

                If Me.FuncPreview.Visible Then
                    If Me.FuncPreview.Enabled Then

                        'プレビューイベント
                        PreviewClick()

                        'フォーカス制御
                        ExcuteFocus()

                    End If
                End If

            Case Keys.F7

                If Me.FuncPrint.Visible Then
                    If Me.FuncPrint.Enabled Then

                        '印刷イベント
                        PrintClick()

                        'フォーカス制御
                        ExcuteFocus()

                    End If
                End If

            ' The same sequence as FuncCancel_Click: the status reset and ChangeKeyControl run
            ' only when CancelClick returns True.
            Case Keys.F8

                If Me.FuncCancel.Visible Then
                    If Me.FuncCancel.Enabled Then

                        '取消イベント
                        If CancelClick() Then
                            Me.FormDisplayStatus = DisplayStatus.NotDisplay
                            '表示・非表示コントロールの制御
                            Me.ChangeKeyControl()
                        End If

                        'フォーカス制御
                        ExcuteFocus()

                    End If
                End If

            ' The same sequence as FuncClose_Click: the form closes only if CloseClick returns
            ' True.
            Case Keys.F9

                If Me.FuncClose.Visible Then
                    If Me.FuncClose.Enabled Then

                        '終了イベント
                        If CloseClick() Then
                            Me.Close()
                        End If

                    End If
                End If

        End Select

    End Sub


#End Region

 #Region " 印刷処理"
    ''' <summary>
    ''' 印刷可能かをチェックします
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function IsPrintable() As Boolean
        ' The default allows printing. An override returns False to refuse it.
        Return True
    End Function
    ''' <summary>
    ''' 印刷処理(抽象処理、継承先に処理を実装)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function ProcessPrint(ByVal printType As PrintType) As Boolean
        ' The default reports success without printing anything. printType is passed through for
        ' the override to branch on.
        Return True
    End Function
    ''' <summary>
    ''' キャンセル処理(抽象処理、継承先に処理を実装)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function ProcessCancel() As Boolean
        ' The default reports success with no work, leaving the cancel behaviour to the derived
        ' screen.
        Return True
    End Function
    ''' <summary>
    ''' 終了処理(抽象処理、継承先に処理を実装)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overridable Function ProcessClose() As Boolean
        ' The default reports success with no work, leaving the close behaviour to the derived
        ' screen.
        Return True
    End Function


#End Region


End Class
