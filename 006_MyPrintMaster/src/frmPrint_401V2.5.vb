' Formats values for a print form and builds the query that loads its rows. The date helpers treat
' 0 and 10101 as no date. Me_ChangeStringNumric splits a decimal into a grouped integer part and a
' two-digit fraction. Me_IsNumericPosHorz aligns a repCtrlV7 cell by whether its text looks
' numeric. SetPrintValueNormalSql uses the form's _MY_TARGET_ fields to select matching T_PRINT
' rows.
Imports System.Text
Imports MyInfo
Imports FormLauncher
Imports MyUtility
Imports AdvanceSoftware

Partial Public Class frmPrint_401V2
    Inherits CommonForm.PrintForm

#Region " MEMBER VARIABLES "

#End Region


#Region " CUSTOM SETUP METHOD "

#Region " [Me_ChangeDateFormat] "
    ''' <summary>
    ''' Returns an empty string for 0, 10101, or any value whose YMD text does not parse as a date.
    ''' Otherwise it parses that text and formats it again with FormatType and MySystem.Daykbn,
    ''' optionally adding the abbreviated weekday in parentheses.
    ''' </summary>
    Private Function Me_ChangeDateFormat(ByVal DateValue As Long, _
     ByVal FormatType As String, _
     Optional ByVal GenGo As Boolean = False _
     , Optional ByVal YoubiAdd As Boolean = False) As String

        Dim pdatetime As DateTime
        Dim pstr As String = String.Empty
        Dim tmpstr As String = String.Empty

        If DateValue = 0 Or DateValue = 10101 Then

        Else
            tmpstr = MyUtility.MyDateTime.Format( _
            DateValue, 0, True, "YMD", GenGo, False)

        End If


        If IsDate(tmpstr) Then

        Else
            Return String.Empty
        End If

        pdatetime = CType(tmpstr, Date)

        pstr = pstr + MyUtility.MyDateTime.Format( _
        pdatetime.ToString("yyyyMMdd"), Me.MySystem.Daykbn, _
        False, FormatType, GenGo, False)

        If YoubiAdd Then
            pstr = pstr + " ("
            pstr = pstr + pdatetime.ToString("ddd")
            pstr = pstr + ")"
        End If

        Return pstr

    End Function

#End Region

#Region " [Me_ChangeStringNumric] "
    Private Function Me_ChangeStringNumric( _
     ByVal targetValue As Decimal, _
     ByVal Syosu As Boolean) As String

        Dim tmpValue As Decimal = targetValue
        Dim mstr As String = String.Empty
        Dim sstr As String = String.Empty
        Dim pstr As String = String.Empty

        mstr = string.Empty
        sstr = string.Empty
        pstr = string.Empty

        ' With two fixed decimals, the last two characters are the fraction. For example, 1234.5
        ' gives "1234.50", so sstr is "50" and mstr is 1234.5 minus 0.50, shown as "1,234". For
        ' -3.75 the sign term adds 0.75 back, giving "-3".
        pstr = tmpValue.ToString("#0.00")

        sstr = MyUtility.Str.StringRight(pstr, 2)
        mstr = (tmpValue - Math.Sign(tmpValue) * (CDec(MyUtility.clsUtil.nz(sstr, 0)) / 100)).ToString("#,#")

        ' A zero fraction, as in 5.00, becomes an empty fraction part, so Syosu=True returns an
        ' empty string.
        If CDec(MyUtility.clsUtil.nz(sstr, 0)) = 0 Then
            sstr = String.Empty
        End If

        If Syosu Then
            Me_ChangeStringNumric = sstr
        Else
            ' "#,#" renders zero as an empty string, so 0.25 would have no integer part. It gets
            ' "0" when a fraction exists, while 0 itself returns an empty string.
            If string.IsNullOrEmpty(mstr) Then
                If sstr.Length > 0 Then
                    mstr = "0"
                End If
            End If
            Me_ChangeStringNumric = mstr
        End If

    End Function
#End Region

#Region " [Me_IsNumericPosHorz] "
    Private Sub Me_IsNumericPosHorz(ByVal pstrValue As String, ByVal TargetColumn As String)

        Dim MyCodePoint As String = String.Empty
        Dim MyFlg As Boolean = False

        ' The text is narrowed to half-width first, so full-width digits count too. Only digits,
        ' minus, comma and space qualify, so a decimal point or empty text gives left alignment.
        If Len(pstrValue) < 1 Then
        Else
            MyFlg = True
            For MyCnt As Integer = 1 To MyUtility.Str.UniLenB(StrConv(pstrValue, vbNarrow))
                Select Case MyUtility.Str.UniMidB(StrConv(pstrValue, vbNarrow), MyCnt, 1)
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "-", ",", " "
                    Case Else
                        MyFlg = False
                        Exit For
                End Select
            Next
        End If
        If MyFlg Then
            repCtrlV7.Cell(TargetColumn, 0, 0).Attr.HorizontalAlignment = VBReport7.HorizontalAlignment.RightHJustify
        Else
            repCtrlV7.Cell(TargetColumn, 0, 0).Attr.HorizontalAlignment = VBReport7.HorizontalAlignment.LeftHJustify
        End If

    End Sub
#End Region

#Region " [SetPrintValueNormalSql] "
    Private Function SetPrintValueNormalSql() As StringBuilder

        Dim pstrColumn As System.Collections.Generic.List(Of String)
        Dim pstrWhere As System.Collections.Generic.List(Of String)

        '==========================
        '抽出条件項目を設定
        '==========================
        pstrWhere = New System.Collections.Generic.List(Of String)

        ' Numeric conditions are embedded as Int32 text. The ID is quoted with its single quotes
        ' doubled, so an apostrophe stays inside the literal.
        pstrWhere.Add("T_PRINT.入力者 = " + _
            CType(MyUtility.clsUtil.nz(_MY_TARGET_INPUT, 0), Int32).ToString() + "")

        pstrWhere.Add("T_PRINT.計算日 = " + _
            CType(MyUtility.clsUtil.nz(_MY_TARGET_YMD, 0), Int32).ToString() + "")

        pstrWhere.Add("T_PRINT.見積ＩＤ = '" + _
            MyUtility.clsUtil.nz(_MY_TARGET_ID, "").ToString().Replace("'", "''") + "'")

        pstrWhere.Add("T_PRINT.見積ＩＤ枝番 = " + _
            CType(MyUtility.clsUtil.nz(_MY_TARGET_EDA, 0), Int32).ToString() + "")


        pstrColumn = New System.Collections.Generic.List(Of String)

        pstrColumn.Add("T_PRINT.入力者")
        pstrColumn.Add("T_PRINT.計算日")
        pstrColumn.Add("T_PRINT.見積ＩＤ")
        pstrColumn.Add("T_PRINT.見積ＩＤ枝番")

        Dim pstr As StringBuilder
        pstr = New StringBuilder()

        pstr.Append(" SELECT ")
        pstr.Append("     T_PRINT.*  ")
        pstr.Append(" FROM ")
        pstr.Append("     T_PRINT ")

        ' The first condition opens WHERE and the rest join with AND. The ORDER BY loop below
        ' sorts by the same four key columns.
        For MyCnt As Integer = 0 To pstrWhere.Count - 1
            If MyCnt = 0 Then
                pstr.Append(" WHERE ")
                pstr.Append(" " + pstrWhere(MyCnt) + " ")
            Else
                pstr.Append(" AND ")
                pstr.Append(" " + pstrWhere(MyCnt) + " ")
            End If
        Next

        For MyCnt As Integer = 0 To pstrColumn.Count - 1
            If MyCnt = 0 Then
                pstr.Append(" ORDER BY ")
                pstr.Append(" " + pstrColumn(MyCnt) + " ")
            Else
                pstr.Append(" ," + pstrColumn(MyCnt) + " ")
            End If
        Next

        Return pstr

    End Function
#End Region

    ''' <summary>
    ''' Maps 0 and 10101 to 0, the same values Me_ChangeDateFormat treats as no date; every other
    ''' value passes through unchanged.
    ''' </summary>
    Private Function Me_DateNumberValue(ByVal value As Int64) As Int64
        If (value = 0) Or (value = 10101) Then
            Return 0
        End If
        Return value
    End Function

#End Region

End Class
