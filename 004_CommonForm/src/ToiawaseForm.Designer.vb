<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToiawaseForm
    Inherits BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ToiawaseForm))
        Me.FuncClose = New CommonControl.ExCustomButton()
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FuncCancel = New CommonControl.ExCustomButton()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.FuncClose)
        Me.Panel2.Controls.Add(Me.FuncCancel)
        Me.Panel2.Size = New System.Drawing.Size(792, 83)
        Me.Panel2.Controls.SetChildIndex(Me.lblMenuBarTitle2, 0)
        Me.Panel2.Controls.SetChildIndex(Me.lblMenuBarTitle1, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncCancel, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncClose, 0)
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(71, 29)
        Me.lblMenuBarTitle2.Text = "印刷"
        '
        'FuncClose
        '
        Me.FuncClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FuncClose.AutoColor = True
        Me.FuncClose.BackColor = System.Drawing.Color.Transparent
        Me.FuncClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncClose.DefaultColor = System.Drawing.Color.Empty
        Me.FuncClose.FlatAppearance.BorderSize = 0
        Me.FuncClose.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncClose.FocusColor = System.Drawing.Color.Empty
        Me.FuncClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncClose.ImageKey = "終了.png"
        Me.FuncClose.ImageList = Me.btnImgList
        Me.FuncClose.ImageOffKey = "終了.png"
        Me.FuncClose.ImageOnKey = "終了ON.png"
        Me.FuncClose.IsKey = False
        Me.FuncClose.IsKeyEnabled = False
        Me.FuncClose.Location = New System.Drawing.Point(692, -2)
        Me.FuncClose.Name = "FuncClose"
        Me.FuncClose.Size = New System.Drawing.Size(88, 83)
        Me.FuncClose.TabIndex = 11
        Me.FuncClose.TabStop = False
        Me.FuncClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncClose.UseVisualStyleBackColor = False
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "取消ON.png")
        Me.btnImgList.Images.SetKeyName(1, "終了.png")
        Me.btnImgList.Images.SetKeyName(2, "終了ON.png")
        Me.btnImgList.Images.SetKeyName(3, "取消.png")
        '
        'FuncCancel
        '
        Me.FuncCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FuncCancel.AutoColor = True
        Me.FuncCancel.BackColor = System.Drawing.Color.Transparent
        Me.FuncCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncCancel.DefaultColor = System.Drawing.Color.Empty
        Me.FuncCancel.FlatAppearance.BorderSize = 0
        Me.FuncCancel.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncCancel.FocusColor = System.Drawing.Color.Empty
        Me.FuncCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncCancel.ImageKey = "取消.png"
        Me.FuncCancel.ImageList = Me.btnImgList
        Me.FuncCancel.ImageOffKey = "取消.png"
        Me.FuncCancel.ImageOnKey = "取消ON.png"
        Me.FuncCancel.IsKey = False
        Me.FuncCancel.IsKeyEnabled = False
        Me.FuncCancel.Location = New System.Drawing.Point(593, -2)
        Me.FuncCancel.Name = "FuncCancel"
        Me.FuncCancel.Size = New System.Drawing.Size(88, 82)
        Me.FuncCancel.TabIndex = 10
        Me.FuncCancel.TabStop = False
        Me.FuncCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncCancel.UseVisualStyleBackColor = False
        '
        'ToiawaseForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(792, 466)
        Me.Name = "ToiawaseForm"
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FuncClose As CommonControl.ExCustomButton
    Friend WithEvents FuncCancel As CommonControl.ExCustomButton
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
End Class
