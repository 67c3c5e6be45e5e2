Imports CommonControl
Imports FarPoint.Win.Spread
Imports MySqlDB
Imports Xunit

''' <summary>
''' The master screens MMX900 (company profile and tax periods), MMX901 (paper) and MMX902 (a
''' processing/printing item with its lot prices, copied through frmCopyKako), opened as the menu
''' opens them after the administrator's login: a record is entered and saved with F3, and the
''' screen is opened again to read it back; then one check of each screen.
''' </summary>
Public Class MasterTests1
    Implements IDisposable

    ''' <summary>Closes a message box that no step of the test answers, so that the test fails instead of waiting.</summary>
    Private ReadOnly _guard As New Timer With {.Interval = 2000}
    ''' <summary>
    ''' Captions of the boxes the guard closed; Dispose asserts that the list is empty, so an
    ''' unexpected box fails the test.
    ''' </summary>
    Private ReadOnly _unanswered As New List(Of String)
    ''' <summary>
    ''' The visible box seen at the previous tick, or Nothing.
    ''' </summary>
    Private _open As Form

    ''' <summary>
    ''' xUnit makes an instance for each test, so each test connects and starts its own guard.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        Dim connected As Boolean = False
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
        AddHandler _guard.Tick, AddressOf CloseUnanswered
        _guard.Start()
    End Sub

    ''' <summary>
    ''' A box is closed only if the same box was already visible at the previous tick, so it has
    ''' stood for at least one 2000 ms interval; boxes answered through Answer close before that.
    ''' The box is found by its type name and closed with Cancel.
    ''' </summary>
    Private Sub CloseUnanswered(sender As Object, e As EventArgs)
        Dim box As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
        If box IsNot Nothing AndAlso box Is _open Then
            _unanswered.Add(box.Text)
            box.DialogResult = DialogResult.Cancel
        End If
        ' Stored even when Nothing, so a box that appears later is given one full interval first.
        _open = box
    End Sub

    ''' <summary>
    ''' Runs after each test; the timer is disposed first so that no tick fires during the
    ''' assertion.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        _guard.Dispose()
        Assert.Empty(_unanswered)
    End Sub

    ''' <summary>What frmLogin sets for the administrator: colours, the company profile and the user.</summary>
    Private Shared Sub Login()
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo With {.LoginCode = "9999", .LoginNM = "システム管理者", .LoginMenuNo = "40499999"}
        ' Nothing for both lists reads every row without order; SetData fills the shared profile
        ' the MySystem instances read.
        MyInfo.MySystem.SetData(SqlGet.会社基本マスタ(Nothing, Nothing))
    End Sub

    ''' <summary>Stands for the main menu: a shown form whose panel holds the screens.</summary>
    Private Shared Function NewMenu() As Form
        Dim menu As New Form With {.Size = New Size(1300, 900)}
        menu.Controls.Add(New Panel With {.Dock = DockStyle.Fill})
        menu.Show()
        Return menu
    End Function

    ''' <summary>Opens the screen in the menu's panel as the menu's button does.</summary>
    Private Shared Function Open(Of T As CommonForm.BaseForm)(ByVal menu As Form) As T
        ' Activator.CreateInstance needs a public parameterless constructor; Single requires
        ' exactly one panel, as NewMenu builds.
        Dim frm As T = Activator.CreateInstance(Of T)()
        FormLauncher.Launcher.ShowFormMenu(frm, menu, menu.Controls.OfType(Of Panel)().Single(), 0)
        Pump()
        Return frm
    End Function

    ''' <summary>Puts the cursor into a box of the screen and types.</summary>
    Private Shared Function TypeInto(ByVal frm As Form, ByVal name As String, ByVal text As String) As Control
        Dim box As Control = Find(Of Control)(frm, name)
        box.Focus()
        ' The cast requires the named control to be a TextBoxBase; SelectAll makes the typed text
        ' replace the old content.
        CType(box, TextBoxBase).SelectAll()
        Type(box, text)
        Return box
    End Function

    ''' <summary>Clicks a cell of the grid and types into the cell's editor.</summary>
    Private Shared Function TypeCell(ByVal spread As FpSpread, ByVal row As Integer, ByVal column As Integer, ByVal text As String) As Control
        ' If the click did not open the cell editor, F2 on the spread's first child opens it; the
        ' editor is returned so that a key such as F3 can be pressed in it.
        Click(spread, row, column)
        If spread.EditingControl Is Nothing Then Press(spread.Controls(0), Keys.F2)
        Type(spread.EditingControl, text)
        Return spread.EditingControl
    End Function

    ''' <summary>The filled rows of the grid as the user reads them: the texts of the given columns.</summary>
    Private Shared Function Listed(ByVal spread As FpSpread, ParamArray columns() As Integer) As String()
        ' The first column given decides which rows count; an empty later cell leaves two spaces,
        ' as in 2019/10/01  10.0.
        Dim sheet As SheetView = spread.ActiveSheet
        Return Enumerable.Range(0, sheet.RowCount).Where(Function(r) sheet.Cells(r, columns(0)).Text <> "") _
            .Select(Function(r) String.Join(" ", columns.Select(Function(c) sheet.Cells(r, c).Text))).ToArray()
    End Function

    <Fact>
    Public Sub TheCompanyProfileAndItsTaxPeriodsAreSavedAndShownAgain()
        ' Both tables are emptied, so the screen starts without a profile row and with an empty
        ' tax grid.
        Run("DELETE FROM M_SYSTEM", "DELETE FROM M_TAX")
        Login()
        Using menu As Form = NewMenu()
            Dim frm As mestimate.MMX900 = Open(Of mestimate.MMX900)(menu)
            Dim name As Control = TypeInto(frm, "txt_KAISYA_NAME", "株式会社見本印刷")
            TypeInto(frm, "txt_KAISYA_KANA", "ﾐﾎﾝｲﾝｻﾂ")
            TypeInto(frm, "txt_POST", "104-0061")
            TypeInto(frm, "txt_ADR1", "東京都中央区銀座１－２－３")
            TypeInto(frm, "txt_TEL", "03-1111-2222")
            TypeInto(frm, "dte_SETSURITSU_BI", "2001/02/03")
            TypeInto(frm, "txt_TUKI_SHIME", "20")
            Find(Of ExRadioButton)(frm, "ExRadioButton7").PerformClick() ' 四捨五入
            Dim tax As FpSpread = Find(Of FpSpread)(frm, "spdTax")
            ' Two periods: 8 from 2014/04/01 to 2019/09/30, and 10 from 2019/10/01 with the end
            ' left empty.
            TypeCell(tax, 0, 0, "2014/04/01")
            TypeCell(tax, 0, 1, "2019/09/30")
            TypeCell(tax, 0, 2, "8")
            TypeCell(tax, 1, 0, "2019/10/01")
            TypeCell(tax, 1, 2, "10")

            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            ' The focus leaves the grid's editor for the name box before F3.
            name.Focus()
            Press(name, Keys.F3)
            Pump()
            Assert.Equal({"保存確認"}, confirmed)
            Assert.True(frm.IsDisposed) ' the screen closes once saved
            ' The save also updates the launcher's shared profile.
            Assert.Equal("株式会社見本印刷", FormLauncher.Launcher.MySystem.KaisyaName)

            Dim again As mestimate.MMX900 = Open(Of mestimate.MMX900)(menu)
            Assert.Equal({"株式会社見本印刷", "ﾐﾎﾝｲﾝｻﾂ", "104-0061", "東京都中央区銀座１－２－３", "03-1111-2222", "2001/02/03", "20"},
                         {"txt_KAISYA_NAME", "txt_KAISYA_KANA", "txt_POST", "txt_ADR1", "txt_TEL", "dte_SETSURITSU_BI", "txt_TUKI_SHIME"}.Select(Function(n) Find(Of Control)(again, n).Text).ToArray())
            Assert.True(Find(Of ExRadioButton)(again, "ExRadioButton7").Checked)
            ' Rates are shown with one decimal, and the empty end date leaves two spaces.
            Assert.Equal({"2014/04/01 2019/09/30 8.0", "2019/10/01  10.0"}, Listed(Find(Of FpSpread)(again, "spdTax"), 0, 1, 2))
        End Using
    End Sub

    <Fact>
    Public Sub TheCompanyProfileIsNotSavedWithoutAName()
        ' The existing abbreviation 見本 lets the test see whether anything was written.
        Run("DELETE FROM M_SYSTEM", "INSERT INTO M_SYSTEM (会社コード, 会社名称, 会社略名) VALUES (1, '株式会社見本印刷', '見本')")
        Login()
        Using menu As Form = NewMenu()
            Dim frm As mestimate.MMX900 = Open(Of mestimate.MMX900)(menu)
            ' A changed abbreviation would show up as 見本２ if the refused save were written anyway.
            Dim name As Control = TypeInto(frm, "txt_KAISYA_RYAKU", "見本２")
            name = Find(Of Control)(frm, "txt_KAISYA_NAME")
            name.Focus()
            CType(name, TextBoxBase).SelectAll()
            ' Delete on the selected text empties the name.
            Press(name, Keys.Delete)
            Assert.Equal("", name.Text)

            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            Press(name, Keys.F3)
            Assert.Equal({"エラー"}, refused)
            Assert.False(frm.IsDisposed)
            ' The abbreviation still reads 見本, so nothing was saved.
            Assert.Equal("見本", SqlGet.会社基本マスタ(Nothing, Nothing).Rows(0)("会社略名"))
        End Using
    End Sub

    <Fact>
    Public Sub PaperAddedBelowARowIsSavedAndShownAgain()
        ' Codes 98011 and 98013 leave a gap at 98012 for the row added below.
        Run("DELETE FROM M_KAMI",
            "INSERT INTO M_KAMI (削除区分, 紙コード, 紙名称, 単価区分, 紙単価) VALUES (0, 98011, '検証上質紙', 0, 120)",
            "INSERT INTO M_KAMI (削除区分, 紙コード, 紙名称, 単価区分, 紙単価) VALUES (0, 98013, '検証コート紙', 2, 8000)")
        Login()
        Using menu As Form = NewMenu()
            Dim frm As mestimate.MMX901 = Open(Of mestimate.MMX901)(menu)
            Dim paper As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' With row 0 active, the row button inserts an empty row at index 1, moving 98013 to
            ' row 2.
            Click(paper, 0, 1)
            Find(Of Button)(frm, "ExCustomButton1").PerformClick() ' 行追加(&A)
            Assert.Equal(1, paper.ActiveSheet.ActiveRowIndex)
            Assert.Equal({"98011", "", "98013"}, Enumerable.Range(0, 3).Select(Function(r) paper.ActiveSheet.Cells(r, 0).Text).ToArray())
            TypeCell(paper, 1, 0, "98012")
            TypeCell(paper, 1, 1, "検証マット紙")
            TypeCell(paper, 1, 2, "1")
            ' The price editor is kept so that F3 is pressed while the cell is still being edited.
            Dim price As Control = TypeCell(paper, 1, 4, "45.5")

            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            Dim done As List(Of String) = Answer("紙マスタ", DialogResult.OK)
            Press(price, Keys.F3)
            Assert.Equal({"保存確認"}, confirmed)
            Assert.Equal({"紙マスタ"}, done)

            Dim again As mestimate.MMX901 = Open(Of mestimate.MMX901)(menu)
            ' Unit kinds 0, 1 and 2 are shown with their names, and prices with two decimals and
            ' thousands separators; the new row sits between 98011 and 98013.
            Assert.Equal({"98011 検証上質紙 0 Kg単位 120.00", "98012 検証マット紙 1 枚g単位 45.50", "98013 検証コート紙 2 れん単位 8,000.00"},
                         Listed(Find(Of FpSpread)(again, "spdList"), 0, 1, 2, 3, 4))
        End Using
    End Sub

    <Fact>
    Public Sub APaperCodeTwiceIsRefused()
        Run("DELETE FROM M_KAMI",
            "INSERT INTO M_KAMI (削除区分, 紙コード, 紙名称, 単価区分, 紙単価) VALUES (0, 98011, '検証上質紙', 0, 120)",
            "INSERT INTO M_KAMI (削除区分, 紙コード, 紙名称, 単価区分, 紙単価) VALUES (0, 98012, '検証マット紙', 1, 45.5)")
        Login()
        Using menu As Form = NewMenu()
            Dim frm As mestimate.MMX901 = Open(Of mestimate.MMX901)(menu)
            ' Row 1 holds 98012; typing 98011 repeats the code of row 0.
            Dim code As Control = TypeCell(Find(Of FpSpread)(frm, "spdList"), 1, 0, "98011")

            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            Press(code, Keys.F3)
            Assert.Equal({"エラー"}, refused)
            ' Row 98012 keeps its name, so nothing of the refused save was written.
            Assert.Equal("検証マット紙", SqlGet.紙名称取得(98012))
        End Using
    End Sub

    <Fact>
    Public Sub AProcessingItemCopiedFromAnotherIsSavedWithItsLotPrices()
        ' Prepares work category 98 under 区分ＩＤ 501 and item 98021 with two lot prices; 98022 is
        ' removed so that it starts unknown.
        Run("DELETE FROM M_MEISYO WHERE 区分ＩＤ = 501 AND 区分コード = 98",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 501, 98, 50100098, '検証断裁')",
            "DELETE FROM M_KAKO WHERE 加工印刷コード IN (98021, 98022)",
            "DELETE FROM M_KAKOTANKA WHERE 加工印刷コード IN (98021, 98022)",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分) VALUES (0, 98021, '検証断裁', 50100098, 1)",
            "INSERT INTO M_KAKOTANKA (削除区分, 加工印刷コード, 行番号, ロット数, 摘要, 入単価, 売単価) VALUES (0, 98021, 1, 100, '小口', 30, 50)",
            "INSERT INTO M_KAKOTANKA (削除区分, 加工印刷コード, 行番号, ロット数, 摘要, 入単価, 売単価) VALUES (0, 98021, 2, 500, '大口', 25, 40.5)")
        Login()
        Using menu As Form = NewMenu()
            Dim frm As mestimate.MMX902 = Open(Of mestimate.MMX902)(menu)
            Dim code As Control = TypeInto(frm, "txt_CODE", "98022")
            Press(code, Keys.Enter)
            ' An unknown code puts the screen into new-entry mode.
            Assert.Equal("新しい情報を登録します．．．", Find(Of Label)(frm, "lbl_EditMsg").Text)

            Dim copied As String = Nothing
            ' WhenShown clicks the copy button and works in the dialog while it is open.
            WhenShown(Of mestimate.frmCopyKako)(
                Sub() Find(Of Button)(frm, "btnSHcopy").PerformClick(),
                Sub(dlg)
                    Dim source As Control = TypeInto(dlg, "txt_CODE", "98021")
                    Press(source, Keys.Enter)
                    ' A code changed after its lookup is looked up again on copy, so an unknown one is refused.
                    TypeInto(dlg, "txt_CODE", "98029")
                    Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
                    ' F3 is pressed while the box holds 98029.
                    Press(source, Keys.F3)
                    Assert.Equal({"エラー"}, refused)
                    Press(TypeInto(dlg, "txt_CODE", "98021"), Keys.Enter)
                    ' The name shown after the lookup of 98021 is kept to check after the dialog
                    ' closes.
                    copied = Find(Of Control)(dlg, "lbl_NAME").Text
                    Press(source, Keys.F3)
                End Sub)
            Assert.Equal("検証断裁", copied)
            Dim lots As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' The columns read lot, sale price, remark and cost: 売単価 50 and 40.5, 入単価 30 and 25
            ' from 98021.
            Assert.Equal({"100 50.00 小口 30.00", "500 40.50 大口 25.00"}, Listed(lots, 0, 1, 2, 3))

            TypeInto(frm, "txt_NAME", "検証断裁（大判）")
            ' 摘要 holds 40 bytes: 25 full-width characters are cut to 20 as they are typed.
            Dim remark As Control = TypeCell(lots, 0, 2, "あいうえおかきくけこさしすせそたちつてとなにぬねの")
            Assert.Equal("あいうえおかきくけこさしすせそたちつてと", remark.Text)
            ' A third lot of 1000 with sale price 35, cost 20 and no remark.
            TypeCell(lots, 2, 0, "1000")
            TypeCell(lots, 2, 1, "35")
            Dim cost As Control = TypeCell(lots, 2, 3, "20")

            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            Press(cost, Keys.F3)
            Assert.Equal({"保存確認"}, confirmed)

            Dim again As mestimate.MMX902 = Open(Of mestimate.MMX902)(menu)
            Press(TypeInto(again, "txt_CODE", "98022"), Keys.Enter)
            Assert.Equal("データを編集します．．．", Find(Of Label)(again, "lbl_EditMsg").Text)
            Assert.Equal("検証断裁（大判）", Find(Of Control)(again, "txt_NAME").Text)
            ' 加工印刷区分 1 and work category 98 came from the copied item.
            Assert.Equal("1", Find(Of ExPanel)(again, "pnl_KAKOKBN").OutValue)
            Assert.Equal("98 検証断裁", Find(Of Control)(again, "cmb_SAGYO").Text)
            ' 1000 is shown as 1,000, and the empty remark leaves two spaces.
            Assert.Equal({"100 50.00 あいうえおかきくけこさしすせそたちつてと 30.00", "500 40.50 大口 25.00", "1,000 35.00  20.00"},
                         Listed(Find(Of FpSpread)(again, "spdList"), 0, 1, 2, 3))
        End Using
    End Sub

    <Fact>
    Public Sub AnUnusedProcessingItemIsDeletedWithItsLotPricesAndAnOldUsedOneIsRefusedAfterwards()
        ' 98023 is unused and has one lot price; 98024 has a row in T_KAKO with an old 更新日時 and no
        ' lot prices.
        Run("DELETE FROM M_KAKO WHERE 加工印刷コード IN (98023, 98024)",
            "DELETE FROM M_KAKOTANKA WHERE 加工印刷コード = 98023",
            "DELETE FROM T_KAKO WHERE 加工印刷コード IN (98023, 98024)",
            "INSERT INTO M_KAKO (削除区分, 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分) VALUES (0, 98023, '検証穴あけ', 0, 0), (0, 98024, '検証製本', 0, 0)",
            "INSERT INTO T_KAKO (削除区分, 管理番号, 行番号, 加工印刷コード, 更新日時) VALUES (0, 980240001, 1, 98024, '20200101000000')",
            "INSERT INTO M_KAKOTANKA (削除区分, 加工印刷コード, 行番号, ロット数, 摘要, 入単価, 売単価) VALUES (0, 98023, 1, 100, '', 5, 10)")
        Login()
        Using menu As Form = NewMenu()
            Dim frm As mestimate.MMX902 = Open(Of mestimate.MMX902)(menu)
            Dim code As Control = TypeInto(frm, "txt_CODE", "98023")
            Press(code, Keys.Enter)
            Assert.Equal("検証穴あけ", Find(Of Control)(frm, "txt_NAME").Text)

            Dim confirmed As List(Of String) = Answer("削除確認", DialogResult.Yes)
            ' F4 is pressed in whatever control has focus; after the delete the name is cleared.
            Press(frm.ActiveControl, Keys.F4)
            Assert.Equal({"削除確認"}, confirmed)
            Assert.Equal("", Find(Of Control)(frm, "txt_NAME").Text)

            Dim again As mestimate.MMX902 = Open(Of mestimate.MMX902)(menu)
            Press(TypeInto(again, "txt_CODE", "98023"), Keys.Enter)
            Assert.Equal("新しい情報を登録します．．．", Find(Of Label)(again, "lbl_EditMsg").Text)
            ' Listed returns no rows, so the lot prices were deleted with the item.
            Assert.Equal({}, Listed(Find(Of FpSpread)(again, "spdList"), 0, 1))

            ' Used more than 180 days ago: the delete only marks it, and the screen then refuses it.
            Dim used As mestimate.MMX902 = Open(Of mestimate.MMX902)(menu)
            Press(TypeInto(used, "txt_CODE", "98024"), Keys.Enter)
            ' Only the confirmation is needed here, so the list of answered captions is not kept.
            Answer("削除確認", DialogResult.Yes)
            Press(used.ActiveControl, Keys.F4)
            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            ' A fresh screen looks up 98024, and the lookup itself brings the error box.
            Press(TypeInto(Open(Of mestimate.MMX902)(menu), "txt_CODE", "98024"), Keys.Enter)
            Assert.Equal({"エラー"}, refused)
        End Using
    End Sub

End Class
