' Stand-in for GrapeCity InputMan's GcTextBox, written for this project from its callers:
' a plain TextBox that also holds the InputMan settings the forms give it.

''' <summary>
''' Text box. Format "9" (half-width digits) lets only digits be typed; the other formats,
''' AllowSpace, MaxLengthUnit and HighlightText are only held.
''' </summary>
Public Class GcTextBox
    Inherits TextBox
    Implements System.ComponentModel.ISupportInitialize

    Private ReadOnly _dropDown As New DropDown
    Private _contentAlignment As ContentAlignment = Drawing.ContentAlignment.MiddleLeft

    Public ReadOnly Property DropDown() As DropDown
        Get
            Return _dropDown
        End Get
    End Property

    Public Property HighlightText() As Boolean

    ''' <summary>
    ''' Input filter pattern ("9", "aA", "Ｚ" ...).
    ''' </summary>
    Public Property Format() As String = String.Empty

    Public Property AllowSpace() As AllowSpace

    Public Property MaxLengthUnit() As LengthUnit

    ''' <summary>
    ''' Left, centre or right of the ContentAlignment becomes the TextBox alignment.
    ''' </summary>
    Public Property ContentAlignment() As ContentAlignment
        Get
            Return _contentAlignment
        End Get
        Set(ByVal value As ContentAlignment)
            _contentAlignment = value
            Select Case value
                Case Drawing.ContentAlignment.TopRight, Drawing.ContentAlignment.MiddleRight, Drawing.ContentAlignment.BottomRight
                    Me.TextAlign = HorizontalAlignment.Right
                Case Drawing.ContentAlignment.TopCenter, Drawing.ContentAlignment.MiddleCenter, Drawing.ContentAlignment.BottomCenter
                    Me.TextAlign = HorizontalAlignment.Center
                Case Else
                    Me.TextAlign = HorizontalAlignment.Left
            End Select
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
        If Me.Format = "9" AndAlso Not Char.IsControl(e.KeyChar) AndAlso (e.KeyChar < "0"c OrElse e.KeyChar > "9"c) Then
            e.Handled = True
        End If
        MyBase.OnKeyPress(e)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
    End Sub

End Class
