''' <summary>
''' A splash form that shows an optional guidance message in a label, hiding the label when the
''' message is blank, and forces the wait cursor each time the message is set. It centres itself on
''' the screen's working area when loaded and puts back the default cursor when closed.
''' </summary>
Public Class SplashForm
    Private _GideMessage As String = ""
    Public Property GideMessage() As String
        Get
            Return _GideMessage
        End Get
        Set(ByVal value As String)
            ' The label is updated only when the value changes, but the wait cursor below is set
            ' on every assignment, even a repeated one.
            If value <> _GideMessage Then
                _GideMessage = value
                If String.IsNullOrEmpty(_GideMessage) Then
                    lblGide.Text = ""
                Else
                    lblGide.Text = _GideMessage
                End If
                ' A message of only spaces still hides the label, because the test trims it first.
                If lblGide.Text.Trim = "" Then
                    lblGide.Visible = False
                Else
                    lblGide.Visible = True
                End If
            End If
            '強制的にマウスカーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor
        End Set
    End Property

    Private Sub SplashForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'マウスカーソルを元に戻す
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SplashForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For example, a working area 1920 wide and a form 400 wide give Left = 760.
        Me.Left = Convert.ToInt32((My.Computer.Screen.WorkingArea.Width - Me.Size.Width) / 2)
        Me.Top = Convert.ToInt32((My.Computer.Screen.WorkingArea.Height - Me.Size.Height) / 2)
    End Sub


End Class
