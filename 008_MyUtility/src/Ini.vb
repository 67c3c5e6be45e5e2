' Reads and writes INI entries through yc_API.GetPrivateProfileString and
' WritePrivateProfileString, keyed by file path, section and key. GetCommonColor builds on
' GetIniString to turn an "R,G,B" value into a Color.
Imports System.Drawing

Public Class Ini

    Public Shared Function GetCommonColor(ByVal pstrPATH As String, ByVal pstrSEC As String,
                                   ByVal pstrCol As String, Optional ByVal pblnMsg As Boolean = False) As Color
        Dim RGB As String = GetIniString(pstrPATH, pstrSEC, pstrCol, pblnMsg)
        Dim myColor As Color = CreateColor(RGB)

        Return myColor
    End Function

    Public Shared Function GetIniString(ByVal pstrPATH As String, ByVal pstrSEC As String,
                                         ByVal pstrCol As String, _
                                         Optional ByVal pblnMsg As Boolean = False) As String
        Dim strVALUE As String = ""
        Dim lngRTN As Long

        ' The value is read into a fixed 250-character buffer and cut at the first null character;
        ' if none is found, the space-padded buffer is returned whole.
        strVALUE = Space(250)
        Call yc_API.GetPrivateProfileString(pstrSEC, pstrCol, "", strVALUE, 250, pstrPATH)
        lngRTN = InStr(strVALUE, vbNullChar)

        If lngRTN > 0 Then
            strVALUE = Left(strVALUE, CInt(lngRTN - 1))
        End If

        Return strVALUE

    End Function

    Public Shared Function PutIniString(ByVal pstrPATH As String, ByVal pstrSEC As String, _
                                         Optional ByVal pstrCol As String = "", _
                                         Optional ByVal pstrVALUE As String = "") As Integer
        Dim lngRTN As Integer

        lngRTN = yc_API.WritePrivateProfileString(pstrSEC, pstrCol, pstrVALUE, pstrPATH)

        Return lngRTN
    End Function

    Private Shared Function CreateColor(ByVal RGBString As String) As Color
        Dim temp() As String = RGBString.Split(","c)
        Dim r, g, b As Integer
        r = 0
        g = 0
        b = 0
        ' And, not AndAlso, runs all three parses. For example, "255,128,0" gives
        ' Color.FromArgb(255,128,0), while "255,128" or "a,b,c" returns Nothing, the default
        ' Color. Each part must lie between 0 and 255, or FromArgb throws.
        If temp.Length = 3 AndAlso (Int32.TryParse(temp(0), r) And _
          Int32.TryParse(temp(1), g) And _
          Int32.TryParse(temp(2), b)) Then
            Return Color.FromArgb(r, g, b)
        Else
            Return Nothing
        End If

    End Function

End Class
