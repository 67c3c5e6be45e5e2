Imports ClosedXML.Excel
Imports FarPoint.Win.Spread
Imports MySqlDB
Imports Xunit

''' <summary>
''' 見積書作成 (MMX103) as the menu opens it: an estimate of staff 9853 is made from a saved cost
''' calculation, saved, reopened by its 見積管理番号 and printed.
''' </summary>
Public Class EstimateTests

    ''' <summary>
    ''' Each test starts from the same state: the program files, the administrator's colours,
    ''' profile and user, a connection, staff 9853 with no estimates or cost calculations, and
    ''' transaction method 53 under 区分ＩＤ 601 named 試験払い.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        ' As frmLogin sets them for the administrator.
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo With {.LoginCode = "9999", .LoginNM = "システム管理者", .LoginMenuNo = "40499999"}
        Dim connected As Boolean = False
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
        ' Estimates are also removed by customer name, because AnEstimateWithoutLinesIsRefused
        ' expects no estimate under that name and a leftover from an earlier run would fail it.
        Run("DELETE FROM T_MITSUMORI WHERE 入力者 = 9853 OR 受注先名称 = '見積試験商事'",
            "DELETE FROM T_GENKA WHERE 入力者 = 9853",
            "DELETE FROM M_SYAIN WHERE 社員コード = 9853",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9853, '見積 五郎')",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 601 AND 区分コード = 53",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 601, 53, 60100053, '試験払い')")
    End Sub

    ''' <summary>
    ''' Returns the rows as an array so that the tests can use LINQ and index the first row.
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As DataRow()
        Return SqlDB.SqlSelect(sql).Rows.Cast(Of DataRow)().ToArray()
    End Function

    ''' <summary>
    ''' Joins the texts of the named controls with single spaces in the order given, so one
    ''' assertion checks several fields; an empty text leaves two spaces side by side.
    ''' </summary>
    Private Shared Function Texts(ByVal frm As Form, ParamArray names() As String) As String
        Return String.Join(" ", names.Select(Function(n) Find(Of Control)(frm, n).Text))
    End Function

    ''' <summary>The lines of a grid that hold a name, as "name amount".</summary>
    Private Shared Function Lines(ByVal frm As Form, ByVal name As String) As String()
        ' Column 0 holds the name and column 1 the amount; rows whose first cell is empty are
        ' skipped, so the grid's blank rows never appear in the result.
        Dim sheet As SheetView = Find(Of FpSpread)(frm, name).ActiveSheet
        Return Enumerable.Range(0, sheet.RowCount).Where(Function(r) sheet.Cells(r, 0).Text <> "").Select(Function(r) sheet.Cells(r, 0).Text & " " & sheet.Cells(r, 1).Text).ToArray()
    End Function

    ''' <summary>The screen as the menu shows it, in the main menu's panel.</summary>
    Private Shared Function OpenScreen(ByVal owner As Form) As mestimate.MMX103
        ' On a fresh owner the first call adds a filling panel, sizes the owner and shows it;
        ' later calls reuse that panel, so a second screen replaces the first as the menu would.
        ' Pump lets the load and shown events finish before the test touches any control.
        Dim panel As Panel = owner.Controls.OfType(Of Panel)().SingleOrDefault()
        If panel Is Nothing Then
            panel = New Panel With {.Dock = DockStyle.Fill}
            owner.Controls.Add(panel)
            owner.Size = New Size(1100, 760)
            owner.Show()
        End If
        Dim frm As New mestimate.MMX103
        FormLauncher.Launcher.ShowFormMenu(frm, owner, panel, 0)
        Pump()
        Return frm
    End Function

    ''' <summary>Clicks into a box, replaces what it holds with the text, and presses Enter there.</summary>
    Private Shared Sub Enter(ByVal frm As Form, ByVal name As String, ByVal text As String)
        Dim box As TextBoxBase = Find(Of TextBoxBase)(frm, name)
        box.Focus()
        box.SelectAll()
        Type(box, text)
        Press(box, Keys.Enter)
        Pump()
    End Sub

    Private Shared Sub ClickButton(ByVal frm As Form, ByVal name As String)
        Find(Of Button)(frm, name).PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub AnEstimateMadeFromACostCalculationIsSavedAndReopenedByItsNumber()
        ' Two cost calculations share 見積ＩＤ ES-9853-A with branches 0 and 1, and each has a design
        ' charge of 20000; the expected total is 50,000 + 80,000 + one 20,000 = 150,000, so only
        ' one design charge is taken.
        For Each row In {New With {.No = 985300001, .Eda = 0, .Suryo = 1000, .Total = 50000}, New With {.No = 985300002, .Eda = 1, .Suryo = 2000, .Total = 80000}}
            Run($"INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 受注先名称, 相手担当者, 受注品名, 受注数量, 最終総額合計, 別請求_デザイン_売金額)
                 VALUES (0, {row.No}, 9853, 20240317, 'ES-9853-A', {row.Eda}, '見積試験商事', '山田', 'パンフレット', {row.Suryo}, {row.Total}, 20000)")
        Next
        Dim kanriNo As Long
        Using owner As New Form
            Dim frm As mestimate.MMX103 = OpenScreen(owner)
            ClickButton(frm, "btnNew")
            ' Entering the staff code, the date and the 見積ＩＤ fills in the staff name, the customer
            ' and the contact from the cost calculation.
            Enter(frm, "txt_InputCode", "9853")
            Enter(frm, "dte_MitsumoriYmd", "20240317")
            Enter(frm, "txt_Mitsumori_Id", "ES-9853-A")
            Assert.Equal("見積 五郎 見積試験商事 山田", Texts(frm, "dsp_InputName", "txt_TkName", "txt_AiteTanto"))
            ' btnMitsumori loads the product lines into spdList, and btnBetsu loads the separate
            ' charges into spdBetsu.
            ClickButton(frm, "btnMitsumori")
            ClickButton(frm, "btnBetsu")
            Assert.Equal({"パンフレット　1,000 50,000", "パンフレット　2,000 80,000"}, Lines(frm, "spdList"))
            Assert.Equal({"デザイン 20,000"}, Lines(frm, "spdBetsu"))
            Assert.Equal("150,000 円", Texts(frm, "lblGide"))
            Enter(frm, "txt_TorihikiHohoCode", "53")
            Enter(frm, "dte_MitsumoriPrintYmd", "20240320")

            ' The answers are registered before F3 because the boxes are modal; each list collects
            ' the captions of the boxes it answered.
            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            Dim told As List(Of String) = Answer("情報", DialogResult.OK)
            Press(Find(Of Control)(frm, "dte_MitsumoriPrintYmd"), Keys.F3)
            Pump()
            Assert.Equal({"保存確認"}, confirmed)
            Assert.Equal({"情報"}, told)
            ' After the save the management number box is enabled again, so the screen is back at
            ' its first step.
            Assert.True(Find(Of Control)(frm, "txt_KanriNo").Enabled)

            ' Three lines are stored in order: the two product lines with 明細区分 0 and the design
            ' charge with 明細区分 1, with amounts stored without separators.
            Dim saved As DataRow() = Rows("SELECT * FROM T_MITSUMORI WHERE 入力者 = 9853 ORDER BY 見積行番号")
            Assert.Equal({"1 0 パンフレット　1,000 50000", "2 0 パンフレット　2,000 80000", "3 1 デザイン 20000"},
                         saved.Select(Function(r) $"{r("見積行番号")} {r("明細区分")} {r("明細品名")} {CInt(r("明細金額"))}"))
            ' Every line carries the same header: the print date 20240320 as 見積日, the calculation
            ' date, ID, customer, contact and method, and as 別請求管理番号 the number of the first cost
            ' calculation, 985300001.
            Assert.All(saved, Sub(r) Assert.Equal("20240320 20240317 ES-9853-A 見積試験商事 山田 53 試験払い 985300001",
                $"{r("見積日")} {r("計算日")} {r("見積ＩＤ")} {r("受注先名称")} {r("相手担当者")} {r("取引方法コード")} {r("取引方法名称")} {r("別請求管理番号")}"))
            kanriNo = CLng(saved(0)("見積管理番号"))
            ' Both cost calculations get the new 見積管理番号 written back, which links them to the
            ' estimate.
            Assert.Equal({kanriNo, kanriNo}, Rows("SELECT 見積管理番号 FROM T_GENKA WHERE 入力者 = 9853").Select(Function(r) CLng(r(0))))

            ' Reopened by its number in the screen the menu opens anew.
            frm = OpenScreen(owner)
            ClickButton(frm, "btnEdit")
            Enter(frm, "txt_KanriNo", kanriNo.ToString)
            ' The stored print date 20240320 is shown as 2024/03/20.
            Assert.Equal("見積 五郎 ES-9853-A 見積試験商事 53 試験払い 2024/03/20", Texts(frm, "dsp_InputName", "txt_Mitsumori_Id", "txt_TkName", "txt_TorihikiHohoCode", "txt_TorihikiHohoName", "dte_MitsumoriPrintYmd"))
            Assert.Equal({"パンフレット　1,000 50,000", "パンフレット　2,000 80,000"}, Lines(frm, "spdList"))
            Assert.Equal({"デザイン 20,000"}, Lines(frm, "spdBetsu"))
            Assert.True(Find(Of Control)(frm, "FuncPrint").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ThePrintedEstimateHoldsTheCustomerLinesAndTotal()
        ' The lines have 明細区分 0 and 1, and both are printed under 明細; the total is 3000 + 1500 =
        ' 4500.
        For Each line In {New With {.Gyo = 1, .Kbn = 0, .Name = "名刺", .Kingaku = 3000}, New With {.Gyo = 2, .Kbn = 1, .Name = "版下", .Kingaku = 1500}}
            Run($"INSERT INTO T_MITSUMORI (削除区分, 見積管理番号, 見積行番号, 明細区分, 見積日, 入力者, 受注先名称, 取引方法名称, 明細品名, 明細金額)
                 VALUES (0, 98530001, {line.Gyo}, {line.Kbn}, 20240321, 9853, '見積試験商事', '試験払い', '{line.Name}', {line.Kingaku})")
        Next
        Dim saveTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "estimate_9853.xlsx")
        ' Removing the file first keeps a workbook from an earlier run from passing the checks;
        ' File.Delete does not throw when the file is absent.
        IO.File.Delete(saveTo)
        Using owner As New Form
            Dim frm As mestimate.MMX103 = OpenScreen(owner)
            Enter(frm, "txt_KanriNo", "98530001")
            Dim confirmed As List(Of String) = Answer("印刷確認", DialogResult.Yes)
            ' F7 starts the print; once the viewer dialog shows, it is saved as a workbook and
            ' closed, and WhenShown returns after that.
            Ui.WhenShown(Of MyPrintMaster.ViewerDialog)(Sub() Press(Find(Of Control)(frm, "txt_TkName"), Keys.F7),
                                                        Sub(viewer)
                                                            viewer.AutoSaveExcel(saveTo)
                                                            viewer.Close()
                                                        End Sub)
            Assert.Equal({"印刷確認"}, confirmed)
        End Using
        Using book As New XLWorkbook(saveTo)
            Dim sheet As IXLWorksheet = book.Worksheet(1)
            ' Finds the first used cell in column A that holds the label and returns the cell to
            ' its right, so the checks do not depend on fixed cell addresses.
            Dim marker = Function(name As String) sheet.Column(1).CellsUsed().First(Function(c) c.GetString() = name).CellRight()
            Assert.Equal("見積試験商事 2024/03/21 試験払い 見積 五郎 4500", String.Join(" ", {"得意先", "見積日", "取引方法", "担当者", "合計金額"}.Select(Function(n) marker(n).GetString())))
            Dim first As IXLCell = marker("明細")
            ' The cell to the right of 明細 holds the first line's name, its right neighbour the
            ' amount, and the row below holds the second line.
            Assert.Equal("名刺 3000 版下 1500", $"{first.GetString()} {first.CellRight().GetString()} {first.CellBelow().GetString()} {first.CellBelow().CellRight().GetString()}")
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAnEstimateDeletesItsLinesAndUnlinksItsCostCalculation()
        ' Cost calculation 985300003 is linked to estimate 98530002 through 見積管理番号; the estimate
        ' has a line with 明細区分 0 and one with 明細区分 1.
        Run("INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 見積管理番号) VALUES (0, 985300003, 9853, 20240318, 'ES-9853-B', 0, 98530002)",
            "INSERT INTO T_MITSUMORI (削除区分, 見積管理番号, 見積行番号, 明細区分, 見積日, 入力者, 受注先名称, 明細品名, 明細金額)
             VALUES (0, 98530002, 1, 0, 20240322, 9853, '見積試験商事', '封筒', 800), (0, 98530002, 2, 1, 20240322, 9853, '見積試験商事', '版下', 500)")
        Using owner As New Form
            Dim frm As mestimate.MMX103 = OpenScreen(owner)
            Enter(frm, "txt_KanriNo", "98530002")
            ' Only the 明細区分 0 line is listed in spdList; the 明細区分 1 line does not appear there.
            Assert.Equal({"封筒 800"}, Lines(frm, "spdList"))
            Dim confirmed As List(Of String) = Answer("削除確認", DialogResult.Yes)
            ' F4 deletes after the confirmation answered above.
            Press(Find(Of Control)(frm, "txt_TkName"), Keys.F4)
            Pump()
            Assert.Equal({"削除確認"}, confirmed)
            Assert.True(Find(Of Control)(frm, "txt_KanriNo").Enabled)
        End Using
        Assert.Empty(Rows("SELECT 見積行番号 FROM T_MITSUMORI WHERE 見積管理番号 = 98530002"))
        ' The cost calculation stays, but its 見積管理番号 is reset to 0.
        Assert.Equal(0L, CLng(Rows("SELECT 見積管理番号 FROM T_GENKA WHERE 管理番号 = 985300003").Single()(0)))
    End Sub

    <Fact>
    Public Sub ATransactionCodeShowsItsName()
        Using owner As New Form
            Dim frm As mestimate.MMX103 = OpenScreen(owner)
            ClickButton(frm, "btnNew")
            ' Code 53 is the one the constructor inserted under 区分ＩＤ 601.
            Enter(frm, "txt_TorihikiHohoCode", "53")
            Assert.Equal("試験払い", Texts(frm, "txt_TorihikiHohoName"))
        End Using
    End Sub

    <Fact>
    Public Sub AnEstimateWithoutLinesIsRefused()
        Using owner As New Form
            Dim frm As mestimate.MMX103 = OpenScreen(owner)
            ClickButton(frm, "btnNew")
            ' Only a customer is entered and no lines are loaded, so F3 must end in an error box.
            Enter(frm, "txt_TkName", "見積試験商事")
            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            Press(Find(Of Control)(frm, "txt_TkName"), Keys.F3)
            Pump()
            Assert.Equal({"エラー"}, refused)
            Assert.True(Find(Of Control)(frm, "txt_TkName").Enabled)
        End Using
        ' The refused save wrote nothing under the customer name, which the constructor cleared.
        Assert.Empty(Rows("SELECT 見積管理番号 FROM T_MITSUMORI WHERE 受注先名称 = '見積試験商事'"))
    End Sub

End Class
