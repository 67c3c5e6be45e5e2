''' <summary>
''' Base for copy dialogs built on BaseForm. It holds a Hashtable of parameters and a DataTable of
''' copy data that the caller sets, plus overridable hooks that return True by default. CallDisplay
''' runs Display and sets FormDisplayStatus from the result, calling ProcessCancel on failure. It
''' then refreshes key-control enabling, function-key state and focus, in that order.
''' </summary>
Public Class CopyForm
    Inherits CommonForm.BaseForm

    Private _param As System.Collections.Hashtable

    Public Property Param() As System.Collections.Hashtable
        Get
            Return _param
        End Get
        Set(ByVal Value As System.Collections.Hashtable)
            _param = Value
        End Set
    End Property

    Private _copyData As DataTable

    Public Property CopyData() As DataTable
        Get
            Return _copyData
        End Get
        Set(ByVal Value As DataTable)
            _copyData = Value
        End Set
    End Property

    ''' <summary>
    ''' The status must be set before ChangeKeyControl, because SetKeyControlEnable reads it. The
    ''' function returns True whether or not Display succeeded.
    ''' </summary>
    Protected Function CallDisplay() As Boolean

        If Display() Then
            FormDisplayStatus = DisplayStatus.Display
        Else
            FormDisplayStatus = DisplayStatus.NotDisplay
            ProcessCancel()
        End If
        ChangeKeyControl()
        ChangeFuncKeyEnabled()
        ExcuteFocus()
        Return True
    End Function

    Protected Overridable Function Display() As Boolean
        Return True
    End Function

    Protected Overridable Function CopyClick() As Boolean
        Return True
    End Function

    Protected Overridable Function CloseClick() As Boolean
        Return True
    End Function

    '表示できるかどうか
    Protected Overridable Function IsDisplay() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessDisplay() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessCopy() As Boolean
        Return True
    End Function
    Protected Overridable Function ProcessCancel() As Boolean
        Return True
    End Function

    Protected Overridable Function ProcessClose() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The dialog closes only when the hook returns True, so an override returning False keeps it
    ''' open.
    ''' </summary>
    Private Sub FuncCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If CopyClick() Then
            Me.Close()
        End If

    End Sub

    Private Sub FuncClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If CloseClick() Then
            Me.Close()
        End If

    End Sub
End Class
