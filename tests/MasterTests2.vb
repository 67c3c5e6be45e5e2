Imports FarPoint.Win.Spread
Imports MySqlDB
Imports Xunit

''' <summary>
''' The master screens MMX903 (加工・印刷マスタ), MMX990 (帳票プリンタ設定, with MMX990_ITEM) and MMX991
''' (名称設定マスタ) as the menu opens them: the user types into the grid, uses the row buttons, saves
''' with F3 and answers the confirmations; the screen is opened again to read back what was kept.
''' </summary>
Public Class MasterTests2

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test. It sets the
    ''' launcher's colours, system and user, then connects to the database and fails the test at
    ''' once if Sql_Connect reports no connection.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        ' As frmLogin sets them before the menu opens a screen (the built-in administrator).
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo With {.LoginCode = "9999", .LoginNM = "システム管理者", .LoginMenuNo = "40499999"}
        Dim connected As Boolean = False
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
    End Sub

    ''' <summary>
    ''' Each result row becomes one string of its column values joined by single spaces, in column
    ''' order, so a test can compare a whole table with an array literal. For example, the values
    ''' 97901, 試験型抜き, 50100093, 0, 0 become "97901 試験型抜き 50100093 0 0".
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As String()
        Dim dt As DataTable = SqlDB.SqlSelect(sql)
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) v.ToString()))).ToArray()
    End Function

    ''' <summary>The menu's window: a form with the panel that the screens are shown in.</summary>
    Private NotInheritable Class Menu
        Inherits Form
        ''' <summary>
        ''' The panel is docked to fill the form, so a screen placed in it gets the whole 1300 by
        ''' 850 window.
        ''' </summary>
        Friend ReadOnly pnlMain As New Panel With {.Dock = DockStyle.Fill}
        Public Sub New()
            Size = New Size(1300, 850)
            Controls.Add(pnlMain)
        End Sub
    End Class

    ''' <summary>Opens the screen in the menu's panel as the menu does.</summary>
    Private Shared Function Open(Of T As CommonForm.BaseForm)(ByVal menu As Menu, ByVal frm As T) As T
        ' Every Open on the same menu uses the same pnlMain. A screen opened again therefore lands
        ' where the menu would put it, just as the user would see it.
        FormLauncher.Launcher.ShowFormMenu(frm, menu, menu.pnlMain, 0)
        Pump()
        Return frm
    End Function

    Private Shared Function Grid(ByVal spread As FpSpread) As DataGridView
        ' The FpSpread's first child control is taken as its DataGridView. Keys and typing go to
        ' that grid, or to its editing control while a cell is open.
        Return CType(spread.Controls(0), DataGridView)
    End Function

    ''' <summary>Clicks a cell and types into it; Tab leaves it.</summary>
    Private Shared Sub TypeIn(ByVal spread As FpSpread, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        ' The Tab in the editing control ends the edit, so the text reaches the cell before the
        ' next cell is clicked.
        Click(spread, row, column)
        Type(Grid(spread), text)
        Press(Grid(spread).EditingControl, Keys.Tab)
    End Sub

    ''' <summary>The texts of a row as the user reads them.</summary>
    Private Shared Function Shown(ByVal spread As FpSpread, ByVal row As Integer, ParamArray columns() As Integer) As String
        ' The displayed Text of each chosen column is joined with single spaces, so empty cells
        ' still leave their separators. Five empty cells give four spaces.
        Return String.Join(" ", columns.Select(Function(c) spread.ActiveSheet.Cells(row, c).Text))
    End Function

    ''' <summary>The row whose first cell shows the text.</summary>
    Private Shared Function RowOf(ByVal spread As FpSpread, ByVal text As String) As Integer
        Dim sheet As SheetView = spread.ActiveSheet
        ' Single throws when no row, or more than one row, shows the text. The code looked up must
        ' therefore appear in exactly one row of the sheet.
        Return Enumerable.Range(0, sheet.RowCount).Single(Function(r) sheet.Cells(r, 0).Text = text)
    End Function

    ''' <summary>The first row with nothing in its first two cells.</summary>
    Private Shared Function FirstBlank(ByVal spread As FpSpread) As Integer
        Dim sheet As SheetView = spread.ActiveSheet
        ' A row counts as blank only when both its code cell and its name cell show nothing. First
        ' throws if every row has something in column 0 or column 1.
        Return Enumerable.Range(0, sheet.RowCount).First(Function(r) sheet.Cells(r, 0).Text = "" AndAlso sheet.Cells(r, 1).Text = "")
    End Function

    ''' <summary>
    ''' This reads Mono's private shown_raised flag of Form through reflection. Answering uses it so
    ''' that a message box is answered only after its Shown event has been raised.
    ''' </summary>
    Private Shared ReadOnly ShownRaised As Reflection.FieldInfo = GetType(Form).GetField("shown_raised", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

    ''' <summary>
    ''' Does the action and answers every message box with one of these captions that comes up
    ''' meanwhile (Ui.Answer answers one); gives their captions in the order they came.
    ''' </summary>
    Private Shared Function Answering(ByVal answers As Dictionary(Of String, DialogResult), ByVal action As Action) As List(Of String)
        ' Captions are added in the order the boxes are answered. This lets a test check both
        ' which messages appeared and their sequence.
        Dim answered As New List(Of String)
        ' A Windows Forms timer raises Tick on the UI thread only while a message loop runs. That
        ' happens while a modal message box opened inside the action is waiting, and each tick
        ' looks for boxes to answer.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' A box is answered only when its caption is a key of the
                                       ' dictionary, its Shown has been raised and its
                                       ' DialogResult is still None. The last condition keeps a
                                       ' box closed on an earlier tick from being answered and
                                       ' listed twice. ToList takes a snapshot, since closing a
                                       ' box changes OpenForms.
                                       For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(
                                               Function(f) f.GetType().Name = "MessageBoxForm" AndAlso answers.ContainsKey(f.Text) AndAlso
                                                           CBool(ShownRaised.GetValue(f)) AndAlso f.DialogResult = DialogResult.None).ToList()
                                           answered.Add(box.Text)
                                           ' Setting DialogResult on a modal form closes it and
                                           ' makes its ShowDialog return that value. The screen's
                                           ' code then goes on as if the user had pressed that
                                           ' button.
                                           box.DialogResult = answers(box.Text)
                                       Next
                                   End Sub
            timer.Start()
            ' The action runs while the timer is started. The Using block disposes the timer once
            ' the action returns, so no later box is answered.
            action()
        End Using
        Return answered
    End Function

    <Fact>
    Public Sub MMX903ProcessingItemsAreEnteredSavedAndReadBack()
        ' Codes 97901 to 97909 are cleared first so each run starts with no test rows in M_KAKO.
        ' The M_MEISYO row makes code 93 of category 501 exist, with 区分ＩＤコード 501 × 100000 + 93 =
        ' 50100093, so typing 93 in column 4 shows 試験手折 in column 6.
        Run("DELETE FROM M_KAKO WHERE 加工印刷コード BETWEEN 97901 AND 97909",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤコード = 50100093",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 501, 93, 50100093, '試験手折')")

        Using menu As New Menu
            menu.Show()
            Dim frm As mestimate.MMX903 = Open(menu, New mestimate.MMX903)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            Dim sheet As SheetView = spread.ActiveSheet
            Dim row As Integer = FirstBlank(spread)
            TypeIn(spread, row, 0, "97901")
            TypeIn(spread, row, 1, "試験型抜き")
            TypeIn(spread, row, 2, "0")
            TypeIn(spread, row, 4, "93")
            ' Column 3 is not typed, yet it shows 加工 for the 0 typed in column 2. Column 6 shows
            ' the name found for code 93.
            Assert.Equal("97901 試験型抜き 0 加工 93 試験手折", Shown(spread, row, 0, 1, 2, 3, 4, 6))

            ' 行追加 puts a blank row below the active row and moves there.
            Click(spread, row, 1)
            ' RowCount is taken before the click on ExCustomButton1, so the next assertion can
            ' check that exactly one row was added.
            Dim count As Integer = sheet.RowCount
            Find(Of Button)(frm, "ExCustomButton1").PerformClick()
            Assert.Equal(count + 1, sheet.RowCount)
            Assert.Equal(row + 1, sheet.ActiveRowIndex)
            Assert.Equal(0, sheet.ActiveColumnIndex)
            ' The four spaces are the separators of five empty cells, so every typed column of the
            ' new row is blank.
            Assert.Equal("    ", Shown(spread, row + 1, 0, 1, 2, 4, 6))
            TypeIn(spread, row + 1, 0, "97902")
            TypeIn(spread, row + 1, 1, "試験ＵＶ印刷")

            ' The last value is typed and F3 pressed in the cell: one confirmation, one save.
            Click(spread, row + 1, 2)
            ' Without a Tab, the 1 is still only in the editor when F3 comes. The saved 加工印刷区分 of
            ' 1 below shows that the save takes the pending edit.
            Type(Grid(spread), "1")
            Dim answered As List(Of String) = Answering(New Dictionary(Of String, DialogResult) From {{"保存確認", DialogResult.Yes}, {"加工・印刷マスタ", DialogResult.OK}},
                                                        Sub() Press(Grid(spread).EditingControl, Keys.F3))
            Assert.Equal({"保存確認", "加工・印刷マスタ"}, answered)
            ' 作業区分 is saved as the 区分ＩＤコード of the chosen work code, which is 50100093 for 93. The
            ' row with no code typed in column 4 gets 50100000, that is 501 × 100000 + 0.
            Assert.Equal({"97901 試験型抜き 50100093 0 0", "97902 試験ＵＶ印刷 50100000 1 0"},
                         Rows("SELECT 加工印刷コード, 加工印刷名称, 作業区分, 加工印刷区分, 削除区分 FROM M_KAKO WHERE 加工印刷コード BETWEEN 97901 AND 97909 ORDER BY 加工印刷コード"))

            ' Opened again from the menu, the list reads them back in code order.
            frm = Open(menu, New mestimate.MMX903)
            spread = Find(Of FpSpread)(frm, "spdList")
            row = RowOf(spread, "97901")
            Assert.Equal("97901 試験型抜き 0 加工 93 試験手折", Shown(spread, row, 0, 1, 2, 3, 4, 6))
            ' The second row reads back 0 in column 4 and an empty name in column 6. The trailing
            ' space is the separator before that empty name.
            Assert.Equal("97902 試験ＵＶ印刷 1 印刷 0 ", Shown(spread, row + 1, 0, 1, 2, 3, 4, 6))
        End Using
    End Sub

    <Fact>
    Public Sub MMX903RefusesACodeEnteredTwice()
        ' Codes 97901 to 97909 are emptied so that the last assertion can expect no saved row at
        ' all.
        Run("DELETE FROM M_KAKO WHERE 加工印刷コード BETWEEN 97901 AND 97909")

        Using menu As New Menu
            menu.Show()
            Dim frm As mestimate.MMX903 = Open(menu, New mestimate.MMX903)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            Dim row As Integer = FirstBlank(spread)
            TypeIn(spread, row, 0, "97903")
            TypeIn(spread, row, 1, "試験断裁")
            ' Row + 1 is taken to be blank as well, although FirstBlank only checked row. Both
            ' rows carry the same code, 97903.
            TypeIn(spread, row + 1, 0, "97903")
            TypeIn(spread, row + 1, 1, "試験箔押し")

            ' Answer is set up before F3 because the error box is modal: Press does not return
            ' until the box has been answered.
            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            ' F3 goes to the grid itself, because TypeIn's Tab has already closed the editor.
            Press(Grid(spread), Keys.F3)
            Assert.Equal({"エラー"}, refused)
            ' The cursor waits on the second code; the rows stay as typed and nothing was saved.
            Assert.Equal(row + 1, spread.ActiveSheet.ActiveRowIndex)
            Assert.Equal(0, spread.ActiveSheet.ActiveColumnIndex)
            Assert.Equal("97903 試験箔押し", Shown(spread, row + 1, 0, 1))
            ' Neither row with 97903 reached M_KAKO, so the duplicate check runs before anything
            ' is written.
            Assert.Empty(Rows("SELECT 加工印刷コード FROM M_KAKO WHERE 加工印刷コード BETWEEN 97901 AND 97909"))
        End Using
    End Sub

    <Fact>
    Public Sub MMX991CategoriesAreEnteredSavedAndReadBack()
        ' Only category IDs 951 to 959 are removed, so other M_SETTING rows stay as they are.
        Run("DELETE FROM M_SETTING WHERE 区分ＩＤ BETWEEN 951 AND 959")

        Using menu As New Menu
            menu.Show()
            Dim frm As mestimate.MMX991 = Open(menu, New mestimate.MMX991)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            Dim sheet As SheetView = spread.ActiveSheet
            Dim row As Integer = FirstBlank(spread)
            TypeIn(spread, row, 0, "951")
            TypeIn(spread, row, 1, "試験区分一")
            TypeIn(spread, row, 2, "3")
            TypeIn(spread, row, 3, "20")
            ' The click on column 4 ticks its check box. The grid shows it as True, and the save
            ' stores it in ユーザ編集区分 as 1.
            Click(spread, row, 4)
            Assert.Equal("951 試験区分一 3 20 True", Shown(spread, row, 0, 1, 2, 3, 4))

            ' 行追加 puts a blank row below the active row and moves there.
            Click(spread, row, 1)
            Dim count As Integer = sheet.RowCount
            Find(Of Button)(frm, "ExCustomButton1").PerformClick()
            Assert.Equal(count + 1, sheet.RowCount)
            Assert.Equal(row + 1, sheet.ActiveRowIndex)
            Assert.Equal(0, sheet.ActiveColumnIndex)
            ' The three spaces are the separators of four empty cells.
            Assert.Equal("   ", Shown(spread, row + 1, 0, 1, 2, 3))
            TypeIn(spread, row + 1, 0, "952")
            TypeIn(spread, row + 1, 1, "試験区分二")
            TypeIn(spread, row + 1, 2, "2")
            TypeIn(spread, row + 1, 3, "10")

            ' Both answers are registered before F3. The confirmation is answered Yes, then the
            ' completion box titled with the screen's name is answered OK.
            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            Dim done As List(Of String) = Answer("名称設定マスタ", DialogResult.OK)
            Press(Grid(spread), Keys.F3)
            Assert.Equal({"保存確認"}, confirmed)
            Assert.Equal({"名称設定マスタ"}, done)
            ' Row 951 was ticked and stores 1 in ユーザ編集区分; row 952 was left unticked and stores 0.
            ' 削除区分 is 0 for both.
            Assert.Equal({"951 試験区分一 3 20 1 0", "952 試験区分二 2 10 0 0"},
                         Rows("SELECT 区分ＩＤ, 区分ＩＤ名称, コード桁数, 名称桁数, ユーザ編集区分, 削除区分 FROM M_SETTING WHERE 区分ＩＤ BETWEEN 951 AND 959 ORDER BY 区分ＩＤ"))
            ' The screen closes once saved.
            Assert.True(frm.IsDisposed)

            ' The save disposed the first screen, so a new MMX991 is opened to read the rows back.
            frm = Open(menu, New mestimate.MMX991)
            spread = Find(Of FpSpread)(frm, "spdList")
            row = RowOf(spread, "951")
            Assert.Equal("951 試験区分一 3 20 True", Shown(spread, row, 0, 1, 2, 3, 4))
            Assert.Equal("952 試験区分二 2 10 False", Shown(spread, row + 1, 0, 1, 2, 3, 4))
        End Using
    End Sub

    <Fact>
    Public Sub MMX991KeepsACategoryThatNamesUseAndDeletesAnUnusedOne()
        ' Category 953 gets a name in M_MEISYO with 区分ＩＤコード 953 × 100000 + 1 = 95300001, so a name
        ' refers to it. Category 954 has no name.
        Run("DELETE FROM M_SETTING WHERE 区分ＩＤ BETWEEN 951 AND 959",
            "INSERT INTO M_SETTING (削除区分, 区分ＩＤ, 区分ＩＤ名称, コード桁数, 名称桁数, ユーザ編集区分) VALUES (0, 953, '試験使用中', 2, 20, 1)",
            "INSERT INTO M_SETTING (削除区分, 区分ＩＤ, 区分ＩＤ名称, コード桁数, 名称桁数, ユーザ編集区分) VALUES (0, 954, '試験未使用', 2, 20, 1)",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ BETWEEN 951 AND 959",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 953, 1, 95300001, '試験名称')")

        Using menu As New Menu
            menu.Show()
            Dim frm As mestimate.MMX991 = Open(menu, New mestimate.MMX991)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")

            Click(spread, RowOf(spread, "953"), 1)
            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            ' Deleting the row of 953 brings up the error box, and the row stays in the grid.
            Find(Of Button)(frm, "btn_DeleteRow").PerformClick()
            Assert.Equal({"エラー"}, refused)
            Assert.Equal("953 試験使用中", Shown(spread, RowOf(spread, "953"), 0, 1))

            Click(spread, RowOf(spread, "954"), 1)
            Find(Of Button)(frm, "btn_DeleteRow").PerformClick()
            ' Every row's code cell is searched, so 954 must be gone from the whole grid and not
            ' only from the active row.
            Assert.DoesNotContain("954", Enumerable.Range(0, spread.ActiveSheet.RowCount).Select(Function(r) spread.ActiveSheet.Cells(r, 0).Text))

            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            Dim done As List(Of String) = Answer("名称設定マスタ", DialogResult.OK)
            Press(Grid(spread), Keys.F3)
            Assert.Equal({"保存確認"}, confirmed)
            Assert.Equal({"名称設定マスタ"}, done)
            ' Only 953 remains in the range. The deletion of 954 reached M_SETTING with the save,
            ' while the refused one did not.
            Assert.Equal({"953 試験使用中"}, Rows("SELECT 区分ＩＤ, 区分ＩＤ名称 FROM M_SETTING WHERE 区分ＩＤ BETWEEN 951 AND 959"))
        End Using
    End Sub

    ''' <summary>Printer.ini beside the program (where MMX990 reads it), in Shift_JIS as the program keeps it.</summary>
    Private Shared ReadOnly PrinterIni As String = IO.Path.Combine(Application.StartupPath, "Printer.ini")

    Private Shared Sub WritePrinterIni(ParamArray lines() As String)
        ' Code page 932 is used both for writing and for reading, so the Japanese section names
        ' round-trip with what the screen reads.
        IO.File.WriteAllLines(PrinterIni, lines, Text.Encoding.GetEncoding(932))
    End Sub

    Private Shared Function PrinterIniLines() As String()
        Return IO.File.ReadAllLines(PrinterIni, Text.Encoding.GetEncoding(932))
    End Function

    ''' <summary>
    ''' Runs the scenario with two reports in Printer.ini: the slip on the default printer, a test
    ''' report on a named one; the file is put back afterwards.
    ''' </summary>
    Private Shared Sub WithTwoReports(ByVal scenario As Action)
        ' The original bytes are read first, so Printer.ini must already exist beside the program.
        ' The Finally writes them back even when the scenario's assertions fail.
        Dim original As Byte() = IO.File.ReadAllBytes(PrinterIni)
        Try
            ' [一覧] lists COUNT=2 report sections by number, 01 and 02. Each named section gives
            ' PAPERSIZE and DRIVER, and the empty DRIVER of 印刷伝票V2 is what the grid shows as
            ' 通常使うプリンタ.
            WritePrinterIni("[一覧]", "COUNT=2", "01=印刷伝票V2", "02=試験帳票",
                            "[印刷伝票V2]", "PAPERSIZE=A4", "DRIVER=",
                            "[試験帳票]", "PAPERSIZE=B5", "DRIVER=試験プリンタ")
            scenario()
        Finally
            IO.File.WriteAllBytes(PrinterIni, original)
        End Try
    End Sub

    <Fact>
    Public Sub MMX990AReportSetToNoPrinterIsWrittenToPrinterIniAndReadBack()
        WithTwoReports(
            Sub()
                Using menu As New Menu
                    menu.Show()
                    Dim frm As mestimate.MMX990 = Open(menu, New mestimate.MMX990)
                    Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                    Assert.Equal(2, spread.ActiveSheet.RowCount)
                    Assert.Equal("01 印刷伝票V2 A4 通常使うプリンタ", Shown(spread, 0, 0, 1, 2, 3))
                    Assert.Equal("02 試験帳票 B5 試験プリンタ", Shown(spread, 1, 0, 1, 2, 3))

                    ' These are filled in by the dialog handler and checked only after the dialog
                    ' has closed, so no assertion runs inside it.
                    Dim labels As String = Nothing, choices As String() = Nothing
                    ' Clicking column 4 of the second row opens MMX990_ITEM for 試験帳票. The handler
                    ' reads the dialog's labels and driver list, picks the first entry and presses
                    ' F3.
                    WhenShown(Of mestimate.MMX990_ITEM)(
                        Sub() Click(spread, 1, 4),
                        Sub(dlg)
                            labels = String.Join(" ", {"lbl_RPTNAME", "lbl_PAPER", "lbl_DRIVER"}.Select(Function(n) Find(Of Control)(dlg, n).Text))
                            Dim cmb As ComboBox = Find(Of ComboBox)(dlg, "cmb_DRIVER")
                            choices = cmb.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
                            cmb.Focus()
                            ' Index 0 is "(未設定)", so the report is set to no named printer.
                            cmb.SelectedIndex = 0
                            Press(cmb, Keys.F3)
                        End Sub)
                    Assert.Equal("試験帳票 B5 試験プリンタ", labels)
                    ' "(未設定)" comes first, before whatever printers this machine has (under Mono often none).
                    Assert.Equal({"(未設定)"}.Concat(Drawing.Printing.PrinterSettings.InstalledPrinters.Cast(Of String)()), choices)
                    ' After the dialog closes, the row shows 通常使うプリンタ, the same text as the empty
                    ' DRIVER of 印刷伝票V2.
                    Assert.Equal("02 試験帳票 B5 通常使うプリンタ", Shown(spread, 1, 0, 1, 2, 3))
                    Dim lines As String() = PrinterIniLines()
                    ' The two lines after each section header are checked. 試験帳票 keeps PAPERSIZE=B5
                    ' with an empty DRIVER, and 印刷伝票V2 stays as it was written.
                    Assert.Equal({"PAPERSIZE=B5", "DRIVER="}, lines.Skip(Array.IndexOf(lines, "[試験帳票]") + 1).Take(2))
                    Assert.Equal({"PAPERSIZE=A4", "DRIVER="}, lines.Skip(Array.IndexOf(lines, "[印刷伝票V2]") + 1).Take(2))

                    ' A new MMX990 reads Printer.ini again, showing that the empty driver was kept
                    ' in the file and not only in the grid.
                    frm = Open(menu, New mestimate.MMX990)
                    spread = Find(Of FpSpread)(frm, "spdList")
                    Assert.Equal("02 試験帳票 B5 通常使うプリンタ", Shown(spread, 1, 0, 1, 2, 3))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub MMX990BackingOutOfThePrinterDialogKeepsThePrinter()
        WithTwoReports(
            Sub()
                ' The bytes are taken after WithTwoReports has written the file, so they are the
                ' state the dialog must leave untouched.
                Dim before As Byte() = IO.File.ReadAllBytes(PrinterIni)
                Using menu As New Menu
                    menu.Show()
                    Dim frm As mestimate.MMX990 = Open(menu, New mestimate.MMX990)
                    Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
                    Dim closed As Boolean = False
                    WhenShown(Of mestimate.MMX990_ITEM)(
                        Sub() Click(spread, 1, 4),
                        Sub(dlg)
                            ' FormClosed records that F9 closed the dialog, since the handler
                            ' itself gives back no result.
                            AddHandler dlg.FormClosed, Sub() closed = True
                            Press(Find(Of ComboBox)(dlg, "cmb_DRIVER"), Keys.F9)
                        End Sub)
                    Assert.True(closed)
                    Assert.Equal("02 試験帳票 B5 試験プリンタ", Shown(spread, 1, 0, 1, 2, 3))
                    ' Byte-for-byte equality shows that backing out wrote nothing to Printer.ini.
                    Assert.Equal(before, IO.File.ReadAllBytes(PrinterIni))
                End Using
            End Sub)
    End Sub

End Class
