<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX990_ITEM
    Inherits CommonForm.CustomForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX990_ITEM))
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnAdd = New CommonControl.ExCustomButton()
        Me.btnImgList80 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New CommonControl.ExCustomButton()
        Me.ExLabel3 = New CommonControl.ExLabel()
        Me.ExLabel4 = New CommonControl.ExLabel()
        Me.lbl_RPTNAME = New CommonControl.ExLabel()
        Me.ExLabel1 = New CommonControl.ExLabel()
        Me.ExLabel2 = New CommonControl.ExLabel()
        Me.lbl_PAPER = New CommonControl.ExLabel()
        Me.lbl_DRIVER = New CommonControl.ExLabel()
        Me.cmb_DRIVER = New CommonControl.ExComboBox()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(576, 43)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(152, 29)
        Me.lblMenuBarTitle1.Text = "プリンタ設定"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(0, 29)
        Me.lblMenuBarTitle2.Text = ""
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgList.Images.SetKeyName(1, "さがす.png")
        '
        'btnAdd
        '
        Me.btnAdd.AutoColor = True
        Me.btnAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnAdd.DefaultColor = System.Drawing.Color.Empty
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.FocusColor = System.Drawing.Color.Empty
        Me.btnAdd.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.ForeColor = System.Drawing.Color.White
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.ImageKey = "保存.png"
        Me.btnAdd.ImageList = Me.btnImgList80
        Me.btnAdd.ImageOffKey = "保存.png"
        Me.btnAdd.ImageOnKey = "保存ON.png"
        Me.btnAdd.IsKey = False
        Me.btnAdd.IsKeyEnabled = False
        Me.btnAdd.Location = New System.Drawing.Point(176, 214)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 80)
        Me.btnAdd.TabIndex = 188
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = "登録(F3)"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAdd.UseVisualStyleBackColor = True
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
        Me.btnClose.Location = New System.Drawing.Point(301, 214)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 80)
        Me.btnClose.TabIndex = 188
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "戻る(F9)"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(49, 67)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel3.TabIndex = 174
        Me.ExLabel3.Text = "帳票名"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel4
        '
        Me.ExLabel4.AutoColor = True
        Me.ExLabel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel4.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel4.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel4.IsKey = False
        Me.ExLabel4.IsKeyEnabled = False
        Me.ExLabel4.Location = New System.Drawing.Point(49, 91)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel4.TabIndex = 175
        Me.ExLabel4.Text = "デザイン用紙"
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_RPTNAME
        '
        Me.lbl_RPTNAME.AutoColor = False
        Me.lbl_RPTNAME.BackColor = System.Drawing.Color.Gray
        Me.lbl_RPTNAME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_RPTNAME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_RPTNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_RPTNAME.ForeColor = System.Drawing.Color.White
        Me.lbl_RPTNAME.IsKey = False
        Me.lbl_RPTNAME.IsKeyEnabled = False
        Me.lbl_RPTNAME.Location = New System.Drawing.Point(190, 67)
        Me.lbl_RPTNAME.Name = "lbl_RPTNAME"
        Me.lbl_RPTNAME.Size = New System.Drawing.Size(338, 23)
        Me.lbl_RPTNAME.TabIndex = 190
        Me.lbl_RPTNAME.Text = "XXXXXXXX"
        Me.lbl_RPTNAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExLabel1
        '
        Me.ExLabel1.AutoColor = True
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel1.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(49, 115)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel1.TabIndex = 175
        Me.ExLabel1.Text = "現在のプリンタ"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(49, 158)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel2.TabIndex = 175
        Me.ExLabel2.Text = "変更後のプリンタ"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_PAPER
        '
        Me.lbl_PAPER.AutoColor = False
        Me.lbl_PAPER.BackColor = System.Drawing.Color.Gray
        Me.lbl_PAPER.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_PAPER.FocusColor = System.Drawing.Color.Empty
        Me.lbl_PAPER.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_PAPER.ForeColor = System.Drawing.Color.White
        Me.lbl_PAPER.IsKey = False
        Me.lbl_PAPER.IsKeyEnabled = False
        Me.lbl_PAPER.Location = New System.Drawing.Point(190, 91)
        Me.lbl_PAPER.Name = "lbl_PAPER"
        Me.lbl_PAPER.Size = New System.Drawing.Size(338, 23)
        Me.lbl_PAPER.TabIndex = 190
        Me.lbl_PAPER.Text = "XXXXXXXX"
        Me.lbl_PAPER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_DRIVER
        '
        Me.lbl_DRIVER.AutoColor = False
        Me.lbl_DRIVER.BackColor = System.Drawing.Color.Gray
        Me.lbl_DRIVER.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_DRIVER.FocusColor = System.Drawing.Color.Empty
        Me.lbl_DRIVER.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_DRIVER.ForeColor = System.Drawing.Color.White
        Me.lbl_DRIVER.IsKey = False
        Me.lbl_DRIVER.IsKeyEnabled = False
        Me.lbl_DRIVER.Location = New System.Drawing.Point(190, 115)
        Me.lbl_DRIVER.Name = "lbl_DRIVER"
        Me.lbl_DRIVER.Size = New System.Drawing.Size(338, 23)
        Me.lbl_DRIVER.TabIndex = 190
        Me.lbl_DRIVER.Text = "XXXXXXXX"
        Me.lbl_DRIVER.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_DRIVER
        '
        Me.cmb_DRIVER.AutoColor = True
        Me.cmb_DRIVER.DefaultColor = System.Drawing.Color.Empty
        Me.cmb_DRIVER.DisabledBackColor = System.Drawing.Color.Empty
        Me.cmb_DRIVER.DisabledForeColor = System.Drawing.Color.Empty
        Me.cmb_DRIVER.FocusColor = System.Drawing.Color.Empty
        Me.cmb_DRIVER.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb_DRIVER.FormattingEnabled = True
        Me.cmb_DRIVER.IsKey = False
        Me.cmb_DRIVER.IsKeyEnabled = False
        Me.cmb_DRIVER.Location = New System.Drawing.Point(190, 158)
        Me.cmb_DRIVER.Name = "cmb_DRIVER"
        Me.cmb_DRIVER.Size = New System.Drawing.Size(338, 23)
        Me.cmb_DRIVER.TabIndex = 191
        '
        'MTHB907_ITEM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 317)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmb_DRIVER)
        Me.Controls.Add(Me.lbl_RPTNAME)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lbl_PAPER)
        Me.Controls.Add(Me.lbl_DRIVER)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.ExLabel2)
        Me.Controls.Add(Me.ExLabel4)
        Me.Controls.Add(Me.ExLabel3)
        Me.Name = "MTHB907_ITEM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "プリンタ設定"
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.ExLabel4, 0)
        Me.Controls.SetChildIndex(Me.ExLabel2, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.lbl_DRIVER, 0)
        Me.Controls.SetChildIndex(Me.lbl_PAPER, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lbl_RPTNAME, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.cmb_DRIVER, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents btnAdd As CommonControl.ExCustomButton
    Friend WithEvents btnClose As CommonControl.ExCustomButton
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents ExLabel4 As CommonControl.ExLabel
    Friend WithEvents lbl_RPTNAME As CommonControl.ExLabel
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents btnImgList80 As System.Windows.Forms.ImageList
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents lbl_PAPER As CommonControl.ExLabel
    Friend WithEvents lbl_DRIVER As CommonControl.ExLabel
    Friend WithEvents cmb_DRIVER As CommonControl.ExComboBox
End Class
