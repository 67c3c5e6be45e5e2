' A CheckBox whose checked state is read and written as configurable string codes and which moves
' focus when Enter is pressed. InValue turns an incoming value into a checked state by comparing
' its text with CheckedValue and UncheckedValue, and OutValue turns the state back into one of
' those two codes. On Enter, OnKeyDown first raises EnterKeyDown; unless a handler cancels, it
' finds the owner form once, caches it, and asks the form to select the next or previous control.
' Setting DefaultColor paints the background at once.
Partial Public Class ExCheckBox
    Inherits CheckBox
    Implements CommonControl.IExControl
    Implements CommonControl.IExColor
    Implements CommonControl.IExKeyEvent

    Sub New()
        InitializeComponent()
    End Sub

#Region "イベント"
    ''' <summary>Enterキー押下時 イベント</summary>
    <System.ComponentModel.Description("Enterキー押下時に発生します。"), System.ComponentModel.Category("拡張")>
    Public Event EnterKeyDown(ByVal e As CustomKeyEventArgs) Implements IExKeyEvent.EnterKeyDown

#End Region

#Region "拡張プロパティ(キー項目)"
    Private _isKey As Boolean = False
    <System.ComponentModel.Description("キー項目"), System.ComponentModel.Category("拡張")>
    Public Property IsKey() As Boolean Implements IExControl.IsKey
        Get
            Return _isKey
        End Get
        Set(ByVal Value As Boolean)
            _isKey = Value
        End Set
    End Property

#End Region

#Region "拡張プロパティ(キー項目使用可否)"
    Private _isKeyEnabled As Boolean = True
    <System.ComponentModel.Description("キー項目使用可否"), System.ComponentModel.Category("拡張")>
    Public Property IsKeyEnabled() As Boolean Implements IExControl.IsKeyEnabled
        Get
            Return _isKeyEnabled
        End Get
        Set(ByVal Value As Boolean)
            _isKeyEnabled = Value
        End Set
    End Property

#End Region

#Region "拡張プロパティ(共通色使用可否)"
    Private _autoColor As Boolean = True
    <System.ComponentModel.Description("共通色使用可否"), System.ComponentModel.Category("拡張")>
    Public Property AutoColor() As Boolean Implements IExColor.AutoColor
        Get
            Return _autoColor
        End Get
        Set(ByVal Value As Boolean)
            _autoColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here yields the default Color structure, Color.Empty, until DefaultColor is
    ''' assigned.
    ''' </summary>
    Private _defaultColor As Drawing.Color = Nothing
    <System.ComponentModel.Browsable(False)>
    Public Property DefaultColor() As Drawing.Color Implements IExColor.DefaultColor
        Get
            Return _defaultColor
        End Get
        Set(ByVal value As Drawing.Color)
            _defaultColor = value
            ' The setter also repaints the background immediately, so the colour shows without
            ' waiting for a focus change.
            Me.BackColor = value
        End Set
    End Property

    Private _focusColor As Drawing.Color = Nothing
    <System.ComponentModel.Browsable(False)>
    Public Property FocusColor() As Drawing.Color Implements IExColor.FocusColor
        Get
            Return _focusColor
        End Get
        Set(ByVal value As Drawing.Color)
            _focusColor = value
        End Set
    End Property
#End Region

#Region "拡張プロパティ(非チェック時のOutValueの値)"
    Private _uncheckedValue As String = "0"
    <System.ComponentModel.Description("非チェック時のOutValueの値"), System.ComponentModel.Category("拡張")>
    Public Property UncheckedValue() As String
        Get
            Return _uncheckedValue
        End Get
        Set(ByVal Value As String)
            _uncheckedValue = Value
        End Set
    End Property

#Region "拡張プロパティ(チェック時のOutValueの値)"
    ''' <summary>
    ''' Together with UncheckedValue this defines the pair of codes used by InValue and OutValue,
    ''' for example "1" and "0" by default.
    ''' </summary>
    Private _checkedValue As String = "1"
    <System.ComponentModel.Description("チェック時のOutValueの値"), System.ComponentModel.Category("拡張")>
    Public Property CheckedValue() As String
        Get
            Return _checkedValue
        End Get
        Set(ByVal Value As String)
            _checkedValue = Value
        End Set
    End Property
#End Region


#End Region

#Region "拡張プロパティ(拡張プロパティ(IN_VALUE)※チェック/非チェック時でチェックの状態をセットする)"
    <System.ComponentModel.Browsable(False)>
    Public WriteOnly Property InValue() As Object
        Set(ByVal Value As Object)
            ' Matching is by text: an Integer 1 becomes "1" and checks the box with the default
            ' codes. CheckedValue is tested first, so if both codes are equal the box ends up
            ' checked. Value must not be Nothing, because ToString is called on it.
            Select Case Value.ToString
                Case _checkedValue
                    Me.Checked = True
                Case _uncheckedValue
                    Me.Checked = False
                ' Any text that matches neither code, such as "2" or "", leaves the box unchecked,
                ' so a later OutValue returns UncheckedValue rather than the value passed in.
                Case Else
                    Me.Checked = False
            End Select
        End Set
    End Property

#End Region

#Region "拡張プロパティ(拡張プロパティ(OUT_VALUE)※チェック時と非チェック時のチェックの状態判定で値設定)"
    <System.ComponentModel.Browsable(False)>
    Public ReadOnly Property OutValue() As String
        Get
            ' Always returns one of the two configured codes, so writing OutValue back into
            ' InValue restores the same state.
            If Me.Checked Then
                Return _checkedValue
            Else
                Return _uncheckedValue
            End If
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Owner form, looked up lazily on the first Enter press and reused after that.
    ''' </summary>
    Private _ownerForm As Form = Nothing

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only Enter triggers the event and the focus move; other keys go straight to the base
        ' handler.
        If e.KeyCode = Keys.Enter Then
            Dim ke As New CustomKeyEventArgs
            ' Handlers run synchronously here, so any MoveCancel they set is already visible on
            ' the next line.
            RaiseEvent EnterKeyDown(ke)

            If Not ke.MoveCancel Then
                If _ownerForm Is Nothing Then
                    ' The lookup starts from the parent, and its result is cached so later presses
                    ' skip the walk up the control tree.
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                ' Modifiers must be exactly Shift to move backwards; Ctrl+Shift+Enter does not
                ' equal Keys.Shift and therefore moves forward.
                Dim forward As Boolean = If(e.Modifiers = Keys.Shift, False, True)
                ' Starts from the form's active control, with tab-stop-only, nested and wrap all
                ' True, so pressing Enter on the last tab stop wraps round to the first.
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, forward, True, True, True)
            End If
        End If
        'Shiftキーとエンターキー同時もOK
        MyBase.OnKeyDown(e)
    End Sub

End Class
