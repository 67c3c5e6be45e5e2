''' <summary>
''' Empty subclass of BaseForm, adding no members of its own.
''' </summary>
Public Class CustomForm
    Inherits BaseForm

End Class
