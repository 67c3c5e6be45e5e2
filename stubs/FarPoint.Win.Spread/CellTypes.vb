' Stand-in for FarPoint Spread for Windows Forms, written for this project from its callers:
' the cell types. Each one turns a cell's Value into its Text and typed text back into a Value.

Imports System.Globalization

Namespace Global.FarPoint.Win.Spread.CellType

    Public Enum CharacterSet
        AllIme
        AllInput
        ChineseBig5
        DBCS
        DBCSFixed
        DBCSNative
        DoubleByte
        FullWidth
        Kana
        KS16_2WayNoHalfKanaCol
        KS2001
        UserDefined
    End Enum

    Public Enum DateTimeFormat
        UserDefined
        LongDate
    End Enum

    ''' <summary>A combo cell's Value is the ItemData entry of the chosen item.</summary>
    Public Enum EditorValue
        ItemData
    End Enum

    ''' <summary>
    ''' Common base of the cell types: what a cell shows for a value, what it stores for typed text,
    ''' and which grid cell edits it.
    ''' </summary>
    Public MustInherit Class CellTypeBase

        ''' <summary>The value as it is stored when code assigns it.</summary>
        Friend Overridable Function Normalize(value As Object) As Object
            Return value
        End Function

        ''' <summary>The cell's Text for a value.</summary>
        Friend Overridable Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The value for a text; False when the text is not a value of this type.</summary>
        Friend Overridable Function TryParse(text As String, ByRef value As Object) As Boolean
            value = text
            Return True
        End Function

        Friend Overridable ReadOnly Property IsReadOnly As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overridable Function CreateGridCell() As DataGridViewCell
            Return New DataGridViewTextBoxCell()
        End Function

        ''' <summary>What the grid cell holds for a value.</summary>
        Friend Overridable Function ToGrid(value As Object) As Object
            Return Format(value)
        End Function

        ''' <summary>The value for what the user left in the grid cell.</summary>
        Friend Overridable Function FromGrid(gridValue As Object, ByRef value As Object) As Boolean
            Return TryParse(If(gridValue Is Nothing, "", gridValue.ToString()), value)
        End Function

    End Class

    Public MustInherit Class EditBaseCellType
        Inherits CellTypeBase

        Public Property BackgroundImage As FarPoint.Win.Picture
    End Class

    Public Class TextCellType
        Inherits EditBaseCellType

        ''' <summary>Most characters the user can type; 0 for no limit.</summary>
        Public Property MaxLength As Integer
        Public Property CharacterSet As CharacterSet
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        ''' <summary>A static cell shows its text and cannot be edited.</summary>
        Public Property [Static] As Boolean
        ''' <summary>Shown in place of each character when not Nothing.</summary>
        Public Property PasswordChar As Char
        Public Property AcceptsArrowKeys As FarPoint.Win.SuperEdit.AcceptsArrowKeys

        Friend Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return [Static]
            End Get
        End Property
    End Class

    Public Class MaskCellType
        Inherits EditBaseCellType

        Public Property Mask As String
    End Class

    ''' <summary>Shared number handling of the number and currency cell types.</summary>
    Friend Module NumberText

        Friend Function ToDecimal(value As Object, ByRef result As Decimal) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse TypeOf value Is Boolean Then Return False
            If TypeOf value Is String Then
                Return Decimal.TryParse(CStr(value), NumberStyles.Number Or NumberStyles.AllowCurrencySymbol, CultureInfo.CurrentCulture, result)
            End If
            Try
                result = Convert.ToDecimal(value, CultureInfo.CurrentCulture)
                Return True
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is FormatException
                Return False
            End Try
        End Function

        ''' <summary>Numbers are kept as Decimal; an empty text clears the cell.</summary>
        Friend Function Normalize(value As Object) As Object
            If TypeOf value Is String AndAlso CStr(value).Trim().Length = 0 Then Return Nothing
            Dim d As Decimal
            If ToDecimal(value, d) Then Return d
            Return value
        End Function

        Friend Function Format(value As Object, places As Integer, fixedPoint As Boolean, showSeparator As Boolean,
                               separator As String, decimalSeparator As String, symbol As String) As String
            Dim d As Decimal
            If Not ToDecimal(value, d) Then
                If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
                Return value.ToString()
            End If
            Dim nfi As NumberFormatInfo = NumberFormat(separator, decimalSeparator)
            Dim pattern As String = If(showSeparator, "#,##0", "0")
            If places > 0 Then pattern &= "." & New String(If(fixedPoint, "0"c, "#"c), places)
            Dim rounded As Decimal = Decimal.Round(d, Math.Max(0, Math.Min(28, places)), MidpointRounding.AwayFromZero)
            Return If(rounded < 0, "-", "") & symbol & Math.Abs(rounded).ToString(pattern, nfi)
        End Function

        Friend Function TryParse(text As String, places As Integer, minimum As Decimal, maximum As Decimal,
                                 separator As String, decimalSeparator As String, symbol As String, ByRef value As Object) As Boolean
            Dim t As String = text.Trim()
            If symbol.Length > 0 Then t = t.Replace(symbol, "")
            If t.Length = 0 Then
                value = Nothing
                Return True
            End If
            Dim d As Decimal
            If Not Decimal.TryParse(t, NumberStyles.Number, NumberFormat(separator, decimalSeparator), d) Then Return False
            d = Decimal.Round(d, Math.Max(0, Math.Min(28, places)), MidpointRounding.AwayFromZero)
            If d < minimum OrElse d > maximum Then Return False
            value = d
            Return True
        End Function

        Friend Function ToBound(limit As Double) As Decimal
            If limit >= CDbl(Decimal.MaxValue) Then Return Decimal.MaxValue
            If limit <= CDbl(Decimal.MinValue) Then Return Decimal.MinValue
            Return CDec(limit)
        End Function

        Private Function NumberFormat(separator As String, decimalSeparator As String) As NumberFormatInfo
            Dim nfi As NumberFormatInfo = CType(CultureInfo.CurrentCulture.NumberFormat.Clone(), NumberFormatInfo)
            If Not String.IsNullOrEmpty(separator) Then nfi.NumberGroupSeparator = separator
            If Not String.IsNullOrEmpty(decimalSeparator) Then nfi.NumberDecimalSeparator = decimalSeparator
            Return nfi
        End Function

    End Module

    Public Class NumberCellType
        Inherits EditBaseCellType

        Public Property DecimalPlaces As Integer = 2
        Public Property MinimumValue As Double = Double.MinValue
        Public Property MaximumValue As Double = Double.MaxValue
        Public Property ShowSeparator As Boolean
        Public Property Separator As String
        Public Property DecimalSeparator As String
        ''' <summary>True: always DecimalPlaces digits after the point; False: no trailing zeros.</summary>
        Public Property FixedPoint As Boolean = True
        Public Property NegativeRed As Boolean
        Public Property AcceptsArrowKeys As FarPoint.Win.SuperEdit.AcceptsArrowKeys

        Friend Overrides Function Normalize(value As Object) As Object
            Return NumberText.Normalize(value)
        End Function

        Friend Overrides Function Format(value As Object) As String
            Return NumberText.Format(value, DecimalPlaces, FixedPoint, ShowSeparator, Separator, DecimalSeparator, "")
        End Function

        Friend Overrides Function TryParse(text As String, ByRef value As Object) As Boolean
            Return NumberText.TryParse(text, DecimalPlaces, NumberText.ToBound(MinimumValue), NumberText.ToBound(MaximumValue),
                                       Separator, DecimalSeparator, "", value)
        End Function
    End Class

    Public Class CurrencyCellType
        Inherits EditBaseCellType

        Public Property DecimalPlaces As Integer = 2
        Public Property MinimumValue As Decimal = Decimal.MinValue
        Public Property MaximumValue As Decimal = Decimal.MaxValue
        Public Property ShowCurrencySymbol As Boolean
        Public Property ShowSeparator As Boolean
        Public Property Separator As String
        Public Property DecimalSeparator As String
        Public Property NegativeRed As Boolean
        Public Property [ReadOnly] As Boolean

        Private ReadOnly Property Symbol As String
            Get
                Return If(ShowCurrencySymbol, CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "")
            End Get
        End Property

        Friend Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return [ReadOnly]
            End Get
        End Property

        Friend Overrides Function Normalize(value As Object) As Object
            Return NumberText.Normalize(value)
        End Function

        Friend Overrides Function Format(value As Object) As String
            Return NumberText.Format(value, DecimalPlaces, True, ShowSeparator, Separator, DecimalSeparator, Symbol)
        End Function

        Friend Overrides Function TryParse(text As String, ByRef value As Object) As Boolean
            Return NumberText.TryParse(text, DecimalPlaces, MinimumValue, MaximumValue, Separator, DecimalSeparator, Symbol, value)
        End Function
    End Class

    Public Class DateTimeCellType
        Inherits EditBaseCellType

        Public Property DateTimeFormat As DateTimeFormat
        Public Property UserDefinedFormat As String
        Public Property Calendar As Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property DateDefault As Date
        Public Property TimeDefault As Date
        Public Property MaximumTime As TimeSpan
        Public Property TimeSeparator As String

        Private ReadOnly Property Pattern As String
            Get
                If DateTimeFormat = DateTimeFormat.LongDate Then Return "D"
                Return If(String.IsNullOrEmpty(UserDefinedFormat), "d", UserDefinedFormat)
            End Get
        End Property

        Friend Overrides Function Normalize(value As Object) As Object
            If TypeOf value Is String Then
                Dim d As Object = Nothing
                If TryParse(CStr(value), d) Then Return d
            End If
            Return value
        End Function

        Friend Overrides Function Format(value As Object) As String
            If TypeOf value Is Date Then Return CDate(value).ToString(Pattern, CultureInfo.CurrentCulture)
            Return MyBase.Format(value)
        End Function

        Friend Overrides Function TryParse(text As String, ByRef value As Object) As Boolean
            Dim t As String = text.Trim()
            Dim d As Date
            If t.Length = 0 Then
                value = Nothing
                Return True
            End If
            If Date.TryParseExact(t, Pattern, CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse
               Date.TryParse(t, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then
                value = d
                Return True
            End If
            Return False
        End Function
    End Class

    Public Class CheckBoxCellType
        Inherits CellTypeBase

        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property TextTrue As String

        ''' <summary>A check cell holds a Boolean: "True"/"False", numbers (0 is False) and "" are turned into one.</summary>
        Friend Overrides Function Normalize(value As Object) As Object
            If value Is Nothing OrElse TypeOf value Is Boolean Then Return value
            If TypeOf value Is DBNull Then Return False
            Dim s As String = value.ToString().Trim()
            Dim b As Boolean
            If s.Length = 0 Then Return False
            If Boolean.TryParse(s, b) Then Return b
            Dim d As Decimal
            If NumberText.ToDecimal(value, d) Then Return d <> 0
            Return value
        End Function

        Friend Overrides Function TryParse(text As String, ByRef value As Object) As Boolean
            value = Normalize(text)
            Return TypeOf value Is Boolean
        End Function

        Friend Overrides Function CreateGridCell() As DataGridViewCell
            Return New DataGridViewCheckBoxCell()
        End Function

        Friend Overrides Function ToGrid(value As Object) As Object
            Return TypeOf value Is Boolean AndAlso CBool(value)
        End Function

        Friend Overrides Function FromGrid(gridValue As Object, ByRef value As Object) As Boolean
            value = TypeOf gridValue Is Boolean AndAlso CBool(gridValue)
            Return True
        End Function
    End Class

    Public Class ComboBoxCellType
        Inherits CellTypeBase

        ''' <summary>What the list shows.</summary>
        Public Property Items As String()
        ''' <summary>What the cell's Value holds for each item.</summary>
        Public Property ItemData As String()
        ''' <summary>
        ''' EditorValue is never read here: a chosen item's value is always its ItemData entry, or
        ''' its text when ItemData is Nothing or too short. In Spread, EditorValue.Index or
        ''' EditorValue.String instead make the value the item's index or its text.
        ''' </summary>
        Public Property EditorValue As EditorValue
        ''' <summary>Most items the open list shows at once; 0 for the grid's default.</summary>
        Public Property MaxDrop As Integer
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign
        Public Property AcceptsArrowKeys As FarPoint.Win.SuperEdit.AcceptsArrowKeys
        Public Property AutoSearch As FarPoint.Win.AutoSearch

        Private Function IndexOfValue(value As Object) As Integer
            If value Is Nothing OrElse Items Is Nothing Then Return -1
            Dim s As String = value.ToString()
            If ItemData IsNot Nothing Then
                Dim i As Integer = Array.IndexOf(ItemData, s)
                If i >= 0 AndAlso i < Items.Length Then Return i
            End If
            Return Array.IndexOf(Items, s)
        End Function

        Private Function DataOf(index As Integer) As Object
            If ItemData IsNot Nothing AndAlso index < ItemData.Length Then Return ItemData(index)
            Return Items(index)
        End Function

        Friend Overrides Function Format(value As Object) As String
            Dim i As Integer = IndexOfValue(value)
            Return If(i >= 0, Items(i), MyBase.Format(value))
        End Function

        ''' <summary>Text is an item's text (or its ItemData); the value is that item's ItemData.</summary>
        Friend Overrides Function TryParse(text As String, ByRef value As Object) As Boolean
            If text.Length = 0 Then
                value = Nothing
                Return True
            End If
            Dim i As Integer = If(Items Is Nothing, -1, Array.IndexOf(Items, text))
            If i < 0 Then i = IndexOfValue(text)
            If i < 0 Then Return False
            value = DataOf(i)
            Return True
        End Function

        Friend Overrides Function CreateGridCell() As DataGridViewCell
            Dim cell As New DataGridViewComboBoxCell()
            If Items IsNot Nothing Then cell.Items.AddRange(Items)
            If MaxDrop > 0 Then cell.MaxDropDownItems = MaxDrop
            cell.DisplayStyle = DataGridViewComboBoxDisplayStyle.DropDownButton
            cell.FlatStyle = FlatStyle.Standard
            Return cell
        End Function

        Friend Overrides Function ToGrid(value As Object) As Object
            Dim i As Integer = IndexOfValue(value)
            Return If(i >= 0, Items(i), Nothing)
        End Function
    End Class

    Public Class ButtonCellType
        Inherits CellTypeBase

        Public Property ButtonColor As Color
        Public Property ButtonColor2 As Color
        ''' <summary>Drawn on the button.</summary>
        Public Property Picture As Image
        Public Property PictureDown As Image

        Friend Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides Function CreateGridCell() As DataGridViewCell
            Return New DataGridViewButtonCell()
        End Function
    End Class

End Namespace
