Imports ClosedXML.Excel
Imports FarPoint.Win.Spread
Imports MySqlDB
Imports Xunit

''' <summary>
''' 原価計算明細入力 (MMX102) as the menu opens it: the branches of calculation CD-9853-A of staff
''' 9853 (as MMX101 saved them) get work categories, paper, printing and processing rows and the
''' footer; they are saved, reopened, copied, deleted and printed as the cost sheet.
''' </summary>
Public Class CostDetailTests

    ' Columns of the grids: paper (two rows a record), printing and processing.
    Private Const CODE As Integer = 0, NAME As Integer = 2
    ''' <summary>
    ''' Column indexes: KIRI1 to KINGAKU lie on the first row of a paper record, OMOSA to URI_KG on
    ''' its second row, and YOSO1 to URI_KINGAKU on the printing and processing grids. CODE and NAME
    ''' are shared by all grids.
    ''' </summary>
    Private Const KIRI1 As Integer = 7, KIRI2 As Integer = 8, TOSHI As Integer = 9, YOBI As Integer = 10, ZENSHI As Integer = 11, TANKA As Integer = 12, KINGAKU As Integer = 13
    Private Const OMOSA As Integer = 0, IRI_KG As Integer = 3, URI_KG As Integer = 5
    Private Const YOSO1 As Integer = 3, YOSO2 As Integer = 5, URI_TANKA As Integer = 7, IRI_KINGAKU As Integer = 8, URI_KINGAKU As Integer = 9

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this constructor runs before every test. It
    ''' connects, removes the rows that an earlier run left for staff 9853 and its 管理番号 range, and
    ''' writes the masters afresh.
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
        ' The lot rows give code 98531 in 8 / sell 10 from a run count of 0 and in 6 / sell 8 from
        ' 1000, and give code 98532 in 2 / sell 3. The expected amounts in the tests are built on
        ' these rates.
        Run("DELETE FROM T_YOSHI WHERE 管理番号 BETWEEN 985300001 AND 985300009",
            "DELETE FROM T_INSATSU WHERE 管理番号 BETWEEN 985300001 AND 985300009",
            "DELETE FROM T_KAKO WHERE 管理番号 BETWEEN 985300001 AND 985300009",
            "DELETE FROM T_GENKA WHERE 入力者 = 9853",
            "DELETE FROM M_SYAIN WHERE 社員コード = 9853",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9853, '明細 五郎')",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 501 AND 区分コード = 53",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 501, 53, 50100053, '明細作業')",
            "DELETE FROM M_KAMI WHERE 紙コード = 98531",
            "INSERT INTO M_KAMI (削除区分, 紙コード, 紙名称, 単価区分, 紙単価) VALUES (0, 98531, '明細コート紙', 0, 120)",
            "DELETE FROM M_KAKO WHERE 加工印刷コード IN (98531, 98532)",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 加工印刷区分) VALUES (0, 98531, '明細オフセット', 1), (0, 98532, '明細断裁', 0)",
            "DELETE FROM M_KAKOTANKA WHERE 加工印刷コード IN (98531, 98532)",
            "INSERT INTO M_KAKOTANKA (削除区分, 加工印刷コード, 行番号, ロット数, 入単価, 売単価) VALUES (0, 98531, 1, 0, 8, 10), (0, 98531, 2, 1000, 6, 8), (0, 98532, 1, 0, 2, 3)")
    End Sub

    ''' <summary>A T_GENKA row as MMX101 saves it: 管理番号 985300000 + no, quantity 1000 on every branch.</summary>
    Private Shared Sub InsertBranch(ByVal no As Integer, ByVal id As String, ByVal eda As Integer, Optional ByVal footer As String = "")
        ' 管理番号 is 985300000 + no, so numbers 1 to 9 stay inside the range that the constructor
        ' deletes. The footer text is pasted in as the last two SQL values, 運賃 and 販売総額, and
        ' becomes two NULLs when it is omitted.
        Run($"INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 受注先名称, 受注品名, 受注数量, 運賃, 販売総額)
             VALUES (0, {985300000 + no}, 9853, 20240317, '{id}', {eda}, '明細商事', '会社案内', 1000, {If(footer = "", "NULL, NULL", footer)})")
    End Sub

    Private Shared Function Rows(ByVal sql As String) As DataRow()
        Return SqlDB.SqlSelect(sql).Rows.Cast(Of DataRow)().ToArray()
    End Function

    Private Shared Function Texts(ByVal frm As Form, ParamArray names() As String) As String
        Return String.Join(" ", names.Select(Function(n) Find(Of Control)(frm, n).Text))
    End Function

    ''' <summary>The screen as the menu shows it, in the main menu's panel.</summary>
    Private Shared Function OpenScreen(ByVal owner As Form) As mestimate.MMX102
        ' The first call creates the panel, then sizes and shows the owner. Later calls find that
        ' panel and open the new screen in it, which is how a test reopens the screen. A second
        ' panel on the owner would make SingleOrDefault throw.
        Dim panel As Panel = owner.Controls.OfType(Of Panel)().SingleOrDefault()
        If panel Is Nothing Then
            panel = New Panel With {.Dock = DockStyle.Fill}
            owner.Controls.Add(panel)
            owner.Size = New Size(1400, 900)
            owner.Show()
        End If
        Dim frm As New mestimate.MMX102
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

    ''' <summary>Types the key: 入力者, 計算日, 見積ID, 枝番 with Enter on the last one.</summary>
    Private Shared Sub EnterKey(ByVal frm As Form, ByVal id As String, ByVal eda As Integer)
        Enter(frm, "txt_InputCode", "9853")
        Enter(frm, "dte_MitsumoriYmd", "20240317")
        Enter(frm, "txt_Mitsumori_Id", id)
        Enter(frm, "num_IdEda", eda.ToString)
    End Sub

    ''' <summary>Clicks each cell of the grid in turn and types into it; a last click leaves the last cell.</summary>
    Private Shared Sub TypeCells(ByVal spread As FpSpread, ByVal row As Integer, ParamArray cells() As Object)
        ' cells is read as triples of row, column and text. For example, 0, CODE, "53" clicks row
        ' 0, column 0 and types 53. The closing click on the NAME cell of row ends the edit, so
        ' the last typed value is taken before the caller reads the grid.
        For i As Integer = 0 To cells.Length - 1 Step 3
            Click(spread, CInt(cells(i)), CInt(cells(i + 1)))
            Pump()
            Type(spread.EditingControl, cells(i + 2).ToString)
        Next
        Click(spread, row, NAME)
        Pump()
    End Sub

    Private Shared Function CellText(ByVal spread As FpSpread, ByVal row As Integer, ParamArray columns() As Integer) As String
        Return String.Join(" ", columns.Select(Function(c) spread.ActiveSheet.Cells(row, c).Text))
    End Function

    Private Shared Function Footer(ByVal frm As Form) As String
        Return Texts(frm, "dsp_IriTotal", "dsp_UriTotal", "dsp_Ararigaku", "dsp_Arariritsu", "dsp_SeisanSogaku", "dsp_EigyoKanrihi",
                     "dsp_HanbaiSogaku", "num_HanbaiTanka", "dsp_SaisyuSogakukei")
    End Function

    Private Shared Sub Save(ByVal frm As Form)
        ' Answer is set up before F3 so that the confirmation box raised by the save gets Yes. The
        ' list then proves that exactly one box with that caption appeared.
        Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
        Press(Find(Of Control)(frm, "txt_ShName"), Keys.F3)
        Pump()
        Assert.Equal({"保存確認"}, confirmed)
    End Sub

    <Fact>
    Public Sub ABranchsRowsAndFooterAreSavedAndReopenedByItsKey()
        InsertBranch(1, "CD-9853-A", 0)
        Using owner As New Form
            Dim frm As mestimate.MMX102 = OpenScreen(owner)
            EnterKey(frm, "CD-9853-A", 0)
            Assert.Equal("明細商事 会社案内 1000", Texts(frm, "txt_TkName", "txt_ShName", "num_Suryo"))

            TypeCells(Find(Of FpSpread)(frm, "spdSagyo"), 1, 0, CODE, "53")
            Dim paper As FpSpread = Find(Of FpSpread)(frm, "spdList")
            TypeCells(paper, 0, 0, CODE, "98531", 1, OMOSA, "100", 1, URI_KG, "150", 0, KIRI1, "1", 0, KIRI2, "4", 0, TOSHI, "1000", 0, YOBI, "100")
            Dim printing As FpSpread = Find(Of FpSpread)(frm, "spdInsatsu")
            TypeCells(printing, 0, 0, CODE, "98531", 0, YOSO1, "2000", 0, YOSO2, "2")
            Dim processing As FpSpread = Find(Of FpSpread)(frm, "spdKako")
            TypeCells(processing, 0, 0, CODE, "98532", 0, YOSO1, "1000")
            Enter(frm, "num_Unchin", "5000")
            Enter(frm, "num_KeihiRitsu", "10")
            Enter(frm, "num_Warisu", "0.8")
            Enter(frm, "num_LastTanka", "61")
            Assert.Equal("明細作業", Find(Of FpSpread)(frm, "spdSagyo").ActiveSheet.Cells(0, NAME).Text)
            ' TOSHI 1000 plus YOBI 100, divided by KIRI1 × KIRI2 = 4, gives 275. The prices 12.0
            ' and 15.0 equal 120 × 100 / 1000 and 150 × 100 / 1000, which gives 275 × 12 = 3,300
            ' and 275 × 15 = 4,125.
            Assert.Equal("明細コート紙 275 12.0 3,300", CellText(paper, 0, NAME, ZENSHI, TANKA, KINGAKU))
            Assert.Equal("120.00 15.0 4,125", CellText(paper, 1, IRI_KG, TANKA, KINGAKU))
            ' A run count of 2000 reaches the 1000 lot, so the rate is in 6 / sell 8: 2000 × 2 × 6
            ' = 24,000 and 2000 × 2 × 8 = 32,000. Processing 98532 gives 1000 × 2 = 2,000 and 1000
            ' × 3 = 3,000.
            Assert.Equal("明細オフセット 8.00 24,000.00 32,000", CellText(printing, 0, NAME, URI_TANKA, IRI_KINGAKU, URI_KINGAKU))
            Assert.Equal("明細断裁 3.00 2,000.00 3,000", CellText(processing, 0, NAME, URI_TANKA, IRI_KINGAKU, URI_KINGAKU))
            ' The footer works out as follows. In: 3,300 + 24,000 + 2,000 = 29,300. Sell: 4,125 +
            ' 32,000 + 3,000 = 39,125. The difference is 9,825, which is 25.1% of the sell total.
            ' Adding 運賃 5,000 gives 44,125, and 10% of that rounds to 4,413. Then (44,125 + 4,413)
            ' / 0.8 = 60,672.5 rounds to 60,673, which is 60.67 over quantity 1000. Finally, 61 ×
            ' 1000 = 61,000.
            Dim expected As String = "29,300 39,125 9,825 25.1％ 44,125 4,413 60,673 60.67 61,000"
            Assert.Equal(expected, Footer(frm))
            Save(frm)

            ' 作業区分１ is saved as the 区分ＩＤコード 50100053 of the seeded category, although the grid
            ' shows the code 53.
            Assert.Equal("50100053 明細作業 5000 10.00 0.80 61.00 60.67 29300 39125 44125 4413 60673 61000",
                         Rows("SELECT * FROM T_GENKA WHERE 管理番号 = 985300001").Select(Function(r) $"{r("作業区分１")} {r("作業区分１名")} {CInt(r("運賃"))} {r("経費率")} {r("割数")} {r("最終販売単価")} {r("販売単価")} {CInt(r("脚注入合計"))} {CInt(r("脚注売合計"))} {CInt(r("生産総額"))} {CInt(r("営業管理費"))} {CInt(r("販売総額"))} {CInt(r("最終総額合計"))}").Single())
            Assert.Equal("1 98531 明細コート紙 100.0 275 3300 4125", Rows("SELECT * FROM T_YOSHI WHERE 管理番号 = 985300001").Select(Function(r) $"{r("行番号")} {r("紙コード")} {r("紙名")} {r("重さ")} {r("全紙枚数重さ")} {CInt(r("入金額"))} {CInt(r("売金額"))}").Single())
            Assert.Equal("1 98531 2000.00 2.00 24000 32000", Rows("SELECT * FROM T_INSATSU WHERE 管理番号 = 985300001").Select(Function(r) $"{r("行番号")} {r("加工印刷コード")} {r("要素１")} {r("要素２")} {CInt(r("入金額"))} {CInt(r("売金額"))}").Single())
            Assert.Equal("1 98532 明細断裁 3000", Rows("SELECT * FROM T_KAKO WHERE 管理番号 = 985300001").Select(Function(r) $"{r("行番号")} {r("加工印刷コード")} {r("加工印刷名")} {CInt(r("売金額"))}").Single())

            ' Reopened in the screen the menu opens anew.
            frm = OpenScreen(owner)
            ' The reopened screen reads every grid and the footer back from the saved rows, so the
            ' same footer string must come out.
            EnterKey(frm, "CD-9853-A", 0)
            Assert.Equal("53 明細作業", CellText(Find(Of FpSpread)(frm, "spdSagyo"), 0, CODE, NAME))
            Assert.Equal("98531 明細コート紙 275 3,300", CellText(Find(Of FpSpread)(frm, "spdList"), 0, CODE, NAME, ZENSHI, KINGAKU))
            Assert.Equal("明細オフセット 2,000 32,000", CellText(Find(Of FpSpread)(frm, "spdInsatsu"), 0, NAME, YOSO1, URI_KINGAKU))
            Assert.Equal("明細断裁 3,000", CellText(Find(Of FpSpread)(frm, "spdKako"), 0, NAME, URI_KINGAKU))
            Assert.Equal(expected, Footer(frm))
        End Using
    End Sub

    <Fact>
    Public Sub ALotPriceIsTakenByTheRunCount()
        InsertBranch(1, "CD-9853-A", 0)
        Using owner As New Form
            Dim frm As mestimate.MMX102 = OpenScreen(owner)
            EnterKey(frm, "CD-9853-A", 0)
            Dim printing As FpSpread = Find(Of FpSpread)(frm, "spdInsatsu")
            TypeCells(printing, 0, 0, CODE, "98531", 0, YOSO1, "999")
            ' 999 is below the 1000 lot, so the lot 0 rate applies. YOSO2 is left empty, and the
            ' amounts are 999 × 8 = 7,992 and 999 × 10 = 9,990. Exactly 1000 already takes the
            ' lower rate.
            Assert.Equal("10.00 7,992.00 9,990", CellText(printing, 0, URI_TANKA, IRI_KINGAKU, URI_KINGAKU))
            TypeCells(printing, 0, 0, YOSO1, "1000")
            Assert.Equal("8.00 6,000.00 8,000", CellText(printing, 0, URI_TANKA, IRI_KINGAKU, URI_KINGAKU))
        End Using
    End Sub

    <Fact>
    Public Sub TheCostSheetHoldsTheHeaderAndTheDetail()
        ' This branch carries 運賃 5000 and 販売総額 60673. Its detail rows are written directly,
        ' without codes, to show what the sheet prints.
        InsertBranch(1, "CD-9853-A", 0, "5000, 60673")
        Run("UPDATE T_GENKA SET 割数 = 0.9 WHERE 管理番号 = 985300001",
            "INSERT INTO T_YOSHI (削除区分, 管理番号, 行番号, 紙名, 全紙枚数重さ, 入金額, 売金額) VALUES (0, 985300001, 1, '明細コート紙', 275, 3300, 4125)",
            "INSERT INTO T_INSATSU (削除区分, 管理番号, 行番号, 加工印刷名, 要素１, 売金額) VALUES (0, 985300001, 1, '明細オフセット', 2000, 32000)",
            "INSERT INTO T_KAKO (削除区分, 管理番号, 行番号, 加工印刷名, 売金額) VALUES (0, 985300001, 1, '明細断裁', 3000), (0, 985300001, 2, '明細折り', 500)")
        Dim saveTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "cost_9853.xlsx")
        ' Removing an earlier file means the workbook opened below can only be the one that this
        ' run saved.
        IO.File.Delete(saveTo)
        Using owner As New Form
            Dim frm As mestimate.MMX102 = OpenScreen(owner)
            EnterKey(frm, "CD-9853-A", 0)
            Dim confirmed As List(Of String) = Answer("印刷確認", DialogResult.Yes)
            ' The first action presses F7. Once a ViewerDialog appears, the second action saves it
            ' to saveTo and closes it.
            Ui.WhenShown(Of MyPrintMaster.ViewerDialog)(Sub() Press(Find(Of Control)(frm, "txt_ShName"), Keys.F7),
                                                        Sub(viewer)
                                                            viewer.AutoSaveExcel(saveTo)
                                                            viewer.Close()
                                                        End Sub)
            Pump()
            Assert.Equal({"印刷確認"}, confirmed)
        End Using
        Using book As New XLWorkbook(saveTo)
            Dim sheet As IXLWorksheet = book.Worksheet(1)
            ' label finds the first used cell in column A whose text equals the name. Header
            ' values sit to its right; detail rows sit in the rows below it.
            Dim label = Function(name As String) sheet.Column(1).CellsUsed().First(Function(c) c.GetString() = name)
            Assert.Equal("2024年03月17日 明細 五郎 CD-9853-A 明細商事 会社案内 1,000 5,000 60,673",
                         String.Join(" ", {"計算日", "担当者", "見積ID", "受注先名", "受注品名", "受注数量", "運賃", "販売総額"}.Select(Function(n) label(n).CellRight().GetString())))
            Assert.Equal("0.90", label("割数").CellRight().GetString())
            ' The first paper row lies under the 用紙 label: its name is one cell to the right and
            ' its 全紙枚数重さ ten cells to the right.
            Assert.Equal("明細コート紙 275", label("用紙").CellBelow().CellRight().GetString() + " " + label("用紙").CellBelow().CellRight(10).GetString())
            Assert.Equal("明細オフセット 2,000", label("印刷").CellBelow().CellRight().GetString() + " " + label("印刷").CellBelow().CellRight(2).GetString())
            ' Three rows below 加工 are read: the two inserted rows in 行番号 order, then an empty
            ' cell.
            Assert.Equal({"明細断裁", "明細折り", ""}, Enumerable.Range(1, 3).Select(Function(i) label("加工").CellBelow(i).CellRight().GetString()))
        End Using
    End Sub

    <Fact>
    Public Sub TheDetailOfAnotherCalculationIsCopiedIntoTheBranch()
        InsertBranch(1, "CD-9853-A", 0)
        InsertBranch(2, "CD-9853-B", 0, "7000, 0")
        Run("INSERT INTO T_KAKO (削除区分, 管理番号, 行番号, 加工印刷コード, 加工印刷名, 要素１, 売単価, 入金額, 売金額) VALUES (0, 985300002, 1, 98532, '明細断裁', 1000, 3, 2000, 3000)")
        Using owner As New Form
            Dim frm As mestimate.MMX102 = OpenScreen(owner)
            EnterKey(frm, "CD-9853-A", 0)
            ' The copy button opens frmCopyGenka. The key of branch B is entered there, and F3 in
            ' the dialog carries its detail and 運賃 into the branch on screen.
            Ui.WhenShown(Of mestimate.frmCopyGenka)(
                Sub() Find(Of Button)(frm, "btnSHcopy").PerformClick(),
                Sub(dialog)
                    Enter(dialog, "txt_Mitsumori_Id", "CD-9853-B")
                    Enter(dialog, "num_IdEda", "0")
                    Press(Find(Of Control)(dialog, "num_IdEda"), Keys.F3)
                End Sub)
            Assert.Equal("明細断裁 3,000", CellText(Find(Of FpSpread)(frm, "spdKako"), 0, NAME, URI_KINGAKU))
            Assert.Equal("7000", Find(Of Control)(frm, "num_Unchin").Text)
            Save(frm)
        End Using
        Assert.Equal("明細断裁 3000", Rows("SELECT * FROM T_KAKO WHERE 管理番号 = 985300001").Select(Function(r) $"{r("加工印刷名")} {CInt(r("売金額"))}").Single())
        ' The source branch still has its single row, so copying leaves that row in place.
        Assert.Single(Rows("SELECT * FROM T_KAKO WHERE 管理番号 = 985300002"))
    End Sub

    <Fact>
    Public Sub DeletingRemovesTheDetailButKeepsTheBranch()
        InsertBranch(1, "CD-9853-A", 0, "7000, 0")
        Run("INSERT INTO T_KAKO (削除区分, 管理番号, 行番号, 加工印刷名, 売金額) VALUES (0, 985300001, 1, '明細断裁', 3000)")
        Using owner As New Form
            Dim frm As mestimate.MMX102 = OpenScreen(owner)
            EnterKey(frm, "CD-9853-A", 0)
            Dim confirmed As List(Of String) = Answer("削除確認", DialogResult.Yes)
            Press(Find(Of Control)(frm, "txt_ShName"), Keys.F4)
            Pump()
            Assert.Equal({"削除確認"}, confirmed)
            ' After the delete, the 枝番 box is enabled again, so the screen is back at key entry.
            Assert.True(Find(Of Control)(frm, "num_IdEda").Enabled)
        End Using
        Assert.Empty(Rows("SELECT * FROM T_KAKO WHERE 管理番号 = 985300001"))
        ' The T_GENKA row remains with its quantity, but 運賃, which was 7000, is NULL afterwards.
        Assert.Equal("1000 NULL", Rows("SELECT * FROM T_GENKA WHERE 管理番号 = 985300001").Select(Function(r) $"{CInt(r("受注数量"))} {If(IsDBNull(r("運賃")), "NULL", r("運賃"))}").Single())
    End Sub

    <Fact>
    Public Sub ABranchThatTheHeaderScreenDidNotSaveIsRefused()
        InsertBranch(1, "CD-9853-A", 0)
        Using owner As New Form
            Dim frm As mestimate.MMX102 = OpenScreen(owner)
            ' The reply is registered before the key is typed because the error box appears while
            ' 枝番 1 is entered; only 枝番 0 exists.
            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            EnterKey(frm, "CD-9853-A", 1)
            Assert.Equal({"エラー"}, refused)
            Assert.True(Find(Of Control)(frm, "num_IdEda").Enabled)
            ' For the refused branch, the key stays editable and save stays disabled.
            Assert.False(Find(Of Control)(frm, "FuncSave").Enabled)
        End Using
    End Sub

End Class
