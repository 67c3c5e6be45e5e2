Imports System.IO
Imports Xunit

' The program has one database connection and one UI thread: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class UtilityTests

    <Fact>
    Public Sub NzGivesTheReplacementForNothingDbNullAndEmpty()
        Assert.Equal(0, MyUtility.clsUtil.nz(Nothing, 0))
        Assert.Equal("x", MyUtility.clsUtil.nz(DBNull.Value, "x"))
        ' An empty string counts as missing, but the next line shows that a single space is kept
        ' as it is.
        Assert.Equal(0, MyUtility.clsUtil.nz("", 0))
        Assert.Equal(" ", MyUtility.clsUtil.nz(" ", 0))
        Assert.Equal(5, MyUtility.clsUtil.nz(5, 0))
    End Sub

    <Fact>
    Public Sub IniReadsAColourAndWritesAKeyBack()
        Dim path As String = IO.Path.GetTempFileName()
        ' The file is written in code page 932 (Shift-JIS), so the Japanese path written later
        ' tests a write and read round trip.
        File.WriteAllLines(path, {"[COLOR]", "InputFocusColor=255,128,0", "Bad=1,2", "[PATH]", "CSVOUTDIR=C:\out\"}, Text.Encoding.GetEncoding(932))

        Assert.Equal(Color.FromArgb(255, 128, 0), MyUtility.Ini.GetCommonColor(path, "COLOR", "InputFocusColor"))
        ' "Bad" has only two components, so it is expected to give Color.Empty, as a missing key
        ' does.
        Assert.Equal(Color.Empty, MyUtility.Ini.GetCommonColor(path, "COLOR", "Bad"))
        Assert.Equal(Color.Empty, MyUtility.Ini.GetCommonColor(path, "COLOR", "Missing"))
        Assert.Equal("C:\out\", MyUtility.Ini.GetIniString(path, "PATH", "CSVOUTDIR"))

        MyUtility.Ini.PutIniString(path, "PATH", "CSVOUTDIR", "D:\データ")
        ' REPORT is not in the file yet, so this expects the section and key to be added.
        MyUtility.Ini.PutIniString(path, "REPORT", "OUTPUT", "2")
        Assert.Equal("D:\データ", MyUtility.Ini.GetIniString(path, "PATH", "CSVOUTDIR"))
        Assert.Equal("2", MyUtility.Ini.GetIniString(path, "REPORT", "OUTPUT"))
        ' Rereading the colour checks that the writes left the other sections intact.
        Assert.Equal(Color.FromArgb(255, 128, 0), MyUtility.Ini.GetCommonColor(path, "COLOR", "InputFocusColor"))
        ' The temp file is removed only if every assertion above passes.
        File.Delete(path)
    End Sub

End Class
