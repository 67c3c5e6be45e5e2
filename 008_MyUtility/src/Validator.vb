''' <summary>
''' 以下、値を比較するクラス
''' </summary>
''' <remarks></remarks>
Public Class Validator

    ''' <summary>
    ''' 値が空かを判定する
    ''' </summary>
    ''' <param name="value">空か判定したい値</param>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Shared Function IsEmpty(ByVal value As Object) As Boolean

        ' Nothing, DBNull and any value whose text is zero-length count as empty; whitespace such
        ' as " " does not.
        If value Is Nothing Then
            Return True
        End If

        If IsDBNull(value) Then
            Return True
        End If

        If value.ToString().Length = 0 Then
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' 値が変更になっているか確認する
    ''' </summary>
    ''' <param name="beforeData">変更前のデータ</param>
    ''' <param name="nowData">変更後のデータ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function IsModifiedData(ByVal beforeData As DataTable, ByVal nowData As DataTable) As Boolean

        ' A missing or row-less table on either side counts as modified.
        If beforeData Is Nothing Then
            Return True
        End If

        If nowData Is Nothing Then
            Return True
        End If

        If beforeData.Rows.Count = 0 Then
            Return True
        End If

        If nowData.Rows.Count = 0 Then
            Return True
        End If

        ' Only the first row of each table is compared, using the text of its 更新日時 and 更新端末
        ' columns; a table that lacks either column makes the Item lookup throw.
        If beforeData.Rows(0).Item("更新日時").ToString <> nowData.Rows(0).Item("更新日時").ToString Then
            Return True
        End If

        If beforeData.Rows(0).Item("更新端末").ToString <> nowData.Rows(0).Item("更新端末").ToString Then
            Return True
        End If

        Return False

    End Function

End Class
