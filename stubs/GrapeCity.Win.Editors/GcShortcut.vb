' Stand-in for GrapeCity InputMan's GcShortcut, written for this project from its callers:
' the forms only place it in their component container.

''' <summary>
''' Component without settings.
''' </summary>
Public Class GcShortcut
    Inherits System.ComponentModel.Component

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New()
        container.Add(Me)
    End Sub

End Class
