Namespace Common

    ''' <summary>
    ''' 削除区分 (0:有効 9:削除)
    ''' </summary>
    Public Class DeleteKbn
        Public Const Enabled As Integer = 0
        Public Const Disabled As Integer = 9
    End Class

End Namespace
