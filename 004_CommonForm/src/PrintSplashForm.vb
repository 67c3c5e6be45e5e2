''' <summary>
''' Shows a print-progress message centered on the screen's working area, switching to a wait cursor
''' when the message is set and restoring the default cursor on close.
''' </summary>
Public Class PrintSplashForm

    Private _GideMessage As String = ""
    Public Property PrintGideMessage() As String
        Get
            Return lblMessege.Text
        End Get
        Set(ByVal value As String)
            ' A fixed suffix is appended, and the getter returns that full text, so setting "3"
            ' does not read back as "3".
            lblMessege.Text = value & "枚を印刷中です....."
            Me.Cursor = Cursors.WaitCursor
        End Set
    End Property

    Private Sub PrintSplashForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub PrintSplashForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Left = (My.Computer.Screen.WorkingArea.Width - Me.Size.Width) / 2

        Me.Top = (My.Computer.Screen.WorkingArea.Height - Me.Size.Height) / 2

    End Sub

    Public Sub New()

        InitializeComponent()


    End Sub

End Class
