Imports FarPoint.Win.Spread
Imports MySqlDB
Imports Xunit

''' <summary>
''' 原価計算入力 (MMX101) as the menu opens it: a cost calculation of staff 9851 is keyed, filled in,
''' saved, reopened, copied and deleted, and what the database then holds is read back.
''' </summary>
Public Class CostHeaderTests

    ' 別請求 rows and columns of the screen's grid.
    Private Const SEIHAN As Integer = 3
    ''' <summary>
    ''' Row index of the first spare line of the grid; its kind (SYURUI) and supplier name are typed
    ''' as free text there, where the 製版 row takes a supplier code.
    ''' </summary>
    Private Const YOBI1 As Integer = 6
    ''' <summary>
    ''' Column indexes used with ActiveSheet.Cells and the click helper; KAKOSAKI_NAME is not typed
    ''' on the 製版 row but filled from the code in KAKOSAKI, so 51 shows 試験製版所.
    ''' </summary>
    Private Const SYURUI As Integer = 0, KAKOSAKI As Integer = 1, KAKOSAKI_NAME As Integer = 3, SURYO As Integer = 4
    ''' <summary>
    ''' The two amount columns are never typed: the screen computes them as quantity times unit
    ''' price, e.g. 2 × 3,000 = 6,000 and 2 × 5,000 = 10,000.
    ''' </summary>
    Private Const IRI_TANKA As Integer = 6, URI_TANKA As Integer = 7, IRI_KINGAKU As Integer = 8, URI_KINGAKU As Integer = 9

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this setup runs before every test and each one
    ''' starts with no data of staff 9851.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        ' As frmLogin sets them for the administrator.
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        ' Login code 9999 is the one later tests expect in names the screens build, so it has to
        ' stay as set here.
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo With {.LoginCode = "9999", .LoginNM = "システム管理者", .LoginMenuNo = "40499999"}
        Dim connected As Boolean = False
        ' Sql_Connect reports success through its ByRef argument, and nothing below can run
        ' without it, so the flag is asserted at once.
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
        ' The T_YOSHI rows are deleted first because their subquery finds them through T_GENKA
        ' rows that the next statement removes; the staff and name master rows are recreated so
        ' that code 9851 and supplier 51 resolve to names on the screen.
        Run("DELETE FROM T_YOSHI WHERE 管理番号 IN (SELECT 管理番号 FROM T_GENKA WHERE 入力者 = 9851)",
            "DELETE FROM T_GENKA WHERE 入力者 = 9851",
            "DELETE FROM T_PRINT WHERE 入力者 = 9851",
            "DELETE FROM M_SYAIN WHERE 社員コード = 9851",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9851, '原価 三郎')",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 705 AND 区分コード = 51",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 705, 51, 70500051, '試験製版所')")
    End Sub

    ''' <summary>Calculation CH-9851-A as saved: quantities 1000 and 2000, 製版 charged 2 × 3,000 / 5,000.</summary>
    Private Shared Sub InsertCalculation()
        ' One T_GENKA row per quantity: both share the ID and differ in 枝番 (0 and 1), each with
        ' its own management number.
        For Each row In {New With {.No = 985100001, .Eda = 0, .Suryo = 1000}, New With {.No = 985100002, .Eda = 1, .Suryo = 2000}}
            ' The 製版 amounts are stored already worked out: 2 × 3,000 = 6,000 in and 2 × 5,000 =
            ' 10,000 out, so a screen reading the rows can show totals without retyping.
            Run($"INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 受注先名称, 受注品名, 受注数量, 本社受注先コード,
                     別請求_製版_加工先, 別請求_製版_加工先名, 別請求_製版_数量, 別請求_製版_入単価, 別請求_製版_単価, 別請求_製版_入金額, 別請求_製版_売金額)
                 VALUES (0, {row.No}, 9851, 20240315, 'CH-9851-A', {row.Eda}, '試験商事', '会社案内', {row.Suryo}, 123,
                     51, '試験製版所', 2, 3000, 5000, 6000, 10000)")
        Next
    End Sub

    Private Shared Function Rows(ByVal sql As String) As DataRow()
        ' Returns the rows as an array so that tests can Select over them and check the count.
        Return SqlDB.SqlSelect(sql).Rows.Cast(Of DataRow)().ToArray()
    End Function

    ''' <summary>The screen as the menu shows it, in the main menu's panel.</summary>
    Private Shared Function OpenScreen(ByVal owner As Form) As mestimate.MMX101
        ' The owner form is reused when the first test reopens the screen: the first call creates
        ' and shows the panel, and later calls find that one panel and load the new screen into
        ' it. SingleOrDefault throws if more than one panel is present.
        Dim panel As Panel = owner.Controls.OfType(Of Panel)().SingleOrDefault()
        If panel Is Nothing Then
            panel = New Panel With {.Dock = DockStyle.Fill}
            owner.Controls.Add(panel)
            owner.Size = New Size(1100, 760)
            owner.Show()
        End If
        Dim frm As New mestimate.MMX101
        ' The screen is shown through the launcher, as the menu does, rather than with Show, so
        ' that it is set up as in the program; Pump follows so the load has finished before keys
        ' are sent.
        FormLauncher.Launcher.ShowFormMenu(frm, owner, panel, 0)
        Pump()
        Return frm
    End Function

    ''' <summary>Clicks into a box, replaces what it holds with the text, and presses Enter there.</summary>
    Private Shared Sub Enter(ByVal frm As Form, ByVal name As String, ByVal text As String)
        Dim box As TextBoxBase = Find(Of TextBoxBase)(frm, name)
        box.Focus()
        ' SelectAll after Focus makes the typed text replace the old value instead of being added
        ' to it.
        box.SelectAll()
        Type(box, text)
        ' Enter is what makes the screen take the value and move on, so each field is confirmed
        ' before the next one is filled.
        Press(box, Keys.Enter)
        Pump()
    End Sub

    ''' <summary>Types the key: 入力者, 計算日, 見積ID, Enter on the last one.</summary>
    Private Shared Sub EnterKey(ByVal frm As Form, ByVal id As String)
        ' The ID is entered last because its Enter looks up the key and switches the screen into
        ' new or edit mode, which the tests check right after.
        Enter(frm, "txt_InputCode", "9851")
        Enter(frm, "dte_MitsumoriYmd", "20240315")
        Enter(frm, "txt_Mitsumori_Id", id)
    End Sub

    ''' <summary>Clicks a cell of the grid and types into it.</summary>
    Private Shared Sub TypeCell(ByVal spread As FpSpread, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        Click(spread, row, column)
        ' The click has to be handled before typing so that spread.EditingControl is the editor of
        ' the clicked cell.
        Pump()
        Type(spread.EditingControl, text)
    End Sub

    Private Shared Function CellText(ByVal spread As FpSpread, ByVal row As Integer, ParamArray columns() As Integer) As String
        ' Cell.Text is the formatted text the user sees, so expected values carry separators, e.g.
        ' "6,000".
        Return String.Join(" ", columns.Select(Function(c) spread.ActiveSheet.Cells(row, c).Text))
    End Function

    Private Shared Function Totals(ByVal frm As Form) As String
        ' The four totals joined by spaces; with 14,000 in and 20,000 out this reads "14,000
        ' 20,000 6,000 30.00％".
        Return String.Join(" ", {"dsp_IriTotal", "dsp_UriTotal", "dsp_Ararigaku", "dsp_Arariritsu"}.Select(Function(n) Find(Of Control)(frm, n).Text))
    End Function

    <Fact>
    Public Sub ACalculationWithTwoQuantitiesAndTwoChargedItemsIsSavedAndReopenedByItsKey()
        ' A print row for the first management number already exists with codes 0 and 0; after the
        ' save its codes are 123 and 4567 and a single row remains, as checked further down.
        Run("INSERT INTO T_PRINT (管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, TKCODE, SHCODE) VALUES (985100001, 9851, 20240315, 'CH-9851-A', 0, 0, 0)")
        Using owner As New Form
            Dim frm As mestimate.MMX101 = OpenScreen(owner)
            EnterKey(frm, "CH-9851-A")
            Assert.Equal("原価 三郎", Find(Of Control)(frm, "dsp_InputName").Text)
            ' No T_GENKA row has this key yet, so the screen offers a new entry.
            Assert.Equal("新しい情報を登録します．．．", Find(Of Label)(frm, "lbl_EditMsg").Text)

            Enter(frm, "txt_TkName", "試験商事")
            Enter(frm, "txt_TkCode", "123")
            Enter(frm, "txt_ShName", "会社案内")
            Enter(frm, "txt_ShCode", "4567")
            Enter(frm, "num_Suryo1", "1000")
            Enter(frm, "num_Suryo2", "2000")
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' Typing supplier 51 fills the name cell from the name master row added in the
            ' constructor.
            TypeCell(spread, SEIHAN, KAKOSAKI, "51")
            TypeCell(spread, SEIHAN, SURYO, "2")
            TypeCell(spread, SEIHAN, IRI_TANKA, "3000")
            TypeCell(spread, SEIHAN, URI_TANKA, "5000")
            ' On the spare row the kind and supplier name are free text, so no lookup takes place.
            TypeCell(spread, YOBI1, SYURUI, "運搬")
            TypeCell(spread, YOBI1, KAKOSAKI_NAME, "試験運送")
            TypeCell(spread, YOBI1, SURYO, "1")
            TypeCell(spread, YOBI1, IRI_TANKA, "8000")
            TypeCell(spread, YOBI1, URI_TANKA, "10000")
            Assert.Equal("51 試験製版所 6,000 10,000", CellText(spread, SEIHAN, KAKOSAKI, KAKOSAKI_NAME, IRI_KINGAKU, URI_KINGAKU))
            ' Worked through: in 6,000 + 8,000 = 14,000, out 10,000 + 10,000 = 20,000, gross
            ' profit 20,000 − 14,000 = 6,000, rate 6,000 / 20,000 = 30.00%.
            Assert.Equal("14,000 20,000 6,000 30.00％", Totals(frm))

            ' The answer is registered before F3 because the confirmation box opens during the key
            ' press; the list holds the captions of the boxes answered.
            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            ' F3 is pressed while a cell is still being edited, so the save has to pick up the
            ' value being typed.
            Press(spread.EditingControl, Keys.F3)
            Pump()
            Assert.Equal({"保存確認"}, confirmed)
            ' After the save the ID box is enabled again, which means the screen is back at key
            ' entry.
            Assert.True(Find(Of Control)(frm, "txt_Mitsumori_Id").Enabled)

            ' Each quantity becomes one T_GENKA row, with 枝番 0 and 1, and every row repeats the
            ' header fields.
            Dim saved As DataRow() = Rows("SELECT * FROM T_GENKA WHERE 入力者 = 9851 ORDER BY 見積ＩＤ枝番")
            Assert.Equal({"0 1000 試験商事 会社案内 123 4567", "1 2000 試験商事 会社案内 123 4567"},
                         saved.Select(Function(r) $"{r("見積ＩＤ枝番")} {CInt(r("受注数量"))} {r("受注先名称")} {r("受注品名")} {r("本社受注先コード")} {r("本社品目コード")}"))
            ' The 別請求 lines and their totals are stored on every quantity row, not only on the
            ' first.
            Assert.All(saved, Sub(r) Assert.Equal("51 試験製版所 2 3000 5000 6000 10000 運搬 試験運送 8000 10000 14000 20000 6000 30.00",
                $"{r("別請求_製版_加工先")} {r("別請求_製版_加工先名")} {CInt(r("別請求_製版_数量"))} {CInt(r("別請求_製版_入単価"))} {CInt(r("別請求_製版_単価"))} {CInt(r("別請求_製版_入金額"))} {CInt(r("別請求_製版_売金額"))} " &
                $"{r("別請求_予備１_種類")} {r("別請求_予備１_加工先名")} {CInt(r("別請求_予備１_入金額"))} {CInt(r("別請求_予備１_売金額"))} " &
                $"{CInt(r("別請求_合計_入金額"))} {CInt(r("別請求_合計_売金額"))} {CInt(r("別請求_合計_粗利益"))} {r("別請求_合計_粗利率")}"))
            ' Single fails if the save added a second print row instead of updating the one
            ' already there.
            Assert.Equal("123 4567", Rows("SELECT TKCODE, SHCODE FROM T_PRINT WHERE 入力者 = 9851").Select(Function(r) $"{r("TKCODE")} {r("SHCODE")}").Single())

            ' Reopened in the screen the menu opens anew.
            frm = OpenScreen(owner)
            ' The same key on a fresh screen now finds saved rows and loads them.
            EnterKey(frm, "CH-9851-A")
            Assert.Equal("データを編集します．．．", Find(Of Label)(frm, "lbl_EditMsg").Text)
            ' There are six quantity boxes; the ones with no saved row stay empty.
            Assert.Equal({"1000", "2000", "", "", "", ""}, Enumerable.Range(1, 6).Select(Function(i) Find(Of Control)(frm, "num_Suryo" & i).Text))
            ' Codes come back zero-padded: 123 as 00123 and 4567 as 004567.
            Assert.Equal("試験商事 会社案内 00123 004567", String.Join(" ", {"txt_TkName", "txt_ShName", "txt_TkCode", "txt_ShCode"}.Select(Function(n) Find(Of Control)(frm, n).Text)))
            spread = Find(Of FpSpread)(frm, "spdList")
            ' On reload the unit prices show two decimals while the amounts show none.
            Assert.Equal("51 試験製版所 2 3,000.00 5,000.00 6,000 10,000", CellText(spread, SEIHAN, KAKOSAKI, KAKOSAKI_NAME, SURYO, IRI_TANKA, URI_TANKA, IRI_KINGAKU, URI_KINGAKU))
            Assert.Equal("運搬 試験運送 1 8,000.00 10,000.00 8,000 10,000", CellText(spread, YOBI1, SYURUI, KAKOSAKI_NAME, SURYO, IRI_TANKA, URI_TANKA, IRI_KINGAKU, URI_KINGAKU))
            Assert.Equal("14,000 20,000 6,000 30.00％", Totals(frm))
            ' Delete is enabled once saved data has been loaded.
            Assert.True(Find(Of Control)(frm, "FuncDelete").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ACalculationIsCopiedThroughTheCopyDialogUnderANewID()
        ' The source calculation A exists in the database and B does not, so B starts as a new
        ' entry.
        InsertCalculation()
        Using owner As New Form
            Dim frm As mestimate.MMX101 = OpenScreen(owner)
            EnterKey(frm, "CH-9851-B")
            Ui.WhenShown(Of mestimate.frmCopyGenka)(
                Sub() Find(Of Button)(frm, "btnCopy").PerformClick(),
                Sub(dialog)
                    ' In the copy dialog the source ID is entered; Enter on the branch box shows
                    ' the source's customer, and F3 takes the copy into the screen.
                    Enter(dialog, "txt_Mitsumori_Id", "CH-9851-A")
                    Dim eda As Control = Find(Of Control)(dialog, "num_IdEda")
                    Press(eda, Keys.Enter)
                    Assert.Equal("試験商事", Find(Of Control)(dialog, "dsp_JuchuName").Text)
                    Press(eda, Keys.F3)
                End Sub)
            ' Both quantities of A are taken over.
            Assert.Equal({"1000", "2000"}, {"num_Suryo1", "num_Suryo2"}.Select(Function(n) Find(Of Control)(frm, n).Text))
            ' Only the 製版 line comes over: in 6,000, out 10,000, profit 10,000 − 6,000 = 4,000,
            ' rate 4,000 / 10,000 = 40.00%.
            Assert.Equal("6,000 10,000 4,000 40.00％", Totals(frm))

            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            ' F3 works from a plain text box as well as from the grid.
            Press(Find(Of Control)(frm, "txt_ShName"), Keys.F3)
            Pump()
            Assert.Equal({"保存確認"}, confirmed)
        End Using

        Dim copied As DataRow() = Rows("SELECT * FROM T_GENKA WHERE 入力者 = 9851 AND 見積ＩＤ = 'CH-9851-B' ORDER BY 見積ＩＤ枝番")
        Assert.Equal({"0 1000 試験商事 会社案内 51 試験製版所 6000", "1 2000 試験商事 会社案内 51 試験製版所 6000"},
                     copied.Select(Function(r) $"{r("見積ＩＤ枝番")} {CInt(r("受注数量"))} {r("受注先名称")} {r("受注品名")} {r("別請求_製版_加工先")} {r("別請求_製版_加工先名")} {CInt(r("別請求_製版_入金額"))}"))
        ' The copies are saved under new management numbers, so the rows of A are not taken over.
        Assert.DoesNotContain(copied, Function(r) CLng(r("管理番号")) = 985100001 OrElse CLng(r("管理番号")) = 985100002)
        ' The source rows of A are still there, unchanged in number.
        Assert.Equal(2, Rows("SELECT 管理番号 FROM T_GENKA WHERE 見積ＩＤ = 'CH-9851-A' AND 管理番号 IN (985100001, 985100002)").Length)
    End Sub

    <Fact>
    Public Sub DeletingACalculationDeletesEveryQuantityWithItsDetail()
        InsertCalculation()
        ' A paper line hangs off the second quantity, to show that the delete reaches detail rows
        ' too.
        Run("INSERT INTO T_YOSHI (管理番号, 行番号, 紙名) VALUES (985100002, 1, '試験上質紙')")
        Using owner As New Form
            Dim frm As mestimate.MMX101 = OpenScreen(owner)
            EnterKey(frm, "CH-9851-A")
            Assert.Equal({"1000", "2000"}, {"num_Suryo1", "num_Suryo2"}.Select(Function(n) Find(Of Control)(frm, n).Text))

            Dim confirmed As List(Of String) = Answer("削除確認", DialogResult.Yes)
            ' F4 asks for confirmation and then deletes the loaded calculation.
            Press(Find(Of Control)(frm, "txt_TkName"), Keys.F4)
            Pump()
            Assert.Equal({"削除確認"}, confirmed)
            Assert.True(Find(Of Control)(frm, "txt_Mitsumori_Id").Enabled)
            ' After the delete the screen is cleared back to key entry.
            Assert.Equal("", Find(Of Control)(frm, "num_Suryo1").Text)
        End Using
        Assert.Empty(Rows("SELECT 管理番号 FROM T_GENKA WHERE 入力者 = 9851"))
        ' The paper line of the second quantity is gone along with its T_GENKA row.
        Assert.Empty(Rows("SELECT 管理番号 FROM T_YOSHI WHERE 管理番号 = 985100002"))
    End Sub

    <Fact>
    Public Sub AnEmptyKeyIsRefused()
        Using owner As New Form
            Dim frm As mestimate.MMX101 = OpenScreen(owner)
            ' The error box opens during the Enter on the ID, so the answer is registered before
            ' the key is typed.
            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            EnterKey(frm, "")
            Assert.Equal({"エラー"}, refused)
            ' The focus stays in the ID box, and the fields behind it and the save key stay
            ' disabled.
            Assert.Same(Find(Of Control)(frm, "txt_Mitsumori_Id"), frm.ActiveControl)
            Assert.True(Find(Of Control)(frm, "txt_Mitsumori_Id").Enabled)
            Assert.False(Find(Of Control)(frm, "txt_TkName").Enabled)
            Assert.False(Find(Of Control)(frm, "FuncSave").Enabled)
        End Using
    End Sub

End Class
