Imports System.Text.RegularExpressions
Imports MySqlConnector

''' <summary>
''' 更新 SQL を貯めておき、Execute で一つのトランザクションとして実行する。
''' </summary>
Public Class SqlserCommand

    Private _connection As MySqlConnection
    Private _queries As New List(Of String)

    Friend Sub New(ByVal connection As MySqlConnection)
        _connection = connection
    End Sub

    ''' <summary>
    ''' SQL を追加する。データベースには Execute まで何も送らない。
    ''' </summary>
    Public Sub AddQuery(ByVal sql As String)
        _queries.Add(sql)
    End Sub

    ''' <summary>
    ''' 追加した SQL を順に実行してコミットする。ロック待ちタイムアウトかデッドロックは Lock、
    ''' その他の失敗は Err を返し、どちらも全体をロールバックする。
    ''' </summary>
    Public Function Execute() As SqlDB.SqlStatus
        Dim tran As MySqlTransaction = _connection.BeginTransaction()
        Try
            For Each sql As String In _queries
                ' TRUNCATE commits at once on MariaDB (not on SQL Server): as DELETE it stays in the
                ' transaction, so a failing statement after it leaves the table as it was.
                sql = Regex.Replace(sql, "^\s*TRUNCATE\s+TABLE\s+", "DELETE FROM ", RegexOptions.IgnoreCase)
                Using cmd As New MySqlCommand(sql, _connection, tran)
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
