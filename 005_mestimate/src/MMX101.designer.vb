Partial Class MMX101
    Inherits CommonForm.MasterForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX101))
        Dim CellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType18 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim CellType19 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        Dim CellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture11 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType20 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture12 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture8 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType11 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim CellType12 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim CellType16 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture17 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType17 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture13 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim CellType21 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim CellType15 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        Dim CellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture10 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Me.btnImgListSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_EditMsg = New System.Windows.Forms.Label
        Me.ExLabel11 = New CommonControl.ExLabel
        Me.txt_Insatsu_Id = New CommonControl.ExText
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCopy = New CommonControl.ExCustomButton
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.ExLabel2 = New CommonControl.ExLabel
        Me.dte_MitsumoriYmd = New CommonControl.ExDate(Me.components)
        Me.dsp_InputName = New CommonControl.ExLabel
        Me.txt_InputCode = New CommonControl.ExText
        Me.ExLabel15 = New CommonControl.ExLabel
        Me.hide_KanriNo1 = New CommonControl.ExLabel
        Me.btnSearch_Syain = New CommonControl.ExSearchButton
        Me.txt_Mitsumori_Id = New CommonControl.ExText
        Me.ExLabel1 = New CommonControl.ExLabel
        Me.ExLabel5 = New CommonControl.ExLabel
        Me.num_Sunpou1 = New CommonControl.ExNumber(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.num_Sunpou2 = New CommonControl.ExNumber(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.ExLabel7 = New CommonControl.ExLabel
        Me.txt_TkName = New CommonControl.ExText
        Me.ExLabel8 = New CommonControl.ExLabel
        Me.txt_ShName = New CommonControl.ExText
        Me.ExLabel9 = New CommonControl.ExLabel
        Me.num_Suryo1 = New CommonControl.ExNumber(Me.components)
        Me.spdList = New CommonControl.ExSpread
        Me.spdSheet = New FarPoint.Win.Spread.SheetView
        Me.ExLabel3 = New CommonControl.ExLabel
        Me.dsp_IriTotal = New CommonControl.ExLabel
        Me.dsp_UriTotal = New CommonControl.ExLabel
        Me.ExLabel12 = New CommonControl.ExLabel
        Me.dsp_Ararigaku = New CommonControl.ExLabel
        Me.dsp_Arariritsu = New CommonControl.ExLabel
        Me.ExLabel4 = New CommonControl.ExLabel
        Me.txt_TkCode = New CommonControl.ExText
        Me.ExLabel16 = New CommonControl.ExLabel
        Me.txt_ShCode = New CommonControl.ExText
        Me.btnSearch_MitsumoriID = New CommonControl.ExSearchButton
        Me.ExLabel6 = New CommonControl.ExLabel
        Me.dsp_HonsyaCnt = New CommonControl.ExLabel
        Me.dsp_MitsumoriNo = New CommonControl.ExLabel
        Me.ExLabel13 = New CommonControl.ExLabel
        Me.pdc_PrintDocument = New System.Drawing.Printing.PrintDocument
        Me.lblEditMode = New System.Windows.Forms.Label
        Me.ExLabel14 = New CommonControl.ExLabel
        Me.txt_AiteTanto = New CommonControl.ExText
        Me.txt_ShCode2 = New CommonControl.ExText
        Me.txt_ShCode3 = New CommonControl.ExText
        Me.txt_ShCode6 = New CommonControl.ExText
        Me.txt_ShCode5 = New CommonControl.ExText
        Me.txt_ShCode4 = New CommonControl.ExText
        Me.btnSearch_Tokuisaki = New CommonControl.ExSearchButton
        Me.ToolTipText = New System.Windows.Forms.ToolTip(Me.components)
        Me.num_Suryo2 = New CommonControl.ExNumber(Me.components)
        Me.num_Suryo3 = New CommonControl.ExNumber(Me.components)
        Me.num_Suryo4 = New CommonControl.ExNumber(Me.components)
        Me.num_Suryo5 = New CommonControl.ExNumber(Me.components)
        Me.num_Suryo6 = New CommonControl.ExNumber(Me.components)
        Me.hide_KanriNo2 = New CommonControl.ExLabel
        Me.hide_KanriNo3 = New CommonControl.ExLabel
        Me.hide_KanriNo4 = New CommonControl.ExLabel
        Me.hide_KanriNo5 = New CommonControl.ExLabel
        Me.hide_KanriNo6 = New CommonControl.ExLabel
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txt_Insatsu_Id, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_InputCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Sunpou1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Sunpou2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TkName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Suryo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TkCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_AiteTanto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShCode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShCode6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShCode5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShCode4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Suryo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Suryo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Suryo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Suryo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Suryo6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(1038, 83)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(187, 29)
        Me.lblMenuBarTitle1.Text = "原価計算入力"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(32, 29)
        Me.lblMenuBarTitle2.Text = "　"
        '
        'btnImgListSearch
        '
        Me.btnImgListSearch.ImageStream = CType(resources.GetObject("btnImgListSearch.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgListSearch.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgListSearch.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgListSearch.Images.SetKeyName(1, "さがす.png")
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
        'lbl_EditMsg
        '
        Me.lbl_EditMsg.AutoSize = True
        Me.lbl_EditMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_EditMsg.ForeColor = System.Drawing.Color.Red
        Me.lbl_EditMsg.Location = New System.Drawing.Point(653, 98)
        Me.lbl_EditMsg.Name = "lbl_EditMsg"
        Me.lbl_EditMsg.Size = New System.Drawing.Size(231, 15)
        Me.lbl_EditMsg.TabIndex = 79
        Me.lbl_EditMsg.Text = "新しい情報を登録します．．．"
        '
        'ExLabel11
        '
        Me.ExLabel11.AutoColor = True
        Me.ExLabel11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel11.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel11.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel11.ForeColor = System.Drawing.Color.Red
        Me.ExLabel11.IsKey = False
        Me.ExLabel11.IsKeyEnabled = False
        Me.ExLabel11.Location = New System.Drawing.Point(43, 145)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel11.TabIndex = 131
        Me.ExLabel11.Text = "見積ID"
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Insatsu_Id
        '
        Me.txt_Insatsu_Id.AutoColor = True
        Me.txt_Insatsu_Id.DefaultColor = System.Drawing.Color.Empty
        Me.txt_Insatsu_Id.DropDown.AllowDrop = False
        Me.txt_Insatsu_Id.FocusColor = System.Drawing.Color.Empty
        Me.txt_Insatsu_Id.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Insatsu_Id.HighlightText = True
        Me.txt_Insatsu_Id.IsKey = False
        Me.txt_Insatsu_Id.IsKeyEnabled = True
        Me.txt_Insatsu_Id.IsZeroSupplement = False
        Me.txt_Insatsu_Id.Location = New System.Drawing.Point(158, 186)
        Me.txt_Insatsu_Id.Name = "txt_Insatsu_Id"
        Me.txt_Insatsu_Id.Size = New System.Drawing.Size(424, 23)
        Me.txt_Insatsu_Id.TabIndex = 3
        Me.txt_Insatsu_Id.Text = "あいうえおかきくけこさしすせそたちつてと"
        '
        'GcShortcut1
        '
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "汎用ボタン.png")
        Me.ImageList2.Images.SetKeyName(1, "汎用ボタンON.png")
        '
        'btnCopy
        '
        Me.btnCopy.AutoColor = True
        Me.btnCopy.BackColor = System.Drawing.Color.Transparent
        Me.btnCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopy.DefaultColor = System.Drawing.Color.Empty
        Me.btnCopy.Enabled = False
        Me.btnCopy.FlatAppearance.BorderSize = 0
        Me.btnCopy.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.FocusColor = System.Drawing.Color.Empty
        Me.btnCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCopy.ForeColor = System.Drawing.Color.White
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopy.ImageKey = "汎用ボタン.png"
        Me.btnCopy.ImageList = Me.ImageList2
        Me.btnCopy.ImageOffKey = "汎用ボタン.png"
        Me.btnCopy.ImageOnKey = "汎用ボタンON.png"
        Me.btnCopy.IsKey = False
        Me.btnCopy.IsKeyEnabled = True
        Me.btnCopy.Location = New System.Drawing.Point(500, 95)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(139, 25)
        Me.btnCopy.TabIndex = 616
        Me.btnCopy.TabStop = False
        Me.btnCopy.Text = "［複写］　"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "行削除.png")
        Me.btnImgList.Images.SetKeyName(1, "行削除ON.png")
        Me.btnImgList.Images.SetKeyName(2, "行挿入.png")
        Me.btnImgList.Images.SetKeyName(3, "行挿入ON.png")
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.ForeColor = System.Drawing.Color.Red
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(43, 120)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel2.TabIndex = 624
        Me.ExLabel2.Text = "計算日"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte_MitsumoriYmd
        '
        Me.dte_MitsumoriYmd.AutoColor = True
        Me.dte_MitsumoriYmd.DefaultColor = System.Drawing.Color.Empty
        Me.dte_MitsumoriYmd.FocusColor = System.Drawing.Color.Empty
        Me.dte_MitsumoriYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_MitsumoriYmd.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_MitsumoriYmd.IsKey = True
        Me.dte_MitsumoriYmd.IsKeyEnabled = True
        Me.dte_MitsumoriYmd.Location = New System.Drawing.Point(148, 119)
        Me.dte_MitsumoriYmd.Name = "dte_MitsumoriYmd"
        Me.dte_MitsumoriYmd.Size = New System.Drawing.Size(188, 23)
        Me.dte_MitsumoriYmd.TabIndex = 1
        Me.dte_MitsumoriYmd.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dsp_InputName
        '
        Me.dsp_InputName.AutoColor = False
        Me.dsp_InputName.BackColor = System.Drawing.Color.Gray
        Me.dsp_InputName.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_InputName.FocusColor = System.Drawing.Color.Empty
        Me.dsp_InputName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_InputName.ForeColor = System.Drawing.Color.White
        Me.dsp_InputName.IsKey = True
        Me.dsp_InputName.IsKeyEnabled = False
        Me.dsp_InputName.Location = New System.Drawing.Point(260, 93)
        Me.dsp_InputName.Name = "dsp_InputName"
        Me.dsp_InputName.Size = New System.Drawing.Size(147, 23)
        Me.dsp_InputName.TabIndex = 642
        Me.dsp_InputName.Text = "記入者名称"
        Me.dsp_InputName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_InputCode
        '
        Me.txt_InputCode.AutoColor = True
        Me.txt_InputCode.DefaultColor = System.Drawing.Color.Empty
        Me.txt_InputCode.DropDown.AllowDrop = False
        Me.txt_InputCode.FocusColor = System.Drawing.Color.Empty
        Me.txt_InputCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_InputCode.HighlightText = True
        Me.txt_InputCode.IsKey = True
        Me.txt_InputCode.IsKeyEnabled = True
        Me.txt_InputCode.IsZeroSupplement = False
        Me.txt_InputCode.Location = New System.Drawing.Point(148, 93)
        Me.txt_InputCode.Name = "txt_InputCode"
        Me.txt_InputCode.Size = New System.Drawing.Size(84, 23)
        Me.txt_InputCode.TabIndex = 0
        '
        'ExLabel15
        '
        Me.ExLabel15.AutoColor = True
        Me.ExLabel15.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel15.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel15.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel15.ForeColor = System.Drawing.Color.Red
        Me.ExLabel15.IsKey = False
        Me.ExLabel15.IsKeyEnabled = False
        Me.ExLabel15.Location = New System.Drawing.Point(43, 95)
        Me.ExLabel15.Name = "ExLabel15"
        Me.ExLabel15.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel15.TabIndex = 640
        Me.ExLabel15.Text = "入力者"
        Me.ExLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hide_KanriNo1
        '
        Me.hide_KanriNo1.AutoColor = False
        Me.hide_KanriNo1.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo1.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo1.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo1.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo1.IsKey = False
        Me.hide_KanriNo1.IsKeyEnabled = False
        Me.hide_KanriNo1.Location = New System.Drawing.Point(159, 312)
        Me.hide_KanriNo1.Name = "hide_KanriNo1"
        Me.hide_KanriNo1.Size = New System.Drawing.Size(130, 20)
        Me.hide_KanriNo1.TabIndex = 644
        Me.hide_KanriNo1.Text = "非表示管理番号"
        Me.hide_KanriNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo1.Visible = False
        '
        'btnSearch_Syain
        '
        Me.btnSearch_Syain.AutoColor = True
        Me.btnSearch_Syain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Syain.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Syain.FlatAppearance.BorderSize = 0
        Me.btnSearch_Syain.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Syain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Syain.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Syain.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Syain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Syain.ImageKey = "さがす.png"
        Me.btnSearch_Syain.ImageList = Me.btnImgListSearch
        Me.btnSearch_Syain.ImageOffKey = "さがす.png"
        Me.btnSearch_Syain.ImageOnKey = "さがすON.png"
        Me.btnSearch_Syain.IsKey = True
        Me.btnSearch_Syain.IsKeyEnabled = True
        Me.btnSearch_Syain.Location = New System.Drawing.Point(228, 89)
        Me.btnSearch_Syain.Name = "btnSearch_Syain"
        Me.btnSearch_Syain.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Syain.TabIndex = 645
        Me.btnSearch_Syain.TabStop = False
        Me.btnSearch_Syain.UseVisualStyleBackColor = False
        '
        'txt_Mitsumori_Id
        '
        Me.txt_Mitsumori_Id.AutoColor = True
        Me.txt_Mitsumori_Id.DefaultColor = System.Drawing.Color.Empty
        Me.txt_Mitsumori_Id.DropDown.AllowDrop = False
        Me.txt_Mitsumori_Id.FocusColor = System.Drawing.Color.Empty
        Me.txt_Mitsumori_Id.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Mitsumori_Id.HighlightText = True
        Me.txt_Mitsumori_Id.IsKey = True
        Me.txt_Mitsumori_Id.IsKeyEnabled = True
        Me.txt_Mitsumori_Id.IsZeroSupplement = False
        Me.txt_Mitsumori_Id.Location = New System.Drawing.Point(148, 145)
        Me.txt_Mitsumori_Id.Name = "txt_Mitsumori_Id"
        Me.txt_Mitsumori_Id.Size = New System.Drawing.Size(697, 23)
        Me.txt_Mitsumori_Id.TabIndex = 2
        Me.txt_Mitsumori_Id.Text = "あいうえおかきくけこさしすせそたちつてと"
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
        Me.ExLabel1.Location = New System.Drawing.Point(53, 185)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel1.TabIndex = 647
        Me.ExLabel1.Text = "印刷ID"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel5
        '
        Me.ExLabel5.AutoColor = True
        Me.ExLabel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel5.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel5.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel5.IsKey = False
        Me.ExLabel5.IsKeyEnabled = False
        Me.ExLabel5.Location = New System.Drawing.Point(630, 184)
        Me.ExLabel5.Name = "ExLabel5"
        Me.ExLabel5.Size = New System.Drawing.Size(139, 23)
        Me.ExLabel5.TabIndex = 648
        Me.ExLabel5.Text = "寸法"
        Me.ExLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_Sunpou1
        '
        Me.num_Sunpou1.AutoColor = True
        Me.num_Sunpou1.DefaultColor = System.Drawing.Color.Empty
        Me.num_Sunpou1.DropDown.AllowDrop = False
        Me.num_Sunpou1.Fields.IntegerPart.MinDigits = 1
        Me.num_Sunpou1.FocusColor = System.Drawing.Color.Empty
        Me.num_Sunpou1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Sunpou1.HighlightText = True
        Me.num_Sunpou1.IsKey = False
        Me.num_Sunpou1.IsKeyEnabled = True
        Me.num_Sunpou1.Location = New System.Drawing.Point(775, 184)
        Me.num_Sunpou1.Name = "num_Sunpou1"
        Me.num_Sunpou1.PopUpCalculator.AllowPopUp = False
        Me.num_Sunpou1.Size = New System.Drawing.Size(68, 23)
        Me.num_Sunpou1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(848, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 15)
        Me.Label2.TabIndex = 650
        Me.Label2.Text = "mm ×"
        '
        'num_Sunpou2
        '
        Me.num_Sunpou2.AutoColor = True
        Me.num_Sunpou2.DefaultColor = System.Drawing.Color.Empty
        Me.num_Sunpou2.DropDown.AllowDrop = False
        Me.num_Sunpou2.Fields.IntegerPart.MinDigits = 1
        Me.num_Sunpou2.FocusColor = System.Drawing.Color.Empty
        Me.num_Sunpou2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Sunpou2.HighlightText = True
        Me.num_Sunpou2.IsKey = False
        Me.num_Sunpou2.IsKeyEnabled = True
        Me.num_Sunpou2.Location = New System.Drawing.Point(896, 184)
        Me.num_Sunpou2.Name = "num_Sunpou2"
        Me.num_Sunpou2.PopUpCalculator.AllowPopUp = False
        Me.num_Sunpou2.Size = New System.Drawing.Size(68, 23)
        Me.num_Sunpou2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(969, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 15)
        Me.Label3.TabIndex = 652
        Me.Label3.Text = "mm"
        '
        'ExLabel7
        '
        Me.ExLabel7.AutoColor = True
        Me.ExLabel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel7.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel7.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel7.ForeColor = System.Drawing.Color.Red
        Me.ExLabel7.IsKey = False
        Me.ExLabel7.IsKeyEnabled = False
        Me.ExLabel7.Location = New System.Drawing.Point(53, 218)
        Me.ExLabel7.Name = "ExLabel7"
        Me.ExLabel7.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel7.TabIndex = 653
        Me.ExLabel7.Text = "得意先"
        Me.ExLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_TkName
        '
        Me.txt_TkName.AutoColor = True
        Me.txt_TkName.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TkName.DropDown.AllowDrop = False
        Me.txt_TkName.FocusColor = System.Drawing.Color.Empty
        Me.txt_TkName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TkName.HighlightText = True
        Me.txt_TkName.IsKey = False
        Me.txt_TkName.IsKeyEnabled = True
        Me.txt_TkName.IsZeroSupplement = False
        Me.txt_TkName.Location = New System.Drawing.Point(158, 218)
        Me.txt_TkName.Name = "txt_TkName"
        Me.txt_TkName.Size = New System.Drawing.Size(424, 23)
        Me.txt_TkName.TabIndex = 6
        Me.txt_TkName.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'ExLabel8
        '
        Me.ExLabel8.AutoColor = True
        Me.ExLabel8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel8.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel8.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel8.ForeColor = System.Drawing.Color.Red
        Me.ExLabel8.IsKey = False
        Me.ExLabel8.IsKeyEnabled = False
        Me.ExLabel8.Location = New System.Drawing.Point(53, 278)
        Me.ExLabel8.Name = "ExLabel8"
        Me.ExLabel8.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel8.TabIndex = 655
        Me.ExLabel8.Text = "受注名称"
        Me.ExLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_ShName
        '
        Me.txt_ShName.AutoColor = True
        Me.txt_ShName.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShName.DropDown.AllowDrop = False
        Me.txt_ShName.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShName.HighlightText = True
        Me.txt_ShName.IsKey = False
        Me.txt_ShName.IsKeyEnabled = True
        Me.txt_ShName.IsZeroSupplement = False
        Me.txt_ShName.Location = New System.Drawing.Point(158, 278)
        Me.txt_ShName.Name = "txt_ShName"
        Me.txt_ShName.Size = New System.Drawing.Size(424, 23)
        Me.txt_ShName.TabIndex = 9
        Me.txt_ShName.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'ExLabel9
        '
        Me.ExLabel9.AutoColor = True
        Me.ExLabel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel9.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel9.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel9.IsKey = False
        Me.ExLabel9.IsKeyEnabled = False
        Me.ExLabel9.Location = New System.Drawing.Point(54, 332)
        Me.ExLabel9.Name = "ExLabel9"
        Me.ExLabel9.Size = New System.Drawing.Size(104, 33)
        Me.ExLabel9.TabIndex = 657
        Me.ExLabel9.Text = "受注数量"
        Me.ExLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_Suryo1
        '
        Me.num_Suryo1.AutoColor = True
        Me.num_Suryo1.DefaultColor = System.Drawing.Color.Empty
        Me.num_Suryo1.DropDown.AllowDrop = False
        Me.num_Suryo1.Fields.IntegerPart.MinDigits = 1
        Me.num_Suryo1.FocusColor = System.Drawing.Color.Empty
        Me.num_Suryo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Suryo1.HighlightText = True
        Me.num_Suryo1.IsKey = False
        Me.num_Suryo1.IsKeyEnabled = True
        Me.num_Suryo1.Location = New System.Drawing.Point(160, 333)
        Me.num_Suryo1.Name = "num_Suryo1"
        Me.num_Suryo1.PopUpCalculator.AllowPopUp = False
        Me.num_Suryo1.Size = New System.Drawing.Size(130, 31)
        Me.num_Suryo1.TabIndex = 16
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, デザイン"
        Me.spdList.AutoColor = True
        Me.spdList.BackColor = System.Drawing.SystemColors.Control
        Me.spdList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdList.DefaultColor = System.Drawing.Color.Empty
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.FocusColor = System.Drawing.Color.Empty
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdList.IsKey = False
        Me.spdList.IsKeyEnabled = True
        Me.spdList.Location = New System.Drawing.Point(52, 371)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(967, 223)
        Me.spdList.TabIndex = 22
        Me.spdList.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.spdSheet.ColumnCount = 10
        Me.spdSheet.RowCount = 9
        Me.spdSheet.AllowNoteEdit = True
        Me.spdSheet.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spdSheet.Cells.Get(0, 0).CellType = CellType10
        Me.spdSheet.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Cells.Get(0, 0).Locked = True
        Me.spdSheet.Cells.Get(0, 0).TabStop = False
        Me.spdSheet.Cells.Get(0, 0).Value = "デザイン"
        Me.spdSheet.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType18.DecimalPlaces = 0
        CellType18.MaximumValue = 10000000.0R
        CellType18.MinimumValue = -10000000.0R
        Me.spdSheet.Cells.Get(0, 1).CellType = CellType18
        Me.spdSheet.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 1).TabStop = True
        Me.spdSheet.Cells.Get(0, 1).Value = 12345
        Me.spdSheet.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType19.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        CellType19.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        Me.spdSheet.Cells.Get(0, 2).CellType = CellType19
        Me.spdSheet.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 2).TabStop = True
        Me.spdSheet.Cells.Get(0, 2).Value = 0
        Me.spdSheet.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Picture11.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture11.TransparencyColor = System.Drawing.Color.Empty
        Picture11.TransparencyTolerance = 0
        CellType14.BackgroundImage = Picture11
        CellType14.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DBCS
        CellType14.MaxLength = 40
        Me.spdSheet.Cells.Get(0, 3).CellType = CellType14
        Me.spdSheet.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Cells.Get(0, 3).Value = "123456789012345678901234567890"
        Me.spdSheet.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 4).BackColor = System.Drawing.Color.White
        Picture12.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture12.TransparencyColor = System.Drawing.Color.Empty
        Picture12.TransparencyTolerance = 0
        CellType20.BackgroundImage = Picture12
        CellType20.DecimalPlaces = 0
        CellType20.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType20.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType20.NegativeRed = True
        CellType20.Separator = ","
        CellType20.ShowCurrencySymbol = False
        CellType20.ShowSeparator = True
        Me.spdSheet.Cells.Get(0, 4).CellType = CellType20
        Me.spdSheet.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 4).TabStop = True
        Me.spdSheet.Cells.Get(0, 4).Value = "1234"
        Me.spdSheet.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Picture8.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture8.TransparencyColor = System.Drawing.Color.Empty
        Picture8.TransparencyTolerance = 0
        CellType13.BackgroundImage = Picture8
        CellType13.MaxLength = 30
        Me.spdSheet.Cells.Get(0, 5).CellType = CellType13
        Me.spdSheet.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Cells.Get(0, 5).Value = "×"
        Me.spdSheet.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 6).BackColor = System.Drawing.Color.White
        CellType11.DecimalPlaces = 2
        CellType11.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CellType11.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CellType11.Separator = ","
        CellType11.ShowCurrencySymbol = False
        CellType11.ShowSeparator = True
        Me.spdSheet.Cells.Get(0, 6).CellType = CellType11
        Me.spdSheet.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 6).TabStop = True
        Me.spdSheet.Cells.Get(0, 6).Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.spdSheet.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 7).BackColor = System.Drawing.Color.White
        CellType12.DecimalPlaces = 2
        CellType12.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CellType12.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CellType12.Separator = ","
        CellType12.ShowCurrencySymbol = False
        CellType12.ShowSeparator = True
        Me.spdSheet.Cells.Get(0, 7).CellType = CellType12
        Me.spdSheet.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 7).TabStop = True
        Me.spdSheet.Cells.Get(0, 7).Value = New Decimal(New Integer() {1234, 0, 0, 0})
        Me.spdSheet.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 8).BackColor = System.Drawing.Color.White
        Picture17.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture17.TransparencyColor = System.Drawing.Color.Empty
        Picture17.TransparencyTolerance = 0
        CellType16.BackgroundImage = Picture17
        CellType16.DecimalPlaces = 0
        CellType16.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType16.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType16.NegativeRed = True
        CellType16.Separator = ","
        CellType16.ShowCurrencySymbol = False
        CellType16.ShowSeparator = True
        Me.spdSheet.Cells.Get(0, 8).CellType = CellType16
        Me.spdSheet.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 8).TabStop = True
        Me.spdSheet.Cells.Get(0, 8).Value = "1234"
        Me.spdSheet.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 9).BackColor = System.Drawing.Color.White
        Picture13.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture13.TransparencyColor = System.Drawing.Color.Empty
        Picture13.TransparencyTolerance = 0
        CellType17.BackgroundImage = Picture13
        CellType17.DecimalPlaces = 0
        CellType17.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType17.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType17.NegativeRed = True
        CellType17.Separator = ","
        CellType17.ShowCurrencySymbol = False
        CellType17.ShowSeparator = True
        Me.spdSheet.Cells.Get(0, 9).CellType = CellType17
        Me.spdSheet.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 9).TabStop = True
        Me.spdSheet.Cells.Get(0, 9).Value = "1234"
        Me.spdSheet.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spdSheet.Cells.Get(1, 0).CellType = CellType9
        Me.spdSheet.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Cells.Get(1, 0).Locked = True
        Me.spdSheet.Cells.Get(1, 0).TabStop = False
        Me.spdSheet.Cells.Get(1, 0).Value = "版　　下"
        Me.spdSheet.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType21.DecimalPlaces = 0
        CellType21.MaximumValue = 10000000.0R
        CellType21.MinimumValue = -10000000.0R
        Me.spdSheet.Cells.Get(1, 1).CellType = CellType21
        Me.spdSheet.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(1, 1).TabStop = True
        Me.spdSheet.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CellType15.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        CellType15.Picture = CType(resources.GetObject("ButtonCellType2.Picture"), System.Drawing.Image)
        Me.spdSheet.Cells.Get(1, 2).CellType = CellType15
        Me.spdSheet.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(1, 2).TabStop = True
        Me.spdSheet.Cells.Get(1, 2).Value = 0
        Me.spdSheet.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Picture10.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture10.TransparencyColor = System.Drawing.Color.Empty
        Picture10.TransparencyTolerance = 0
        CellType22.BackgroundImage = Picture10
        CellType22.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DBCS
        CellType22.MaxLength = 40
        Me.spdSheet.Cells.Get(1, 3).CellType = CellType22
        Me.spdSheet.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(1, 4).BackColor = System.Drawing.Color.White
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
