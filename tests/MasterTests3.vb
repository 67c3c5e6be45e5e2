Imports System.Reflection
Imports FarPoint.Win.Spread
Imports MySearch
Imports MySqlDB
Imports Xunit

''' <summary>
''' The master screens 名称マスタ (MMX992), インフォメーション登録保守 (MMX993) and 社員マスタ (MMX994) as
''' the menu opens them: in the main menu's panel, with the login's colours, company and user. Each
''' test puts its own rows into the test database first; MMX993 and MMX994 rewrite their whole table
''' when they save, so those tests start from a table holding only their rows.
''' </summary>
Public Class MasterTests3

    ''' <summary>
    ''' xUnit makes a new instance for each test, so this runs before every test. It sets the
    ''' launcher's colours, system and user, then connects to the database and fails at once without
    ''' a connection.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo With {.LoginCode = "9999", .LoginNM = "システム管理者"}
        Dim connected As Boolean = False
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
    End Sub

    ''' <summary>The main menu's place for screens: a window with a panel, as frmMainMenu's pnlMain.</summary>
    Private NotInheritable Class MenuPanel
        Implements IDisposable

        ''' <summary>
        ''' The constructor shows the owner window, so screens opened into Panel are visible and can
        ''' receive clicks and keys.
        ''' </summary>
        Friend ReadOnly Owner As New Form With {.Size = New Size(1300, 900)}
        Friend ReadOnly Panel As New Panel With {.Dock = DockStyle.Fill}

        Public Sub New()
            Owner.Controls.Add(Panel)
            Owner.Show()
        End Sub

        ''' <summary>Opens the screen as the menu's item does and waits until it is shown.</summary>
        Friend Function Open(Of T As CommonForm.BaseForm)(ByVal frm As T) As T
            ' Every Open on this MenuPanel uses the same Owner and Panel. A screen opened again
            ' therefore takes the place the user would see in the menu.
            FormLauncher.Launcher.ShowFormMenu(frm, Owner, Panel, 0)
            Pump()
            Return frm
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing Owner also disposes Panel and any screen placed in it, because a form
            ' disposes its child controls.
            Owner.Dispose()
        End Sub
    End Class

    ''' <summary>Clicks a cell (the grids edit at once) and types into its editor.</summary>
    Private Shared Sub TypeInCell(ByVal spread As FpSpread, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        ' The click alone must open the editor. If it does not, the assertion fails with the
        ' cell's row and column before any text is typed.
        Click(spread, row, column)
        Pump()
        Assert.True(spread.EditingControl IsNot Nothing, $"cell {row},{column} is being edited")
        Type(spread.EditingControl, text)
    End Sub

    ''' <summary>Types into the cell being edited; Enter between the texts moves on to the next cell.</summary>
    Private Shared Sub TypeHere(ByVal spread As FpSpread, ParamArray texts() As String)
        ' The first text goes into the cell already being edited, and every later text is preceded
        ' by Enter. So TypeHere(spread, "2", "大阪支店") types 2 into the code and the name into the
        ' cell Enter moves to.
        For i As Integer = 0 To texts.Length - 1
            If i > 0 Then Press(spread.EditingControl, Keys.Enter)
            Pump()
            Assert.True(spread.EditingControl IsNot Nothing, $"a cell is being edited for {texts(i)}")
            Type(spread.EditingControl, texts(i))
        Next
    End Sub

    ''' <summary>The texts of a row's cells in the given columns.</summary>
    Private Shared Function RowText(ByVal spread As FpSpread, ByVal row As Integer, ParamArray columns() As Integer) As String
        Return String.Join(" ", columns.Select(Function(c) spread.ActiveSheet.Cells(row, c).Text))
    End Function

    ''' <summary>The rows that hold something in the first column, as RowText shows them.</summary>
    Private Shared Function Filled(ByVal spread As FpSpread, ParamArray columns() As Integer) As String()
        ' Only the first given column decides whether a row is kept, and rows come in grid order.
        ' So Filled(spread, Message) counts rows that have a message, whatever their dates hold.
        Return Enumerable.Range(0, spread.ActiveSheet.RowCount).Where(Function(r) spread.ActiveSheet.Cells(r, columns(0)).Text <> "") _
            .Select(Function(r) RowText(spread, r, columns)).ToArray()
    End Function

    ''' <summary>Presses F3 where the user is (the cell being edited, else the grid) and answers both messages of a save.</summary>
    Private Shared Sub Save(ByVal frm As Form, ByVal spread As FpSpread)
        ' Both answers are set up before F3 because the boxes are modal. The completion box's
        ' caption is the screen's own Text.
        Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
        Dim saved As List(Of String) = Answer(frm.Text, DialogResult.OK)
        ' If a cell is being edited, F3 goes to its editor, so the pending text is part of the
        ' save; otherwise it goes to the grid's first child control.
        Press(If(spread.EditingControl, spread.Controls(0)), Keys.F3)
        Pump()
        ' Exactly one box of each kind is expected. A second confirmation, or a missing completion
        ' box, fails the test.
        Assert.Equal({"保存確認"}, confirmed)
        Assert.Equal({frm.Text}, saved)
    End Sub

    ''' <summary>Mono keeps a message box's text in this field, and whether a form's Shown was raised in shown_raised.</summary>
    Private Shared ReadOnly MessageText As FieldInfo =
        GetType(Form).Assembly.GetType("System.Windows.Forms.MessageBox+MessageBoxForm").GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
    Private Shared ReadOnly ShownRaised As FieldInfo = GetType(Form).GetField("shown_raised", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>Answers each error message box shown while the action runs; hands back their texts.</summary>
    Private Shared Function Errors(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' Only boxes captioned エラー whose Shown has been raised are
                                       ' taken. ToList takes a snapshot, since answering closes a
                                       ' box and changes OpenForms.
                                       For Each box As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.Text = "エラー" AndAlso f.GetType().Name = "MessageBoxForm" AndAlso CBool(ShownRaised.GetValue(f))).ToList()
                                           ' A box whose DialogResult is already set was answered
                                           ' on an earlier tick and is skipped, so each message
                                           ' text is recorded once.
                                           If box.DialogResult <> DialogResult.None Then Continue For
                                           ' The text is read from msgbox_text, because the box's
                                           ' Text holds the caption エラー and not the message.
                                           texts.Add(CStr(MessageText.GetValue(box)))
                                           box.DialogResult = DialogResult.OK
                                       Next
                                   End Sub
            timer.Start()
            action()
            ' The timer stays alive over five more Pump calls after the action, so a box that
            ' appears at its very end can still be answered.
            For i As Integer = 1 To 5
                Pump()
            Next
        End Using
        Return texts
    End Function

    ''' <summary>Logs in through the login screen; the action runs in the main menu once it is shown.</summary>
    Private Shared Sub LogIn(ByVal id As String, ByVal password As String, ByVal inMenu As Action(Of mestimate.frmMainMenu))
        ' A new frmLogin is shown and filled in as a user would fill it in. The menu is closed
        ' after inMenu, so a test leaves no main menu open.
        Dim login As New mestimate.frmLogin
        login.Show()
        Pump()
        Type(Find(Of TextBox)(login, "txtLoginCode"), id)
        Type(Find(Of TextBox)(login, "txtPassWord"), password)
        ' Clicking btnLogin opens frmMainMenu, and inMenu runs while that menu is shown.
        Ui.WhenShown(Of mestimate.frmMainMenu)(
            Sub() Find(Of Button)(login, "btnLogin").PerformClick(),
            Sub(menu)
                inMenu(menu)
                menu.Close()
            End Sub)
    End Sub

#Region "MMX992 名称マスタ"

    ''' <summary>Category 931 (codes of 3 digits, names of 20 bytes) holding the name 1 既存の名称.</summary>
    Private Shared Sub InsertCategory()
        ' Category 931 is cleared and recreated with one name, whose 区分ＩＤコード is 931 × 100000 + 1 =
        ' 93100001.
        Run("DELETE FROM M_SETTING WHERE 区分ＩＤ = 931",
            "INSERT INTO M_SETTING (削除区分, 区分ＩＤ, 区分ＩＤ名称, コード桁数, 名称桁数, ユーザ編集区分) VALUES (0, 931, '試験支店区分', 3, 20, 1)",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 931",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 931, 1, 93100001, '既存の名称')")
    End Sub

    ''' <summary>Opens 名称マスタ and picks the category from the combo's list.</summary>
    Private Shared Function OpenNames(ByVal menu As MenuPanel) As mestimate.MMX992
        Dim frm As mestimate.MMX992 = menu.Open(New mestimate.MMX992)
        Dim combo As CommonControl.ExComboBox = Find(Of CommonControl.ExComboBox)(frm, "cmb_KubunID")
        ' The category is picked by its text among the combo's items. The disabled combo that
        ' follows shows the category is locked while its names are edited; after the save, it is
        ' enabled again.
        combo.SelectedIndex = combo.Items.IndexOf("試験支店区分")
        Pump()
        Assert.False(combo.Enabled)
        Return frm
    End Function

    <Fact>
    Public Sub NamesOfACategoryAreEnteredSavedAndReadBack()
        InsertCategory()
        Using menu As New MenuPanel
            Dim frm As mestimate.MMX992 = OpenNames(menu)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            Assert.Equal({"1 既存の名称"}, Filled(spread, 0, 1))

            ' Row 0 holds code 1, and typing 本社 replaces its name 既存の名称.
            TypeInCell(spread, 0, 1, "本社")
            ' A new row starts on its code; Enter moves on to the name.
            Find(Of Button)(frm, "btn_AddRow").PerformClick()
            Pump()
            TypeHere(spread, "5", "名称の桁数を超える長い名称")
            ' 22 bytes into a name of 20 bytes: the cell keeps the first 10 characters.
            Assert.Equal("名称の桁数を超える長", spread.EditingControl.Text)
            ' The row from btn_InsRow comes above the active row holding 5. So 2 大阪支店 precedes it
            ' in grid order, as the later Filled shows.
            Find(Of Button)(frm, "btn_InsRow").PerformClick()
            Pump()
            TypeHere(spread, "2", "大阪支店")
            ' A row added by mistake below the last one is deleted, then the right one is added.
            Click(spread, 2, 0)
            Find(Of Button)(frm, "btn_AddRow").PerformClick()
            Pump()
            TypeHere(spread, "9", "誤りの行")
            Find(Of Button)(frm, "btn_DeleteRow").PerformClick()
            Pump()
            Find(Of Button)(frm, "btn_AddRow").PerformClick()
            Pump()
            TypeHere(spread, "7", "福岡支店")
            ' Filled gives grid order, so 1, 2, 5, 7 is the order in which the rows stand in the
            ' grid, not a sort.
            Assert.Equal({"1 本社", "2 大阪支店", "5 名称の桁数を超える長", "7 福岡支店"}, Filled(spread, 0, 1))
            Save(frm, spread)

            ' The screen is cleared for the next category.
            Assert.True(Find(Of CommonControl.ExComboBox)(frm, "cmb_KubunID").Enabled)
            ' The type argument is given because an empty array literal has no element type to
            ' infer.
            Assert.Equal(Of String)({}, Filled(spread, 0, 1))

            ' OpenNames on the same menu opens a new MMX992 and picks 931 again, so these rows
            ' come from the database.
            spread = Find(Of FpSpread)(OpenNames(menu), "spdList")
            Assert.Equal({"1 本社", "2 大阪支店", "5 名称の桁数を超える長", "7 福岡支店"}, Filled(spread, 0, 1))
        End Using
        ' Each saved 区分ＩＤコード is 931 × 100000 + 区分コード, so code 5 becomes 93100005. Code 1 keeps
        ' 93100001 with its new name.
        Assert.Equal({"93100001", "93100002", "93100005", "93100007"},
                     SqlGet.名称マスタ(New List(Of String) From {"区分ＩＤ = 931"}, New List(Of String) From {"区分コード"}).Rows.Cast(Of DataRow)().Select(Function(r) r("区分ＩＤコード").ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub ADuplicateCodeIsNotSaved()
        InsertCategory()
        Using menu As New MenuPanel
            Dim frm As mestimate.MMX992 = OpenNames(menu)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            Find(Of Button)(frm, "btn_AddRow").PerformClick()
            Pump()
            ' Row 1 is the row just added, and its code 1 repeats the code of row 0.
            TypeInCell(spread, 1, 0, "1")
            TypeInCell(spread, 1, 1, "重複した名称")

            Dim shown As List(Of String) = Errors(Sub() Press(spread.EditingControl, Keys.F3))

            ' The message counts rows from 1, so grid rows 0 and 1 are 1行目 and 2行目. The cursor
            ' goes back to row 0, and both rows stay as typed.
            Assert.Equal({"1行目と、2行目のコードが重複しています"}, shown)
            Assert.Equal(0, spread.ActiveSheet.ActiveRowIndex)
            Assert.Equal({"1 既存の名称", "1 重複した名称"}, Filled(spread, 0, 1))
        End Using
        ' The old name is still the only one saved, so the refused save wrote nothing.
        Assert.Equal({"既存の名称"}, SqlGet.名称マスタ(New List(Of String) From {"区分ＩＤ = 931"}).Rows.Cast(Of DataRow)().Select(Function(r) r("区分名称").ToString()).ToArray())
    End Sub

#End Region

#Region "MMX993 インフォメーション登録保守"

    ''' <summary>
    ''' These are the column indexes of the notice grid.
    ''' </summary>
    Private Const StartDate As Integer = 0, EndDate As Integer = 1, Message As Integer = 2

    ''' <summary>M_INFO holding one notice only.</summary>
    Private Shared Sub InsertNotice()
        ' Starting from a single known row keeps the read-back lists exact.
        Run("DELETE FROM M_INFO",
            "INSERT INTO M_INFO (削除区分, 行番号, 適用開始日付, 適用終了日付, 内容, 自動区分) VALUES (0, 1, 20200101, 20991231, '試験 既存のお知らせ', 0)")
    End Sub

    <Fact>
    Public Sub NoticesAreSavedReadBackAndShownOnTheMainMenu()
        InsertNotice()
        Using menu As New MenuPanel
            Dim frm As mestimate.MMX993 = menu.Open(New mestimate.MMX993)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' Dates stored as yyyyMMdd integers, such as 20200101, are shown as 2020/01/01.
            Assert.Equal({"2020/01/01 2099/12/31 試験 既存のお知らせ"}, Filled(spread, StartDate, EndDate, Message))

            ' Row 0 holds the existing notice, so the new notices go into rows 1 and 2.
            TypeInCell(spread, 1, StartDate, "20210401")
            TypeInCell(spread, 1, EndDate, "20991231")
            TypeInCell(spread, 1, Message, "試験 夏季休業のお知らせ")
            TypeInCell(spread, 2, StartDate, "20201001")
            TypeInCell(spread, 2, EndDate, "20991231")
            TypeInCell(spread, 2, Message, "試験 新しい価格表")
            Save(frm, spread)

            frm = menu.Open(New mestimate.MMX993)
            spread = Find(Of FpSpread)(frm, "spdList")
            ' The screen reads notices back in the order they were entered, not by start date.
            Assert.Equal({"2020/01/01 2099/12/31 試験 既存のお知らせ", "2021/04/01 2099/12/31 試験 夏季休業のお知らせ", "2020/10/01 2099/12/31 試験 新しい価格表"},
                         Filled(spread, StartDate, EndDate, Message))
        End Using

        Dim notices As String = Nothing
        ' The login runs after the screen's Using block has ended, so the main menu shows what was
        ' saved to M_INFO.
        LogIn("admin", "admin++", Sub(menu) notices = Find(Of TextBox)(menu, "txt_Info").Text)
        ' The main menu lists notices sorted by start date, one per line, each with its date in 【】
        ' before the text. So the notice entered last comes second.
        Assert.Equal(String.Join(vbNewLine, "【2020/01/01】試験 既存のお知らせ", "【2020/10/01】試験 新しい価格表", "【2021/04/01】試験 夏季休業のお知らせ"), notices)
    End Sub

    <Fact>
    Public Sub ANoticeWithoutAStartDateIsNotSaved()
        InsertNotice()
        Using menu As New MenuPanel
            Dim frm As mestimate.MMX993 = menu.Open(New mestimate.MMX993)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' Row 1's start date is left empty while its end date and message are given.
            TypeInCell(spread, 1, EndDate, "20991231")
            TypeInCell(spread, 1, Message, "試験 日付のないお知らせ")

            Dim shown As List(Of String) = Errors(Sub() Press(spread.EditingControl, Keys.F3))

            Assert.Equal({"適用開始日が入力されていません。"}, shown)
            ' The cursor is placed on the missing start date, at row 1, column 0.
            Assert.Equal({1, StartDate}, {spread.ActiveSheet.ActiveRowIndex, spread.ActiveSheet.ActiveColumnIndex})
        End Using
        ' Only the existing notice remains, so the refused save left M_INFO as it was.
        Assert.Equal({"試験 既存のお知らせ"}, SqlGet.インフォメーションマスタ().Rows.Cast(Of DataRow)().Select(Function(r) r("内容").ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub MoreNoticesThanTheFiftyBlankRowsAreAllShownAndKeptBySave()
        ' Enumerable.Range(1, 51) gives 行番号 1 to 51, one row more than the fifty blank rows, so
        ' the grid has to grow to show them all.
        Run({"DELETE FROM M_INFO"}.Concat(Enumerable.Range(1, 51).Select(
            Function(i) $"INSERT INTO M_INFO (削除区分, 行番号, 適用開始日付, 適用終了日付, 内容, 自動区分) VALUES (0, {i}, 20200101, 20991231, '試験 お知らせ{i}', 0)")).ToArray())
        Using menu As New MenuPanel
            Dim frm As mestimate.MMX993 = menu.Open(New mestimate.MMX993)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' Filled on Message counts the rows with a message text, and all 51 are in the grid.
            Assert.Equal(51, Filled(spread, Message).Length)
            Save(frm, spread)
        End Using
        ' Saving without edits rewrites the table with all 51 rows, so none past the fiftieth is
        ' lost.
        Assert.Equal(51, SqlGet.インフォメーションマスタ().Rows.Count)
    End Sub

#End Region

#Region "MMX994 社員マスタ"

    ''' <summary>
    ''' These are the column indexes of the staff grid. Clicking MenuButton opens the name search.
    ''' </summary>
    Private Const Code As Integer = 0, Name As Integer = 1, LoginId As Integer = 2, Password As Integer = 3,
                  MenuCode As Integer = 4, MenuButton As Integer = 5, MenuName As Integer = 6

    ''' <summary>
    ''' Menu types (名称 404) with menu 1 (mestimate_menu1.xml), and M_SYAIN holding only the staff
    ''' given: code, name, login ID and password, all with menu 1.
    ''' </summary>
    Private Shared Sub InsertStaff(ParamArray staff()() As String)
        ' Category 404 and its name 1 are recreated before M_SYAIN is emptied. Every staff row
        ' then refers to menu type 404 × 100000 + 1 = 40400001.
        Dim sqls As New List(Of String) From {
            "DELETE FROM M_SETTING WHERE 区分ＩＤ = 404",
            "INSERT INTO M_SETTING (削除区分, 区分ＩＤ, 区分ＩＤ名称, コード桁数, 名称桁数, ユーザ編集区分) VALUES (0, 404, 'メニュー種類', 3, 20, 1)",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 404 AND 区分コード = 1",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 404, 1, 40400001, '試験一般メニュー')",
            "DELETE FROM M_SYAIN"}
        For Each s As String() In staff
            ' Each inner array holds the code, name, login ID and password. The code goes in
            ' unquoted, as a number, and the others go in as quoted strings.
            sqls.Add($"INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称, ログインＩＤ, パスワード, メニュー種類) VALUES (0, {s(0)}, '{s(1)}', '{s(2)}', '{s(3)}', 40400001)")
        Next
        Run(sqls.ToArray())
    End Sub

    <Fact>
    Public Sub AStaffMemberAddedHereCanLogIn()
        InsertStaff({"9831", "試験 一郎", "ichiro31", "pw31"})
        Using menu As New MenuPanel
            Dim frm As mestimate.MMX994 = menu.Open(New mestimate.MMX994)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' The stored 40400001 shows as code 1 with the name 試験一般メニュー.
            Assert.Equal({"9831 試験 一郎 ichiro31 pw31 1 試験一般メニュー"}, Filled(spread, Code, Name, LoginId, Password, MenuCode, MenuName))

            TypeInCell(spread, 1, Code, "9832")
            TypeInCell(spread, 1, Name, "試験 次郎")
            TypeInCell(spread, 1, LoginId, "jiro32")
            TypeInCell(spread, 1, Password, "pw32")
            ' The menu type is picked in the names of category 404.
            Ui.WhenShown(Of frmSearchMeisyo)(
                Sub() Click(spread, 1, MenuButton),
                Sub(search)
                    Dim list As FpSpread = Find(Of FpSpread)(search, "spdList")
                    ' Single picks the one row whose name column shows 試験一般メニュー. Enter on the
                    ' list's grid then chooses it for row 1.
                    Click(list, Enumerable.Range(0, list.ActiveSheet.RowCount).Single(Function(r) list.ActiveSheet.Cells(r, 1).Text = "試験一般メニュー"), 1)
                    Press(list.Controls(0), Keys.Enter)
                End Sub)
            Pump()
            ' The code 1 and the name of the chosen entry are written into row 1.
            Assert.Equal("1 試験一般メニュー", RowText(spread, 1, MenuCode, MenuName))
            Save(frm, spread)

            frm = menu.Open(New mestimate.MMX994)
            spread = Find(Of FpSpread)(frm, "spdList")
            Assert.Equal({"9831 試験 一郎 ichiro31 pw31 1 試験一般メニュー", "9832 試験 次郎 jiro32 pw32 1 試験一般メニュー"},
                         Filled(spread, Code, Name, LoginId, Password, MenuCode, MenuName))
        End Using

        Dim user As String = Nothing, sideButtons As String() = Nothing
        ' Logging in with the new ID and password shows that frmLogin uses the saved row. lblUser
        ' and the MENU buttons of pnlMenu are then read from the main menu.
        LogIn("jiro32", "pw32", Sub(menu)
                                    user = Find(Of Label)(menu, "lblUser").Text
                                    ' Only buttons whose Name starts with MENU are taken, with
                                    ' their texts trimmed, in the order of pnlMenu's controls.
                                    sideButtons = Find(Of Panel)(menu, "pnlMenu").Controls.OfType(Of Button)().Where(Function(b) b.Name.StartsWith("MENU")).Select(Function(b) b.Text.Trim()).ToArray()
                                End Sub)
        Assert.Equal("ログイン利用者：試験 次郎", user)
        Assert.Equal({"原価・見積", "データ"}, sideButtons)
    End Sub

    <Fact>
    Public Sub AStaffMemberDeletedHereCanNoLongerLogIn()
        InsertStaff({"9831", "試験 一郎", "ichiro31", "pw31"}, {"9833", "試験 三郎", "saburo33", "pw33"})
        Using menu As New MenuPanel
            Dim frm As mestimate.MMX994 = menu.Open(New mestimate.MMX994)
            Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
            ' Row 1 holds 9833, and clicking its name makes it the active row for the deletion.
            Click(spread, 1, Name)
            Find(Of Button)(frm, "btn_DeleteRow").PerformClick()
            Pump()
            Assert.Equal({"9831 試験 一郎"}, Filled(spread, Code, Name))
            Save(frm, spread)

            spread = Find(Of FpSpread)(menu.Open(New mestimate.MMX994), "spdList")
            Assert.Equal({"9831 試験 一郎"}, Filled(spread, Code, Name))
        End Using

        ' The login is done by hand instead of through LogIn because no main menu should open.
        ' Errors answers the error box and records its text.
        Dim login As New mestimate.frmLogin
        login.Show()
        Pump()
        Type(Find(Of TextBox)(login, "txtLoginCode"), "saburo33")
        Type(Find(Of TextBox)(login, "txtPassWord"), "pw33")
        Dim shown As List(Of String) = Errors(Sub() Find(Of Button)(login, "btnLogin").PerformClick())
        Assert.Equal({"ユーザーIDが存在しません。"}, shown)
        ' No frmMainMenu among the open forms shows that the login did not get through.
        Assert.False(Application.OpenForms.OfType(Of mestimate.frmMainMenu)().Any())
        login.Close()
    End Sub

#End Region

End Class
