' Shows a VBReport7 document in a maximized viewer and lets the caller print or save it without
' user interaction. GetDocument must run first, because it clears the viewer and attaches the
' document that PrintOut, PrintOutPDFWrite, AutoSavePDF and AutoSaveExcel then act on.
Imports AdvanceSoftware

Public Class ViewerDialog

    Private document As AdvanceSoftware.VBReport7.Document

    Public Sub GetDocument(ByVal doc As AdvanceSoftware.VBReport7.Document, Optional ByVal name As String = "", Optional ByVal SaveKindValue As Integer = 0, _
    Optional ByVal SavePreviewButton As Boolean = True)

        document = doc

        Me.viewer.Clear()
        Me.viewer.ShowToolBar = True
        Me.viewer.ViewZoom = -1
        Me.viewer.SaveFileName = name
        'プレビューのデフォルト保存先'
        Select Case SaveKindValue
            ' SaveKindValue maps 0 to Doc, 1 to Xls and 2 to Pdf; any other value leaves the
            ' viewer's current save kind unchanged.
            Case 0
                Me.viewer.SaveKind = VBReport7.SaveKind.Doc
            Case 1
                Me.viewer.SaveKind = VBReport7.SaveKind.Xls
            Case 2
                Me.viewer.SaveKind = VBReport7.SaveKind.Pdf
        End Select
        'プレビュー保存・印刷ボタンを表示しない'
        Me.viewer.ShowPrintButton = SavePreviewButton
        Me.viewer.ShowSaveButton = SavePreviewButton

        Me.viewer.Document = document

        Me.WindowState = FormWindowState.Maximized

    End Sub

    Public Sub PrintOut(ByVal ExcelFileName As String)
        ' The printer driver is looked up by the Excel file's name without its extension, and a
        ' blank result keeps the viewer's current printer.
        Dim DriverName As String = MyUtility.clsUtil.GetPrinterIni(MyUtility.Folder.GetFileNameWithoutExtension(ExcelFileName), "DRIVER")
        If DriverName.Trim.Length > 0 Then
            Me.viewer.SetPrinter(False, DriverName)
        End If
        Me.viewer.PrintOut()
    End Sub

    Public Sub PrintOutPDFWrite(ByVal PDFWrite As String)
        Me.viewer.SetPrinter(False, PDFWrite)
        Me.viewer.PrintOut()
    End Sub

    Public Sub AutoSavePDF(ByVal PdfFileFullPath As String)
        Me.viewer.SavePDF(PdfFileFullPath)
    End Sub

    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click

        Me.Close()

    End Sub

    Public Sub AutoSaveExcel(ByVal ExcelFileFullPath As String)
        ' The xlsx 2007 format is passed every time, whatever extension the path has.
        Me.viewer.SaveAs(ExcelFileFullPath, AdvanceSoftware.VBReport7.xlsxVersion.xlsx2007)
    End Sub

End Class
