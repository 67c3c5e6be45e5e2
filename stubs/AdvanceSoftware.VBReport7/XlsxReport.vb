' Stand-in for AdvanceSoftware VB-Report 7's XlsxReport, written for this project from its
' callers: it fills the template's "**name" cells page by page in a real workbook (ClosedXML).

Imports System.ComponentModel
Imports System.IO
Imports ClosedXML.Excel

Namespace Xlsx

    ''' <summary>
    ''' Report built from an .xlsx template. Report.Start opens FileName; each page is a copy of a
    ''' template sheet, and Cell("**name", x, y).Value writes into the cell x columns right and
    ''' y rows down of the cell whose text is "**name" on that copy. When a page ends, the marker
    ''' cells that were not written are emptied. Report.End drops the template sheets, so the
    ''' workbook holds only the pages, named after their sheet ("印刷伝票", "印刷伝票 (2)", ...).
    ''' </summary>
    Public Class XlsxReport
        Inherits Component

        Private ReadOnly _report As ReportControl
        Private ReadOnly _page As PageControl
        Private _fileName As String = String.Empty
        Private _book As XLWorkbook
        Private _templates As New List(Of String)
        Private _firstSheet As String
        Private ReadOnly _pages As New List(Of PageState)
        ' The page being filled; Nothing between pages.
        Private _current As PageState
        ' After Page.Next: the sheet of the page that begins with the next write.
        Private _nextSheet As String
        ' Writes made after Report.Start but before the first page; they go to that page.
        Private ReadOnly _early As New List(Of Action(Of PageState))
        Private _ended As Boolean
        Private _copyCount As Integer

        Public Sub New()
            _report = New ReportControl(Me)
            _page = New PageControl(Me)
        End Sub

        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ''' <summary>The template workbook. Setting a path where no file is throws.</summary>
        Public Property FileName As String
            Get
                Return _fileName
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) OrElse Not File.Exists(value) Then
                    Throw New FileNotFoundException("帳票のテンプレートが見つかりません。" & value, value)
                End If
                _fileName = value
            End Set
        End Property

        Public ReadOnly Property Report As ReportControl
            Get
                Return _report
            End Get
        End Property

        Public ReadOnly Property Page As PageControl
            Get
                Return _page
            End Get
        End Property

        ''' <summary>The cell x columns right and y rows down of the marker cell "**name".</summary>
        Public Function Cell(name As String, Optional x As Integer = 0, Optional y As Integer = 0) As CellControl
            Return New CellControl(Me, name, x, y)
        End Function

        ''' <summary>
        ''' After Report.End: the pages made from template sheet sheetName, as a workbook of their own.
        ''' </summary>
        Public Function GetDocument(sheetName As String) As Document
            If Not _ended Then Throw New InvalidOperationException("帳票が終了していません (Report.End)。")
            Dim names As New HashSet(Of String)(From p In _pages Where p.Template = sheetName Select p.Sheet.Name)
            If names.Count = 0 Then Throw New ArgumentException("シート " & sheetName & " のページがありません。", NameOf(sheetName))
            ' The copy keeps reading from its stream until it is saved, so the stream stays open.
            Dim buffer As New MemoryStream()
            _book.SaveAs(buffer)
            buffer.Position = 0
            Dim copy As New XLWorkbook(buffer)
            For Each sheet As IXLWorksheet In copy.Worksheets.ToList()
                If Not names.Contains(sheet.Name) Then sheet.Delete()
            Next
            Return New Document(copy)
        End Function

        Friend Sub StartReport(sheetName As String)
            If String.IsNullOrEmpty(_fileName) Then Throw New InvalidOperationException("FileName が設定されていません。")
            If _book IsNot Nothing Then _book.Dispose()
            _book = New XLWorkbook(_fileName)
            _templates = _book.Worksheets.Select(Function(s) s.Name).ToList()
            TemplateSheet(sheetName)
            _firstSheet = sheetName
            _pages.Clear()
            _early.Clear()
            _current = Nothing
            _nextSheet = Nothing
            _ended = False
            _copyCount = 0
        End Sub

        Friend Sub EndReport()
            EndPage()
            For Each name As String In _templates
                _book.Worksheet(name).Delete()
            Next
            Dim counts As New Dictionary(Of String, Integer)
            For Each p As PageState In _pages
                Dim n As Integer = 0
                counts.TryGetValue(p.Template, n)
                n += 1
                counts(p.Template) = n
                Dim suffix As String = If(n = 1, "", " (" & n & ")")
                p.Sheet.Name = p.Template.Substring(0, Math.Min(p.Template.Length, 31 - suffix.Length)) & suffix
            Next
            _ended = True
        End Sub

        ''' <summary>pageRange is not used: each page is the whole template sheet.</summary>
        Friend Sub StartPage(sheetName As String, pageRange As String)
            EndPage()
            _current = NewPage(sheetName)
        End Sub

        ''' <summary>Ends the page; the next one, from the same sheet, begins with the next write.</summary>
        Friend Sub NextPage()
            Dim sheetName As String = If(_current IsNot Nothing, _current.Template, If(_nextSheet, _firstSheet))
            EndPage()
            _nextSheet = sheetName
        End Sub

        ''' <summary>The current page goes into the workbook count times.</summary>
        Friend Sub RepeatPage(count As Integer)
            CurrentPage().Copies = Math.Max(1, count)
        End Sub

        Friend Sub EndPage()
            If _current IsNot Nothing Then
                _current.ClearUnwritten()
                For i As Integer = 2 To _current.Copies
                    _pages.Add(New PageState(_current.Template, _current.Sheet.CopyTo(NewSheetName())))
                Next
            End If
            _current = Nothing
            _nextSheet = Nothing
        End Sub

        ''' <summary>Runs a cell write on the current page, or keeps it for the first page.</summary>
        Friend Sub Apply(action As Action(Of PageState))
            If _book Is Nothing OrElse _ended Then Throw New InvalidOperationException("帳票が開始されていません (Report.Start)。")
            If _current Is Nothing AndAlso _nextSheet Is Nothing AndAlso _pages.Count = 0 Then
                _early.Add(action)
            Else
                action(CurrentPage())
            End If
        End Sub

        Private Function CurrentPage() As PageState
            If _book Is Nothing OrElse _ended Then Throw New InvalidOperationException("帳票が開始されていません (Report.Start)。")
            If _current Is Nothing Then
                _current = NewPage(If(_nextSheet, _firstSheet))
                _nextSheet = Nothing
            End If
            Return _current
        End Function

        Private Function NewPage(sheetName As String) As PageState
            Dim page As New PageState(sheetName, TemplateSheet(sheetName).CopyTo(NewSheetName()))
            page.FindMarkers()
            _pages.Add(page)
            For Each action As Action(Of PageState) In _early
                action(page)
            Next
            _early.Clear()
            Return page
        End Function

        Private Function TemplateSheet(sheetName As String) As IXLWorksheet
            Dim sheet As IXLWorksheet = Nothing
            If Not _templates.Contains(sheetName) OrElse Not _book.TryGetWorksheet(sheetName, sheet) Then
                Throw New ArgumentException("テンプレートにシート " & sheetName & " がありません。", NameOf(sheetName))
            End If
            Return sheet
        End Function

        Private Function NewSheetName() As String
            _copyCount += 1
            Return "~page" & _copyCount
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _book IsNot Nothing Then
                _book.Dispose()
                _book = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

    End Class

    ''' <summary>One page: a copy of a template sheet, with where its marker cells are.</summary>
    Friend Class PageState

        Friend ReadOnly Template As String
        Friend ReadOnly Sheet As IXLWorksheet
        Friend Copies As Integer = 1
        Private ReadOnly _markers As New Dictionary(Of String, List(Of Tuple(Of Integer, Integer)))
        Private ReadOnly _written As New HashSet(Of Tuple(Of Integer, Integer))

        Friend Sub New(template As String, sheet As IXLWorksheet)
            Me.Template = template
            Me.Sheet = sheet
        End Sub

        Friend Sub FindMarkers()
            For Each c As IXLCell In Sheet.CellsUsed()
                If c.Value.IsText AndAlso c.Value.GetText().StartsWith("**", StringComparison.Ordinal) Then
                    Dim at As List(Of Tuple(Of Integer, Integer)) = Nothing
                    If Not _markers.TryGetValue(c.Value.GetText(), at) Then
                        at = New List(Of Tuple(Of Integer, Integer))
                        _markers.Add(c.Value.GetText(), at)
                    End If
                    at.Add(Tuple.Create(c.Address.RowNumber, c.Address.ColumnNumber))
                End If
            Next
        End Sub

        ''' <summary>The cells x columns right and y rows down of each cell holding marker name.</summary>
        Friend Function Targets(name As String, x As Integer, y As Integer) As List(Of IXLCell)
            Dim at As List(Of Tuple(Of Integer, Integer)) = Nothing
            If name Is Nothing OrElse Not _markers.TryGetValue(name, at) Then
                Throw New ArgumentException("帳票のシート " & Template & " にセル " & name & " がありません。", NameOf(name))
            End If
            Return at.Select(Function(a) Sheet.Cell(a.Item1 + y, a.Item2 + x)).ToList()
        End Function

        Friend Sub Write(name As String, x As Integer, y As Integer, value As Object)
            For Each c As IXLCell In Targets(name, x, y)
                If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value).Length = 0) Then
                    c.Clear(XLClearOptions.Contents)
                Else
                    c.Value = XLCellValue.FromObject(value)
                End If
                _written.Add(Tuple.Create(c.Address.RowNumber, c.Address.ColumnNumber))
            Next
        End Sub

        Friend Sub ClearUnwritten()
            For Each at As List(Of Tuple(Of Integer, Integer)) In _markers.Values
                For Each a As Tuple(Of Integer, Integer) In at
                    If Not _written.Contains(a) Then Sheet.Cell(a.Item1, a.Item2).Clear(XLClearOptions.Contents)
                Next
            Next
        End Sub

    End Class

End Namespace
