<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMainMenu
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.exitImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.btn_Close = New CommonControl.ExCustomButton()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.statusStrip = New System.Windows.Forms.StatusStrip()
        Me.grpInfo = New CommonControl.ExGroupBox()
        Me.txt_Info = New CommonControl.ExText()
        Me.mainMenuImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.subMenuImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlHdr = New System.Windows.Forms.Panel()
        Me.pnlLogo = New System.Windows.Forms.Panel()
        Me.lblMyInfo = New CommonControl.ExLabel()
        Me.lblMyUpdateTime = New CommonControl.ExLabel()
        Me.lblMyDb = New CommonControl.ExLabel()
        Me.lblUser = New CommonControl.ExLabel()
        Me.lblCompany = New CommonControl.ExLabel()
        Me.lblPcName = New CommonControl.ExLabel()
        Me.pnlMenu.SuspendLayout()
        Me.pnlMain.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpInfo.SuspendLayout()
        CType(Me.txt_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHdr.SuspendLayout()
        Me.SuspendLayout()
        '
        'exitImgList
        '
        Me.exitImgList.ImageStream = CType(resources.GetObject("exitImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.exitImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.exitImgList.Images.SetKeyName(0, "system_exit_off.png")
        Me.exitImgList.Images.SetKeyName(1, "system_exit_on.png")
        '
        'pnlMenu
        '
        Me.pnlMenu.BackColor = System.Drawing.Color.Black
        Me.pnlMenu.Controls.Add(Me.btn_Close)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(195, 706)
        Me.pnlMenu.TabIndex = 195
        '
        'btn_Close
        '
        Me.btn_Close.AutoColor = True
        Me.btn_Close.BackColor = System.Drawing.Color.Transparent
        Me.btn_Close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Close.DefaultColor = System.Drawing.Color.Empty
        Me.btn_Close.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Close.FocusColor = System.Drawing.Color.Empty
        Me.btn_Close.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Close.ImageKey = "system_exit_off.png"
        Me.btn_Close.ImageList = Me.exitImgList
        Me.btn_Close.ImageOffKey = "system_exit_off.png"
        Me.btn_Close.ImageOnKey = "system_exit_on.png"
        Me.btn_Close.IsKey = False
        Me.btn_Close.IsKeyEnabled = True
        Me.btn_Close.Location = New System.Drawing.Point(13, 11)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(160, 44)
        Me.btn_Close.TabIndex = 157
        Me.btn_Close.TabStop = False
        Me.btn_Close.UseVisualStyleBackColor = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.PictureBox1)
        Me.pnlMain.Controls.Add(Me.statusStrip)
        Me.pnlMain.Controls.Add(Me.grpInfo)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(195, 68)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Padding = New System.Windows.Forms.Padding(0, 100, 0, 0)
        Me.pnlMain.Size = New System.Drawing.Size(1012, 638)
        Me.pnlMain.TabIndex = 196
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("HGSｺﾞｼｯｸE", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(392, 287)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 27)
        Me.Label1.TabIndex = 166
        Me.Label1.Text = "見積管理システム"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(288, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(410, 278)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 165
        Me.PictureBox1.TabStop = False
        '
        'statusStrip
        '
        Me.statusStrip.Location = New System.Drawing.Point(0, 616)
        Me.statusStrip.Name = "statusStrip"
        Me.statusStrip.Size = New System.Drawing.Size(1012, 22)
        Me.statusStrip.TabIndex = 163
        Me.statusStrip.Text = "StatusStrip1"
        '
        'grpInfo
        '
        Me.grpInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpInfo.Controls.Add(Me.txt_Info)
        Me.grpInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpInfo.Location = New System.Drawing.Point(23, 456)
        Me.grpInfo.Name = "grpInfo"
        Me.grpInfo.Size = New System.Drawing.Size(963, 135)
        Me.grpInfo.TabIndex = 162
        Me.grpInfo.TabStop = False
        Me.grpInfo.Text = "インフォメーション"
        '
        'txt_Info
        '
        Me.txt_Info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Info.AutoColor = True
        Me.txt_Info.DefaultColor = System.Drawing.Color.Empty
        Me.txt_Info.DropDown.AllowDrop = False
        Me.txt_Info.FocusColor = System.Drawing.Color.Empty
        Me.txt_Info.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Info.HighlightText = True
        Me.txt_Info.IsKey = False
        Me.txt_Info.IsKeyEnabled = True
        Me.txt_Info.IsZeroSupplement = False
        Me.txt_Info.Location = New System.Drawing.Point(4, 16)
        Me.txt_Info.Multiline = True
        Me.txt_Info.Name = "txt_Info"
        Me.txt_Info.ReadOnly = True
        Me.txt_Info.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_Info.Size = New System.Drawing.Size(951, 112)
        Me.txt_Info.TabIndex = 0
        Me.txt_Info.Text = vbCrLf
        '
        'mainMenuImgList
        '
        Me.mainMenuImgList.ImageStream = CType(resources.GetObject("mainMenuImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.mainMenuImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.mainMenuImgList.Images.SetKeyName(0, "main_menu_00_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(1, "main_menu_00_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(2, "main_menu_01_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(3, "main_menu_01_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(4, "main_menu_02_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(5, "main_menu_02_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(6, "main_menu_03_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(7, "main_menu_03_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(8, "main_menu_04_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(9, "main_menu_04_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(10, "main_menu_05_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(11, "main_menu_05_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(12, "main_menu_06_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(13, "main_menu_06_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(14, "main_menu_07_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(15, "main_menu_07_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(16, "main_menu_08_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(17, "main_menu_08_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(18, "main_menu_09_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(19, "main_menu_09_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(20, "main_menu_10_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(21, "main_menu_10_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(22, "main_menu_11_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(23, "main_menu_11_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(24, "main_menu_12_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(25, "main_menu_12_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(26, "main_menu_13_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(27, "main_menu_13_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(28, "main_menu_14_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(29, "main_menu_14_on.jpg")
        Me.mainMenuImgList.Images.SetKeyName(30, "main_menu_15_off.jpg")
        Me.mainMenuImgList.Images.SetKeyName(31, "main_menu_15_on.jpg")
        '
        'subMenuImgList
        '
        Me.subMenuImgList.ImageStream = CType(resources.GetObject("subMenuImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.subMenuImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.subMenuImgList.Images.SetKeyName(0, "sub_menu_on.jpg")
        Me.subMenuImgList.Images.SetKeyName(1, "sub_menu_off.jpg")
        '
        'pnlHdr
        '
        Me.pnlHdr.BackColor = System.Drawing.Color.Black
        Me.pnlHdr.Controls.Add(Me.pnlLogo)
        Me.pnlHdr.Controls.Add(Me.lblMyInfo)
        Me.pnlHdr.Controls.Add(Me.lblMyUpdateTime)
        Me.pnlHdr.Controls.Add(Me.lblMyDb)
        Me.pnlHdr.Controls.Add(Me.lblUser)
        Me.pnlHdr.Controls.Add(Me.lblCompany)
        Me.pnlHdr.Controls.Add(Me.lblPcName)
        Me.pnlHdr.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHdr.Location = New System.Drawing.Point(195, 0)
        Me.pnlHdr.Name = "pnlHdr"
        Me.pnlHdr.Size = New System.Drawing.Size(1012, 68)
        Me.pnlHdr.TabIndex = 198
        '
        'pnlLogo
        '
        Me.pnlLogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlLogo.BackgroundImage = CType(resources.GetObject("pnlLogo.BackgroundImage"), System.Drawing.Image)
        Me.pnlLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pnlLogo.Location = New System.Drawing.Point(802, 0)
        Me.pnlLogo.Name = "pnlLogo"
        Me.pnlLogo.Size = New System.Drawing.Size(212, 68)
        Me.pnlLogo.TabIndex = 198
        '
        'lblMyInfo
        '
        Me.lblMyInfo.AutoColor = True
        Me.lblMyInfo.BackColor = System.Drawing.Color.Gray
        Me.lblMyInfo.DefaultColor = System.Drawing.Color.Empty
        Me.lblMyInfo.FocusColor = System.Drawing.Color.Empty
        Me.lblMyInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyInfo.ForeColor = System.Drawing.Color.White
        Me.lblMyInfo.IsKey = False
        Me.lblMyInfo.IsKeyEnabled = False
        Me.lblMyInfo.Location = New System.Drawing.Point(-1, 36)
        Me.lblMyInfo.Name = "lblMyInfo"
        Me.lblMyInfo.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lblMyInfo.RadiusBottomLeft = 10
        Me.lblMyInfo.RadiusBottomRight = 10
        Me.lblMyInfo.RadiusTopLeft = 10
        Me.lblMyInfo.RadiusTopRight = 10
        Me.lblMyInfo.Size = New System.Drawing.Size(259, 23)
        Me.lblMyInfo.TabIndex = 177
        Me.lblMyInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMyUpdateTime
        '
        Me.lblMyUpdateTime.AutoColor = True
        Me.lblMyUpdateTime.BackColor = System.Drawing.Color.Gray
        Me.lblMyUpdateTime.DefaultColor = System.Drawing.Color.Empty
        Me.lblMyUpdateTime.FocusColor = System.Drawing.Color.Empty
        Me.lblMyUpdateTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyUpdateTime.ForeColor = System.Drawing.Color.White
        Me.lblMyUpdateTime.IsKey = False
        Me.lblMyUpdateTime.IsKeyEnabled = False
        Me.lblMyUpdateTime.Location = New System.Drawing.Point(527, 36)
        Me.lblMyUpdateTime.Name = "lblMyUpdateTime"
        Me.lblMyUpdateTime.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lblMyUpdateTime.RadiusBottomLeft = 10
        Me.lblMyUpdateTime.RadiusBottomRight = 10
        Me.lblMyUpdateTime.RadiusTopLeft = 10
        Me.lblMyUpdateTime.RadiusTopRight = 10
        Me.lblMyUpdateTime.Size = New System.Drawing.Size(259, 23)
        Me.lblMyUpdateTime.TabIndex = 175
        Me.lblMyUpdateTime.Text = "最終更新日時：yyyy年MM月dd日 hh時mm分"
        Me.lblMyUpdateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMyDb
        '
        Me.lblMyDb.AutoColor = True
        Me.lblMyDb.BackColor = System.Drawing.Color.Gray
        Me.lblMyDb.DefaultColor = System.Drawing.Color.Empty
        Me.lblMyDb.FocusColor = System.Drawing.Color.Empty
        Me.lblMyDb.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyDb.ForeColor = System.Drawing.Color.White
        Me.lblMyDb.IsKey = False
        Me.lblMyDb.IsKeyEnabled = False
        Me.lblMyDb.Location = New System.Drawing.Point(527, 9)
        Me.lblMyDb.Name = "lblMyDb"
        Me.lblMyDb.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lblMyDb.RadiusBottomLeft = 10
        Me.lblMyDb.RadiusBottomRight = 10
        Me.lblMyDb.RadiusTopLeft = 10
        Me.lblMyDb.RadiusTopRight = 10
        Me.lblMyDb.Size = New System.Drawing.Size(259, 21)
        Me.lblMyDb.TabIndex = 174
        Me.lblMyDb.Text = "接 続 先 名：XXXXXX"
        Me.lblMyDb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUser
        '
        Me.lblUser.AutoColor = True
        Me.lblUser.BackColor = System.Drawing.Color.Gray
        Me.lblUser.DefaultColor = System.Drawing.Color.Empty
        Me.lblUser.FocusColor = System.Drawing.Color.Empty
        Me.lblUser.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUser.ForeColor = System.Drawing.Color.White
        Me.lblUser.IsKey = False
        Me.lblUser.IsKeyEnabled = False
        Me.lblUser.Location = New System.Drawing.Point(263, 36)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lblUser.RadiusBottomLeft = 10
        Me.lblUser.RadiusBottomRight = 10
        Me.lblUser.RadiusTopLeft = 10
        Me.lblUser.RadiusTopRight = 10
        Me.lblUser.Size = New System.Drawing.Size(259, 23)
        Me.lblUser.TabIndex = 172
        Me.lblUser.Text = "ログイン者：ＸＸＸＸＸ"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCompany
        '
        Me.lblCompany.AutoColor = True
        Me.lblCompany.BackColor = System.Drawing.Color.Gray
        Me.lblCompany.DefaultColor = System.Drawing.Color.Empty
        Me.lblCompany.FocusColor = System.Drawing.Color.Empty
        Me.lblCompany.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCompany.ForeColor = System.Drawing.Color.White
        Me.lblCompany.IsKey = False
        Me.lblCompany.IsKeyEnabled = False
        Me.lblCompany.Location = New System.Drawing.Point(-1, 9)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lblCompany.RadiusBottomLeft = 10
        Me.lblCompany.RadiusBottomRight = 10
        Me.lblCompany.RadiusTopLeft = 10
        Me.lblCompany.RadiusTopRight = 10
        Me.lblCompany.Size = New System.Drawing.Size(259, 21)
        Me.lblCompany.TabIndex = 171
        Me.lblCompany.Text = "会 社 名：ＸＸＸＸＸＸＸＸＸＸ"
        Me.lblCompany.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPcName
        '
        Me.lblPcName.AutoColor = True
        Me.lblPcName.BackColor = System.Drawing.Color.Gray
        Me.lblPcName.DefaultColor = System.Drawing.Color.Empty
        Me.lblPcName.FocusColor = System.Drawing.Color.Empty
        Me.lblPcName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPcName.ForeColor = System.Drawing.Color.White
        Me.lblPcName.IsKey = False
        Me.lblPcName.IsKeyEnabled = False
        Me.lblPcName.Location = New System.Drawing.Point(263, 9)
        Me.lblPcName.Name = "lblPcName"
        Me.lblPcName.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.lblPcName.RadiusBottomLeft = 10
        Me.lblPcName.RadiusBottomRight = 10
        Me.lblPcName.RadiusTopLeft = 10
        Me.lblPcName.RadiusTopRight = 10
        Me.lblPcName.Size = New System.Drawing.Size(259, 21)
        Me.lblPcName.TabIndex = 170
        Me.lblPcName.Text = "コンピュータ名：XXXXXXXXXX"
        Me.lblPcName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.ClientSize = New System.Drawing.Size(1207, 706)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.pnlHdr)
        Me.Controls.Add(Me.pnlMenu)
        Me.MinimumSize = New System.Drawing.Size(1215, 740)
        Me.Name = "frmMainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "見積管理システム"
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpInfo.ResumeLayout(False)
        CType(Me.txt_Info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHdr.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlMenu As Panel
    Friend WithEvents pnlMain As Panel
    Friend WithEvents mainMenuImgList As ImageList
    Friend WithEvents subMenuImgList As ImageList
    Friend WithEvents pnlHdr As Panel
    Friend WithEvents lblPcName As CommonControl.ExLabel
    Friend WithEvents lblMyDb As CommonControl.ExLabel
    Friend WithEvents lblUser As CommonControl.ExLabel
    Friend WithEvents lblCompany As CommonControl.ExLabel
    Friend WithEvents lblMyInfo As CommonControl.ExLabel
    Friend WithEvents lblMyUpdateTime As CommonControl.ExLabel
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents exitImgList As ImageList
    Friend WithEvents btn_Close As CommonControl.ExCustomButton
    Friend WithEvents grpInfo As CommonControl.ExGroupBox
    Friend WithEvents txt_Info As CommonControl.ExText
    Friend WithEvents statusStrip As StatusStrip
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
