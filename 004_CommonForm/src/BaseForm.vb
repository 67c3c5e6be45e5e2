' Base window for the application's screens. Load creates a splash form, shows it when ShowSplash
' is set, and centres the window on the working area. Shown paints a vertical gradient onto
' Panel2. A derived form calls InitializeForm once its own setup is done. That call runs the
' InitOther hook, applies the shared ColorInfo colours to controls, enables or disables key and
' non-key controls according to FormDisplayStatus, closes the splash, and moves focus to the
' control recorded by SetFocus. The splash is created in Load, so InitializeForm must run after
' Load has fired.
Imports System.ComponentModel
Imports MyInfo
Imports CommonControl

Public Class BaseForm

    ''' <summary>
    ''' モーダレス時のシングルトン用インスタンス
    ''' </summary>
    Protected Shared m_instance As BaseForm


    ''' <summary>
    ''' Backed by a Shared field, so all BaseForm objects share one instance. A new BaseForm is
    ''' created when none exists or the stored one has been disposed, so a closed modeless form is
    ''' replaced on the next access rather than reused.
    ''' </summary>
    Public ReadOnly Property Instance() As BaseForm
        Get
            If m_instance Is Nothing OrElse m_instance.IsDisposed Then
                m_instance = New BaseForm()
            End If
            Return m_instance
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Defaults to True, so the splash appears unless the designer property under the 拡張 category
    ''' turns it off.
    ''' </summary>
    Private _showSplash As Boolean = True
    <Category("拡張"), Description("スプラッシュフォームの表示有無")> _
     Public Property ShowSplash() As Boolean
        Get
            Return _showSplash
        End Get
        Set(ByVal value As Boolean)
            _showSplash = value
        End Set
    End Property

    ''' <summary>
    ''' Created in Load even when ShowSplash is False, because InitializeForm closes and disposes it
    ''' unconditionally.
    ''' </summary>
    Private _frmSplash As SplashForm

    Protected Enum DisplayStatus
        Display
        NotDisplay
    End Enum

    ''' <summary>
    ''' Starts as NotDisplay. SetKeyControlEnable reads it to choose which group of controls is
    ''' enabled.
    ''' </summary>
    Private _displayStatus As DisplayStatus = DisplayStatus.NotDisplay
    <Browsable(False)> _
    Protected Property FormDisplayStatus() As DisplayStatus
        Get
            Return _displayStatus
        End Get
        Set(ByVal value As DisplayStatus)
            _displayStatus = value
        End Set
    End Property

    Public Enum PageMoveType
        NextPage
        BackPage
    End Enum

    Public Enum PrintType
        Print
        Preview
    End Enum

    Protected Enum EditModeType
        NewDataAppend
        DataEdit
        Unselected
    End Enum
    Public Enum FixedType
        Fixed
        UnFixed
    End Enum


    Private _editMode As EditModeType = EditModeType.Unselected
    <Browsable(False)> _
    Protected Property EditMode() As EditModeType
        Get
            Return _editMode
        End Get
        Set(ByVal value As EditModeType)
            _editMode = value
        End Set
    End Property

    Private _fixedStatus As FixedType = FixedType.UnFixed
    <Browsable(False)> _
    Public Property FixedStatus() As FixedType
        Get
            Return _fixedStatus
        End Get
        Set(ByVal value As FixedType)
            _fixedStatus = value
        End Set
    End Property

    Private _colorInfo As MyInfo.ColorInfo
    <Browsable(False)> _
    Public Property ColorInfo() As MyInfo.ColorInfo
        Get
            Return _colorInfo
        End Get
        Set(ByVal value As MyInfo.ColorInfo)
            _colorInfo = value
        End Set
    End Property

    Private _mySystem As MySystem
    <Browsable(False)> _
    Public Property MySystem() As MySystem
        Get
            Return _mySystem
        End Get
        Set(ByVal value As MySystem)
            _mySystem = value
        End Set
    End Property

    Private _userInfo As UserInfo
    <Browsable(False)> _
     Public Property UserInfo() As UserInfo
        Get
            Return _userInfo
        End Get
        Set(ByVal value As UserInfo)
            _userInfo = value
        End Set
    End Property
    ''' <summary>
    ''' Empty overridable hooks. The base does nothing here, and derived forms supply the
    ''' screen-specific work.
    ''' </summary>
    Protected Overridable Sub InitializeControl()

    End Sub
    Protected Overridable Sub SetControlFormat()

    End Sub
    Protected Overridable Sub SetSpreadSheet()

    End Sub
    Protected Overridable Sub SetComboItem()

    End Sub
    Protected Overridable Sub SetFuncKeyProperty()

    End Sub
    Protected Overridable Sub ChangeFuncKeyEnabled()

    End Sub

    ''' <summary>
    ''' The order matters: the hook runs first, then colours, then key enabling, then the splash
    ''' closes, and focus moves last so it lands on this form. DoEvents then processes pending
    ''' messages before returning.
    ''' </summary>
    Protected Sub InitializeForm()

        InitOther()
        InitKeyControl()
        ChangeKeyControl()

        '実行中の画面のスプラッシュフォームを消す
        _frmSplash.Close()
        _frmSplash.Dispose()

        ExcuteFocus()

        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs before InitKeyControl reads the colours, so a ColorInfo assigned here takes effect in
    ''' the same call.
    ''' </summary>
    Protected Overridable Sub InitOther()
    End Sub

    Protected Sub InitKeyControl()
        SetControlColor(Me.Controls)
    End Sub

    Protected Sub ChangeKeyControl()
        SetKeyControlEnable(Me.Controls)
    End Sub

    ''' <summary>
    ''' The focus target is only recorded by SetFocus and is applied later by ExcuteFocus.
    ''' </summary>
    Dim _focusControl As Control = Nothing
    Dim _errorControl As Control = Nothing

    Protected Sub SetFocus(ByVal control As Control)
        _focusControl = control
    End Sub

    ''' <summary>
    ''' The active cell is set only when the sheet has rows, so an empty sheet just records the
    ''' spread as the focus target. Row and column default to the first cell.
    ''' </summary>
    Protected Sub SetFocus(ByVal spd As ExSpread, Optional ByVal row As Integer = 0, Optional ByVal column As Integer = 0)
        If spd.ActiveSheet.Rows.Count > 0 Then
            spd.ActiveSheet.SetActiveCell(row, column)
        End If
        _focusControl = spd
    End Sub

    ''' <summary>
    ''' SetFocus で記録したコントロールにフォーカスを移す
    ''' </summary>
    Protected Sub ExcuteFocus()
        ' Does nothing when no target was recorded, the form is disposed, or the target is
        ' disabled, for example a key control that SetKeyControlEnable has just disabled.
        If _focusControl Is Nothing OrElse IsDisposed OrElse Not _focusControl.Enabled Then Return
        ' Before the form is shown Focus does nothing: the active control takes the focus then.
        Me.ActiveControl = _focusControl
        _focusControl.Focus()
    End Sub

    ''' <summary>
    ''' 共通色 (ColorInfo) を使う IExColor のコントロールに通常色とフォーカス色を設定する。
    ''' ラベルはラベル色、その他は入力色。子コントロールもたどる。
    ''' </summary>
    Private Sub SetControlColor(ByVal controls As Control.ControlCollection)
        ' Without ColorInfo no control colours are changed.
        If _colorInfo Is Nothing Then Return
        For Each control As Control In controls
            ' Only controls with AutoColor set are coloured. ExLabel takes the label colour, every
            ' other IExColor takes the input colour, and all of them share the same focus colour.
            If TypeOf (control) Is IExColor AndAlso CType(control, IExColor).AutoColor Then
                With CType(control, IExColor)
                    .DefaultColor = If(TypeOf (control) Is ExLabel, _colorInfo.LabelDefaultColor, _colorInfo.InputDefaultColor)
                    .FocusColor = _colorInfo.InputFocusColor
                End With
            End If
            ' Recurses into the children of every control, including containers that are not
            ' IExColor themselves.
            SetControlColor(control.Controls)
        Next
    End Sub

    ''' <summary>
    ''' Focuses the control first. The pink background is applied only to AutoColor IExColor
    ''' controls, so other controls are focused without any colour change.
    ''' </summary>
    Protected Sub SetErrorFocus(ByVal control As Control)
        control.Focus()
        If TypeOf (control) Is IExColor AndAlso CType(control, IExColor).AutoColor Then
            control.BackColor = Color.Pink
        End If
    End Sub

    ''' <summary>
    ''' Only IExControl controls with IsKeyEnabled set are touched. Key controls are enabled while
    ''' NotDisplay so a key can be entered, and disabled once Display; non-key controls get the
    ''' reverse. Recursion covers nested containers.
    ''' </summary>
    Private Sub SetKeyControlEnable(ByVal controls As Control.ControlCollection)
        For Each control As Control In controls
            If TypeOf (control) Is IExControl Then
                With CType(control, IExControl)
                    If .IsKeyEnabled Then
                        If .IsKey Then
                            Select Case _displayStatus
                                Case DisplayStatus.Display
                                    control.Enabled = False
                                Case DisplayStatus.NotDisplay
                                    control.Enabled = True
                            End Select
                        Else
                            Select Case _displayStatus
                                Case DisplayStatus.Display
                                    control.Enabled = True
                                Case DisplayStatus.NotDisplay
                                    control.Enabled = False
                            End Select
                        End If
                    End If
                End With
            End If
            SetKeyControlEnable(control.Controls)
        Next
    End Sub

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            'クラススタイルの設定
            Dim cp As CreateParams = MyBase.CreateParams
            ' The OR keeps every class-style bit the base form already set and adds this one.
            cp.ClassStyle = cp.ClassStyle Or &H200

            Return cp
        End Get
    End Property

    Private Sub BaseForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Skipped in the designer, so no splash is shown and the form is not moved at design time.
        If Me.DesignMode Then Exit Sub

        _frmSplash = New SplashForm()

        If _showSplash Then
            _frmSplash.Show()
            _frmSplash.Refresh()
            System.Windows.Forms.Application.DoEvents()
        End If

        '画面を中央表示
        Me.Left = Convert.ToInt32((My.Computer.Screen.WorkingArea.Width - Me.Size.Width) / 2)
        Me.Top = Convert.ToInt32((My.Computer.Screen.WorkingArea.Height - Me.Size.Height) / 2)
        Me.Refresh()

    End Sub

    Private Sub BaseForm_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        ' Any exception while painting is swallowed, so the form still opens and only the gradient
        ' is missing.
        Try

            ' Painted once, at the size Panel2 has when the form is first shown.
            Dim convas As New Bitmap(Panel2.Width, Panel2.Height)
            Dim g As Graphics = Graphics.FromImage(convas)

            'グラデーションのスタートから終端を一本のベクトルとみなす
            Dim lgb As New Drawing2D.LinearGradientBrush(g.VisibleClipBounds,
                                                         ColorTranslator.FromHtml("#DDECFE"),
                                                         ColorTranslator.FromHtml("#9ABCEB"),
                                                         Drawing2D.LinearGradientMode.Vertical)

            ' The brush spans the whole visible bounds vertically, running from the first colour
            ' at the top to the second at the bottom.
            g.FillRectangle(lgb, g.VisibleClipBounds)

            lgb.Dispose()
            g.Dispose()

            ' The panel keeps the bitmap, so only the brush and the graphics object are disposed.
            Panel2.BackgroundImage = convas

        Catch ex As Exception

        End Try


    End Sub
End Class
