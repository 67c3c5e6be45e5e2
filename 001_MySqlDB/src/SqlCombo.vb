''' <summary>
''' コンボボックス (CommonControl.ExComboBox) にマスタの内容を設定する。先頭は空の項目。
''' </summary>
Public Class SqlCombo

    ''' <summary>
    ''' 名称マスタ (M_MEISYO) の区分ＩＤの名称を設定する。値は区分ＩＤコード。
    ''' showCode が True のときは名称の前に区分コードを表示する。
    ''' </summary>
    Public Shared Sub SetItem(ByVal cmb As Object, ByVal kubunId As Integer, ByVal showCode As Boolean)
        ' Conditions go to SqlGet as SQL text; kubunId is an Integer, so the text built from it
        ' holds only digits.
        Dim where As New List(Of String)
        where.Add("区分ＩＤ = " & kubunId.ToString)
        ' COALESCE counts a NULL 削除区分 as 0, so rows with no flag stay in the list and any nonzero
        ' flag drops them.
        where.Add("COALESCE(削除区分,0) = 0")
        Dim order As New List(Of String)
        order.Add("区分コード")
        SetRows(cmb, SqlGet.名称マスタ(where, order), "区分ＩＤコード", "区分コード", "区分名称", showCode)
    End Sub

    ''' <summary>
    ''' 名称設定マスタ (M_SETTING) の区分を設定する。値は区分ＩＤ。
    ''' showCode が True のときは名称の前に区分ＩＤを表示する。
    ''' </summary>
    Public Shared Sub SetSettingItem(ByVal cmb As Object, ByVal showCode As Boolean)
        Dim where As New List(Of String)
        where.Add("COALESCE(削除区分,0) = 0")
        Dim order As New List(Of String)
        order.Add("区分ＩＤ")
        SetRows(cmb, SqlGet.名称設定マスタ(where, order), "区分ＩＤ", "区分ＩＤ", "区分ＩＤ名称", showCode)
    End Sub

    ''' <summary>
    ''' Always clears the combo first and adds one empty item as the first entry, then adds one item
    ''' per row in the table's order. With showCode, code 3 and name "A" show as "3 A". cmb is
    ''' late-bound and must offer ClearValue and AddValue(value, text).
    ''' </summary>
    Private Shared Sub SetRows(ByVal cmb As Object, ByVal dt As DataTable, ByVal valueColumn As String _
                               , ByVal codeColumn As String, ByVal nameColumn As String, ByVal showCode As Boolean)
        cmb.ClearValue()
        cmb.AddValue(String.Empty, String.Empty)
        For Each row As DataRow In dt.Rows
            Dim name As String = row(nameColumn).ToString
            If showCode Then name = row(codeColumn).ToString & " " & name
            cmb.AddValue(row(valueColumn).ToString, name)
        Next
    End Sub

End Class
