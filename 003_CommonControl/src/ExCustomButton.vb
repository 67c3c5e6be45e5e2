''' <summary>
''' A Button that never draws focus cues and carries the shared key and colour flags. For buttons in
''' flat style that have an ImageList, the mouse handlers switch ImageKey between ImageOnKey and
''' ImageOffKey as the pointer enters and leaves. They also keep every background state transparent,
''' the border width at zero and the border colour set to FlatAppearanceBorderColor. Unlike the
''' check box and combo box, its DefaultColor and FocusColor setters only store the value and do not
''' paint anything.
''' </summary>
Public Class ExCustomButton
    Inherits Button
    Implements CommonControl.IExControl
    Implements CommonControl.IExColor

    Sub New()
        InitializeComponent()
    End Sub

    '使用できる機能を制限(アクティブGotFocus)
    Protected Overrides ReadOnly Property ShowFocusCues() As Boolean
        Get
            ' Returning False stops the dotted focus rectangle from being drawn even when the
            ' button has keyboard focus.
            Dim ret As Boolean = False
            Return ret
        End Get
    End Property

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

    Private _defaultColor As Drawing.Color = Nothing
    <System.ComponentModel.Browsable(False)>
    Public Property DefaultColor() As Drawing.Color Implements IExColor.DefaultColor
        Get
            Return _defaultColor
        End Get
        Set(ByVal value As Drawing.Color)
            ' Only stored; this setter does not change BackColor, unlike the same property on the
            ' other controls.
            _defaultColor = value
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

#Region "拡張プロパティ(マウスポインタ OFF で表示する ImageList の画像名(xxxx.jpg))"
    ''' <summary>
    ''' Must name an image in the button's ImageList; it is shown when the pointer leaves a
    ''' flat-style button.
    ''' </summary>
    Private _imageOffKey As String = String.Empty
    <System.ComponentModel.Description("マウスポインタ OFF で表示する ImageList の画像名(xxxx.jpg)"), System.ComponentModel.Category("拡張"), System.ComponentModel.Browsable(True)>
    Public Property ImageOffKey() As String
        Get
            Return _imageOffKey
        End Get
        Set(ByVal Value As String)
            _imageOffKey = Value
        End Set
    End Property
#End Region

#Region "拡張プロパティ(マウスポインタ ON で表示する ImageList の画像名(xxxx.jpg))"
    ''' <summary>
    ''' Must name an image in the button's ImageList; it is shown when the pointer enters a
    ''' flat-style button.
    ''' </summary>
    Private _imageOnKey As String = String.Empty
    <System.ComponentModel.Description("マウスポインタ ON で表示する ImageList の画像名(xxxx.jpg)"), System.ComponentModel.Category("拡張"), System.ComponentModel.Browsable(True)>
    Public Property ImageOnKey() As String
        Get
            Return _imageOnKey
        End Get
        Set(ByVal Value As String)
            _imageOnKey = Value
        End Set
    End Property
#End Region

#Region "拡張プロパティ(フォーカス時に表示する枠線の色)"
    ''' <summary>
    ''' Parsed once from an HTML hex string when the button is created, and applied to
    ''' FlatAppearance on every mouse enter and leave.
    ''' </summary>
    Private _flatAppearanceBorderColor As Drawing.Color = Drawing.ColorTranslator.FromHtml("#BBD2F1")
    <System.ComponentModel.Description("フォーカス時に表示する枠線の色"), System.ComponentModel.Category("拡張"), System.ComponentModel.Browsable(True)>
    Public Property FlatAppearanceBorderColor() As Drawing.Color
        Get
            Return _flatAppearanceBorderColor
        End Get
        Set(ByVal Value As Drawing.Color)
            _flatAppearanceBorderColor = Value
        End Set
    End Property
#End Region

    Private Sub Button_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' The handler is wired to this button's own event, so sender is this instance. Nothing
        ' changes unless the style is Flat and an ImageList is assigned, so other buttons keep
        ' their normal look.
        Dim btn As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
        'フラットスタイルが対象であればイベント時に指定イメージを設定
        If btn.FlatStyle = FlatStyle.Flat AndAlso btn.ImageList IsNot Nothing Then
            btn.ImageKey = _imageOnKey
            ' The background, the pressed state and the hover state are all made transparent, so
            ' only the swapped image appears to change.
            btn.BackColor = Drawing.Color.Transparent
            btn.FlatStyle = FlatStyle.Flat
            btn.FlatAppearance.BorderSize = 0
            btn.FlatAppearance.BorderColor = _flatAppearanceBorderColor
            btn.FlatAppearance.MouseDownBackColor = Drawing.Color.Transparent
            btn.FlatAppearance.MouseOverBackColor = Drawing.Color.Transparent
        End If
        btn = Nothing
    End Sub

    Private Sub Button_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        'フラットスタイルが対象であればイベント時に指定イメージを設定
        Dim btn As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
        ' Same guard as on enter, so the off image is restored only on flat buttons that have an
        ' ImageList.
        If btn.FlatStyle = FlatStyle.Flat AndAlso btn.ImageList IsNot Nothing Then
            ' The leave handler applies the same flat settings as the enter handler and differs
            ' only in using the off image key.
            btn.ImageKey = _imageOffKey
            btn.BackColor = Drawing.Color.Transparent
            btn.FlatStyle = FlatStyle.Flat
            btn.FlatAppearance.BorderSize = 0
            btn.FlatAppearance.BorderColor = _flatAppearanceBorderColor
            btn.FlatAppearance.MouseDownBackColor = Drawing.Color.Transparent
            btn.FlatAppearance.MouseOverBackColor = Drawing.Color.Transparent
        End If
        btn = Nothing
    End Sub

End Class
