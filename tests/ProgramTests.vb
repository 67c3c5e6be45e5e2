Imports MySqlDB
Imports Xunit

''' <summary>
''' The program's start as a user meets it: the login, then the main menu with its screens.
''' </summary>
Public Class ProgramTests

    ''' <summary>
    ''' Tests the real login form and the main menu it opens. The constructor reseeds staff 9801
    ''' with a login ID, password and menu type, and adds a notice row whose validity range covers
    ''' any run day. OpenLogin shows the login and types the credentials. The menu is inspected and
    ''' closed inside the handler passed together with the login click. The administrator's password
    ''' is read from mestimate.ini; one test changes it there and writes the usual value back at its
    ''' end.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        Dim connected As Boolean
        SqlDB.Sql_Connect(connected)
        Dim cmd As SqlserCommand = SqlDB.GetCommand()
        cmd.AddQuery("DELETE FROM M_SYAIN WHERE 社員コード = 9801")
        cmd.AddQuery("INSERT INTO M_SYAIN (社員コード, 社員名称, ログインＩＤ, パスワード, メニュー種類, 削除区分) VALUES (9801, '検証 次郎', 'jiro', 'pw', 40400001, 0)")
        cmd.AddQuery("DELETE FROM M_INFO WHERE 行番号 = 9801")
        cmd.AddQuery("INSERT INTO M_INFO (行番号, 適用開始日付, 適用終了日付, 内容) VALUES (9801, 20000101, 99991231, '年末年始の営業のお知らせ')")
        ' All four queries run in one Execute, and the deletes keep a single staff row and a
        ' single notice row across runs.
        Assert.Equal(SqlDB.SqlStatus.OK, cmd.Execute())
    End Sub

    ''' <summary>Opens the login and types the ID and password into it.</summary>
    Private Shared Function OpenLogin(ByVal id As String, ByVal password As String) As mestimate.frmLogin
        Dim frm As New mestimate.frmLogin
        frm.Show()
        Pump()
        Type(Find(Of TextBox)(frm, "txtLoginCode"), id)
        Type(Find(Of TextBox)(frm, "txtPassWord"), password)
        Return frm
    End Function

    <Fact>
    Public Sub AStaffLoginReachesTheMenuWithTheUsersNameAndNotices()
        Dim login As mestimate.frmLogin = OpenLogin("jiro", "pw")
        Dim user As String = Nothing, notices As String = Nothing, sideButtons As String() = Nothing
        Ui.WhenShown(Of mestimate.frmMainMenu)(
            Sub() Find(Of Button)(login, "btnLogin").PerformClick(),
            Sub(menu)
                user = Find(Of Label)(menu, "lblUser").Text
                notices = Find(Of TextBox)(menu, "txt_Info").Text
                ' Only buttons whose Name starts with MENU are counted, with trimmed texts in
                ' collection order; this user's menu is expected to show exactly the two buttons
                ' 原価・見積 and データ.
                sideButtons = Find(Of Panel)(menu, "pnlMenu").Controls.OfType(Of Button)().Where(Function(b) b.Name.StartsWith("MENU")).Select(Function(b) b.Text.Trim()).ToArray()
                menu.Close()
            End Sub)
        Assert.Equal("ログイン利用者：検証 次郎", user)
        Assert.Contains("年末年始の営業のお知らせ", notices)
        Assert.Equal({"原価・見積", "データ"}, sideButtons)
    End Sub

    <Fact>
    Public Sub AWrongPasswordKeepsTheLoginOpen()
        Dim login As mestimate.frmLogin = OpenLogin("jiro", "nope")
        ' The answer is registered before the click, so the error dialog is closed with OK and its
        ' caption recorded.
        Dim answered As List(Of String) = Ui.Answer("エラー", DialogResult.OK)
        Find(Of Button)(login, "btnLogin").PerformClick()
        Assert.Equal({"エラー"}, answered)
        ' A refused login leaves the login form visible and opens no main menu.
        Assert.True(login.Visible)
        Assert.False(Application.OpenForms.OfType(Of mestimate.frmMainMenu)().Any())
        login.Close()
    End Sub

    <Fact>
    Public Sub TheAdministratorsMenuOpensAMasterScreenInItsPanel()
        Dim login As mestimate.frmLogin = OpenLogin("admin", "admin++")
        Dim hosted As String = Nothing
        Ui.WhenShown(Of mestimate.frmMainMenu)(
            Sub() Find(Of Button)(login, "btnLogin").PerformClick(),
            Sub(menu)
                Dim pnlMenu As Panel = Find(Of Panel)(menu, "pnlMenu")
                ' The master group button is clicked first, and its 紙マスタ item is then searched
                ' among buttons in panels nested in pnlMenu.
                pnlMenu.Controls.OfType(Of Button)().First(Function(b) b.Text.Trim() = "マスタ").PerformClick()
                pnlMenu.Controls.OfType(Of Panel)().SelectMany(Function(p) p.Controls.OfType(Of Button)()) _
                    .First(Function(b) b.Text = "紙マスタ").PerformClick()
                Pump()
                ' Single requires exactly one form hosted in pnlMain; its caption names the opened
                ' screen.
                hosted = Find(Of Panel)(menu, "pnlMain").Controls.OfType(Of Form)().Single().Text
                menu.Close()
            End Sub)
        Assert.Equal("紙マスタ", hosted)
    End Sub

    <Fact>
    Public Sub TheAdministratorsPasswordIsTheOneSetInTheIni()
        Dim ini As String = IO.Path.Combine(Application.StartupPath, "mestimate.ini")
        ' The new password is written before the login form opens, so the login reads the new
        ' value.
        MyUtility.Ini.PutIniString(ini, "ADMIN", "PASSWD", "kanri-2026")
        ' Registered up front for the whole test; only the later attempt with the previous
        ' password should raise an error, so exactly one caption is expected.
        Dim answered As List(Of String) = Ui.Answer("エラー", DialogResult.OK)
        Dim login As mestimate.frmLogin = OpenLogin("admin", "kanri-2026")
        Dim user As String = Nothing
        Ui.WhenShown(Of mestimate.frmMainMenu)(
            Sub() Find(Of Button)(login, "btnLogin").PerformClick(),
            Sub(menu)
                user = Find(Of Label)(menu, "lblUser").Text
                menu.Close()
            End Sub)
        Assert.Equal("ログイン利用者：システム管理者", user)

        ' The password that was set before no longer logs in.
        Dim old As mestimate.frmLogin = OpenLogin("admin", "admin++")
        Find(Of Button)(old, "btnLogin").PerformClick()
        Assert.Equal({"エラー"}, answered)
        Assert.True(old.Visible)
        old.Close()
        ' Writes back the password that the other administrator tests log in with.
        MyUtility.Ini.PutIniString(ini, "ADMIN", "PASSWD", "admin++")
    End Sub

End Class
