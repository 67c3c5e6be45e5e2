' Gets the next value of one of two database sequences, chosen by SeqType, by selecting NEXTVAL
' from dual through SqlDB.SqlSelect. It returns that single cell as a String.
Option Strict On

Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text

Public Class SqlSequence
    Public Enum SeqType
        CONTAINER = 0
        TRUCK = 1
    End Enum
    Public Shared Function GetNextVal(ByVal type As SeqType) As String
        Dim seqName As String = String.Empty

        ' 種別によって採番するシーケンス名を設定
        Select Case type
            Case SeqType.CONTAINER
                seqName = "SEQ_SI_KANRI_NO"
            Case SeqType.TRUCK
                seqName = "SEQ_NN_KANRI_NO"
        End Select

        Dim sql As New StringBuilder

        sql.Append("Select ")
        sql.Append("  " + seqName + ".NEXTVAL ")
        sql.Append("From ")
        sql.Append("  dual ")


        Dim dt As DataTable = SqlDB.SqlSelect(sql.ToString)
        GetNextVal = CType(dt.Rows(0)("NEXTVAL"), String)

    End Function
End Class
