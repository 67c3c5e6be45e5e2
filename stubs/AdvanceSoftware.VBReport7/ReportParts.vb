' Stand-in for AdvanceSoftware VB-Report 7's XlsxReport.Report / .Page / .Cell(...) objects,
' written for this project from its callers: each hands the call to its XlsxReport.

Imports ClosedXML.Excel

Namespace Xlsx

    ''' <summary>XlsxReport.Report: the report as a whole.</summary>
    Public Class ReportControl

        Private ReadOnly _owner As XlsxReport

        Friend Sub New(owner As XlsxReport)
            _owner = owner
        End Sub

        ''' <summary>Opens the template (FileName); sheetName is the sheet pages come from by default.</summary>
        Public Sub Start(sheetName As String)
            _owner.StartReport(sheetName)
        End Sub

        ''' <summary>The report always goes to a workbook here, so there is nothing to choose.</summary>
        Public Sub File()
        End Sub

        ''' <summary>Ends the open page and leaves only the pages in the workbook.</summary>
        Public Sub [End]()
            _owner.EndReport()
        End Sub

    End Class

    ''' <summary>XlsxReport.Page: the pages of the report.</summary>
    Public Class PageControl

        Private ReadOnly _owner As XlsxReport

        Friend Sub New(owner As XlsxReport)
            _owner = owner
        End Sub

        ''' <summary>Begins a page copied from template sheet sheetName (pageRange is not used).</summary>
        Public Sub Start(sheetName As String, pageRange As String)
            _owner.StartPage(sheetName, pageRange)
        End Sub

        ''' <summary>Ends the page; the next page from the same sheet begins with the next write.</summary>
        Public Sub [Next](flag As Boolean)
            _owner.NextPage()
        End Sub

        ''' <summary>The current page goes into the workbook count times.</summary>
        Public Sub Repeat(count As Integer)
            _owner.RepeatPage(count)
        End Sub

        Public Sub [End]()
            _owner.EndPage()
        End Sub

    End Class

    ''' <summary>XlsxReport.Cell(name, x, y): a cell found from its marker on the current page.</summary>
    Public Class CellControl

        Private ReadOnly _owner As XlsxReport
        Private ReadOnly _name As String
        Private ReadOnly _x As Integer
        Private ReadOnly _y As Integer

        Friend Sub New(owner As XlsxReport, name As String, x As Integer, y As Integer)
            _owner = owner
            _name = name
            _x = x
            _y = y
        End Sub

        ''' <summary>Writes the cell; Nothing or "" empties it.</summary>
        Public WriteOnly Property Value As Object
            Set(value As Object)
                _owner.Apply(Sub(p) p.Write(_name, _x, _y, value))
            End Set
        End Property

        Public ReadOnly Property Attr As CellAttr
            Get
                Return New CellAttr(_owner, _name, _x, _y)
            End Get
        End Property

    End Class

    ''' <summary>XlsxReport.Cell(...).Attr: the cell's format.</summary>
    Public Class CellAttr

        Private ReadOnly _owner As XlsxReport
        Private ReadOnly _name As String
        Private ReadOnly _x As Integer
        Private ReadOnly _y As Integer

        Friend Sub New(owner As XlsxReport, name As String, x As Integer, y As Integer)
            _owner = owner
            _name = name
            _x = x
            _y = y
        End Sub

        Public WriteOnly Property HorizontalAlignment As HorizontalAlignment
            Set(value As HorizontalAlignment)
                Dim align As XLAlignmentHorizontalValues = If(value = VBReport7.HorizontalAlignment.RightHJustify, XLAlignmentHorizontalValues.Right, XLAlignmentHorizontalValues.Left)
                _owner.Apply(Sub(p)
                                 For Each c As IXLCell In p.Targets(_name, _x, _y)
                                     c.Style.Alignment.Horizontal = align
                                 Next
                             End Sub)
            End Set
        End Property

        ''' <summary>Font size in points.</summary>
        Public WriteOnly Property FontPoint As Single
            Set(value As Single)
                _owner.Apply(Sub(p)
                                 For Each c As IXLCell In p.Targets(_name, _x, _y)
                                     c.Style.Font.FontSize = value
                                 Next
                             End Sub)
            End Set
        End Property

    End Class

End Namespace
