' Keeps one process-wide copy of company settings read from a data table, plus an office day
' setting read from an ini file beside the executable. All data lives in Shared fields, while the
' read-only properties are instance members, so any MySystem instance a caller creates reports the
' same values. The shared constructor sets each string to empty and each number to zero. SetData
' must be called to load real values, and each later call overwrites them.
Imports System.Windows.Forms
Imports MyUtility
Imports MyUtility.clsUtil

Public Class MySystem

    ''' <summary>
    ''' Creating an instance leaves the shared fields as they are. They are set to empty or zero
    ''' once, before first use.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Runs once before the class is first used, so properties read before SetData return empty
    ''' strings and zeros rather than Nothing.
    ''' </summary>
    Shared Sub New()
        _kaisya_name = String.Empty
        _kaisya_ryaku = String.Empty
        _post = String.Empty
        _adr1 = String.Empty
        _adr2 = String.Empty
        _tel = String.Empty
        _fax = String.Empty
        _daihyosya = String.Empty
        _setsuritsu_bi = 0
        _tuki_shime = 0
        _nendo_kaishi_Tukihi = 0
        _tax_rnd_kbn = 0
        _daykbn = 0
        _tax_rnd_kbn = 0
        _tax_rnd_kbnName = String.Empty
        _mitsumori_jisya_kbn = 0
        _FindMessageCount = 0
        _HistoryReportKbn = 0
        _HistoryReportName = String.Empty
    End Sub

    Private Shared _kaisya_name As String
    Public ReadOnly Property KaisyaName() As String
        Get
            Return _kaisya_name
        End Get
    End Property

    Private Shared _kaisya_ryaku As String
    Public ReadOnly Property KaisyaRyaku() As String
        Get
            Return _kaisya_ryaku
        End Get
    End Property

    Private Shared _post As String
    Public ReadOnly Property Post() As String
        Get
            Return _post
        End Get
    End Property

    Private Shared _adr1 As String
    Public ReadOnly Property Adr1() As String
        Get
            Return _adr1
        End Get
    End Property

    Private Shared _adr2 As String
    Public ReadOnly Property Adr2() As String
        Get
            Return _adr2
        End Get
    End Property

    Private Shared _tel As String
    Public ReadOnly Property Tel() As String
        Get
            Return _tel
        End Get
    End Property

    Private Shared _fax As String
    Public ReadOnly Property Fax() As String
        Get
            Return _fax
        End Get
    End Property

    Private Shared _daihyosya As String
    Public ReadOnly Property Daihyosya() As String
        Get
            Return _daihyosya
        End Get
    End Property

    Private Shared _setsuritsu_bi As Integer
    Public ReadOnly Property SetsuritsuBi() As Integer
        Get
            Return _setsuritsu_bi
        End Get
    End Property

    Private Shared _tuki_shime As Integer
    Public ReadOnly Property TukiShime() As Integer
        Get
            Return _tuki_shime
        End Get
    End Property

    Private Shared _nendo_kaishi_Tukihi As Integer
    Public ReadOnly Property NendoKaishiBi() As Integer
        Get
            Return _nendo_kaishi_Tukihi
        End Get
    End Property

    Private Shared _tax_rnd_kbn As Integer
    Public ReadOnly Property TaxRndKbn() As Integer
        Get
            Return _tax_rnd_kbn
        End Get
    End Property

    Private Shared _tax_rnd_kbnName As String
    Public ReadOnly Property TaxRndKbnName() As String
        Get
            Return _tax_rnd_kbnName
        End Get
    End Property

    Private Shared _daykbn As Integer
    Public ReadOnly Property Daykbn() As Integer
        Get
            Return _daykbn
        End Get
    End Property

    ''' <summary>
    ''' SetData always assigns 0 here, and it is the only code in the class that writes this field.
    ''' </summary>
    Private Shared _color_kbn As Integer
    Public ReadOnly Property ColorKbn() As Integer
        Get
            Return _color_kbn
        End Get
    End Property

    Private Shared _mitsumori_jisya_kbn As Integer
    Public ReadOnly Property MitsumoriJisyaKbn() As Integer
        Get
            Return _mitsumori_jisya_kbn
        End Get
    End Property

    Private Shared _FindMessageCount As Integer
    Public ReadOnly Property FindMessageCount() As Integer
        Get
            Return _FindMessageCount
        End Get
    End Property

    Private Shared _HistoryReportKbn As Integer
    Public ReadOnly Property HistoryReportKbn() As Integer
        Get
            Return _HistoryReportKbn
        End Get
    End Property

    Private Shared _HistoryReportName As String
    Public ReadOnly Property HistoryReportName() As String
        Get
            Return _HistoryReportName
        End Get
    End Property

    ''' <summary>
    ''' An empty table returns at once and leaves every earlier value untouched. Otherwise only the
    ''' first row is read, and extra rows are ignored. The numeric columns go through CInt, so a
    ''' value that cannot convert to Integer raises an exception partway through, after some fields
    ''' have already changed.
    ''' </summary>
    Public Shared Sub SetData(ByRef data As DataTable)
        If data.Rows.Count = 0 Then Return

        _kaisya_name = (nz(data.Rows(0)("会社名称"), "")).ToString()
        _kaisya_ryaku = (nz(data.Rows(0)("会社略名"), "")).ToString()
        _post = (nz(data.Rows(0)("郵便番号"), "")).ToString()
        _adr1 = (nz(data.Rows(0)("住所１"), "")).ToString()
        _adr2 = (nz(data.Rows(0)("住所２"), "")).ToString()
        _tel = (nz(data.Rows(0)("電話番号"), "")).ToString()
        _fax = (nz(data.Rows(0)("ファックス番号"), "")).ToString()
        _daihyosya = (nz(data.Rows(0)("代表者名"), "")).ToString()
        _setsuritsu_bi = CInt(nz(data.Rows(0)("設立日"), 0))
        _tuki_shime = CInt(nz(data.Rows(0)("自社月締日"), 0))
        _nendo_kaishi_Tukihi = CInt(nz(data.Rows(0)("年度開始月日"), 0))
        _tax_rnd_kbn = CInt(nz(data.Rows(0)("消費税端数区分"), 0))
        _mitsumori_jisya_kbn = CInt(nz(data.Rows(0)("見積書自社区分"), 0))
        ' Maps the rounding code to its display name: 0, 1 and 2 each give a fixed name. Any other
        ' code matches no case, so the name keeps whatever it held before, which is empty on a
        ' first load.
        Select Case _tax_rnd_kbn
            Case 0 : _tax_rnd_kbnName = "四捨五入"
            Case 1 : _tax_rnd_kbnName = "切上"
            Case 2 : _tax_rnd_kbnName = "切捨"
        End Select
        ' This 1 is always overwritten by the ini read at the end of the method; if that read
        ' throws, 1 remains.
        _daykbn = 1
        _color_kbn = 0
        _FindMessageCount = CInt(nz(data.Rows(0)("検索喚起件数"), 0))
        _HistoryReportKbn = CInt(nz(data.Rows(0)("履歴閲覧一括処理区分"), 0))
        _HistoryReportName = (nz(data.Rows(0)("履歴閲覧一括処理名称"), "")).ToString()

        ' Builds the ini path from the executable folder, adding a backslash only when one is
        ' missing: C:\App becomes C:\App\mestimate.ini, and C:\App\ keeps its single separator.
        Dim str As String = Application.StartupPath
        If str.Substring(str.Length - 1, 1) = "\" Then
        Else
            str = str & "\"
        End If
        str = str & "mestimate.ini"
        ' Reads the DAYKBN key in the OFFICE section of that file and makes it the final value of
        ' Daykbn, replacing the 1 set above.
        _daykbn = CInt(nz(Ini.GetIniString(str, "OFFICE", "DAYKBN", False), 0))
    End Sub

End Class
