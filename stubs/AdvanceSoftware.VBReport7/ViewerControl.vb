' Stand-in for AdvanceSoftware VB-Report 7's ViewerControl, written for this project from its
' callers: it lists the document's values and saves it as .xlsx; printer and PDF do nothing.

''' <summary>
''' Report viewer placed on a form. A tool bar (print, save) sits over a read-only list of the
''' document's pages.
''' </summary>
Public Class ViewerControl
    Inherits Control

    Private ReadOnly _toolBar As New ToolStrip()
    Private ReadOnly _printButton As New ToolStripButton("印刷")
    Private ReadOnly _saveButton As New ToolStripButton("保存")
    Private ReadOnly _list As New Viewer.DocumentList()
    Private _document As Document
    Private _showToolBar As Boolean = True

    Public Sub New()
        _toolBar.GripStyle = ToolStripGripStyle.Hidden
        _toolBar.Items.Add(_printButton)
        _toolBar.Items.Add(_saveButton)
        _list.Dock = DockStyle.Fill
        Controls.Add(_list)
        Controls.Add(_toolBar)
        AddHandler _printButton.Click, Sub(s, e) PrintOut()
        AddHandler _saveButton.Click, AddressOf SaveButton_Click
        UpdateButtons()
    End Sub

    ''' <summary>The document shown; setting it fills the list.</summary>
    Public Property Document As Document
        Get
            Return _document
        End Get
        Set(value As Document)
            _document = value
            _list.ShowDocument(value)
            UpdateButtons()
        End Set
    End Property

    ''' <summary>Drops the document and empties the list.</summary>
    Public Sub Clear()
        Document = Nothing
    End Sub

    Public Property ShowToolBar As Boolean
        Get
            Return _showToolBar
        End Get
        Set(value As Boolean)
            _showToolBar = value
            _toolBar.Visible = value
        End Set
    End Property

    Public Property ShowPrintButton As Boolean
        Get
            Return _printButton.Available
        End Get
        Set(value As Boolean)
            _printButton.Available = value
        End Set
    End Property

    Public Property ShowSaveButton As Boolean
        Get
            Return _saveButton.Available
        End Get
        Set(value As Boolean)
            _saveButton.Available = value
        End Set
    End Property

    ''' <summary>Only held: the list has no zoom.</summary>
    Public Property ViewZoom As Integer

    ''' <summary>File name (without folder) that the save button proposes.</summary>
    Public Property SaveFileName As String = String.Empty

    ''' <summary>Only held: the save button always writes .xlsx.</summary>
    Public Property SaveKind As SaveKind

    ''' <summary>Only held.</summary>
    Public Property ReleaseExcelTask As ReleaseExcelTask

    ''' <summary>Printer choice. There is no printer here, so nothing is kept.</summary>
    Public Sub SetPrinter(flag As Boolean, printerName As String)
    End Sub

    ''' <summary>Printing. There is no printer here, so nothing is printed.</summary>
    Public Sub PrintOut()
    End Sub

    ''' <summary>PDF output. There is no renderer here, so no file is written.</summary>
    Public Sub SavePDF(path As String)
    End Sub

    ''' <summary>Writes the document's pages to path as an .xlsx workbook.</summary>
    Public Sub SaveAs(path As String, version As xlsxVersion)
        If _document Is Nothing Then
            Throw New InvalidOperationException("保存する帳票がありません。")
        End If
        _document.SaveAs(path)
    End Sub

    Private Sub UpdateButtons()
        _printButton.Enabled = _document IsNot Nothing
        _saveButton.Enabled = _document IsNot Nothing
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs)
        Using dialog As New SaveFileDialog()
            dialog.Filter = "Excel ブック (*.xlsx)|*.xlsx"
            dialog.FileName = SaveFileName
            If dialog.ShowDialog(FindForm()) = DialogResult.OK Then
                SaveAs(dialog.FileName, xlsxVersion.xlsx2007)
            End If
        End Using
    End Sub

End Class
