Imports System.Text.RegularExpressions
Imports MySqlConnector

''' <summary>
''' 更新 SQL を貯めておき、Execute で一つのトランザクションとして実行する。
''' </summary>
Public Class SqlserCommand

    Private _connection As MySqlConnection
    Private _queries As New List(Of String)
    Private _values As New List(Of Object())

    Friend Sub New(ByVal connection As MySqlConnection)
        _connection = connection
    End Sub

    ''' <summary>
    ''' SQL を追加する。データベースには Execute まで何も送らない。
    ''' </summary>
    Public Sub AddQuery(ByVal sql As String)
        AddQuery(sql, New Object() {})
    End Sub

    ''' <summary>
    ''' 値をパラメータで渡す SQL を追加する。SQL の @p0, @p1, ... が values の 0, 1, ... 番目の値になる
    ''' (Nothing は NULL)。
    ''' </summary>
    Public Sub AddQuery(ByVal sql As String, ByVal ParamArray values() As Object)
        _queries.Add(sql)
        _values.Add(values)
    End Sub

    ''' <summary>
    ''' 追加した SQL を順に実行してコミットする。ロック待ちタイムアウトかデッドロックは Lock、
    ''' その他の失敗は Err を返し、どちらも全体をロールバックする。
    ''' </summary>
    Public Function Execute() As SqlDB.SqlStatus
        Dim tran As MySqlTransaction = _connection.BeginTransaction()
        Try
            For i As Integer = 0 To _queries.Count - 1
                Dim sql As String = _queries(i)
                ' TRUNCATE commits at once on MariaDB (not on SQL Server): as DELETE it stays in the
                ' transaction, so a failing statement after it leaves the table as it was.
                sql = Regex.Replace(sql, "^\s*TRUNCATE\s+TABLE\s+", "DELETE FROM ", RegexOptions.IgnoreCase)
                Using cmd As New MySqlCommand(sql, _connection, tran)
                    For p As Integer = 0 To _values(i).Length - 1
                        cmd.Parameters.AddWithValue("@p" & p, If(_values(i)(p), DBNull.Value))
                    Next
                    cmd.ExecuteNonQuery()
                End Using
            Next
            tran.Commit()
            Return SqlDB.SqlStatus.OK
        Catch ex As MySqlException When ex.ErrorCode = MySqlErrorCode.LockWaitTimeout OrElse ex.ErrorCode = MySqlErrorCode.LockDeadlock
            tran.Rollback()
            Return SqlDB.SqlStatus.Lock
        Catch ex As Exception
            tran.Rollback()
            Return SqlDB.SqlStatus.Err
        End Try
    End Function

End Class
