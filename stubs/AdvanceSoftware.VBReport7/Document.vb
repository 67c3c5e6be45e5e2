' Stand-in for AdvanceSoftware VB-Report 7's Document, written for this project from its callers:
' the finished pages of one report sheet, kept as a workbook of their own.

Imports ClosedXML.Excel

''' <summary>
''' What XlsxReport.GetDocument returns and ViewerControl shows and saves: one worksheet per page.
''' </summary>
Public Class Document

    Private ReadOnly _book As XLWorkbook

    Friend Sub New(book As XLWorkbook)
        _book = book
    End Sub

    ''' <summary>The pages, each a worksheet, in page order.</summary>
    Friend ReadOnly Property Book As XLWorkbook
        Get
            Return _book
        End Get
    End Property

    Friend Sub SaveAs(path As String)
        _book.SaveAs(path)
    End Sub

End Class
