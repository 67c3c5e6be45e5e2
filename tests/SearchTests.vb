Imports FarPoint.Win.Spread
Imports MySearch
Imports MySearch.SearchManager
Imports MySqlDB
Imports Xunit

''' <summary>
''' The lookup dialogs of 007 as the screens open them: through SearchManager with the settings their
''' callers pass, against rows that each test puts into the test database. While the dialog is open
''' the test types the condition, searches, picks rows as a user does, and then reads what
''' SearchManager hands back.
''' </summary>
Public Class SearchTests

    ''' <summary>
    ''' xUnit makes a new instance for each Fact, so this runs before every test: the program's
    ''' files are put beside the runner first, the launcher gets its colour and system settings, and
    ''' the database is connected.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        Dim connected As Boolean = False
        ' Sql_Connect reports success through the ByRef flag rather than by throwing, so the
        ' assertion that follows is what stops a test from running with no database.
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
    End Sub

    ''' <summary>Clicks into a box of the dialog and types.</summary>
    Private Shared Function TypeInto(ByVal frm As Form, ByVal name As String, ByVal text As String) As Control
        ' Find throws unless exactly one control of that name exists under the form. The box is
        ' focused before the characters go in. It is returned so a caller can press a key on it,
        ' as F6 to search or Tab to leave a date box.
        Dim box As Control = Find(Of Control)(frm, name)
        box.Focus()
        Type(box, text)
        Return box
    End Function

    ''' <summary>Each row of the list as the user reads it: the texts of the given columns, lines joined by "/".</summary>
    Private Shared Function Listed(ByVal spread As FpSpread, ParamArray columns() As Integer) As String()
        Dim sheet As SheetView = spread.ActiveSheet
        ' Each row from 0 to RowCount - 1 becomes one string: the Text of the given columns joined
        ' by a space, with line breaks inside a cell turned into "/". A cell showing 見積ID over
        ' branch, as T97-A above 1, reads "T97-A/1", so columns 1 and 3 give "T97-A/1 1,000". An
        ' empty cell still adds its space, hence the trailing blank in "97002 試験コート紙 れん単位 ".
        Return Enumerable.Range(0, sheet.RowCount).Select(
            Function(r) String.Join(" ", columns.Select(Function(c) sheet.Cells(r, c).Text.Replace(Environment.NewLine, "/")))).ToArray()
    End Function

    ''' <summary>The row whose cell in this column shows the text (the row the user looks for).</summary>
    Private Shared Function RowOf(ByVal spread As FpSpread, ByVal column As Integer, ByVal text As String) As Integer
        Dim texts As String() = Listed(spread, column)
        ' Rows match by Contains, not equality, and the test stops unless exactly one row matches,
        ' with every row listed in the message. The dialogs also list rows already in the
        ' database, so the inserted names carry 試験 or T97 to stay unique.
        Assert.True(texts.Count(Function(t) t.Contains(text)) = 1, $"one row with {text} among: {String.Join(" | ", texts)}")
        Return Array.FindIndex(texts, Function(t) t.Contains(text))
    End Function

    Private Shared Function Items(ByVal list As ArrayList) As String()
        ' Each element becomes its ToString so string arrays can be compared. Cast on a Nothing
        ' list throws, which is why the not-found test checks ReturnValue with Assert.Null instead
        ' of through this.
        Return list.Cast(Of Object)().Select(Function(v) v.ToString()).ToArray()
    End Function

    ''' <summary>Cost calculations (T_GENKA) of one customer: 見積ID T97-A with branches 1 and 2, and T97-B.</summary>
    Private Shared Sub InsertCostCalculations()
        ' Deleting before inserting lets a test run again on the same rows. Staff 9701 is the 入力者
        ' of all three rows. T97-A has branches 1 and 2 with quantities 1000 and 2000, and T97-B
        ' has one row with a later 計算日. All three rows are for the same customer.
        Run("DELETE FROM M_SYAIN WHERE 社員コード = 9701",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9701, '試験 太郎')",
            "DELETE FROM T_GENKA WHERE 管理番号 BETWEEN 970000001 AND 970000009",
            "INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 受注先名称, 受注品名, 受注数量) VALUES (0, 970000001, 9701, 20240105, 'T97-A', 1, '試験印刷株式会社', '会社案内', 1000)",
            "INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 受注先名称, 受注品名, 受注数量) VALUES (0, 970000002, 9701, 20240105, 'T97-A', 2, '試験印刷株式会社', '会社案内', 2000)",
            "INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 受注先名称, 受注品名, 受注数量) VALUES (0, 970000003, 9701, 20240210, 'T97-B', 1, '試験印刷株式会社', 'ポスター', 300)")
    End Sub

    ''' <summary>Estimates (T_MITSUMORI): 見積管理番号 970000001 with two lines, 970000002 with one.</summary>
    Private Shared Sub InsertEstimates()
        ' Estimate 970000001 has two lines, 150000 and 30000, sharing one 見積日. Estimate 970000002
        ' has one line with 受渡期日 0, empty method and expiry names, and a later 見積日 that falls
        ' outside the range the date test types.
        Run("DELETE FROM M_SYAIN WHERE 社員コード = 9701",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9701, '試験 太郎')",
            "DELETE FROM T_MITSUMORI WHERE 見積管理番号 BETWEEN 970000001 AND 970000009",
            "INSERT INTO T_MITSUMORI (削除区分, 見積管理番号, 見積行番号, 見積日, 計算日, 見積ＩＤ, 入力者, 受渡期日, 取引方法名称, 有効期限名称, 受注先名称, 明細品名, 明細金額) VALUES (0, 970000001, 1, 20240110, 20240105, 'T97-M1', 9701, 20240131, '従来通り', '1ヶ月', '試験印刷株式会社', '会社案内', 150000)",
            "INSERT INTO T_MITSUMORI (削除区分, 見積管理番号, 見積行番号, 見積日, 計算日, 見積ＩＤ, 入力者, 受渡期日, 取引方法名称, 有効期限名称, 受注先名称, 明細品名, 明細金額) VALUES (0, 970000001, 2, 20240110, 20240105, 'T97-M1', 9701, 20240131, '従来通り', '1ヶ月', '試験印刷株式会社', '封筒', 30000)",
            "INSERT INTO T_MITSUMORI (削除区分, 見積管理番号, 見積行番号, 見積日, 計算日, 見積ＩＤ, 入力者, 受渡期日, 取引方法名称, 有効期限名称, 受注先名称, 明細品名, 明細金額) VALUES (0, 970000002, 1, 20240220, 20240210, 'T97-M2', 9701, 0, '', '', '試験印刷株式会社', 'ポスター', 45000)")
    End Sub

    <Fact>
    Public Sub NamesOfACategoryArePickedWithEnter()
        ' Category 404 gets コード桁数 3, and the test expects code 92 back as "092", three digits.
        ' Only its two test names are relied on, since RowOf finds the wanted row among any
        ' others.
        Run("DELETE FROM M_SETTING WHERE 区分ＩＤ = 404",
            "INSERT INTO M_SETTING (削除区分, 区分ＩＤ, 区分ＩＤ名称, コード桁数, 名称桁数, ユーザ編集区分) VALUES (0, 404, 'メニュー種類', 3, 20, 1)",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 404 AND 区分コード IN (91, 92)",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 404, 91, 40400091, '試験管理メニュー')",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 404, 92, 40400092, '試験営業メニュー')")

        ' As the staff master's menu-type button opens it.
        Dim search As New SearchManager(eSearchType.SearchMeisyo) With {.ParamCategory = "404", .ParamIsMultiple = False, .ParamCondition = ""}
        ' Captured inside the action, while the dialog is still open, and asserted after it has
        ' closed.
        Dim category As String = Nothing
        WhenShown(Of frmSearchMeisyo)(
            Sub() search.ShowForm(),
            Sub(frm)
                ' lbl_Name shows the 区分ＩＤ名称 of the category passed in, "メニュー種類" here.
                category = Find(Of Control)(frm, "lbl_Name").Text
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                ' The click makes the row current. Enter then goes to spread.Controls(0), the
                ' inner grid that Click also uses, because that control handles the keys.
                Click(spread, RowOf(spread, 1, "試験営業メニュー"), 1)
                Press(spread.Controls(0), Keys.Enter)
            End Sub)

        Assert.Equal("メニュー種類", category)
        Assert.True(search.IsSelect)
        ' With ParamIsMultiple False, one pick gives one code, one name and SelectCount 1.
        Assert.Equal({"092"}, Items(search.ReturnValue))
        Assert.Equal({"試験営業メニュー"}, Items(search.ReturnName))
        Assert.Equal(1, search.SelectCount)
    End Sub

    <Fact>
    Public Sub ACategoryWithoutNamesShowsNotFoundAndReturnsNothing()
        ' 909 is given a setting row but every name of it is deleted, so the dialog's search finds
        ' nothing.
        Run("DELETE FROM M_SETTING WHERE 区分ＩＤ = 909",
            "INSERT INTO M_SETTING (削除区分, 区分ＩＤ, 区分ＩＤ名称, コード桁数, 名称桁数, ユーザ編集区分) VALUES (0, 909, '試験区分', 2, 20, 1)",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 909")

        Dim search As New SearchManager(eSearchType.SearchMeisyo) With {.ParamCategory = "909"}
        ' The not-found box appears while the dialog loads, before it is shown, so its answer has
        ' to be queued before ShowForm. The returned list stays empty unless the box came up.
        Dim notFound As List(Of String) = Answer("検索", DialogResult.OK)
        Dim closing As List(Of String) = Nothing
        WhenShown(Of frmSearchMeisyo)(
            Sub() search.ShowForm(),
            Sub(frm)
                ' Queued only here, so it answers the close confirmation that F9 brings up and not
                ' an earlier box. Yes lets the dialog close with nothing picked.
                closing = Answer("終了確認", DialogResult.Yes)
                Press(Find(Of FpSpread)(frm, "spdList").Controls(0), Keys.F9)
            End Sub)

        ' Each list holding its caption once proves that both boxes came up and were answered.
        Assert.Equal({"検索"}, notFound)
        Assert.Equal({"終了確認"}, closing)
        Assert.False(search.IsSelect)
        ' Nothing picked leaves both lists Nothing rather than empty, and SelectCount 0.
        Assert.Null(search.ReturnValue)
        Assert.Null(search.ReturnName)
        Assert.Equal(0, search.SelectCount)
    End Sub

    <Fact>
    Public Sub PaperIsPickedWithADoubleClick()
        ' 97001 has 単価区分 0 and 紙単価 123.5; 97002 has 単価区分 2 and 紙単価 0. The expected listing shows 0
        ' as Kg単位 with two decimals, and 2 as れん単位 with an empty price cell.
        Run("DELETE FROM M_KAMI WHERE 紙コード IN (97001, 97002)",
            "INSERT INTO M_KAMI (削除区分, 紙コード, 紙名称, 単価区分, 紙単価) VALUES (0, 97001, '試験上質紙', 0, 123.5)",
            "INSERT INTO M_KAMI (削除区分, 紙コード, 紙名称, 単価区分, 紙単価) VALUES (0, 97002, '試験コート紙', 2, 0)")

        Dim search As New SearchManager(eSearchType.SearchKami)
        Dim shown As String() = Nothing
        WhenShown(Of frmSearchKami)(
            Sub() search.ShowForm(),
            Sub(frm)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                ' Other paper rows in the database are listed too, so only lines with 試験 are kept.
                shown = Listed(spread, 0, 1, 2, 3).Where(Function(line) line.Contains("試験")).ToArray()
                ' A double-click on the name cell alone picks the row and ends the lookup, with no
                ' key.
                Click(spread, RowOf(spread, 1, "試験上質紙"), 1, twice:=True)
            End Sub)

        Assert.Equal({"97001 試験上質紙 Kg単位 123.50", "97002 試験コート紙 れん単位 "}, shown)
        Assert.True(search.IsSelect)
        Assert.Equal({"97001"}, Items(search.ReturnValue))
        Assert.Equal({"試験上質紙"}, Items(search.ReturnName))
        Assert.Equal(1, search.SelectCount)
    End Sub

    <Fact>
    Public Sub ProcessingOfAWorkCategoryIsTickedAndSelected()
        ' Name 97 of 区分ID 501 has 区分ＩＤコード 50100097, the 作業区分 of 97001 and 97002. 97003 belongs to
        ' 50100098, so passing "97" should list only the first two.
        Run("DELETE FROM M_MEISYO WHERE 区分ＩＤ = 501 AND 区分コード = 97",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 501, 97, 50100097, '試験製本')",
            "DELETE FROM M_KAKO WHERE 加工印刷コード BETWEEN 97001 AND 97009",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分) VALUES (0, 97001, '試験中綴じ', 50100097, 0)",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分) VALUES (0, 97002, '試験無線綴じ', 50100097, 0)",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分) VALUES (0, 97003, '試験オフセット印刷', 50100098, 1)")

        ' Several items of one work category (作業区分 501 and the category) are ticked.
        Dim search As New SearchManager(eSearchType.SearchKako) With {.ParamCategory = "97", .ParamIsMultiple = True}
        Dim shown As String() = Nothing
        WhenShown(Of frmSearchKako)(
            Sub() search.ShowForm(),
            Sub(frm)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                ' Column 2 holds the item name and column 3 the name of its work category, which
                ' both rows share.
                shown = Listed(spread, 2, 3)
                ' Column 0 is the tick box. The rows are ticked in the reverse of their list
                ' order, yet the values come back in list order, 97001 before 97002. F3 hands them
                ' back.
                Click(spread, RowOf(spread, 2, "試験無線綴じ"), 0)
                Click(spread, RowOf(spread, 2, "試験中綴じ"), 0)
                Press(spread.Controls(0), Keys.F3)
            End Sub)

        ' Exactly these two lines prove that 97003, of another work category, is left out.
        Assert.Equal({"試験中綴じ 試験製本", "試験無線綴じ 試験製本"}, shown)
        Assert.True(search.IsSelect)
        Assert.Equal({"97001", "97002"}, Items(search.ReturnValue))
        Assert.Equal({"試験中綴じ", "試験無線綴じ"}, Items(search.ReturnName))
        Assert.Equal(2, search.SelectCount)
    End Sub

    <Fact>
    Public Sub ProcessingOrPrintingIsPickedWithTheSelectKey()
        ' 97001 has 加工印刷区分 0 and 97003 has 1; with ParamCategory "" the dialog lists both kinds.
        Run("DELETE FROM M_KAKO WHERE 加工印刷コード BETWEEN 97001 AND 97009",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分) VALUES (0, 97001, '試験中綴じ', 50100097, 0)",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分) VALUES (0, 97003, '試験オフセット印刷', 50100098, 1)")

        ' As the processing/printing master's search button and its copy dialog open it: every kind.
        Dim search As New SearchManager(eSearchType.SearchKakoInsatsu) With {.ParamCategory = "", .ParamIsMultiple = False, .ParamCondition = ""}
        Dim kind As String = Nothing
        WhenShown(Of frmSearchKakoInsatsu)(
            Sub() search.ShowForm(),
            Sub(frm)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                Dim row As Integer = RowOf(spread, 1, "試験オフセット印刷")
                ' The kind label and column 3 of the picked row are read together. The label shows
                ' 全て for every kind, and 加工印刷区分 1 shows as 印刷.
                kind = Find(Of Control)(frm, "dsp_KakoKbn").Text & " " & Listed(spread, 3)(row)
                Click(spread, row, 1)
                Press(spread.Controls(0), Keys.F3)
            End Sub)

        Assert.Equal("全て 印刷", kind)
        Assert.True(search.IsSelect)
        Assert.Equal({"97003"}, Items(search.ReturnValue))
        Assert.Equal({"試験オフセット印刷"}, Items(search.ReturnName))
        ' This dialog does not count what it hands back.
        Assert.Equal(0, search.SelectCount)
    End Sub

    <Fact>
    Public Sub StaffArePickedWithADoubleClick()
        ' Both staff share a family name, so the row is found by the full name in column 1.
        Run("DELETE FROM M_SYAIN WHERE 社員コード IN (9701, 9702)",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9701, '試験 太郎')",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9702, '試験 花子')")

        ' As the cost-calculation copy dialog's staff button opens it.
        Dim search As New SearchManager(eSearchType.SearchSyain) With {.ParamCategory = "", .ParamIsMultiple = False, .ParamCondition = ""}
        WhenShown(Of frmSearchSyain)(
            Sub() search.ShowForm(),
            Sub(frm)
                ' This dialog's grid is named spd_Ichiran, not spdList as in the other lookups.
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spd_Ichiran")
                Click(spread, RowOf(spread, 1, "試験 花子"), 1, twice:=True)
            End Sub)

        Assert.True(search.IsSelect)
        Assert.Equal({"9702"}, Items(search.ReturnValue))
        ' ReturnValue2 is an empty list, not Nothing, since Assert.Empty needs a collection.
        Assert.Empty(search.ReturnValue2)
        Assert.Equal({"試験 花子"}, Items(search.ReturnName))
        Assert.Equal(1, search.SelectCount)
    End Sub

    <Fact>
    Public Sub CustomersOfTheCostCalculationsArePicked()
        ' All three cost-calculation rows name one customer, so the dialog shows that customer
        ' once.
        InsertCostCalculations()

        ' As the 得意先 button of the estimate and slip lookups opens it.
        Dim search As New SearchManager(eSearchType.SearchTokuisaki) With {.ParamCategory = "", .ParamIsMultiple = False, .ParamCondition = ""}
        Dim shown As String = Nothing
        WhenShown(Of frmSearchTokuisaki)(
            Sub() search.ShowForm(),
            Sub(frm)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                Dim row As Integer = RowOf(spread, 0, "試験印刷株式会社")
                ' Columns 0 to 2 give the name, the number of its rows ("3 件"), and the later 計算日
                ' of the three.
                shown = Listed(spread, 0, 1, 2)(row)
                Click(spread, row, 0, twice:=True)
            End Sub)

        Assert.Equal("試験印刷株式会社 3 件 2024/02/10", shown)
        Assert.True(search.IsSelect)
        ' The customer is handed back only by name: ReturnValue holds one empty string.
        Assert.Equal({""}, Items(search.ReturnValue))
        Assert.Equal({"試験印刷株式会社"}, Items(search.ReturnName))
        Assert.Equal(1, search.SelectCount)
    End Sub

    <Fact>
    Public Sub CostCalculationsAreFoundBy見積IDAndPicked()
        InsertCostCalculations()

        ' As the cost-calculation copy dialog's 見積ID button opens it: one row per branch.
        Dim search As New SearchManager(eSearchType.SearchMitsumoriID) With {.ParamCategory = "", .ParamIsMultiple = False, .ParamCondition = ""}
        Dim shown As String() = Nothing
        WhenShown(Of frmSearchMitsumoriID)(
            Sub() search.ShowForm(),
            Sub(frm)
                ' Typing T97-A and pressing F6 searches. T97-B drops out, and each branch of T97-A
                ' gets its own row, with its quantity shown as "1,000" and "2,000".
                Press(TypeInto(frm, "txt_Value", "T97-A"), Keys.F6)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                shown = Listed(spread, 1, 3)
                ' The double-click on column 2 of branch 2 picks it.
                Click(spread, RowOf(spread, 1, "T97-A/2"), 2, twice:=True)
            End Sub)

        Assert.Equal({"T97-A/1 1,000", "T97-A/2 2,000"}, shown)
        Assert.True(search.IsSelect)
        ' ReturnValue carries that row's 管理番号, 入力者, 計算日, 見積ＩＤ and 見積ＩＤ枝番, in that order.
        ' ReturnName stays empty and SelectCount 0.
        Assert.Equal({"970000002", "9701", "20240105", "T97-A", "2"}, Items(search.ReturnValue))
        Assert.Empty(search.ReturnValue2)
        Assert.Empty(search.ReturnName)
        Assert.Equal(0, search.SelectCount)
    End Sub

    <Fact>
    Public Sub EstimatesAreFoundByDateAndCustomerAndPicked()
        InsertEstimates()

        ' Opened with no parameters set, only the search type.
        Dim search As New SearchManager(eSearchType.SearchMitsumoriKanriNo)
        Dim shown As String() = Nothing
        WhenShown(Of frmSearchMitsumoriKanriNo)(
            Sub() search.ShowForm(),
            Sub(frm)
                ' Tab moves on from each date box, as a user does, before the next box gets its
                ' text.
                Press(TypeInto(frm, "dte_FromYmd", "2024/01/01"), Keys.Tab)
                Press(TypeInto(frm, "dte_ToYmd", "2024/01/31"), Keys.Tab)
                ' Only part of the customer name is typed, and F6 from that box searches.
                Press(TypeInto(frm, "txt_TkName", "試験印刷"), Keys.F6)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                ' Column 0 gives 見積日 over 計算日, column 2 customer over item, and column 3 the
                ' amount.
                shown = Listed(spread, 0, 2, 3)
                ' Row 0 is picked directly: estimate 970000002 falls outside the dates, so one row
                ' remains.
                Click(spread, 0, 1)
                Press(spread.Controls(0), Keys.Enter)
            End Sub)

        ' 970000001 is listed once, not once per line. The row shows its first line's item and
        ' amount, 150,000, rather than the second line's or the sum 180,000.
        Assert.Equal({"2024/01/10/2024/01/05 試験印刷株式会社/会社案内 150,000"}, shown)
        Assert.True(search.IsSelect)
        ' Four values come back, with no line number: 見積管理番号, 入力者, 計算日 and 見積ＩＤ.
        Assert.Equal({"970000001", "9701", "20240105", "T97-M1"}, Items(search.ReturnValue))
        Assert.Empty(search.ReturnValue2)
        Assert.Empty(search.ReturnName)
        Assert.Equal(0, search.SelectCount)
    End Sub

    <Fact>
    Public Sub PrintSlipsAreFoundWithTheFindButtonAndPicked()
        ' The two slips under T97-P, branches 1 and 2, differ in item; only branch 2 is ポスター.
        Run("DELETE FROM M_SYAIN WHERE 社員コード = 9701",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9701, '試験 太郎')",
            "DELETE FROM T_PRINT WHERE 管理番号 BETWEEN 970000001 AND 970000009",
            "INSERT INTO T_PRINT (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, TKNAME, SHNAME, SURYO_ATAI) VALUES (0, 970000001, 9701, 20240105, 'T97-P', 1, '試験印刷株式会社', '会社案内', 1000)",
            "INSERT INTO T_PRINT (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, TKNAME, SHNAME, SURYO_ATAI) VALUES (0, 970000002, 9701, 20240105, 'T97-P', 2, '試験印刷株式会社', 'ポスター', 500)")

        Dim search As New SearchManager(eSearchType.SearchPrint)
        Dim shown As String() = Nothing
        WhenShown(Of frmSearchPrint)(
            Sub() search.ShowForm(),
            Sub(frm)
                TypeInto(frm, "txt_Value", "T97-P")
                TypeInto(frm, "txt_ShName", "ポスター")
                ' Here the search runs from the FuncFind button instead of F6, after both the 見積ID
                ' and the item are typed. The item narrows the two slips to one.
                Find(Of Button)(frm, "FuncFind").PerformClick()
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                ' Column 0 shows the 入力者's staff name over 計算日, column 1 見積ID over branch, column
                ' 2 customer over item, and column 3 the quantity.
                shown = Listed(spread, 0, 1, 2, 3)
                ' Row 0 is the only row, and F3 picks it.
                Click(spread, 0, 0)
                Press(spread.Controls(0), Keys.F3)
            End Sub)

        Assert.Equal({"試験 太郎/2024/01/05 T97-P/2 試験印刷株式会社/ポスター 500"}, shown)
        Assert.True(search.IsSelect)
        ' The same five values as the 見積ID lookup come back, for slip 970000002.
        Assert.Equal({"970000002", "9701", "20240105", "T97-P", "2"}, Items(search.ReturnValue))
        Assert.Empty(search.ReturnValue2)
        Assert.Empty(search.ReturnName)
        Assert.Equal(0, search.SelectCount)
    End Sub

    <Fact>
    Public Sub CostCalculationsForTheHistoryBatchAreTicked()
        InsertCostCalculations()

        ' More than one row is picked, as in the processing lookup, so ParamIsMultiple is True.
        Dim search As New SearchManager(eSearchType.SearchHistoryReportMitsumoriID) With {.ParamIsMultiple = True}
        WhenShown(Of frmSearchHistoryReportMitsumoriID)(
            Sub() search.ShowForm(),
            Sub(frm)
                ' The full customer name is typed, and F6 searches.
                Press(TypeInto(frm, "txt_TkName", "試験印刷株式会社"), Keys.F6)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                ' Rows are found by item (column 3) and by 見積ID over branch (column 2). T97-B's
                ' row and branch 1 of T97-A are ticked; branch 2 is not.
                Click(spread, RowOf(spread, 3, "ポスター"), 0)
                Click(spread, RowOf(spread, 2, "T97-A/1"), 0)
                Press(spread.Controls(0), Keys.F3)
            End Sub)

        Assert.True(search.IsSelect)
        ' Only 管理番号 come back, one per ticked row: 970000003 for T97-B and 970000001 for branch 1.
        ' SelectCount counts them.
        Assert.Equal({"970000003", "970000001"}, Items(search.ReturnValue))
        Assert.Empty(search.ReturnValue2)
        Assert.Empty(search.ReturnName)
        Assert.Equal(2, search.SelectCount)
    End Sub

    <Fact>
    Public Sub EstimatesForTheHistoryBatchAreTicked()
        InsertEstimates()

        Dim search As New SearchManager(eSearchType.SearchHistoryReportMitsumoriKanriNo) With {.ParamIsMultiple = True}
        WhenShown(Of frmSearchHistoryReportMitsumoriKanriNo)(
            Sub() search.ShowForm(),
            Sub(frm)
                ' "T97-M" matches both T97-M1 and T97-M2, so part of a 見積ID is enough.
                Press(TypeInto(frm, "txt_Value", "T97-M"), Keys.F6)
                Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                Click(spread, RowOf(spread, 2, "T97-M1"), 0)
                Click(spread, RowOf(spread, 2, "T97-M2"), 0)
                Press(spread.Controls(0), Keys.F3)
            End Sub)

        Assert.True(search.IsSelect)
        ' The ticks went to T97-M1 and then T97-M2, but 970000002 comes back first.
        Assert.Equal({"970000002", "970000001"}, Items(search.ReturnValue))
        Assert.Empty(search.ReturnValue2)
        Assert.Empty(search.ReturnName)
        Assert.Equal(2, search.SelectCount)
    End Sub

End Class
