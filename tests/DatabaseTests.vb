Imports MySqlDB
Imports Xunit

''' <summary>
''' Runs against the MariaDB test database named in this folder's mestimate_conf.xml.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test first connects through
    ''' SqlDB.Sql_Connect, which reports success through its ByRef flag; a false flag fails the test
    ''' before any query runs.
    ''' </summary>
    Public Sub New()
        Dim connected As Boolean = False
        SqlDB.Sql_Connect(connected)
        Assert.True(connected)
    End Sub

    ''' <summary>
    ''' All statements are queued on one command and run by a single Execute, so they share one
    ''' outcome; ExecuteCommitsAllOrRollsBackAll relies on this to see a batch either applied whole
    ''' or not at all.
    ''' </summary>
    Private Shared Function Run(ParamArray sqls() As String) As SqlDB.SqlStatus
        Dim cmd As SqlserCommand = SqlDB.GetCommand()
        For Each sql As String In sqls
            cmd.AddQuery(sql)
        Next
        Return cmd.Execute()
    End Function

    <Fact>
    Public Sub SqlGetFiltersAndOrdersByTheGivenLists()
        Assert.Equal(SqlDB.SqlStatus.OK, Run("DELETE FROM M_MEISYO WHERE 区分ＩＤ = 990",
            "INSERT INTO M_MEISYO (区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称, 削除区分) VALUES (990, 1, 99000001, '一', 0)",
            "INSERT INTO M_MEISYO (区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称, 削除区分) VALUES (990, 2, 99000002, '二', 9)",
            "INSERT INTO M_MEISYO (区分ＩＤ, 区分コード, 区分ＩＤコード, 区分名称, 削除区分) VALUES (990, 3, 99000003, '三', 0)"))

        ' Each condition and each order is its own list entry; with 区分ＩＤ 990 and 削除区分 0 only codes
        ' 1 and 3 remain, and 区分コード DESC puts 三 before 一.
        Dim dt As DataTable = SqlGet.名称マスタ(New List(Of String) From {"区分ＩＤ = 990", "削除区分 = 0"},
                                                New List(Of String) From {"区分コード DESC"})
        Assert.Equal({"三", "一"}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("区分名称").ToString).ToArray)
        ' Without the 削除区分 condition the row marked 9 is counted too, so all three rows come back.
        Assert.Equal(3, SqlGet.名称マスタ(New List(Of String) From {"区分ＩＤ = 990"}).Rows.Count)
        ' A row with 削除区分 9 is still found by its 区分ＩＤコード but its name comes back prefixed with
        ' 【削除】; an unknown code gives the fallback passed in.
        Assert.Equal("【削除】二", SqlGet.名称マスタ区分名称(99000002))
        Assert.Equal("なし", SqlGet.名称マスタ区分名称(99000009, "なし"))
    End Sub

    <Fact>
    Public Sub ExecuteCommitsAllOrRollsBackAll()
        Assert.Equal(SqlDB.SqlStatus.OK, Run("TRUNCATE TABLE M_TAX",
            "INSERT INTO M_TAX (番号, 消費税率, 適用開始日, 適用終了日) VALUES (1, 0.08, 20140401, 20190930)",
            "INSERT INTO M_TAX (番号, 消費税率, 適用開始日, 適用終了日) VALUES (2, 0.10, 20191001, 0)"))
        Assert.Equal(2, SqlGet.消費税マスタ().Rows.Count)

        ' The second INSERT repeats key 1: nothing of the batch stays, not even the TRUNCATE.
        Assert.Equal(SqlDB.SqlStatus.Err, Run("TRUNCATE TABLE M_TAX",
            "INSERT INTO M_TAX (番号, 消費税率) VALUES (1, 0.05)",
            "INSERT INTO M_TAX (番号, 消費税率) VALUES (1, 0.05)"))
        ' Nothing as the condition list selects every row; ordered by 適用開始日 the rates read 0.08
        ' then 0.1, the rows of the first batch, so the failed batch left no trace.
        Dim dt As DataTable = SqlGet.消費税マスタ(Nothing, New List(Of String) From {"適用開始日"})
        Assert.Equal({0.08D, 0.1D}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDec(r("消費税率"))).ToArray)
    End Sub

    <Fact>
    Public Sub ALockWaitTimeoutGivesTheLockStatus()
        Assert.Equal(SqlDB.SqlStatus.OK, Run("DELETE FROM M_KAMI WHERE 紙コード = 99001",
            "INSERT INTO M_KAMI (紙コード, 紙名称) VALUES (99001, '上質紙')"))

        ' Another terminal holds the row.
        Dim conf As New Xml.XmlDocument
        conf.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mestimate_conf.xml"))
        Using other As New MySqlConnector.MySqlConnection("Server=localhost;User ID=mestimate;Password=mestimate;Database=" & conf.SelectSingleNode("//DataBaseName").InnerText)
            other.Open()
            ' The UPDATE holds the row lock until Rollback, so the batch's UPDATE below has to
            ' wait for it.
            Dim tran = other.BeginTransaction()
            Using lockRow As New MySqlConnector.MySqlCommand("UPDATE M_KAMI SET 紙名称 = '他端末' WHERE 紙コード = 99001", other, tran)
                lockRow.ExecuteNonQuery()
            End Using

            ' The one-second timeout is set in the same batch, so the waiting UPDATE fails
            ' quickly, and the status must be Lock rather than Err.
            Assert.Equal(SqlDB.SqlStatus.Lock, Run("SET SESSION innodb_lock_wait_timeout = 1",
                "UPDATE M_KAMI SET 紙名称 = 'コート紙' WHERE 紙コード = 99001"))
            tran.Rollback()
        End Using
        ' The other connection rolled back and the batch failed, so the name inserted before the
        ' lock is unchanged.
        Assert.Equal("上質紙", SqlGet.紙名称取得(99001))
    End Sub

    <Fact>
    Public Sub MySystemTakesTheCompanyRow()
        Assert.Equal(SqlDB.SqlStatus.OK, Run("DELETE FROM M_SYSTEM",
            "INSERT INTO M_SYSTEM (会社コード, 会社名称, 会社略名, 電話番号, 設立日, 消費税端数区分, 検索喚起件数) VALUES (1, '株式会社テスト印刷', 'テスト', '03-0000-0000', 19800401, 1, 500)"))

        ' As at login: the instance comes first, SetData then fills the shared profile.
        Dim sys As New MyInfo.MySystem
        ' SetData is shared and runs after the instance exists, yet the instance reads the new
        ' values, so its properties read the shared profile.
        MyInfo.MySystem.SetData(SqlGet.会社基本マスタ(New List(Of String) From {"会社コード = 1"}))
        Assert.Equal("株式会社テスト印刷", sys.KaisyaName)
        Assert.Equal(19800401, sys.SetsuritsuBi)
        ' 消費税端数区分 1 is shown as 切上.
        Assert.Equal("切上", sys.TaxRndKbnName)
        Assert.Equal(500, sys.FindMessageCount)
        ' The address was never inserted and reads back as an empty string, not Nothing.
        Assert.Equal("", sys.Adr1)
    End Sub

End Class
