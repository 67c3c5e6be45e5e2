<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyGenka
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopyGenka))
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCopy = New CommonControl.ExCustomButton()
        Me.btnImgList80 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClose = New CommonControl.ExCustomButton()
        Me.ExLabel3 = New CommonControl.ExLabel()
        Me.dsp_JuchuName = New CommonControl.ExLabel()
        Me.ExLabel7 = New CommonControl.ExLabel()
        Me.num_IdEda = New CommonControl.ExNumber(Me.components)
        Me.ExLabel10 = New CommonControl.ExLabel()
        Me.txt_Mitsumori_Id = New CommonControl.ExText()
        Me.txt_InputCode = New CommonControl.ExText()
        Me.dsp_InputName = New CommonControl.ExLabel()
        Me.ExLabel15 = New CommonControl.ExLabel()
        Me.dte_MitsumoriYmd = New CommonControl.ExDate(Me.components)
        Me.ExLabel2 = New CommonControl.ExLabel()
        Me.ExLabel11 = New CommonControl.ExLabel()
        Me.btnSearch_Syain = New CommonControl.ExSearchButton()
        Me.btnSearch_MitsumoriID = New CommonControl.ExSearchButton()
        Me.ExLabel1 = New CommonControl.ExLabel()
        Me.dsp_JuchuhinName = New CommonControl.ExLabel()
        Me.dsp_JuchuSuryo = New CommonControl.ExLabel()
        Me.ExLabel6 = New CommonControl.ExLabel()
        Me.hide_KanriNo = New CommonControl.ExLabel()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.num_IdEda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_InputCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(620, 82)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(129, 29)
        Me.lblMenuBarTitle1.Text = "原価計算"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(71, 29)
        Me.lblMenuBarTitle2.Text = "複写"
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
        Me.btnCopy.Location = New System.Drawing.Point(162, 385)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(100, 80)
        Me.btnCopy.TabIndex = 188
        Me.btnCopy.TabStop = False
        Me.btnCopy.Text = "複写(F3)"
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
        Me.btnClose.Location = New System.Drawing.Point(355, 385)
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
        Me.ExLabel3.AutoSize = True
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(19, 97)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(311, 15)
        Me.ExLabel3.TabIndex = 189
        Me.ExLabel3.Text = "コピー元の以下の情報を入力して下さい。"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dsp_JuchuName
        '
        Me.dsp_JuchuName.AutoColor = False
        Me.dsp_JuchuName.BackColor = System.Drawing.Color.Gray
        Me.dsp_JuchuName.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_JuchuName.FocusColor = System.Drawing.Color.Empty
        Me.dsp_JuchuName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_JuchuName.ForeColor = System.Drawing.Color.White
        Me.dsp_JuchuName.IsKey = False
        Me.dsp_JuchuName.IsKeyEnabled = False
        Me.dsp_JuchuName.Location = New System.Drawing.Point(159, 256)
        Me.dsp_JuchuName.Name = "dsp_JuchuName"
        Me.dsp_JuchuName.Size = New System.Drawing.Size(441, 23)
        Me.dsp_JuchuName.TabIndex = 190
        Me.dsp_JuchuName.Text = "あいうえおかきくけこさしすせそ"
        Me.dsp_JuchuName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExLabel7
        '
        Me.ExLabel7.AutoColor = True
        Me.ExLabel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel7.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel7.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel7.IsKey = False
        Me.ExLabel7.IsKeyEnabled = False
        Me.ExLabel7.Location = New System.Drawing.Point(13, 256)
        Me.ExLabel7.Name = "ExLabel7"
        Me.ExLabel7.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel7.TabIndex = 199
        Me.ExLabel7.Text = "受注先名称"
        Me.ExLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_IdEda
        '
        Me.num_IdEda.AutoColor = True
        Me.num_IdEda.DefaultColor = System.Drawing.Color.Empty
        Me.num_IdEda.DropDown.AllowDrop = False
        Me.num_IdEda.Fields.IntegerPart.MinDigits = 1
        Me.num_IdEda.FocusColor = System.Drawing.Color.Empty
        Me.num_IdEda.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_IdEda.HighlightText = True
        Me.num_IdEda.IsKey = True
        Me.num_IdEda.IsKeyEnabled = True
        Me.num_IdEda.Location = New System.Drawing.Point(117, 201)
        Me.num_IdEda.Name = "num_IdEda"
        Me.num_IdEda.PopUpCalculator.AllowPopUp = False
        Me.num_IdEda.Size = New System.Drawing.Size(37, 23)
        Me.num_IdEda.TabIndex = 3
        '
        'ExLabel10
        '
        Me.ExLabel10.AutoColor = True
        Me.ExLabel10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel10.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel10.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel10.ForeColor = System.Drawing.Color.Black
        Me.ExLabel10.IsKey = False
        Me.ExLabel10.IsKeyEnabled = False
        Me.ExLabel10.Location = New System.Drawing.Point(12, 201)
        Me.ExLabel10.Name = "ExLabel10"
        Me.ExLabel10.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel10.TabIndex = 707
        Me.ExLabel10.Text = "見積ID-枝番"
        Me.ExLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.txt_Mitsumori_Id.Location = New System.Drawing.Point(117, 176)
        Me.txt_Mitsumori_Id.Name = "txt_Mitsumori_Id"
        Me.txt_Mitsumori_Id.Size = New System.Drawing.Size(371, 23)
        Me.txt_Mitsumori_Id.TabIndex = 2
        Me.txt_Mitsumori_Id.Text = "あいうえおかきくけこさしすせそたちつてと"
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
        Me.txt_InputCode.Location = New System.Drawing.Point(117, 124)
        Me.txt_InputCode.Name = "txt_InputCode"
        Me.txt_InputCode.Size = New System.Drawing.Size(84, 23)
        Me.txt_InputCode.TabIndex = 0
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
        Me.dsp_InputName.Location = New System.Drawing.Point(230, 124)
        Me.dsp_InputName.Name = "dsp_InputName"
        Me.dsp_InputName.Size = New System.Drawing.Size(147, 23)
        Me.dsp_InputName.TabIndex = 704
        Me.dsp_InputName.Text = "記入者名称"
        Me.dsp_InputName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExLabel15
        '
        Me.ExLabel15.AutoColor = True
        Me.ExLabel15.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel15.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel15.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel15.ForeColor = System.Drawing.Color.Black
        Me.ExLabel15.IsKey = False
        Me.ExLabel15.IsKeyEnabled = False
        Me.ExLabel15.Location = New System.Drawing.Point(12, 126)
        Me.ExLabel15.Name = "ExLabel15"
        Me.ExLabel15.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel15.TabIndex = 703
        Me.ExLabel15.Text = "入力者"
        Me.ExLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.dte_MitsumoriYmd.Location = New System.Drawing.Point(117, 150)
        Me.dte_MitsumoriYmd.Name = "dte_MitsumoriYmd"
        Me.dte_MitsumoriYmd.Size = New System.Drawing.Size(188, 23)
        Me.dte_MitsumoriYmd.TabIndex = 1
        Me.dte_MitsumoriYmd.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.ForeColor = System.Drawing.Color.Black
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(12, 151)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel2.TabIndex = 702
        Me.ExLabel2.Text = "計算日"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ExLabel11.Location = New System.Drawing.Point(12, 176)
        Me.ExLabel11.Name = "ExLabel11"
        Me.ExLabel11.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel11.TabIndex = 701
        Me.ExLabel11.Text = "見積ID"
        Me.ExLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSearch_Syain.ImageList = Me.btnImgList
        Me.btnSearch_Syain.ImageOffKey = "さがす.png"
        Me.btnSearch_Syain.ImageOnKey = "さがすON.png"
        Me.btnSearch_Syain.IsKey = True
        Me.btnSearch_Syain.IsKeyEnabled = True
        Me.btnSearch_Syain.Location = New System.Drawing.Point(197, 119)
        Me.btnSearch_Syain.Name = "btnSearch_Syain"
        Me.btnSearch_Syain.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Syain.TabIndex = 709
        Me.btnSearch_Syain.TabStop = False
        Me.btnSearch_Syain.UseVisualStyleBackColor = False
        '
        'btnSearch_MitsumoriID
        '
        Me.btnSearch_MitsumoriID.AutoColor = True
        Me.btnSearch_MitsumoriID.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_MitsumoriID.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_MitsumoriID.FlatAppearance.BorderSize = 0
        Me.btnSearch_MitsumoriID.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_MitsumoriID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_MitsumoriID.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_MitsumoriID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_MitsumoriID.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_MitsumoriID.ImageKey = "さがす.png"
        Me.btnSearch_MitsumoriID.ImageList = Me.btnImgList
        Me.btnSearch_MitsumoriID.ImageOffKey = "さがす.png"
        Me.btnSearch_MitsumoriID.ImageOnKey = "さがすON.png"
        Me.btnSearch_MitsumoriID.IsKey = True
        Me.btnSearch_MitsumoriID.IsKeyEnabled = True
        Me.btnSearch_MitsumoriID.Location = New System.Drawing.Point(485, 171)
        Me.btnSearch_MitsumoriID.Name = "btnSearch_MitsumoriID"
        Me.btnSearch_MitsumoriID.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_MitsumoriID.TabIndex = 710
        Me.btnSearch_MitsumoriID.TabStop = False
        Me.btnSearch_MitsumoriID.UseVisualStyleBackColor = False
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
        Me.ExLabel1.Location = New System.Drawing.Point(12, 289)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel1.TabIndex = 711
        Me.ExLabel1.Text = "受注名称"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dsp_JuchuhinName
        '
        Me.dsp_JuchuhinName.AutoColor = False
        Me.dsp_JuchuhinName.BackColor = System.Drawing.Color.Gray
        Me.dsp_JuchuhinName.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_JuchuhinName.FocusColor = System.Drawing.Color.Empty
        Me.dsp_JuchuhinName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_JuchuhinName.ForeColor = System.Drawing.Color.White
        Me.dsp_JuchuhinName.IsKey = False
        Me.dsp_JuchuhinName.IsKeyEnabled = False
        Me.dsp_JuchuhinName.Location = New System.Drawing.Point(159, 289)
        Me.dsp_JuchuhinName.Name = "dsp_JuchuhinName"
        Me.dsp_JuchuhinName.Size = New System.Drawing.Size(441, 23)
        Me.dsp_JuchuhinName.TabIndex = 712
        Me.dsp_JuchuhinName.Text = "あいうえおかきくけこさしすせそ"
        Me.dsp_JuchuhinName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dsp_JuchuSuryo
        '
        Me.dsp_JuchuSuryo.AutoColor = False
        Me.dsp_JuchuSuryo.BackColor = System.Drawing.Color.Gray
        Me.dsp_JuchuSuryo.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_JuchuSuryo.FocusColor = System.Drawing.Color.Empty
        Me.dsp_JuchuSuryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_JuchuSuryo.ForeColor = System.Drawing.Color.White
        Me.dsp_JuchuSuryo.IsKey = False
        Me.dsp_JuchuSuryo.IsKeyEnabled = False
        Me.dsp_JuchuSuryo.Location = New System.Drawing.Point(159, 326)
        Me.dsp_JuchuSuryo.Name = "dsp_JuchuSuryo"
        Me.dsp_JuchuSuryo.Size = New System.Drawing.Size(132, 23)
        Me.dsp_JuchuSuryo.TabIndex = 713
        Me.dsp_JuchuSuryo.Text = "あいうえおかきくけこさしすせそ"
        Me.dsp_JuchuSuryo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExLabel6
        '
        Me.ExLabel6.AutoColor = True
        Me.ExLabel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel6.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel6.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel6.IsKey = False
        Me.ExLabel6.IsKeyEnabled = False
        Me.ExLabel6.Location = New System.Drawing.Point(12, 326)
        Me.ExLabel6.Name = "ExLabel6"
        Me.ExLabel6.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel6.TabIndex = 714
        Me.ExLabel6.Text = "受注数量"
        Me.ExLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hide_KanriNo
        '
        Me.hide_KanriNo.AutoColor = False
        Me.hide_KanriNo.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo.IsKey = False
        Me.hide_KanriNo.IsKeyEnabled = False
        Me.hide_KanriNo.Location = New System.Drawing.Point(443, 97)
        Me.hide_KanriNo.Name = "hide_KanriNo"
        Me.hide_KanriNo.Size = New System.Drawing.Size(157, 23)
        Me.hide_KanriNo.TabIndex = 715
        Me.hide_KanriNo.Text = "非表示管理番号"
        Me.hide_KanriNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo.Visible = False
        '
        'frmCopyGenka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 501)
        Me.ControlBox = False
        Me.Controls.Add(Me.hide_KanriNo)
        Me.Controls.Add(Me.ExLabel6)
        Me.Controls.Add(Me.dsp_JuchuSuryo)
        Me.Controls.Add(Me.dsp_JuchuhinName)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.num_IdEda)
        Me.Controls.Add(Me.ExLabel10)
        Me.Controls.Add(Me.txt_Mitsumori_Id)
        Me.Controls.Add(Me.txt_InputCode)
        Me.Controls.Add(Me.dsp_InputName)
        Me.Controls.Add(Me.ExLabel15)
        Me.Controls.Add(Me.dte_MitsumoriYmd)
        Me.Controls.Add(Me.ExLabel2)
        Me.Controls.Add(Me.ExLabel11)
        Me.Controls.Add(Me.ExLabel7)
        Me.Controls.Add(Me.dsp_JuchuName)
        Me.Controls.Add(Me.ExLabel3)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnSearch_Syain)
        Me.Controls.Add(Me.btnSearch_MitsumoriID)
        Me.Name = "frmCopyGenka"
        Me.ShowSplash = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "原価計算複写"
        Me.Controls.SetChildIndex(Me.btnSearch_MitsumoriID, 0)
        Me.Controls.SetChildIndex(Me.btnSearch_Syain, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.dsp_JuchuName, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.ExLabel7, 0)
        Me.Controls.SetChildIndex(Me.ExLabel11, 0)
        Me.Controls.SetChildIndex(Me.ExLabel2, 0)
        Me.Controls.SetChildIndex(Me.dte_MitsumoriYmd, 0)
        Me.Controls.SetChildIndex(Me.ExLabel15, 0)
        Me.Controls.SetChildIndex(Me.dsp_InputName, 0)
        Me.Controls.SetChildIndex(Me.txt_InputCode, 0)
        Me.Controls.SetChildIndex(Me.txt_Mitsumori_Id, 0)
        Me.Controls.SetChildIndex(Me.ExLabel10, 0)
        Me.Controls.SetChildIndex(Me.num_IdEda, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.dsp_JuchuhinName, 0)
        Me.Controls.SetChildIndex(Me.dsp_JuchuSuryo, 0)
        Me.Controls.SetChildIndex(Me.ExLabel6, 0)
        Me.Controls.SetChildIndex(Me.hide_KanriNo, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.num_IdEda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_InputCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents btnCopy As CommonControl.ExCustomButton
    Friend WithEvents btnClose As CommonControl.ExCustomButton
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents dsp_JuchuName As CommonControl.ExLabel
    Friend WithEvents ExLabel7 As CommonControl.ExLabel
    Friend WithEvents btnImgList80 As System.Windows.Forms.ImageList
    Friend WithEvents num_IdEda As CommonControl.ExNumber
    Friend WithEvents ExLabel10 As CommonControl.ExLabel
    Friend WithEvents txt_Mitsumori_Id As CommonControl.ExText
    Friend WithEvents txt_InputCode As CommonControl.ExText
    Friend WithEvents dsp_InputName As CommonControl.ExLabel
    Friend WithEvents ExLabel15 As CommonControl.ExLabel
    Friend WithEvents dte_MitsumoriYmd As CommonControl.ExDate
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents ExLabel11 As CommonControl.ExLabel
    Friend WithEvents btnSearch_Syain As CommonControl.ExSearchButton
    Friend WithEvents btnSearch_MitsumoriID As CommonControl.ExSearchButton
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents dsp_JuchuhinName As CommonControl.ExLabel
    Friend WithEvents dsp_JuchuSuryo As CommonControl.ExLabel
    Friend WithEvents ExLabel6 As CommonControl.ExLabel
    Friend WithEvents hide_KanriNo As CommonControl.ExLabel
End Class
