<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX900
    Inherits CommonForm.MasterForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX900))
        Dim CultureInfo1 As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("ja-JP", False)
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim Picture11 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType4 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim DateTimeCellType5 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType6 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim DateTimeCellType7 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType8 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType9 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType10 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType11 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType12 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType13 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType14 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType15 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType16 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType17 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType18 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType19 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType20 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim DateTimeCellType21 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim Picture1 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Dim NumberCellType4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Me.dte_SETSURITSU_BI = New CommonControl.ExDate(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.DropDownButton5 = New GrapeCity.Win.Editors.DropDownButton()
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton()
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.DropDownButton7 = New GrapeCity.Win.Editors.DropDownButton()
        Me.txt_DAIHYOSYA = New CommonControl.ExText()
        Me.txt_FAX = New CommonControl.ExText()
        Me.txt_TEL = New CommonControl.ExText()
        Me.txt_ADR2 = New CommonControl.ExText()
        Me.txt_POST = New CommonControl.ExText()
        Me.txt_ADR1 = New CommonControl.ExText()
        Me.txt_KAISYA_RYAKU = New CommonControl.ExText()
        Me.txt_KAISYA_KANA = New CommonControl.ExText()
        Me.ExLabel9 = New CommonControl.ExLabel()
        Me.ExLabel1 = New CommonControl.ExLabel()
        Me.txt_KAISYA_NAME = New CommonControl.ExText()
        Me.ExLabel8 = New CommonControl.ExLabel()
        Me.ExLabel7 = New CommonControl.ExLabel()
        Me.ExLabel6 = New CommonControl.ExLabel()
        Me.ExLabel2 = New CommonControl.ExLabel()
        Me.ExLabel4 = New CommonControl.ExLabel()
        Me.ExLabel3 = New CommonControl.ExLabel()
        Me.pnl_TAX_RND_KBN = New CommonControl.ExPanel()
        Me.ExRadioButton7 = New CommonControl.ExRadioButton()
        Me.rdoMadoUriageKbn2 = New CommonControl.ExRadioButton()
        Me.rdoMadoUriageKbn1 = New CommonControl.ExRadioButton()
        Me.ExLabel38 = New CommonControl.ExLabel()
        Me.ExLabel5 = New CommonControl.ExLabel()
        Me.ExLabel10 = New CommonControl.ExLabel()
        Me.ExLabel14 = New CommonControl.ExLabel()
        Me.txt_KISHU_BI = New CommonControl.ExText()
        Me.txt_TUKI_SHIME = New CommonControl.ExText()
        Me.spdTax = New CommonControl.ExSpread()
        Me.spdTax_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ExLabel20 = New CommonControl.ExLabel()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ExLabel12 = New CommonControl.ExLabel()
        Me.ExLabel11 = New CommonControl.ExLabel()
        Me.pnl_MitsumoriJisya_KBN = New CommonControl.ExPanel()
        Me.ExRadioButton1 = New CommonControl.ExRadioButton()
        Me.ExRadioButton2 = New CommonControl.ExRadioButton()
        Me.ExRadioButton3 = New CommonControl.ExRadioButton()
        Me.ExLabel13 = New CommonControl.ExLabel()
        Me.num_FindCount = New CommonControl.ExNumber(Me.components)
        Me.ExLabel15 = New CommonControl.ExLabel()
        Me.pnlHistoryReport = New CommonControl.ExPanel()
        Me.lbl_PdfDir = New CommonControl.ExLabel()
        Me.txt_PdfDir = New CommonControl.ExText()
        Me.btnSearch_Dir = New CommonControl.ExSearchButton()
        Me.btnImgListSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.cmb_PdfPrinter = New CommonControl.ExComboBox()
        Me.lbl_PdfPrinter = New CommonControl.ExLabel()
        Me.erb1 = New CommonControl.ExRadioButton()
        Me.erb0 = New CommonControl.ExRadioButton()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.dte_SETSURITSU_BI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_DAIHYOSYA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_FAX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TEL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ADR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_POST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_ADR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAISYA_RYAKU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAISYA_KANA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_KAISYA_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_TAX_RND_KBN.SuspendLayout()
        CType(Me.txt_KISHU_BI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TUKI_SHIME, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdTax_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_MitsumoriJisya_KBN.SuspendLayout()
        CType(Me.num_FindCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHistoryReport.SuspendLayout()
        CType(Me.txt_PdfDir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(1055, 82)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(187, 29)
        Me.lblMenuBarTitle1.Text = "会社基本情報"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(129, 29)
        Me.lblMenuBarTitle2.Text = "登録保守"
        '
        'dte_SETSURITSU_BI
        '
        Me.dte_SETSURITSU_BI.AutoColor = True
        Me.dte_SETSURITSU_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_SETSURITSU_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_SETSURITSU_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_SETSURITSU_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_SETSURITSU_BI.IsKey = False
        Me.dte_SETSURITSU_BI.IsKeyEnabled = False
        Me.dte_SETSURITSU_BI.Location = New System.Drawing.Point(209, 284)
        Me.dte_SETSURITSU_BI.Name = "dte_SETSURITSU_BI"
        Me.dte_SETSURITSU_BI.Size = New System.Drawing.Size(188, 23)
        Me.dte_SETSURITSU_BI.TabIndex = 9
        Me.dte_SETSURITSU_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'DropDownButton5
        '
        Me.DropDownButton5.Name = "DropDownButton5"
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'DropDownButton7
        '
        Me.DropDownButton7.Name = "DropDownButton7"
        '
        'txt_DAIHYOSYA
        '
        Me.txt_DAIHYOSYA.AutoColor = True
        Me.txt_DAIHYOSYA.DefaultColor = System.Drawing.Color.Empty
        Me.txt_DAIHYOSYA.DropDown.AllowDrop = False
        Me.txt_DAIHYOSYA.FocusColor = System.Drawing.Color.Empty
        Me.txt_DAIHYOSYA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_DAIHYOSYA.HighlightText = True
        Me.txt_DAIHYOSYA.IsKey = False
        Me.txt_DAIHYOSYA.IsKeyEnabled = False
        Me.txt_DAIHYOSYA.IsZeroSupplement = False
        Me.txt_DAIHYOSYA.Location = New System.Drawing.Point(209, 261)
        Me.txt_DAIHYOSYA.MaxLength = 1
        Me.txt_DAIHYOSYA.Name = "txt_DAIHYOSYA"
        Me.txt_DAIHYOSYA.Size = New System.Drawing.Size(188, 23)
        Me.txt_DAIHYOSYA.TabIndex = 8
        '
        'txt_FAX
        '
        Me.txt_FAX.AutoColor = True
        Me.txt_FAX.DefaultColor = System.Drawing.Color.Empty
        Me.txt_FAX.DropDown.AllowDrop = False
        Me.txt_FAX.FocusColor = System.Drawing.Color.Empty
        Me.txt_FAX.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_FAX.HighlightText = True
        Me.txt_FAX.IsKey = False
        Me.txt_FAX.IsKeyEnabled = False
        Me.txt_FAX.IsZeroSupplement = False
        Me.txt_FAX.Location = New System.Drawing.Point(397, 238)
        Me.txt_FAX.Name = "txt_FAX"
        Me.txt_FAX.Size = New System.Drawing.Size(188, 23)
        Me.txt_FAX.TabIndex = 7
        '
        'txt_TEL
        '
        Me.txt_TEL.AutoColor = True
        Me.txt_TEL.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TEL.DropDown.AllowDrop = False
        Me.txt_TEL.FocusColor = System.Drawing.Color.Empty
        Me.txt_TEL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_TEL.HighlightText = True
        Me.txt_TEL.IsKey = False
        Me.txt_TEL.IsKeyEnabled = False
        Me.txt_TEL.IsZeroSupplement = False
        Me.txt_TEL.Location = New System.Drawing.Point(209, 238)
        Me.txt_TEL.Name = "txt_TEL"
        Me.txt_TEL.Size = New System.Drawing.Size(188, 23)
        Me.txt_TEL.TabIndex = 6
        '
        'txt_ADR2
        '
        Me.txt_ADR2.AutoColor = True
        Me.txt_ADR2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ADR2.DropDown.AllowDrop = False
        Me.txt_ADR2.FocusColor = System.Drawing.Color.Empty
        Me.txt_ADR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_ADR2.HighlightText = True
        Me.txt_ADR2.IsKey = False
        Me.txt_ADR2.IsKeyEnabled = False
        Me.txt_ADR2.IsZeroSupplement = False
        Me.txt_ADR2.Location = New System.Drawing.Point(209, 215)
        Me.txt_ADR2.Name = "txt_ADR2"
        Me.txt_ADR2.Size = New System.Drawing.Size(376, 23)
        Me.txt_ADR2.TabIndex = 5
        '
        'txt_POST
        '
        Me.txt_POST.AutoColor = True
        Me.txt_POST.DefaultColor = System.Drawing.Color.Empty
        Me.txt_POST.DropDown.AllowDrop = False
        Me.txt_POST.FocusColor = System.Drawing.Color.Empty
        Me.txt_POST.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_POST.HighlightText = True
        Me.txt_POST.IsKey = False
        Me.txt_POST.IsKeyEnabled = False
        Me.txt_POST.IsZeroSupplement = False
        Me.txt_POST.Location = New System.Drawing.Point(209, 169)
        Me.txt_POST.Name = "txt_POST"
        Me.txt_POST.Size = New System.Drawing.Size(125, 23)
        Me.txt_POST.TabIndex = 3
        '
        'txt_ADR1
        '
        Me.txt_ADR1.AutoColor = True
        Me.txt_ADR1.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ADR1.DropDown.AllowDrop = False
        Me.txt_ADR1.FocusColor = System.Drawing.Color.Empty
        Me.txt_ADR1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_ADR1.HighlightText = True
        Me.txt_ADR1.IsKey = False
        Me.txt_ADR1.IsKeyEnabled = False
        Me.txt_ADR1.IsZeroSupplement = False
        Me.txt_ADR1.Location = New System.Drawing.Point(209, 192)
        Me.txt_ADR1.Name = "txt_ADR1"
        Me.txt_ADR1.Size = New System.Drawing.Size(376, 23)
        Me.txt_ADR1.TabIndex = 4
        '
        'txt_KAISYA_RYAKU
        '
        Me.txt_KAISYA_RYAKU.AutoColor = True
        Me.txt_KAISYA_RYAKU.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAISYA_RYAKU.DropDown.AllowDrop = False
        Me.txt_KAISYA_RYAKU.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAISYA_RYAKU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_KAISYA_RYAKU.HighlightText = True
        Me.txt_KAISYA_RYAKU.IsKey = False
        Me.txt_KAISYA_RYAKU.IsKeyEnabled = False
        Me.txt_KAISYA_RYAKU.IsZeroSupplement = False
        Me.txt_KAISYA_RYAKU.Location = New System.Drawing.Point(209, 146)
        Me.txt_KAISYA_RYAKU.Name = "txt_KAISYA_RYAKU"
        Me.txt_KAISYA_RYAKU.Size = New System.Drawing.Size(188, 23)
        Me.txt_KAISYA_RYAKU.TabIndex = 2
        '
        'txt_KAISYA_KANA
        '
        Me.txt_KAISYA_KANA.AutoColor = True
        Me.txt_KAISYA_KANA.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAISYA_KANA.DropDown.AllowDrop = False
        Me.txt_KAISYA_KANA.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAISYA_KANA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_KAISYA_KANA.HighlightText = True
        Me.txt_KAISYA_KANA.IsKey = False
        Me.txt_KAISYA_KANA.IsKeyEnabled = False
        Me.txt_KAISYA_KANA.IsZeroSupplement = False
        Me.txt_KAISYA_KANA.Location = New System.Drawing.Point(209, 123)
        Me.txt_KAISYA_KANA.Name = "txt_KAISYA_KANA"
        Me.txt_KAISYA_KANA.Size = New System.Drawing.Size(376, 23)
        Me.txt_KAISYA_KANA.TabIndex = 1
        '
        'ExLabel9
        '
        Me.ExLabel9.AutoColor = True
        Me.ExLabel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel9.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel9.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel9.IsKey = False
        Me.ExLabel9.IsKeyEnabled = False
        Me.ExLabel9.Location = New System.Drawing.Point(19, 261)
        Me.ExLabel9.Name = "ExLabel9"
        Me.ExLabel9.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel9.TabIndex = 95
        Me.ExLabel9.Text = "代表者名"
        Me.ExLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel1
        '
        Me.ExLabel1.AutoColor = True
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel1.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel1.ForeColor = System.Drawing.Color.Red
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(19, 100)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel1.TabIndex = 98
        Me.ExLabel1.Text = "会社名称"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAISYA_NAME
        '
        Me.txt_KAISYA_NAME.AutoColor = True
        Me.txt_KAISYA_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAISYA_NAME.DropDown.AllowDrop = False
        Me.txt_KAISYA_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAISYA_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_KAISYA_NAME.HighlightText = True
        Me.txt_KAISYA_NAME.IsKey = False
        Me.txt_KAISYA_NAME.IsKeyEnabled = False
        Me.txt_KAISYA_NAME.IsZeroSupplement = False
        Me.txt_KAISYA_NAME.Location = New System.Drawing.Point(209, 100)
        Me.txt_KAISYA_NAME.Name = "txt_KAISYA_NAME"
        Me.txt_KAISYA_NAME.Size = New System.Drawing.Size(376, 23)
        Me.txt_KAISYA_NAME.TabIndex = 0
        '
        'ExLabel8
        '
        Me.ExLabel8.AutoColor = True
        Me.ExLabel8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel8.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel8.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel8.IsKey = False
        Me.ExLabel8.IsKeyEnabled = False
        Me.ExLabel8.Location = New System.Drawing.Point(19, 238)
        Me.ExLabel8.Name = "ExLabel8"
        Me.ExLabel8.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel8.TabIndex = 97
        Me.ExLabel8.Text = "電話番号／ＦＡＸ"
        Me.ExLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel7
        '
        Me.ExLabel7.AutoColor = True
        Me.ExLabel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel7.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel7.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel7.IsKey = False
        Me.ExLabel7.IsKeyEnabled = False
        Me.ExLabel7.Location = New System.Drawing.Point(19, 215)
        Me.ExLabel7.Name = "ExLabel7"
        Me.ExLabel7.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel7.TabIndex = 96
        Me.ExLabel7.Text = "住　所　②"
        Me.ExLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel6
        '
        Me.ExLabel6.AutoColor = True
        Me.ExLabel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel6.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel6.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel6.IsKey = False
        Me.ExLabel6.IsKeyEnabled = False
        Me.ExLabel6.Location = New System.Drawing.Point(19, 192)
        Me.ExLabel6.Name = "ExLabel6"
        Me.ExLabel6.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel6.TabIndex = 92
        Me.ExLabel6.Text = "住　所　①"
        Me.ExLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel2.ForeColor = System.Drawing.Color.Black
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(19, 123)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel2.TabIndex = 82
        Me.ExLabel2.Text = "会社名（カナ）"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel4
        '
        Me.ExLabel4.AutoColor = True
        Me.ExLabel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel4.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel4.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel4.IsKey = False
        Me.ExLabel4.IsKeyEnabled = False
        Me.ExLabel4.Location = New System.Drawing.Point(19, 169)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel4.TabIndex = 88
        Me.ExLabel4.Text = "郵便番号"
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(19, 146)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel3.TabIndex = 89
        Me.ExLabel3.Text = "会社名（略）"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_TAX_RND_KBN
        '
        Me.pnl_TAX_RND_KBN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_TAX_RND_KBN.Controls.Add(Me.ExRadioButton7)
        Me.pnl_TAX_RND_KBN.Controls.Add(Me.rdoMadoUriageKbn2)
        Me.pnl_TAX_RND_KBN.Controls.Add(Me.rdoMadoUriageKbn1)
        Me.pnl_TAX_RND_KBN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnl_TAX_RND_KBN.Location = New System.Drawing.Point(208, 374)
        Me.pnl_TAX_RND_KBN.Name = "pnl_TAX_RND_KBN"
        Me.pnl_TAX_RND_KBN.Size = New System.Drawing.Size(336, 27)
        Me.pnl_TAX_RND_KBN.TabIndex = 13
        '
        'ExRadioButton7
        '
        Me.ExRadioButton7.AutoColor = True
        Me.ExRadioButton7.AutoSize = True
        Me.ExRadioButton7.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton7.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton7.IsKey = False
        Me.ExRadioButton7.IsKeyEnabled = False
        Me.ExRadioButton7.Location = New System.Drawing.Point(197, 3)
        Me.ExRadioButton7.Name = "ExRadioButton7"
        Me.ExRadioButton7.Size = New System.Drawing.Size(89, 19)
        Me.ExRadioButton7.TabIndex = 1
        Me.ExRadioButton7.Text = "四捨五入"
        Me.ExRadioButton7.UseVisualStyleBackColor = True
        Me.ExRadioButton7.Value = "0"
        '
        'rdoMadoUriageKbn2
        '
        Me.rdoMadoUriageKbn2.AutoColor = True
        Me.rdoMadoUriageKbn2.AutoSize = True
        Me.rdoMadoUriageKbn2.DefaultColor = System.Drawing.Color.Empty
        Me.rdoMadoUriageKbn2.FocusColor = System.Drawing.Color.Empty
        Me.rdoMadoUriageKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoMadoUriageKbn2.IsKey = False
        Me.rdoMadoUriageKbn2.IsKeyEnabled = False
        Me.rdoMadoUriageKbn2.Location = New System.Drawing.Point(99, 3)
        Me.rdoMadoUriageKbn2.Name = "rdoMadoUriageKbn2"
        Me.rdoMadoUriageKbn2.Size = New System.Drawing.Size(57, 19)
        Me.rdoMadoUriageKbn2.TabIndex = 0
        Me.rdoMadoUriageKbn2.Text = "切上"
        Me.rdoMadoUriageKbn2.UseVisualStyleBackColor = True
        Me.rdoMadoUriageKbn2.Value = "1"
        '
        'rdoMadoUriageKbn1
        '
        Me.rdoMadoUriageKbn1.AutoColor = True
        Me.rdoMadoUriageKbn1.AutoSize = True
        Me.rdoMadoUriageKbn1.DefaultColor = System.Drawing.Color.Empty
        Me.rdoMadoUriageKbn1.FocusColor = System.Drawing.Color.Empty
        Me.rdoMadoUriageKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdoMadoUriageKbn1.IsKey = False
        Me.rdoMadoUriageKbn1.IsKeyEnabled = False
        Me.rdoMadoUriageKbn1.Location = New System.Drawing.Point(10, 3)
        Me.rdoMadoUriageKbn1.Name = "rdoMadoUriageKbn1"
        Me.rdoMadoUriageKbn1.Size = New System.Drawing.Size(57, 19)
        Me.rdoMadoUriageKbn1.TabIndex = 0
        Me.rdoMadoUriageKbn1.Text = "切捨"
        Me.rdoMadoUriageKbn1.UseVisualStyleBackColor = True
        Me.rdoMadoUriageKbn1.Value = "2"
        '
        'ExLabel38
        '
        Me.ExLabel38.AutoColor = True
        Me.ExLabel38.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel38.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel38.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel38.IsKey = False
        Me.ExLabel38.IsKeyEnabled = False
        Me.ExLabel38.Location = New System.Drawing.Point(18, 374)
        Me.ExLabel38.Name = "ExLabel38"
        Me.ExLabel38.Size = New System.Drawing.Size(190, 27)
        Me.ExLabel38.TabIndex = 91
        Me.ExLabel38.Text = "消費税丸め区分"
        Me.ExLabel38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel5
        '
        Me.ExLabel5.AutoColor = True
        Me.ExLabel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel5.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel5.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel5.IsKey = False
        Me.ExLabel5.IsKeyEnabled = False
        Me.ExLabel5.Location = New System.Drawing.Point(19, 284)
        Me.ExLabel5.Name = "ExLabel5"
        Me.ExLabel5.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel5.TabIndex = 26
        Me.ExLabel5.Text = "設　立　日"
        Me.ExLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel10
        '
        Me.ExLabel10.AutoColor = True
        Me.ExLabel10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel10.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel10.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel10.IsKey = False
        Me.ExLabel10.IsKeyEnabled = False
        Me.ExLabel10.Location = New System.Drawing.Point(18, 325)
        Me.ExLabel10.Name = "ExLabel10"
        Me.ExLabel10.Size = New System.Drawing.Size(190, 23)
        Me.ExLabel10.TabIndex = 107
        Me.ExLabel10.Text = "自社月締日"
        Me.ExLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel14
        '
        Me.ExLabel14.AutoColor = True
        Me.ExLabel14.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel14.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel14.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel14.IsKey = False
        Me.ExLabel14.IsKeyEnabled = False
        Me.ExLabel14.Location = New System.Drawing.Point(284, 325)
        Me.ExLabel14.Name = "ExLabel14"
        Me.ExLabel14.Size = New System.Drawing.Size(177, 23)
        Me.ExLabel14.TabIndex = 104
        Me.ExLabel14.Text = "年度開始月日"
        Me.ExLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KISHU_BI
        '
        Me.txt_KISHU_BI.AutoColor = True
        Me.txt_KISHU_BI.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KISHU_BI.DropDown.AllowDrop = False
        Me.txt_KISHU_BI.FocusColor = System.Drawing.Color.Empty
        Me.txt_KISHU_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_KISHU_BI.HighlightText = True
        Me.txt_KISHU_BI.IsKey = False
        Me.txt_KISHU_BI.IsKeyEnabled = False
        Me.txt_KISHU_BI.IsZeroSupplement = False
        Me.txt_KISHU_BI.Location = New System.Drawing.Point(461, 325)
        Me.txt_KISHU_BI.MaxLength = 1
        Me.txt_KISHU_BI.Name = "txt_KISHU_BI"
        Me.txt_KISHU_BI.Size = New System.Drawing.Size(84, 23)
        Me.txt_KISHU_BI.TabIndex = 11
        '
        'txt_TUKI_SHIME
        '
        Me.txt_TUKI_SHIME.AutoColor = True
        Me.txt_TUKI_SHIME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TUKI_SHIME.DropDown.AllowDrop = False
        Me.txt_TUKI_SHIME.FocusColor = System.Drawing.Color.Empty
        Me.txt_TUKI_SHIME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_TUKI_SHIME.HighlightText = True
        Me.txt_TUKI_SHIME.IsKey = False
        Me.txt_TUKI_SHIME.IsKeyEnabled = False
        Me.txt_TUKI_SHIME.IsZeroSupplement = False
        Me.txt_TUKI_SHIME.Location = New System.Drawing.Point(208, 325)
        Me.txt_TUKI_SHIME.MaxLength = 1
        Me.txt_TUKI_SHIME.Name = "txt_TUKI_SHIME"
        Me.txt_TUKI_SHIME.Size = New System.Drawing.Size(50, 23)
        Me.txt_TUKI_SHIME.TabIndex = 10
        '
        'spdTax
        '
        Me.spdTax.AccessibleDescription = "spdTax, Sheet1, Row 0, Column 0, 1989/04/01"
        Me.spdTax.AutoColor = True
        Me.spdTax.DefaultColor = System.Drawing.Color.Empty
        Me.spdTax.EditModePermanent = True
        Me.spdTax.EditModeReplace = True
        Me.spdTax.FocusColor = System.Drawing.Color.Empty
        Me.spdTax.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTax.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spdTax.IsKey = False
        Me.spdTax.IsKeyEnabled = True
        Me.spdTax.Location = New System.Drawing.Point(612, 121)
        Me.spdTax.Name = "spdTax"
        Me.spdTax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdTax.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdTax_Sheet1})
        Me.spdTax.Size = New System.Drawing.Size(353, 224)
        Me.spdTax.TabIndex = 12
        '
        'spdTax_Sheet1
        '
        Me.spdTax_Sheet1.Reset()
        Me.spdTax_Sheet1.SheetName = "Sheet1"
        Me.spdTax_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdTax_Sheet1.ColumnCount = 3
        Me.spdTax_Sheet1.RowCount = 10
        Me.spdTax_Sheet1.AllowNoteEdit = True
        Picture11.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture11.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture11.TransparencyColor = System.Drawing.Color.Empty
        Picture11.TransparencyTolerance = 0
        DateTimeCellType1.BackgroundImage = Picture11
        DateTimeCellType1.Calendar = CType(resources.GetObject("DateTimeCellType1.Calendar"), System.Globalization.Calendar)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateDefault = New Date(2015, 7, 15, 14, 32, 0, 0)
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2015, 7, 15, 14, 32, 0, 0)
        DateTimeCellType1.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(0, 0).CellType = DateTimeCellType1
        Me.spdTax_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTax_Sheet1.Cells.Get(0, 0).Value = New Date(1989, 4, 1, 0, 0, 0, 0)
        Me.spdTax_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        DateTimeCellType2.Calendar = CType(resources.GetObject("DateTimeCellType2.Calendar"), System.Globalization.Calendar)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType2.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(0, 1).CellType = DateTimeCellType2
        Me.spdTax_Sheet1.Cells.Get(0, 1).Value = New Date(1997, 3, 31, 0, 0, 0, 0)
        NumberCellType1.DecimalPlaces = 1
        NumberCellType1.MaximumValue = 99.9R
        NumberCellType1.MinimumValue = -99.9R
        Me.spdTax_Sheet1.Cells.Get(0, 2).CellType = NumberCellType1
        Me.spdTax_Sheet1.Cells.Get(0, 2).ParseFormatInfo = CType(CultureInfo1.NumberFormat.Clone, System.IFormatProvider)
        CType(Me.spdTax_Sheet1.Cells.Get(0, 2).ParseFormatInfo, System.Globalization.NumberFormatInfo).NumberDecimalDigits = 0
        Me.spdTax_Sheet1.Cells.Get(0, 2).ParseFormatString = "n"
        DateTimeCellType3.Calendar = CType(resources.GetObject("DateTimeCellType3.Calendar"), System.Globalization.Calendar)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType3.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType3.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(1, 0).CellType = DateTimeCellType3
        Me.spdTax_Sheet1.Cells.Get(1, 0).Value = New Date(1997, 4, 1, 0, 0, 0, 0)
        DateTimeCellType4.Calendar = CType(resources.GetObject("DateTimeCellType4.Calendar"), System.Globalization.Calendar)
        DateTimeCellType4.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType4.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType4.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType4.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType4.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType4.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(1, 1).CellType = DateTimeCellType4
        Me.spdTax_Sheet1.Cells.Get(1, 1).Value = New Date(2014, 3, 31, 0, 0, 0, 0)
        NumberCellType2.DecimalPlaces = 1
        NumberCellType2.MaximumValue = 99.9R
        NumberCellType2.MinimumValue = -99.9R
        Me.spdTax_Sheet1.Cells.Get(1, 2).CellType = NumberCellType2
        Me.spdTax_Sheet1.Cells.Get(1, 2).ParseFormatInfo = CType(CultureInfo1.NumberFormat.Clone, System.IFormatProvider)
        CType(Me.spdTax_Sheet1.Cells.Get(1, 2).ParseFormatInfo, System.Globalization.NumberFormatInfo).NumberDecimalDigits = 0
        Me.spdTax_Sheet1.Cells.Get(1, 2).ParseFormatString = "n"
        DateTimeCellType5.Calendar = CType(resources.GetObject("DateTimeCellType5.Calendar"), System.Globalization.Calendar)
        DateTimeCellType5.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType5.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType5.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType5.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType5.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType5.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(2, 0).CellType = DateTimeCellType5
        Me.spdTax_Sheet1.Cells.Get(2, 0).Value = New Date(2014, 4, 1, 0, 0, 0, 0)
        DateTimeCellType6.Calendar = CType(resources.GetObject("DateTimeCellType6.Calendar"), System.Globalization.Calendar)
        DateTimeCellType6.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType6.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType6.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType6.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType6.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType6.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(2, 1).CellType = DateTimeCellType6
        Me.spdTax_Sheet1.Cells.Get(2, 1).Value = New Date(2100, 12, 31, 0, 0, 0, 0)
        NumberCellType3.DecimalPlaces = 1
        NumberCellType3.MaximumValue = 99.9R
        NumberCellType3.MinimumValue = -99.9R
        Me.spdTax_Sheet1.Cells.Get(2, 2).CellType = NumberCellType3
        Me.spdTax_Sheet1.Cells.Get(2, 2).ParseFormatInfo = CType(CultureInfo1.NumberFormat.Clone, System.IFormatProvider)
        CType(Me.spdTax_Sheet1.Cells.Get(2, 2).ParseFormatInfo, System.Globalization.NumberFormatInfo).NumberDecimalDigits = 0
        Me.spdTax_Sheet1.Cells.Get(2, 2).ParseFormatString = "n"
        DateTimeCellType7.Calendar = CType(resources.GetObject("DateTimeCellType7.Calendar"), System.Globalization.Calendar)
        DateTimeCellType7.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType7.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType7.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType7.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType7.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType7.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(3, 0).CellType = DateTimeCellType7
        DateTimeCellType8.Calendar = CType(resources.GetObject("DateTimeCellType8.Calendar"), System.Globalization.Calendar)
        DateTimeCellType8.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType8.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType8.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType8.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType8.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType8.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(3, 1).CellType = DateTimeCellType8
        DateTimeCellType9.Calendar = CType(resources.GetObject("DateTimeCellType9.Calendar"), System.Globalization.Calendar)
        DateTimeCellType9.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType9.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType9.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType9.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType9.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType9.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(4, 0).CellType = DateTimeCellType9
        DateTimeCellType10.Calendar = CType(resources.GetObject("DateTimeCellType10.Calendar"), System.Globalization.Calendar)
        DateTimeCellType10.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType10.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType10.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType10.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType10.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType10.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(4, 1).CellType = DateTimeCellType10
        DateTimeCellType11.Calendar = CType(resources.GetObject("DateTimeCellType11.Calendar"), System.Globalization.Calendar)
        DateTimeCellType11.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType11.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType11.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType11.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType11.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType11.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(5, 0).CellType = DateTimeCellType11
        DateTimeCellType12.Calendar = CType(resources.GetObject("DateTimeCellType12.Calendar"), System.Globalization.Calendar)
        DateTimeCellType12.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType12.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType12.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType12.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType12.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType12.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(5, 1).CellType = DateTimeCellType12
        DateTimeCellType13.Calendar = CType(resources.GetObject("DateTimeCellType13.Calendar"), System.Globalization.Calendar)
        DateTimeCellType13.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType13.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType13.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType13.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType13.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType13.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(6, 0).CellType = DateTimeCellType13
        DateTimeCellType14.Calendar = CType(resources.GetObject("DateTimeCellType14.Calendar"), System.Globalization.Calendar)
        DateTimeCellType14.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType14.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType14.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType14.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType14.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType14.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(6, 1).CellType = DateTimeCellType14
        DateTimeCellType15.Calendar = CType(resources.GetObject("DateTimeCellType15.Calendar"), System.Globalization.Calendar)
        DateTimeCellType15.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType15.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType15.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType15.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType15.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType15.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(7, 0).CellType = DateTimeCellType15
        DateTimeCellType16.Calendar = CType(resources.GetObject("DateTimeCellType16.Calendar"), System.Globalization.Calendar)
        DateTimeCellType16.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType16.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType16.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType16.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType16.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType16.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(7, 1).CellType = DateTimeCellType16
        DateTimeCellType17.Calendar = CType(resources.GetObject("DateTimeCellType17.Calendar"), System.Globalization.Calendar)
        DateTimeCellType17.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType17.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType17.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType17.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType17.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType17.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(8, 0).CellType = DateTimeCellType17
        DateTimeCellType18.Calendar = CType(resources.GetObject("DateTimeCellType18.Calendar"), System.Globalization.Calendar)
        DateTimeCellType18.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType18.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType18.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType18.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType18.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType18.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(8, 1).CellType = DateTimeCellType18
        DateTimeCellType19.Calendar = CType(resources.GetObject("DateTimeCellType19.Calendar"), System.Globalization.Calendar)
        DateTimeCellType19.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType19.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType19.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType19.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType19.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType19.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(9, 0).CellType = DateTimeCellType19
        DateTimeCellType20.Calendar = CType(resources.GetObject("DateTimeCellType20.Calendar"), System.Globalization.Calendar)
        DateTimeCellType20.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType20.DateDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType20.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType20.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType20.TimeDefault = New Date(2015, 7, 15, 14, 24, 46, 0)
        DateTimeCellType20.UserDefinedFormat = "yyyy/MM/dd"
        Me.spdTax_Sheet1.Cells.Get(9, 1).CellType = DateTimeCellType20
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "適用開始日"
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "適用終了日"
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "税率（％）"
        Me.spdTax_Sheet1.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
        Picture1.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture1.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture1.TransparencyColor = System.Drawing.Color.Empty
        Picture1.TransparencyTolerance = 0
        DateTimeCellType21.BackgroundImage = Picture1
        DateTimeCellType21.Calendar = CType(resources.GetObject("DateTimeCellType21.Calendar"), System.Globalization.Calendar)
        DateTimeCellType21.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType21.DateDefault = New Date(2015, 7, 15, 14, 31, 48, 0)
        DateTimeCellType21.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.LongDate
        DateTimeCellType21.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType21.TimeDefault = New Date(2015, 7, 15, 14, 31, 48, 0)
        DateTimeCellType21.UserDefinedFormat = "yyyy"
        Me.spdTax_Sheet1.Columns.Get(0).CellType = DateTimeCellType21
        Me.spdTax_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTax_Sheet1.Columns.Get(0).Label = "適用開始日"
        Me.spdTax_Sheet1.Columns.Get(0).Width = 110.0!
        Me.spdTax_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTax_Sheet1.Columns.Get(1).Label = "適用終了日"
        Me.spdTax_Sheet1.Columns.Get(1).Width = 110.0!
        NumberCellType4.DecimalPlaces = 1
        NumberCellType4.MaximumValue = 99.9R
        NumberCellType4.MinimumValue = -99.9R
        Me.spdTax_Sheet1.Columns.Get(2).CellType = NumberCellType4
        Me.spdTax_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdTax_Sheet1.Columns.Get(2).Label = "税率（％）"
        Me.spdTax_Sheet1.Columns.Get(2).Locked = False
        Me.spdTax_Sheet1.Columns.Get(2).Width = 110.0!
        Me.spdTax_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdTax_Sheet1.RowHeader.Visible = False
        Me.spdTax_Sheet1.Rows.Get(0).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(1).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(2).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(3).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(4).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(5).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(6).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(7).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(8).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.Rows.Get(9).Height = 25.0!
        Me.spdTax_Sheet1.Rows.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdTax_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ExLabel20
        '
        Me.ExLabel20.AutoColor = True
        Me.ExLabel20.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ExLabel20.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel20.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel20.IsKey = False
        Me.ExLabel20.IsKeyEnabled = False
        Me.ExLabel20.Location = New System.Drawing.Point(612, 100)
        Me.ExLabel20.Name = "ExLabel20"
        Me.ExLabel20.Size = New System.Drawing.Size(353, 23)
        Me.ExLabel20.TabIndex = 369
        Me.ExLabel20.Text = "消費税情報(率の欄がゼロは対象外)"
        Me.ExLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel12
        '
        Me.ExLabel12.AutoColor = False
        Me.ExLabel12.BackColor = System.Drawing.Color.Transparent
        Me.ExLabel12.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel12.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel12.ForeColor = System.Drawing.Color.Black
        Me.ExLabel12.IsKey = False
        Me.ExLabel12.IsKeyEnabled = False
        Me.ExLabel12.Location = New System.Drawing.Point(206, 404)
        Me.ExLabel12.Name = "ExLabel12"
        Me.ExLabel12.Size = New System.Drawing.Size(367, 44)
        Me.ExLabel12.TabIndex = 762
        Me.ExLabel12.Text = "消費税丸め区分を変更した場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "消費税の再計算が必要な場合があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "管理者に" & _
            "ご連絡ください。"
        Me.ExLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExLabel11
        '
        Me.ExLabel11.AutoColor = True
        Me.ExLabel11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel11.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel11.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel11.IsKey = False
        Me.ExLabel11.IsKeyEnabled = False
        Me.ExLabel11.Location = New System.Drawing.Point(612, 379)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(111, 28)
        Me.ExLabel11.TabIndex = 763
        Me.ExLabel11.Text = "見積書自社"
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_MitsumoriJisya_KBN
        '
        Me.pnl_MitsumoriJisya_KBN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_MitsumoriJisya_KBN.Controls.Add(Me.ExRadioButton1)
        Me.pnl_MitsumoriJisya_KBN.Controls.Add(Me.ExRadioButton2)
        Me.pnl_MitsumoriJisya_KBN.Controls.Add(Me.ExRadioButton3)
        Me.pnl_MitsumoriJisya_KBN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnl_MitsumoriJisya_KBN.Location = New System.Drawing.Point(725, 379)
        Me.pnl_MitsumoriJisya_KBN.Name = "pnl_MitsumoriJisya_KBN"
        Me.pnl_MitsumoriJisya_KBN.Size = New System.Drawing.Size(236, 27)
        Me.pnl_MitsumoriJisya_KBN.TabIndex = 14
        '
        'ExRadioButton1
        '
        Me.ExRadioButton1.AutoColor = True
        Me.ExRadioButton1.AutoSize = True
        Me.ExRadioButton1.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton1.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton1.IsKey = False
        Me.ExRadioButton1.IsKeyEnabled = False
        Me.ExRadioButton1.Location = New System.Drawing.Point(162, 3)
        Me.ExRadioButton1.Name = "ExRadioButton1"
        Me.ExRadioButton1.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton1.TabIndex = 1
        Me.ExRadioButton1.Text = "東京"
        Me.ExRadioButton1.UseVisualStyleBackColor = True
        Me.ExRadioButton1.Value = "2"
        '
        'ExRadioButton2
        '
        Me.ExRadioButton2.AutoColor = True
        Me.ExRadioButton2.AutoSize = True
        Me.ExRadioButton2.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton2.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton2.IsKey = False
        Me.ExRadioButton2.IsKeyEnabled = False
        Me.ExRadioButton2.Location = New System.Drawing.Point(86, 3)
        Me.ExRadioButton2.Name = "ExRadioButton2"
        Me.ExRadioButton2.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton2.TabIndex = 0
        Me.ExRadioButton2.Text = "大阪"
        Me.ExRadioButton2.UseVisualStyleBackColor = True
        Me.ExRadioButton2.Value = "1"
        '
        'ExRadioButton3
        '
        Me.ExRadioButton3.AutoColor = True
        Me.ExRadioButton3.AutoSize = True
        Me.ExRadioButton3.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton3.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton3.IsKey = False
        Me.ExRadioButton3.IsKeyEnabled = False
        Me.ExRadioButton3.Location = New System.Drawing.Point(10, 3)
        Me.ExRadioButton3.Name = "ExRadioButton3"
        Me.ExRadioButton3.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton3.TabIndex = 0
        Me.ExRadioButton3.Text = "本社"
        Me.ExRadioButton3.UseVisualStyleBackColor = True
        Me.ExRadioButton3.Value = "0"
        '
        'ExLabel13
        '
        Me.ExLabel13.AutoColor = True
        Me.ExLabel13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel13.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel13.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel13.IsKey = False
        Me.ExLabel13.IsKeyEnabled = False
        Me.ExLabel13.Location = New System.Drawing.Point(612, 421)
        Me.ExLabel13.Name = "ExLabel13"
        Me.ExLabel13.Size = New System.Drawing.Size(111, 27)
        Me.ExLabel13.TabIndex = 765
        Me.ExLabel13.Text = "検索喚起件数"
        Me.ExLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_FindCount
        '
        Me.num_FindCount.AutoColor = True
        Me.num_FindCount.DefaultColor = System.Drawing.Color.Empty
        Me.num_FindCount.DropDown.AllowDrop = False
        Me.num_FindCount.Fields.IntegerPart.MinDigits = 1
        Me.num_FindCount.FocusColor = System.Drawing.Color.Empty
        Me.num_FindCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_FindCount.HighlightText = True
        Me.num_FindCount.IsKey = False
        Me.num_FindCount.IsKeyEnabled = False
        Me.num_FindCount.Location = New System.Drawing.Point(725, 421)
        Me.num_FindCount.Name = "num_FindCount"
        Me.num_FindCount.PopUpCalculator.AllowPopUp = False
        Me.num_FindCount.Size = New System.Drawing.Size(114, 26)
        Me.num_FindCount.TabIndex = 15
        Me.num_FindCount.Value = Nothing
        '
        'ExLabel15
        '
        Me.ExLabel15.AutoColor = True
        Me.ExLabel15.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel15.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel15.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.ExLabel15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel15.IsKey = False
        Me.ExLabel15.IsKeyEnabled = False
        Me.ExLabel15.Location = New System.Drawing.Point(19, 468)
        Me.ExLabel15.Name = "ExLabel15"
        Me.ExLabel15.Size = New System.Drawing.Size(190, 67)
        Me.ExLabel15.TabIndex = 766
        Me.ExLabel15.Text = "履歴閲覧一括指定"
        Me.ExLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlHistoryReport
        '
        Me.pnlHistoryReport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlHistoryReport.Controls.Add(Me.lbl_PdfDir)
        Me.pnlHistoryReport.Controls.Add(Me.txt_PdfDir)
        Me.pnlHistoryReport.Controls.Add(Me.btnSearch_Dir)
        Me.pnlHistoryReport.Controls.Add(Me.cmb_PdfPrinter)
        Me.pnlHistoryReport.Controls.Add(Me.lbl_PdfPrinter)
        Me.pnlHistoryReport.Controls.Add(Me.erb1)
        Me.pnlHistoryReport.Controls.Add(Me.erb0)
        Me.pnlHistoryReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlHistoryReport.Location = New System.Drawing.Point(209, 468)
        Me.pnlHistoryReport.Name = "pnlHistoryReport"
        Me.pnlHistoryReport.Size = New System.Drawing.Size(815, 67)
        Me.pnlHistoryReport.TabIndex = 16
        '
        'lbl_PdfDir
        '
        Me.lbl_PdfDir.AutoColor = True
        Me.lbl_PdfDir.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PdfDir.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_PdfDir.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_PdfDir.FocusColor = System.Drawing.Color.Empty
        Me.lbl_PdfDir.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl_PdfDir.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_PdfDir.IsKey = False
        Me.lbl_PdfDir.IsKeyEnabled = False
        Me.lbl_PdfDir.Location = New System.Drawing.Point(389, 7)
        Me.lbl_PdfDir.Name = "lbl_PdfDir"
        Me.lbl_PdfDir.Size = New System.Drawing.Size(92, 22)
        Me.lbl_PdfDir.TabIndex = 771
        Me.lbl_PdfDir.Text = "フォルダ名"
        Me.lbl_PdfDir.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_PdfDir
        '
        Me.txt_PdfDir.AutoColor = True
        Me.txt_PdfDir.DefaultColor = System.Drawing.Color.Empty
        Me.txt_PdfDir.DropDown.AllowDrop = False
        Me.txt_PdfDir.FocusColor = System.Drawing.Color.Empty
        Me.txt_PdfDir.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txt_PdfDir.HighlightText = True
        Me.txt_PdfDir.IsKey = False
        Me.txt_PdfDir.IsKeyEnabled = False
        Me.txt_PdfDir.IsZeroSupplement = False
        Me.txt_PdfDir.Location = New System.Drawing.Point(482, 7)
        Me.txt_PdfDir.Name = "txt_PdfDir"
        Me.txt_PdfDir.Size = New System.Drawing.Size(285, 23)
        Me.txt_PdfDir.TabIndex = 769
        '
        'btnSearch_Dir
        '
        Me.btnSearch_Dir.AutoColor = True
        Me.btnSearch_Dir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Dir.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Dir.FlatAppearance.BorderSize = 0
        Me.btnSearch_Dir.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Dir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Dir.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Dir.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Dir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Dir.ImageKey = "さがす.png"
        Me.btnSearch_Dir.ImageList = Me.btnImgListSearch
        Me.btnSearch_Dir.ImageOffKey = "さがす.png"
        Me.btnSearch_Dir.ImageOnKey = "さがすON.png"
        Me.btnSearch_Dir.IsKey = False
        Me.btnSearch_Dir.IsKeyEnabled = False
        Me.btnSearch_Dir.Location = New System.Drawing.Point(763, 3)
        Me.btnSearch_Dir.Name = "btnSearch_Dir"
        Me.btnSearch_Dir.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Dir.TabIndex = 770
        Me.btnSearch_Dir.TabStop = False
        Me.btnSearch_Dir.UseVisualStyleBackColor = False
        '
        'btnImgListSearch
        '
        Me.btnImgListSearch.ImageStream = CType(resources.GetObject("btnImgListSearch.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgListSearch.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgListSearch.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgListSearch.Images.SetKeyName(1, "さがす.png")
        '
        'cmb_PdfPrinter
        '
        Me.cmb_PdfPrinter.AutoColor = True
        Me.cmb_PdfPrinter.DefaultColor = System.Drawing.Color.Empty
        Me.cmb_PdfPrinter.DisabledBackColor = System.Drawing.Color.Empty
        Me.cmb_PdfPrinter.DisabledForeColor = System.Drawing.Color.Empty
        Me.cmb_PdfPrinter.FocusColor = System.Drawing.Color.Empty
        Me.cmb_PdfPrinter.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb_PdfPrinter.FormattingEnabled = True
        Me.cmb_PdfPrinter.IsKey = False
        Me.cmb_PdfPrinter.IsKeyEnabled = False
        Me.cmb_PdfPrinter.Location = New System.Drawing.Point(482, 37)
        Me.cmb_PdfPrinter.Name = "cmb_PdfPrinter"
        Me.cmb_PdfPrinter.Size = New System.Drawing.Size(316, 23)
        Me.cmb_PdfPrinter.TabIndex = 768
        '
        'lbl_PdfPrinter
        '
        Me.lbl_PdfPrinter.AutoColor = True
        Me.lbl_PdfPrinter.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PdfPrinter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_PdfPrinter.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_PdfPrinter.FocusColor = System.Drawing.Color.Empty
        Me.lbl_PdfPrinter.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl_PdfPrinter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_PdfPrinter.IsKey = False
        Me.lbl_PdfPrinter.IsKeyEnabled = False
        Me.lbl_PdfPrinter.Location = New System.Drawing.Point(388, 37)
        Me.lbl_PdfPrinter.Name = "lbl_PdfPrinter"
        Me.lbl_PdfPrinter.Size = New System.Drawing.Size(92, 22)
        Me.lbl_PdfPrinter.TabIndex = 767
        Me.lbl_PdfPrinter.Text = "プリンタ名"
        Me.lbl_PdfPrinter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'erb1
        '
        Me.erb1.AutoColor = True
        Me.erb1.AutoSize = True
        Me.erb1.DefaultColor = System.Drawing.Color.Empty
        Me.erb1.FocusColor = System.Drawing.Color.Empty
        Me.erb1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.erb1.IsKey = False
        Me.erb1.IsKeyEnabled = False
        Me.erb1.Location = New System.Drawing.Point(10, 37)
        Me.erb1.Name = "erb1"
        Me.erb1.Size = New System.Drawing.Size(321, 19)
        Me.erb1.TabIndex = 0
        Me.erb1.Text = "PDFライターへ出力し、画面に表示する。"
        Me.erb1.UseVisualStyleBackColor = True
        Me.erb1.Value = "1"
        '
        'erb0
        '
        Me.erb0.AutoColor = True
        Me.erb0.AutoSize = True
        Me.erb0.DefaultColor = System.Drawing.Color.Empty
        Me.erb0.FocusColor = System.Drawing.Color.Empty
        Me.erb0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.erb0.IsKey = False
        Me.erb0.IsKeyEnabled = False
        Me.erb0.Location = New System.Drawing.Point(10, 7)
        Me.erb0.Name = "erb0"
        Me.erb0.Size = New System.Drawing.Size(369, 19)
        Me.erb0.TabIndex = 0
        Me.erb0.Text = "PDFを保存し、関連付けプログラムで表示する。"
        Me.erb0.UseVisualStyleBackColor = True
        Me.erb0.Value = "0"
        '
        'MMX900
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1055, 547)
        Me.Controls.Add(Me.pnlHistoryReport)
        Me.Controls.Add(Me.ExLabel15)
        Me.Controls.Add(Me.num_FindCount)
        Me.Controls.Add(Me.ExLabel13)
        Me.Controls.Add(Me.pnl_MitsumoriJisya_KBN)
        Me.Controls.Add(Me.ExLabel11)
        Me.Controls.Add(Me.ExLabel12)
        Me.Controls.Add(Me.ExLabel20)
        Me.Controls.Add(Me.spdTax)
        Me.Controls.Add(Me.txt_TUKI_SHIME)
        Me.Controls.Add(Me.txt_KISHU_BI)
        Me.Controls.Add(Me.ExLabel10)
        Me.Controls.Add(Me.ExLabel14)
        Me.Controls.Add(Me.txt_DAIHYOSYA)
        Me.Controls.Add(Me.txt_FAX)
        Me.Controls.Add(Me.pnl_TAX_RND_KBN)
        Me.Controls.Add(Me.txt_TEL)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.txt_ADR2)
        Me.Controls.Add(Me.ExLabel38)
        Me.Controls.Add(Me.ExLabel3)
        Me.Controls.Add(Me.txt_POST)
        Me.Controls.Add(Me.ExLabel4)
        Me.Controls.Add(Me.txt_ADR1)
        Me.Controls.Add(Me.ExLabel2)
        Me.Controls.Add(Me.txt_KAISYA_RYAKU)
        Me.Controls.Add(Me.ExLabel6)
        Me.Controls.Add(Me.dte_SETSURITSU_BI)
        Me.Controls.Add(Me.txt_KAISYA_KANA)
        Me.Controls.Add(Me.ExLabel7)
        Me.Controls.Add(Me.ExLabel9)
        Me.Controls.Add(Me.ExLabel5)
        Me.Controls.Add(Me.ExLabel8)
        Me.Controls.Add(Me.txt_KAISYA_NAME)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MMX900"
        Me.Tag = "FRMMCAN9000"
        Me.Text = "会社基本情報登録保守"
        Me.Controls.SetChildIndex(Me.txt_KAISYA_NAME, 0)
        Me.Controls.SetChildIndex(Me.ExLabel8, 0)
        Me.Controls.SetChildIndex(Me.ExLabel5, 0)
        Me.Controls.SetChildIndex(Me.ExLabel9, 0)
        Me.Controls.SetChildIndex(Me.ExLabel7, 0)
        Me.Controls.SetChildIndex(Me.txt_KAISYA_KANA, 0)
        Me.Controls.SetChildIndex(Me.dte_SETSURITSU_BI, 0)
        Me.Controls.SetChildIndex(Me.ExLabel6, 0)
        Me.Controls.SetChildIndex(Me.txt_KAISYA_RYAKU, 0)
        Me.Controls.SetChildIndex(Me.ExLabel2, 0)
        Me.Controls.SetChildIndex(Me.txt_ADR1, 0)
        Me.Controls.SetChildIndex(Me.ExLabel4, 0)
        Me.Controls.SetChildIndex(Me.txt_POST, 0)
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.ExLabel38, 0)
        Me.Controls.SetChildIndex(Me.txt_ADR2, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.txt_TEL, 0)
        Me.Controls.SetChildIndex(Me.pnl_TAX_RND_KBN, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.txt_FAX, 0)
        Me.Controls.SetChildIndex(Me.txt_DAIHYOSYA, 0)
        Me.Controls.SetChildIndex(Me.ExLabel14, 0)
        Me.Controls.SetChildIndex(Me.ExLabel10, 0)
        Me.Controls.SetChildIndex(Me.txt_KISHU_BI, 0)
        Me.Controls.SetChildIndex(Me.txt_TUKI_SHIME, 0)
        Me.Controls.SetChildIndex(Me.spdTax, 0)
        Me.Controls.SetChildIndex(Me.ExLabel20, 0)
        Me.Controls.SetChildIndex(Me.ExLabel12, 0)
        Me.Controls.SetChildIndex(Me.ExLabel11, 0)
        Me.Controls.SetChildIndex(Me.pnl_MitsumoriJisya_KBN, 0)
        Me.Controls.SetChildIndex(Me.ExLabel13, 0)
        Me.Controls.SetChildIndex(Me.num_FindCount, 0)
        Me.Controls.SetChildIndex(Me.ExLabel15, 0)
        Me.Controls.SetChildIndex(Me.pnlHistoryReport, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dte_SETSURITSU_BI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_DAIHYOSYA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_FAX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TEL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ADR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_POST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ADR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_KAISYA_RYAKU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_KAISYA_KANA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_KAISYA_NAME, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_TAX_RND_KBN.ResumeLayout(False)
        Me.pnl_TAX_RND_KBN.PerformLayout()
        CType(Me.txt_KISHU_BI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TUKI_SHIME, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdTax_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_MitsumoriJisya_KBN.ResumeLayout(False)
        Me.pnl_MitsumoriJisya_KBN.PerformLayout()
        CType(Me.num_FindCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHistoryReport.ResumeLayout(False)
        Me.pnlHistoryReport.PerformLayout()
        CType(Me.txt_PdfDir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DropDownButton5 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DropDownButton6 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DropDownButton7 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents txt_DAIHYOSYA As CommonControl.ExText
    Friend WithEvents txt_FAX As CommonControl.ExText
    Friend WithEvents txt_TEL As CommonControl.ExText
    Friend WithEvents txt_ADR2 As CommonControl.ExText
    Friend WithEvents txt_POST As CommonControl.ExText
    Friend WithEvents txt_ADR1 As CommonControl.ExText
    Friend WithEvents txt_KAISYA_RYAKU As CommonControl.ExText
    Friend WithEvents txt_KAISYA_KANA As CommonControl.ExText
    Friend WithEvents ExLabel9 As CommonControl.ExLabel
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents txt_KAISYA_NAME As CommonControl.ExText
    Friend WithEvents ExLabel8 As CommonControl.ExLabel
    Friend WithEvents ExLabel7 As CommonControl.ExLabel
    Friend WithEvents ExLabel6 As CommonControl.ExLabel
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents ExLabel4 As CommonControl.ExLabel
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents dte_SETSURITSU_BI As CommonControl.ExDate
    Friend WithEvents ExLabel38 As CommonControl.ExLabel
    Friend WithEvents pnl_TAX_RND_KBN As CommonControl.ExPanel
    Friend WithEvents rdoMadoUriageKbn2 As CommonControl.ExRadioButton
    Friend WithEvents rdoMadoUriageKbn1 As CommonControl.ExRadioButton
    Friend WithEvents ExLabel5 As CommonControl.ExLabel
    Friend WithEvents ExRadioButton7 As CommonControl.ExRadioButton
    Friend WithEvents ExLabel10 As CommonControl.ExLabel
    Friend WithEvents ExLabel14 As CommonControl.ExLabel
    Friend WithEvents txt_KISHU_BI As CommonControl.ExText
    Friend WithEvents txt_TUKI_SHIME As CommonControl.ExText
    Friend WithEvents spdTax As CommonControl.ExSpread
    Friend WithEvents spdTax_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ExLabel20 As CommonControl.ExLabel
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents ExLabel12 As CommonControl.ExLabel
    Friend WithEvents ExLabel11 As CommonControl.ExLabel
    Friend WithEvents pnl_MitsumoriJisya_KBN As CommonControl.ExPanel
    Friend WithEvents ExRadioButton1 As CommonControl.ExRadioButton
    Friend WithEvents ExRadioButton2 As CommonControl.ExRadioButton
    Friend WithEvents ExRadioButton3 As CommonControl.ExRadioButton
    Friend WithEvents ExLabel13 As CommonControl.ExLabel
    Friend WithEvents num_FindCount As CommonControl.ExNumber
    Friend WithEvents ExLabel15 As CommonControl.ExLabel
    Friend WithEvents pnlHistoryReport As CommonControl.ExPanel
    Friend WithEvents lbl_PdfPrinter As CommonControl.ExLabel
    Friend WithEvents erb1 As CommonControl.ExRadioButton
    Friend WithEvents erb0 As CommonControl.ExRadioButton
    Friend WithEvents cmb_PdfPrinter As CommonControl.ExComboBox
    Friend WithEvents txt_PdfDir As CommonControl.ExText
    Friend WithEvents btnImgListSearch As System.Windows.Forms.ImageList
    Friend WithEvents lbl_PdfDir As CommonControl.ExLabel
    Friend WithEvents btnSearch_Dir As CommonControl.ExSearchButton
End Class
