Imports ClosedXML.Excel
Imports MySqlDB
Imports Xunit

''' <summary>
''' The print slip issued by 006's frmPrint_401V2 for one T_PRINT row, as MMX104 issues it.
''' </summary>
Public Class PrintTests

    ''' <summary>
    ''' Checks that frmPrint_401V2 fills a slip's marker cells from one T_PRINT row. The test seeds
    ''' a row for 入力者 9901 and opens the form with the matching four key values. The viewer output
    ''' is saved as Excel, and each value is read from the cell to the right of its marker label in
    ''' column A.
    ''' </summary>
    <Fact>
    Public Sub IssuingASlipWritesTheRowIntoTheMarkerCells()
        Ui.ProgramFiles()
        Dim connected As Boolean
        SqlDB.Sql_Connect(connected)
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        Dim cmd As SqlserCommand = SqlDB.GetCommand()
        cmd.AddQuery("DELETE FROM T_PRINT WHERE 入力者 = 9901")
        cmd.AddQuery("INSERT INTO T_PRINT (管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, TKCODE, TKNAME, SHNAME, SURYO_ATAI, HACCHU_BI) " &
                     "VALUES (990101, 9901, 20241105, 'P-001', 0, 1234, '株式会社テスト印刷', '会社案内パンフレット', 12345, 20241101)")
        ' Execute runs the queued delete and insert together; the delete first keeps exactly one
        ' row for this key across runs.
        Assert.Equal(SqlDB.SqlStatus.OK, cmd.Execute())

        ' Direct mode, as MMX104 issues it: the slip opens in the viewer, which saves it as Excel.
        Dim saveTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "slip_test.xlsx")
        IO.File.Delete(saveTo)
        ' The four TARGET values equal the inserted row's 入力者, 計算日, 見積ＩＤ and 見積ＩＤ枝番, so the form
        ' selects that row.
        Using frm As New MyPrintMaster.frmPrint_401V2 With {.TARGET_INPUT = 9901, .TARGET_YMD = 20241105, .TARGET_ID = "P-001", .TARGET_EDA = 0}
            Ui.WhenShown(Of MyPrintMaster.ViewerDialog)(Sub() frm.ShowDialog(),
                                                        Sub(viewer)
                                                            viewer.AutoSaveExcel(saveTo)
                                                            viewer.Close()
                                                        End Sub)
        End Using

        Using book As New XLWorkbook(saveTo)
            Dim sheet As IXLWorksheet = book.Worksheet(1)
            Dim marker = Function(name As String) sheet.Column(1).CellsUsed().First(Function(c) c.GetString() = name).CellRight().GetString()
            ' Text fields get a leading space, and the number 12345 gets a thousands separator.
            Assert.Equal(" 株式会社テスト印刷", marker("受注先名"))
            Assert.Equal(" 会社案内パンフレット", marker("商品名"))
            Assert.Equal("12,345", marker("数量数値"))
            Assert.Equal(" 1234", marker("得意先コード"))
            ' The eight-digit HACCHU_BI is rewritten with 年, 月 and 日 and zero-padded month and
            ' day.
            Assert.Equal("2024年11月01日", marker("発注日"))
        End Using
    End Sub

End Class
