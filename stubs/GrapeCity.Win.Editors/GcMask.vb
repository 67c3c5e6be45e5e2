' Stand-in for GrapeCity InputMan's GcMask, written for this project from its callers:
' ExMask uses only what a TextBox has, and no mask is ever set.

''' <summary>
''' Text box.
''' </summary>
Public Class GcMask
    Inherits TextBox

End Class
