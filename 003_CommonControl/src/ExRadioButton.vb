' A radio button that carries a string Value for ExPanel to read and shares the key, color and
' Enter-key contracts of the other Ex controls. Pressing Enter raises EnterKeyDown. Unless a
' handler sets MoveCancel, focus then moves to the next control on the owning form, or to the
' previous one with Shift held. The form is looked up once and cached. Only setting DefaultColor
' paints the control; there are no focus handlers here, so FocusColor and AutoColor are stored but
' not applied.
Imports System.Windows.Forms
Imports System.Drawing
Public Class ExRadioButton
    Inherits RadioButton
    Implements IExControl, IExColor, IExKeyEvent

    '選択されたキー項目使用可否状態
    Private _isKey As Boolean = False
    ''' <summary>
    ''' Stored only for IExControl consumers; this class does not read these flags.
    ''' </summary>
    Private _isKeyEnabled As Boolean = True

    '自動色指定関連
    Private _autoColor As Boolean = True
    ''' <summary>
    ''' Both start as the default Color value; DefaultColor paints when assigned, and FocusColor is
    ''' only kept for callers.
    ''' </summary>
    Private _defaultColor As Color = New Color
    Private _focusColor As Color = New Color

    '自フォーム
    Private _ownerForm As Form = Nothing

    'チェック時返す値
    Private _value As String = String.Empty

    'コンストラクタ
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    'Enterキー押下時イベント 
    <System.ComponentModel.CategoryAttribute("拡張"), System.ComponentModel.DescriptionAttribute("Enterキー押下時に発生します。")> _
        Public Event EnterKeyDown(ByVal e As CustomKeyEventArgs) Implements IExKeyEvent.EnterKeyDown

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
            ' Painting on assignment shows the color at once, because nothing else in this class
            ' sets BackColor.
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
            ' Stored only; no handler in this class applies it.
            _focusColor = value
        End Set
    End Property

    '設定値を返す
    <System.ComponentModel.CategoryAttribute("拡張"), System.ComponentModel.DescriptionAttribute("選択時にExPanelやExGroupBoxのOutValueの返す値をセットしてください")> _
    Public Property Value() As String
        Get
            Return _value
        End Get
        Set(ByVal value As String)
            ' Compared by ExPanel.InValue against the string form of the value passed in, so it
            ' must match exactly, including case.
            _value = value
        End Set
    End Property

    'キーを押下した時、フォーカスを制御する
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        'Enterキーの場合
        If e.KeyCode = Keys.Enter Then
            ' Each Enter press gets a new argument object, so a handler that sets MoveCancel keeps
            ' focus on this button for that press only.
            Dim exKeyArgs As New CustomKeyEventArgs

            'EnterKeyDown処理がある場合
            RaiseEvent EnterKeyDown(exKeyArgs)

            If exKeyArgs.MoveCancel = False Then
                Dim moveForward As Boolean

                '本コントロールを束ねるフォームを取得しておく
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                'SHIFTキーが押されている場合
                If e.Modifiers = Keys.Shift Then
                    moveForward = False
                Else
                    moveForward = True
                End If

                ' Starts from the form's ActiveControl and follows tab stops through nested
                ' containers, wrapping at the end of the order.
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, moveForward, True, True, True)
            End If
        End If

        ' The base handler runs after any focus move, so RadioButton still receives the key.
        MyBase.OnKeyDown(e)
    End Sub
End Class
