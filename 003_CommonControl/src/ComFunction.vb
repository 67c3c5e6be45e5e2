''' <summary>
''' Returns the form that hosts a control by recursing up the Parent chain until it meets a Form, so
''' the control must sit inside a form.
''' </summary>
Public Class ComFunction
    ''' <summary>
    ''' 所属フォームの取得
    ''' </summary>
    ''' <param name="ctrl"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Friend Shared Function GetOwnerForm(ByVal ctrl As Control) As Form
        If TypeOf ctrl Is Form Then
            Return DirectCast(ctrl, Form)
        End If
        Return GetOwnerForm(ctrl.Parent)
    End Function
End Class
