' Wraps the GcNumber numeric editor as an input field that shares the key, color, search and
' Enter-key contracts of the other Ex controls. The constructors remove designer-made display
' fields and side buttons and apply runtime defaults. InValue and SearchValue parse any object
' loosely into Value, and OutValue and IsEmpty read it back. When AutoColor is on, OnEnter and
' OnLeave swap the background between FocusColor and DefaultColor. OnKeyDown turns Enter, Down and
' Up into focus moves on the owning form, which is found on the first key press and then cached in
' _ownerForm.
Imports System.Drawing
Imports GrapeCity.Win.Editors

Public Class ExNumber
    Inherits GcNumber
    Implements IExControl, IExColor, IExSearch, IExKeyEvent

    '選択されたキー項目使用可否状態
    Private _isKey As Boolean = False
    ''' <summary>
    ''' Stored only for consumers of IExControl; nothing in this class reads these flags.
    ''' </summary>
    Private _isKeyEnabled As Boolean = True

    '自動色指定関連
    Private _autoColor As Boolean = True
    ''' <summary>
    ''' Both colors start as the default Color value until a caller assigns them through
    ''' DefaultColor and FocusColor; OnEnter and OnLeave apply them only while _autoColor is True.
    ''' </summary>
    Private _defaultColor As Color = New Color
    Private _focusColor As Color = New Color

    '自フォーム
    Dim _ownerForm As Form = Nothing

    Public Sub New()
        ' この呼び出しは、Windowsフォームデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.DisplayFields.Clear()
        Me.SideButtons.Clear()
        Me.initializeCollections()
    End Sub

    ''' <summary>
    ''' Used when the control is placed in a component container; it applies the collection defaults
    ''' but leaves display fields and side buttons as they are.
    ''' </summary>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
        'この呼び出しは、コンポーネントデザイナで必要です。
        InitializeComponent()

        Me.initializeCollections()
    End Sub

    'Collectionの要素をデフォルトに設定
    Private Sub initializeCollections()

        ' In design mode no defaults are applied and no validator is created, so
        ' GetNumberValidator returns Nothing for a designer instance.
        If Me.DesignMode Then Exit Sub

        DropDown.AllowDrop = False
        Fields.IntegerPart.MinDigits = 1
        Me.HighlightText = True

        'ポップアップを表示しない
        Me.PopUpCalculator.AllowPopUp = False

        'バリデータをインスタンス化
        _numberValidator = New GcNumberValidator
    End Sub

    '従来機能（必須チェック、数値変換、数値チェック、桁チェック、範囲チェック）は
    'ExTextBoxに移植されます。
    Private _numberValidator As GcNumberValidator

    ''' <summary>
    ''' TextBoxにGcNumberの機能を組み込む場合はこの関数を使わずに、TextBox.Fields.IntegerPart.xxx、TextBox.Fields.DecimalPart.xxxを利用する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shadows ReadOnly Property Fields() As GrapeCity.Win.Editors.Fields.NumberFields
        Get
            ' Shadows re-exposes the base collection unchanged so that it can be paired with a
            ' ShouldSerialize function.
            Return MyBase.Fields
        End Get
    End Property
    Private Function ShouldSerializeFieilds() As Boolean
        Return False
    End Function

    Public Shadows ReadOnly Property DisplayFields() As GrapeCity.Win.Editors.Fields.NumberDisplayFieldCollection
        Get
            Return MyBase.DisplayFields
        End Get
    End Property
    ''' <summary>
    ''' Under the designer's ShouldSerialize naming convention, returning False keeps DisplayFields
    ''' out of generated code, so the collection cleared in the constructor is not refilled.
    ''' </summary>
    Private Function ShouldSerializeDisplayFields() As Boolean
        Return False
    End Function

    Public Shadows ReadOnly Property SideButtons() As GrapeCity.Win.Editors.SideButtonCollection
        Get
            Return MyBase.SideButtons
        End Get
    End Property
    ''' <summary>
    ''' Same convention as above, keeping SideButtons out of generated designer code.
    ''' </summary>
    Private Function ShouldSerializeSideButtons() As Boolean
        Return False
    End Function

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
            ' Painting on assignment shows the default color at once, before the control has ever
            ' received or lost focus.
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
            ' Stored only; it takes effect at the next OnEnter.
            _focusColor = value
        End Set
    End Property

    '値を設定する
    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property InValue() As Object
        Set(ByVal value As Object)
            Dim valnum As Decimal = 0D
            ' Convert.ToString turns Nothing into an empty string, so Nothing, blank text or text
            ' such as "abc" fails TryParse and sets Value to 0 instead of throwing; "12.5" sets
            ' 12.5.
            If Decimal.TryParse(Convert.ToString(value), valnum) Then
                MyBase.Value = valnum
            Else
                MyBase.Value = 0
            End If
        End Set
    End Property

    '設定値を返す
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property OutValue() As String
        Get
            ' Returns the formatted display text rather than Value, so the result follows the
            ' control's display format.
            Return MyBase.Text
        End Get
    End Property

    '空チェック
    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            ' An entered 0 is reported as empty, the same as no input.
            Return (Me.Value = 0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property SearchValue() As Object Implements IExSearch.SearchValue
        Set(ByVal value As Object)
            Dim valnum As Decimal = 0D
            ' Parses the same way as InValue, so a search value of Nothing or non-numeric text
            ' also sets 0.
            If Decimal.TryParse(Convert.ToString(value), valnum) Then
                MyBase.Value = valnum
            Else
                MyBase.Value = 0
            End If
        End Set
    End Property

    'フォーカスを取得時に背景色を設定する
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        ' BackColor changes before MyBase.OnEnter runs, so Enter handlers on the form already see
        ' the focus color.
        If _autoColor Then MyBase.BackColor = _focusColor
        MyBase.OnEnter(e)
    End Sub

    'フォーカスを失った時、背景色を設定する
    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If _autoColor Then MyBase.BackColor = _defaultColor
        MyBase.OnLeave(e)
    End Sub

    'キーを押下した時、フォーカスを制御する
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        'Enterキーの場合
        If e.KeyCode = Keys.Enter Then
            ' Each key press gets a new argument object, so an EnterKeyDown handler can set
            ' MoveCancel to keep focus here; the flag is read as soon as the event returns.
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

                ' Starting from the form's ActiveControl, with tab-stop-only, nested and wrap set,
                ' walks the tab order and wraps from the last control to the first.
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, moveForward, True, True, True)
            End If
        End If

        '↓キーの場合
        If e.KeyCode = Keys.Down Then
            ' Down and Up do not raise EnterKeyDown, so no handler can set MoveCancel for these
            ' moves.
            Dim exKeyArgs As New CustomKeyEventArgs

            If exKeyArgs.MoveCancel = False Then
                Dim moveForward As Boolean

                '本コントロールを束ねるフォームを取得しておく
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                moveForward = True

                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, moveForward, True, True, True)
            End If
        End If

        '↑キーの場合
        If e.KeyCode = Keys.Up Then
            Dim exKeyArgs As New CustomKeyEventArgs

            If exKeyArgs.MoveCancel = False Then
                Dim moveForward As Boolean

                '本コントロールを束ねるフォームを取得しておく
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                moveForward = False

                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, moveForward, True, True, True)
            End If
        End If

        ' The base handler runs after any focus move, so GcNumber still processes the key.
        MyBase.OnKeyDown(e)
    End Sub

    ''' <summary>
    ''' Protected Friend lets code in the same assembly and subclasses reach the validator created
    ''' in initializeCollections.
    ''' </summary>
    Protected Friend Function GetNumberValidator() As GcNumberValidator
        Return _numberValidator
    End Function

End Class
