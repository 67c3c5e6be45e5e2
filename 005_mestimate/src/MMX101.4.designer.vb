Partial Class MMX101
    Inherits CommonForm.MasterForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX101))
        Me.dsp_Arariritsu.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_Arariritsu.FocusColor = System.Drawing.Color.Empty
        Me.dsp_Arariritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_Arariritsu.ForeColor = System.Drawing.Color.White
        Me.dsp_Arariritsu.IsKey = False
        Me.dsp_Arariritsu.IsKeyEnabled = True
        Me.dsp_Arariritsu.Location = New System.Drawing.Point(908, 618)
        Me.dsp_Arariritsu.Name = "dsp_Arariritsu"
        Me.dsp_Arariritsu.Size = New System.Drawing.Size(108, 23)
        Me.dsp_Arariritsu.TabIndex = 665
        Me.dsp_Arariritsu.Text = "粗利益率"
        Me.dsp_Arariritsu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.ExLabel4.Location = New System.Drawing.Point(630, 218)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel4.TabIndex = 666
        Me.ExLabel4.Text = "得意先コード"
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_TkCode
        '
        Me.txt_TkCode.AutoColor = True
        Me.txt_TkCode.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TkCode.DropDown.AllowDrop = False
        Me.txt_TkCode.FocusColor = System.Drawing.Color.Empty
        Me.txt_TkCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TkCode.HighlightText = True
        Me.txt_TkCode.IsKey = False
        Me.txt_TkCode.IsKeyEnabled = True
        Me.txt_TkCode.IsZeroSupplement = False
        Me.txt_TkCode.Location = New System.Drawing.Point(775, 218)
        Me.txt_TkCode.Name = "txt_TkCode"
        Me.txt_TkCode.Size = New System.Drawing.Size(84, 23)
        Me.txt_TkCode.TabIndex = 8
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
        Me.ExLabel16.Location = New System.Drawing.Point(630, 256)
        Me.ExLabel16.Name = "ExLabel16"
        Me.ExLabel16.Size = New System.Drawing.Size(140, 47)
        Me.ExLabel16.TabIndex = 668
        Me.ExLabel16.Text = "商品コード"
        Me.ExLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_ShCode
        '
        Me.txt_ShCode.AutoColor = True
        Me.txt_ShCode.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShCode.DropDown.AllowDrop = False
        Me.txt_ShCode.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShCode.HighlightText = True
        Me.txt_ShCode.IsKey = False
        Me.txt_ShCode.IsKeyEnabled = True
        Me.txt_ShCode.IsZeroSupplement = False
        Me.txt_ShCode.Location = New System.Drawing.Point(775, 256)
        Me.txt_ShCode.Name = "txt_ShCode"
        Me.txt_ShCode.Size = New System.Drawing.Size(84, 23)
        Me.txt_ShCode.TabIndex = 10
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
        Me.btnSearch_MitsumoriID.ImageList = Me.btnImgListSearch
        Me.btnSearch_MitsumoriID.ImageOffKey = "さがす.png"
        Me.btnSearch_MitsumoriID.ImageOnKey = "さがすON.png"
        Me.btnSearch_MitsumoriID.IsKey = True
        Me.btnSearch_MitsumoriID.IsKeyEnabled = True
        Me.btnSearch_MitsumoriID.Location = New System.Drawing.Point(841, 141)
        Me.btnSearch_MitsumoriID.Name = "btnSearch_MitsumoriID"
        Me.btnSearch_MitsumoriID.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_MitsumoriID.TabIndex = 693
        Me.btnSearch_MitsumoriID.TabStop = False
        Me.btnSearch_MitsumoriID.UseVisualStyleBackColor = False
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
        Me.ExLabel6.Location = New System.Drawing.Point(267, 620)
        Me.ExLabel6.Name = "ExLabel6"
        Me.ExLabel6.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel6.TabIndex = 694
        Me.ExLabel6.Text = "本社出力回数"
        Me.ExLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dsp_HonsyaCnt
        '
        Me.dsp_HonsyaCnt.AutoColor = False
        Me.dsp_HonsyaCnt.BackColor = System.Drawing.Color.Gray
        Me.dsp_HonsyaCnt.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_HonsyaCnt.FocusColor = System.Drawing.Color.Empty
        Me.dsp_HonsyaCnt.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_HonsyaCnt.ForeColor = System.Drawing.Color.White
        Me.dsp_HonsyaCnt.IsKey = False
        Me.dsp_HonsyaCnt.IsKeyEnabled = True
        Me.dsp_HonsyaCnt.Location = New System.Drawing.Point(412, 620)
        Me.dsp_HonsyaCnt.Name = "dsp_HonsyaCnt"
        Me.dsp_HonsyaCnt.Size = New System.Drawing.Size(147, 23)
        Me.dsp_HonsyaCnt.TabIndex = 695
        Me.dsp_HonsyaCnt.Text = "本社出力回数"
        Me.dsp_HonsyaCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dsp_MitsumoriNo
        '
        Me.dsp_MitsumoriNo.AutoColor = False
        Me.dsp_MitsumoriNo.BackColor = System.Drawing.Color.Gray
        Me.dsp_MitsumoriNo.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_MitsumoriNo.FocusColor = System.Drawing.Color.Empty
        Me.dsp_MitsumoriNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_MitsumoriNo.ForeColor = System.Drawing.Color.White
        Me.dsp_MitsumoriNo.IsKey = False
        Me.dsp_MitsumoriNo.IsKeyEnabled = True
        Me.dsp_MitsumoriNo.Location = New System.Drawing.Point(155, 620)
        Me.dsp_MitsumoriNo.Name = "dsp_MitsumoriNo"
        Me.dsp_MitsumoriNo.Size = New System.Drawing.Size(105, 23)
        Me.dsp_MitsumoriNo.TabIndex = 698
        Me.dsp_MitsumoriNo.Text = "見積管理番号"
        Me.dsp_MitsumoriNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel13
        '
        Me.ExLabel13.AutoColor = True
        Me.ExLabel13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel13.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel13.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel13.IsKey = False
        Me.ExLabel13.IsKeyEnabled = False
        Me.ExLabel13.Location = New System.Drawing.Point(42, 620)
        Me.ExLabel13.Name = "ExLabel13"
        Me.ExLabel13.Size = New System.Drawing.Size(110, 23)
        Me.ExLabel13.TabIndex = 699
        Me.ExLabel13.Text = "見積管理番号"
        Me.ExLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEditMode
        '
        Me.lblEditMode.AutoSize = True
        Me.lblEditMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEditMode.ForeColor = System.Drawing.Color.Red
        Me.lblEditMode.Location = New System.Drawing.Point(578, 122)
        Me.lblEditMode.Name = "lblEditMode"
        Me.lblEditMode.Size = New System.Drawing.Size(455, 15)
        Me.lblEditMode.TabIndex = 700
        Me.lblEditMode.Text = "削除を実行すると、原価計算明細入力の情報も削除されます。"
        '
        'ExLabel14
        '
        Me.ExLabel14.AutoColor = True
        Me.ExLabel14.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel14.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel14.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel14.IsKey = False
        Me.ExLabel14.IsKeyEnabled = False
        Me.ExLabel14.Location = New System.Drawing.Point(53, 245)
        Me.ExLabel14.Name = "ExLabel14"
        Me.ExLabel14.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel14.TabIndex = 701
        Me.ExLabel14.Text = "相手担当者"
        Me.ExLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_AiteTanto
        '
        Me.txt_AiteTanto.AutoColor = True
        Me.txt_AiteTanto.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AiteTanto.DropDown.AllowDrop = False
        Me.txt_AiteTanto.FocusColor = System.Drawing.Color.Empty
        Me.txt_AiteTanto.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AiteTanto.HighlightText = True
        Me.txt_AiteTanto.IsKey = False
        Me.txt_AiteTanto.IsKeyEnabled = True
        Me.txt_AiteTanto.IsZeroSupplement = False
        Me.txt_AiteTanto.Location = New System.Drawing.Point(158, 245)
        Me.txt_AiteTanto.Name = "txt_AiteTanto"
        Me.txt_AiteTanto.Size = New System.Drawing.Size(188, 23)
        Me.txt_AiteTanto.TabIndex = 7
        Me.txt_AiteTanto.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'txt_ShCode2
        '
        Me.txt_ShCode2.AutoColor = True
        Me.txt_ShCode2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShCode2.DropDown.AllowDrop = False
        Me.txt_ShCode2.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShCode2.HighlightText = True
        Me.txt_ShCode2.IsKey = False
        Me.txt_ShCode2.IsKeyEnabled = True
        Me.txt_ShCode2.IsZeroSupplement = False
        Me.txt_ShCode2.Location = New System.Drawing.Point(860, 256)
        Me.txt_ShCode2.Name = "txt_ShCode2"
        Me.txt_ShCode2.Size = New System.Drawing.Size(84, 23)
        Me.txt_ShCode2.TabIndex = 11
        '
        'txt_ShCode3
        '
        Me.txt_ShCode3.AutoColor = True
        Me.txt_ShCode3.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShCode3.DropDown.AllowDrop = False
        Me.txt_ShCode3.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShCode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShCode3.HighlightText = True
        Me.txt_ShCode3.IsKey = False
        Me.txt_ShCode3.IsKeyEnabled = True
        Me.txt_ShCode3.IsZeroSupplement = False
        Me.txt_ShCode3.Location = New System.Drawing.Point(945, 256)
        Me.txt_ShCode3.Name = "txt_ShCode3"
        Me.txt_ShCode3.Size = New System.Drawing.Size(84, 23)
        Me.txt_ShCode3.TabIndex = 12
        '
        'txt_ShCode6
        '
        Me.txt_ShCode6.AutoColor = True
        Me.txt_ShCode6.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShCode6.DropDown.AllowDrop = False
        Me.txt_ShCode6.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShCode6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShCode6.HighlightText = True
        Me.txt_ShCode6.IsKey = False
        Me.txt_ShCode6.IsKeyEnabled = True
        Me.txt_ShCode6.IsZeroSupplement = False
        Me.txt_ShCode6.Location = New System.Drawing.Point(945, 280)
        Me.txt_ShCode6.Name = "txt_ShCode6"
        Me.txt_ShCode6.Size = New System.Drawing.Size(84, 23)
        Me.txt_ShCode6.TabIndex = 15
        '
        'txt_ShCode5
        '
        Me.txt_ShCode5.AutoColor = True
        Me.txt_ShCode5.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShCode5.DropDown.AllowDrop = False
        Me.txt_ShCode5.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShCode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShCode5.HighlightText = True
        Me.txt_ShCode5.IsKey = False
        Me.txt_ShCode5.IsKeyEnabled = True
        Me.txt_ShCode5.IsZeroSupplement = False
        Me.txt_ShCode5.Location = New System.Drawing.Point(860, 280)
        Me.txt_ShCode5.Name = "txt_ShCode5"
        Me.txt_ShCode5.Size = New System.Drawing.Size(84, 23)
        Me.txt_ShCode5.TabIndex = 14
        '
        'txt_ShCode4
        '
        Me.txt_ShCode4.AutoColor = True
        Me.txt_ShCode4.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShCode4.DropDown.AllowDrop = False
        Me.txt_ShCode4.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShCode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShCode4.HighlightText = True
        Me.txt_ShCode4.IsKey = False
        Me.txt_ShCode4.IsKeyEnabled = True
        Me.txt_ShCode4.IsZeroSupplement = False
        Me.txt_ShCode4.Location = New System.Drawing.Point(775, 280)
        Me.txt_ShCode4.Name = "txt_ShCode4"
        Me.txt_ShCode4.Size = New System.Drawing.Size(84, 23)
        Me.txt_ShCode4.TabIndex = 13
        '
        'btnSearch_Tokuisaki
        '
        Me.btnSearch_Tokuisaki.AutoColor = True
        Me.btnSearch_Tokuisaki.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Tokuisaki.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Tokuisaki.FlatAppearance.BorderSize = 0
        Me.btnSearch_Tokuisaki.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Tokuisaki.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Tokuisaki.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Tokuisaki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Tokuisaki.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Tokuisaki.ImageKey = "さがす.png"
        Me.btnSearch_Tokuisaki.ImageList = Me.btnImgListSearch
        Me.btnSearch_Tokuisaki.ImageOffKey = "さがす.png"
        Me.btnSearch_Tokuisaki.ImageOnKey = "さがすON.png"
        Me.btnSearch_Tokuisaki.IsKey = False
        Me.btnSearch_Tokuisaki.IsKeyEnabled = True
        Me.btnSearch_Tokuisaki.Location = New System.Drawing.Point(578, 214)
        Me.btnSearch_Tokuisaki.Name = "btnSearch_Tokuisaki"
        Me.btnSearch_Tokuisaki.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Tokuisaki.TabIndex = 702
        Me.btnSearch_Tokuisaki.TabStop = False
        Me.btnSearch_Tokuisaki.UseVisualStyleBackColor = False
        '
        'num_Suryo2
        '
        Me.num_Suryo2.AutoColor = True
        Me.num_Suryo2.DefaultColor = System.Drawing.Color.Empty
        Me.num_Suryo2.DropDown.AllowDrop = False
        Me.num_Suryo2.Fields.IntegerPart.MinDigits = 1
        Me.num_Suryo2.FocusColor = System.Drawing.Color.Empty
        Me.num_Suryo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Suryo2.HighlightText = True
        Me.num_Suryo2.IsKey = False
        Me.num_Suryo2.IsKeyEnabled = True
        Me.num_Suryo2.Location = New System.Drawing.Point(301, 333)
        Me.num_Suryo2.Name = "num_Suryo2"
        Me.num_Suryo2.PopUpCalculator.AllowPopUp = False
        Me.num_Suryo2.Size = New System.Drawing.Size(130, 31)
        Me.num_Suryo2.TabIndex = 17
        '
        'num_Suryo3
        '
        Me.num_Suryo3.AutoColor = True
        Me.num_Suryo3.DefaultColor = System.Drawing.Color.Empty
        Me.num_Suryo3.DropDown.AllowDrop = False
        Me.num_Suryo3.Fields.IntegerPart.MinDigits = 1
        Me.num_Suryo3.FocusColor = System.Drawing.Color.Empty
        Me.num_Suryo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Suryo3.HighlightText = True
        Me.num_Suryo3.IsKey = False
        Me.num_Suryo3.IsKeyEnabled = True
        Me.num_Suryo3.Location = New System.Drawing.Point(443, 333)
        Me.num_Suryo3.Name = "num_Suryo3"
        Me.num_Suryo3.PopUpCalculator.AllowPopUp = False
        Me.num_Suryo3.Size = New System.Drawing.Size(130, 31)
        Me.num_Suryo3.TabIndex = 18
        '
        'num_Suryo4
        '
        Me.num_Suryo4.AutoColor = True
        Me.num_Suryo4.DefaultColor = System.Drawing.Color.Empty
        Me.num_Suryo4.DropDown.AllowDrop = False
        Me.num_Suryo4.Fields.IntegerPart.MinDigits = 1
        Me.num_Suryo4.FocusColor = System.Drawing.Color.Empty
        Me.num_Suryo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Suryo4.HighlightText = True
        Me.num_Suryo4.IsKey = False
        Me.num_Suryo4.IsKeyEnabled = True
        Me.num_Suryo4.Location = New System.Drawing.Point(587, 333)
        Me.num_Suryo4.Name = "num_Suryo4"
        Me.num_Suryo4.PopUpCalculator.AllowPopUp = False
        Me.num_Suryo4.Size = New System.Drawing.Size(130, 31)
        Me.num_Suryo4.TabIndex = 19
        '
        'num_Suryo5
        '
        Me.num_Suryo5.AutoColor = True
        Me.num_Suryo5.DefaultColor = System.Drawing.Color.Empty
        Me.num_Suryo5.DropDown.AllowDrop = False
        Me.num_Suryo5.Fields.IntegerPart.MinDigits = 1
        Me.num_Suryo5.FocusColor = System.Drawing.Color.Empty
        Me.num_Suryo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Suryo5.HighlightText = True
        Me.num_Suryo5.IsKey = False
        Me.num_Suryo5.IsKeyEnabled = True
        Me.num_Suryo5.Location = New System.Drawing.Point(731, 333)
        Me.num_Suryo5.Name = "num_Suryo5"
        Me.num_Suryo5.PopUpCalculator.AllowPopUp = False
        Me.num_Suryo5.Size = New System.Drawing.Size(130, 31)
        Me.num_Suryo5.TabIndex = 20
        '
        'num_Suryo6
        '
        Me.num_Suryo6.AutoColor = True
        Me.num_Suryo6.DefaultColor = System.Drawing.Color.Empty
        Me.num_Suryo6.DropDown.AllowDrop = False
        Me.num_Suryo6.Fields.IntegerPart.MinDigits = 1
        Me.num_Suryo6.FocusColor = System.Drawing.Color.Empty
        Me.num_Suryo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Suryo6.HighlightText = True
        Me.num_Suryo6.IsKey = False
        Me.num_Suryo6.IsKeyEnabled = True
        Me.num_Suryo6.Location = New System.Drawing.Point(874, 333)
        Me.num_Suryo6.Name = "num_Suryo6"
        Me.num_Suryo6.PopUpCalculator.AllowPopUp = False
        Me.num_Suryo6.Size = New System.Drawing.Size(130, 31)
        Me.num_Suryo6.TabIndex = 21
        '
        'hide_KanriNo2
        '
        Me.hide_KanriNo2.AutoColor = False
        Me.hide_KanriNo2.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo2.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo2.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo2.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo2.IsKey = False
        Me.hide_KanriNo2.IsKeyEnabled = False
        Me.hide_KanriNo2.Location = New System.Drawing.Point(302, 312)
        Me.hide_KanriNo2.Name = "hide_KanriNo2"
        Me.hide_KanriNo2.Size = New System.Drawing.Size(128, 20)
        Me.hide_KanriNo2.TabIndex = 708
        Me.hide_KanriNo2.Text = "非表示管理番号"
        Me.hide_KanriNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo2.Visible = False
        '
        'hide_KanriNo3
        '
        Me.hide_KanriNo3.AutoColor = False
        Me.hide_KanriNo3.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo3.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo3.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo3.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo3.IsKey = False
        Me.hide_KanriNo3.IsKeyEnabled = False
        Me.hide_KanriNo3.Location = New System.Drawing.Point(444, 312)
        Me.hide_KanriNo3.Name = "hide_KanriNo3"
        Me.hide_KanriNo3.Size = New System.Drawing.Size(129, 20)
        Me.hide_KanriNo3.TabIndex = 709
        Me.hide_KanriNo3.Text = "非表示管理番号"
        Me.hide_KanriNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo3.Visible = False
        '
        'hide_KanriNo4
        '
        Me.hide_KanriNo4.AutoColor = False
        Me.hide_KanriNo4.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo4.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo4.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo4.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo4.IsKey = False
        Me.hide_KanriNo4.IsKeyEnabled = False
        Me.hide_KanriNo4.Location = New System.Drawing.Point(588, 312)
        Me.hide_KanriNo4.Name = "hide_KanriNo4"
        Me.hide_KanriNo4.Size = New System.Drawing.Size(129, 20)
        Me.hide_KanriNo4.TabIndex = 710
        Me.hide_KanriNo4.Text = "非表示管理番号"
        Me.hide_KanriNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo4.Visible = False
        '
        'hide_KanriNo5
        '
        Me.hide_KanriNo5.AutoColor = False
        Me.hide_KanriNo5.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo5.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo5.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo5.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo5.IsKey = False
        Me.hide_KanriNo5.IsKeyEnabled = False
        Me.hide_KanriNo5.Location = New System.Drawing.Point(732, 312)
        Me.hide_KanriNo5.Name = "hide_KanriNo5"
        Me.hide_KanriNo5.Size = New System.Drawing.Size(128, 20)
        Me.hide_KanriNo5.TabIndex = 711
        Me.hide_KanriNo5.Text = "非表示管理番号"
        Me.hide_KanriNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo5.Visible = False
        '
        'hide_KanriNo6
        '
        Me.hide_KanriNo6.AutoColor = False
        Me.hide_KanriNo6.BackColor = System.Drawing.Color.Gray
        Me.hide_KanriNo6.DefaultColor = System.Drawing.Color.Empty
        Me.hide_KanriNo6.FocusColor = System.Drawing.Color.Empty
        Me.hide_KanriNo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.hide_KanriNo6.ForeColor = System.Drawing.Color.White
        Me.hide_KanriNo6.IsKey = False
        Me.hide_KanriNo6.IsKeyEnabled = False
        Me.hide_KanriNo6.Location = New System.Drawing.Point(875, 312)
        Me.hide_KanriNo6.Name = "hide_KanriNo6"
        Me.hide_KanriNo6.Size = New System.Drawing.Size(128, 20)
        Me.hide_KanriNo6.TabIndex = 712
        Me.hide_KanriNo6.Text = "非表示管理番号"
        Me.hide_KanriNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hide_KanriNo6.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(865, 218)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 31)
        Me.Label4.TabIndex = 713
        Me.Label4.Text = "印刷伝票が存在する場合、更新されます。"
        '
        'MMX101
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1038, 652)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.hide_KanriNo6)
        Me.Controls.Add(Me.hide_KanriNo5)
        Me.Controls.Add(Me.hide_KanriNo4)
        Me.Controls.Add(Me.hide_KanriNo3)
        Me.Controls.Add(Me.hide_KanriNo2)
        Me.Controls.Add(Me.num_Suryo6)
        Me.Controls.Add(Me.num_Suryo5)
        Me.Controls.Add(Me.num_Suryo4)
        Me.Controls.Add(Me.num_Suryo3)
        Me.Controls.Add(Me.num_Suryo2)
        Me.Controls.Add(Me.txt_ShCode6)
        Me.Controls.Add(Me.txt_ShCode5)
        Me.Controls.Add(Me.txt_ShCode4)
        Me.Controls.Add(Me.txt_ShCode3)
        Me.Controls.Add(Me.txt_ShCode2)
        Me.Controls.Add(Me.txt_AiteTanto)
        Me.Controls.Add(Me.ExLabel14)
        Me.Controls.Add(Me.lblEditMode)
        Me.Controls.Add(Me.ExLabel13)
        Me.Controls.Add(Me.dsp_MitsumoriNo)
        Me.Controls.Add(Me.dsp_HonsyaCnt)
        Me.Controls.Add(Me.ExLabel6)
        Me.Controls.Add(Me.txt_ShCode)
        Me.Controls.Add(Me.ExLabel16)
        Me.Controls.Add(Me.txt_TkCode)
        Me.Controls.Add(Me.ExLabel4)
        Me.Controls.Add(Me.dsp_Arariritsu)
        Me.Controls.Add(Me.dsp_Ararigaku)
        Me.Controls.Add(Me.ExLabel12)
        Me.Controls.Add(Me.dsp_UriTotal)
        Me.Controls.Add(Me.dsp_IriTotal)
        Me.Controls.Add(Me.ExLabel3)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.num_Suryo1)
        Me.Controls.Add(Me.ExLabel9)
        Me.Controls.Add(Me.txt_ShName)
        Me.Controls.Add(Me.ExLabel8)
        Me.Controls.Add(Me.txt_TkName)
        Me.Controls.Add(Me.ExLabel7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.num_Sunpou2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.num_Sunpou1)
        Me.Controls.Add(Me.ExLabel5)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.txt_Mitsumori_Id)
        Me.Controls.Add(Me.txt_InputCode)
        Me.Controls.Add(Me.btnSearch_Syain)
        Me.Controls.Add(Me.hide_KanriNo1)
        Me.Controls.Add(Me.dsp_InputName)
        Me.Controls.Add(Me.ExLabel15)
        Me.Controls.Add(Me.dte_MitsumoriYmd)
        Me.Controls.Add(Me.ExLabel2)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.txt_Insatsu_Id)
        Me.Controls.Add(Me.ExLabel11)
        Me.Controls.Add(Me.lbl_EditMsg)
        Me.Controls.Add(Me.btnSearch_MitsumoriID)
        Me.Controls.Add(Me.btnSearch_Tokuisaki)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MMX101"
        Me.Text = "原価計算入力"
        Me.Controls.SetChildIndex(Me.btnSearch_Tokuisaki, 0)
        Me.Controls.SetChildIndex(Me.btnSearch_MitsumoriID, 0)
        Me.Controls.SetChildIndex(Me.lbl_EditMsg, 0)
        Me.Controls.SetChildIndex(Me.ExLabel11, 0)
        Me.Controls.SetChildIndex(Me.txt_Insatsu_Id, 0)
        Me.Controls.SetChildIndex(Me.btnCopy, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.ExLabel2, 0)
        Me.Controls.SetChildIndex(Me.dte_MitsumoriYmd, 0)
        Me.Controls.SetChildIndex(Me.ExLabel15, 0)
        Me.Controls.SetChildIndex(Me.dsp_InputName, 0)
        Me.Controls.SetChildIndex(Me.hide_KanriNo1, 0)
        Me.Controls.SetChildIndex(Me.btnSearch_Syain, 0)
        Me.Controls.SetChildIndex(Me.txt_InputCode, 0)
        Me.Controls.SetChildIndex(Me.txt_Mitsumori_Id, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.ExLabel5, 0)
        Me.Controls.SetChildIndex(Me.num_Sunpou1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.num_Sunpou2, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.ExLabel7, 0)
        Me.Controls.SetChildIndex(Me.txt_TkName, 0)
        Me.Controls.SetChildIndex(Me.ExLabel8, 0)
        Me.Controls.SetChildIndex(Me.txt_ShName, 0)
        Me.Controls.SetChildIndex(Me.ExLabel9, 0)
        Me.Controls.SetChildIndex(Me.num_Suryo1, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.dsp_IriTotal, 0)
        Me.Controls.SetChildIndex(Me.dsp_UriTotal, 0)
        Me.Controls.SetChildIndex(Me.ExLabel12, 0)
        Me.Controls.SetChildIndex(Me.dsp_Ararigaku, 0)
        Me.Controls.SetChildIndex(Me.dsp_Arariritsu, 0)
        Me.Controls.SetChildIndex(Me.ExLabel4, 0)
        Me.Controls.SetChildIndex(Me.txt_TkCode, 0)
        Me.Controls.SetChildIndex(Me.ExLabel16, 0)
        Me.Controls.SetChildIndex(Me.txt_ShCode, 0)
        Me.Controls.SetChildIndex(Me.ExLabel6, 0)
        Me.Controls.SetChildIndex(Me.dsp_HonsyaCnt, 0)
        Me.Controls.SetChildIndex(Me.dsp_MitsumoriNo, 0)
        Me.Controls.SetChildIndex(Me.ExLabel13, 0)
        Me.Controls.SetChildIndex(Me.lblEditMode, 0)
        Me.Controls.SetChildIndex(Me.ExLabel14, 0)
        Me.Controls.SetChildIndex(Me.txt_AiteTanto, 0)
        Me.Controls.SetChildIndex(Me.txt_ShCode2, 0)
        Me.Controls.SetChildIndex(Me.txt_ShCode3, 0)
        Me.Controls.SetChildIndex(Me.txt_ShCode4, 0)
        Me.Controls.SetChildIndex(Me.txt_ShCode5, 0)
        Me.Controls.SetChildIndex(Me.txt_ShCode6, 0)
        Me.Controls.SetChildIndex(Me.num_Suryo2, 0)
        Me.Controls.SetChildIndex(Me.num_Suryo3, 0)
        Me.Controls.SetChildIndex(Me.num_Suryo4, 0)
        Me.Controls.SetChildIndex(Me.num_Suryo5, 0)
        Me.Controls.SetChildIndex(Me.num_Suryo6, 0)
        Me.Controls.SetChildIndex(Me.hide_KanriNo2, 0)
        Me.Controls.SetChildIndex(Me.hide_KanriNo3, 0)
        Me.Controls.SetChildIndex(Me.hide_KanriNo4, 0)
        Me.Controls.SetChildIndex(Me.hide_KanriNo5, 0)
        Me.Controls.SetChildIndex(Me.hide_KanriNo6, 0)
        Me.Controls.SetChildIndex(Me.Label4, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.txt_Insatsu_Id, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dte_MitsumoriYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_InputCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_Mitsumori_Id, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Sunpou1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Sunpou2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TkName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Suryo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_TkCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_AiteTanto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShCode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShCode6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShCode5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_ShCode4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Suryo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Suryo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Suryo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Suryo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_Suryo6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
