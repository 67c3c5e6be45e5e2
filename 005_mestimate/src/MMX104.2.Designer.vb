Partial Class MMX104
    Inherits CommonForm.MasterForm

    '''<summary>
    '''デザイナーに必要なメソッドです。コード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX104))
        CType(Me.txt_KAMINE2_SURYO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAMINE2_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO8_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO8_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO8_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO8_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO7_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO7_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO6_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO6_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO7_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO7_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO6_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO6_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO5_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO5_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO5_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO5_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO4_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO4_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO4_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO4_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO3_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO3_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO3_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO3_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO2_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO2_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO2_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO2_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO1_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAKO1_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAMINE_MITSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KAMINE_GENKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_INSATSUHI2_TANKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_INSATSUHI2_SATSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_INSATSUHI1_TANKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO1_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAKO1_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAMINE_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAMINE_SURYO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_INSATSUHI1_SATSU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAMINE_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_IdEda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TKCODE_PAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(1019, 83)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(129, 29)
        Me.lblMenuBarTitle1.Text = "印刷伝票"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(104, 29)
        Me.lblMenuBarTitle2.Text = "保守V2"
        '
        'btnImgListSearch
        '
        Me.btnImgListSearch.ImageStream = CType(resources.GetObject("btnImgListSearch.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgListSearch.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgListSearch.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgListSearch.Images.SetKeyName(1, "さがす.png")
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
        Me.ExLabel1.Location = New System.Drawing.Point(590, 108)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(113, 22)
        Me.ExLabel1.TabIndex = 34
        Me.ExLabel1.Text = "本社用商品"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(364, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 15)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "取引先管理№"
        '
        'ExLabel11
        '
        Me.ExLabel11.AutoColor = True
        Me.ExLabel11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel11.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel11.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel11.IsKey = False
        Me.ExLabel11.IsKeyEnabled = False
        Me.ExLabel11.Location = New System.Drawing.Point(13, 168)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(100, 23)
        Me.ExLabel11.TabIndex = 131
        Me.ExLabel11.Text = "受注先名称"
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_SHCODE
        '
        Me.txt_SHCODE.AutoColor = True
        Me.txt_SHCODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SHCODE.DropDown.AllowDrop = False
        Me.txt_SHCODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_SHCODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SHCODE.HighlightText = True
        Me.txt_SHCODE.IsKey = False
        Me.txt_SHCODE.IsKeyEnabled = True
        Me.txt_SHCODE.IsZeroSupplement = False
        Me.txt_SHCODE.Location = New System.Drawing.Point(704, 108)
        Me.txt_SHCODE.Name = "txt_SHCODE"
        Me.txt_SHCODE.Size = New System.Drawing.Size(68, 23)
        Me.txt_SHCODE.TabIndex = 7
        Me.txt_SHCODE.TabStop = False
        Me.txt_SHCODE.Text = "999999"
        '
        'txt_TKNAME
        '
        Me.txt_TKNAME.AutoColor = True
        Me.txt_TKNAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TKNAME.DropDown.AllowDrop = False
        Me.txt_TKNAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_TKNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TKNAME.HighlightText = True
        Me.txt_TKNAME.IsKey = False
        Me.txt_TKNAME.IsKeyEnabled = True
        Me.txt_TKNAME.IsZeroSupplement = False
        Me.txt_TKNAME.Location = New System.Drawing.Point(113, 168)
        Me.txt_TKNAME.Name = "txt_TKNAME"
        Me.txt_TKNAME.Size = New System.Drawing.Size(433, 23)
        Me.txt_TKNAME.TabIndex = 4
        Me.txt_TKNAME.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'txt_TKCODE
        '
        Me.txt_TKCODE.AutoColor = True
        Me.txt_TKCODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TKCODE.DropDown.AllowDrop = False
        Me.txt_TKCODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_TKCODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TKCODE.HighlightText = True
        Me.txt_TKCODE.IsKey = False
        Me.txt_TKCODE.IsKeyEnabled = True
        Me.txt_TKCODE.IsZeroSupplement = False
        Me.txt_TKCODE.Location = New System.Drawing.Point(704, 85)
        Me.txt_TKCODE.Name = "txt_TKCODE"
        Me.txt_TKCODE.Size = New System.Drawing.Size(68, 23)
        Me.txt_TKCODE.TabIndex = 6
        Me.txt_TKCODE.TabStop = False
        Me.txt_TKCODE.Text = "999999"
        '
        'ExLabel8
        '
        Me.ExLabel8.AutoColor = True
        Me.ExLabel8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel8.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel8.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel8.ForeColor = System.Drawing.Color.Black
        Me.ExLabel8.IsKey = False
        Me.ExLabel8.IsKeyEnabled = False
        Me.ExLabel8.Location = New System.Drawing.Point(590, 85)
        Me.ExLabel8.Name = "ExLabel8"
        Me.ExLabel8.Size = New System.Drawing.Size(113, 23)
        Me.ExLabel8.TabIndex = 191
        Me.ExLabel8.Text = "本社用得意先"
        Me.ExLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_NOKI_COM
        '
        Me.txt_NOKI_COM.AutoColor = True
        Me.txt_NOKI_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NOKI_COM.DropDown.AllowDrop = False
        Me.txt_NOKI_COM.Enabled = False
        Me.txt_NOKI_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_NOKI_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NOKI_COM.HighlightText = True
        Me.txt_NOKI_COM.IsKey = False
        Me.txt_NOKI_COM.IsKeyEnabled = False
        Me.txt_NOKI_COM.IsZeroSupplement = False
        Me.txt_NOKI_COM.Location = New System.Drawing.Point(904, 157)
        Me.txt_NOKI_COM.Name = "txt_NOKI_COM"
        Me.txt_NOKI_COM.ReadOnly = True
        Me.txt_NOKI_COM.Size = New System.Drawing.Size(104, 23)
        Me.txt_NOKI_COM.TabIndex = 10
        Me.txt_NOKI_COM.TabStop = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "汎用ボタン.png")
        Me.ImageList2.Images.SetKeyName(1, "汎用ボタンON.png")
        '
        'lbl_INPUT_NAME
        '
        Me.lbl_INPUT_NAME.AutoColor = False
        Me.lbl_INPUT_NAME.BackColor = System.Drawing.Color.Gray
        Me.lbl_INPUT_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_INPUT_NAME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_INPUT_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_INPUT_NAME.ForeColor = System.Drawing.Color.White
        Me.lbl_INPUT_NAME.IsKey = True
        Me.lbl_INPUT_NAME.IsKeyEnabled = False
        Me.lbl_INPUT_NAME.Location = New System.Drawing.Point(212, 88)
        Me.lbl_INPUT_NAME.Name = "lbl_INPUT_NAME"
        Me.lbl_INPUT_NAME.Size = New System.Drawing.Size(114, 23)
        Me.lbl_INPUT_NAME.TabIndex = 621
        Me.lbl_INPUT_NAME.Text = "XXXXXX"
        Me.lbl_INPUT_NAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_INPUT_CODE
        '
        Me.txt_INPUT_CODE.AutoColor = True
        Me.txt_INPUT_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_INPUT_CODE.DropDown.AllowDrop = False
        Me.txt_INPUT_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_INPUT_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_INPUT_CODE.HighlightText = True
        Me.txt_INPUT_CODE.IsKey = True
        Me.txt_INPUT_CODE.IsKeyEnabled = True
        Me.txt_INPUT_CODE.IsZeroSupplement = False
        Me.txt_INPUT_CODE.Location = New System.Drawing.Point(115, 88)
        Me.txt_INPUT_CODE.Name = "txt_INPUT_CODE"
        Me.txt_INPUT_CODE.Size = New System.Drawing.Size(68, 23)
        Me.txt_INPUT_CODE.TabIndex = 0
        Me.txt_INPUT_CODE.Text = "999999"
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.ForeColor = System.Drawing.Color.Red
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(10, 89)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel3.TabIndex = 619
        Me.ExLabel3.Text = "入力者"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSearch_InputCode
        '
        Me.btnSearch_InputCode.AutoColor = True
        Me.btnSearch_InputCode.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_InputCode.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_InputCode.FlatAppearance.BorderSize = 0
        Me.btnSearch_InputCode.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_InputCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_InputCode.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_InputCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_InputCode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_InputCode.ImageKey = "さがす.png"
        Me.btnSearch_InputCode.ImageList = Me.btnImgListSearch
        Me.btnSearch_InputCode.ImageOffKey = "さがす.png"
        Me.btnSearch_InputCode.ImageOnKey = "さがすON.png"
        Me.btnSearch_InputCode.IsKey = True
        Me.btnSearch_InputCode.IsKeyEnabled = True
        Me.btnSearch_InputCode.Location = New System.Drawing.Point(179, 83)
        Me.btnSearch_InputCode.Name = "btnSearch_InputCode"
        Me.btnSearch_InputCode.Size = New System.Drawing.Size(30, 30)
        Me.btnSearch_InputCode.TabIndex = 620
        Me.btnSearch_InputCode.TabStop = False
        Me.btnSearch_InputCode.UseVisualStyleBackColor = True
        '
        'txt_SHNAME
        '
        Me.txt_SHNAME.AutoColor = True
        Me.txt_SHNAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SHNAME.DropDown.AllowDrop = False
        Me.txt_SHNAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_SHNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SHNAME.HighlightText = True
        Me.txt_SHNAME.IsKey = False
        Me.txt_SHNAME.IsKeyEnabled = True
        Me.txt_SHNAME.IsZeroSupplement = False
        Me.txt_SHNAME.Location = New System.Drawing.Point(113, 191)
        Me.txt_SHNAME.Name = "txt_SHNAME"
        Me.txt_SHNAME.Size = New System.Drawing.Size(433, 23)
        Me.txt_SHNAME.TabIndex = 5
        Me.txt_SHNAME.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'ExLabel5
        '
        Me.ExLabel5.AutoColor = True
        Me.ExLabel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel5.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel5.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel5.IsKey = False
        Me.ExLabel5.IsKeyEnabled = False
        Me.ExLabel5.Location = New System.Drawing.Point(13, 191)
        Me.ExLabel5.Name = "ExLabel5"
        Me.ExLabel5.Size = New System.Drawing.Size(100, 23)
        Me.ExLabel5.TabIndex = 131
        Me.ExLabel5.Text = "商品名称"
        Me.ExLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_TNNAME
        '
        Me.lbl_TNNAME.AutoColor = False
        Me.lbl_TNNAME.BackColor = System.Drawing.Color.Gray
        Me.lbl_TNNAME.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_TNNAME.FocusColor = System.Drawing.Color.Empty
        Me.lbl_TNNAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_TNNAME.ForeColor = System.Drawing.Color.White
        Me.lbl_TNNAME.IsKey = False
        Me.lbl_TNNAME.IsKeyEnabled = False
        Me.lbl_TNNAME.Location = New System.Drawing.Point(757, 180)
        Me.lbl_TNNAME.Name = "lbl_TNNAME"
        Me.lbl_TNNAME.Size = New System.Drawing.Size(251, 23)
        Me.lbl_TNNAME.TabIndex = 640
        Me.lbl_TNNAME.Text = "XXXXXX"
        Me.lbl_TNNAME.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_TNCODE
        '
        Me.txt_TNCODE.AutoColor = True
        Me.txt_TNCODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TNCODE.DropDown.AllowDrop = False
        Me.txt_TNCODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_TNCODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TNCODE.HighlightText = True
        Me.txt_TNCODE.IsKey = False
        Me.txt_TNCODE.IsKeyEnabled = True
        Me.txt_TNCODE.IsZeroSupplement = False
        Me.txt_TNCODE.Location = New System.Drawing.Point(668, 180)
        Me.txt_TNCODE.Name = "txt_TNCODE"
        Me.txt_TNCODE.Size = New System.Drawing.Size(60, 23)
        Me.txt_TNCODE.TabIndex = 11
        Me.txt_TNCODE.TabStop = False
        Me.txt_TNCODE.Text = "99999"
        '
        'ExLabel18
        '
        Me.ExLabel18.AutoColor = True
        Me.ExLabel18.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel18.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel18.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel18.IsKey = False
        Me.ExLabel18.IsKeyEnabled = False
        Me.ExLabel18.Location = New System.Drawing.Point(590, 180)
        Me.ExLabel18.Name = "ExLabel18"
        Me.ExLabel18.Size = New System.Drawing.Size(77, 23)
        Me.ExLabel18.TabIndex = 638
        Me.ExLabel18.Text = "営業担当"
        Me.ExLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSearch_Tanto
        '
        Me.btnSearch_Tanto.AutoColor = True
        Me.btnSearch_Tanto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Tanto.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Tanto.FlatAppearance.BorderSize = 0
        Me.btnSearch_Tanto.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Tanto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Tanto.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Tanto.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Tanto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Tanto.ImageKey = "さがす.png"
        Me.btnSearch_Tanto.ImageList = Me.btnImgListSearch
        Me.btnSearch_Tanto.ImageOffKey = "さがす.png"
        Me.btnSearch_Tanto.ImageOnKey = "さがすON.png"
        Me.btnSearch_Tanto.IsKey = False
        Me.btnSearch_Tanto.IsKeyEnabled = True
        Me.btnSearch_Tanto.Location = New System.Drawing.Point(725, 176)
        Me.btnSearch_Tanto.Name = "btnSearch_Tanto"
        Me.btnSearch_Tanto.Size = New System.Drawing.Size(30, 30)
        Me.btnSearch_Tanto.TabIndex = 639
        Me.btnSearch_Tanto.TabStop = False
        Me.btnSearch_Tanto.UseVisualStyleBackColor = True
        '
        'ExLabel19
        '
        Me.ExLabel19.AutoColor = True
        Me.ExLabel19.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel19.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel19.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel19.IsKey = False
        Me.ExLabel19.IsKeyEnabled = False
        Me.ExLabel19.Location = New System.Drawing.Point(590, 157)
        Me.ExLabel19.Name = "ExLabel19"
        Me.ExLabel19.Size = New System.Drawing.Size(77, 23)
        Me.ExLabel19.TabIndex = 638
        Me.ExLabel19.Text = "納　期"
        Me.ExLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel20
        '
        Me.ExLabel20.AutoColor = True
        Me.ExLabel20.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel20.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel20.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel20.IsKey = False
        Me.ExLabel20.IsKeyEnabled = False
        Me.ExLabel20.Location = New System.Drawing.Point(590, 134)
        Me.ExLabel20.Name = "ExLabel20"
        Me.ExLabel20.Size = New System.Drawing.Size(77, 23)
        Me.ExLabel20.TabIndex = 638
        Me.ExLabel20.Text = "発注日"
        Me.ExLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte_HACCHU_BI
        '
        Me.dte_HACCHU_BI.AutoColor = True
        Me.dte_HACCHU_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_HACCHU_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_HACCHU_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_HACCHU_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_HACCHU_BI.IsKey = False
        Me.dte_HACCHU_BI.IsKeyEnabled = True
        Me.dte_HACCHU_BI.Location = New System.Drawing.Point(668, 134)
        Me.dte_HACCHU_BI.Name = "dte_HACCHU_BI"
        Me.dte_HACCHU_BI.Size = New System.Drawing.Size(237, 23)
        CType(Me.dte_HACCHU_BI.Spin, GrapeCity.Win.Editors.Spin).AllowSpin = False
        Me.dte_HACCHU_BI.TabIndex = 8
        Me.dte_HACCHU_BI.TabStop = False
        Me.dte_HACCHU_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_NOKI
        '
        Me.dte_NOKI.AutoColor = True
        Me.dte_NOKI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_NOKI.Enabled = False
        Me.dte_NOKI.FocusColor = System.Drawing.Color.Empty
        Me.dte_NOKI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_NOKI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_NOKI.IsKey = False
        Me.dte_NOKI.IsKeyEnabled = False
        Me.dte_NOKI.Location = New System.Drawing.Point(668, 157)
        Me.dte_NOKI.Name = "dte_NOKI"
        Me.dte_NOKI.ReadOnly = True
        Me.dte_NOKI.Size = New System.Drawing.Size(237, 23)
        CType(Me.dte_NOKI.Spin, GrapeCity.Win.Editors.Spin).AllowSpin = False
        Me.dte_NOKI.TabIndex = 9
        Me.dte_NOKI.TabStop = False
        Me.dte_NOKI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'chk_Print
        '
        Me.chk_Print.AutoColor = True
        Me.chk_Print.AutoSize = True
        Me.chk_Print.Checked = True
        Me.chk_Print.CheckedValue = "1"
        Me.chk_Print.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Print.DefaultColor = System.Drawing.Color.Empty
        Me.chk_Print.FocusColor = System.Drawing.Color.Empty
        Me.chk_Print.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_Print.IsKey = False
        Me.chk_Print.IsKeyEnabled = True
        Me.chk_Print.Location = New System.Drawing.Point(338, 117)
        Me.chk_Print.Name = "chk_Print"
        Me.chk_Print.Size = New System.Drawing.Size(202, 19)
        Me.chk_Print.TabIndex = 2
        Me.chk_Print.TabStop = False
        Me.chk_Print.Text = "登録後、印刷伝票を印字"
        Me.chk_Print.UncheckedValue = "0"
        Me.chk_Print.UseVisualStyleBackColor = True
        Me.chk_Print.Visible = False
        '
        'ExLabel21
        '
        Me.ExLabel21.AutoColor = True
        Me.ExLabel21.AutoSize = True
        Me.ExLabel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExLabel21.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel21.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel21.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel21.IsKey = False
        Me.ExLabel21.IsKeyEnabled = True
        Me.ExLabel21.Location = New System.Drawing.Point(593, 208)
        Me.ExLabel21.Name = "ExLabel21"
        Me.ExLabel21.Padding = New System.Windows.Forms.Padding(1)
        Me.ExLabel21.Size = New System.Drawing.Size(158, 30)
        Me.ExLabel21.TabIndex = 678
        Me.ExLabel21.Text = "ESC：タブ切替" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F6 ：グループスキップ"
        Me.ExLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabPrint
        '
        Me.tabPrint.Controls.Add(Me.TabPage1)
        Me.tabPrint.Controls.Add(Me.TabPage2)
        Me.tabPrint.Controls.Add(Me.TabPage3)
        Me.tabPrint.Controls.Add(Me.TabPage4)
        Me.tabPrint.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabPrint.Location = New System.Drawing.Point(5, 219)
        Me.tabPrint.Name = "tabPrint"
        Me.tabPrint.SelectedIndex = 0
        Me.tabPrint.Size = New System.Drawing.Size(1008, 505)
        Me.tabPrint.TabIndex = 10
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.gbxSuryo)
        Me.TabPage1.Controls.Add(Me.gbxAfter)
        Me.TabPage1.Controls.Add(Me.gbxYakitsuke)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1000, 476)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "（左）"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'gbxSuryo
        '
        Me.gbxSuryo.Controls.Add(Me.txt_KAMI_NAME3)
        Me.gbxSuryo.Controls.Add(Me.pnl_KAMI_KBN3)
        Me.gbxSuryo.Controls.Add(Me.btn_KAMI_CODE3)
        Me.gbxSuryo.Controls.Add(Me.txt_KAMI_CODE3)
        Me.gbxSuryo.Controls.Add(Me.pnl_KAMI_KBN2)
        Me.gbxSuryo.Controls.Add(Me.pnl_KAMI_KBN1)
        Me.gbxSuryo.Controls.Add(Me.dte_YOSHI_NYUKA_BI)
        Me.gbxSuryo.Controls.Add(Me.btn_SUNPOU_CODE2)
        Me.gbxSuryo.Controls.Add(Me.btn_SUNPOU_CODE1)
        Me.gbxSuryo.Controls.Add(Me.btn_KAMI_CODE2)
        Me.gbxSuryo.Controls.Add(Me.btn_KAMI_CODE1)
        Me.gbxSuryo.Controls.Add(Me.btn_TANKA)
        Me.gbxSuryo.Controls.Add(Me.ExLabel39)
        Me.gbxSuryo.Controls.Add(Me.Label5)
        Me.gbxSuryo.Controls.Add(Me.Label4)
        Me.gbxSuryo.Controls.Add(Me.Label3)
        Me.gbxSuryo.Controls.Add(Me.num_TANKA)
        Me.gbxSuryo.Controls.Add(Me.num_TOSHI_MAISU2)
        Me.gbxSuryo.Controls.Add(Me.num_TOSHI_MAISU1)
        Me.gbxSuryo.Controls.Add(Me.num_SURYO_ATAI)
        Me.gbxSuryo.Controls.Add(Me.txt_YOSHI_NYUKA_BI_COM)
        Me.gbxSuryo.Controls.Add(Me.txt_TOSHI_MAISU2_COM)
        Me.gbxSuryo.Controls.Add(Me.txt_TOSHI_MAISU1_COM)
        Me.gbxSuryo.Controls.Add(Me.txt_SUNPOU_NAME2)
        Me.gbxSuryo.Controls.Add(Me.txt_SUNPOU_NAME1)
        Me.gbxSuryo.Controls.Add(Me.txt_KAMI_NAME2)
        Me.gbxSuryo.Controls.Add(Me.txt_KAMI_NAME1)
        Me.gbxSuryo.Controls.Add(Me.txt_SHIAGARI_SUNPOU)
        Me.gbxSuryo.Controls.Add(Me.txt_SUNPOU_CODE2)
        Me.gbxSuryo.Controls.Add(Me.txt_SUNPOU_CODE1)
        Me.gbxSuryo.Controls.Add(Me.txt_KAMI_CODE2)
        Me.gbxSuryo.Controls.Add(Me.txt_KAMI_CODE1)
        Me.gbxSuryo.Controls.Add(Me.txt_SURYO_COM)
        Me.gbxSuryo.Controls.Add(Me.ExLabel29)
        Me.gbxSuryo.Controls.Add(Me.ExLabel28)
        Me.gbxSuryo.Controls.Add(Me.ExLabel27)
        Me.gbxSuryo.Controls.Add(Me.ExLabel26)
        Me.gbxSuryo.Controls.Add(Me.ExLabel25)
        Me.gbxSuryo.Controls.Add(Me.ExLabel31)
        Me.gbxSuryo.Controls.Add(Me.ExLabel30)
        Me.gbxSuryo.Controls.Add(Me.ExLabel24)
        Me.gbxSuryo.Controls.Add(Me.ExLabel17)
        Me.gbxSuryo.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxSuryo.Location = New System.Drawing.Point(4, 4)
        Me.gbxSuryo.Name = "gbxSuryo"
        Me.gbxSuryo.Size = New System.Drawing.Size(515, 250)
        Me.gbxSuryo.TabIndex = 0
        Me.gbxSuryo.TabStop = False
        '
        'txt_KAMI_NAME3
        '
        Me.txt_KAMI_NAME3.AutoColor = True
        Me.txt_KAMI_NAME3.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMI_NAME3.DropDown.AllowDrop = False
        Me.txt_KAMI_NAME3.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMI_NAME3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMI_NAME3.HighlightText = True
        Me.txt_KAMI_NAME3.IsKey = False
        Me.txt_KAMI_NAME3.IsKeyEnabled = True
        Me.txt_KAMI_NAME3.IsZeroSupplement = False
        Me.txt_KAMI_NAME3.Location = New System.Drawing.Point(161, 110)
        Me.txt_KAMI_NAME3.Name = "txt_KAMI_NAME3"
        Me.txt_KAMI_NAME3.Size = New System.Drawing.Size(214, 22)
        Me.txt_KAMI_NAME3.TabIndex = 14
        '
        'pnl_KAMI_KBN3
        '
        Me.pnl_KAMI_KBN3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_KAMI_KBN3.Controls.Add(Me.ExRadioButton18)
        Me.pnl_KAMI_KBN3.Controls.Add(Me.ExRadioButton11)
        Me.pnl_KAMI_KBN3.Controls.Add(Me.ExRadioButton12)
        Me.pnl_KAMI_KBN3.Location = New System.Drawing.Point(376, 109)
        Me.pnl_KAMI_KBN3.Name = "pnl_KAMI_KBN3"
        Me.pnl_KAMI_KBN3.Size = New System.Drawing.Size(133, 22)
        Me.pnl_KAMI_KBN3.TabIndex = 15
        '
        'ExRadioButton18
        '
        Me.ExRadioButton18.AutoColor = True
        Me.ExRadioButton18.AutoSize = True
        Me.ExRadioButton18.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton18.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton18.IsKey = False
        Me.ExRadioButton18.IsKeyEnabled = True
        Me.ExRadioButton18.Location = New System.Drawing.Point(85, 1)
        Me.ExRadioButton18.Name = "ExRadioButton18"
        Me.ExRadioButton18.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton18.TabIndex = 3
        Me.ExRadioButton18.TabStop = True
        Me.ExRadioButton18.Text = "無"
        Me.ExRadioButton18.UseVisualStyleBackColor = False
        Me.ExRadioButton18.Value = "0"
        '
        'ExRadioButton11
        '
        Me.ExRadioButton11.AutoColor = True
        Me.ExRadioButton11.AutoSize = True
        Me.ExRadioButton11.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton11.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton11.IsKey = False
        Me.ExRadioButton11.IsKeyEnabled = True
        Me.ExRadioButton11.Location = New System.Drawing.Point(4, 0)
        Me.ExRadioButton11.Name = "ExRadioButton11"
        Me.ExRadioButton11.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton11.TabIndex = 0
        Me.ExRadioButton11.TabStop = True
        Me.ExRadioButton11.Text = "Ｔ"
        Me.ExRadioButton11.UseVisualStyleBackColor = False
        Me.ExRadioButton11.Value = "1"
        '
        'ExRadioButton12
        '
        Me.ExRadioButton12.AutoColor = True
        Me.ExRadioButton12.AutoSize = True
        Me.ExRadioButton12.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton12.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton12.IsKey = False
        Me.ExRadioButton12.IsKeyEnabled = True
        Me.ExRadioButton12.Location = New System.Drawing.Point(47, 0)
        Me.ExRadioButton12.Name = "ExRadioButton12"
        Me.ExRadioButton12.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton12.TabIndex = 1
        Me.ExRadioButton12.TabStop = True
        Me.ExRadioButton12.Text = "Ｙ"
        Me.ExRadioButton12.UseVisualStyleBackColor = False
        Me.ExRadioButton12.Value = "2"
        '
        'btn_KAMI_CODE3
        '
        Me.btn_KAMI_CODE3.AutoColor = True
        Me.btn_KAMI_CODE3.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMI_CODE3.FlatAppearance.BorderSize = 0
        Me.btn_KAMI_CODE3.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMI_CODE3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMI_CODE3.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMI_CODE3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMI_CODE3.ImageKey = "さがす.png"
        Me.btn_KAMI_CODE3.ImageList = Me.btnImgListSearch
        Me.btn_KAMI_CODE3.ImageOffKey = "さがす.png"
        Me.btn_KAMI_CODE3.ImageOnKey = "さがすON.png"
        Me.btn_KAMI_CODE3.IsKey = False
        Me.btn_KAMI_CODE3.IsKeyEnabled = True
        Me.btn_KAMI_CODE3.Location = New System.Drawing.Point(129, 110)
        Me.btn_KAMI_CODE3.Name = "btn_KAMI_CODE3"
        Me.btn_KAMI_CODE3.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAMI_CODE3.TabIndex = 13
        Me.btn_KAMI_CODE3.TabStop = False
        Me.btn_KAMI_CODE3.Tag = "701"
        Me.btn_KAMI_CODE3.UseVisualStyleBackColor = True
        '
        'txt_KAMI_CODE3
        '
        Me.txt_KAMI_CODE3.AutoColor = True
        Me.txt_KAMI_CODE3.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMI_CODE3.DropDown.AllowDrop = False
        Me.txt_KAMI_CODE3.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMI_CODE3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMI_CODE3.HighlightText = True
        Me.txt_KAMI_CODE3.IsKey = False
        Me.txt_KAMI_CODE3.IsKeyEnabled = True
        Me.txt_KAMI_CODE3.IsZeroSupplement = False
        Me.txt_KAMI_CODE3.Location = New System.Drawing.Point(80, 110)
        Me.txt_KAMI_CODE3.Name = "txt_KAMI_CODE3"
        Me.txt_KAMI_CODE3.Size = New System.Drawing.Size(49, 22)
        Me.txt_KAMI_CODE3.TabIndex = 12
        Me.txt_KAMI_CODE3.Tag = "701"
        '
        'pnl_KAMI_KBN2
        '
        Me.pnl_KAMI_KBN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_KAMI_KBN2.Controls.Add(Me.ExRadioButton14)
        Me.pnl_KAMI_KBN2.Controls.Add(Me.ExRadioButton8)
        Me.pnl_KAMI_KBN2.Controls.Add(Me.ExRadioButton10)
        Me.pnl_KAMI_KBN2.Location = New System.Drawing.Point(376, 87)
        Me.pnl_KAMI_KBN2.Name = "pnl_KAMI_KBN2"
        Me.pnl_KAMI_KBN2.Size = New System.Drawing.Size(133, 22)
        Me.pnl_KAMI_KBN2.TabIndex = 11
        '
        'ExRadioButton14
        '
        Me.ExRadioButton14.AutoColor = True
        Me.ExRadioButton14.AutoSize = True
        Me.ExRadioButton14.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton14.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton14.IsKey = False
        Me.ExRadioButton14.IsKeyEnabled = True
        Me.ExRadioButton14.Location = New System.Drawing.Point(85, 0)
        Me.ExRadioButton14.Name = "ExRadioButton14"
    End Sub
End Class
