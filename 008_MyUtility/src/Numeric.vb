''' <summary>
''' Converts any value to a 32-bit integer through its text form, returning the caller's replacement
''' value, 0 by default, when the text does not parse.
''' </summary>
Public Class Numeric

    ''' <summary>
    ''' Int32に変換する
    ''' </summary>
    ''' <param name="value">変換するデータ</param>
    ''' <returns>Int32</returns>
    ''' <remarks></remarks>
    Public Shared Function ConvertInt(ByVal value As Object _
                                    , Optional ByVal replace As Integer = 0) As Int32

        Dim iRetValue As Int32

        If Int32.TryParse(value.ToString(), iRetValue) = False Then
            iRetValue = replace
        End If

        Return iRetValue
    End Function

End Class
