' Stand-in for GrapeCity InputMan's GcNumberValidator and its actions, written for this project
' from its callers. The ranges land on the GcNumber, which refuses a typed value outside them.

''' <summary>
''' Validation items and actions of number boxes.
''' </summary>
Public Class GcNumberValidator

    ''' <summary>
    ''' Values from MinValue to MaxValue are accepted.
    ''' </summary>
    Public Class InvalidRange
        Public Property MinValue() As Decimal
        Public Property MaxValue() As Decimal
        Public Property InvalidMessage() As String
    End Class

    Public Function GetValidateItems(ByVal control As GcNumber) As List(Of Object)
        Return control.ValidateItems
    End Function

    Public Function GetValidateActions(ByVal control As GcNumber) As List(Of ValidateAction)
        Return control.ValidateActions
    End Function

End Class

Public MustInherit Class ValidateAction
End Class

Public Class IconNotify
    Inherits ValidateAction
End Class

Public Class ValueProcess
    Inherits ValidateAction
    Public Property ValueProcessOption() As ValueProcessOption
End Class

Public Enum ValueProcessOption
    MatchDigitLength
End Enum
