Partial Class frmPrint_401V2
    Inherits CommonForm.PrintForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrint_401V2))
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.gbx_Condtion = New CommonControl.ExGroupBox()
        Me.ExLabel2 = New CommonControl.ExLabel()
        Me.pnl_HakoKbn = New CommonControl.ExPanel()
        Me.rbx1 = New CommonControl.ExRadioButton()
        Me.rbx0 = New CommonControl.ExRadioButton()
        Me.pnl_InjiKBN = New CommonControl.ExPanel()
        Me.cbx3 = New CommonControl.ExCheckBox()
        Me.cbx2 = New CommonControl.ExCheckBox()
        Me.cbx1 = New CommonControl.ExCheckBox()
        Me.ExLabel16 = New CommonControl.ExLabel()
        Me.txt_TKCODE_PAR = New CommonControl.ExText()
        Me.lbl_SAVE_TIME = New CommonControl.ExLabel()
        Me.lbl_SAVE_DATE = New CommonControl.ExLabel()
        Me.btnRirekiSearch = New CommonControl.ExSearchButton()
        Me.lbl_SAVE_DATE_TIME = New CommonControl.ExLabel()
        Me.lbl_HIstoryMidasi = New CommonControl.ExLabel()
        Me.lbl_SHNAME = New CommonControl.ExLabel()
        Me.btnSearch_SH = New CommonControl.ExSearchButton()
        Me.txt_SHCODE = New CommonControl.ExText()
        Me.ExLabel1 = New CommonControl.ExLabel()
        Me.ExLabel4 = New CommonControl.ExLabel()
        Me.lbl_TKNAME = New CommonControl.ExLabel()
        Me.txt_TKCODE = New CommonControl.ExText()
        Me.btnSearch_TK = New CommonControl.ExSearchButton()
        Me.lbl_Gide = New CommonControl.ExLabel()
        Me.repCtrlV7 = New AdvanceSoftware.VBReport7.Xlsx.XlsxReport(Me.components)
        Me.gbx_PgsBar.SuspendLayout()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gbx_Condtion.SuspendLayout()
        Me.pnl_HakoKbn.SuspendLayout()
        Me.pnl_InjiKBN.SuspendLayout()
        CType(Me.txt_TKCODE_PAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_SHCODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TKCODE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbx_PgsBar
        '
        Me.gbx_PgsBar.Location = New System.Drawing.Point(12, 400)
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(0, 29)
        Me.lblMenuBarTitle1.Text = ""
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(220, 29)
        Me.lblMenuBarTitle2.Text = "印刷伝票印刷V2"
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgList.Images.SetKeyName(1, "さがす.png")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "汎用ボタン.png")
        Me.ImageList2.Images.SetKeyName(1, "汎用ボタンON.png")
        '
        'gbx_Condtion
        '
        Me.gbx_Condtion.Controls.Add(Me.ExLabel2)
        Me.gbx_Condtion.Controls.Add(Me.pnl_HakoKbn)
        Me.gbx_Condtion.Controls.Add(Me.pnl_InjiKBN)
        Me.gbx_Condtion.Controls.Add(Me.ExLabel16)
        Me.gbx_Condtion.Controls.Add(Me.txt_TKCODE_PAR)
        Me.gbx_Condtion.Controls.Add(Me.lbl_SAVE_TIME)
        Me.gbx_Condtion.Controls.Add(Me.lbl_SAVE_DATE)
        Me.gbx_Condtion.Controls.Add(Me.btnRirekiSearch)
        Me.gbx_Condtion.Controls.Add(Me.lbl_SAVE_DATE_TIME)
        Me.gbx_Condtion.Controls.Add(Me.lbl_HIstoryMidasi)
        Me.gbx_Condtion.Controls.Add(Me.lbl_SHNAME)
        Me.gbx_Condtion.Controls.Add(Me.btnSearch_SH)
        Me.gbx_Condtion.Controls.Add(Me.txt_SHCODE)
        Me.gbx_Condtion.Controls.Add(Me.ExLabel1)
        Me.gbx_Condtion.Controls.Add(Me.ExLabel4)
        Me.gbx_Condtion.Controls.Add(Me.lbl_TKNAME)
        Me.gbx_Condtion.Controls.Add(Me.txt_TKCODE)
        Me.gbx_Condtion.Controls.Add(Me.btnSearch_TK)
        Me.gbx_Condtion.Location = New System.Drawing.Point(114, 130)
        Me.gbx_Condtion.Name = "gbx_Condtion"
        Me.gbx_Condtion.Size = New System.Drawing.Size(719, 264)
        Me.gbx_Condtion.TabIndex = 640
        Me.gbx_Condtion.TabStop = False
        Me.gbx_Condtion.Tag = "INPUT"
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.AutoSize = True
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(314, 222)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(273, 13)
        Me.ExLabel2.TabIndex = 691
        Me.ExLabel2.Text = "４部を選択すると、４枚、発行されます。"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_HakoKbn
        '
        Me.pnl_HakoKbn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_HakoKbn.Controls.Add(Me.rbx1)
        Me.pnl_HakoKbn.Controls.Add(Me.rbx0)
        Me.pnl_HakoKbn.Location = New System.Drawing.Point(135, 191)
        Me.pnl_HakoKbn.Name = "pnl_HakoKbn"
        Me.pnl_HakoKbn.Size = New System.Drawing.Size(175, 29)
        Me.pnl_HakoKbn.TabIndex = 690
        '
        'rbx1
        '
        Me.rbx1.AutoColor = True
        Me.rbx1.AutoSize = True
        Me.rbx1.DefaultColor = System.Drawing.Color.Empty
        Me.rbx1.FocusColor = System.Drawing.Color.Empty
        Me.rbx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbx1.IsKey = False
        Me.rbx1.IsKeyEnabled = True
        Me.rbx1.Location = New System.Drawing.Point(99, 3)
        Me.rbx1.Name = "rbx1"
        Me.rbx1.Size = New System.Drawing.Size(57, 19)
        Me.rbx1.TabIndex = 1
        Me.rbx1.TabStop = True
        Me.rbx1.Text = "４部"
        Me.rbx1.UseVisualStyleBackColor = False
        Me.rbx1.Value = "1"
        '
        'rbx0
        '
        Me.rbx0.AutoColor = True
        Me.rbx0.AutoSize = True
        Me.rbx0.DefaultColor = System.Drawing.Color.Empty
        Me.rbx0.FocusColor = System.Drawing.Color.Empty
        Me.rbx0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbx0.IsKey = False
        Me.rbx0.IsKeyEnabled = True
        Me.rbx0.Location = New System.Drawing.Point(4, 2)
        Me.rbx0.Name = "rbx0"
        Me.rbx0.Size = New System.Drawing.Size(57, 19)
        Me.rbx0.TabIndex = 0
        Me.rbx0.TabStop = True
        Me.rbx0.Text = "１部"
        Me.rbx0.UseVisualStyleBackColor = False
        Me.rbx0.Value = "0"
        '
        'pnl_InjiKBN
        '
        Me.pnl_InjiKBN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_InjiKBN.Controls.Add(Me.cbx3)
        Me.pnl_InjiKBN.Controls.Add(Me.cbx2)
        Me.pnl_InjiKBN.Controls.Add(Me.cbx1)
        Me.pnl_InjiKBN.Location = New System.Drawing.Point(316, 191)
        Me.pnl_InjiKBN.Name = "pnl_InjiKBN"
        Me.pnl_InjiKBN.Size = New System.Drawing.Size(317, 28)
        Me.pnl_InjiKBN.TabIndex = 688
        '
        'cbx3
        '
        Me.cbx3.AutoColor = True
        Me.cbx3.AutoSize = True
        Me.cbx3.Checked = True
        Me.cbx3.CheckedValue = "1"
        Me.cbx3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx3.DefaultColor = System.Drawing.Color.Empty
        Me.cbx3.FocusColor = System.Drawing.Color.Empty
        Me.cbx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx3.IsKey = False
        Me.cbx3.IsKeyEnabled = False
        Me.cbx3.Location = New System.Drawing.Point(195, 4)
        Me.cbx3.Name = "cbx3"
        Me.cbx3.Size = New System.Drawing.Size(74, 19)
        Me.cbx3.TabIndex = 2
        Me.cbx3.Text = "紙質③"
        Me.cbx3.UncheckedValue = "0"
        Me.cbx3.UseVisualStyleBackColor = True
        '
        'cbx2
        '
        Me.cbx2.AutoColor = True
        Me.cbx2.AutoSize = True
        Me.cbx2.Checked = True
        Me.cbx2.CheckedValue = "1"
        Me.cbx2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx2.DefaultColor = System.Drawing.Color.Empty
        Me.cbx2.FocusColor = System.Drawing.Color.Empty
        Me.cbx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx2.IsKey = False
        Me.cbx2.IsKeyEnabled = False
        Me.cbx2.Location = New System.Drawing.Point(100, 4)
        Me.cbx2.Name = "cbx2"
        Me.cbx2.Size = New System.Drawing.Size(74, 19)
        Me.cbx2.TabIndex = 1
        Me.cbx2.Text = "紙質②"
        Me.cbx2.UncheckedValue = "0"
        Me.cbx2.UseVisualStyleBackColor = True
        '
        'cbx1
        '
        Me.cbx1.AutoColor = True
        Me.cbx1.AutoSize = True
        Me.cbx1.Checked = True
        Me.cbx1.CheckedValue = "1"
        Me.cbx1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx1.DefaultColor = System.Drawing.Color.Empty
        Me.cbx1.FocusColor = System.Drawing.Color.Empty
        Me.cbx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx1.IsKey = False
        Me.cbx1.IsKeyEnabled = False
        Me.cbx1.Location = New System.Drawing.Point(8, 4)
        Me.cbx1.Name = "cbx1"
        Me.cbx1.Size = New System.Drawing.Size(74, 19)
        Me.cbx1.TabIndex = 0
        Me.cbx1.Text = "紙質①"
        Me.cbx1.UncheckedValue = "0"
        Me.cbx1.UseVisualStyleBackColor = True
        '
        'ExLabel16
        '
        Me.ExLabel16.AutoColor = True
        Me.ExLabel16.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel16.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel16.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel16.IsKey = False
        Me.ExLabel16.IsKeyEnabled = False
        Me.ExLabel16.Location = New System.Drawing.Point(7, 191)
        Me.ExLabel16.Name = "ExLabel16"
        Me.ExLabel16.Size = New System.Drawing.Size(122, 25)
        Me.ExLabel16.TabIndex = 689
        Me.ExLabel16.Text = "断裁指示書"
        Me.ExLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_TKCODE_PAR
        '
        Me.txt_TKCODE_PAR.AutoColor = True
        Me.txt_TKCODE_PAR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TKCODE_PAR.DropDown.AllowDrop = False
        Me.txt_TKCODE_PAR.FocusColor = System.Drawing.Color.Empty
        Me.txt_TKCODE_PAR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TKCODE_PAR.HighlightText = True
        Me.txt_TKCODE_PAR.IsKey = True
        Me.txt_TKCODE_PAR.IsKeyEnabled = True
        Me.txt_TKCODE_PAR.IsZeroSupplement = False
        Me.txt_TKCODE_PAR.Location = New System.Drawing.Point(524, 18)
        Me.txt_TKCODE_PAR.Name = "txt_TKCODE_PAR"
        Me.txt_TKCODE_PAR.Padding = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.txt_TKCODE_PAR.Size = New System.Drawing.Size(90, 25)
        Me.txt_TKCODE_PAR.TabIndex = 687
        Me.txt_TKCODE_PAR.TabStop = False
        Me.txt_TKCODE_PAR.Text = "99999"
        Me.txt_TKCODE_PAR.Visible = False
        '
        'lbl_SAVE_TIME
        '
        Me.lbl_SAVE_TIME.AutoColor = False
        Me.lbl_SAVE_TIME.BackColor = System.Drawing.Color.Gray
        Me.lbl_SAVE_TIME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_SAVE_TIME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_SAVE_TIME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_SAVE_TIME.ForeColor = System.Drawing.Color.White
        Me.lbl_SAVE_TIME.IsKey = False
        Me.lbl_SAVE_TIME.IsKeyEnabled = False
        Me.lbl_SAVE_TIME.Location = New System.Drawing.Point(582, 143)
        Me.lbl_SAVE_TIME.Name = "lbl_SAVE_TIME"
        Me.lbl_SAVE_TIME.Size = New System.Drawing.Size(137, 23)
        Me.lbl_SAVE_TIME.TabIndex = 686
        Me.lbl_SAVE_TIME.Text = "非表示" & Global.Microsoft.VisualBasic.ChrW(12288) & "更新時刻"
        Me.lbl_SAVE_TIME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_SAVE_TIME.Visible = False
        '
        'lbl_SAVE_DATE
        '
        Me.lbl_SAVE_DATE.AutoColor = False
        Me.lbl_SAVE_DATE.BackColor = System.Drawing.Color.Gray
        Me.lbl_SAVE_DATE.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_SAVE_DATE.FocusColor = System.Drawing.Color.Empty
        Me.lbl_SAVE_DATE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_SAVE_DATE.ForeColor = System.Drawing.Color.White
        Me.lbl_SAVE_DATE.IsKey = False
        Me.lbl_SAVE_DATE.IsKeyEnabled = False
        Me.lbl_SAVE_DATE.Location = New System.Drawing.Point(447, 143)
        Me.lbl_SAVE_DATE.Name = "lbl_SAVE_DATE"
        Me.lbl_SAVE_DATE.Size = New System.Drawing.Size(129, 23)
        Me.lbl_SAVE_DATE.TabIndex = 685
        Me.lbl_SAVE_DATE.Text = "非表示" & Global.Microsoft.VisualBasic.ChrW(12288) & "更新日"
        Me.lbl_SAVE_DATE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_SAVE_DATE.Visible = False
        '
        'btnRirekiSearch
        '
        Me.btnRirekiSearch.AutoColor = True
        Me.btnRirekiSearch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRirekiSearch.DefaultColor = System.Drawing.Color.Empty
        Me.btnRirekiSearch.FlatAppearance.BorderSize = 0
        Me.btnRirekiSearch.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnRirekiSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRirekiSearch.FocusColor = System.Drawing.Color.Empty
        Me.btnRirekiSearch.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRirekiSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRirekiSearch.ImageKey = "さがす.png"
        Me.btnRirekiSearch.ImageList = Me.btnImgList
        Me.btnRirekiSearch.ImageOffKey = "さがす.png"
        Me.btnRirekiSearch.ImageOnKey = "さがすON.png"
        Me.btnRirekiSearch.IsKey = True
        Me.btnRirekiSearch.IsKeyEnabled = True
        Me.btnRirekiSearch.Location = New System.Drawing.Point(386, 139)
        Me.btnRirekiSearch.Name = "btnRirekiSearch"
        Me.btnRirekiSearch.Size = New System.Drawing.Size(32, 29)
        Me.btnRirekiSearch.TabIndex = 684
        Me.btnRirekiSearch.TabStop = False
        Me.btnRirekiSearch.UseVisualStyleBackColor = False
        '
        'lbl_SAVE_DATE_TIME
        '
        Me.lbl_SAVE_DATE_TIME.AutoColor = False
        Me.lbl_SAVE_DATE_TIME.BackColor = System.Drawing.Color.Gray
        Me.lbl_SAVE_DATE_TIME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_SAVE_DATE_TIME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_SAVE_DATE_TIME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_SAVE_DATE_TIME.ForeColor = System.Drawing.Color.White
        Me.lbl_SAVE_DATE_TIME.IsKey = False
        Me.lbl_SAVE_DATE_TIME.IsKeyEnabled = False
        Me.lbl_SAVE_DATE_TIME.Location = New System.Drawing.Point(135, 143)
        Me.lbl_SAVE_DATE_TIME.Name = "lbl_SAVE_DATE_TIME"
        Me.lbl_SAVE_DATE_TIME.Size = New System.Drawing.Size(252, 23)
        Me.lbl_SAVE_DATE_TIME.TabIndex = 683
        Me.lbl_SAVE_DATE_TIME.Text = "平成 26年12月31日 12時30分45秒"
        Me.lbl_SAVE_DATE_TIME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_HIstoryMidasi
        '
        Me.lbl_HIstoryMidasi.AutoColor = True
        Me.lbl_HIstoryMidasi.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_HIstoryMidasi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_HIstoryMidasi.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_HIstoryMidasi.FocusColor = System.Drawing.Color.Empty
        Me.lbl_HIstoryMidasi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_HIstoryMidasi.IsKey = False
        Me.lbl_HIstoryMidasi.IsKeyEnabled = False
        Me.lbl_HIstoryMidasi.Location = New System.Drawing.Point(6, 142)
        Me.lbl_HIstoryMidasi.Name = "lbl_HIstoryMidasi"
        Me.lbl_HIstoryMidasi.Size = New System.Drawing.Size(123, 24)
        Me.lbl_HIstoryMidasi.TabIndex = 662
        Me.lbl_HIstoryMidasi.Text = "日" & Global.Microsoft.VisualBasic.ChrW(12288) & "付"
        Me.lbl_HIstoryMidasi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SHNAME
        '
        Me.lbl_SHNAME.AutoColor = False
        Me.lbl_SHNAME.BackColor = System.Drawing.Color.Gray
        Me.lbl_SHNAME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_SHNAME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_SHNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_SHNAME.ForeColor = System.Drawing.Color.White
        Me.lbl_SHNAME.IsKey = False
        Me.lbl_SHNAME.IsKeyEnabled = False
        Me.lbl_SHNAME.Location = New System.Drawing.Point(254, 96)
        Me.lbl_SHNAME.Name = "lbl_SHNAME"
        Me.lbl_SHNAME.Size = New System.Drawing.Size(445, 23)
        Me.lbl_SHNAME.TabIndex = 661
        Me.lbl_SHNAME.Text = "あいうえおかきくけこさしすせそ"
        Me.lbl_SHNAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearch_SH
        '
        Me.btnSearch_SH.AutoColor = True
        Me.btnSearch_SH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_SH.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_SH.FlatAppearance.BorderSize = 0
        Me.btnSearch_SH.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_SH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_SH.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_SH.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_SH.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_SH.ImageKey = "さがす.png"
        Me.btnSearch_SH.ImageList = Me.btnImgList
        Me.btnSearch_SH.ImageOffKey = "さがす.png"
        Me.btnSearch_SH.ImageOnKey = "さがすON.png"
        Me.btnSearch_SH.IsKey = True
        Me.btnSearch_SH.IsKeyEnabled = True
        Me.btnSearch_SH.Location = New System.Drawing.Point(220, 91)
        Me.btnSearch_SH.Name = "btnSearch_SH"
        Me.btnSearch_SH.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_SH.TabIndex = 660
        Me.btnSearch_SH.TabStop = False
        Me.btnSearch_SH.UseVisualStyleBackColor = False
        '
        'txt_SHCODE
        '
        Me.txt_SHCODE.AutoColor = True
        Me.txt_SHCODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SHCODE.DropDown.AllowDrop = False
        Me.txt_SHCODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_SHCODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SHCODE.HighlightText = True
        Me.txt_SHCODE.IsKey = True
        Me.txt_SHCODE.IsKeyEnabled = True
        Me.txt_SHCODE.IsZeroSupplement = False
        Me.txt_SHCODE.Location = New System.Drawing.Point(130, 94)
        Me.txt_SHCODE.Name = "txt_SHCODE"
        Me.txt_SHCODE.Padding = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.txt_SHCODE.Size = New System.Drawing.Size(90, 25)
        Me.txt_SHCODE.TabIndex = 659
        Me.txt_SHCODE.Text = "99999"
        '
        'ExLabel1
        '
        Me.ExLabel1.AutoColor = True
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel1.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(6, 95)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(123, 24)
        Me.ExLabel1.TabIndex = 658
        Me.ExLabel1.Text = "商" & Global.Microsoft.VisualBasic.ChrW(12288) & "品"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel4
        '
        Me.ExLabel4.AutoColor = True
        Me.ExLabel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel4.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel4.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel4.IsKey = False
        Me.ExLabel4.IsKeyEnabled = False
        Me.ExLabel4.Location = New System.Drawing.Point(6, 57)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(123, 24)
        Me.ExLabel4.TabIndex = 657
        Me.ExLabel4.Text = "得意先"
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_TKNAME
        '
        Me.lbl_TKNAME.AutoColor = False
        Me.lbl_TKNAME.BackColor = System.Drawing.Color.Gray
        Me.lbl_TKNAME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_TKNAME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_TKNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_TKNAME.ForeColor = System.Drawing.Color.White
        Me.lbl_TKNAME.IsKey = False
        Me.lbl_TKNAME.IsKeyEnabled = False
        Me.lbl_TKNAME.Location = New System.Drawing.Point(253, 58)
        Me.lbl_TKNAME.Name = "lbl_TKNAME"
        Me.lbl_TKNAME.Size = New System.Drawing.Size(445, 23)
        Me.lbl_TKNAME.TabIndex = 655
        Me.lbl_TKNAME.Text = "あいうえおかきくけこさしすせそ"
        Me.lbl_TKNAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TKCODE
        '
        Me.txt_TKCODE.AutoColor = True
        Me.txt_TKCODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TKCODE.DropDown.AllowDrop = False
        Me.txt_TKCODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_TKCODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TKCODE.HighlightText = True
        Me.txt_TKCODE.IsKey = True
        Me.txt_TKCODE.IsKeyEnabled = True
        Me.txt_TKCODE.IsZeroSupplement = False
        Me.txt_TKCODE.Location = New System.Drawing.Point(130, 56)
        Me.txt_TKCODE.Name = "txt_TKCODE"
        Me.txt_TKCODE.Padding = New System.Windows.Forms.Padding(1, 3, 1, 1)
        Me.txt_TKCODE.Size = New System.Drawing.Size(90, 25)
        Me.txt_TKCODE.TabIndex = 2
        Me.txt_TKCODE.Text = "99999"
        '
        'btnSearch_TK
        '
        Me.btnSearch_TK.AutoColor = True
        Me.btnSearch_TK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_TK.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_TK.FlatAppearance.BorderSize = 0
        Me.btnSearch_TK.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_TK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_TK.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_TK.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_TK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_TK.ImageKey = "さがす.png"
        Me.btnSearch_TK.ImageList = Me.btnImgList
        Me.btnSearch_TK.ImageOffKey = "さがす.png"
        Me.btnSearch_TK.ImageOnKey = "さがすON.png"
        Me.btnSearch_TK.IsKey = True
        Me.btnSearch_TK.IsKeyEnabled = True
        Me.btnSearch_TK.Location = New System.Drawing.Point(219, 54)
        Me.btnSearch_TK.Name = "btnSearch_TK"
        Me.btnSearch_TK.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_TK.TabIndex = 653
        Me.btnSearch_TK.TabStop = False
        Me.btnSearch_TK.UseVisualStyleBackColor = False
        '
        'lbl_Gide
        '
        Me.lbl_Gide.AutoColor = True
        Me.lbl_Gide.AutoSize = True
        Me.lbl_Gide.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_Gide.FocusColor = System.Drawing.Color.Empty
        Me.lbl_Gide.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Gide.IsKey = False
        Me.lbl_Gide.IsKeyEnabled = False
        Me.lbl_Gide.Location = New System.Drawing.Point(28, 112)
        Me.lbl_Gide.Name = "lbl_Gide"
        Me.lbl_Gide.Size = New System.Drawing.Size(222, 15)
        Me.lbl_Gide.TabIndex = 641
        Me.lbl_Gide.Text = "印刷伝票を発行中です....."
        Me.lbl_Gide.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPrint_401V2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(892, 486)
        Me.Controls.Add(Me.lbl_Gide)
        Me.Controls.Add(Me.gbx_Condtion)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(900, 34)
        Me.Name = "frmPrint_401V2"
        Me.Text = "印刷伝票印刷V2"
        Me.Controls.SetChildIndex(Me.gbx_PgsBar, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.gbx_Condtion, 0)
        Me.Controls.SetChildIndex(Me.lbl_Gide, 0)
        Me.gbx_PgsBar.ResumeLayout(False)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.gbx_Condtion.ResumeLayout(False)
        Me.gbx_Condtion.PerformLayout()
        Me.pnl_HakoKbn.ResumeLayout(False)
        Me.pnl_HakoKbn.PerformLayout()
        Me.pnl_InjiKBN.ResumeLayout(False)
        Me.pnl_InjiKBN.PerformLayout()
        CType(Me.txt_TKCODE_PAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_SHCODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TKCODE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
