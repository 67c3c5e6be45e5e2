Partial Class MMX102
    Inherits CommonForm.MasterFormWide
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX102))
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture1 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Bottom)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture2 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Bottom)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture3 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Bottom)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.btnImgListSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_EditMsg = New System.Windows.Forms.Label()
        Me.ExLabel11 = New CommonControl.ExLabel()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSHcopy = New CommonControl.ExCustomButton()
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.ExLabel2 = New CommonControl.ExLabel()
        Me.dte_MitsumoriYmd = New CommonControl.ExDate(Me.components)
        Me.dsp_InputName = New CommonControl.ExLabel()
        Me.txt_InputCode = New CommonControl.ExText()
        Me.ExLabel15 = New CommonControl.ExLabel()
        Me.hide_KanriNo = New CommonControl.ExLabel()
        Me.btnSearch_Syain = New CommonControl.ExSearchButton()
        Me.txt_Mitsumori_Id = New CommonControl.ExText()
        Me.ExLabel7 = New CommonControl.ExLabel()
        Me.txt_TkName = New CommonControl.ExText()
        Me.ExLabel8 = New CommonControl.ExLabel()
        Me.txt_ShName = New CommonControl.ExText()
        Me.ExLabel9 = New CommonControl.ExLabel()
        Me.num_Suryo = New CommonControl.ExNumber(Me.components)
        Me.spdList = New CommonControl.ExSpread()
        Me.spdSheet = New FarPoint.Win.Spread.SheetView()
        Me.spdSagyo = New CommonControl.ExSpread()
        Me.spdSagyo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdInsatsu = New CommonControl.ExSpread()
        Me.spdInsatsu_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spdKako = New CommonControl.ExSpread()
        Me.spdKako_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.dsp_UriTotal = New CommonControl.ExLabel()
        Me.dsp_IriTotal = New CommonControl.ExLabel()
        Me.ExLabel3 = New CommonControl.ExLabel()
        Me.dsp_Arariritsu = New CommonControl.ExLabel()
        Me.dsp_Ararigaku = New CommonControl.ExLabel()
        Me.ExLabel12 = New CommonControl.ExLabel()
        Me.ExLabel1 = New CommonControl.ExLabel()
        Me.txt_Biko = New CommonControl.ExText()
        Me.ExLabel4 = New CommonControl.ExLabel()
        Me.ExLabel5 = New CommonControl.ExLabel()
        Me.ExLabel6 = New CommonControl.ExLabel()
        Me.ExLabel10 = New CommonControl.ExLabel()
        Me.ExLabel13 = New CommonControl.ExLabel()
        Me.dsp_SeisanSogaku = New CommonControl.ExLabel()
        Me.num_KeihiRitsu = New CommonControl.ExNumber(Me.components)
        Me.num_Warisu = New CommonControl.ExNumber(Me.components)
        Me.dsp_EigyoKanrihi = New CommonControl.ExLabel()
        Me.dsp_HanbaiSogaku = New CommonControl.ExLabel()
        Me.ExLabel18 = New CommonControl.ExLabel()
        Me.ExLabel19 = New CommonControl.ExLabel()
        Me.ExLabel20 = New CommonControl.ExLabel()
        Me.ExLabel21 = New CommonControl.ExLabel()
        Me.ExLabel22 = New CommonControl.ExLabel()
        Me.num_HanbaiTanka = New CommonControl.ExNumber(Me.components)
        Me.num_LastTanka = New CommonControl.ExNumber(Me.components)
        Me.dsp_SaisyuSogakukei = New CommonControl.ExLabel()
        Me.num_Unchin = New CommonControl.ExNumber(Me.components)
        Me.num_Maisu = New CommonControl.ExNumber(Me.components)
        Me.btnSearch_MitsumoriID = New CommonControl.ExSearchButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dsp_HonsyaCnt = New CommonControl.ExLabel()
        Me.ExLabel24 = New CommonControl.ExLabel()
        Me.ExLabel25 = New CommonControl.ExLabel()
        Me.ExLabel26 = New CommonControl.ExLabel()
        Me.num_IdEda = New CommonControl.ExNumber(Me.components)
        Me.ExLabel27 = New CommonControl.ExLabel()
        Me.dsp_MitsumoriNo = New CommonControl.ExLabel()
        Me.cbxFdrLock = New CommonControl.ExCheckBox()
        Me.pdc_PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.repCtrl = New AdvanceSoftware.VBReport7.Xlsx.XlsxReport(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_AiteTanto = New CommonControl.ExText()
        Me.btnBikoEdit = New CommonControl.ExCustomButton()
        Me.ToolTipText = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnInsatsuAddRow = New CommonControl.ExCustomButton()
        Me.btnInsatsuInsRow = New CommonControl.ExCustomButton()
        Me.btnInsatsuDelRow = New CommonControl.ExCustomButton()
        Me.btnKakoDelRow = New CommonControl.ExCustomButton()
        Me.btnKakoInsRow = New CommonControl.ExCustomButton()
        Me.btnKakoAddRow = New CommonControl.ExCustomButton()
        Me.cbx_Suryo = New CommonControl.ExComboBox()
        Me.btnHistoryReport = New CommonControl.ExCustomButton()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_InputCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TkName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ShName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Suryo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSagyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSagyo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdInsatsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdInsatsu_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdKako, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdKako_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Biko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_KeihiRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Warisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_HanbaiTanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_LastTanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Unchin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_Maisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_IdEda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_AiteTanto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.None
        Me.Panel2.Location = New System.Drawing.Point(459, 56)
        Me.Panel2.Size = New System.Drawing.Size(116, 35)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(106, 24)
        Me.lblMenuBarTitle1.Text = "原価計算"
        Me.lblMenuBarTitle1.Visible = False
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMenuBarTitle2.Location = New System.Drawing.Point(12, 39)
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(58, 24)
        Me.lblMenuBarTitle2.Text = "入力"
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
        Me.Label1.Size = New System.Drawing.Size(103, _MAXDETAIL_KAKO)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "取引先管理№"
        '
        'lbl_EditMsg
        '
        Me.lbl_EditMsg.AutoSize = True
        Me.lbl_EditMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_EditMsg.ForeColor = System.Drawing.Color.Red
        Me.lbl_EditMsg.Location = New System.Drawing.Point(794, 11)
        Me.lbl_EditMsg.Name = "lbl_EditMsg"
        Me.lbl_EditMsg.Size = New System.Drawing.Size(257, 12)
        Me.lbl_EditMsg.TabIndex = 79
        Me.lbl_EditMsg.Text = "データを編集します．．．(枝番ゼロを表示中)"
        Me.lbl_EditMsg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.ExLabel11.Location = New System.Drawing.Point(123, 56)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(75, 23)
        Me.ExLabel11.TabIndex = 131
        Me.ExLabel11.Text = "見積ID"
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "汎用ボタン.png")
        Me.ImageList2.Images.SetKeyName(1, "汎用ボタンON.png")
        '
        'btnSHcopy
        '
        Me.btnSHcopy.AutoColor = True
        Me.btnSHcopy.BackColor = System.Drawing.Color.Transparent
        Me.btnSHcopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSHcopy.DefaultColor = System.Drawing.Color.Empty
        Me.btnSHcopy.Enabled = False
        Me.btnSHcopy.FlatAppearance.BorderSize = 0
        Me.btnSHcopy.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSHcopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSHcopy.FocusColor = System.Drawing.Color.Empty
        Me.btnSHcopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSHcopy.ForeColor = System.Drawing.Color.White
        Me.btnSHcopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSHcopy.ImageKey = "汎用ボタン.png"
        Me.btnSHcopy.ImageList = Me.ImageList2
        Me.btnSHcopy.ImageOffKey = "汎用ボタン.png"
        Me.btnSHcopy.ImageOnKey = "汎用ボタンON.png"
        Me.btnSHcopy.IsKey = False
        Me.btnSHcopy.IsKeyEnabled = True
        Me.btnSHcopy.Location = New System.Drawing.Point(453, 2)
        Me.btnSHcopy.Name = "btnSHcopy"
        Me.btnSHcopy.Size = New System.Drawing.Size(116, 25)
        Me.btnSHcopy.TabIndex = 616
        Me.btnSHcopy.TabStop = False
        Me.btnSHcopy.Text = "［複写］　"
        Me.btnSHcopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSHcopy.UseVisualStyleBackColor = False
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
        Me.ExLabel2.Location = New System.Drawing.Point(123, 31)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(75, 23)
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
        Me.dte_MitsumoriYmd.Location = New System.Drawing.Point(198, 30)
        Me.dte_MitsumoriYmd.Name = "dte_MitsumoriYmd"
        Me.dte_MitsumoriYmd.Size = New System.Drawing.Size(188, 23)
        Me.dte_MitsumoriYmd.TabIndex = 1
        Me.dte_MitsumoriYmd.Value = New Date(2009, 10, _MAXDETAIL_KAKO, 14, 47, 38, 0)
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
        Me.dsp_InputName.Location = New System.Drawing.Point(310, 5)
        Me.dsp_InputName.Name = "dsp_InputName"
        Me.dsp_InputName.Size = New System.Drawing.Size(114, 23)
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
        Me.txt_InputCode.Location = New System.Drawing.Point(198, 5)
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
        Me.ExLabel15.Location = New System.Drawing.Point(123, 7)
        Me.ExLabel15.Name = "ExLabel15"
        Me.ExLabel15.Size = New System.Drawing.Size(75, 23)
        Me.ExLabel15.TabIndex = 640
        Me.ExLabel15.Text = "入力者"
        Me.ExLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hide_KanriNo
        '
        Me.hide_KanriNo.AutoColor = False
        Me.hide_KanriNo.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo.IsKey = True
        Me.hide_KanriNo.IsKeyEnabled = False
        Me.hide_KanriNo.Location = New System.Drawing.Point(889, 9)
        Me.hide_KanriNo.Name = "hide_KanriNo"
        Me.hide_KanriNo.Size = New System.Drawing.Size(90, 23)
        Me.hide_KanriNo.TabIndex = 644
        Me.hide_KanriNo.Text = "非表示管理番号"
        Me.hide_KanriNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo.Visible = False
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
        Me.btnSearch_Syain.Location = New System.Drawing.Point(278, 1)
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
        Me.txt_Mitsumori_Id.Location = New System.Drawing.Point(198, 55)
        Me.txt_Mitsumori_Id.Name = "txt_Mitsumori_Id"
        Me.txt_Mitsumori_Id.Size = New System.Drawing.Size(371, 23)
        Me.txt_Mitsumori_Id.TabIndex = 2
        Me.txt_Mitsumori_Id.Text = "あいうえおかきくけこさしすせそたちつてと"
        '
        'ExLabel7
        '
        Me.ExLabel7.AutoColor = True
        Me.ExLabel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel7.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel7.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel7.ForeColor = System.Drawing.Color.Black
        Me.ExLabel7.IsKey = False
        Me.ExLabel7.IsKeyEnabled = False
        Me.ExLabel7.Location = New System.Drawing.Point(579, 33)
        Me.ExLabel7.Name = "ExLabel7"
        Me.ExLabel7.Size = New System.Drawing.Size(86, 23)
        Me.ExLabel7.TabIndex = 653
        Me.ExLabel7.Text = "得意先"
        Me.ExLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_TkName
        '
        Me.txt_TkName.AutoColor = False
        Me.txt_TkName.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TkName.DropDown.AllowDrop = False
        Me.txt_TkName.FocusColor = System.Drawing.Color.Empty
        Me.txt_TkName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TkName.HighlightText = True
        Me.txt_TkName.IsKey = False
        Me.txt_TkName.IsKeyEnabled = True
        Me.txt_TkName.IsZeroSupplement = False
        Me.txt_TkName.Location = New System.Drawing.Point(668, 33)
        Me.txt_TkName.Name = "txt_TkName"
        Me.txt_TkName.Size = New System.Drawing.Size(303, 23)
        Me.txt_TkName.TabIndex = 4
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
        Me.ExLabel8.ForeColor = System.Drawing.Color.Black
        Me.ExLabel8.IsKey = False
        Me.ExLabel8.IsKeyEnabled = False
        Me.ExLabel8.Location = New System.Drawing.Point(579, 57)
        Me.ExLabel8.Name = "ExLabel8"
        Me.ExLabel8.Size = New System.Drawing.Size(86, 23)
        Me.ExLabel8.TabIndex = 655
        Me.ExLabel8.Text = "受注名称"
        Me.ExLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_ShName
        '
        Me.txt_ShName.AutoColor = False
        Me.txt_ShName.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShName.DropDown.AllowDrop = False
        Me.txt_ShName.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShName.HighlightText = True
        Me.txt_ShName.IsKey = False
        Me.txt_ShName.IsKeyEnabled = True
        Me.txt_ShName.IsZeroSupplement = False
        Me.txt_ShName.Location = New System.Drawing.Point(668, 57)
        Me.txt_ShName.Name = "txt_ShName"
        Me.txt_ShName.Size = New System.Drawing.Size(396, 23)
        Me.txt_ShName.TabIndex = 5
        Me.txt_ShName.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'ExLabel9
        '
        Me.ExLabel9.AutoColor = True
        Me.ExLabel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel9.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel9.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel9.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel9.ForeColor = System.Drawing.Color.Black
        Me.ExLabel9.IsKey = False
        Me.ExLabel9.IsKeyEnabled = False
        Me.ExLabel9.Location = New System.Drawing.Point(1074, 6)
        Me.ExLabel9.Name = "ExLabel9"
        Me.ExLabel9.Size = New System.Drawing.Size(152, 29)
        Me.ExLabel9.TabIndex = 657
        Me.ExLabel9.Text = "受注数"
        Me.ExLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_Suryo
        '
        Me.num_Suryo.AutoColor = False
        Me.num_Suryo.DefaultColor = System.Drawing.Color.Empty
        Me.num_Suryo.DropDown.AllowDrop = False
        Me.num_Suryo.Fields.IntegerPart.MinDigits = 1
        Me.num_Suryo.FocusColor = System.Drawing.Color.Empty
        Me.num_Suryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Suryo.HighlightText = True
        Me.num_Suryo.IsKey = False
        Me.num_Suryo.IsKeyEnabled = True
        Me.num_Suryo.Location = New System.Drawing.Point(1044, 5)
        Me.num_Suryo.Name = "num_Suryo"
        Me.num_Suryo.Padding = New System.Windows.Forms.Padding(1, 5, 1, 1)
        Me.num_Suryo.PopUpCalculator.AllowPopUp = False
        Me.num_Suryo.Size = New System.Drawing.Size(26, 42)
        Me.num_Suryo.TabIndex = 10
        Me.num_Suryo.TabStop = False
        Me.num_Suryo.Visible = False
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, 12345"
        Me.spdList.AutoColor = True
        Me.spdList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spdList.DefaultColor = System.Drawing.Color.Empty
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.FocusColor = System.Drawing.Color.Empty
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdList.IsKey = False
        Me.spdList.IsKeyEnabled = True
        Me.spdList.Location = New System.Drawing.Point(403, 84)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(826, 179)
        Me.spdList.TabIndex = 7
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        Me.spdSheet.ColumnCount = 14
        Me.spdSheet.ColumnHeader.RowCount = 2
        Me.spdSheet.RowCount = 8
        Me.spdSheet.AllowNoteEdit = True
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.MaximumValue = 10000000.0R
        NumberCellType1.MinimumValue = -10000000.0R
        Me.spdSheet.Cells.Get(0, 0).CellType = NumberCellType1
        Me.spdSheet.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 0).TabStop = True
        Me.spdSheet.Cells.Get(0, 0).Value = 12345
        Me.spdSheet.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        Me.spdSheet.Cells.Get(0, 1).CellType = ButtonCellType1
        Me.spdSheet.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Cells.Get(0, 1).TabStop = False
        Me.spdSheet.Cells.Get(0, 1).Value = 0
        Me.spdSheet.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        TextCellType1.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DoubleByte
        TextCellType1.MaxLength = 50
        Me.spdSheet.Cells.Get(0, 2).CellType = TextCellType1
        Me.spdSheet.Cells.Get(0, 2).ColumnSpan = 5
        Picture1.AlignVert = FarPoint.Win.VerticalAlignment.Bottom
        Picture1.TransparencyColor = System.Drawing.Color.Empty
        Picture1.TransparencyTolerance = 0
        TextCellType2.BackgroundImage = Picture1
        TextCellType2.MaxLength = 30
        Me.spdSheet.Cells.Get(0, 3).CellType = TextCellType2
        Me.spdSheet.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdSheet.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Cells.Get(0, 3).Value = "Ｋ判 NEWビジョン"
        Me.spdSheet.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 5).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Picture2.AlignVert = FarPoint.Win.VerticalAlignment.Bottom
        Picture2.TransparencyColor = System.Drawing.Color.Empty
        Picture2.TransparencyTolerance = 0
        TextCellType3.BackgroundImage = Picture2
        TextCellType3.MaxLength = 30
        Me.spdSheet.Cells.Get(0, 5).CellType = TextCellType3
        Me.spdSheet.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdSheet.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Cells.Get(0, 5).Value = "1234"
        Me.spdSheet.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 6).BackColor = System.Drawing.Color.White
        Picture3.AlignVert = FarPoint.Win.VerticalAlignment.Bottom
        Picture3.TransparencyColor = System.Drawing.Color.Empty
        Picture3.TransparencyTolerance = 0
        TextCellType4.BackgroundImage = Picture3
        TextCellType4.MaxLength = 30
        Me.spdSheet.Cells.Get(0, 6).CellType = TextCellType4
        Me.spdSheet.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Cells.Get(0, 6).Value = "MEMO"
        Me.spdSheet.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Cells.Get(0, 7).CellType = TextCellType5
        Me.spdSheet.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Cells.Get(0, 7).Locked = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()

    End Sub
End Class
