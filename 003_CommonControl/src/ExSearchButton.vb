' A button whose image changes with mouse hover. When an ImageList is assigned, entering the
' button shows the ImageOnKey image and leaving it shows the ImageOffKey image. Each change also
' forces a flat, borderless, transparent style. The button implements the shared key and color
' contracts, storing their values for callers, and hides the keyboard focus rectangle.
Imports System.Windows.Forms
Imports System.Drawing

Public Class ExSearchButton
    Inherits Button
    Implements IExControl, IExColor

    '選択されたキー項目使用可否状態
    Private _isKey As Boolean = False
    ''' <summary>
    ''' Stored only for IExControl consumers; this class does not read these flags.
    ''' </summary>
    Private _isKeyEnabled As Boolean = True

    '自動色指定関連
    Private _autoColor As Boolean = True
    ''' <summary>
    ''' DefaultColor paints when assigned, but when an ImageList is set the hover handlers later
    ''' reset BackColor to Transparent; FocusColor and AutoColor are only stored.
    ''' </summary>
    Private _defaultColor As Color = New Color
    Private _focusColor As Color = New Color

    '画像関連
    Private _imageOnKey As String = String.Empty     'マウス ON 時のイメージキー
    ''' <summary>
    ''' Each hover handler assigns its key without a check, so a key left empty sets ImageKey to an
    ''' empty string on that transition.
    ''' </summary>
    Private _imageOffKey As String = String.Empty    'マウス OFF 時のイメージキー

    'フォーカス枠線の色
    Private _flatAppearanceBorderColor As Color = System.Drawing.ColorTranslator.FromHtml("#BBD2F1")

    'コンストラクタ
    Public Sub New()
        ' この呼び出しは、Windowsフォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    Protected Overrides ReadOnly Property ShowFocusCues As Boolean
        Get
            ' Returning False suppresses the focus rectangle even when the button is reached with
            ' the keyboard.
            ShowFocusCues = False
        End Get
    End Property

    'マウスポインターが範囲内に入ったとき
    Private Sub Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' Without an ImageList the handler does nothing, so a plain button keeps its designer
        ' styling.
        If CType(sender, Button).ImageList IsNot Nothing Then
            ' The handler listens only to Me.MouseEnter, so sender is this control.
            With CType(sender, Button)
                .ImageKey = _imageOnKey
                .BackColor = Color.Transparent
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.BorderSize = 0
                .FlatAppearance.BorderColor = _flatAppearanceBorderColor
                ' Transparent mouse-down and mouse-over colors stop the flat style from tinting
                ' the button, so only the image swap shows the hover.
                .FlatAppearance.MouseDownBackColor = Color.Transparent
                .FlatAppearance.MouseOverBackColor = Color.Transparent
            End With
        End If
    End Sub

    'マウスポインターが範囲内から出たとき
    Private Sub Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        ' Mirrors MouseEnter with the off image; the style settings are repeated so the look is
        ' the same whichever event fires first.
        If CType(sender, Button).ImageList IsNot Nothing Then
            With CType(sender, Button)
                .ImageKey = _imageOffKey
                .BackColor = Color.Transparent
                .FlatStyle = FlatStyle.Flat
                .FlatAppearance.BorderSize = 0
                .FlatAppearance.BorderColor = _flatAppearanceBorderColor
                .FlatAppearance.MouseDownBackColor = Color.Transparent
                .FlatAppearance.MouseOverBackColor = Color.Transparent
            End With
        End If
    End Sub

    'キー項目指定
    <System.ComponentModel.CategoryAttribute("拡張"), System.ComponentModel.DescriptionAttribute("キー項目")> _
    Public Property IsKey() As Boolean Implements IExControl.IsKey
        Get
            Return _isKey
        End Get
        Set(ByVal value As Boolean)
            _isKey = value
        End Set
    End Property

    'キー項目使用可否
    <System.ComponentModel.CategoryAttribute("拡張"), System.ComponentModel.DescriptionAttribute("キー項目使用可否")> _
    Public Property IsKeyEnabled() As Boolean Implements IExControl.IsKeyEnabled
        Get
            Return _isKeyEnabled
        End Get
        Set(ByVal value As Boolean)
            _isKeyEnabled = value
        End Set
    End Property

    '共通色使用可否
    <System.ComponentModel.CategoryAttribute("拡張"), System.ComponentModel.DescriptionAttribute("共通色使用可否")> _
    Public Property AutoColor() As Boolean Implements IExColor.AutoColor
        Get
            Return _autoColor
        End Get
        Set(ByVal value As Boolean)
            _autoColor = value
        End Set
    End Property

    'デフォルト色
    <System.ComponentModel.Browsable(False)> _
    Public Property DefaultColor() As System.Drawing.Color Implements IExColor.DefaultColor
        Get
            Return _defaultColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _defaultColor = value
            ' Paints at once, but if an ImageList is set, the next hover change replaces this with
            ' Transparent.
            MyBase.BackColor = value
        End Set
    End Property

    'フォーカス時色
    <System.ComponentModel.Browsable(False)> _
    Public Property FocusColor() As System.Drawing.Color Implements IExColor.FocusColor
        Get
            Return _focusColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' Stored only; this class has no focus handler that applies it.
            _focusColor = value
        End Set
    End Property

    '非選択時のコントロールイメージ設定
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.CategoryAttribute("拡張")> _
    <System.ComponentModel.DescriptionAttribute("マウスポインタ OFF で表示する ImageList の画像名(xxxx.jpg)")> _
    Public Property ImageOffKey() As String
        Get
            Return _imageOffKey
        End Get
        Set(ByVal value As String)
            ' Used by Button_MouseLeave; it must name an image in the assigned ImageList to show
            ' anything.
            _imageOffKey = value
        End Set
    End Property

    '選択時のコントロールイメージ設定
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.CategoryAttribute("拡張")> _
<System.ComponentModel.DescriptionAttribute("マウスポインタ ON で表示する ImageList の画像名(xxxx.jpg)")> _
    Public Property ImageOnKey() As String
        Get
            Return _imageOnKey
        End Get
        Set(ByVal value As String)
            ' Used by Button_MouseEnter; it must name an image in the assigned ImageList to show
            ' anything.
            _imageOnKey = value
        End Set
    End Property

    'フォーカス時の枠線の色
    <System.ComponentModel.Browsable(True)> _
    <System.ComponentModel.CategoryAttribute("拡張")> _
    <System.ComponentModel.DescriptionAttribute("フォーカス時に表示する枠線の色")> _
    Public Property FlatAppearanceBorderColor() As Color
        Get
            Return _flatAppearanceBorderColor
        End Get
        Set(ByVal value As Color)
            ' Stored only; Button_MouseEnter and Button_MouseLeave copy it to the flat border.
            _flatAppearanceBorderColor = value
        End Set
    End Property

End Class
