<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOwner = New System.Windows.Forms.Label()
        Me.txtOwner = New System.Windows.Forms.TextBox()
        Me.lblTanto = New System.Windows.Forms.Label()
        Me.txtTanto = New System.Windows.Forms.TextBox()
        Me.lblTel = New System.Windows.Forms.Label()
        Me.txtTel = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblOwner
        '
        Me.lblOwner.Location = New System.Drawing.Point(12, 15)
        Me.lblOwner.Size = New System.Drawing.Size(80, 20)
        Me.lblOwner.Text = "会社名"
        '
        'txtOwner
        '
        Me.txtOwner.Location = New System.Drawing.Point(100, 12)
        Me.txtOwner.Size = New System.Drawing.Size(260, 19)
        Me.txtOwner.TabIndex = 0
        '
        'lblTanto
        '
        Me.lblTanto.Location = New System.Drawing.Point(12, 45)
        Me.lblTanto.Size = New System.Drawing.Size(80, 20)
        Me.lblTanto.Text = "担当者名"
        '
        'txtTanto
        '
        Me.txtTanto.Location = New System.Drawing.Point(100, 42)
        Me.txtTanto.Size = New System.Drawing.Size(260, 19)
        Me.txtTanto.TabIndex = 1
        '
        'lblTel
        '
        Me.lblTel.Location = New System.Drawing.Point(12, 75)
        Me.lblTel.Size = New System.Drawing.Size(80, 20)
        Me.lblTel.Text = "電話番号"
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(100, 72)
        Me.txtTel.Size = New System.Drawing.Size(260, 19)
        Me.txtTel.TabIndex = 2
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(12, 105)
        Me.lblEmail.Size = New System.Drawing.Size(80, 20)
        Me.lblEmail.Text = "メール"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(100, 102)
        Me.txtEmail.Size = New System.Drawing.Size(260, 19)
        Me.txtEmail.TabIndex = 3
        '
        'frmActivation
        '
        Me.ClientSize = New System.Drawing.Size(380, 140)
        Me.Controls.Add(Me.lblOwner)
        Me.Controls.Add(Me.txtOwner)
        Me.Controls.Add(Me.lblTanto)
        Me.Controls.Add(Me.txtTanto)
        Me.Controls.Add(Me.lblTel)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Name = "frmActivation"
        Me.Text = "アクティベーション"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents lblOwner As System.Windows.Forms.Label
    Friend WithEvents txtOwner As System.Windows.Forms.TextBox
    Friend WithEvents lblTanto As System.Windows.Forms.Label
    Friend WithEvents txtTanto As System.Windows.Forms.TextBox
    Friend WithEvents lblTel As System.Windows.Forms.Label
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
End Class
