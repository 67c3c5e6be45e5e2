' Stand-in for GrapeCity InputMan's GcNumber, written for this project from its callers:
' a TextBox whose text is the Value written with the digits of Fields.

Imports System.Globalization

''' <summary>
''' Number box. Value is read from the typed text (empty text is Nothing, text that is no number
''' keeps the last value) and rounded to Fields.DecimalPart.MaxDigits. On leaving, a typed value
''' with more integer digits than Fields.IntegerPart.MaxDigits, or outside a validator range, is
''' refused: the value from before the typing comes back. The text then shows the value with at
''' least Fields.IntegerPart.MinDigits integer and Fields.DecimalPart.MinDigits decimal digits.
''' </summary>
Public Class GcNumber
    Inherits TextBox
    Implements System.ComponentModel.ISupportInitialize

    Private _value As Decimal?
    Private _valueOnEnter As Decimal?
    Private _showing As Boolean
    Private ReadOnly _fields As Fields.NumberFields
    Private ReadOnly _displayFields As New Fields.NumberDisplayFieldCollection
    Private ReadOnly _sideButtons As New SideButtonCollection
    Private ReadOnly _dropDown As New DropDown
    Private ReadOnly _spin As New Spin
    Private ReadOnly _popUpCalculator As New PopUpCalculator

    ''' <summary>
    ''' Items and actions that a GcNumberValidator gives this box.
    ''' </summary>
    Friend ReadOnly ValidateItems As New List(Of Object)
    Friend ReadOnly ValidateActions As New List(Of ValidateAction)

    Public Sub New()
        MyBase.New()
        _fields = New Fields.NumberFields(Me)
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        Me.New()
        container.Add(Me)
    End Sub

    Public Property Value() As Decimal?
        Get
            Return _value
        End Get
        Set(ByVal value As Decimal?)
            _value = Rounded(value)
            ShowValue()
        End Set
    End Property

    Public ReadOnly Property Fields() As Fields.NumberFields
        Get
            Return _fields
        End Get
    End Property

    Public ReadOnly Property DisplayFields() As Fields.NumberDisplayFieldCollection
        Get
            Return _displayFields
        End Get
    End Property

    Public ReadOnly Property SideButtons() As SideButtonCollection
        Get
            Return _sideButtons
        End Get
    End Property

    Public ReadOnly Property DropDown() As DropDown
        Get
            Return _dropDown
        End Get
    End Property

    Public ReadOnly Property Spin() As Spin
        Get
            Return _spin
        End Get
    End Property

    Public ReadOnly Property PopUpCalculator() As PopUpCalculator
        Get
            Return _popUpCalculator
        End Get
    End Property

    Public Property HighlightText() As Boolean

    Friend Sub FieldsChanged()
        If _fields IsNot Nothing Then Me.Value = _value
    End Sub

    Private Function Rounded(ByVal value As Decimal?) As Decimal?
        If Not value.HasValue OrElse _fields Is Nothing Then Return value
        Return Math.Round(value.Value, Math.Max(0, _fields.DecimalPart.MaxDigits), MidpointRounding.AwayFromZero)
    End Function

    Private Sub ShowValue()
        _showing = True
        If _value.HasValue Then
            Dim decimals As String = New String("0"c, _fields.DecimalPart.MinDigits) _
                & New String("#"c, Math.Max(0, _fields.DecimalPart.MaxDigits - _fields.DecimalPart.MinDigits))
            Dim pattern As String = If(_fields.IntegerPart.MinDigits > 0, New String("0"c, _fields.IntegerPart.MinDigits), "#")
            If decimals.Length > 0 Then pattern &= "." & decimals
            Me.Text = _value.Value.ToString(pattern, CultureInfo.CurrentCulture)
        Else
            Me.Text = String.Empty
        End If
        _showing = False
    End Sub

    Private Function Accepted(ByVal value As Decimal?) As Boolean
        If Not value.HasValue Then Return True
        If Decimal.Truncate(Math.Abs(value.Value)).ToString(CultureInfo.InvariantCulture).Length > _fields.IntegerPart.MaxDigits Then
            Return False
        End If
        For Each range As GcNumberValidator.InvalidRange In ValidateItems.OfType(Of GcNumberValidator.InvalidRange)()
            If value.Value < range.MinValue OrElse value.Value > range.MaxValue Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Lets through digits, the sign, the decimal separator and control keys.
    ''' </summary>
    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        Dim numberFormat As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
        If Not (Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) _
                OrElse numberFormat.NegativeSign.IndexOf(e.KeyChar) >= 0 _
                OrElse numberFormat.NumberDecimalSeparator.IndexOf(e.KeyChar) >= 0) Then
            e.Handled = True
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If Not _showing Then
            Dim typed As Decimal
            If Me.Text.Trim().Length = 0 Then
                _value = Nothing
            ElseIf Decimal.TryParse(Me.Text, NumberStyles.Number, CultureInfo.CurrentCulture, typed) Then
                _value = Rounded(typed)
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        _valueOnEnter = _value
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        If Not Accepted(_value) Then _value = _valueOnEnter
        ShowValue()
        MyBase.OnLeave(e)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

End Class
