Imports ClosedXML.Excel
Imports MySqlDB
Imports Xunit

''' <summary>
''' 印刷伝票保守V2 (MMX104) as the menu opens it: a slip of staff 9852 is keyed, imported from a
''' cost calculation, saved without issuing it, reopened by its key and read back.
''' </summary>
Public Class PrintSlipTests

    ''' <summary>
    ''' Tests the MMX104 slip screen as the main menu hosts it. The constructor puts the
    ''' administrator profile into the launcher and reseeds staff codes 9852 and 985 and name code
    ''' 52. It also clears slip and cost rows entered by 9852 and writes report output 0, so a save
    ''' issues no slip unless a test lights another lamp. OpenScreen places the form in a panel of
    ''' an owner form. Enter and ClickButton go through ShowTab first, because a control on an
    ''' unselected TabPage is not visible and cannot be selected. EnterKey types the four key
    ''' fields, and the screen loads or starts a slip from that key.
    ''' </summary>
    Public Sub New()
        Ui.ProgramFiles()
        ' As frmLogin sets them for the administrator.
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo With {.LoginCode = "9999", .LoginNM = "システム管理者", .LoginMenuNo = "40499999"}
        Dim connected As Boolean = False
        ' Sql_Connect reports success through its ByRef flag; the assertion stops the test before
        ' any seeding runs without a connection.
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
        ' Each delete comes before its insert, so repeated runs start from the same rows, and any
        ' slip or cost row left for staff 9852 by an earlier test is gone.
        Run("DELETE FROM T_YOSHI WHERE 管理番号 = 985200001",
            "DELETE FROM T_KAKO WHERE 管理番号 = 985200001",
            "DELETE FROM T_GENKA WHERE 入力者 = 9852",
            "DELETE FROM T_PRINT WHERE 入力者 = 9852",
            "DELETE FROM M_SYAIN WHERE 社員コード IN (9852, 985)",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9852, '伝票 四郎'), (0, 985, '伝票 担当')",
            "DELETE FROM M_MEISYO WHERE 区分ＩＤ = 705 AND 区分コード = 52",
            "INSERT INTO M_MEISYO (削除区分, 区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称) VALUES (0, 705, 52, 70500052, '試験版下所')")
        ' 発行無: a save issues no slip.
        MyUtility.Ini.PutIniString(Application.StartupPath + "\mthb401V2.ini", "REPORT", "OUTPUT", "0")
    End Sub

    ''' <summary>
    ''' The result is materialised into an array, so callers can use Single or Assert.Empty on it.
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As DataRow()
        Return SqlDB.SqlSelect(sql).Rows.Cast(Of DataRow)().ToArray()
    End Function

    ''' <summary>
    ''' Joins the named controls' texts with single spaces, so one assertion covers several fields:
    ''' txt_TKNAME and txt_SHNAME after import give "試験商事 会社案内".
    ''' </summary>
    Private Shared Function Texts(ByVal frm As Form, ParamArray names() As String) As String
        Return String.Join(" ", names.Select(Function(n) Find(Of Control)(frm, n).Text))
    End Function

    ''' <summary>The screen as the menu shows it, in the main menu's panel.</summary>
    Private Shared Function OpenScreen(ByVal owner As Form) As mestimate.MMX104
        ' The panel added on the first call is reused, so a second OpenScreen on the same owner
        ' hosts the new screen in the same panel; SingleOrDefault throws if the owner holds two
        ' panels.
        Dim panel As Panel = owner.Controls.OfType(Of Panel)().SingleOrDefault()
        If panel Is Nothing Then
            panel = New Panel With {.Dock = DockStyle.Fill}
            owner.Controls.Add(panel)
            owner.Size = New Size(1400, 900)
            ' The owner is sized and shown only once; it must be shown so the hosted controls are
            ' visible and can take focus.
            owner.Show()
        End If
        Dim frm As New mestimate.MMX104
        FormLauncher.Launcher.ShowFormMenu(frm, owner, panel, 0)
        Pump()
        Return frm
    End Function

    ''' <summary>Shows the tab that holds the box, clicks into it, replaces its text and presses Enter.</summary>
    Private Shared Sub Enter(ByVal frm As Form, ByVal name As String, ByVal text As String)
        ' SelectAll before typing makes the new text replace the old text rather than add to it;
        ' the Enter press is what the screen reacts to.
        Dim box As TextBoxBase = Find(Of TextBoxBase)(frm, name)
        ShowTab(box)
        box.Focus()
        box.SelectAll()
        Type(box, text)
        Press(box, Keys.Enter)
        Pump()
    End Sub

    ''' <summary>Shows the tab that holds the control.</summary>
    Private Shared Sub ShowTab(ByVal ctl As Control)
        ' Walks up the parents to the nearest TabPage; a control outside any tab leaves page as
        ' Nothing, and no tab is switched.
        Dim page As Control = ctl.Parent
        While page IsNot Nothing AndAlso Not TypeOf page Is TabPage
            page = page.Parent
        End While
        ' The cast assumes every TabPage sits directly in a TabControl.
        If page IsNot Nothing Then CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
        Pump()
    End Sub

    ''' <summary>Shows the tab that holds the button and clicks it.</summary>
    Private Shared Sub ClickButton(ByVal frm As Form, ByVal name As String)
        Dim button As Button = Find(Of Button)(frm, name)
        ShowTab(button)
        ' PerformClick does nothing while CanSelect is false, so the assertion reports which
        ' button could not be clicked instead of failing silently later.
        Assert.True(button.CanSelect, name)
        button.PerformClick()
    End Sub

    ''' <summary>Types the key: 入力者, 計算日, 見積ID, 枝番 with Enter on the last one.</summary>
    Private Shared Sub EnterKey(ByVal frm As Form)
        ' 入力者 and 計算日 come before the ID and 枝番; the test without them shows that the last Enter
        ' is refused when they are missing.
        Enter(frm, "txt_INPUT_CODE", "9852")
        Enter(frm, "dte_MitsumoriYmd", "20240316")
        Enter(frm, "txt_Mitsumori_Id", "PS-9852-A")
        Enter(frm, "num_IdEda", "0")
    End Sub

    <Fact>
    Public Sub ASlipImportedFromACostCalculationIsSavedAndReopenedByItsKey()
        ' The cost row uses the same key that EnterKey types, and the paper and processing rows
        ' share its 管理番号 985200001, so the import finds all three.
        Run("INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, 受注先名称, 受注品名, 受注数量, 最終販売単価, 運賃,
                 別請求_製版_加工先名, 別請求_製版_入金額, 別請求_製版_売金額)
             VALUES (0, 985200001, 9852, 20240316, 'PS-9852-A', 0, '試験商事', '会社案内', 1000, 12.5, 3000, '試験製版所', 6000, 10000)",
            "INSERT INTO T_YOSHI (削除区分, 管理番号, 行番号, 紙名, 重さ, 通し枚数, 入金額, 売金額) VALUES (0, 985200001, 1, '試験上質紙', 110, 1200, 8000, 9000)",
            "INSERT INTO T_KAKO (削除区分, 管理番号, 行番号, 加工印刷名, 入金額, 売金額) VALUES (0, 985200001, 1, '断裁', 2000, 3000)")
        Using owner As New Form
            Dim frm As mestimate.MMX104 = OpenScreen(owner)
            EnterKey(frm)
            Assert.Equal("伝票 四郎", Find(Of Control)(frm, "lbl_INPUT_NAME").Text)
            ' The new-entry message appears because no T_PRINT row exists yet for this key.
            Assert.Equal("新しい情報を登録します．．．", Find(Of Label)(frm, "lbl_EditMsg").Text)

            Find(Of Button)(frm, "btnRirekiCopy").PerformClick()
            Pump()
            Assert.Equal("試験商事 会社案内", Texts(frm, "txt_TKNAME", "txt_SHNAME"))
            ' Amounts are shown with thousands separators: 入金額 6000 becomes "6,000".
            Assert.Equal("試験製版所 6,000 10,000", Texts(frm, "txt_BETSU4_NAME", "txt_BETSU4_GENKASTR", "txt_BETSU4_BAIKASTR"))
            Assert.Equal("試験上質紙 1,200", Texts(frm, "txt_KAMINE_NAME", "txt_KAMINE_SURYO"))
            ' The one T_KAKO row fills the first processing line, and the cost row's 運賃 fills the
            ' second, under the name 運賃.
            Assert.Equal("断裁 運賃", Texts(frm, "txt_KAKO1_NAME", "txt_KAKO2_NAME"))
            Enter(frm, "txt_NOHIN_COM", "午前中必着")
            Enter(frm, "txt_TNCODE", "985")

            ' The answer is registered before F3, so the save confirmation is answered Yes, and
            ' its caption is recorded for the check below.
            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            Press(Find(Of Control)(frm, "txt_NOHIN_COM"), Keys.F3)
            Pump()
            Assert.Equal({"保存確認"}, confirmed)
            ' After the save the screen returns to key entry: the key field is enabled again, the
            ' customer name is empty and ExLabel1 shows its default text.
            Assert.True(Find(Of Control)(frm, "txt_INPUT_CODE").Enabled)
            Assert.Equal("", Texts(frm, "txt_TKNAME"))
            Assert.Equal("本社用商品", Texts(frm, "ExLabel1"))

            Dim saved As DataRow = Rows("SELECT * FROM T_PRINT WHERE 入力者 = 9852").Single()
            ' The 2000 and 3000 are T_KAKO's 入金額 and 売金額, stored as KAKO1_GENKA and KAKO1_MITSU;
            ' SURYO_ATAI holds the cost row's 受注数量 1000.
            Assert.Equal("20240316 PS-9852-A 0 試験商事 会社案内 1000 試験製版所 断裁 2000 3000 運賃 午前中必着",
                         $"{saved("計算日")} {saved("見積ＩＤ")} {saved("見積ＩＤ枝番")} {saved("TKNAME")} {saved("SHNAME")} {CInt(saved("SURYO_ATAI"))} {saved("BETSU4_NAME")} " &
                         $"{saved("KAKO1_NAME")} {CInt(saved("KAKO1_GENKA"))} {CInt(saved("KAKO1_MITSU"))} {saved("KAKO2_NAME")} {saved("NOHIN_COM")}")

            ' Reopened in the screen the menu opens anew.
            frm = OpenScreen(owner)
            EnterKey(frm)
            ' The edit message shows because the save above wrote the T_PRINT row for this key.
            Assert.Equal("データを編集します．．．", Find(Of Label)(frm, "lbl_EditMsg").Text)
            Assert.Equal("試験商事 会社案内 試験製版所 断裁 運賃 午前中必着", Texts(frm, "txt_TKNAME", "txt_SHNAME", "txt_BETSU4_NAME", "txt_KAKO1_NAME", "txt_KAKO2_NAME", "txt_NOHIN_COM"))
            ' The saved 担当 code comes back, and its name is looked up from the M_SYAIN row 985
            ' seeded in the constructor.
            Assert.Equal("985 伝票 担当", Texts(frm, "txt_TNCODE", "lbl_TNNAME"))
            Assert.True(Find(Of Control)(frm, "FuncDelete").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ASlipWithoutItsKeyIsRefused()
        Using owner As New Form
            Dim frm As mestimate.MMX104 = OpenScreen(owner)
            ' Only the ID and 枝番 are entered, so 入力者 and 計算日 stay empty.
            Enter(frm, "txt_Mitsumori_Id", "PS-9852-A")
            Dim refused As List(Of String) = Answer("エラー", DialogResult.OK)
            Enter(frm, "num_IdEda", "0")
            ' The Enter on 枝番 brings up one error dialog, and no slip is loaded: there is no edit
            ' message and save stays disabled.
            Assert.Equal({"エラー"}, refused)
            Assert.Equal("", Find(Of Label)(frm, "lbl_EditMsg").Text)
            Assert.True(Find(Of Control)(frm, "txt_INPUT_CODE").Enabled)
            Assert.False(Find(Of Control)(frm, "FuncSave").Enabled)
        End Using
        ' Runs after the form is disposed and checks that no row was written under either part of
        ' the key.
        Assert.Empty(Rows("SELECT 管理番号 FROM T_PRINT WHERE 入力者 = 9852 OR 見積ＩＤ = 'PS-9852-A'"))
    End Sub

    <Fact>
    Public Sub TheLampChoiceIsWrittenToTheIniAndReadBack()
        Dim ini As String = Application.StartupPath + "\mthb401V2.ini"
        Using owner As New Form
            Dim frm As mestimate.MMX104 = OpenScreen(owner)
            ' The constructor wrote 0 to REPORT/OUTPUT, so the no-print lamp is lit (Yellow) when
            ' the screen opens.
            Assert.Equal(Color.Yellow, Find(Of Control)(frm, "btnPrintNothing").BackColor)
            ' Each lamp click writes its code to the ini at once: laser 2, tractor 1, none 0.
            Find(Of Button)(frm, "btnPrintLaser").PerformClick()
            Assert.Equal("2", MyUtility.Ini.GetIniString(ini, "REPORT", "OUTPUT", False))
            Find(Of Button)(frm, "btnPrintTractor").PerformClick()
            Assert.Equal("1", MyUtility.Ini.GetIniString(ini, "REPORT", "OUTPUT", False))
            frm = OpenScreen(owner)
            ' The new screen reads 1 back, so the tractor lamp is lit and the laser lamp shows the
            ' unlit colour, Olive.
            Assert.Equal(Color.Yellow, Find(Of Control)(frm, "btnPrintTractor").BackColor)
            Assert.Equal(Color.Olive, Find(Of Control)(frm, "btnPrintLaser").BackColor)
            ' Writes 0 back so that saves in other tests issue nothing.
            Find(Of Button)(frm, "btnPrintNothing").PerformClick()
            Assert.Equal("0", MyUtility.Ini.GetIniString(ini, "REPORT", "OUTPUT", False))
        End Using
    End Sub

    <Fact>
    Public Sub ASlipSavedWithTheLaserLampIsIssued()
        Dim saveTo As String = IO.Path.Combine(IO.Path.GetTempPath(), "slip_9852.xlsx")
        ' The old file is deleted first, so the workbook read below can only come from this run;
        ' File.Delete does not throw when the file is missing.
        IO.File.Delete(saveTo)
        Using owner As New Form
            Dim frm As mestimate.MMX104 = OpenScreen(owner)
            EnterKey(frm)
            Enter(frm, "txt_TKNAME", "試験印刷所")
            Enter(frm, "txt_SHNAME", "名刺")
            Find(Of Button)(frm, "btnPrintLaser").PerformClick()
            Dim confirmed As List(Of String) = Answer("保存確認", DialogResult.Yes)
            ' The F3 save is the action that brings up the viewer, and the handler saves its
            ' output as Excel and closes it.
            Ui.WhenShown(Of MyPrintMaster.ViewerDialog)(Sub() Press(Find(Of Control)(frm, "txt_SHNAME"), Keys.F3),
                                                        Sub(viewer)
                                                            viewer.AutoSaveExcel(saveTo)
                                                            viewer.Close()
                                                        End Sub)
            Pump()
            Assert.Equal({"保存確認"}, confirmed)
            ' Returns the lamp to 0 for the other tests.
            Find(Of Button)(frm, "btnPrintNothing").PerformClick()
        End Using
        Using book As New XLWorkbook(saveTo)
            Dim sheet As IXLWorksheet = book.Worksheet(1)
            ' Finds the cell in column A whose text is the marker name and reads the cell to its
            ' right; First throws if the marker is absent.
            Dim marker = Function(name As String) sheet.Column(1).CellsUsed().First(Function(c) c.GetString() = name).CellRight().GetString()
            ' Text values are written with a leading space.
            Assert.Equal(" 試験印刷所", marker("受注先名"))
            Assert.Equal(" 名刺", marker("商品名"))
        End Using
    End Sub

    <Fact>
    Public Sub TheDeliveryDialogsEditComesBackIntoTheSlip()
        Using owner As New Form
            Dim frm As mestimate.MMX104 = OpenScreen(owner)
            EnterKey(frm)
            Ui.WhenShown(Of mestimate.MMX104Nohinsaki)(
                Sub() ClickButton(frm, "btnNohinEdit"),
                Sub(dialog)
                    Enter(dialog, "txt_NOHIN_BASYO_NAME", "試験倉庫")
                    Enter(dialog, "txt_NOHIN_BASYO_ADR", "東京都千代田区1-1")
                    ' btnCopy carries the dialog's name and address back into the slip's delivery
                    ' fields.
                    Find(Of Button)(dialog, "btnCopy").PerformClick()
                End Sub)
            Assert.Equal("試験倉庫 東京都千代田区1-1", Texts(frm, "txt_NOHIN_BASYO_NAME", "txt_NOHIN_BASYO_ADR"))
        End Using
    End Sub

    <Fact>
    Public Sub ACodeShowsItsNameAndEscSwitchesTheTab()
        Using owner As New Form
            Dim frm As mestimate.MMX104 = OpenScreen(owner)
            EnterKey(frm)
            ' Code 52 is resolved through the M_MEISYO row with 区分ＩＤ 705 that the constructor
            ' seeds.
            Enter(frm, "txt_BETSU2_CODE", "52")
            Assert.Equal("試験版下所", Texts(frm, "txt_BETSU2_NAME"))
            Dim tab As TabControl = Find(Of TabControl)(frm, "tabPrint")
            Dim before As Integer = tab.SelectedIndex
            Press(Find(Of Control)(frm, "txt_BETSU2_NAME"), Keys.Escape)
            Pump()
            ' Esc moves to the next tab and wraps around: with 3 tabs and index 2 selected, (2 +
            ' 1) Mod 3 gives 0.
            Assert.Equal((before + 1) Mod tab.TabCount, tab.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub AnAfterProcessRowTakesInputOnlyWhenSelected()
        Using owner As New Form
            Dim frm As mestimate.MMX104 = OpenScreen(owner)
            EnterKey(frm)
            Dim selectBox As CheckBox = Find(Of CheckBox)(frm, "chk_AFTER_T_SELECT")
            Dim hariBox As CheckBox = Find(Of CheckBox)(frm, "chk_AFTER_T_KBN2")
            ShowTab(selectBox)
            ' Before the row is selected, its comment box cannot take input.
            Assert.False(Find(Of Control)(frm, "txt_AFTER_T_COM").CanSelect)
            selectBox.Focus()
            selectBox.Checked = True
            Pump()
            Assert.True(Find(Of Control)(frm, "txt_AFTER_T_COM").CanSelect)
            ' Selecting the row alone leaves the KBN2 auto panel disabled; that panel needs its
            ' own checkbox.
            Assert.False(Find(Of Control)(frm, "pnl_AFTER_T_KBN2_AUTO").Enabled)
            hariBox.Checked = True
            Pump()
            Assert.True(Find(Of Control)(frm, "pnl_AFTER_T_KBN2_AUTO").Enabled)
            ' Selecting row T leaves the fields of row D unselectable.
            Assert.False(Find(Of Control)(frm, "txt_AFTER_D_ETC").CanSelect)
        End Using
    End Sub

End Class
