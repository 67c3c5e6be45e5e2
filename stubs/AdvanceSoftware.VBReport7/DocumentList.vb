' Stand-in for AdvanceSoftware VB-Report 7's preview, written for this project from its callers:
' no page is drawn; the viewer lists what each page of the document holds.

Imports ClosedXML.Excel

Namespace Viewer

    ''' <summary>
    ''' Read-only list inside ViewerControl: one line per filled cell (page, cell, text).
    ''' </summary>
    Public Class DocumentList
        Inherits ListView

        Public Sub New()
            View = System.Windows.Forms.View.Details
            FullRowSelect = True
            GridLines = True
            HideSelection = False
            Columns.Add("ページ", 120)
            Columns.Add("セル", 60)
            Columns.Add("内容", 600)
        End Sub

        Friend Sub ShowDocument(doc As Document)
            BeginUpdate()
            Try
                Items.Clear()
                If doc IsNot Nothing Then
                    For Each sheet As IXLWorksheet In doc.Book.Worksheets
                        For Each cell As IXLCell In sheet.CellsUsed()
                            Items.Add(New ListViewItem(New String() {sheet.Name, cell.Address.ToStringRelative(), cell.GetFormattedString()}))
                        Next
                    Next
                End If
            Finally
                EndUpdate()
            End Try
        End Sub

    End Class

End Namespace
