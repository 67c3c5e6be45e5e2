<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX902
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX902))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Me.btnSearch_Kako = New CommonControl.ExSearchButton
        Me.btnImgListSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.ExLabel1 = New CommonControl.ExLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_EditMsg = New System.Windows.Forms.Label
        Me.ExLabel24 = New CommonControl.ExLabel
        Me.ExLabel11 = New CommonControl.ExLabel
        Me.txt_CODE = New CommonControl.ExText
        Me.txt_NAME = New CommonControl.ExText
        Me.pnl_KAKOKBN = New CommonControl.ExPanel
        Me.ExRadioButton1 = New CommonControl.ExRadioButton
        Me.ExRadioButton3 = New CommonControl.ExRadioButton
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ExLabel6 = New CommonControl.ExLabel
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSHcopy = New CommonControl.ExCustomButton
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_DeleteRow = New CommonControl.ExCustomButton
        Me.btn_InsRow = New CommonControl.ExCustomButton
        Me.spdList = New CommonControl.ExSpread
        Me.spdSheet = New FarPoint.Win.Spread.SheetView
        Me.ExLabel3 = New CommonControl.ExLabel
        Me.cmb_SAGYO = New CommonControl.ExComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.btn_AddRow = New CommonControl.ExCustomButton
        Me.lbl_DeleteMsg = New System.Windows.Forms.Label
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txt_CODE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_NAME, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_KAKOKBN.SuspendLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(1038, 83)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(200, 29)
        Me.lblMenuBarTitle1.Text = "加工･印刷情報"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(129, 29)
        Me.lblMenuBarTitle2.Text = "登録保守"
        '
        'btnSearch_Kako
        '
        Me.btnSearch_Kako.AutoColor = True
        Me.btnSearch_Kako.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Kako.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Kako.FlatAppearance.BorderSize = 0
        Me.btnSearch_Kako.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Kako.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Kako.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Kako.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Kako.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Kako.ImageKey = "さがす.png"
        Me.btnSearch_Kako.ImageList = Me.btnImgListSearch
        Me.btnSearch_Kako.ImageOffKey = "さがす.png"
        Me.btnSearch_Kako.ImageOnKey = "さがすON.png"
        Me.btnSearch_Kako.IsKey = True
        Me.btnSearch_Kako.IsKeyEnabled = True
        Me.btnSearch_Kako.Location = New System.Drawing.Point(269, 121)
        Me.btnSearch_Kako.Name = "btnSearch_Kako"
        Me.btnSearch_Kako.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Kako.TabIndex = 35
        Me.btnSearch_Kako.TabStop = False
        Me.btnSearch_Kako.UseVisualStyleBackColor = False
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
        Me.ExLabel1.ForeColor = System.Drawing.Color.Red
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(41, 125)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel1.TabIndex = 34
        Me.ExLabel1.Text = "加工・印刷コード"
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
        'lbl_EditMsg
        '
        Me.lbl_EditMsg.AutoSize = True
        Me.lbl_EditMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_EditMsg.ForeColor = System.Drawing.Color.Red
        Me.lbl_EditMsg.Location = New System.Drawing.Point(307, 129)
        Me.lbl_EditMsg.Name = "lbl_EditMsg"
        Me.lbl_EditMsg.Size = New System.Drawing.Size(231, 15)
        Me.lbl_EditMsg.TabIndex = 79
        Me.lbl_EditMsg.Text = "新しい情報を登録します．．．"
        '
        'ExLabel24
        '
        Me.ExLabel24.AutoColor = True
        Me.ExLabel24.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel24.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel24.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel24.IsKey = False
        Me.ExLabel24.IsKeyEnabled = False
        Me.ExLabel24.Location = New System.Drawing.Point(445, 287)
        Me.ExLabel24.Name = "ExLabel24"
        Me.ExLabel24.Size = New System.Drawing.Size(559, 23)
        Me.ExLabel24.TabIndex = 105
        Me.ExLabel24.Text = "単価情報"
        Me.ExLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ExLabel11.Location = New System.Drawing.Point(21, 217)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel11.TabIndex = 131
        Me.ExLabel11.Text = "加工・印刷名称"
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_CODE
        '
        Me.txt_CODE.AutoColor = True
        Me.txt_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_CODE.DropDown.AllowDrop = False
        Me.txt_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_CODE.HighlightText = True
        Me.txt_CODE.IsKey = True
        Me.txt_CODE.IsKeyEnabled = True
        Me.txt_CODE.IsZeroSupplement = False
        Me.txt_CODE.Location = New System.Drawing.Point(181, 125)
        Me.txt_CODE.Name = "txt_CODE"
        Me.txt_CODE.Size = New System.Drawing.Size(90, 23)
        Me.txt_CODE.TabIndex = 0
        Me.txt_CODE.Text = "99999"
        '
        'txt_NAME
        '
        Me.txt_NAME.AutoColor = True
        Me.txt_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NAME.DropDown.AllowDrop = False
        Me.txt_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NAME.HighlightText = True
        Me.txt_NAME.IsKey = False
        Me.txt_NAME.IsKeyEnabled = True
        Me.txt_NAME.IsZeroSupplement = False
        Me.txt_NAME.Location = New System.Drawing.Point(161, 217)
        Me.txt_NAME.Name = "txt_NAME"
        Me.txt_NAME.Size = New System.Drawing.Size(424, 23)
        Me.txt_NAME.TabIndex = 1
        Me.txt_NAME.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'pnl_KAKOKBN
        '
        Me.pnl_KAKOKBN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_KAKOKBN.Controls.Add(Me.ExRadioButton1)
        Me.pnl_KAKOKBN.Controls.Add(Me.ExRadioButton3)
        Me.pnl_KAKOKBN.Location = New System.Drawing.Point(160, 288)
        Me.pnl_KAKOKBN.Name = "pnl_KAKOKBN"
        Me.pnl_KAKOKBN.Size = New System.Drawing.Size(233, 25)
        Me.pnl_KAKOKBN.TabIndex = 2
        Me.pnl_KAKOKBN.TabStop = True
        '
        'ExRadioButton1
        '
        Me.ExRadioButton1.AutoColor = True
        Me.ExRadioButton1.AutoSize = True
        Me.ExRadioButton1.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton1.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton1.IsKey = False
        Me.ExRadioButton1.IsKeyEnabled = True
        Me.ExRadioButton1.Location = New System.Drawing.Point(9, 1)
        Me.ExRadioButton1.Name = "ExRadioButton1"
        Me.ExRadioButton1.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton1.TabIndex = 0
        Me.ExRadioButton1.TabStop = True
        Me.ExRadioButton1.Text = "加工"
        Me.ExRadioButton1.UseVisualStyleBackColor = False
        Me.ExRadioButton1.Value = "0"
        '
        'ExRadioButton3
        '
        Me.ExRadioButton3.AutoColor = True
        Me.ExRadioButton3.AutoSize = True
        Me.ExRadioButton3.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton3.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton3.IsKey = False
        Me.ExRadioButton3.IsKeyEnabled = True
        Me.ExRadioButton3.Location = New System.Drawing.Point(114, 1)
        Me.ExRadioButton3.Name = "ExRadioButton3"
        Me.ExRadioButton3.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton3.TabIndex = 2
        Me.ExRadioButton3.TabStop = True
        Me.ExRadioButton3.Text = "印刷"
        Me.ExRadioButton3.UseVisualStyleBackColor = False
        Me.ExRadioButton3.Value = "1"
        '
        'ExLabel6
        '
        Me.ExLabel6.AutoColor = True
        Me.ExLabel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel6.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel6.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel6.IsKey = False
        Me.ExLabel6.IsKeyEnabled = False
        Me.ExLabel6.Location = New System.Drawing.Point(21, 288)
        Me.ExLabel6.Name = "ExLabel6"
        Me.ExLabel6.Size = New System.Drawing.Size(140, 25)
        Me.ExLabel6.TabIndex = 189
        Me.ExLabel6.Text = "加工・印刷区分"
        Me.ExLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSHcopy.Location = New System.Drawing.Point(532, 121)
        Me.btnSHcopy.Name = "btnSHcopy"
        Me.btnSHcopy.Size = New System.Drawing.Size(139, 25)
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
        'btn_DeleteRow
        '
        Me.btn_DeleteRow.AutoColor = True
        Me.btn_DeleteRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_DeleteRow.FlatAppearance.BorderSize = 0
        Me.btn_DeleteRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_DeleteRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DeleteRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_DeleteRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btn_DeleteRow.ForeColor = System.Drawing.Color.White
        Me.btn_DeleteRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_DeleteRow.ImageKey = "行削除.png"
        Me.btn_DeleteRow.ImageList = Me.btnImgList
        Me.btn_DeleteRow.ImageOffKey = "行削除.png"
        Me.btn_DeleteRow.ImageOnKey = "行削除ON.png"
        Me.btn_DeleteRow.IsKey = False
        Me.btn_DeleteRow.IsKeyEnabled = True
        Me.btn_DeleteRow.Location = New System.Drawing.Point(820, 200)
        Me.btn_DeleteRow.Name = "btn_DeleteRow"
        Me.btn_DeleteRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        Me.btn_DeleteRow.Size = New System.Drawing.Size(88, 90)
        Me.btn_DeleteRow.TabIndex = 619
        Me.btn_DeleteRow.TabStop = False
        Me.btn_DeleteRow.Text = "行削除(&D)"
        Me.btn_DeleteRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_DeleteRow.UseVisualStyleBackColor = True
        '
        'btn_InsRow
        '
        Me.btn_InsRow.AutoColor = True
        Me.btn_InsRow.BackColor = System.Drawing.Color.Transparent
        Me.btn_InsRow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_InsRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_InsRow.FlatAppearance.BorderSize = 0
        Me.btn_InsRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_InsRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_InsRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_InsRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btn_InsRow.ForeColor = System.Drawing.Color.White
        Me.btn_InsRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_InsRow.ImageKey = "行挿入.png"
        Me.btn_InsRow.ImageList = Me.btnImgList
        Me.btn_InsRow.ImageOffKey = "行挿入.png"
        Me.btn_InsRow.ImageOnKey = "行挿入ON.png"
        Me.btn_InsRow.IsKey = False
        Me.btn_InsRow.IsKeyEnabled = True
        Me.btn_InsRow.Location = New System.Drawing.Point(726, 200)
        Me.btn_InsRow.Name = "btn_InsRow"
        Me.btn_InsRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        Me.btn_InsRow.Size = New System.Drawing.Size(88, 89)
        Me.btn_InsRow.TabIndex = 618
        Me.btn_InsRow.TabStop = False
        Me.btn_InsRow.Text = "行挿入(&I)"
        Me.btn_InsRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_InsRow.UseVisualStyleBackColor = False
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, "
        Me.spdList.AutoColor = True
        Me.spdList.DefaultColor = System.Drawing.Color.Empty
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.FocusColor = System.Drawing.Color.Empty
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.spdList.IsKey = False
        Me.spdList.IsKeyEnabled = True
        Me.spdList.Location = New System.Drawing.Point(445, 310)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(559, 180)
        Me.spdList.TabIndex = 4
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSheet.ColumnCount = 4
        Me.spdSheet.RowCount = 7
        Me.spdSheet.ActiveSkin = New FarPoint.Win.Spread.SheetSkin("CustomSkin1", System.Drawing.SystemColors.Control, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.LightGray, FarPoint.Win.Spread.GridLines.Both, System.Drawing.Color.LightSteelBlue, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, False, False, False, True, True)
        Me.spdSheet.AllowNoteEdit = True
        Me.spdSheet.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.[False]
        TextCellType1.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
        Me.spdSheet.Cells.Get(0, 1).CellType = TextCellType1
        Me.spdSheet.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.spdSheet.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.[False]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "ロット数"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "売　単　価"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "摘　要"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "入　単　価"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdSheet.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.ColumnHeader.Rows.Get(0).Height = 26.0!
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.FixedPoint = False
        NumberCellType1.MaximumValue = 9999999.0R
        NumberCellType1.MinimumValue = -9999999.0R
        NumberCellType1.ShowSeparator = True
        Me.spdSheet.Columns.Get(0).CellType = NumberCellType1
        Me.spdSheet.Columns.Get(0).Label = "ロット数"
        Me.spdSheet.Columns.Get(0).Tag = "1"
        Me.spdSheet.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(0).Width = 126.0!
        NumberCellType2.DecimalPlaces = 2
        NumberCellType2.ShowSeparator = True
        Me.spdSheet.Columns.Get(1).CellType = NumberCellType2
        Me.spdSheet.Columns.Get(1).Label = "売　単　価"
        Me.spdSheet.Columns.Get(1).Tag = "2"
        Me.spdSheet.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(1).Width = 126.0!
        TextCellType2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.KS2001
        TextCellType2.MaxLength = 40
        Me.spdSheet.Columns.Get(2).CellType = TextCellType2
        Me.spdSheet.Columns.Get(2).Label = "摘　要"
        Me.spdSheet.Columns.Get(2).Tag = "1"
        Me.spdSheet.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(2).Width = 126.0!
        NumberCellType3.DecimalPlaces = 2
        NumberCellType3.ShowSeparator = True
        Me.spdSheet.Columns.Get(3).CellType = NumberCellType3
        Me.spdSheet.Columns.Get(3).Label = "入　単　価"
        Me.spdSheet.Columns.Get(3).Tag = "1"
        Me.spdSheet.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(3).Width = 126.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = True
        Me.spdSheet.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.RowHeader.Columns.Get(0).Width = 34.0!
        Me.spdSheet.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.spdSheet.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[True]
        Me.spdSheet.Rows.Get(0).Height = 25.0!
        Me.spdSheet.Rows.Get(0).TabStop = True
        Me.spdSheet.Rows.Get(1).Height = 25.0!
        Me.spdSheet.Rows.Get(2).Height = 25.0!
        Me.spdSheet.Rows.Get(3).Height = 25.0!
        Me.spdSheet.Rows.Get(4).Height = 25.0!
        Me.spdSheet.Rows.Get(5).Height = 25.0!
        Me.spdSheet.Rows.Get(6).Height = 25.0!
        Me.spdSheet.SheetCornerStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.SheetCornerStyle.Parent = "CornerDefault"
        Me.spdSheet.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[True]
        ' Formulas and custom names must be saved with A1 reference style
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(21, 323)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(140, 24)
        Me.ExLabel3.TabIndex = 620
        Me.ExLabel3.Text = "作業区分"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_SAGYO
        '
        Me.cmb_SAGYO.AutoColor = True
        Me.cmb_SAGYO.DefaultColor = System.Drawing.Color.Empty
        Me.cmb_SAGYO.DisabledBackColor = System.Drawing.Color.Empty
        Me.cmb_SAGYO.DisabledForeColor = System.Drawing.Color.Empty
        Me.cmb_SAGYO.FocusColor = System.Drawing.Color.Empty
        Me.cmb_SAGYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb_SAGYO.FormattingEnabled = True
        Me.cmb_SAGYO.IsKey = False
        Me.cmb_SAGYO.IsKeyEnabled = True
        Me.cmb_SAGYO.Location = New System.Drawing.Point(161, 323)
        Me.cmb_SAGYO.Name = "cmb_SAGYO"
        Me.cmb_SAGYO.Size = New System.Drawing.Size(232, 23)
        Me.cmb_SAGYO.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(461, 271)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(287, 13)
        Me.Label4.TabIndex = 621
        Me.Label4.Text = "行挿入はアクティブ行の上に挿入されます。"
        '
        'btn_AddRow
        '
        Me.btn_AddRow.AutoColor = True
        Me.btn_AddRow.BackColor = System.Drawing.Color.Transparent
        Me.btn_AddRow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_AddRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_AddRow.FlatAppearance.BorderSize = 0
        Me.btn_AddRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_AddRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AddRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_AddRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btn_AddRow.ForeColor = System.Drawing.Color.White
        Me.btn_AddRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_AddRow.ImageKey = "行挿入.png"
        Me.btn_AddRow.ImageList = Me.btnImgList
        Me.btn_AddRow.ImageOffKey = "行挿入.png"
        Me.btn_AddRow.ImageOnKey = "行挿入ON.png"
        Me.btn_AddRow.IsKey = False
        Me.btn_AddRow.IsKeyEnabled = True
        Me.btn_AddRow.Location = New System.Drawing.Point(914, 199)
        Me.btn_AddRow.Name = "btn_AddRow"
        Me.btn_AddRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        Me.btn_AddRow.Size = New System.Drawing.Size(88, 89)
        Me.btn_AddRow.TabIndex = 622
        Me.btn_AddRow.TabStop = False
        Me.btn_AddRow.Text = "行追加(&A)"
        Me.btn_AddRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_AddRow.UseVisualStyleBackColor = False
        '
        'lbl_DeleteMsg
        '
        Me.lbl_DeleteMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_DeleteMsg.ForeColor = System.Drawing.Color.Red
        Me.lbl_DeleteMsg.Location = New System.Drawing.Point(677, 93)
        Me.lbl_DeleteMsg.Name = "lbl_DeleteMsg"
        Me.lbl_DeleteMsg.Size = New System.Drawing.Size(325, 40)
        Me.lbl_DeleteMsg.TabIndex = 623
        Me.lbl_DeleteMsg.Text = "商品マスタを完全に削除します。"
        '
        'MMX902
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1038, 520)
        Me.Controls.Add(Me.lbl_DeleteMsg)
        Me.Controls.Add(Me.btn_AddRow)
        Me.Controls.Add(Me.cmb_SAGYO)
        Me.Controls.Add(Me.ExLabel3)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.ExLabel24)
        Me.Controls.Add(Me.btn_DeleteRow)
        Me.Controls.Add(Me.btn_InsRow)
        Me.Controls.Add(Me.btnSHcopy)
        Me.Controls.Add(Me.ExLabel6)
        Me.Controls.Add(Me.pnl_KAKOKBN)
        Me.Controls.Add(Me.txt_NAME)
        Me.Controls.Add(Me.txt_CODE)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.ExLabel11)
        Me.Controls.Add(Me.lbl_EditMsg)
        Me.Controls.Add(Me.btnSearch_Kako)
        Me.Controls.Add(Me.Label4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MMX902"
        Me.Text = "加工・印刷情報登録保守"
        Me.Controls.SetChildIndex(Me.Label4, 0)
        Me.Controls.SetChildIndex(Me.btnSearch_Kako, 0)
        Me.Controls.SetChildIndex(Me.lbl_EditMsg, 0)
        Me.Controls.SetChildIndex(Me.ExLabel11, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.txt_CODE, 0)
        Me.Controls.SetChildIndex(Me.txt_NAME, 0)
        Me.Controls.SetChildIndex(Me.pnl_KAKOKBN, 0)
        Me.Controls.SetChildIndex(Me.ExLabel6, 0)
        Me.Controls.SetChildIndex(Me.btnSHcopy, 0)
        Me.Controls.SetChildIndex(Me.btn_InsRow, 0)
        Me.Controls.SetChildIndex(Me.btn_DeleteRow, 0)
        Me.Controls.SetChildIndex(Me.ExLabel24, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.cmb_SAGYO, 0)
        Me.Controls.SetChildIndex(Me.btn_AddRow, 0)
        Me.Controls.SetChildIndex(Me.lbl_DeleteMsg, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txt_CODE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_NAME, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_KAKOKBN.ResumeLayout(False)
        Me.pnl_KAKOKBN.PerformLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSearch_Kako As CommonControl.ExSearchButton
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_EditMsg As System.Windows.Forms.Label
    Friend WithEvents ExLabel24 As CommonControl.ExLabel
    Friend WithEvents ExLabel11 As CommonControl.ExLabel
    Friend WithEvents txt_CODE As CommonControl.ExText
    Friend WithEvents txt_NAME As CommonControl.ExText
    Friend WithEvents pnl_KAKOKBN As CommonControl.ExPanel
    Friend WithEvents ExRadioButton1 As CommonControl.ExRadioButton
    Friend WithEvents ExRadioButton3 As CommonControl.ExRadioButton
    Friend WithEvents btnImgListSearch As System.Windows.Forms.ImageList
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents ExLabel6 As CommonControl.ExLabel
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents btnSHcopy As CommonControl.ExCustomButton
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents btn_DeleteRow As CommonControl.ExCustomButton
    Friend WithEvents btn_InsRow As CommonControl.ExCustomButton
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents cmb_SAGYO As CommonControl.ExComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_AddRow As CommonControl.ExCustomButton
    Friend WithEvents lbl_DeleteMsg As System.Windows.Forms.Label
End Class
