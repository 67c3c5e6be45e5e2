Imports System.ComponentModel
Imports FarPoint.Win.Spread
Imports Xunit

''' <summary>
''' The grid as the screens use it: a CommonControl.ExSpread with one sheet, set up the way the
''' designers set it up, on a form.
''' </summary>
Public Class SpreadTests

    ''' <summary>
    ''' Column indexes of the test sheet. GridForm gives each column its own cell type, in this
    ''' order: text, number, check box, combo box, date and button.
    ''' </summary>
    Private Enum Col
        Name = 0
        Price
        Selected
        Kubun
        Day
        Search
    End Enum

    ''' <summary>
    ''' Built the way designer code builds a grid. BeginInit is called on grid and sheet, and layout
    ''' is suspended. The sheet is added and reset, its counts and cell types set, and the controls
    ''' added. Then EndInit is called and layout resumed.
    ''' </summary>
    Private NotInheritable Class GridForm
        Inherits Form

        Friend ReadOnly spdList As New CommonControl.ExSpread
        Friend ReadOnly spdSheet As New SheetView
        Friend ReadOnly txtOther As New TextBox
        ''' <summary>
        ''' Each LeaveCell adds "row,column-&gt;newRow,newColumn", so a test reads which moves
        ''' raised the event and in what order.
        ''' </summary>
        Friend ReadOnly Moves As New List(Of String)

        Public Sub New()
            CType(spdList, ISupportInitialize).BeginInit()
            CType(spdSheet, ISupportInitialize).BeginInit()
            SuspendLayout()
            spdList.Location = New Point(8, 8)
            spdList.Size = New Size(600, 160)
            ' The colour the active row takes while the grid has focus, which the colour test
            ' checks.
            spdList.FocusColor = Color.LightYellow
            spdList.Sheets.AddRange(New SheetView() {spdSheet})
            spdSheet.Reset()
            spdSheet.ColumnCount = 6
            spdSheet.RowCount = 4
            spdSheet.Columns.Get(Col.Name).CellType = New CellType.TextCellType With {.MaxLength = 20}
            spdSheet.Columns.Get(Col.Price).CellType = New CellType.NumberCellType With {.DecimalPlaces = 2, .ShowSeparator = True}
            spdSheet.Columns.Get(Col.Selected).CellType = New CellType.CheckBoxCellType
            ' Items are the shown texts and ItemData the stored values. EditorValue.ItemData makes
            ' Value hold "0" or "1" while Text shows 有効 or 削除.
            spdSheet.Columns.Get(Col.Kubun).CellType = New CellType.ComboBoxCellType With {
                .Items = {"有効", "削除"}, .ItemData = {"0", "1"}, .EditorValue = CellType.EditorValue.ItemData}
            spdSheet.Columns.Get(Col.Day).CellType = New CellType.DateTimeCellType With {
                .DateTimeFormat = CellType.DateTimeFormat.UserDefined, .UserDefinedFormat = "yyyy/MM/dd"}
            spdSheet.Columns.Get(Col.Search).CellType = New CellType.ButtonCellType
            txtOther.Location = New Point(8, 180)
            Controls.Add(spdList)
            Controls.Add(txtOther)
            CType(spdList, ISupportInitialize).EndInit()
            CType(spdSheet, ISupportInitialize).EndInit()
            ResumeLayout(False)
            ' The handler is added after construction is complete, so only moves made after it are
            ' recorded.
            AddHandler spdList.LeaveCell, Sub(sender As Object, e As LeaveCellEventArgs) Moves.Add($"{e.Row},{e.Column}->{e.NewRow},{e.NewColumn}")
        End Sub
    End Class


    <Fact>
    Public Sub EachCellShowsItsValueAsItsCellTypeFormatsIt()
        Using f As New GridForm()
            Dim sheet As SheetView = f.spdList.ActiveSheet

            ' A number stored in a text cell comes back as its text, "123".
            sheet.Cells(0, Col.Name).Value = 123
            Assert.Equal("123", sheet.Cells(0, Col.Name).Text)

            sheet.Cells(0, Col.Price).Value = 1234.5
            ' Two decimals and the separator turn 1234.5 into "1,234.50". Typed text "2,000"
            ' parses back to the Decimal 2000, and an empty string stored as Value reads back as
            ' Nothing with empty text.
            Assert.Equal("1,234.50", sheet.Cells(0, Col.Price).Text)
            sheet.Cells(1, Col.Price).Text = "2,000"
            Assert.Equal(2000D, sheet.Cells(1, Col.Price).Value)
            sheet.Cells(2, Col.Price).Value = ""
            Assert.Null(sheet.Cells(2, Col.Price).Value)
            Assert.Equal("", sheet.Cells(2, Col.Price).Text)

            sheet.Cells(0, Col.Selected).Value = "True"
            ' The string "True" and the number 0 are both read back as Booleans.
            sheet.Cells(1, Col.Selected).Value = 0
            Assert.Equal(True, sheet.Cells(0, Col.Selected).Value)
            Assert.Equal(False, sheet.Cells(1, Col.Selected).Value)
            Assert.Equal("True", sheet.Cells(0, Col.Selected).Text)

            ' Setting Value "1" shows the second item, 削除; setting Text 有効 stores its ItemData
            ' "0".
            sheet.Cells(0, Col.Kubun).Value = "1"
            Assert.Equal("削除", sheet.Cells(0, Col.Kubun).Text)
            sheet.Cells(1, Col.Kubun).Text = "有効"
            Assert.Equal("0", sheet.Cells(1, Col.Kubun).Value)

            ' The user format reads and writes dates as yyyy/MM/dd in both directions.
            sheet.Cells(0, Col.Day).Text = "2024/04/01"
            Assert.Equal(New Date(2024, 4, 1), sheet.Cells(0, Col.Day).Value)
            sheet.Cells(1, Col.Day).Value = New Date(2016, 10, 22)
            Assert.Equal("2016/10/22", sheet.Cells(1, Col.Day).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ACellTypeSetOnOneCellGoesBeforeItsColumns()
        Using f As New GridForm()
            Dim sheet As SheetView = f.spdList.ActiveSheet
            ' Only row 1's Name cell gets a number type with no decimals. The same "0012" then
            ' shows as "12" there, and stays "0012" in row 0 under the column's text type.
            sheet.Cells(1, Col.Name).CellType = New CellType.NumberCellType With {.DecimalPlaces = 0}

            sheet.Cells(0, Col.Name).Value = "0012"
            sheet.Cells(1, Col.Name).Value = "0012"

            Assert.Equal("0012", sheet.Cells(0, Col.Name).Text)
            Assert.Equal("12", sheet.Cells(1, Col.Name).Text)
            Assert.IsType(Of CellType.NumberCellType)(sheet.GetCellType(1, Col.Name))
            Assert.IsType(Of CellType.TextCellType)(sheet.GetCellType(0, Col.Name))
        End Using
    End Sub

    <Fact>
    Public Sub RemovingARowMovesTheRowsBelowUp()
        Using f As New GridForm()
            Dim sheet As SheetView = f.spdList.ActiveSheet
            For r As Integer = 0 To 3
                sheet.Cells(r, Col.Name).Value = "row" & r
                ' Tags mark each row's original index, so the test can see that a row's data moves
                ' with it.
                sheet.Cells(r, Col.Price).Tag = r
            Next

            ' Removing row 1 shifts rows 2 and 3 up: index 1 now holds "row2" and its tag 2.
            sheet.Rows(1).Remove()
            Assert.Equal({"row0", "row2", "row3"}, Names(sheet))
            Assert.Equal(2, sheet.Cells(1, Col.Price).Tag)

            ' Remove(0, 2) takes two rows from index 0, leaving only row3. AddRows then inserts a
            ' blank row before it.
            sheet.Rows.Remove(0, 2)
            Assert.Equal({"row3"}, Names(sheet))

            sheet.AddRows(0, 1)
            Assert.Equal({"", "row3"}, Names(sheet))

            ' Dropping RowCount to 0 and raising it again gives empty rows, not the old contents.
            sheet.RowCount = 0
            sheet.RowCount = 2
            Assert.Equal({"", ""}, Names(sheet))
        End Using
    End Sub

    ''' <summary>
    ''' The Text of the Name column of each row, top to bottom.
    ''' </summary>
    Private Shared Function Names(sheet As SheetView) As String()
        Return Enumerable.Range(0, sheet.RowCount).Select(Function(r) sheet.Cells(r, Col.Name).Text).ToArray()
    End Function

    <Fact>
    Public Sub MovingTheActiveCellRaisesLeaveCellAndMovesTheRowColour()
        Using f As New GridForm()
            Dim sheet As SheetView = f.spdList.ActiveSheet
            ' The form is shown and messages pumped so the grid has a handle and can take focus.
            ' With focus, active row 0 takes the FocusColor.
            f.Show()
            Pump()
            f.spdList.Focus()
            Pump()
            Assert.Equal(Color.LightYellow, sheet.Rows(0).BackColor)

            ' Moving the active cell in code raises LeaveCell from 0,0 to 2,1. It moves the colour
            ' to row 2 and returns row 0 to Color.Empty.
            sheet.SetActiveCell(2, Col.Price)
            Assert.Equal({"0,0->2,1"}, f.Moves)
            Assert.Equal(2, sheet.ActiveRowIndex)
            Assert.Equal(Color.LightYellow, sheet.Rows(2).BackColor)
            Assert.Equal(Color.Empty, sheet.Rows(0).BackColor)

            ' Changing only ActiveRowIndex keeps column 1.
            sheet.ActiveRowIndex = 3
            Assert.Equal({"0,0->2,1", "2,1->3,1"}, f.Moves)
            Assert.Equal(Color.LightYellow, sheet.Rows(3).BackColor)
            Assert.Equal(Color.Empty, sheet.Rows(2).BackColor)

            ' Focus leaving the grid for the text box clears the colour from every row.
            f.txtOther.Focus()
            Pump()
            Assert.All(Enumerable.Range(0, sheet.RowCount), Sub(r) Assert.Equal(Color.Empty, sheet.Rows(r).BackColor))
        End Using
    End Sub

End Class
