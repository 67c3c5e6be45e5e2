' Stand-in for FarPoint Spread for Windows Forms, written for this project from its callers:
' the sheet, which keeps the rows, columns and cells (Value, Text, Tag, cell type) and the active cell.

Imports System.ComponentModel
Imports System.Globalization
Imports FarPoint.Win.Spread.CellType

Namespace Global.FarPoint.Win.Spread

    Friend Enum CellArea
        Data
        ColumnHeader
        RowHeader
    End Enum

    Public Class SheetView
        Implements ISupportInitialize

        Private ReadOnly _rowList As New List(Of Row)
        Private ReadOnly _columnList As New List(Of Column)
        Private ReadOnly _headerRows As New List(Of Row)
        Private ReadOnly _headerColumns As New List(Of Column)
        Private ReadOnly _defaultType As New TextCellType()
        Private _activeRow As Integer
        Private _activeColumn As Integer
        Private _initCount As Integer

        ''' <summary>The spread that shows this sheet; Nothing until it is added to one.</summary>
        Friend Owner As FpSpread
        ''' <summary>Counts every change of the active cell.</summary>
        Friend ActiveVersion As Integer

        Public Sub New()
            Cells = New Cells(Me, CellArea.Data)
            Rows = New Rows(Me, _rowList, False)
            Columns = New Columns(Me, _columnList)
            ColumnHeader = New ColumnHeader(Me, _headerRows)
            RowHeader = New RowHeader(Me, _headerColumns)
            Reset()
        End Sub

        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property ColumnHeader As ColumnHeader
        Public ReadOnly Property RowHeader As RowHeader
        Public ReadOnly Property SheetCornerStyle As New StyleInfo()

        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property AllowNoteEdit As Boolean
        ''' <summary>
        ''' Setting ActiveSkin here only keeps the skin object, and SheetSkin holds its name,
        ''' colours and switches in private fields that nothing reads, so the sheet's look does not
        ''' change, unlike Spread, which applies the skin's colours to the sheet.
        ''' </summary>
        Public Property ActiveSkin As SheetSkin
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine

        ''' <summary>Empties the sheet: no rows, no columns, one header row, active cell (0, 0).</summary>
        Public Sub Reset()
            For Each r As Row In _rowList
                r.Sheet = Nothing
            Next
            _rowList.Clear()
            _columnList.Clear()
            _headerRows.Clear()
            _headerRows.Add(New Row(Me, CellArea.ColumnHeader))
            _headerColumns.Clear()
            _headerColumns.Add(New Column(Me))
            SetActive(0, 0)
            NotifyStructure()
        End Sub

        Public Property RowCount As Integer
            Get
                Return _rowList.Count
            End Get
            Set(value As Integer)
                If value < _rowList.Count Then
                    RemoveRows(value, _rowList.Count - value)
                ElseIf value > _rowList.Count Then
                    AddRows(_rowList.Count, value - _rowList.Count)
                End If
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return _columnList.Count
            End Get
            Set(value As Integer)
                value = Math.Max(0, value)
                If value < _columnList.Count Then
                    _columnList.RemoveRange(value, _columnList.Count - value)
                    For Each r As Row In _rowList.Concat(_headerRows)
                        For Each c As Integer In r.Cells.Keys.Where(Function(k) k >= value).ToList()
                            r.Cells.Remove(c)
                        Next
                    Next
                End If
                While _columnList.Count < value
                    _columnList.Add(New Column(Me))
                End While
                NotifyStructure()
            End Set
        End Property

        ''' <summary>Inserts empty rows at row; the rows from there on move down.</summary>
        Public Sub AddRows(row As Integer, count As Integer)
            If count <= 0 Then Return
            row = Math.Max(0, Math.Min(row, _rowList.Count))
            _rowList.InsertRange(row, Enumerable.Range(0, count).Select(Function(i) New Row(Me, CellArea.Data)))
            Renumber()
            NotifyStructure()
        End Sub

        ''' <summary>Deletes count rows from row on; the rows below move up.</summary>
        Friend Sub RemoveRows(row As Integer, count As Integer)
            If row < 0 OrElse row >= _rowList.Count OrElse count <= 0 Then Return
            count = Math.Min(count, _rowList.Count - row)
            For i As Integer = row To row + count - 1
                _rowList(i).Sheet = Nothing
            Next
            _rowList.RemoveRange(row, count)
            Renumber()
            If _activeRow >= _rowList.Count Then SetActive(Math.Max(0, _rowList.Count - 1), _activeColumn)
            NotifyStructure()
        End Sub

        Friend Sub SetHeaderRowCount(value As Integer)
            While _headerRows.Count > Math.Max(0, value)
                _headerRows.RemoveAt(_headerRows.Count - 1)
            End While
            While _headerRows.Count < value
                _headerRows.Add(New Row(Me, CellArea.ColumnHeader))
            End While
            NotifyStructure()
        End Sub

        Private Sub Renumber()
            For i As Integer = 0 To _rowList.Count - 1
                _rowList(i).Index = i
            Next
        End Sub

        Public Property ActiveRowIndex As Integer
            Get
                Return _activeRow
            End Get
            Set(value As Integer)
                SetActiveCell(value, _activeColumn)
            End Set
        End Property

        Public ReadOnly Property ActiveColumnIndex As Integer
            Get
                Return _activeColumn
            End Get
        End Property

        ''' <summary>Makes (row, column) the active cell; the spread showing the sheet raises LeaveCell and moves there.</summary>
        Public Sub SetActiveCell(row As Integer, column As Integer)
            row = Math.Max(0, Math.Min(row, RowCount - 1)) ' a row past the last one makes the last row active
            If Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me Then
                Owner.MoveActiveCell(row, column, False)
            Else
                SetActive(row, column)
            End If
        End Sub

        Friend Sub SetActive(row As Integer, column As Integer)
            _activeRow = row
            _activeColumn = column
            ActiveVersion += 1
        End Sub

        ''' <summary>The cell's own type, else its column's, else the sheet's text type.</summary>
        Public Function GetCellType(row As Integer, column As Integer) As CellTypeBase
            Dim cell As Cell = FindCell(CellArea.Data, row, column, False)
            If cell IsNot Nothing AndAlso cell.CellType IsNot Nothing Then Return cell.CellType
            Return ColumnType(column)
        End Function

        Friend Function ColumnType(column As Integer) As CellTypeBase
            If column >= 0 AndAlso column < _columnList.Count AndAlso _columnList(column).CellType IsNot Nothing Then
                Return _columnList(column).CellType
            End If
            Return _defaultType
        End Function

        ''' <summary>The selected rows as blocks of consecutive rows, in row order.</summary>
        Public Function GetSelections() As Model.CellRange()
            Dim selected As IEnumerable(Of Integer) = Nothing
            If Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me Then selected = Owner.SelectedRows()
            If selected Is Nothing Then
                selected = If(_activeRow >= 0 AndAlso _activeRow < _rowList.Count, {_activeRow}, New Integer() {})
            End If
            Dim ranges As New List(Of Model.CellRange)
            Dim start As Integer = -1, last As Integer = -1
            For Each r As Integer In selected.Distinct().OrderBy(Function(x) x)
                If start >= 0 AndAlso r = last + 1 Then
                    last = r
                Else
                    If start >= 0 Then ranges.Add(New Model.CellRange(start, last - start + 1))
                    start = r
                    last = r
                End If
            Next
            ' Every range built here carries only Row and RowCount for a run of whole rows, unlike
            ' Spread, whose CellRange also has Column and ColumnCount and whose selections can be
            ' blocks of cells.
            If start >= 0 Then ranges.Add(New Model.CellRange(start, last - start + 1))
            Return ranges.ToArray()
        End Function

        ''' <summary>
        ''' The cell at (row, column) of an area. Outside the sheet a loose cell is returned (nothing
        ''' kept) when create is True, else Nothing.
        ''' </summary>
        Friend Function FindCell(area As CellArea, row As Integer, column As Integer, create As Boolean) As Cell
            Dim rows As List(Of Row) = If(area = CellArea.ColumnHeader, _headerRows, _rowList)
            Dim columns As Integer = If(area = CellArea.RowHeader, _headerColumns.Count, _columnList.Count)
            If row < 0 OrElse row >= rows.Count OrElse column < 0 OrElse column >= columns Then
                Return If(create, New Cell(Nothing, area, column), Nothing)
            End If
            Dim owner As Row = rows(row)
            Dim store As Dictionary(Of Integer, Cell) = If(area = CellArea.RowHeader, owner.HeaderCells, owner.Cells)
            Dim cell As Cell = Nothing
            If Not store.TryGetValue(column, cell) AndAlso create Then
                cell = New Cell(owner, area, column)
                store(column) = cell
            End If
            Return cell
        End Function

        ''' <summary>What the grid shows above a column: the header rows' texts, else the column's Label.</summary>
        Friend Function HeaderText(column As Integer) As String
            Dim parts As New List(Of String)
            For row As Integer = 0 To _headerRows.Count - 1
                Dim cell As Cell = FindCell(CellArea.ColumnHeader, row, column, False)
                If cell IsNot Nothing AndAlso cell.Text.Length > 0 Then parts.Add(cell.Text)
            Next
            If parts.Count = 0 AndAlso _columnList(column).Label IsNot Nothing Then parts.Add(_columnList(column).Label)
            ' When no header row has text and the column has no Label, the result is an empty
            ' string, unlike Spread, whose column headers show letters (A, B, C, ...) by default.
            Return String.Join(vbLf, parts)
        End Function

        ''' <summary>The heights of the header rows (0 where none is set).</summary>
        Friend ReadOnly Property HeaderRowHeights As IEnumerable(Of Single)
            Get
                Return _headerRows.Select(Function(r) r.Height)
            End Get
        End Property

        Friend ReadOnly Property RowHeaderWidth As Single
            Get
                Return _headerColumns(0).Width
            End Get
        End Property

        ' Changes are passed to the spread that shows the sheet, except while the designer sets it up.
        Private ReadOnly Property Shown As Boolean
            Get
                Return _initCount = 0 AndAlso Owner IsNot Nothing AndAlso Owner.ActiveSheet Is Me
            End Get
        End Property

        Friend Sub NotifyStructure()
            If Shown Then Owner.View.MarkDirty()
        End Sub

        Friend Sub NotifyStyle()
            If Shown Then Owner.View.Invalidate()
        End Sub

        Friend Sub NotifyValue(row As Integer, column As Integer)
            If Shown Then Owner.View.UpdateCell(row, column)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initCount = Math.Max(0, _initCount - 1)
            NotifyStructure()
        End Sub

    End Class

    ''' <summary>The cells of one area of a sheet, by (row, column).</summary>
    Public NotInheritable Class Cells
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _area As CellArea

        Friend Sub New(sheet As SheetView, area As CellArea)
            _sheet = sheet
            _area = area
        End Sub

        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return [Get](row, column)
            End Get
        End Property

        ''' <summary>Always the same object for the same place.</summary>
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return _sheet.FindCell(_area, row, column, True)
        End Function
    End Class

    Public NotInheritable Class Cell
        Private Shared ReadOnly PlainText As New TextCellType()
        Private ReadOnly _row As Row
        Private ReadOnly _area As CellArea
        Private ReadOnly _column As Integer
        Private _value As Object
        Private _cellType As CellTypeBase
        Private _locked As Boolean?
        Private _backColor As Color
        Private _foreColor As Color
        Private _font As Font
        Private _parseFormatInfo As NumberFormatInfo

        Friend Sub New(row As Row, area As CellArea, column As Integer)
            _row = row
            _area = area
            _column = column
        End Sub

        Private ReadOnly Property Sheet As SheetView
            Get
                Return If(_row Is Nothing, Nothing, _row.Sheet)
            End Get
        End Property

        ''' <summary>The cell's own type, else its column's (data cells), else plain text.</summary>
        Private ReadOnly Property EffectiveType As CellTypeBase
            Get
                If _cellType IsNot Nothing Then Return _cellType
                If _area = CellArea.Data AndAlso Sheet IsNot Nothing Then Return Sheet.ColumnType(_column)
                Return PlainText
            End Get
        End Property

        ''' <summary>The cell's data, kept in the form its type holds it (number: Decimal, check: Boolean, date: Date).</summary>
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = EffectiveType.Normalize(value)
                ValueChanged()
            End Set
        End Property

        ''' <summary>The Value as the cell type shows it; setting it sets the Value it stands for.</summary>
        Public Property Text As String
            Get
                Return EffectiveType.Format(_value)
            End Get
            Set(value As String)
                Dim parsed As Object = Nothing
                _value = If(EffectiveType.TryParse(If(value, ""), parsed), parsed, value)
                ValueChanged()
            End Set
        End Property

        Public Property Tag As Object

        Public Property CellType As CellTypeBase
            Get
                Return _cellType
            End Get
            Set(value As CellTypeBase)
                _cellType = value
                If Sheet IsNot Nothing AndAlso _area = CellArea.Data Then Sheet.NotifyStructure()
            End Set
        End Property

        ''' <summary>A locked cell cannot be edited; unset, the column decides.</summary>
        Public Property Locked As Boolean
            Get
                Return _locked.GetValueOrDefault()
            End Get
            Set(value As Boolean)
                _locked = value
            End Set
        End Property

        Friend Function IsLocked(columnLocked As Boolean) As Boolean
            Return If(_locked, columnLocked)
        End Function

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                StyleChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                StyleChanged()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                StyleChanged()
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property TabStop As Boolean
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property ColumnSpan As Integer = 1
        Public Property RowSpan As Integer = 1
        Public Property ParseFormatString As String

        ''' <summary>Number format for parsing typed text; a writable copy of the current culture's until set.</summary>
        Public Property ParseFormatInfo As NumberFormatInfo
            Get
                If _parseFormatInfo Is Nothing Then
                    _parseFormatInfo = CType(CultureInfo.CurrentCulture.NumberFormat.Clone(), NumberFormatInfo)
                End If
                Return _parseFormatInfo
            End Get
            Set(value As NumberFormatInfo)
                _parseFormatInfo = value
            End Set
        End Property

        Private Sub ValueChanged()
            If Sheet Is Nothing Then Return
            If _area = CellArea.Data Then
                Sheet.NotifyValue(_row.Index, _column)
            ElseIf _area = CellArea.ColumnHeader Then
                Sheet.NotifyStructure()
            End If
        End Sub

        Private Sub StyleChanged()
            If Sheet IsNot Nothing Then Sheet.NotifyStyle()
        End Sub
    End Class

    Public NotInheritable Class Row
        Private _height As Single
        Private _resizable As Boolean = True
        Private _backColor As Color

        ''' <summary>The sheet the row belongs to; Nothing once removed or for a loose row.</summary>
        Friend Sheet As SheetView
        Friend ReadOnly Area As CellArea
        Friend Index As Integer = -1
        Friend ReadOnly Cells As New Dictionary(Of Integer, Cell)
        Friend ReadOnly HeaderCells As New Dictionary(Of Integer, Cell)

        Friend Sub New(sheet As SheetView, area As CellArea)
            Me.Sheet = sheet
            Me.Area = area
        End Sub

        Public Property Height As Single
            Get
                Return _height
            End Get
            Set(value As Single)
                _height = value
                If Sheet IsNot Nothing Then Sheet.NotifyStructure()
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                Return _resizable
            End Get
            Set(value As Boolean)
                _resizable = value
                If Sheet IsNot Nothing Then Sheet.NotifyStructure()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                If Sheet IsNot Nothing Then Sheet.NotifyStyle()
            End Set
        End Property

        Public Sub ResetBackColor()
            BackColor = Color.Empty
        End Sub

        ''' <summary>Deletes this row from its sheet; the rows below move up.</summary>
        Public Sub Remove()
            If Sheet IsNot Nothing AndAlso Area = CellArea.Data Then Sheet.RemoveRows(Index, 1)
        End Sub

        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property TabStop As Boolean
    End Class

    Public NotInheritable Class Rows
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _list As List(Of Row)
        Private ReadOnly _header As Boolean

        Friend Sub New(sheet As SheetView, list As List(Of Row), header As Boolean)
            _sheet = sheet
            _list = list
            _header = header
            [Default] = New Row(sheet, If(header, CellArea.ColumnHeader, CellArea.Data))
        End Sub

        ''' <summary>Settings for all rows: Resizable = False keeps the user from changing row heights.</summary>
        Public ReadOnly Property [Default] As Row

        Default Public ReadOnly Property Item(row As Integer) As Row
            Get
                Return [Get](row)
            End Get
        End Property

        ''' <summary>The row at an index; outside the sheet a loose row that belongs to nothing.</summary>
        Public Function [Get](row As Integer) As Row
            If row >= 0 AndAlso row < _list.Count Then Return _list(row)
            Return New Row(Nothing, CellArea.Data)
        End Function

        Public Property Count As Integer
            Get
                Return _list.Count
            End Get
            Set(value As Integer)
                If _header Then _sheet.SetHeaderRowCount(value) Else _sheet.RowCount = value
            End Set
        End Property

        Public Sub Remove(row As Integer, count As Integer)
            If Not _header Then _sheet.RemoveRows(row, count)
        End Sub
    End Class

    Public NotInheritable Class Column
        Private ReadOnly _sheet As SheetView
        Private _width As Single
        Private _visible As Boolean = True
        Private _label As String
        Private _resizable As Boolean = True
        Private _cellType As CellTypeBase
        Private _horizontalAlignment As CellHorizontalAlignment
        Private _backColor As Color

        Friend Sub New(sheet As SheetView)
            _sheet = sheet
        End Sub

        Private Sub Changed()
            If _sheet IsNot Nothing Then _sheet.NotifyStructure()
        End Sub

        Public Property Width As Single
            Get
                Return _width
            End Get
            Set(value As Single)
                _width = value
                Changed()
            End Set
        End Property

        Friend Sub KeepWidth(value As Single)
            _width = value
        End Sub

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        ''' <summary>Header text when the header cells have none.</summary>
        Public Property Label As String
            Get
                Return _label
            End Get
            Set(value As String)
                _label = value
                Changed()
            End Set
        End Property

        Public Property Resizable As Boolean
            Get
                Return _resizable
            End Get
            Set(value As Boolean)
                _resizable = value
                Changed()
            End Set
        End Property

        Public Property CellType As CellTypeBase
            Get
                Return _cellType
            End Get
            Set(value As CellTypeBase)
                _cellType = value
                Changed()
            End Set
        End Property

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return _horizontalAlignment
            End Get
            Set(value As CellHorizontalAlignment)
                _horizontalAlignment = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                If _sheet IsNot Nothing Then _sheet.NotifyStyle()
            End Set
        End Property

        ''' <summary>Cells of a locked column cannot be edited unless the cell says otherwise.</summary>
        Public Property Locked As Boolean
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Tag As Object
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property TabStop As Boolean = True
    End Class

    Public NotInheritable Class Columns
        Private ReadOnly _list As List(Of Column)

        Friend Sub New(sheet As SheetView, list As List(Of Column))
            _list = list
            [Default] = New Column(sheet)
        End Sub

        ''' <summary>Settings for all columns: Resizable = False keeps the user from changing widths.</summary>
        Public ReadOnly Property [Default] As Column

        Default Public ReadOnly Property Item(column As Integer) As Column
            Get
                Return [Get](column)
            End Get
        End Property

        ''' <summary>The column at an index; outside the sheet a loose column that belongs to nothing.</summary>
        Public Function [Get](column As Integer) As Column
            If column >= 0 AndAlso column < _list.Count Then Return _list(column)
            Return New Column(Nothing)
        End Function
    End Class

    ''' <summary>The header above the columns: its own rows, the sheet's columns.</summary>
    Public NotInheritable Class ColumnHeader
        Private ReadOnly _sheet As SheetView

        Friend Sub New(sheet As SheetView, rows As List(Of Row))
            _sheet = sheet
            Cells = New Cells(sheet, CellArea.ColumnHeader)
            Me.Rows = New Rows(sheet, rows, True)
        End Sub

        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Rows As Rows
        Public ReadOnly Property DefaultStyle As New StyleInfo()

        Public ReadOnly Property Columns As Columns
            Get
                Return _sheet.Columns
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
            Set(value As Integer)
                _sheet.SetHeaderRowCount(value)
            End Set
        End Property
    End Class

    ''' <summary>The header left of the rows: the sheet's rows, its own column.</summary>
    Public NotInheritable Class RowHeader
        Private ReadOnly _sheet As SheetView
        Private _visible As Boolean = True

        Friend Sub New(sheet As SheetView, columns As List(Of Column))
            _sheet = sheet
            Cells = New Cells(sheet, CellArea.RowHeader)
            Me.Columns = New Columns(sheet, columns)
        End Sub

        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property DefaultStyle As New StyleInfo()

        Public ReadOnly Property Rows As Rows
            Get
                Return _sheet.Rows
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                _sheet.NotifyStructure()
            End Set
        End Property
    End Class

    Public NotInheritable Class StyleInfo
        Public Property BackColor As Color
        Public Property Font As Font
        Public Property Parent As String
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    Public Enum GridLineType
        Flat
    End Enum

    Public Enum GridLines
        Both
    End Enum

    Public NotInheritable Class GridLine
        Private ReadOnly _type As GridLineType
        Private ReadOnly _color As Color

        ''' <summary>
        ''' The line type and colour are stored in private fields that nothing reads, so setting
        ''' HorizontalGridLine or VerticalGridLine changes nothing in this stub, unlike Spread,
        ''' which draws the sheet's grid lines in the given type and colour.
        ''' </summary>
        Public Sub New(type As GridLineType, color As Color)
            _type = type
            _color = color
        End Sub
    End Class

    ''' <summary>A named set of sheet colours and switches, kept as the designer gives it.</summary>
    Public NotInheritable Class SheetSkin
        Private ReadOnly _name As String
        Private ReadOnly _colors As Color()
        Private ReadOnly _gridLines As GridLines
        Private ReadOnly _switches As Boolean()

        Public Sub New(name As String, color1 As Color, color2 As Color, color3 As Color, color4 As Color, gridLines As GridLines,
                       color5 As Color, color6 As Color, color7 As Color, color8 As Color, color9 As Color, color10 As Color,
                       switch1 As Boolean, switch2 As Boolean, switch3 As Boolean, switch4 As Boolean, switch5 As Boolean)
            _name = name
            _colors = {color1, color2, color3, color4, color5, color6, color7, color8, color9, color10}
            _gridLines = gridLines
            _switches = {switch1, switch2, switch3, switch4, switch5}
        End Sub
    End Class

End Namespace
