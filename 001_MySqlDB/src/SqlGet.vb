' Reads master and transaction tables through SqlDB.SqlSelect and returns the result as a
' DataTable or as a single value. Each table getter takes a fixed SELECT * and appends a WHERE
' clause from CreateWhere and an ORDER BY clause from CreateOrder; the callers' condition strings
' are inserted verbatim. Each name lookup fetches one row by code and puts '【削除】' before the name
' when 削除区分 is 9. A lookup returns the caller's fallback when no row matches and the literal
' "取得エラー" when an exception is raised. Each number getter returns MAX + 1 of a key column, or 0 on
' failure.
Option Strict On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text


Public Class SqlGet

    ''' <summary>
    ''' Passing Nothing for both lists gives no WHERE and no ORDER BY, so every row comes back in
    ''' whatever order the database returns. Empty lists give the same result.
    ''' </summary>
    Public Shared Function 会社基本マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '会社基本マスタを取得
        Dim sql As New StringBuilder
        ' The trailing space is required because CreateWhere's output starts directly with "Where"
        ' and has no leading space of its own.
        sql.Append("SELECT * FROM M_SYSTEM ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function 消費税マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '消費税マスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_TAX ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function 名称設定マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '名称設定マスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_SETTING ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function 名称マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '名称マスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_MEISYO ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function 社員マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '社員マスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_SYAIN ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function インフォメーションマスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        'インフォメーションマスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_INFO ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function 紙マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '紙マスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_KAMI ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function 加工印刷マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '加工印刷マスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_KAKO ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    Public Shared Function 加工印刷単価マスタ(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '加工印刷単価マスタを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM M_KAKOTANKA ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    ''' <summary>
    ''' Selects the price row for the largest lot size that does not exceed the quantity. Example:
    ''' lots 100, 500 and 1000 with suryo 700 leave rows 500 and 100, and sorting by lot size
    ''' descending puts 500 first. If suryo is below the smallest lot, no row matches and Nothing is
    ''' returned.
    ''' </summary>
    Public Shared Function 加工印刷単価マスタ単価取得(ByVal code As Integer, ByVal suryo As Decimal) As DataRow

        Dim result As DataRow = Nothing

        '①加工印刷コードから検索
        Dim whereList As New Generic.List(Of String)
        whereList.Add("加工印刷コード = " & code)
        ' COALESCE makes rows whose 削除区分 is NULL count as not deleted; otherwise they would be
        ' left out.
        whereList.Add("COALESCE(削除区分,0) = " & 0.ToString)
        whereList.Add("ロット数 <= " & suryo.ToString)

        Dim orderList As New Generic.List(Of String)
        orderList.Add("ロット数 DESC")

        Dim dt As DataTable = 加工印刷単価マスタ(whereList, orderList)

        ' Only the first row matters: because of the descending order, it holds the highest lot
        ' size that qualifies.
        If dt.Rows.Count > 0 Then result = dt.Rows(0)

        Return result

    End Function

#Region "名称取得"

    ''' <summary>
    ''' Example: code 12 with 削除区分 9 and name "A" returns "【削除】A", and the same row with any other
    ''' flag returns "A". A NULL name becomes "" through COALESCE.
    ''' </summary>
    Public Shared Function 紙名称取得(ByVal targetCode As Integer, Optional ByVal NothingReturn As String = "") As String

        Dim result As String = String.Empty

        Try
            Dim sql As New StringBuilder
            sql.Append(" SELECT ")
            sql.Append("    COALESCE(紙名称,'') AS 紙名称")
            sql.Append("   ,CASE WHEN 削除区分 = 9 THEN '【削除】'")
            sql.Append("    ELSE '' END 削除区分名")
            sql.Append(" FROM M_KAMI ")
            ' "WHERE 1 = 1" lets every following condition start with AND, whether or not earlier
            ' conditions were added.
            sql.Append(" WHERE 1 = 1")
            sql.Append(" AND   紙コード = " & targetCode.ToString)

            Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)

            If dt.Rows.Count = 0 Then
                result = NothingReturn
                ' Exit Try skips the row read below, so the fallback stays as the result; the
                ' Catch branch is reserved for real exceptions.
                Exit Try
            End If

            result = dt.Rows(0)("削除区分名").ToString & _
                     dt.Rows(0)("紙名称").ToString

        Catch ex As Exception

            result = "取得エラー"

        Finally


        End Try

        Return result


    End Function

    ''' <summary>
    ''' When targetKakoInsatsuKbn is empty, no 加工印刷区分 filter is added. When it is not a whole
    ''' number, the query is never run and "取得エラー" is returned.
    ''' </summary>
    Public Shared Function 加工印刷名称取得( _
                            ByVal targetCode As Integer _
                            , Optional ByVal NothingReturn As String = "" _
                            , Optional ByVal targetKakoInsatsuKbn As String = "" _
                                        ) As String

        Dim result As String = String.Empty

        Try
            Dim sql As New StringBuilder
            sql.Append(" SELECT ")
            sql.Append("    COALESCE(加工印刷名称,'') AS 加工印刷名称")
            sql.Append("   ,CASE WHEN 削除区分 = 9 THEN '【削除】'")
            sql.Append("    ELSE '' END 削除区分名")
            sql.Append(" FROM M_KAKO ")
            sql.Append(" WHERE 1 = 1")
            sql.Append(" AND   加工印刷コード = " & targetCode.ToString)
            If targetKakoInsatsuKbn.Length <> 0 Then
                Dim kbn As Long
                ' Parsing to Long before appending makes the added condition a plain number, not
                ' the caller's raw text.
                If Not Long.TryParse(targetKakoInsatsuKbn, kbn) Then
                    result = "取得エラー"
                    Exit Try
                End If
                sql.Append(" AND   加工印刷区分 = " & kbn.ToString)
            End If
            Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)

            If dt.Rows.Count = 0 Then
                result = NothingReturn
                Exit Try
            End If

            result = dt.Rows(0)("削除区分名").ToString & _
                     dt.Rows(0)("加工印刷名称").ToString

        Catch ex As Exception
            result = "取得エラー"
        Finally
        End Try
        Return result
    End Function

#End Region

#Region "原価計算"
    Public Shared Function 原価計算テーブル(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        '原価計算テーブルを取得
        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM T_GENKA ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    ''' <summary>
    ''' Returns the next number as MAX(管理番号) + 1 over the whole table; an empty table gives 1
    ''' through COALESCE. Since a successful read normally gives a positive value, 0 marks a
    ''' failure.
    ''' </summary>
    Public Shared Function 原価計算管理番号取得(ByVal targetKbn As Integer) As Long

        Dim result As Long = 0

        Try
            Dim sql As New StringBuilder
            sql.Append(" SELECT ")
            sql.Append("    COALESCE(MAX(管理番号),0) + 1 AS 最新管理番号")
            sql.Append(" FROM T_GENKA ")
            sql.Append(" WHERE 1 = 1")

            Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)

            ' An aggregate without GROUP BY always returns exactly one row, so this branch only
            ' guards against an unexpected empty result.
            If dt.Rows.Count = 0 Then
                result = 0
                Exit Try
            End If

            result = CType(dt.Rows(0)("最新管理番号"), Long)

        Catch ex As Exception

            result = 0

        Finally


        End Try

        Return result

    End Function

#End Region

#Region "見積"
    Public Shared Function 見積テーブル(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM T_MITSUMORI ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

    ''' <summary>
    ''' Uses the same MAX + 1 scheme over 見積管理番号 in T_MITSUMORI: an empty table yields 1 and any
    ''' exception yields 0.
    ''' </summary>
    Public Shared Function 見積管理番号取得() As Long

        Dim result As Long = 0

        Try
            Dim sql As New StringBuilder
            sql.Append(" SELECT ")
            sql.Append("    COALESCE(MAX(見積管理番号),0) + 1 AS 最新管理番号")
            sql.Append(" FROM T_MITSUMORI ")
            sql.Append(" WHERE 1 = 1")

            Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)

            If dt.Rows.Count = 0 Then
                result = 0
                Exit Try
            End If

            result = CType(dt.Rows(0)("最新管理番号"), Long)

        Catch ex As Exception

            result = 0

        Finally


        End Try

        Return result

    End Function

#End Region

#Region "印刷伝票"
    Public Shared Function 印刷伝票テーブル(Optional ByVal where As Generic.List(Of String) = Nothing _
                                  , Optional ByVal order As Generic.List(Of String) = Nothing) As DataTable

        Dim sql As New StringBuilder
        sql.Append("SELECT * FROM T_PRINT ")

        Return SqlDB.SqlSelect(sql.ToString + CreateWhere(where) + CreateOrder(order))

    End Function

#End Region

#Region "桁数"

    ''' <summary>
    ''' CodeOrName 0 selects コード桁数, and any other value, for example 1, selects 名称桁数. A NULL column
    ''' reads as 0 through COALESCE, and a missing row or an exception also returns 0.
    ''' </summary>
    Public Shared Function 名称設定桁数取得( _
                            ByVal targetID As Integer _
                            , Optional ByVal CodeOrName As Integer = 0 _
                            ) As Integer

        Dim result As Integer = 0

        Try

            Dim sql As New StringBuilder
            sql.Append(" SELECT ")
            sql.Append("    COALESCE(コード桁数,0) AS コード桁数")
            sql.Append("   ,COALESCE(名称桁数,0)   AS 名称桁数")
            sql.Append(" FROM M_SETTING ")
            sql.Append(" WHERE 1 = 1")
            sql.Append(" AND   区分ＩＤ = " & targetID.ToString)

            Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)

            If dt.Rows.Count = 0 Then
                result = 0
                Exit Try
            End If

            ' Only 0 picks the code width; negative or large values all fall through to the name
            ' width.
            Select Case CodeOrName
                Case 0
                    result = CType(dt.Rows(0)("コード桁数"), Integer)
                Case Else
                    result = CType(dt.Rows(0)("名称桁数"), Integer)
            End Select


        Catch ex As Exception

            result = 0

        Finally


        End Try

        Return result

    End Function

#End Region


    ''' <summary>
    ''' Works like the other name lookups, with one exception: when code 0 finds no row, "" is
    ''' returned even if a fallback was given.
    ''' </summary>
    Public Shared Function 社員名称取得(ByVal targetCode As Integer _
                                        , Optional ByVal NothingReturn As String = ""
                        ) As String

        Dim result As String = String.Empty

        Try
            Dim sql As New StringBuilder
            sql.Append(" SELECT ")
            sql.Append("    COALESCE(社員名称,'') AS 社員名称")
            sql.Append("   ,CASE WHEN 削除区分 = 9 THEN '【削除】'")
            sql.Append("    ELSE '' END 削除区分名")
            sql.Append(" FROM M_SYAIN ")
            sql.Append(" WHERE 1 = 1")
            sql.Append(" AND   社員コード = " & targetCode.ToString)

            Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)

            If dt.Rows.Count = 0 Then
                result = NothingReturn
                ' Example: targetCode 0 with NothingReturn "X" and no matching row returns "",
                ' while targetCode 5 in the same case returns "X".
                If targetCode = 0 Then
                    result = String.Empty
                End If
                Exit Try
            End If

            result = dt.Rows(0)("削除区分名").ToString & _
                                    dt.Rows(0)("社員名称").ToString

        Catch ex As Exception

            result = "取得エラー"

        Finally


        End Try

        Return result


    End Function

    ''' <summary>
    ''' Looks up by 区分ＩＤコード in M_MEISYO and returns 区分名称, with the same deletion prefix, fallback
    ''' and error string as the other name lookups.
    ''' </summary>
    Public Shared Function 名称マスタ区分名称(ByVal targetCode As Integer _
                                        , Optional ByVal NothingReturn As String = ""
                        ) As String

        Dim result As String = String.Empty

        Try
            Dim sql As New StringBuilder
            sql.Append(" SELECT ")
            sql.Append("    COALESCE(区分名称,'') AS 区分名称")
            sql.Append("   ,CASE WHEN 削除区分 = 9 THEN '【削除】'")
            sql.Append("    ELSE '' END 削除区分名")
            sql.Append(" FROM M_MEISYO ")
            sql.Append(" WHERE 1 = 1")
            sql.Append(" AND    区分ＩＤコード = " & targetCode.ToString)

            Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)

            If dt.Rows.Count = 0 Then
                result = NothingReturn
                Exit Try
            End If

            result = dt.Rows(0)("削除区分名").ToString & dt.Rows(0)("区分名称").ToString

        Catch ex As Exception

            result = "取得エラー"

        Finally


        End Try

        Return result


    End Function

#Region "共通関数"

    ''' <summary>
    ''' Joins conditions with AND. Example: {"a = 1", "b = 2"} gives "Where  a = 1 And  b = 2 ". An
    ''' empty list gives "" because the loop never runs.
    ''' </summary>
    Public Shared Function CreateWhere(ByVal where As Generic.List(Of String)) As String

        ' where = nothingの場合は空文字列を返す
        If where Is Nothing Then Return String.Empty

        Dim result As New StringBuilder

        For i As Integer = 0 To where.Count - 1
            If i = 0 Then result.Append("Where ") Else result.Append("And ")
            ' Padding each condition with spaces keeps it apart from the next keyword no matter
            ' how the caller's string begins or ends.
            result.Append(" " + where(i) + " ")
        Next

        Return result.ToString

    End Function

    ''' <summary>
    ''' Example: {"ロット数 DESC", "x"} gives "Order By  ロット数 DESC  ,x ". Callers append this after
    ''' CreateWhere, because SQL requires ORDER BY to follow WHERE.
    ''' </summary>
    Public Shared Function CreateOrder(ByVal order As Generic.List(Of String)) As String

        ' order=nothingの場合は空文字列を返す
        If order Is Nothing Then Return String.Empty

        Dim result As New StringBuilder

        For i As Integer = 0 To order.Count - 1
            If i = 0 Then
                result.Append("Order By ")
                result.Append(" " + order(i) + " ")
            Else
                ' Every item after the first is prefixed with a comma, so the first item needs no
                ' special trailing separator.
                result.Append(" ," + order(i) + " ")
            End If
        Next

        Return result.ToString

    End Function
#End Region

End Class
