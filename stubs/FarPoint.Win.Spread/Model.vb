' Stand-in for FarPoint Spread for Windows Forms, written for this project from its callers:
' the selection ranges that SheetView.GetSelections returns.

Namespace Global.FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    ''' <summary>A block of whole rows: Row is the first one, RowCount how many.</summary>
    Public NotInheritable Class CellRange
        Friend Sub New(row As Integer, rowCount As Integer)
            Me.Row = row
            Me.RowCount = rowCount
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property RowCount As Integer
    End Class

End Namespace
