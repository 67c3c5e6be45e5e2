<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintForm
    Inherits CommonForm.BaseForm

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintForm))
        Me.FuncClose = New CommonControl.ExCustomButton
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FuncCancel = New CommonControl.ExCustomButton
        Me.FuncPrint = New CommonControl.ExCustomButton
        Me.FuncPreview = New CommonControl.ExCustomButton
        Me.gbx_PgsBar = New CommonControl.ExGroupBox
        Me.btn_Cansel = New CommonControl.ExCustomButton
        Me.prb_PgsBar = New System.Windows.Forms.ProgressBar
        Me.lbl_PrintMsg = New System.Windows.Forms.Label
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gbx_PgsBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Controls.Add(Me.FuncClose)
        Me.Panel2.Controls.Add(Me.FuncCancel)
        Me.Panel2.Controls.Add(Me.FuncPrint)
        Me.Panel2.Controls.Add(Me.FuncPreview)
        Me.Panel2.Size = New System.Drawing.Size(892, 83)
        Me.Panel2.Controls.SetChildIndex(Me.lblMenuBarTitle2, 0)
        Me.Panel2.Controls.SetChildIndex(Me.lblMenuBarTitle1, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncPreview, 0)
        Me.Panel2.Controls.SetChildIndex(Me.FuncPrint, 0)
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
        Me.FuncClose.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncClose.ForeColor = System.Drawing.Color.White
        Me.FuncClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncClose.ImageKey = "終了.png"
        Me.FuncClose.ImageList = Me.btnImgList
        Me.FuncClose.ImageOffKey = "終了.png"
        Me.FuncClose.ImageOnKey = "終了ON.png"
        Me.FuncClose.IsKey = False
        Me.FuncClose.IsKeyEnabled = False
        Me.FuncClose.Location = New System.Drawing.Point(792, -3)
        Me.FuncClose.Name = "FuncClose"
        Me.FuncClose.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.FuncClose.Size = New System.Drawing.Size(80, 82)
        Me.FuncClose.TabIndex = 11
        Me.FuncClose.TabStop = False
        Me.FuncClose.Text = "終了(F9)"
        Me.FuncClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncClose.UseVisualStyleBackColor = False
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "終了ON.png")
        Me.btnImgList.Images.SetKeyName(1, "プレビュー.png")
        Me.btnImgList.Images.SetKeyName(2, "プレビューON.png")
        Me.btnImgList.Images.SetKeyName(3, "印刷.png")
        Me.btnImgList.Images.SetKeyName(4, "印刷ON.png")
        Me.btnImgList.Images.SetKeyName(5, "取消.png")
        Me.btnImgList.Images.SetKeyName(6, "取消ON.png")
        Me.btnImgList.Images.SetKeyName(7, "終了.png")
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
        Me.FuncCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncCancel.ForeColor = System.Drawing.Color.White
        Me.FuncCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncCancel.ImageKey = "取消.png"
        Me.FuncCancel.ImageList = Me.btnImgList
        Me.FuncCancel.ImageOffKey = "取消.png"
        Me.FuncCancel.ImageOnKey = "取消ON.png"
        Me.FuncCancel.IsKey = False
        Me.FuncCancel.IsKeyEnabled = False
        Me.FuncCancel.Location = New System.Drawing.Point(693, -3)
        Me.FuncCancel.Name = "FuncCancel"
        Me.FuncCancel.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.FuncCancel.Size = New System.Drawing.Size(80, 82)
        Me.FuncCancel.TabIndex = 10
        Me.FuncCancel.TabStop = False
        Me.FuncCancel.Text = "取消(F8)"
        Me.FuncCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncCancel.UseVisualStyleBackColor = False
        '
        'FuncPrint
        '
        Me.FuncPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FuncPrint.AutoColor = True
        Me.FuncPrint.BackColor = System.Drawing.Color.Transparent
        Me.FuncPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncPrint.DefaultColor = System.Drawing.Color.Empty
        Me.FuncPrint.FlatAppearance.BorderSize = 0
        Me.FuncPrint.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncPrint.FocusColor = System.Drawing.Color.Empty
        Me.FuncPrint.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncPrint.ForeColor = System.Drawing.Color.White
        Me.FuncPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncPrint.ImageKey = "印刷.png"
        Me.FuncPrint.ImageList = Me.btnImgList
        Me.FuncPrint.ImageOffKey = "印刷.png"
        Me.FuncPrint.ImageOnKey = "印刷ON.png"
        Me.FuncPrint.IsKey = False
        Me.FuncPrint.IsKeyEnabled = False
        Me.FuncPrint.Location = New System.Drawing.Point(594, -3)
        Me.FuncPrint.Name = "FuncPrint"
        Me.FuncPrint.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.FuncPrint.Size = New System.Drawing.Size(80, 82)
        Me.FuncPrint.TabIndex = 9
        Me.FuncPrint.TabStop = False
        Me.FuncPrint.Text = "印刷(F7)"
        Me.FuncPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncPrint.UseVisualStyleBackColor = False
        '
        'FuncPreview
        '
        Me.FuncPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FuncPreview.AutoColor = True
        Me.FuncPreview.BackColor = System.Drawing.Color.Transparent
        Me.FuncPreview.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncPreview.DefaultColor = System.Drawing.Color.Empty
        Me.FuncPreview.FlatAppearance.BorderSize = 0
        Me.FuncPreview.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncPreview.FocusColor = System.Drawing.Color.Empty
        Me.FuncPreview.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncPreview.ForeColor = System.Drawing.Color.White
        Me.FuncPreview.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncPreview.ImageKey = "プレビュー.png"
        Me.FuncPreview.ImageList = Me.btnImgList
        Me.FuncPreview.ImageOffKey = "プレビュー.png"
        Me.FuncPreview.ImageOnKey = "プレビューON.png"
        Me.FuncPreview.IsKey = False
        Me.FuncPreview.IsKeyEnabled = False
        Me.FuncPreview.Location = New System.Drawing.Point(495, -3)
        Me.FuncPreview.Name = "FuncPreview"
        Me.FuncPreview.Padding = New System.Windows.Forms.Padding(0, 0, 0, 4)
        Me.FuncPreview.Size = New System.Drawing.Size(80, 82)
        Me.FuncPreview.TabIndex = 8
        Me.FuncPreview.TabStop = False
        Me.FuncPreview.Text = "画面(F6)"
        Me.FuncPreview.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncPreview.UseVisualStyleBackColor = False
        '
        'gbx_PgsBar
        '
        Me.gbx_PgsBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_PgsBar.Controls.Add(Me.btn_Cansel)
        Me.gbx_PgsBar.Controls.Add(Me.prb_PgsBar)
        Me.gbx_PgsBar.Controls.Add(Me.lbl_PrintMsg)
        Me.gbx_PgsBar.Location = New System.Drawing.Point(12, 380)
        Me.gbx_PgsBar.Name = "gbx_PgsBar"
        Me.gbx_PgsBar.Size = New System.Drawing.Size(868, 74)
        Me.gbx_PgsBar.TabIndex = 365
        Me.gbx_PgsBar.TabStop = False
        Me.gbx_PgsBar.Visible = False
        '
        'btn_Cansel
        '
        Me.btn_Cansel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cansel.AutoColor = True
        Me.btn_Cansel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Cansel.DefaultColor = System.Drawing.Color.Empty
        Me.btn_Cansel.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_Cansel.FocusColor = System.Drawing.Color.Empty
        Me.btn_Cansel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cansel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cansel.ImageOffKey = ""
        Me.btn_Cansel.ImageOnKey = ""
        Me.btn_Cansel.IsKey = False
        Me.btn_Cansel.IsKeyEnabled = False
        Me.btn_Cansel.Location = New System.Drawing.Point(791, 13)
        Me.btn_Cansel.Name = "btn_Cansel"
        Me.btn_Cansel.Size = New System.Drawing.Size(60, 26)
        Me.btn_Cansel.TabIndex = 365
        Me.btn_Cansel.TabStop = False
        Me.btn_Cansel.Text = "中止"
        Me.btn_Cansel.UseVisualStyleBackColor = True
        '
        'prb_PgsBar
        '
        Me.prb_PgsBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prb_PgsBar.Location = New System.Drawing.Point(11, 43)
        Me.prb_PgsBar.Maximum = 500
        Me.prb_PgsBar.Name = "prb_PgsBar"
        Me.prb_PgsBar.Size = New System.Drawing.Size(840, 23)
        Me.prb_PgsBar.TabIndex = 1
        '
        'lbl_PrintMsg
        '
        Me.lbl_PrintMsg.Location = New System.Drawing.Point(9, 15)
        Me.lbl_PrintMsg.Name = "lbl_PrintMsg"
        Me.lbl_PrintMsg.Size = New System.Drawing.Size(215, 23)
        Me.lbl_PrintMsg.TabIndex = 0
        Me.lbl_PrintMsg.Text = "印刷中です．．．"
        Me.lbl_PrintMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(892, 466)
        Me.Controls.Add(Me.gbx_PgsBar)
        Me.Name = "PrintForm"
        Me.ShowSplash = False
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.gbx_PgsBar, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gbx_PgsBar.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub



    Protected WithEvents gbx_PgsBar As CommonControl.ExGroupBox
    Protected WithEvents btn_Cansel As CommonControl.ExCustomButton
    Protected WithEvents prb_PgsBar As System.Windows.Forms.ProgressBar
    Protected WithEvents lbl_PrintMsg As System.Windows.Forms.Label
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents FuncClose As CommonControl.ExCustomButton
    Friend WithEvents FuncCancel As CommonControl.ExCustomButton
    Friend WithEvents FuncPrint As CommonControl.ExCustomButton
    Friend WithEvents FuncPreview As CommonControl.ExCustomButton
End Class
