' Extends a text box with the shared key, color and search settings, zero padding of numeric text
' and form-level keyboard navigation. Format.SetTextFormat sets the IsRemoveStr and
' IsZeroSupplement flags, and OnLeave applies them: the default color returns, listed symbols are
' stripped and numeric text is left-padded with zeros to MaxLength. InValue and OutValue apply the
' same padding when the value is written or read. OnKeyDown turns Enter, Up and Down into moves to
' the next or previous control of the owning form, raising EnterKeyDown first so a handler can
' cancel the Enter move.
Option Explicit On
Option Strict On

<System.ComponentModel.LicenseProvider(GetType(System.ComponentModel.LicenseProvider))> _
Partial Public Class ExText
    Implements IExControl
    Implements IExColor
    Implements IExSearch
    Implements IExKeyEvent

#Region "フィールド"

    Private _isKey As Boolean = False
    Private _isKeyEnabled As Boolean = True
    Private _autoColor As Boolean = True
    Private _defaultColor As Color = New Color
    Private _focusColor As Color = New Color

    ''' <summary>
    ''' When True, text that parses as a Decimal is padded with leading zeros to MaxLength on leave,
    ''' in InValue and in OutValue.
    ''' </summary>
    Private _isZeroSupplement As Boolean = False
    ''' <summary>
    ''' Looked up on the first Enter, Up or Down move and reused for every later move.
    ''' </summary>
    Private _ownerForm As Form = Nothing
    ''' <summary>
    ''' Set through the write-only IsRemoveStr property; when True, OnLeave removes the characters
    ''' it lists.
    ''' </summary>
    Private _isRemoveStr As Boolean = False

#End Region

#Region "コンストラクタ"

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        Me.DropDown.AllowDrop = False
    End Sub

#End Region

#Region "イベント定義"

    <System.ComponentModel.Category("拡張"), _
     System.ComponentModel.Description("Enterキー押下時に発生します。")> _
    Public Event EnterKeyDown As IExKeyEvent.EnterKeyDownEventHandler Implements IExKeyEvent.EnterKeyDown

#End Region

#Region "プロパティ"

    <System.ComponentModel.Category("拡張"), _
     System.ComponentModel.Description("キー項目")> _
    Public Property IsKey() As Boolean Implements IExControl.IsKey
        Set(ByVal Value As Boolean)
            _isKey = Value
        End Set
        Get
            Return _isKey
        End Get
    End Property

    <System.ComponentModel.Category("拡張"), _
     System.ComponentModel.Description("キー項目使用可否")> _
    Public Property IsKeyEnabled() As Boolean Implements IExControl.IsKeyEnabled
        Set(ByVal Value As Boolean)
            _isKeyEnabled = Value
        End Set
        Get
            Return _isKeyEnabled
        End Get
    End Property

    <System.ComponentModel.Category("拡張")> _
    <System.ComponentModel.Description("共通色使用可否")> _
    Public Property AutoColor() As Boolean Implements IExColor.AutoColor
        Set(ByVal value As Boolean)
            _autoColor = value
        End Set
        Get
            Return _autoColor
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property DefaultColor() As Color Implements IExColor.DefaultColor
        Set(ByVal value As Color)
            _defaultColor = value
            ' Applied at once, and restored by OnLeave whenever AutoColor is True.
            Me.BackColor = value
        End Set
        Get
            Return _defaultColor
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property FocusColor() As Color Implements IExColor.FocusColor
        Set(ByVal Value As Color)
            _focusColor = Value
        End Set
        Get
            Return _focusColor
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public Property IsZeroSupplement() As Boolean
        Set(ByVal value As Boolean)
            _isZeroSupplement = value
        End Set
        Get
            Return _isZeroSupplement
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property InValue() As Object
        Set(ByVal value As Object)
            ' value must not be Nothing, since ToString is called on it. Padding needs the text to
            ' parse as a Decimal: with MaxLength 5, 42 becomes 00042, while abc or an empty string
            ' stays as it is, and text already MaxLength long is unchanged.
            Me.Text = value.ToString()
            If _isZeroSupplement Then
                Dim numVal As Decimal = 0
                If Decimal.TryParse(Me.Text, numVal) Then
                    Me.Text = Me.Text.PadLeft(Me.MaxLength, "0"c)
                End If
            End If
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property OutValue() As String
        Get
            If _isZeroSupplement Then
                Dim numVal As Decimal = 0
                If Decimal.TryParse(Me.Text, numVal) Then
                    ' Reading the value also writes the padded text back into Text, so the box
                    ' shows the padded form after OutValue is read.
                    Me.Text = Me.Text.PadLeft(Me.MaxLength, "0"c)
                End If
            End If
            Return Me.Text
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Return (Me.TextLength = 0)
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public ReadOnly Property IsZeroEmpty() As Boolean
        Get
            If Me.TextLength = 0 Then
                Return True
            Else
                ' Numeric text equal to zero also counts as empty: 0, 000 and 0.00 give True, abc
                ' gives False.
                If IsNumeric(Me.Text) AndAlso CType(Me.Text, Decimal) = 0 Then
                    Return True
                End If
            End If
            Return False
        End Get
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property SearchValue() As Object Implements IExSearch.SearchValue
        Set(ByVal value As Object)
            ' The text is set as given, with none of the padding InValue applies.
            Me.Text = value.ToString()
        End Set
    End Property

    <System.ComponentModel.Browsable(False)> _
    Public WriteOnly Property IsRemoveStr() As Boolean
        Set(ByVal value As Boolean)
            _isRemoveStr = value
        End Set
    End Property

#End Region

#Region "イベント"

    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)

        If _autoColor Then
            ' OnLeave later puts DefaultColor back, not whatever color the box had before entry.
            Me.BackColor = _focusColor
        End If
        MyBase.OnEnter(e)

    End Sub

    Protected Overrides Sub OnLeave(ByVal e As System.EventArgs)
        If _autoColor Then
            Me.BackColor = _defaultColor
        End If

        ' Stripping runs before padding, so the padded length counts only the remaining
        ' characters: with MaxLength 6, 1,234 becomes 1234 and then 001234; a period is removed
        ' too, so 12.5 becomes 125.
        If _isRemoveStr Then
            Me.Text = Me.Text.Replace("\", String.Empty)
            Me.Text = Me.Text.Replace(",", String.Empty)
            Me.Text = Me.Text.Replace(".", String.Empty)
            Me.Text = Me.Text.Replace("$", String.Empty)
            Me.Text = Me.Text.Replace("+", String.Empty)
            Me.Text = Me.Text.Replace("%", String.Empty)
        End If

        If _isZeroSupplement Then
            Dim numVal As Decimal = 0
            If Decimal.TryParse(Me.Text, numVal) Then
                Me.Text = Me.Text.PadLeft(Me.MaxLength, "0"c)
            End If
        End If

        '※Leaveイベントで指定すると別のコントロールをダブルクリック等した場合Exceptionが発生する可能性あり。
        Try
            MyBase.OnLeave(e)
        Catch ex As System.Exception
        End Try

    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.Enter Then
            ' Each Enter gets a fresh argument object; a handler that sets MoveCancel to True
            ' keeps focus in this box.
            Dim e2 As New CustomKeyEventArgs
            RaiseEvent EnterKeyDown(e2)

            ' Multiline boxes keep Enter for their own text and do not move focus here.
            If Me.Multiline = False AndAlso e2.MoveCancel = False Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                ' Only Shift by itself moves backward; plain Enter and Ctrl+Shift+Enter both move
                ' forward. The move stops only at tab stops, includes nested controls and wraps
                ' from the last control to the first.
                Dim forward As Boolean = CBool(e.Modifiers <> Keys.Shift)
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, forward, True, True, True)
            End If
        End If


        If e.KeyCode = Keys.Down Then
            Dim e2 As New CustomKeyEventArgs
            ' Down moves forward and Up moves back the same way as Enter, but without raising
            ' EnterKeyDown, so no handler can cancel these moves.
            If Me.Multiline = False AndAlso e2.MoveCancel = False Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                Dim forward As Boolean = True
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, forward, True, True, True)
            End If
        End If


        If e.KeyCode = Keys.Up Then
            Dim e2 As New CustomKeyEventArgs
            If Me.Multiline = False AndAlso e2.MoveCancel = False Then
                If _ownerForm Is Nothing Then
                    _ownerForm = ComFunction.GetOwnerForm(Me.Parent)
                End If

                Dim forward As Boolean = False
                _ownerForm.SelectNextControl(_ownerForm.ActiveControl, forward, True, True, True)
            End If
        End If

        If e.KeyCode = Keys.Space Then
            ' Format 9 is the string SetTextFormat uses for HankakuSuchi; Space there clears both
            ' the text and Tag, and because an empty string fails Decimal parsing, InValue adds no
            ' zero padding.
            If Me.Format = "9" Then
                Me.InValue = String.Empty
                Me.Tag = String.Empty
            End If

        End If

        ' The base handler still receives every key, including those that have already moved
        ' focus.
        MyBase.OnKeyDown(e)
    End Sub

#End Region

End Class
