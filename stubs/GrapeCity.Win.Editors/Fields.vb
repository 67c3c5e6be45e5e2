' Stand-in for GrapeCity InputMan's field settings of GcDate and GcNumber, written for this
' project from its callers.

Namespace Fields

    ''' <summary>
    ''' One date pattern added with AddRange, such as "yyyy/MM/dd".
    ''' </summary>
    Public Class DateField
        Friend ReadOnly Pattern As String

        Friend Sub New(ByVal pattern As String)
            Me.Pattern = pattern
        End Sub
    End Class

    ''' <summary>
    ''' Input patterns of a GcDate. Patterns added one after another are joined.
    ''' </summary>
    Public Class DateFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of DateField)

        Private ReadOnly _owner As GcDate

        Friend Sub New(ByVal owner As GcDate)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal pattern As String)
            Me.Add(New DateField(pattern))
        End Sub

        ''' <summary>
        ''' The joined pattern, "" when nothing was added.
        ''' </summary>
        Friend ReadOnly Property Pattern() As String
            Get
                Return String.Concat(Me.Select(Function(f) f.Pattern))
            End Get
        End Property

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As DateField)
            MyBase.InsertItem(index, item)
            _owner.ShowValue()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.ShowValue()
        End Sub
    End Class

    ''' <summary>
    ''' Display patterns of a GcDate, used while it has no focus.
    ''' </summary>
    Public Class DateDisplayFieldCollection
        Inherits DateFieldCollection

        Friend Sub New(ByVal owner As GcDate)
            MyBase.New(owner)
        End Sub
    End Class

    ''' <summary>
    ''' Integer and decimal parts of a GcNumber.
    ''' </summary>
    Public Class NumberFields
        Private ReadOnly _integerPart As NumberIntegerPartField
        Private ReadOnly _decimalPart As NumberDecimalPartField

        Friend Sub New(ByVal owner As GcNumber)
            _integerPart = New NumberIntegerPartField(owner)
            _decimalPart = New NumberDecimalPartField(owner)
        End Sub

        Public ReadOnly Property IntegerPart() As NumberIntegerPartField
            Get
                Return _integerPart
            End Get
        End Property

        Public ReadOnly Property DecimalPart() As NumberDecimalPartField
            Get
                Return _decimalPart
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Digits shown (MinDigits, padded with zeros) and digits taken (MaxDigits).
    ''' </summary>
    Public MustInherit Class NumberPartField
        Private ReadOnly _owner As GcNumber
        Private _minDigits As Integer
        Private _maxDigits As Integer

        Friend Sub New(ByVal owner As GcNumber, ByVal minDigits As Integer, ByVal maxDigits As Integer)
            _owner = owner
            _minDigits = minDigits
            _maxDigits = maxDigits
        End Sub

        Public Property MinDigits() As Integer
            Get
                Return _minDigits
            End Get
            Set(ByVal value As Integer)
                _minDigits = value
                _owner.FieldsChanged()
            End Set
        End Property

        Public Property MaxDigits() As Integer
            Get
                Return _maxDigits
            End Get
            Set(ByVal value As Integer)
                _maxDigits = value
                _owner.FieldsChanged()
            End Set
        End Property
    End Class

    Public Class NumberIntegerPartField
        Inherits NumberPartField

        Friend Sub New(ByVal owner As GcNumber)
            MyBase.New(owner, 1, 10)
        End Sub
    End Class

    Public Class NumberDecimalPartField
        Inherits NumberPartField

        Friend Sub New(ByVal owner As GcNumber)
            MyBase.New(owner, 0, 2)
        End Sub
    End Class

    ''' <summary>
    ''' Display fields of a GcNumber; the project only clears them.
    ''' </summary>
    Public Class NumberDisplayFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of String)
    End Class

End Namespace
