<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX104Nohinsaki
    Inherits CommonForm.CustomForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX104Nohinsaki))
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCopy = New CommonControl.ExCustomButton()
        Me.btnImgList80 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New CommonControl.ExCustomButton()
        Me.txt_NOHIN_BASYO_NAME = New CommonControl.ExText()
        Me.ExLabel11 = New CommonControl.ExLabel()
        Me.ExLabel3 = New CommonControl.ExLabel()
        Me.ExLabel1 = New CommonControl.ExLabel()
        Me.txt_NOHIN_BASYO_ADR = New CommonControl.ExText()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txt_NOHIN_BASYO_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_NOHIN_BASYO_ADR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(839, 82)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(129, 29)
        Me.lblMenuBarTitle1.Text = "印刷伝票"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(158, 29)
        Me.lblMenuBarTitle2.Text = "納品先編集"
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgList.Images.SetKeyName(1, "さがす.png")
        '
        'btnCopy
        '
        Me.btnCopy.AutoColor = True
        Me.btnCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopy.DefaultColor = System.Drawing.Color.Empty
        Me.btnCopy.FlatAppearance.BorderSize = 0
        Me.btnCopy.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.FocusColor = System.Drawing.Color.Empty
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCopy.ForeColor = System.Drawing.Color.White
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCopy.ImageKey = "保存.png"
        Me.btnCopy.ImageList = Me.btnImgList80
        Me.btnCopy.ImageOffKey = "保存.png"
        Me.btnCopy.ImageOnKey = "保存ON.png"
        Me.btnCopy.IsKey = False
        Me.btnCopy.IsKeyEnabled = False
        Me.btnCopy.Location = New System.Drawing.Point(237, 240)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(100, 80)
        Me.btnCopy.TabIndex = 188
        Me.btnCopy.TabStop = False
        Me.btnCopy.Text = "反映(F3)"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'btnImgList80
        '
        Me.btnImgList80.ImageStream = CType(resources.GetObject("btnImgList80.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList80.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList80.Images.SetKeyName(0, "戻る.png")
        Me.btnImgList80.Images.SetKeyName(1, "戻るON.png")
        Me.btnImgList80.Images.SetKeyName(2, "保存ON.png")
        Me.btnImgList80.Images.SetKeyName(3, "保存.png")
        Me.btnImgList80.Images.SetKeyName(4, "選択ON.png")
        Me.btnImgList80.Images.SetKeyName(5, "選択.png")
        Me.btnImgList80.Images.SetKeyName(6, "検索ON.png")
        Me.btnImgList80.Images.SetKeyName(7, "検索.png")
        Me.btnImgList80.Images.SetKeyName(8, "プレビューON.png")
        Me.btnImgList80.Images.SetKeyName(9, "プレビュー.png")
        Me.btnImgList80.Images.SetKeyName(10, "保存ON.png")
        Me.btnImgList80.Images.SetKeyName(11, "保存.png")
        Me.btnImgList80.Images.SetKeyName(12, "削除.png")
        Me.btnImgList80.Images.SetKeyName(13, "削除ON.png")
        Me.btnImgList80.Images.SetKeyName(14, "取消ON.png")
        Me.btnImgList80.Images.SetKeyName(15, "取消.png")
        '
        'btnClose
        '
        Me.btnClose.AutoColor = True
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.DefaultColor = System.Drawing.Color.Empty
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.FocusColor = System.Drawing.Color.Empty
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.ImageKey = "戻る.png"
        Me.btnClose.ImageList = Me.btnImgList80
        Me.btnClose.ImageOffKey = "戻る.png"
        Me.btnClose.ImageOnKey = "戻るON.png"
        Me.btnClose.IsKey = False
        Me.btnClose.IsKeyEnabled = False
        Me.btnClose.Location = New System.Drawing.Point(430, 240)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 80)
        Me.btnClose.TabIndex = 188
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "戻る(F9)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txt_NOHIN_BASYO_NAME
        '
        Me.txt_NOHIN_BASYO_NAME.AutoColor = True
        Me.txt_NOHIN_BASYO_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_NAME.DropDown.AllowDrop = False
        Me.txt_NOHIN_BASYO_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NOHIN_BASYO_NAME.HighlightText = True
        Me.txt_NOHIN_BASYO_NAME.IsKey = True
        Me.txt_NOHIN_BASYO_NAME.IsKeyEnabled = True
        Me.txt_NOHIN_BASYO_NAME.IsZeroSupplement = False
        Me.txt_NOHIN_BASYO_NAME.Location = New System.Drawing.Point(117, 149)
        Me.txt_NOHIN_BASYO_NAME.Multiline = True
        Me.txt_NOHIN_BASYO_NAME.Name = "txt_NOHIN_BASYO_NAME"
        Me.txt_NOHIN_BASYO_NAME.Size = New System.Drawing.Size(682, 24)
        Me.txt_NOHIN_BASYO_NAME.TabIndex = 0
        Me.txt_NOHIN_BASYO_NAME.Text = "12345678901234567890123456789012345678901234567890123456789012345678901234567890"
        '
        'ExLabel11
        '
        Me.ExLabel11.AutoColor = True
        Me.ExLabel11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel11.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel11.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel11.ForeColor = System.Drawing.Color.Black
        Me.ExLabel11.IsKey = False
        Me.ExLabel11.IsKeyEnabled = False
        Me.ExLabel11.Location = New System.Drawing.Point(12, 149)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(104, 24)
        Me.ExLabel11.TabIndex = 701
        Me.ExLabel11.Text = "納品場所"
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.AutoSize = True
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(12, 104)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(327, 15)
        Me.ExLabel3.TabIndex = 702
        Me.ExLabel3.Text = "納品先の名称及び住所を入力してください。"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExLabel1
        '
        Me.ExLabel1.AutoColor = True
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel1.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel1.ForeColor = System.Drawing.Color.Black
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(13, 183)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel1.TabIndex = 703
        Me.ExLabel1.Text = "納品住所"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_NOHIN_BASYO_ADR
        '
        Me.txt_NOHIN_BASYO_ADR.AutoColor = True
        Me.txt_NOHIN_BASYO_ADR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_ADR.DropDown.AllowDrop = False
        Me.txt_NOHIN_BASYO_ADR.FocusColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_ADR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NOHIN_BASYO_ADR.HighlightText = True
        Me.txt_NOHIN_BASYO_ADR.IsKey = True
        Me.txt_NOHIN_BASYO_ADR.IsKeyEnabled = True
        Me.txt_NOHIN_BASYO_ADR.IsZeroSupplement = False
        Me.txt_NOHIN_BASYO_ADR.Location = New System.Drawing.Point(117, 183)
        Me.txt_NOHIN_BASYO_ADR.Name = "txt_NOHIN_BASYO_ADR"
        Me.txt_NOHIN_BASYO_ADR.Size = New System.Drawing.Size(682, 22)
        Me.txt_NOHIN_BASYO_ADR.TabIndex = 1
        '
        'MMX104Nohinsaki
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(839, 357)
        Me.ControlBox = False
        Me.Controls.Add(Me.txt_NOHIN_BASYO_ADR)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.ExLabel3)
        Me.Controls.Add(Me.txt_NOHIN_BASYO_NAME)
        Me.Controls.Add(Me.ExLabel11)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCopy)
        Me.Name = "MMX104Nohinsaki"
        Me.ShowSplash = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "印刷伝票　納品先編集"
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.ExLabel11, 0)
        Me.Controls.SetChildIndex(Me.txt_NOHIN_BASYO_NAME, 0)
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.txt_NOHIN_BASYO_ADR, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txt_NOHIN_BASYO_NAME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_NOHIN_BASYO_ADR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents btnCopy As CommonControl.ExCustomButton
    Friend WithEvents btnClose As CommonControl.ExCustomButton
    Friend WithEvents btnImgList80 As System.Windows.Forms.ImageList
    Friend WithEvents txt_NOHIN_BASYO_NAME As CommonControl.ExText
    Friend WithEvents ExLabel11 As CommonControl.ExLabel
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents txt_NOHIN_BASYO_ADR As CommonControl.ExText

End Class
