Public Class TabFormat
    Public Shared Sub Tab_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)

        ' Any sender other than a TabControl makes this cast throw.
        Dim tab As System.Windows.Forms.TabControl = CType(sender, System.Windows.Forms.TabControl)

        'Get the tab text 
        Dim tabText As String = tab.TabPages(e.Index).Text

        'Initialize brushes 
        Dim backColorBrush As Drawing.Brush
        Dim foreColorBrush As Drawing.Brush

        'Determine if the used tab is selected or not 
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then

            foreColorBrush = Brushes.White
            backColorBrush = Brushes.MediumAquamarine

        Else

            foreColorBrush = Drawing.Brushes.Gray
            backColorBrush = Drawing.Brushes.White

        End If

        'Declare and set up the string format 
        Dim strFormat As New StringFormat
        strFormat.Alignment = StringAlignment.Center
        strFormat.LineAlignment = StringAlignment.Center

        'Fill the background 
        e.Graphics.FillRectangle(backColorBrush, e.Bounds)

        'Draw the tabcontrol text 
        e.Graphics.DrawString(tabText, e.Font, foreColorBrush, e.Bounds, strFormat)
        strFormat.Dispose()

        ' g is disposed only after it is replaced by its own Graphics, so the event's e.Graphics
        ' is never disposed.
        Dim g As Drawing.Graphics
        g = e.Graphics

        'Fill the outside 
        If e.Index = tab.TabCount - 1 Then
            ' Only the last tab fills the strip to its right. For example, a tab right edge of 300
            ' in a 500-wide control gives a fill 200 pixels wide at the tab's height.
            foreColorBrush = New Drawing.SolidBrush(Drawing.Color.OldLace)

            Dim rectTabControl As New Drawing.Rectangle

            'Get the tab control rectangle 
            rectTabControl = tab.GetTabRect(e.Index)

            g = Drawing.Graphics.FromHwnd(tab.Handle)

            'Draw the rest of the tab control 
            g.FillRectangle(foreColorBrush, rectTabControl.Right, rectTabControl.Top, tab.Width - rectTabControl.Right, rectTabControl.Height)

            'Dispose of the graphics object 
            Call g.Dispose()
            foreColorBrush.Dispose()

        End If

    End Sub

End Class

Public Interface IExKeyEvent

    Event EnterKeyDown(ByVal e As CustomKeyEventArgs) 'ENTER KEY DOWN

End Interface

Public Interface IExSearch
    ''' <summary>
    ''' Write-only: implementers receive the value, but callers cannot read it back.
    ''' </summary>
    WriteOnly Property SearchValue() As Object
End Interface

Public Interface IExColor

    Property DefaultColor() As System.Drawing.Color
    Property FocusColor() As System.Drawing.Color
    Property AutoColor() As Boolean

End Interface

Public Interface IExControl

    Property IsKey() As Boolean
    Property IsKeyEnabled() As Boolean

End Interface
