<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.PictureBox()
        Me.lblMenuBarTitle2 = New System.Windows.Forms.Label()
        Me.lblMenuBarTitle1 = New System.Windows.Forms.Label()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel2.Controls.Add(Me.lblMenuBarTitle2)
        Me.Panel2.Controls.Add(Me.lblMenuBarTitle1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1016, 82)
        Me.Panel2.TabIndex = 1
        Me.Panel2.TabStop = False
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.AutoSize = True
        Me.lblMenuBarTitle2.BackColor = System.Drawing.Color.Transparent
        Me.lblMenuBarTitle2.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenuBarTitle2.ForeColor = System.Drawing.Color.Black
        Me.lblMenuBarTitle2.Location = New System.Drawing.Point(26, 39)
        Me.lblMenuBarTitle2.Name = "lblMenuBarTitle2"
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(119, 29)
        Me.lblMenuBarTitle2.TabIndex = 1
        Me.lblMenuBarTitle2.Text = "タイトル２"
        Me.lblMenuBarTitle2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.AutoSize = True
        Me.lblMenuBarTitle1.BackColor = System.Drawing.Color.Transparent
        Me.lblMenuBarTitle1.Font = New System.Drawing.Font("MS UI Gothic", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenuBarTitle1.ForeColor = System.Drawing.Color.Black
        Me.lblMenuBarTitle1.Location = New System.Drawing.Point(26, 6)
        Me.lblMenuBarTitle1.Name = "lblMenuBarTitle1"
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(119, 29)
        Me.lblMenuBarTitle1.TabIndex = 0
        Me.lblMenuBarTitle1.Text = "タイトル１"
        Me.lblMenuBarTitle1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BaseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.Panel2)
        Me.KeyPreview = True
        Me.Name = "BaseForm"
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Panel2 As System.Windows.Forms.PictureBox
    Public WithEvents lblMenuBarTitle1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
    Public WithEvents lblMenuBarTitle2 As System.Windows.Forms.Label

End Class
