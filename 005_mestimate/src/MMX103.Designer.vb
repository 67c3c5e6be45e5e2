Partial Class MMX103
    Inherits CommonForm.InputForm
    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Me.ExLabel1 = New CommonControl.ExLabel
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.txt_KanriNo = New CommonControl.ExText
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSearch_KanriNo = New CommonControl.ExSearchButton
        Me.ImageList48 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.txt_Biko = New CommonControl.ExText
        Me.ExLabel2 = New CommonControl.ExLabel
        Me.dte_UkeYmd = New CommonControl.ExDate(Me.components)
        Me.ExLabel21 = New CommonControl.ExLabel
        Me.dsp_InputName = New CommonControl.ExLabel
        Me.txt_InputCode = New CommonControl.ExText
        Me.ExLabel3 = New CommonControl.ExLabel
        Me.btnSearch_Syain = New CommonControl.ExSearchButton
        Me.spdList = New CommonControl.ExSpread
        Me.spdSheet = New FarPoint.Win.Spread.SheetView
        Me.repCtrl = New AdvanceSoftware.VBReport7.Xlsx.XlsxReport(Me.components)
        Me.cbx_MitsumorisyoList = New CommonControl.ExCheckBox
        Me.ExGroupBox1 = New CommonControl.ExGroupBox
        Me.ExLabel4 = New CommonControl.ExLabel
        Me.btnSearch_TorihikiHoho = New CommonControl.ExSearchButton
        Me.txt_TorihikiHohoCode = New CommonControl.ExText
        Me.txt_TorihikiHohoName = New CommonControl.ExText
        Me.txt_YukokigenName = New CommonControl.ExText
        Me.btnSearch_Yukokigen = New CommonControl.ExSearchButton
        Me.txt_YukokigenCode = New CommonControl.ExText
        Me.ExLabel6 = New CommonControl.ExLabel
        Me.txt_Mitsumori_Id = New CommonControl.ExText
        Me.dte_MitsumoriYmd = New CommonControl.ExDate(Me.components)
        Me.ExLabel7 = New CommonControl.ExLabel
        Me.ExLabel11 = New CommonControl.ExLabel
        Me.btnSearch_MitsumoriID = New CommonControl.ExSearchButton
        Me.spdBetsu = New CommonControl.ExSpread
        Me.spdBetsu_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.ExLabel5 = New CommonControl.ExLabel
        Me.ExLabel8 = New CommonControl.ExLabel
        Me.dte_MitsumoriPrintYmd = New CommonControl.ExDate(Me.components)
        Me.ExLabel9 = New CommonControl.ExLabel
        Me.txt_TkName = New CommonControl.ExText
        Me.hide_BetsuGenkaKeisanKanriNo = New CommonControl.ExLabel
        Me.btnBetsu = New CommonControl.ExCustomButton
        Me.btnMitsumori = New CommonControl.ExCustomButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblGide = New System.Windows.Forms.Label
        Me.txt_AiteTanto = New CommonControl.ExText
        Me.ExLabel14 = New CommonControl.ExLabel
        Me.btnSearch_Main = New CommonControl.ExCustomButton
        Me.ToolTipText = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txt_KanriNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Biko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_UkeYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_InputCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TorihikiHohoCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TorihikiHohoName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_YukokigenName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_YukokigenCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdBetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdBetsu_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_MitsumoriPrintYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_TkName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_AiteTanto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Text = "見積書作成"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Text = "　"
        '
        'ExLabel1
        '
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel1.Location = New System.Drawing.Point(440, 136)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel1.Text = "見積管理番号"
        '
        'txt_KanriNo
        '
        Me.txt_KanriNo.DropDown.AllowDrop = False
        Me.txt_KanriNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KanriNo.HighlightText = True
        Me.txt_KanriNo.IsKey = True
        Me.txt_KanriNo.Location = New System.Drawing.Point(546, 136)
        Me.txt_KanriNo.Name = "txt_KanriNo"
        Me.txt_KanriNo.Size = New System.Drawing.Size(100, 23)
        Me.txt_KanriNo.TabIndex = 0
        '
        'btnSearch_KanriNo
        '
        Me.btnSearch_KanriNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_KanriNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_KanriNo.TabStop = False
        Me.btnSearch_KanriNo.UseVisualStyleBackColor = True
        Me.btnSearch_KanriNo.IsKey = True
        Me.btnSearch_KanriNo.Location = New System.Drawing.Point(648, 134)
        Me.btnSearch_KanriNo.Name = "btnSearch_KanriNo"
        Me.btnSearch_KanriNo.Size = New System.Drawing.Size(32, 27)
        Me.btnSearch_KanriNo.Text = "検"
        '
        'btnSearch_Main
        '
        Me.btnSearch_Main.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Main.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Main.TabStop = False
        Me.btnSearch_Main.UseVisualStyleBackColor = True
        Me.btnSearch_Main.IsKey = True
        Me.btnSearch_Main.Location = New System.Drawing.Point(700, 135)
        Me.btnSearch_Main.Name = "btnSearch_Main"
        Me.btnSearch_Main.Size = New System.Drawing.Size(150, 25)
        Me.btnSearch_Main.Text = "［履歴一括］"
        '
        'cbx_MitsumorisyoList
        '
        Me.cbx_MitsumorisyoList.AutoSize = True
        Me.cbx_MitsumorisyoList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_MitsumorisyoList.TabStop = False
        Me.cbx_MitsumorisyoList.UseVisualStyleBackColor = True
        Me.cbx_MitsumorisyoList.IsKey = True
        Me.cbx_MitsumorisyoList.Location = New System.Drawing.Point(840, 138)
        Me.cbx_MitsumorisyoList.Name = "cbx_MitsumorisyoList"
        Me.cbx_MitsumorisyoList.Size = New System.Drawing.Size(120, 19)
        Me.cbx_MitsumorisyoList.Text = "一覧表示"
        '
        'ExGroupBox1
        '
        Me.ExGroupBox1.Controls.Add(Me.ExLabel3)
        Me.ExGroupBox1.Controls.Add(Me.txt_InputCode)
        Me.ExGroupBox1.Controls.Add(Me.btnSearch_Syain)
        Me.ExGroupBox1.Controls.Add(Me.dsp_InputName)
        Me.ExGroupBox1.Controls.Add(Me.ExLabel7)
        Me.ExGroupBox1.Controls.Add(Me.dte_MitsumoriYmd)
        Me.ExGroupBox1.Controls.Add(Me.ExLabel11)
        Me.ExGroupBox1.Controls.Add(Me.txt_Mitsumori_Id)
        Me.ExGroupBox1.Controls.Add(Me.btnSearch_MitsumoriID)
        Me.ExGroupBox1.Controls.Add(Me.btnMitsumori)
        Me.ExGroupBox1.Controls.Add(Me.btnBetsu)
        Me.ExGroupBox1.Controls.Add(Me.hide_BetsuGenkaKeisanKanriNo)
        Me.ExGroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExGroupBox1.Location = New System.Drawing.Point(33, 168)
        Me.ExGroupBox1.Name = "ExGroupBox1"
        Me.ExGroupBox1.Size = New System.Drawing.Size(950, 92)
        Me.ExGroupBox1.TabIndex = 1
        Me.ExGroupBox1.TabStop = False
        Me.ExGroupBox1.Text = "原価計算"
        '
        'ExLabel3
        '
        Me.ExLabel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel3.Location = New System.Drawing.Point(10, 24)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel3.Text = "入力者"
        '
        'txt_InputCode
        '
        Me.txt_InputCode.DropDown.AllowDrop = False
        Me.txt_InputCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_InputCode.HighlightText = True
        Me.txt_InputCode.Location = New System.Drawing.Point(115, 24)
        Me.txt_InputCode.Name = "txt_InputCode"
        Me.txt_InputCode.Size = New System.Drawing.Size(84, 23)
        Me.txt_InputCode.TabIndex = 0
        '
        'btnSearch_Syain
        '
        Me.btnSearch_Syain.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Syain.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Syain.TabStop = False
        Me.btnSearch_Syain.UseVisualStyleBackColor = True
        Me.btnSearch_Syain.Location = New System.Drawing.Point(200, 22)
        Me.btnSearch_Syain.Name = "btnSearch_Syain"
        Me.btnSearch_Syain.Size = New System.Drawing.Size(32, 27)
        Me.btnSearch_Syain.Text = "検"
        '
        'dsp_InputName
        '
        Me.dsp_InputName.AutoColor = False
        Me.dsp_InputName.BackColor = System.Drawing.Color.Gray
        Me.dsp_InputName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_InputName.ForeColor = System.Drawing.Color.White
        Me.dsp_InputName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.dsp_InputName.Location = New System.Drawing.Point(234, 24)
        Me.dsp_InputName.Name = "dsp_InputName"
        Me.dsp_InputName.Size = New System.Drawing.Size(160, 23)
        '
        'ExLabel7
        '
        Me.ExLabel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel7.Location = New System.Drawing.Point(410, 24)
        Me.ExLabel7.Name = "ExLabel7"
        Me.ExLabel7.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel7.Text = "計算日"
        '
        'dte_MitsumoriYmd
        '
        Me.dte_MitsumoriYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_MitsumoriYmd.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_MitsumoriYmd.Location = New System.Drawing.Point(515, 24)
        Me.dte_MitsumoriYmd.Name = "dte_MitsumoriYmd"
        Me.dte_MitsumoriYmd.Size = New System.Drawing.Size(130, 23)
        Me.dte_MitsumoriYmd.TabIndex = 1
        '
        'ExLabel11
        '
        Me.ExLabel11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel11.Location = New System.Drawing.Point(10, 55)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel11.Text = "見積ID"
        '
        'txt_Mitsumori_Id
        '
        Me.txt_Mitsumori_Id.DropDown.AllowDrop = False
        Me.txt_Mitsumori_Id.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Mitsumori_Id.HighlightText = True
        Me.txt_Mitsumori_Id.Location = New System.Drawing.Point(115, 55)
        Me.txt_Mitsumori_Id.Name = "txt_Mitsumori_Id"
        Me.txt_Mitsumori_Id.Size = New System.Drawing.Size(420, 23)
        Me.txt_Mitsumori_Id.TabIndex = 2
        '
        'btnSearch_MitsumoriID
        '
        Me.btnSearch_MitsumoriID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_MitsumoriID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_MitsumoriID.TabStop = False
        Me.btnSearch_MitsumoriID.UseVisualStyleBackColor = True
        Me.btnSearch_MitsumoriID.Location = New System.Drawing.Point(536, 53)
        Me.btnSearch_MitsumoriID.Name = "btnSearch_MitsumoriID"
        Me.btnSearch_MitsumoriID.Size = New System.Drawing.Size(32, 27)
        Me.btnSearch_MitsumoriID.Text = "検"
        '
        'btnMitsumori
        '
        Me.btnMitsumori.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMitsumori.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMitsumori.TabStop = False
        Me.btnMitsumori.UseVisualStyleBackColor = True
        Me.btnMitsumori.Location = New System.Drawing.Point(580, 54)
        Me.btnMitsumori.Name = "btnMitsumori"
        Me.btnMitsumori.Size = New System.Drawing.Size(150, 25)
        Me.btnMitsumori.Text = "［見積明細取込］"
        '
        'btnBetsu
        '
        Me.btnBetsu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBetsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBetsu.TabStop = False
        Me.btnBetsu.UseVisualStyleBackColor = True
        Me.btnBetsu.Location = New System.Drawing.Point(740, 54)
        Me.btnBetsu.Name = "btnBetsu"
        Me.btnBetsu.Size = New System.Drawing.Size(150, 25)
        Me.btnBetsu.Text = "［別請求取込］"
        '
        'hide_BetsuGenkaKeisanKanriNo
        '
        Me.hide_BetsuGenkaKeisanKanriNo.AutoColor = False
        Me.hide_BetsuGenkaKeisanKanriNo.Visible = False
        Me.hide_BetsuGenkaKeisanKanriNo.Location = New System.Drawing.Point(660, 24)
        Me.hide_BetsuGenkaKeisanKanriNo.Name = "hide_BetsuGenkaKeisanKanriNo"
        Me.hide_BetsuGenkaKeisanKanriNo.Size = New System.Drawing.Size(130, 20)
        '
        'ExLabel9
        '
        Me.ExLabel9.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel9.ForeColor = System.Drawing.Color.Red
        Me.ExLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel9.Location = New System.Drawing.Point(43, 270)
        Me.ExLabel9.Name = "ExLabel9"
        Me.ExLabel9.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel9.Text = "得意先"
        '
        'txt_TkName
        '
        Me.txt_TkName.DropDown.AllowDrop = False
        Me.txt_TkName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TkName.HighlightText = True
        Me.txt_TkName.Location = New System.Drawing.Point(148, 270)
        Me.txt_TkName.Name = "txt_TkName"
        Me.txt_TkName.Size = New System.Drawing.Size(500, 23)
        Me.txt_TkName.TabIndex = 2
        '
        'ExLabel14
        '
        Me.ExLabel14.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel14.Location = New System.Drawing.Point(43, 296)
        Me.ExLabel14.Name = "ExLabel14"
        Me.ExLabel14.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel14.Text = "相手担当者"
        '
        'txt_AiteTanto
        '
        Me.txt_AiteTanto.DropDown.AllowDrop = False
        Me.txt_AiteTanto.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AiteTanto.HighlightText = True
        Me.txt_AiteTanto.Location = New System.Drawing.Point(148, 296)
        Me.txt_AiteTanto.Name = "txt_AiteTanto"
        Me.txt_AiteTanto.Size = New System.Drawing.Size(300, 23)
        Me.txt_AiteTanto.TabIndex = 3
        '
        'ExLabel4
        '
        Me.ExLabel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel4.Location = New System.Drawing.Point(43, 322)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel4.Text = "取引方法"
        '
        'txt_TorihikiHohoCode
        '
        Me.txt_TorihikiHohoCode.DropDown.AllowDrop = False
        Me.txt_TorihikiHohoCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TorihikiHohoCode.HighlightText = True
        Me.txt_TorihikiHohoCode.Location = New System.Drawing.Point(148, 322)
        Me.txt_TorihikiHohoCode.Name = "txt_TorihikiHohoCode"
        Me.txt_TorihikiHohoCode.Size = New System.Drawing.Size(50, 23)
        Me.txt_TorihikiHohoCode.TabIndex = 4
        '
        'btnSearch_TorihikiHoho
        '
        Me.btnSearch_TorihikiHoho.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_TorihikiHoho.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_TorihikiHoho.TabStop = False
        Me.btnSearch_TorihikiHoho.UseVisualStyleBackColor = True
        Me.btnSearch_TorihikiHoho.Location = New System.Drawing.Point(199, 320)
        Me.btnSearch_TorihikiHoho.Name = "btnSearch_TorihikiHoho"
        Me.btnSearch_TorihikiHoho.Size = New System.Drawing.Size(32, 27)
        Me.btnSearch_TorihikiHoho.Text = "検"
        '
        'txt_TorihikiHohoName
        '
        Me.txt_TorihikiHohoName.DropDown.AllowDrop = False
        Me.txt_TorihikiHohoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TorihikiHohoName.HighlightText = True
        Me.txt_TorihikiHohoName.Location = New System.Drawing.Point(233, 322)
        Me.txt_TorihikiHohoName.Name = "txt_TorihikiHohoName"
        Me.txt_TorihikiHohoName.Size = New System.Drawing.Size(250, 23)
        Me.txt_TorihikiHohoName.TabIndex = 5
        '
        'ExLabel6
        '
        Me.ExLabel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel6.Location = New System.Drawing.Point(500, 322)
        Me.ExLabel6.Name = "ExLabel6"
        Me.ExLabel6.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel6.Text = "有効期限"
        '
        'txt_YukokigenCode
        '
        Me.txt_YukokigenCode.DropDown.AllowDrop = False
        Me.txt_YukokigenCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_YukokigenCode.HighlightText = True
        Me.txt_YukokigenCode.Location = New System.Drawing.Point(605, 322)
        Me.txt_YukokigenCode.Name = "txt_YukokigenCode"
        Me.txt_YukokigenCode.Size = New System.Drawing.Size(50, 23)
        Me.txt_YukokigenCode.TabIndex = 6
        '
        'btnSearch_Yukokigen
        '
        Me.btnSearch_Yukokigen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Yukokigen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Yukokigen.TabStop = False
        Me.btnSearch_Yukokigen.UseVisualStyleBackColor = True
        Me.btnSearch_Yukokigen.Location = New System.Drawing.Point(656, 320)
        Me.btnSearch_Yukokigen.Name = "btnSearch_Yukokigen"
        Me.btnSearch_Yukokigen.Size = New System.Drawing.Size(32, 27)
        Me.btnSearch_Yukokigen.Text = "検"
        '
        'txt_YukokigenName
        '
        Me.txt_YukokigenName.DropDown.AllowDrop = False
        Me.txt_YukokigenName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_YukokigenName.HighlightText = True
        Me.txt_YukokigenName.Location = New System.Drawing.Point(690, 322)
        Me.txt_YukokigenName.Name = "txt_YukokigenName"
        Me.txt_YukokigenName.Size = New System.Drawing.Size(250, 23)
        Me.txt_YukokigenName.TabIndex = 7
        '
        'ExLabel21
        '
        Me.ExLabel21.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel21.Location = New System.Drawing.Point(43, 348)
        Me.ExLabel21.Name = "ExLabel21"
        Me.ExLabel21.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel21.Text = "受渡期日"
        '
        'dte_UkeYmd
        '
        Me.dte_UkeYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_UkeYmd.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_UkeYmd.Location = New System.Drawing.Point(148, 348)
        Me.dte_UkeYmd.Name = "dte_UkeYmd"
        Me.dte_UkeYmd.Size = New System.Drawing.Size(130, 23)
        Me.dte_UkeYmd.TabIndex = 8
        '
        'ExLabel5
        '
        Me.ExLabel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel5.ForeColor = System.Drawing.Color.Red
        Me.ExLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel5.Location = New System.Drawing.Point(300, 348)
        Me.ExLabel5.Name = "ExLabel5"
        Me.ExLabel5.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel5.Text = "見積日"
        '
        'dte_MitsumoriPrintYmd
        '
        Me.dte_MitsumoriPrintYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_MitsumoriPrintYmd.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_MitsumoriPrintYmd.Location = New System.Drawing.Point(405, 348)
        Me.dte_MitsumoriPrintYmd.Name = "dte_MitsumoriPrintYmd"
        Me.dte_MitsumoriPrintYmd.Size = New System.Drawing.Size(130, 23)
        Me.dte_MitsumoriPrintYmd.TabIndex = 9
        '
        'ExLabel2
        '
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel2.Location = New System.Drawing.Point(43, 374)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel2.Text = "備考"
        '
        'txt_Biko
        '
        Me.txt_Biko.DropDown.AllowDrop = False
        Me.txt_Biko.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Biko.HighlightText = True
        Me.txt_Biko.Location = New System.Drawing.Point(148, 374)
        Me.txt_Biko.Name = "txt_Biko"
        Me.txt_Biko.Size = New System.Drawing.Size(700, 23)
        Me.txt_Biko.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 404)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 15)
        Me.Label1.Text = "見積明細"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(660, 404)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 15)
        Me.Label2.Text = "別請求"
        '
        'spdList
        '
        Me.spdList.BackColor = System.Drawing.SystemColors.Control
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Location = New System.Drawing.Point(43, 422)
        Me.spdList.Name = "spdList"
        Me.spdList.Size = New System.Drawing.Size(600, 260)
        Me.spdList.TabIndex = 11
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        Me.spdSheet.ColumnCount = 2
        Me.spdSheet.RowCount = 10
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "品名"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "金額"
        TextCellType1.MaxLength = 100
        Me.spdSheet.Columns.Get(0).CellType = TextCellType1
        Me.spdSheet.Columns.Get(0).Width = 430.0!
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.MaximumValue = 999999999999.0R
        NumberCellType1.MinimumValue = -999999999999.0R
        NumberCellType1.ShowSeparator = True
        Me.spdSheet.Columns.Get(1).CellType = NumberCellType1
        Me.spdSheet.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Columns.Get(1).Width = 120.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = False
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'spdBetsu
        '
        Me.spdBetsu.BackColor = System.Drawing.SystemColors.Control
        Me.spdBetsu.EditModePermanent = True
        Me.spdBetsu.EditModeReplace = True
        Me.spdBetsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdBetsu.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdBetsu.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdBetsu_Sheet1})
        Me.spdBetsu.Location = New System.Drawing.Point(660, 422)
        Me.spdBetsu.Name = "spdBetsu"
        Me.spdBetsu.Size = New System.Drawing.Size(323, 260)
        Me.spdBetsu.TabIndex = 12
        '
        'spdBetsu_Sheet1
        '
        Me.spdBetsu_Sheet1.Reset()
        Me.spdBetsu_Sheet1.SheetName = "Sheet1"
        Me.spdBetsu_Sheet1.ColumnCount = 2
        Me.spdBetsu_Sheet1.RowCount = 9
        Me.spdBetsu_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "品名"
        Me.spdBetsu_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "金額"
        TextCellType2.MaxLength = 100
        Me.spdBetsu_Sheet1.Columns.Get(0).CellType = TextCellType2
        Me.spdBetsu_Sheet1.Columns.Get(0).Width = 160.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.MaximumValue = 999999999999.0R
        NumberCellType2.MinimumValue = -999999999999.0R
        NumberCellType2.ShowSeparator = True
        Me.spdBetsu_Sheet1.Columns.Get(1).CellType = NumberCellType2
        Me.spdBetsu_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdBetsu_Sheet1.Columns.Get(1).Width = 110.0!
        Me.spdBetsu_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdBetsu_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'ExLabel8
        '
        Me.ExLabel8.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel8.Location = New System.Drawing.Point(43, 692)
        Me.ExLabel8.Name = "ExLabel8"
        Me.ExLabel8.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel8.Text = "合計金額"
        '
        'lblGide
        '
        Me.lblGide.AutoSize = True
        Me.lblGide.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGide.Location = New System.Drawing.Point(150, 696)
        Me.lblGide.Name = "lblGide"
        Me.lblGide.Size = New System.Drawing.Size(300, 15)
        '
        'ImageList
        '
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList48
        '
        Me.ImageList48.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'MMX103
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.txt_KanriNo)
        Me.Controls.Add(Me.btnSearch_KanriNo)
        Me.Controls.Add(Me.btnSearch_Main)
        Me.Controls.Add(Me.cbx_MitsumorisyoList)
        Me.Controls.Add(Me.ExGroupBox1)
        Me.Controls.Add(Me.ExLabel9)
        Me.Controls.Add(Me.txt_TkName)
        Me.Controls.Add(Me.ExLabel14)
        Me.Controls.Add(Me.txt_AiteTanto)
        Me.Controls.Add(Me.ExLabel4)
        Me.Controls.Add(Me.txt_TorihikiHohoCode)
        Me.Controls.Add(Me.btnSearch_TorihikiHoho)
        Me.Controls.Add(Me.txt_TorihikiHohoName)
        Me.Controls.Add(Me.ExLabel6)
        Me.Controls.Add(Me.txt_YukokigenCode)
        Me.Controls.Add(Me.btnSearch_Yukokigen)
        Me.Controls.Add(Me.txt_YukokigenName)
        Me.Controls.Add(Me.ExLabel21)
        Me.Controls.Add(Me.dte_UkeYmd)
        Me.Controls.Add(Me.ExLabel5)
        Me.Controls.Add(Me.dte_MitsumoriPrintYmd)
        Me.Controls.Add(Me.ExLabel2)
        Me.Controls.Add(Me.txt_Biko)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.spdBetsu)
        Me.Controls.Add(Me.ExLabel8)
        Me.Controls.Add(Me.lblGide)
        Me.Name = "MMX103"
        Me.Text = "見積書作成"
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txt_KanriNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Biko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dte_UkeYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_InputCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TorihikiHohoCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TorihikiHohoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_YukokigenName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_YukokigenCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdBetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdBetsu_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dte_MitsumoriPrintYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TkName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_AiteTanto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents txt_KanriNo As CommonControl.ExText
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents btnSearch_KanriNo As CommonControl.ExSearchButton
    Friend WithEvents ImageList48 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents txt_Biko As CommonControl.ExText
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents dte_UkeYmd As CommonControl.ExDate
    Friend WithEvents ExLabel21 As CommonControl.ExLabel
    Friend WithEvents dsp_InputName As CommonControl.ExLabel
    Friend WithEvents txt_InputCode As CommonControl.ExText
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents btnSearch_Syain As CommonControl.ExSearchButton
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents repCtrl As AdvanceSoftware.VBReport7.Xlsx.XlsxReport
    Friend WithEvents cbx_MitsumorisyoList As CommonControl.ExCheckBox
    Friend WithEvents ExGroupBox1 As CommonControl.ExGroupBox
    Friend WithEvents ExLabel4 As CommonControl.ExLabel
    Friend WithEvents btnSearch_TorihikiHoho As CommonControl.ExSearchButton
    Friend WithEvents txt_TorihikiHohoCode As CommonControl.ExText
    Friend WithEvents txt_TorihikiHohoName As CommonControl.ExText
    Friend WithEvents txt_YukokigenName As CommonControl.ExText
    Friend WithEvents btnSearch_Yukokigen As CommonControl.ExSearchButton
    Friend WithEvents txt_YukokigenCode As CommonControl.ExText
    Friend WithEvents ExLabel6 As CommonControl.ExLabel
    Friend WithEvents txt_Mitsumori_Id As CommonControl.ExText
    Friend WithEvents dte_MitsumoriYmd As CommonControl.ExDate
    Friend WithEvents ExLabel7 As CommonControl.ExLabel
    Friend WithEvents ExLabel11 As CommonControl.ExLabel
    Friend WithEvents btnSearch_MitsumoriID As CommonControl.ExSearchButton
    Friend WithEvents spdBetsu As CommonControl.ExSpread
    Friend WithEvents spdBetsu_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ExLabel5 As CommonControl.ExLabel
    Friend WithEvents ExLabel8 As CommonControl.ExLabel
    Friend WithEvents dte_MitsumoriPrintYmd As CommonControl.ExDate
    Friend WithEvents ExLabel9 As CommonControl.ExLabel
    Friend WithEvents txt_TkName As CommonControl.ExText
    Friend WithEvents hide_BetsuGenkaKeisanKanriNo As CommonControl.ExLabel
    Friend WithEvents btnBetsu As CommonControl.ExCustomButton
    Friend WithEvents btnMitsumori As CommonControl.ExCustomButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblGide As System.Windows.Forms.Label
    Friend WithEvents txt_AiteTanto As CommonControl.ExText
    Friend WithEvents ExLabel14 As CommonControl.ExLabel
    Friend WithEvents btnSearch_Main As CommonControl.ExCustomButton

    Friend WithEvents ToolTipText As System.Windows.Forms.ToolTip
End Class
