' Stand-in for GrapeCity InputMan's setting objects and enums, written for this project from
' its callers: they hold what the designers and CommonControl set; nothing reads them back.

''' <summary>
''' Drop-down setting of GcTextBox and GcNumber.
''' </summary>
Public Class DropDown
    Public Property AllowDrop() As Boolean
End Class

''' <summary>
''' Spin setting of GcDate and GcNumber.
''' </summary>
Public Class Spin
    Public Property AllowSpin() As Boolean
    Public Property SpinOnKeys() As Boolean
End Class

''' <summary>
''' Calculator pop-up setting of GcNumber.
''' </summary>
Public Class PopUpCalculator
    Public Property AllowPopUp() As Boolean
End Class

''' <summary>
''' Side button of GcDate.
''' </summary>
Public Class DropDownButton
    Public Property Name() As String
End Class

''' <summary>
''' Side buttons of GcDate and GcNumber.
''' </summary>
Public Class SideButtonCollection
    Inherits System.Collections.ObjectModel.Collection(Of DropDownButton)
End Class

' The enums carry only the values that the project uses.

Public Enum HighlightText
    All
End Enum

Public Enum EditMode
    Insert
End Enum

Public Enum AllowSpace
    None
End Enum

Public Enum LengthUnit
    [Byte]
End Enum
