<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ViewerDialog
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.viewer = New AdvanceSoftware.VBReport7.ViewerControl
        Me.buttonClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'viewer
        '
        Me.viewer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.viewer.Location = New System.Drawing.Point(1, 0)
        Me.viewer.MinimumSize = New System.Drawing.Size(200, 100)
        Me.viewer.Name = "viewer"
        Me.viewer.ReleaseExcelTask = AdvanceSoftware.VBReport7.ReleaseExcelTask.Release
        Me.viewer.Size = New System.Drawing.Size(975, 575)
        Me.viewer.TabIndex = 0
        '
        'buttonClose
        '
        Me.buttonClose.Location = New System.Drawing.Point(603, 0)
        Me.buttonClose.Name = "buttonClose"
        Me.buttonClose.Size = New System.Drawing.Size(100, 30)
        Me.buttonClose.TabIndex = 1
        Me.buttonClose.Text = "閉じる"
        Me.buttonClose.UseVisualStyleBackColor = True
        '
        'ViewerDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(977, 575)
        Me.Controls.Add(Me.buttonClose)
        Me.Controls.Add(Me.viewer)
        Me.Name = "ViewerDialog"
        Me.Text = "帳票プレビュー"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents viewer As AdvanceSoftware.VBReport7.ViewerControl
    Private WithEvents buttonClose As System.Windows.Forms.Button
End Class
