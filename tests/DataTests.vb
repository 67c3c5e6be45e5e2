Imports System.IO
Imports System.Reflection
Imports System.Text
Imports FarPoint.Win.Spread
Imports MySqlDB
Imports Xunit

''' <summary>
''' The data screens as the menu opens them: MMX201 writes the head-office file of the ticked print
''' slips, MMX202 reads such a file into T_PRINT, MMX203 deletes the ticked groups of data. Each test
''' puts its own rows into the test database; the folders the screens take from mestimate.ini are
''' pointed at a temp folder of the test, and the ini is put back afterwards.
''' </summary>
Public Class DataTests
    Implements IDisposable

    ''' <summary>
    ''' Code page 932 is Shift_JIS, used to write the file to import and to read back the exported
    ''' one.
    ''' </summary>
    Private Shared ReadOnly ShiftJis As Encoding = Encoding.GetEncoding(932)
    Private ReadOnly iniFile As String = Path.Combine(Application.StartupPath, "mestimate.ini")
    ''' <summary>
    ''' The ini is kept as raw bytes so that Dispose can write back exactly what was there, whatever
    ''' its encoding.
    ''' </summary>
    Private ReadOnly iniKept As Byte()
    ''' <summary>
    ''' A fixed folder name, wiped when each test starts, so that files from an earlier run cannot
    ''' break the Single calls on its contents.
    ''' </summary>
    Private ReadOnly work As String = Path.Combine(Path.GetTempPath(), "mestimate_datatests")
    Private ReadOnly owner As New Form With {.Size = New Size(1300, 800)}
    Private ReadOnly panel As New Panel With {.Dock = DockStyle.Fill}

    Public Sub New()
        Ui.ProgramFiles()
        ' Read before any SetIni, so the kept copy is the ini as it was before the test.
        iniKept = File.ReadAllBytes(iniFile)
        If Directory.Exists(work) Then Directory.Delete(work, True)
        Directory.CreateDirectory(work)
        ' As frmLogin leaves them for the administrator.
        FormLauncher.Launcher.ColorInfo = New MyInfo.ColorInfo With {.InputFocusColor = Color.LightYellow, .InputDefaultColor = Color.White}
        FormLauncher.Launcher.MySystem = New MyInfo.MySystem
        ' SvMyName TERM-96 turns up later as the last field of each exported line and as 更新端末 on
        ' imported rows.
        FormLauncher.Launcher.UserInfo = New MyInfo.UserInfo With {.LoginCode = "9999", .LoginNM = "システム管理者", .LoginMenuNo = "40499999", .SvMyName = "TERM-96"}
        Dim connected As Boolean = False
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
        owner.Controls.Add(panel)
        owner.Show()
    End Sub

    ''' <summary>
    ''' xUnit calls Dispose after each test: the screen goes with its owner, then the ini is
    ''' restored and the work folder removed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        owner.Dispose()
        File.WriteAllBytes(iniFile, iniKept)
        Directory.Delete(work, True)
    End Sub

    Private Shared Function Rows(ByVal sql As String) As String()
        Dim dt As DataTable = SqlDB.SqlSelect(sql)
        ' Each row is turned into one string with its values separated by spaces; DBNull is
        ' written as NULL so that a null can be told from an empty string, e.g. "96210003 NULL
        ' NULL".
        Return dt.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) If(IsDBNull(v), "NULL", v.ToString())))).ToArray()
    End Function

    Private Function Folder(ByVal name As String) As String
        Dim dir As String = Path.Combine(work, name)
        ' CreateDirectory does nothing if the folder already exists, so a folder can be asked for
        ' more than once.
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    Private Sub SetIni(ByVal key As String, ByVal value As String)
        ' Writes the key into the PATH section of the ini the screens read; it has to be set
        ' before the screen that reads it is opened.
        MyUtility.Ini.PutIniString(iniFile, "PATH", key, value)
    End Sub

    ''' <summary>Opens the screen in the panel as the side menu does.</summary>
    Private Function Open(Of T As CommonForm.BaseForm)(ByVal frm As T) As T
        ' Shown through the launcher into the one panel, then pumped so the screen has loaded
        ' before the test goes on.
        FormLauncher.Launcher.ShowFormMenu(frm, owner, panel, 0)
        Pump()
        Return frm
    End Function

    ''' <summary>Clicks into a box, selects what it holds and types over it.</summary>
    Private Shared Sub TypeOver(ByVal box As TextBox, ByVal text As String)
        box.Focus()
        box.SelectAll()
        ' No Enter is pressed: the dates are taken when F5 lists the data.
        Type(box, text)
    End Sub

    ''' <summary>Each row of the list as the user reads it: the texts of the given columns.</summary>
    Private Shared Function Listed(ByVal spread As FpSpread, ParamArray columns() As Integer) As String()
        Dim sheet As SheetView = spread.ActiveSheet
        ' One string per sheet row, so that whole lists can be compared in one assertion.
        Return Enumerable.Range(0, sheet.RowCount).Select(
            Function(r) String.Join(" ", columns.Select(Function(c) sheet.Cells(r, c).Text))).ToArray()
    End Function

    ''' <summary>
    ''' WndProc is protected on Control, so it is reached by reflection to hand mouse messages
    ''' straight to a control.
    ''' </summary>
    Private Shared ReadOnly WndProc As MethodInfo = GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Shared Sub Mouse(ByVal target As Control, ByVal at As Point, ParamArray msgs() As Integer)
        For Each msg As Integer In msgs
            ' The messages are the Win32 mouse messages: &H201/&H202 left down and up, &H204/&H205
            ' right down and up, &H200 move; a button-down carries its button flag in wParam, 1
            ' for left and 2 for right.
            Dim wParam As Integer = If(msg = &H201, 1, If(msg = &H204, 2, 0))
            ' lParam packs Y into the high word and X into the low one, e.g. (40, 12) gives (12 <<
            ' 16) Or 40 = 786472.
            WndProc.Invoke(target, New Object() {Message.Create(target.Handle, msg, New IntPtr(wParam), New IntPtr((at.Y << 16) Or at.X))})
            ' DoEvents after each message lets the control react, e.g. open a menu, before the
            ' next message arrives.
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>A left click on a button.</summary>
    Private Shared Sub ClickButton(ByVal button As Control)
        ' Down then up in the middle of the button; integer division gives whole pixels.
        Mouse(button, New Point(button.Width \ 2, button.Height \ 2), &H201, &H202)
    End Sub

    ''' <summary>
    ''' Right-clicks a cell of the list and picks an item of the menu that opens (the screen's
    ''' MenuAction: 選択, 解除, 全選択, 全解除).
    ''' </summary>
    Private Shared Sub PickFromMenu(ByVal frm As Form, ByVal spread As FpSpread, ByVal row As Integer, ByVal column As Integer, ByVal item As String)
        ' The list's first child control is the grid that takes the mouse; the cell's display
        ' rectangle is used to aim at its centre.
        Dim grid As DataGridView = CType(spread.Controls(0), DataGridView)
        Dim cell As Rectangle = grid.GetCellDisplayRectangle(column, row, False)
        Mouse(grid, New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2), &H204, &H205)
        ' MenuAction is a non-public instance property, so the menu that opened is fetched by
        ' reflection to find its items.
        Dim menu As ContextMenuStrip = CType(frm.GetType().GetProperty("MenuAction", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), ContextMenuStrip)
        Assert.True(menu.Visible, "the menu opens on a right click")
        ' Single fails unless exactly one item carries the text.
        Dim picked As ToolStripItem = menu.Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = item)
        ' A move comes before the click so that the item is hot when the button goes down and up.
        Mouse(menu, New Point(picked.Bounds.X + picked.Bounds.Width \ 2, picked.Bounds.Y + picked.Bounds.Height \ 2), &H200, &H201, &H202)
        Pump()
        Assert.False(menu.Visible)
    End Sub

    ''' <summary>Three print slips of staff 9621 registered on 1999/01/05; the second was exported twice before.</summary>
    Private Shared Sub InsertSlipsToExport()
        ' Before the export the counts are NULL, 2 and NULL; the comma in BIKO1 is there to check
        ' how the export writes it.
        Run("DELETE FROM M_SYAIN WHERE 社員コード = 9621",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9621, '出力 一郎')",
            "DELETE FROM T_PRINT WHERE 入力者 = 9621",
            "INSERT INTO T_PRINT (削除区分, 更新日時, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, TKCODE, SHCODE, TKNAME, SHNAME, SURYO_ATAI, BIKO1, CSV回数) VALUES " &
            "(0, '19990105093000', 96210001, 9621, 19990104, 'E-1', 1, 12, 345, '出力印刷株式会社', '会社案内', 1500, '備考, カンマ入り', NULL), " &
            "(0, '19990105100000', 96210002, 9621, 19990104, 'E-1', 2, 12, 346, '出力印刷株式会社', '封筒', 3000, '', 2), " &
            "(0, '19990105110000', 96210003, 9621, 19990105, 'E-2', 1, 12, 347, '出力印刷株式会社', 'ポスター', 200, '', NULL)")
    End Sub

    ''' <summary>Opens MMX201 and lists the slips registered on the day.</summary>
    Private Function ListSlipsToExport(ByVal day As String) As mestimate.MMX201
        ' The export folder is set before the screen opens, since the screen takes it from the
        ' ini.
        SetIni("CSVOUTDIR", Folder("out"))
        Dim frm As mestimate.MMX201 = Open(New mestimate.MMX201)
        Dim start As TextBox = Find(Of TextBox)(frm, "dte_MitsumoriYmdStart")
        TypeOver(start, day)
        TypeOver(Find(Of TextBox)(frm, "dte_MitsumoriYmdEnd"), day)
        ' F5 lists the slips between the two dates.
        Press(start, Keys.F5)
        Return frm
    End Function

    <Fact>
    Public Sub TwoTickedSlipsAreExportedAsAShiftJisTabFileAndTheirCountsRise()
        InsertSlipsToExport()
        Dim frm As mestimate.MMX201 = ListSlipsToExport("1999/01/05")
        Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
        ' The day matches the registration time 更新日時 rather than 計算日: the E-1 slips carry an
        ' earlier 計算日 and are still listed; column 1 shows the earlier export count, 2 for the
        ' second slip and blank for the others.
        Assert.Equal({" 出力 一郎 E-1 1 出力印刷株式会社", "2 出力 一郎 E-1 2 出力印刷株式会社", " 出力 一郎 E-2 1 出力印刷株式会社"}, Listed(spread, 1, 2, 4, 5, 7))

        ' All rows ticked, then the third one unticked, from the list's right-click menu.
        PickFromMenu(frm, spread, 0, 7, "全選択")
        ' The third row is clicked first so that it is the current row when 解除 is picked.
        Click(spread, 2, 7)
        PickFromMenu(frm, spread, 2, 7, "解除")
        ' Column 0 holds the tick of each row.
        Assert.Equal({"True", "True", "False"}, Listed(spread, 0))

        ' Both boxes open during F3, the confirmation first and the notice when it is done, so
        ' both answers are registered beforehand.
        Dim answered As List(Of String) = Answer("出力確認", DialogResult.Yes)
        Dim done As List(Of String) = Answer("情報", DialogResult.OK)
        Press(spread.Controls(0), Keys.F3)
        Assert.Equal({"出力確認"}, answered)
        Assert.Equal({"情報"}, done)

        Dim written As String = Directory.GetFiles(Path.Combine(work, "out")).Single()
        ' The name is the login code, a date and a time, with a .tsv extension.
        Assert.Matches("^9999_\d{8}_\d{6}\.tsv$", Path.GetFileName(written))
        Dim bytes As Byte() = File.ReadAllBytes(written)
        Dim text As String = ShiftJis.GetString(bytes)
        ' Decoding as Shift_JIS and encoding again gives the same bytes, and the customer name
        ' cannot be read as UTF-8, so the file is Shift_JIS.
        Assert.Equal(bytes, ShiftJis.GetBytes(text))
        Assert.DoesNotContain("出力印刷株式会社", Encoding.UTF8.GetString(bytes))
        Assert.True(text.EndsWith(vbCrLf))
        ' Every line, the last one included, ends in CRLF, so the final two characters are dropped
        ' before splitting; two lines remain, one per ticked slip.
        Dim lines As String() = text.Substring(0, text.Length - 2).Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal(2, lines.Length)
        Dim fields As String()() = lines.Select(Function(l) l.Split(ControlChars.Tab)).ToArray()
        ' Each line has 316 tab-separated fields.
        Assert.All(fields, Sub(f) Assert.Equal(316, f.Length))
        ' The first six fields are staff, calculation date, ID, branch, customer code and item
        ' code.
        Assert.Equal({"9621", "19990104", "E-1", "1", "12", "345"}, fields(0).Take(6))
        Assert.Equal({"9621", "19990104", "E-1", "2", "12", "346"}, fields(1).Take(6))
        ' The quantity is written with two decimals: 1500 becomes 1500.00.
        Assert.Equal({"出力印刷株式会社", "会社案内", "1500.00"}, {fields(0)(10), fields(0)(11), fields(0)(16)})
        ' The comma-holding note is written inside double quotes.
        Assert.Contains("""備考, カンマ入り""", fields(0))
        Assert.Equal("TERM-96", fields(0)(315))

        Dim today As String = Now.ToString("yyyyMMdd")
        ' The count goes from NULL to 1 and from 2 to 3 and the last export date becomes today;
        ' the unticked slip keeps its NULLs.
        Assert.Equal({"96210001 1 " & today, "96210002 3 " & today, "96210003 NULL NULL"},
                     Rows("SELECT 管理番号, CSV回数, CSV最終出力日 FROM T_PRINT WHERE 入力者 = 9621 ORDER BY 管理番号"))
        ' The list is emptied after the export.
        Assert.Equal(0, spread.ActiveSheet.RowCount)
    End Sub

    <Fact>
    Public Sub StopStopsTheExportWithoutAFileOrCounts()
        Dim values As String = String.Join(", ", Enumerable.Range(1, 400).Select(
            Function(i) $"(0, '19990109120000', {96240000 + i}, 9624, 19990105, 'S-{i}', 1, '大量印刷', '試験品', {i})"))
        Run("DELETE FROM T_PRINT WHERE 入力者 = 9624",
            "INSERT INTO T_PRINT (削除区分, 更新日時, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, TKNAME, SHNAME, SURYO_ATAI) VALUES " & values)
        Dim frm As mestimate.MMX201 = ListSlipsToExport("1999/01/09")
        Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
        Dim listed As Integer = spread.ActiveSheet.RowCount
        Assert.Equal(400, listed)
        PickFromMenu(frm, spread, 0, 7, "全選択")

        ' 中止 is clicked while the progress box shows the export going on.
        Dim progress As Control = Find(Of Control)(frm, "gbx_PgsBar")
        Dim bar As ProgressBar = Find(Of ProgressBar)(frm, "prb_PgsBar")
        Dim stopAt As Integer = -1
        ' Every 20 ms the timer checks whether the progress box is showing and the bar has moved;
        ' the first time it has, the timer stops itself, so 中止 is clicked only once, and the bar
        ' value at that moment is kept.
        Dim watch As New Timer With {.Interval = 20}
        AddHandler watch.Tick, Sub()
                                   If Not progress.Visible OrElse bar.Value = 0 Then Return
                                   watch.Stop()
                                   stopAt = bar.Value
                                   ClickButton(Find(Of Control)(frm, "btn_Cansel"))
                               End Sub
        ' Answering the confirmation starts the export; the error box that follows the stop is the
        ' one recorded.
        Answer("出力確認", DialogResult.Yes)
        Dim stopped As List(Of String) = Answer("エラー", DialogResult.OK)
        watch.Start()
        Press(spread.Controls(0), Keys.F3)
        watch.Dispose()

        ' A value from 1 to 399 shows the stop came after the export began and before it reached
        ' the last of the 400 rows.
        Assert.InRange(stopAt, 1, listed - 1)
        Assert.Equal({"エラー"}, stopped)
        Assert.False(progress.Visible)
        Assert.Empty(Directory.GetFiles(Path.Combine(work, "out")))
        ' All 400 rows are still there and none has a count, so nothing was written back.
        Assert.Equal({"400 0"}, Rows("SELECT COUNT(*), COUNT(CSV回数) FROM T_PRINT WHERE 入力者 = 9624"))
        ' The list keeps its rows, so the export can be run again.
        Assert.Equal(listed, spread.ActiveSheet.RowCount)
    End Sub

    <Fact>
    Public Sub AFileWithOneNewAndOneExistingSlipIsSavedAndMovedToTheDoneFolder()
        Run("DELETE FROM M_SYAIN WHERE 社員コード = 9622",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9622, '取込 二郎')",
            "DELETE FROM T_PRINT WHERE 入力者 = 9622",
            "INSERT INTO T_PRINT (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番, TKNAME, SHNAME, SURYO_ATAI, CSV回数, CSV最終出力日) " &
            "VALUES (0, 96220001, 9622, 19990106, 'I-OLD', 1, '旧得意先', '旧品名', 100, 4, 19990107)")
        ' The row just inserted guarantees MAX is not NULL; a new slip is expected to get the next
        ' number after it.
        Dim lastNo As Long = CLng(SqlDB.SqlSelect("SELECT MAX(管理番号) FROM T_PRINT").Rows(0)(0))

        ' The file as the head office sends it: Shift_JIS, tab-separated, 316 fields a line.
        Dim line = Function(id As String, customer As String, quantity As String, note As String)
                       Dim f As String() = Enumerable.Repeat("", 316).ToArray()
                       f(0) = "9622" : f(1) = "19990106" : f(2) = id : f(3) = "1"
                       ' Fields 0 to 4 form the key of a slip; 10, 11 and 16 are customer, item
                       ' name and quantity, 98 the note and 308 a terminal name.
                       f(4) = "12" : f(10) = customer : f(11) = "品名" & id : f(16) = quantity : f(98) = note : f(308) = "本社端末"
                       Return String.Join(vbTab, f)
                   End Function
        Dim input As String = Path.Combine(Folder("in"), "slips.tsv")
        ' The first line has the key of the slip already stored, so it updates it; the second is
        ' new and has a quoted note with a comma.
        File.WriteAllText(input, line("I-OLD", "新得意先", "2500.00", "") & vbCrLf & line("I-NEW", "新規印刷", "300", """備考, カンマ入り""") & vbCrLf, ShiftJis)
        SetIni("CSVINPUT", input)
        Dim done As String = Folder("done")
        SetIni("DONEDIR", done)

        Dim frm As mestimate.MMX202 = Open(New mestimate.MMX202)
        Dim box As TextBox = Find(Of TextBox)(frm, "txt_CsvFileName")
        ' The screen fills in the file name from CSVINPUT.
        Assert.Equal(input, box.Text)
        Press(box, Keys.F5)
        Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
        ' The quantity 2500.00 shows as 2,500 in the list.
        Assert.Equal({"取込 二郎 I-OLD 1 新得意先 2,500", "取込 二郎 I-NEW 1 新規印刷 300"}, Listed(spread, 0, 2, 3, 4, 6))

        Dim answered As List(Of String) = Answer("保存確認", DialogResult.Yes)
        ' One second is taken off because 更新日時 is stored to the second and drops the fraction.
        Dim before As Date = Now.AddSeconds(-1)
        Press(box, Keys.F3)
        Assert.Equal({"保存確認"}, answered)
        ' On a 24-hour clock, so that an import after noon is not stored as the morning.
        Assert.InRange(Date.ParseExact(Rows("SELECT 更新日時 FROM T_PRINT WHERE 管理番号 = 96220001").Single(), "yyyyMMddHHmmss", Nothing), before, Now)

        ' The existing slip keeps its number, count 4 and last export date while taking the new
        ' values; the new one gets the next number with 0 and 0; the terminal name from the file
        ' goes to CSV_MYNAME and the login's SvMyName to 更新端末.
        Assert.Equal({$"96220001 I-OLD 新得意先 品名I-OLD 12 2500.00 4 19990107 本社端末 TERM-96",
                      $"{lastNo + 1} I-NEW 新規印刷 品名I-NEW 12 300.00 0 0 本社端末 TERM-96"},
                     Rows("SELECT 管理番号, 見積ＩＤ, TKNAME, SHNAME, TKCODE, SURYO_ATAI, CSV回数, CSV最終出力日, CSV_MYNAME, 更新端末 FROM T_PRINT WHERE 入力者 = 9622 ORDER BY 管理番号"))
        ' The surrounding quotes are taken off on import, the comma kept.
        Assert.Equal({"", "備考, カンマ入り"}, Rows("SELECT BIKO1 FROM T_PRINT WHERE 入力者 = 9622 ORDER BY 管理番号"))
        Assert.False(File.Exists(input))
        ' The file is moved out of the input folder into the done folder, its name prefixed with a
        ' 14-digit time stamp.
        Assert.Matches("^\d{14}_slips\.tsv$", Path.GetFileName(Directory.GetFiles(done).Single()))
    End Sub

    <Fact>
    Public Sub CleaningUpOneOfTwoGroupsDeletesOnlyItsRows()
        ' One range covers all the numbers this test uses, in every table.
        Dim numbers As String = "BETWEEN 96230001 AND 96230009"
        ' Group C-A has two branches, 96230001 and 96230002, and C-B one, 96230003; T_MITSUMORI
        ' and T_PRINT number on their own, so there 96230001 is C-A and 96230002 is C-B.
        Run("DELETE FROM M_SYAIN WHERE 社員コード = 9623",
            "INSERT INTO M_SYAIN (削除区分, 社員コード, 社員名称) VALUES (0, 9623, '整理 三郎')",
            $"DELETE FROM T_GENKA WHERE 管理番号 {numbers}", $"DELETE FROM T_YOSHI WHERE 管理番号 {numbers}",
            $"DELETE FROM T_INSATSU WHERE 管理番号 {numbers}", $"DELETE FROM T_KAKO WHERE 管理番号 {numbers}",
            $"DELETE FROM T_MITSUMORI WHERE 見積管理番号 {numbers}", "DELETE FROM T_PRINT WHERE 入力者 = 9623",
            "INSERT INTO T_GENKA (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番) VALUES " &
            "(0, 96230001, 9623, 19990107, 'C-A', 1), (0, 96230002, 9623, 19990107, 'C-A', 2), (0, 96230003, 9623, 19990108, 'C-B', 1)",
            "INSERT INTO T_YOSHI (削除区分, 管理番号, 行番号, 紙コード, 紙名) VALUES (0, 96230001, 1, 101, '上質紙'), (0, 96230002, 1, 102, 'クラフト'), (0, 96230003, 1, 103, 'コート紙')",
            "INSERT INTO T_INSATSU (削除区分, 管理番号, 行番号, 加工印刷コード, 加工印刷名) VALUES (0, 96230001, 1, 201, '表 4色'), (0, 96230003, 1, 201, '表 4色')",
            "INSERT INTO T_KAKO (削除区分, 管理番号, 行番号, 加工印刷コード, 加工印刷名) VALUES (0, 96230002, 1, 301, '断裁'), (0, 96230003, 1, 302, '折り')",
            "INSERT INTO T_MITSUMORI (削除区分, 見積管理番号, 見積行番号, 見積日, 計算日, 見積ＩＤ, 入力者, 明細品名, 明細金額) VALUES " &
            "(0, 96230001, 1, 19990107, 19990107, 'C-A', 9623, '会社案内', 150000), (0, 96230002, 1, 19990108, 19990108, 'C-B', 9623, 'ポスター', 45000)",
            "INSERT INTO T_PRINT (削除区分, 管理番号, 入力者, 計算日, 見積ＩＤ, 見積ＩＤ枝番) VALUES (0, 96230001, 9623, 19990107, 'C-A', 1), (0, 96230002, 9623, 19990108, 'C-B', 1)")

        Dim frm As mestimate.MMX203 = Open(New mestimate.MMX203)
        Dim start As TextBox = Find(Of TextBox)(frm, "dte_MitsumoriYmdStart")
        TypeOver(start, "1999/01/07")
        TypeOver(Find(Of TextBox)(frm, "dte_MitsumoriYmdEnd"), "1999/01/08")
        Press(start, Keys.F5)
        Dim spread As FpSpread = Find(Of FpSpread)(frm, "spdList")
        ' One row per ID with its branch count, C-A 2 and C-B 1, and a mark for each kind of data
        ' it has.
        Assert.Equal({"整理 三郎 C-A 2 ● ● ●", "整理 三郎 C-B 1 ● ● ●"}, Listed(spread, 1, 3, 4, 5, 6, 7))

        Click(spread, 0, 3)
        ' Only the first row, group C-A, is ticked.
        PickFromMenu(frm, spread, 0, 3, "選択")
        Assert.Equal({"True", "False"}, Listed(spread, 0))
        Dim answered As List(Of String) = Answer("削除確認", DialogResult.Yes)
        ' F4 asks for confirmation, then deletes the ticked groups.
        Press(spread.Controls(0), Keys.F4)
        Assert.Equal({"削除確認"}, answered)

        ' The table name is selected as a literal so that each result row says which table it
        ' comes from.
        Dim left As String = "SELECT '{0}', {1} FROM {0} WHERE {1} {2} ORDER BY {1}"
        ' Only C-B is left: 96230003 in the tables keyed by calculation and 96230002 in
        ' T_MITSUMORI and T_PRINT.
        Assert.Equal({"T_GENKA 96230003"}, Rows(String.Format(left, "T_GENKA", "管理番号", numbers)))
        Assert.Equal({"T_YOSHI 96230003"}, Rows(String.Format(left, "T_YOSHI", "管理番号", numbers)))
        Assert.Equal({"T_INSATSU 96230003"}, Rows(String.Format(left, "T_INSATSU", "管理番号", numbers)))
        Assert.Equal({"T_KAKO 96230003"}, Rows(String.Format(left, "T_KAKO", "管理番号", numbers)))
        Assert.Equal({"T_MITSUMORI 96230002"}, Rows(String.Format(left, "T_MITSUMORI", "見積管理番号", numbers)))
        Assert.Equal({"T_PRINT 96230002"}, Rows(String.Format(left, "T_PRINT", "管理番号", numbers)))
        ' The list is emptied after the delete.
        Assert.Equal(0, spread.ActiveSheet.RowCount)
    End Sub

End Class
