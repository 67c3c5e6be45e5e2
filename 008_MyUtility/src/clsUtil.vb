''' <summary>
''' 共通関数
''' </summary>
Public Module clsUtil

    ''' <summary>
    ''' Nothing, DBNull and an empty string give the replacement; any other value comes back as it is.
    ''' </summary>
    Public Function nz(ByVal value As Object, ByVal replacement As Object) As Object
        If Validator.IsEmpty(value) Then Return replacement
        Return value
    End Function

    ''' <summary>
    ''' 日付項目(yyyyMMdd)の表示値。空、0、10101(日付なし)は空文字列になり、日付コントロールを空にする。
    ''' </summary>
    Public Function DisplayYMDValue(ByVal ymd As String) As Object
        Dim value As String = MyDateTime.DisplayValue(ymd)
        If value = "0" Then Return String.Empty
        Return value
    End Function

    ''' <summary>
    ''' 起動フォルダの mestimate.ini から値を取得する
    ''' </summary>
    Public Function GetIniMestimateFile(ByVal section As String, ByVal key As String, Optional ByVal showMsg As Boolean = False) As String
        Return Ini.GetIniString(Application.StartupPath & "\mestimate.ini", section, key, showMsg)
    End Function

    ''' <summary>
    ''' 起動フォルダの Printer.ini から値を取得する
    ''' </summary>
    Public Function GetPrinterIni(ByVal section As String, ByVal key As String) As String
        Return Ini.GetIniString(Application.StartupPath & "\Printer.ini", section, key, False)
    End Function

    ''' <summary>
    ''' 紙の単価区分名称 (0:Kg単位 1:枚g単位 2:れん単位、その他は空)
    ''' </summary>
    Public Function GetTankaKbnName(ByVal kbn As Integer) As String
        Select Case kbn
            Case 0 : Return "Kg単位"
            Case 1 : Return "枚g単位"
            Case 2 : Return "れん単位"
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' 指定の小数桁で切り上げる (250.25 を 0 桁で 251)
    ''' </summary>
    Public Function ToRoundUp(ByVal value As Decimal, ByVal digits As Integer) As Decimal
        Dim scale As Decimal = CDec(Math.Pow(10, digits))
        Return Math.Sign(value) * Math.Ceiling(Math.Abs(value) * scale) / scale
    End Function

End Module
