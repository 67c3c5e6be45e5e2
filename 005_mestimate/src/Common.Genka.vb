Imports MySqlDB

Namespace Common

    ''' <summary>
    ''' 原価計算（T_GENKA）の読み書き：原価計算入力（MMX101）と原価計算明細入力（MMX102）
    ''' </summary>
    Public Module Genka

        ''' <summary>
        ''' キー（入力者・計算日・見積ＩＤ）の条件（原価計算と、そのキーを持つ印刷伝票）
        ''' </summary>
        Public Function KeyWhere(ByVal inputCode As Integer, ByVal ymd As Integer, ByVal mitsumoriId As String) As List(Of String)
            Dim where As New List(Of String)
            where.Add("入力者 = " + inputCode.ToString)
            where.Add("計算日 = " + ymd.ToString)
            ' SqlGet takes its conditions as SQL text: the ID goes in as a literal through the program's quote escaping.
            where.Add("見積ＩＤ = '" + MyUtility.Str.IwantDbString(mitsumoriId) + "'")
            Return where
        End Function

        ''' <summary>
        ''' 条件に合う原価計算の行（削除区分 0、見積ＩＤ枝番順）
        ''' </summary>
        Public Function Rows(ByVal where As List(Of String)) As DataTable
            Dim conditions As New List(Of String)(where)
            conditions.Add("COALESCE(削除区分,0) = 0")
            Dim order As New List(Of String)
            order.Add("見積ＩＤ枝番")
            Return SqlGet.原価計算テーブル(conditions, order)
        End Function

        ''' <summary>
        ''' 粗利益率（(売 − 入) ÷ 売 × 100、小数２桁。売が 0 なら 0）
        ''' </summary>
        Public Function Arariritsu(ByVal iri As Decimal, ByVal uri As Decimal) As Decimal
            If uri = 0 Then Return 0
            Return Math.Round((uri - iri) / uri * 100, 2, MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>
        ''' 追加した更新を実行する。ロック・エラーはメッセージを出して False。
        ''' </summary>
        Public Function Execute(ByVal cmd As SqlserCommand) As Boolean
            Select Case cmd.Execute
                Case SqlDB.SqlStatus.Lock
                    MyMessage.MessageManager.LockMsg()
                    Return False
                Case SqlDB.SqlStatus.Err
                    MyMessage.MessageManager.ErrorMsg("更新できませんでした。")
                    Return False
            End Select
            Return True
        End Function

    End Module

End Namespace
