<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterFormWide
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MasterFormWide))
        Me.FuncClose = New CommonControl.ExCustomButton()
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FuncCancel = New CommonControl.ExCustomButton()
        Me.FuncPrint = New CommonControl.ExCustomButton()
        Me.FuncDelete = New CommonControl.ExCustomButton()
        Me.btnSmallImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.FuncSave = New CommonControl.ExCustomButton()
        Me.FuncNext = New CommonControl.ExCustomButton()
        Me.FuncBack = New CommonControl.ExCustomButton()
        Me.FuncView = New CommonControl.ExCustomButton()
        Me.picWideLeft = New System.Windows.Forms.PictureBox()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.picWideLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(920, 0)
        Me.Panel2.Size = New System.Drawing.Size(127, 706)
        Me.Panel2.Visible = False
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Location = New System.Drawing.Point(6, 6)
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Location = New System.Drawing.Point(6, 39)
        '
        'FuncClose
        '
        Me.FuncClose.AutoColor = True
        Me.FuncClose.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.FuncClose.CausesValidation = False
        Me.FuncClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncClose.DefaultColor = System.Drawing.Color.Empty
        Me.FuncClose.FlatAppearance.BorderSize = 0
        Me.FuncClose.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncClose.FocusColor = System.Drawing.Color.Empty
        Me.FuncClose.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.FuncClose.ForeColor = System.Drawing.Color.White
        Me.FuncClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncClose.ImageKey = "終了.png"
        Me.FuncClose.ImageList = Me.btnImgList
        Me.FuncClose.ImageOffKey = "終了.png"
        Me.FuncClose.ImageOnKey = "終了ON.png"
        Me.FuncClose.IsKey = False
        Me.FuncClose.IsKeyEnabled = False
        Me.FuncClose.Location = New System.Drawing.Point(10, 621)
        Me.FuncClose.Name = "FuncClose"
        Me.FuncClose.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncClose.Size = New System.Drawing.Size(80, 83)
        Me.FuncClose.TabIndex = 7
        Me.FuncClose.TabStop = False
        Me.FuncClose.Text = "終了(F9)"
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
        Me.btnImgList.Images.SetKeyName(3, "前頁.png")
        Me.btnImgList.Images.SetKeyName(4, "前頁ON.png")
        Me.btnImgList.Images.SetKeyName(5, "表示.png")
        Me.btnImgList.Images.SetKeyName(6, "表示ON.png")
        Me.btnImgList.Images.SetKeyName(7, "保存.png")
        Me.btnImgList.Images.SetKeyName(8, "保存ON.png")
        Me.btnImgList.Images.SetKeyName(9, "印刷.png")
        Me.btnImgList.Images.SetKeyName(10, "印刷ON.png")
        Me.btnImgList.Images.SetKeyName(11, "削除.png")
        Me.btnImgList.Images.SetKeyName(12, "削除ON.png")
        Me.btnImgList.Images.SetKeyName(13, "次頁.png")
        Me.btnImgList.Images.SetKeyName(14, "次頁ON.png")
        Me.btnImgList.Images.SetKeyName(15, "取消.png")
        '
        'FuncCancel
        '
        Me.FuncCancel.AutoColor = True
        Me.FuncCancel.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.FuncCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncCancel.DefaultColor = System.Drawing.Color.Empty
        Me.FuncCancel.FlatAppearance.BorderSize = 0
        Me.FuncCancel.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncCancel.FocusColor = System.Drawing.Color.Empty
        Me.FuncCancel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.FuncCancel.ForeColor = System.Drawing.Color.White
        Me.FuncCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncCancel.ImageKey = "取消.png"
        Me.FuncCancel.ImageList = Me.btnImgList
        Me.FuncCancel.ImageOffKey = "取消.png"
        Me.FuncCancel.ImageOnKey = "取消ON.png"
        Me.FuncCancel.IsKey = False
        Me.FuncCancel.IsKeyEnabled = False
        Me.FuncCancel.Location = New System.Drawing.Point(10, 533)
        Me.FuncCancel.Name = "FuncCancel"
        Me.FuncCancel.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncCancel.Size = New System.Drawing.Size(80, 83)
        Me.FuncCancel.TabIndex = 6
        Me.FuncCancel.TabStop = False
        Me.FuncCancel.Text = "取消(F8)"
        Me.FuncCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncCancel.UseVisualStyleBackColor = False
        '
        'FuncPrint
        '
        Me.FuncPrint.AutoColor = True
        Me.FuncPrint.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.FuncPrint.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncPrint.DefaultColor = System.Drawing.Color.Empty
        Me.FuncPrint.FlatAppearance.BorderSize = 0
        Me.FuncPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.FuncPrint.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncPrint.FocusColor = System.Drawing.Color.Empty
        Me.FuncPrint.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.FuncPrint.ForeColor = System.Drawing.Color.White
        Me.FuncPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncPrint.ImageKey = "印刷.png"
        Me.FuncPrint.ImageList = Me.btnImgList
        Me.FuncPrint.ImageOffKey = "印刷.png"
        Me.FuncPrint.ImageOnKey = "印刷ON.png"
        Me.FuncPrint.IsKey = False
        Me.FuncPrint.IsKeyEnabled = False
        Me.FuncPrint.Location = New System.Drawing.Point(10, 444)
        Me.FuncPrint.Name = "FuncPrint"
        Me.FuncPrint.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncPrint.Size = New System.Drawing.Size(80, 83)
        Me.FuncPrint.TabIndex = 5
        Me.FuncPrint.TabStop = False
        Me.FuncPrint.Text = "印刷(F7)"
        Me.FuncPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncPrint.UseVisualStyleBackColor = False
        '
        'FuncDelete
        '
        Me.FuncDelete.AutoColor = True
        Me.FuncDelete.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.FuncDelete.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncDelete.DefaultColor = System.Drawing.Color.Empty
        Me.FuncDelete.FlatAppearance.BorderSize = 0
        Me.FuncDelete.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncDelete.FocusColor = System.Drawing.Color.Empty
        Me.FuncDelete.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncDelete.ForeColor = System.Drawing.Color.White
        Me.FuncDelete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncDelete.ImageKey = "削除s.png"
        Me.FuncDelete.ImageList = Me.btnSmallImgList
        Me.FuncDelete.ImageOffKey = "削除s.png"
        Me.FuncDelete.ImageOnKey = "削除sON.png"
        Me.FuncDelete.IsKey = False
        Me.FuncDelete.IsKeyEnabled = False
        Me.FuncDelete.Location = New System.Drawing.Point(13, 286)
        Me.FuncDelete.Name = "FuncDelete"
        Me.FuncDelete.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncDelete.Size = New System.Drawing.Size(61, 64)
        Me.FuncDelete.TabIndex = 4
        Me.FuncDelete.TabStop = False
        Me.FuncDelete.Text = "削除(F4)"
        Me.FuncDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncDelete.UseVisualStyleBackColor = False
        '
        'btnSmallImgList
        '
        Me.btnSmallImgList.ImageStream = CType(resources.GetObject("btnSmallImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnSmallImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnSmallImgList.Images.SetKeyName(0, "削除sON.png")
        Me.btnSmallImgList.Images.SetKeyName(1, "削除s.png")
        '
        'FuncSave
        '
        Me.FuncSave.AutoColor = True
        Me.FuncSave.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.FuncSave.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncSave.DefaultColor = System.Drawing.Color.Empty
        Me.FuncSave.FlatAppearance.BorderSize = 0
        Me.FuncSave.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncSave.FocusColor = System.Drawing.Color.Empty
        Me.FuncSave.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.FuncSave.ForeColor = System.Drawing.Color.White
        Me.FuncSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncSave.ImageKey = "保存.png"
        Me.FuncSave.ImageList = Me.btnImgList
        Me.FuncSave.ImageOffKey = "保存.png"
        Me.FuncSave.ImageOnKey = "保存ON.png"
        Me.FuncSave.IsKey = False
        Me.FuncSave.IsKeyEnabled = False
        Me.FuncSave.Location = New System.Drawing.Point(10, 195)
        Me.FuncSave.Name = "FuncSave"
        Me.FuncSave.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncSave.Size = New System.Drawing.Size(80, 83)
        Me.FuncSave.TabIndex = 3
        Me.FuncSave.TabStop = False
        Me.FuncSave.Text = "登録(F3)"
        Me.FuncSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncSave.UseVisualStyleBackColor = False
        '
        'FuncNext
        '
        Me.FuncNext.AutoColor = True
        Me.FuncNext.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.FuncNext.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncNext.DefaultColor = System.Drawing.Color.Empty
        Me.FuncNext.FlatAppearance.BorderSize = 0
        Me.FuncNext.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncNext.FocusColor = System.Drawing.Color.Empty
        Me.FuncNext.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.FuncNext.ForeColor = System.Drawing.Color.White
        Me.FuncNext.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncNext.ImageKey = "次頁.png"
        Me.FuncNext.ImageList = Me.btnImgList
        Me.FuncNext.ImageOffKey = "次頁.png"
        Me.FuncNext.ImageOnKey = "次頁ON.png"
        Me.FuncNext.IsKey = False
        Me.FuncNext.IsKeyEnabled = False
        Me.FuncNext.Location = New System.Drawing.Point(10, 106)
        Me.FuncNext.Name = "FuncNext"
        Me.FuncNext.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncNext.Size = New System.Drawing.Size(80, 83)
        Me.FuncNext.TabIndex = 2
        Me.FuncNext.TabStop = False
        Me.FuncNext.Text = "次頁(F2)"
        Me.FuncNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncNext.UseVisualStyleBackColor = False
        '
        'FuncBack
        '
        Me.FuncBack.AutoColor = True
        Me.FuncBack.BackColor = System.Drawing.Color.AliceBlue
        Me.FuncBack.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncBack.DefaultColor = System.Drawing.Color.Empty
        Me.FuncBack.FlatAppearance.BorderSize = 0
        Me.FuncBack.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.FuncBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncBack.FocusColor = System.Drawing.Color.Empty
        Me.FuncBack.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FuncBack.ForeColor = System.Drawing.Color.White
        Me.FuncBack.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncBack.ImageKey = "前頁.png"
        Me.FuncBack.ImageList = Me.btnImgList
        Me.FuncBack.ImageOffKey = "前頁.png"
        Me.FuncBack.ImageOnKey = "前頁ON.png"
        Me.FuncBack.IsKey = False
        Me.FuncBack.IsKeyEnabled = False
        Me.FuncBack.Location = New System.Drawing.Point(10, 25)
        Me.FuncBack.Name = "FuncBack"
        Me.FuncBack.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncBack.Size = New System.Drawing.Size(80, 83)
        Me.FuncBack.TabIndex = 1
        Me.FuncBack.TabStop = False
        Me.FuncBack.Text = "前頁(F1)"
        Me.FuncBack.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncBack.UseVisualStyleBackColor = False
        '
        'FuncView
        '
        Me.FuncView.AutoColor = True
        Me.FuncView.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.FuncView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FuncView.DefaultColor = System.Drawing.Color.Empty
        Me.FuncView.FlatAppearance.BorderSize = 0
        Me.FuncView.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.FuncView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FuncView.FocusColor = System.Drawing.Color.Empty
        Me.FuncView.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.FuncView.ForeColor = System.Drawing.Color.White
        Me.FuncView.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.FuncView.ImageKey = "表示.png"
        Me.FuncView.ImageList = Me.btnImgList
        Me.FuncView.ImageOffKey = "表示.png"
        Me.FuncView.ImageOnKey = "表示ON.png"
        Me.FuncView.IsKey = False
        Me.FuncView.IsKeyEnabled = False
        Me.FuncView.Location = New System.Drawing.Point(10, 358)
        Me.FuncView.Name = "FuncView"
        Me.FuncView.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.FuncView.Size = New System.Drawing.Size(80, 83)
        Me.FuncView.TabIndex = 8
        Me.FuncView.TabStop = False
        Me.FuncView.Text = "表示(F5)"
        Me.FuncView.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.FuncView.UseVisualStyleBackColor = False
        '
        'picWideLeft
        '
        Me.picWideLeft.BackColor = System.Drawing.Color.AliceBlue
        Me.picWideLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.picWideLeft.Location = New System.Drawing.Point(0, 0)
        Me.picWideLeft.Name = "picWideLeft"
        Me.picWideLeft.Size = New System.Drawing.Size(105, 706)
        Me.picWideLeft.TabIndex = 694
        Me.picWideLeft.TabStop = False
        '
        'MasterFormWide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1047, 706)
        Me.Controls.Add(Me.FuncView)
        Me.Controls.Add(Me.FuncClose)
        Me.Controls.Add(Me.FuncCancel)
        Me.Controls.Add(Me.FuncPrint)
        Me.Controls.Add(Me.FuncDelete)
        Me.Controls.Add(Me.FuncBack)
        Me.Controls.Add(Me.FuncNext)
        Me.Controls.Add(Me.FuncSave)
        Me.Controls.Add(Me.picWideLeft)
        Me.Name = "MasterFormWide"
        Me.ShowSplash = False
        Me.Controls.SetChildIndex(Me.picWideLeft, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.FuncSave, 0)
        Me.Controls.SetChildIndex(Me.FuncNext, 0)
        Me.Controls.SetChildIndex(Me.FuncBack, 0)
        Me.Controls.SetChildIndex(Me.FuncDelete, 0)
        Me.Controls.SetChildIndex(Me.FuncPrint, 0)
        Me.Controls.SetChildIndex(Me.FuncCancel, 0)
        Me.Controls.SetChildIndex(Me.FuncClose, 0)
        Me.Controls.SetChildIndex(Me.FuncView, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picWideLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FuncDelete As CommonControl.ExCustomButton
    Friend WithEvents FuncSave As CommonControl.ExCustomButton
    Friend WithEvents FuncNext As CommonControl.ExCustomButton
    Friend WithEvents FuncBack As CommonControl.ExCustomButton
    Friend WithEvents FuncClose As CommonControl.ExCustomButton
    Friend WithEvents FuncCancel As CommonControl.ExCustomButton
    Friend WithEvents FuncPrint As CommonControl.ExCustomButton
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents FuncView As CommonControl.ExCustomButton
    Friend WithEvents btnSmallImgList As System.Windows.Forms.ImageList
    Friend WithEvents picWideLeft As System.Windows.Forms.PictureBox
End Class
