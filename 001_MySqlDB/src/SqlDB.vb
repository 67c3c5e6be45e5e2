Imports System.Xml
Imports MySqlConnector

''' <summary>
''' データベース接続。接続先は起動フォルダの mestimate_conf.xml (/AppConf/DataBaseConf) に置く。
''' The program was written for SQL Server; here MariaDB stands in for it through MySqlConnector.
''' </summary>
Public Class SqlDB

    ''' <summary>SqlserCommand.Execute の結果</summary>
    Public Enum SqlStatus
        ''' <summary>正常終了</summary>
        OK = 0
        ''' <summary>排他エラー (ロック待ちタイムアウト、デッドロック)</summary>
        Lock = 1
        ''' <summary>その他のエラー</summary>
        Err = 9
    End Enum

    Private Shared _connection As MySqlConnection

    ''' <summary>
    ''' mestimate_conf.xml の接続先に接続する。成功したとき connected は True になる。
    ''' </summary>
    Public Shared Sub Sql_Connect(ByRef connected As Boolean)
        Try
            Dim xDoc As New XmlDocument
            xDoc.XmlResolver = Nothing
            ' The program's own folder (Application.StartupPath is the host's folder under a test runner).
            xDoc.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "mestimate_conf.xml"))
            Dim conf As XmlNode = xDoc.SelectSingleNode("/AppConf/DataBaseConf")

            Dim builder As New MySqlConnectionStringBuilder
            builder.Server = conf("Server").InnerText
            builder.Port = CUInt(conf("Port").InnerText)
            builder.Database = conf("DataBaseName").InnerText
            builder.UserID = conf("UserID").InnerText
            builder.Password = conf("Password").InnerText
            ' Longer than InnoDB's lock wait (50 s): an update kept waiting by another terminal ends as a lock wait timeout (SqlStatus.Lock).
            builder.DefaultCommandTimeout = 60

            _connection = New MySqlConnection(builder.ConnectionString)
            _connection.Open()
            connected = True
        Catch ex As Exception
            connected = False
        End Try
    End Sub

    Public Shared Sub Sql_Disconnect()
        If _connection Is Nothing Then Return
        _connection.Close()
        _connection = Nothing
    End Sub

    ''' <summary>
    ''' SELECT を実行し、結果を返す（values は @p0, @p1, … の値）。失敗したときは例外になる。
    ''' </summary>
    Public Shared Function SqlSelect(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        Using adapter As New MySqlDataAdapter(sql, _connection)
            For p As Integer = 0 To values.Length - 1
                adapter.SelectCommand.Parameters.AddWithValue("@p" & p, If(values(p), DBNull.Value))
            Next
            adapter.Fill(dt)
        End Using
        Return dt
    End Function

    ''' <summary>
    ''' 更新用のコマンド。AddQuery した SQL は Execute で一つのトランザクションとして実行される。
    ''' </summary>
    Public Shared Function GetCommand() As SqlserCommand
        Return New SqlserCommand(_connection)
    End Function

End Class
