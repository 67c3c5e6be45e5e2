' Stand-in for GrapeCity InputMan's GcDate, written for this project from its callers:
' a TextBox whose typed text is read as a date by the Fields pattern.

Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' Date box. While it has the focus the text follows Fields ("yyyy/MM/dd" when none was added);
''' without the focus it follows DisplayFields (Fields when none was added). Value is read from the
''' typed text: empty text is Nothing, text that does not read as a date keeps the last date.
''' "ggg" / "ee" in a pattern are the Japanese era name and era year.
''' </summary>
Public Class GcDate
    Inherits TextBox
    Implements System.ComponentModel.ISupportInitialize

    Private Shared ReadOnly Japanese As CultureInfo = CultureInfo.GetCultureInfo("ja-JP")

    Private _value As DateTime?
    Private _showing As Boolean
    Private _editing As Boolean
    Private ReadOnly _fields As Fields.DateFieldCollection
    Private ReadOnly _displayFields As Fields.DateDisplayFieldCollection
    Private ReadOnly _sideButtons As New SideButtonCollection
    Private ReadOnly _spin As New Spin

    Public Sub New()
        MyBase.New()
        _fields = New Fields.DateFieldCollection(Me)
        _displayFields = New Fields.DateDisplayFieldCollection(Me)
    End Sub

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        Me.New()
        container.Add(Me)
    End Sub

    Public Property Value() As DateTime?
        Get
            Return _value
        End Get
        Set(ByVal value As DateTime?)
            _value = value
            ShowValue()
        End Set
    End Property

    Public ReadOnly Property Fields() As Fields.DateFieldCollection
        Get
            Return _fields
        End Get
    End Property

    Public ReadOnly Property DisplayFields() As Fields.DateDisplayFieldCollection
        Get
            Return _displayFields
        End Get
    End Property

    Public ReadOnly Property SideButtons() As SideButtonCollection
        Get
            Return _sideButtons
        End Get
    End Property

    Public ReadOnly Property Spin() As Spin
        Get
            Return _spin
        End Get
    End Property

    Public Property HighlightText() As HighlightText

    Public Property EditMode() As EditMode

    Public Property Number() As Integer

    Private ReadOnly Property InputPattern() As String
        Get
            If _fields.Pattern.Length = 0 Then Return "yyyy/MM/dd"
            Return _fields.Pattern
        End Get
    End Property

    Private ReadOnly Property DisplayPattern() As String
        Get
            If _displayFields.Pattern.Length = 0 Then Return InputPattern
            Return _displayFields.Pattern
        End Get
    End Property

    ''' <summary>
    ''' Writes the value into the text by the pattern of the moment.
    ''' </summary>
    Friend Sub ShowValue()
        _showing = True
        If _value.HasValue Then
            Dim pattern As String = If(_editing, InputPattern, DisplayPattern)
            Me.Text = _value.Value.ToString(DotNetPattern(pattern), CultureFor(pattern))
        Else
            Me.Text = String.Empty
        End If
        _showing = False
    End Sub

    ''' <summary>
    ''' Reads the text by the input pattern, or by its digits alone ("20240105" for "yyyy/MM/dd").
    ''' </summary>
    Private Function ReadText(ByRef result As DateTime) As Boolean
        Dim text As String = Me.Text.Trim()
        Dim pattern As String = InputPattern
        Dim digits As String = Regex.Replace(pattern, "[^A-Za-z]", "")
        Return DateTime.TryParseExact(text, DotNetPattern(pattern), CultureFor(pattern), DateTimeStyles.AllowWhiteSpaces, result) _
            OrElse DateTime.TryParseExact(text, digits, Japanese, DateTimeStyles.None, result)
    End Function

    Private Shared Function DotNetPattern(ByVal pattern As String) As String
        Return Regex.Replace(Regex.Replace(pattern, "g+", "gg"), "e+", "yy")
    End Function

    Private Shared Function CultureFor(ByVal pattern As String) As CultureInfo
        If pattern.IndexOf("g"c) < 0 Then Return Japanese
        Dim era As CultureInfo = CType(Japanese.Clone(), CultureInfo)
        era.DateTimeFormat.Calendar = New JapaneseCalendar()
        Return era
    End Function

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        If Not _showing Then
            Dim typed As DateTime
            If Me.Text.Trim().Length = 0 Then
                _value = Nothing
            ElseIf ReadText(typed) Then
                _value = typed
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnEnter(ByVal e As EventArgs)
        _editing = True
        ShowValue()
        MyBase.OnEnter(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        _editing = False
        ShowValue()
        MyBase.OnLeave(e)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

End Class
