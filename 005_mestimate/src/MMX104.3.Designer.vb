Partial Class MMX104
    Inherits CommonForm.MasterForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'ExRadioButton14
        '
        Me.ExRadioButton14.Name = "ExRadioButton14"
        Me.ExRadioButton14.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton14.TabIndex = 3
        Me.ExRadioButton14.TabStop = True
        Me.ExRadioButton14.Text = "無"
        Me.ExRadioButton14.UseVisualStyleBackColor = False
        Me.ExRadioButton14.Value = "0"
        '
        'ExRadioButton8
        '
        Me.ExRadioButton8.AutoColor = True
        Me.ExRadioButton8.AutoSize = True
        Me.ExRadioButton8.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton8.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton8.IsKey = False
        Me.ExRadioButton8.IsKeyEnabled = True
        Me.ExRadioButton8.Location = New System.Drawing.Point(4, 0)
        Me.ExRadioButton8.Name = "ExRadioButton8"
        Me.ExRadioButton8.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton8.TabIndex = 0
        Me.ExRadioButton8.TabStop = True
        Me.ExRadioButton8.Text = "Ｔ"
        Me.ExRadioButton8.UseVisualStyleBackColor = False
        Me.ExRadioButton8.Value = "1"
        '
        'ExRadioButton10
        '
        Me.ExRadioButton10.AutoColor = True
        Me.ExRadioButton10.AutoSize = True
        Me.ExRadioButton10.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton10.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton10.IsKey = False
        Me.ExRadioButton10.IsKeyEnabled = True
        Me.ExRadioButton10.Location = New System.Drawing.Point(46, 0)
        Me.ExRadioButton10.Name = "ExRadioButton10"
        Me.ExRadioButton10.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton10.TabIndex = 1
        Me.ExRadioButton10.TabStop = True
        Me.ExRadioButton10.Text = "Ｙ"
        Me.ExRadioButton10.UseVisualStyleBackColor = False
        Me.ExRadioButton10.Value = "2"
        '
        'pnl_KAMI_KBN1
        '
        Me.pnl_KAMI_KBN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_KAMI_KBN1.Controls.Add(Me.ExRadioButton13)
        Me.pnl_KAMI_KBN1.Controls.Add(Me.ExRadioButton6)
        Me.pnl_KAMI_KBN1.Controls.Add(Me.ExRadioButton7)
        Me.pnl_KAMI_KBN1.Location = New System.Drawing.Point(376, 65)
        Me.pnl_KAMI_KBN1.Name = "pnl_KAMI_KBN1"
        Me.pnl_KAMI_KBN1.Size = New System.Drawing.Size(133, 22)
        Me.pnl_KAMI_KBN1.TabIndex = 8
        '
        'ExRadioButton13
        '
        Me.ExRadioButton13.AutoColor = True
        Me.ExRadioButton13.AutoSize = True
        Me.ExRadioButton13.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton13.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton13.IsKey = False
        Me.ExRadioButton13.IsKeyEnabled = True
        Me.ExRadioButton13.Location = New System.Drawing.Point(85, 0)
        Me.ExRadioButton13.Name = "ExRadioButton13"
        Me.ExRadioButton13.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton13.TabIndex = 2
        Me.ExRadioButton13.TabStop = True
        Me.ExRadioButton13.Text = "無"
        Me.ExRadioButton13.UseVisualStyleBackColor = False
        Me.ExRadioButton13.Value = "0"
        '
        'ExRadioButton6
        '
        Me.ExRadioButton6.AutoColor = True
        Me.ExRadioButton6.AutoSize = True
        Me.ExRadioButton6.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton6.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton6.IsKey = False
        Me.ExRadioButton6.IsKeyEnabled = True
        Me.ExRadioButton6.Location = New System.Drawing.Point(4, 0)
        Me.ExRadioButton6.Name = "ExRadioButton6"
        Me.ExRadioButton6.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton6.TabIndex = 0
        Me.ExRadioButton6.TabStop = True
        Me.ExRadioButton6.Text = "Ｔ"
        Me.ExRadioButton6.UseVisualStyleBackColor = False
        Me.ExRadioButton6.Value = "1"
        '
        'ExRadioButton7
        '
        Me.ExRadioButton7.AutoColor = True
        Me.ExRadioButton7.AutoSize = True
        Me.ExRadioButton7.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton7.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton7.IsKey = False
        Me.ExRadioButton7.IsKeyEnabled = True
        Me.ExRadioButton7.Location = New System.Drawing.Point(46, 0)
        Me.ExRadioButton7.Name = "ExRadioButton7"
        Me.ExRadioButton7.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton7.TabIndex = 1
        Me.ExRadioButton7.TabStop = True
        Me.ExRadioButton7.Text = "Ｙ"
        Me.ExRadioButton7.UseVisualStyleBackColor = False
        Me.ExRadioButton7.Value = "2"
        '
        'dte_YOSHI_NYUKA_BI
        '
        Me.dte_YOSHI_NYUKA_BI.AutoColor = True
        Me.dte_YOSHI_NYUKA_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_YOSHI_NYUKA_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_YOSHI_NYUKA_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_YOSHI_NYUKA_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_YOSHI_NYUKA_BI.IsKey = False
        Me.dte_YOSHI_NYUKA_BI.IsKeyEnabled = True
        Me.dte_YOSHI_NYUKA_BI.Location = New System.Drawing.Point(162, 222)
        Me.dte_YOSHI_NYUKA_BI.Name = "dte_YOSHI_NYUKA_BI"
        Me.dte_YOSHI_NYUKA_BI.Size = New System.Drawing.Size(212, 22)
        Me.dte_YOSHI_NYUKA_BI.Spin.AllowSpin = False
        Me.dte_YOSHI_NYUKA_BI.TabIndex = 26
        Me.dte_YOSHI_NYUKA_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'btn_SUNPOU_CODE2
        '
        Me.btn_SUNPOU_CODE2.AutoColor = True
        Me.btn_SUNPOU_CODE2.DefaultColor = System.Drawing.Color.Empty
        Me.btn_SUNPOU_CODE2.FlatAppearance.BorderSize = 0
        Me.btn_SUNPOU_CODE2.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_SUNPOU_CODE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SUNPOU_CODE2.FocusColor = System.Drawing.Color.Empty
        Me.btn_SUNPOU_CODE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_SUNPOU_CODE2.ImageKey = "さがす.png"
        Me.btn_SUNPOU_CODE2.ImageList = Me.btnImgListSearch
        Me.btn_SUNPOU_CODE2.ImageOffKey = "さがす.png"
        Me.btn_SUNPOU_CODE2.ImageOnKey = "さがすON.png"
        Me.btn_SUNPOU_CODE2.IsKey = False
        Me.btn_SUNPOU_CODE2.IsKeyEnabled = True
        Me.btn_SUNPOU_CODE2.Location = New System.Drawing.Point(129, 156)
        Me.btn_SUNPOU_CODE2.Name = "btn_SUNPOU_CODE2"
        Me.btn_SUNPOU_CODE2.Size = New System.Drawing.Size(32, 22)
        Me.btn_SUNPOU_CODE2.TabIndex = 20
        Me.btn_SUNPOU_CODE2.TabStop = False
        Me.btn_SUNPOU_CODE2.Tag = "702"
        Me.btn_SUNPOU_CODE2.UseVisualStyleBackColor = True
        '
        'btn_SUNPOU_CODE1
        '
        Me.btn_SUNPOU_CODE1.AutoColor = True
        Me.btn_SUNPOU_CODE1.DefaultColor = System.Drawing.Color.Empty
        Me.btn_SUNPOU_CODE1.FlatAppearance.BorderSize = 0
        Me.btn_SUNPOU_CODE1.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_SUNPOU_CODE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_SUNPOU_CODE1.FocusColor = System.Drawing.Color.Empty
        Me.btn_SUNPOU_CODE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_SUNPOU_CODE1.ImageKey = "さがす.png"
        Me.btn_SUNPOU_CODE1.ImageList = Me.btnImgListSearch
        Me.btn_SUNPOU_CODE1.ImageOffKey = "さがす.png"
        Me.btn_SUNPOU_CODE1.ImageOnKey = "さがすON.png"
        Me.btn_SUNPOU_CODE1.IsKey = False
        Me.btn_SUNPOU_CODE1.IsKeyEnabled = True
        Me.btn_SUNPOU_CODE1.Location = New System.Drawing.Point(129, 134)
        Me.btn_SUNPOU_CODE1.Name = "btn_SUNPOU_CODE1"
        Me.btn_SUNPOU_CODE1.Size = New System.Drawing.Size(32, 21)
        Me.btn_SUNPOU_CODE1.TabIndex = 17
        Me.btn_SUNPOU_CODE1.TabStop = False
        Me.btn_SUNPOU_CODE1.Tag = "702"
        Me.btn_SUNPOU_CODE1.UseVisualStyleBackColor = True
        '
        'btn_KAMI_CODE2
        '
        Me.btn_KAMI_CODE2.AutoColor = True
        Me.btn_KAMI_CODE2.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMI_CODE2.FlatAppearance.BorderSize = 0
        Me.btn_KAMI_CODE2.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMI_CODE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMI_CODE2.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMI_CODE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMI_CODE2.ImageKey = "さがす.png"
        Me.btn_KAMI_CODE2.ImageList = Me.btnImgListSearch
        Me.btn_KAMI_CODE2.ImageOffKey = "さがす.png"
        Me.btn_KAMI_CODE2.ImageOnKey = "さがすON.png"
        Me.btn_KAMI_CODE2.IsKey = False
        Me.btn_KAMI_CODE2.IsKeyEnabled = True
        Me.btn_KAMI_CODE2.Location = New System.Drawing.Point(129, 88)
        Me.btn_KAMI_CODE2.Name = "btn_KAMI_CODE2"
        Me.btn_KAMI_CODE2.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAMI_CODE2.TabIndex = 9
        Me.btn_KAMI_CODE2.TabStop = False
        Me.btn_KAMI_CODE2.Tag = "701"
        Me.btn_KAMI_CODE2.UseVisualStyleBackColor = True
        '
        'btn_KAMI_CODE1
        '
        Me.btn_KAMI_CODE1.AutoColor = True
        Me.btn_KAMI_CODE1.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMI_CODE1.FlatAppearance.BorderSize = 0
        Me.btn_KAMI_CODE1.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMI_CODE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMI_CODE1.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMI_CODE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMI_CODE1.ImageKey = "さがす.png"
        Me.btn_KAMI_CODE1.ImageList = Me.btnImgListSearch
        Me.btn_KAMI_CODE1.ImageOffKey = "さがす.png"
        Me.btn_KAMI_CODE1.ImageOnKey = "さがすON.png"
        Me.btn_KAMI_CODE1.IsKey = False
        Me.btn_KAMI_CODE1.IsKeyEnabled = True
        Me.btn_KAMI_CODE1.Location = New System.Drawing.Point(129, 66)
        Me.btn_KAMI_CODE1.Name = "btn_KAMI_CODE1"
        Me.btn_KAMI_CODE1.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAMI_CODE1.TabIndex = 6
        Me.btn_KAMI_CODE1.TabStop = False
        Me.btn_KAMI_CODE1.Tag = "701"
        Me.btn_KAMI_CODE1.UseVisualStyleBackColor = True
        '
        'btn_TANKA
        '
        Me.btn_TANKA.AutoColor = True
        Me.btn_TANKA.DefaultColor = System.Drawing.Color.Empty
        Me.btn_TANKA.FlatAppearance.BorderSize = 0
        Me.btn_TANKA.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_TANKA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_TANKA.FocusColor = System.Drawing.Color.Empty
        Me.btn_TANKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_TANKA.ImageKey = "さがす.png"
        Me.btn_TANKA.ImageList = Me.btnImgListSearch
        Me.btn_TANKA.ImageOffKey = "さがす.png"
        Me.btn_TANKA.ImageOnKey = "さがすON.png"
        Me.btn_TANKA.IsKey = False
        Me.btn_TANKA.IsKeyEnabled = True
        Me.btn_TANKA.Location = New System.Drawing.Point(470, 22)
        Me.btn_TANKA.Name = "btn_TANKA"
        Me.btn_TANKA.Size = New System.Drawing.Size(33, 22)
        Me.btn_TANKA.TabIndex = 3
        Me.btn_TANKA.TabStop = False
        Me.btn_TANKA.UseVisualStyleBackColor = True
        '
        'ExLabel39
        '
        Me.ExLabel39.AutoColor = True
        Me.ExLabel39.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel39.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel39.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel39.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel39.IsKey = False
        Me.ExLabel39.IsKeyEnabled = False
        Me.ExLabel39.Location = New System.Drawing.Point(311, 22)
        Me.ExLabel39.Name = "ExLabel39"
        Me.ExLabel39.Size = New System.Drawing.Size(76, 22)
        Me.ExLabel39.TabIndex = 667
        Me.ExLabel39.Text = "単価"
        Me.ExLabel39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(245, 202)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 15)
        Me.Label5.TabIndex = 666
        Me.Label5.Text = "枚"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(245, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 15)
        Me.Label4.TabIndex = 666
        Me.Label4.Text = "枚"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(275, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 15)
        Me.Label3.TabIndex = 666
        Me.Label3.Text = "枚"
        '
        'num_TANKA
        '
        Me.num_TANKA.AutoColor = True
        Me.num_TANKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_TANKA.DropDown.AllowDrop = False
        Me.num_TANKA.Fields.IntegerPart.MinDigits = 1
        Me.num_TANKA.FocusColor = System.Drawing.Color.Empty
        Me.num_TANKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_TANKA.HighlightText = True
        Me.num_TANKA.IsKey = False
        Me.num_TANKA.IsKeyEnabled = True
        Me.num_TANKA.Location = New System.Drawing.Point(387, 22)
        Me.num_TANKA.Name = "num_TANKA"
        Me.num_TANKA.PopUpCalculator.AllowPopUp = False
        Me.num_TANKA.Size = New System.Drawing.Size(82, 22)
        Me.num_TANKA.Spin.AllowSpin = False
        Me.num_TANKA.TabIndex = 2
        Me.num_TANKA.TabStop = False
        Me.num_TANKA.Value = CType(12456, Long)
        '
        'num_TOSHI_MAISU2
        '
        Me.num_TOSHI_MAISU2.AutoColor = True
        Me.num_TOSHI_MAISU2.DefaultColor = System.Drawing.Color.Empty
        Me.num_TOSHI_MAISU2.DropDown.AllowDrop = False
        Me.num_TOSHI_MAISU2.Fields.IntegerPart.MinDigits = 1
        Me.num_TOSHI_MAISU2.FocusColor = System.Drawing.Color.Empty
        Me.num_TOSHI_MAISU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_TOSHI_MAISU2.HighlightText = True
        Me.num_TOSHI_MAISU2.IsKey = False
        Me.num_TOSHI_MAISU2.IsKeyEnabled = True
        Me.num_TOSHI_MAISU2.Location = New System.Drawing.Point(161, 201)
        Me.num_TOSHI_MAISU2.Name = "num_TOSHI_MAISU2"
        Me.num_TOSHI_MAISU2.PopUpCalculator.AllowPopUp = False
        Me.num_TOSHI_MAISU2.Size = New System.Drawing.Size(82, 21)
        Me.num_TOSHI_MAISU2.Spin.AllowSpin = False
        Me.num_TOSHI_MAISU2.TabIndex = 24
        Me.num_TOSHI_MAISU2.Value = CType(12456, Long)
        '
        'num_TOSHI_MAISU1
        '
        Me.num_TOSHI_MAISU1.AutoColor = True
        Me.num_TOSHI_MAISU1.DefaultColor = System.Drawing.Color.Empty
        Me.num_TOSHI_MAISU1.DropDown.AllowDrop = False
        Me.num_TOSHI_MAISU1.Fields.IntegerPart.MinDigits = 1
        Me.num_TOSHI_MAISU1.FocusColor = System.Drawing.Color.Empty
        Me.num_TOSHI_MAISU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_TOSHI_MAISU1.HighlightText = True
        Me.num_TOSHI_MAISU1.IsKey = False
        Me.num_TOSHI_MAISU1.IsKeyEnabled = True
        Me.num_TOSHI_MAISU1.Location = New System.Drawing.Point(161, 180)
        Me.num_TOSHI_MAISU1.Name = "num_TOSHI_MAISU1"
        Me.num_TOSHI_MAISU1.PopUpCalculator.AllowPopUp = False
        Me.num_TOSHI_MAISU1.Size = New System.Drawing.Size(82, 21)
        Me.num_TOSHI_MAISU1.Spin.AllowSpin = False
        Me.num_TOSHI_MAISU1.TabIndex = 22
        Me.num_TOSHI_MAISU1.Value = CType(12456, Long)
        '
        'num_SURYO_ATAI
        '
        Me.num_SURYO_ATAI.AutoColor = True
        Me.num_SURYO_ATAI.DefaultColor = System.Drawing.Color.Empty
        Me.num_SURYO_ATAI.DropDown.AllowDrop = False
        Me.num_SURYO_ATAI.Fields.IntegerPart.MinDigits = 1
        Me.num_SURYO_ATAI.FocusColor = System.Drawing.Color.Empty
        Me.num_SURYO_ATAI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_SURYO_ATAI.HighlightText = True
        Me.num_SURYO_ATAI.IsKey = False
        Me.num_SURYO_ATAI.IsKeyEnabled = True
        Me.num_SURYO_ATAI.Location = New System.Drawing.Point(190, 22)
        Me.num_SURYO_ATAI.Name = "num_SURYO_ATAI"
        Me.num_SURYO_ATAI.PopUpCalculator.AllowPopUp = False
        Me.num_SURYO_ATAI.Size = New System.Drawing.Size(82, 22)
        Me.num_SURYO_ATAI.Spin.AllowSpin = False
        Me.num_SURYO_ATAI.TabIndex = 1
        Me.num_SURYO_ATAI.Value = CType(12456, Long)
        '
        'txt_YOSHI_NYUKA_BI_COM
        '
        Me.txt_YOSHI_NYUKA_BI_COM.AutoColor = True
        Me.txt_YOSHI_NYUKA_BI_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_YOSHI_NYUKA_BI_COM.DropDown.AllowDrop = False
        Me.txt_YOSHI_NYUKA_BI_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_YOSHI_NYUKA_BI_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_YOSHI_NYUKA_BI_COM.HighlightText = True
        Me.txt_YOSHI_NYUKA_BI_COM.IsKey = False
        Me.txt_YOSHI_NYUKA_BI_COM.IsKeyEnabled = True
        Me.txt_YOSHI_NYUKA_BI_COM.IsZeroSupplement = False
        Me.txt_YOSHI_NYUKA_BI_COM.Location = New System.Drawing.Point(373, 222)
        Me.txt_YOSHI_NYUKA_BI_COM.Name = "txt_YOSHI_NYUKA_BI_COM"
        Me.txt_YOSHI_NYUKA_BI_COM.Size = New System.Drawing.Size(139, 22)
        Me.txt_YOSHI_NYUKA_BI_COM.TabIndex = 27
        '
        'txt_TOSHI_MAISU2_COM
        '
        Me.txt_TOSHI_MAISU2_COM.AutoColor = True
        Me.txt_TOSHI_MAISU2_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TOSHI_MAISU2_COM.DropDown.AllowDrop = False
        Me.txt_TOSHI_MAISU2_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_TOSHI_MAISU2_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TOSHI_MAISU2_COM.HighlightText = True
        Me.txt_TOSHI_MAISU2_COM.IsKey = False
        Me.txt_TOSHI_MAISU2_COM.IsKeyEnabled = True
        Me.txt_TOSHI_MAISU2_COM.IsZeroSupplement = False
        Me.txt_TOSHI_MAISU2_COM.Location = New System.Drawing.Point(269, 201)
        Me.txt_TOSHI_MAISU2_COM.Name = "txt_TOSHI_MAISU2_COM"
        Me.txt_TOSHI_MAISU2_COM.Size = New System.Drawing.Size(157, 21)
        Me.txt_TOSHI_MAISU2_COM.TabIndex = 25
        '
        'txt_TOSHI_MAISU1_COM
        '
        Me.txt_TOSHI_MAISU1_COM.AutoColor = True
        Me.txt_TOSHI_MAISU1_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TOSHI_MAISU1_COM.DropDown.AllowDrop = False
        Me.txt_TOSHI_MAISU1_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_TOSHI_MAISU1_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TOSHI_MAISU1_COM.HighlightText = True
        Me.txt_TOSHI_MAISU1_COM.IsKey = False
        Me.txt_TOSHI_MAISU1_COM.IsKeyEnabled = True
        Me.txt_TOSHI_MAISU1_COM.IsZeroSupplement = False
        Me.txt_TOSHI_MAISU1_COM.Location = New System.Drawing.Point(269, 180)
        Me.txt_TOSHI_MAISU1_COM.Name = "txt_TOSHI_MAISU1_COM"
        Me.txt_TOSHI_MAISU1_COM.Size = New System.Drawing.Size(157, 21)
        Me.txt_TOSHI_MAISU1_COM.TabIndex = 23
        '
        'txt_SUNPOU_NAME2
        '
        Me.txt_SUNPOU_NAME2.AutoColor = True
        Me.txt_SUNPOU_NAME2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_NAME2.DropDown.AllowDrop = False
        Me.txt_SUNPOU_NAME2.FocusColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_NAME2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SUNPOU_NAME2.HighlightText = True
        Me.txt_SUNPOU_NAME2.IsKey = False
        Me.txt_SUNPOU_NAME2.IsKeyEnabled = True
        Me.txt_SUNPOU_NAME2.IsZeroSupplement = False
        Me.txt_SUNPOU_NAME2.Location = New System.Drawing.Point(161, 156)
        Me.txt_SUNPOU_NAME2.Name = "txt_SUNPOU_NAME2"
        Me.txt_SUNPOU_NAME2.Size = New System.Drawing.Size(340, 22)
        Me.txt_SUNPOU_NAME2.TabIndex = 21
        '
        'txt_SUNPOU_NAME1
        '
        Me.txt_SUNPOU_NAME1.AutoColor = True
        Me.txt_SUNPOU_NAME1.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_NAME1.DropDown.AllowDrop = False
        Me.txt_SUNPOU_NAME1.FocusColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_NAME1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SUNPOU_NAME1.HighlightText = True
        Me.txt_SUNPOU_NAME1.IsKey = False
        Me.txt_SUNPOU_NAME1.IsKeyEnabled = True
        Me.txt_SUNPOU_NAME1.IsZeroSupplement = False
        Me.txt_SUNPOU_NAME1.Location = New System.Drawing.Point(161, 134)
        Me.txt_SUNPOU_NAME1.Name = "txt_SUNPOU_NAME1"
        Me.txt_SUNPOU_NAME1.Size = New System.Drawing.Size(340, 22)
        Me.txt_SUNPOU_NAME1.TabIndex = 18
        '
        'txt_KAMI_NAME2
        '
        Me.txt_KAMI_NAME2.AutoColor = True
        Me.txt_KAMI_NAME2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMI_NAME2.DropDown.AllowDrop = False
        Me.txt_KAMI_NAME2.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMI_NAME2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMI_NAME2.HighlightText = True
        Me.txt_KAMI_NAME2.IsKey = False
        Me.txt_KAMI_NAME2.IsKeyEnabled = True
        Me.txt_KAMI_NAME2.IsZeroSupplement = False
        Me.txt_KAMI_NAME2.Location = New System.Drawing.Point(161, 88)
        Me.txt_KAMI_NAME2.Name = "txt_KAMI_NAME2"
        Me.txt_KAMI_NAME2.Size = New System.Drawing.Size(214, 22)
        Me.txt_KAMI_NAME2.TabIndex = 10
        '
        'txt_KAMI_NAME1
        '
        Me.txt_KAMI_NAME1.AutoColor = True
        Me.txt_KAMI_NAME1.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMI_NAME1.DropDown.AllowDrop = False
        Me.txt_KAMI_NAME1.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMI_NAME1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMI_NAME1.HighlightText = True
        Me.txt_KAMI_NAME1.IsKey = False
        Me.txt_KAMI_NAME1.IsKeyEnabled = True
        Me.txt_KAMI_NAME1.IsZeroSupplement = False
        Me.txt_KAMI_NAME1.Location = New System.Drawing.Point(161, 66)
        Me.txt_KAMI_NAME1.Name = "txt_KAMI_NAME1"
        Me.txt_KAMI_NAME1.Size = New System.Drawing.Size(214, 22)
        Me.txt_KAMI_NAME1.TabIndex = 7
        '
        'txt_SHIAGARI_SUNPOU
        '
        Me.txt_SHIAGARI_SUNPOU.AutoColor = True
        Me.txt_SHIAGARI_SUNPOU.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SHIAGARI_SUNPOU.DropDown.AllowDrop = False
        Me.txt_SHIAGARI_SUNPOU.FocusColor = System.Drawing.Color.Empty
        Me.txt_SHIAGARI_SUNPOU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SHIAGARI_SUNPOU.HighlightText = True
        Me.txt_SHIAGARI_SUNPOU.IsKey = False
        Me.txt_SHIAGARI_SUNPOU.IsKeyEnabled = True
        Me.txt_SHIAGARI_SUNPOU.IsZeroSupplement = False
        Me.txt_SHIAGARI_SUNPOU.Location = New System.Drawing.Point(80, 44)
        Me.txt_SHIAGARI_SUNPOU.Name = "txt_SHIAGARI_SUNPOU"
        Me.txt_SHIAGARI_SUNPOU.Size = New System.Drawing.Size(421, 22)
        Me.txt_SHIAGARI_SUNPOU.TabIndex = 4
        '
        'txt_SUNPOU_CODE2
        '
        Me.txt_SUNPOU_CODE2.AutoColor = True
        Me.txt_SUNPOU_CODE2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_CODE2.DropDown.AllowDrop = False
        Me.txt_SUNPOU_CODE2.FocusColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_CODE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SUNPOU_CODE2.HighlightText = True
        Me.txt_SUNPOU_CODE2.IsKey = False
        Me.txt_SUNPOU_CODE2.IsKeyEnabled = True
        Me.txt_SUNPOU_CODE2.IsZeroSupplement = False
        Me.txt_SUNPOU_CODE2.Location = New System.Drawing.Point(80, 156)
        Me.txt_SUNPOU_CODE2.Name = "txt_SUNPOU_CODE2"
        Me.txt_SUNPOU_CODE2.Size = New System.Drawing.Size(49, 22)
        Me.txt_SUNPOU_CODE2.TabIndex = 19
        Me.txt_SUNPOU_CODE2.Tag = "702"
        Me.txt_SUNPOU_CODE2.Text = "9999"
        '
        'txt_SUNPOU_CODE1
        '
        Me.txt_SUNPOU_CODE1.AutoColor = True
        Me.txt_SUNPOU_CODE1.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_CODE1.DropDown.AllowDrop = False
        Me.txt_SUNPOU_CODE1.FocusColor = System.Drawing.Color.Empty
        Me.txt_SUNPOU_CODE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SUNPOU_CODE1.HighlightText = True
        Me.txt_SUNPOU_CODE1.IsKey = False
        Me.txt_SUNPOU_CODE1.IsKeyEnabled = True
        Me.txt_SUNPOU_CODE1.IsZeroSupplement = False
        Me.txt_SUNPOU_CODE1.Location = New System.Drawing.Point(80, 134)
        Me.txt_SUNPOU_CODE1.Name = "txt_SUNPOU_CODE1"
        Me.txt_SUNPOU_CODE1.Size = New System.Drawing.Size(49, 22)
        Me.txt_SUNPOU_CODE1.TabIndex = 16
        Me.txt_SUNPOU_CODE1.Tag = "702"
        '
        'txt_KAMI_CODE2
        '
        Me.txt_KAMI_CODE2.AutoColor = True
        Me.txt_KAMI_CODE2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMI_CODE2.DropDown.AllowDrop = False
        Me.txt_KAMI_CODE2.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMI_CODE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMI_CODE2.HighlightText = True
        Me.txt_KAMI_CODE2.IsKey = False
        Me.txt_KAMI_CODE2.IsKeyEnabled = True
        Me.txt_KAMI_CODE2.IsZeroSupplement = False
        Me.txt_KAMI_CODE2.Location = New System.Drawing.Point(80, 88)
        Me.txt_KAMI_CODE2.Name = "txt_KAMI_CODE2"
        Me.txt_KAMI_CODE2.Size = New System.Drawing.Size(49, 22)
        Me.txt_KAMI_CODE2.TabIndex = 9
        Me.txt_KAMI_CODE2.Tag = "701"
        '
        'txt_KAMI_CODE1
        '
        Me.txt_KAMI_CODE1.AutoColor = True
        Me.txt_KAMI_CODE1.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMI_CODE1.DropDown.AllowDrop = False
        Me.txt_KAMI_CODE1.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMI_CODE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMI_CODE1.HighlightText = True
        Me.txt_KAMI_CODE1.IsKey = False
        Me.txt_KAMI_CODE1.IsKeyEnabled = True
        Me.txt_KAMI_CODE1.IsZeroSupplement = False
        Me.txt_KAMI_CODE1.Location = New System.Drawing.Point(80, 66)
        Me.txt_KAMI_CODE1.Name = "txt_KAMI_CODE1"
        Me.txt_KAMI_CODE1.Size = New System.Drawing.Size(49, 22)
        Me.txt_KAMI_CODE1.TabIndex = 5
        Me.txt_KAMI_CODE1.Tag = "701"
        '
        'txt_SURYO_COM
        '
        Me.txt_SURYO_COM.AutoColor = True
        Me.txt_SURYO_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SURYO_COM.DropDown.AllowDrop = False
        Me.txt_SURYO_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_SURYO_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SURYO_COM.HighlightText = True
        Me.txt_SURYO_COM.IsKey = False
        Me.txt_SURYO_COM.IsKeyEnabled = True
        Me.txt_SURYO_COM.IsZeroSupplement = False
        Me.txt_SURYO_COM.Location = New System.Drawing.Point(80, 22)
        Me.txt_SURYO_COM.Name = "txt_SURYO_COM"
        Me.txt_SURYO_COM.Size = New System.Drawing.Size(110, 22)
        Me.txt_SURYO_COM.TabIndex = 0
        '
        'ExLabel29
        '
        Me.ExLabel29.AutoColor = True
        Me.ExLabel29.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel29.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel29.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel29.IsKey = False
        Me.ExLabel29.IsKeyEnabled = False
        Me.ExLabel29.Location = New System.Drawing.Point(4, 222)
        Me.ExLabel29.Name = "ExLabel29"
        Me.ExLabel29.Size = New System.Drawing.Size(157, 24)
        Me.ExLabel29.TabIndex = 661
        Me.ExLabel29.Text = "用紙入荷日"
        Me.ExLabel29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel28
        '
        Me.ExLabel28.AutoColor = True
        Me.ExLabel28.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel28.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel28.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel28.IsKey = False
        Me.ExLabel28.IsKeyEnabled = False
        Me.ExLabel28.Location = New System.Drawing.Point(4, 178)
        Me.ExLabel28.Name = "ExLabel28"
        Me.ExLabel28.Size = New System.Drawing.Size(76, 44)
        Me.ExLabel28.TabIndex = 661
        Me.ExLabel28.Text = "通し枚数"
        Me.ExLabel28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel27
        '
        Me.ExLabel27.AutoColor = True
        Me.ExLabel27.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel27.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel27.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel27.IsKey = False
        Me.ExLabel27.IsKeyEnabled = False
        Me.ExLabel27.Location = New System.Drawing.Point(4, 134)
        Me.ExLabel27.Name = "ExLabel27"
        Me.ExLabel27.Size = New System.Drawing.Size(76, 44)
        Me.ExLabel27.TabIndex = 661
        Me.ExLabel27.Text = "印刷寸法"
        Me.ExLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel26
        '
        Me.ExLabel26.AutoColor = True
        Me.ExLabel26.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel26.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel26.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel26.IsKey = False
        Me.ExLabel26.IsKeyEnabled = False
        Me.ExLabel26.Location = New System.Drawing.Point(4, 66)
        Me.ExLabel26.Name = "ExLabel26"
        Me.ExLabel26.Size = New System.Drawing.Size(76, 67)
        Me.ExLabel26.TabIndex = 661
        Me.ExLabel26.Text = "紙　質"
        Me.ExLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel25
        '
        Me.ExLabel25.AutoColor = True
        Me.ExLabel25.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel25.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel25.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel25.IsKey = False
        Me.ExLabel25.IsKeyEnabled = False
        Me.ExLabel25.Location = New System.Drawing.Point(4, 44)
        Me.ExLabel25.Name = "ExLabel25"
        Me.ExLabel25.Size = New System.Drawing.Size(76, 22)
        Me.ExLabel25.TabIndex = 661
        Me.ExLabel25.Text = "仕上寸法"
        Me.ExLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel31
        '
        Me.ExLabel31.AutoColor = True
        Me.ExLabel31.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel31.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel31.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel31.IsKey = False
        Me.ExLabel31.IsKeyEnabled = False
        Me.ExLabel31.Location = New System.Drawing.Point(80, 200)
        Me.ExLabel31.Name = "ExLabel31"
        Me.ExLabel31.Size = New System.Drawing.Size(81, 22)
        Me.ExLabel31.TabIndex = 661
        Me.ExLabel31.Text = "予備入"
        Me.ExLabel31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel30
        '
        Me.ExLabel30.AutoColor = True
        Me.ExLabel30.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel30.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel30.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel30.IsKey = False
        Me.ExLabel30.IsKeyEnabled = False
        Me.ExLabel30.Location = New System.Drawing.Point(80, 179)
        Me.ExLabel30.Name = "ExLabel30"
        Me.ExLabel30.Size = New System.Drawing.Size(81, 21)
        Me.ExLabel30.TabIndex = 661
        Me.ExLabel30.Text = "実数"
        Me.ExLabel30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ExLabel24.Location = New System.Drawing.Point(4, 22)
        Me.ExLabel24.Name = "ExLabel24"
        Me.ExLabel24.Size = New System.Drawing.Size(76, 22)
        Me.ExLabel24.TabIndex = 661
        Me.ExLabel24.Text = "数量"
        Me.ExLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel17
        '
        Me.ExLabel17.AutoColor = True
        Me.ExLabel17.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel17.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel17.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel17.IsKey = False
        Me.ExLabel17.IsKeyEnabled = False
        Me.ExLabel17.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel17.Name = "ExLabel17"
        Me.ExLabel17.Size = New System.Drawing.Size(182, 21)
        Me.ExLabel17.TabIndex = 204
        Me.ExLabel17.Text = "数量・寸法"
        Me.ExLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbxAfter
        '
        Me.gbxAfter.Controls.Add(Me.txt_AFTER_KAKOSAKIMEI)
        Me.gbxAfter.Controls.Add(Me.ExPanel9)
        Me.gbxAfter.Controls.Add(Me.txt_AFTER_F_ETC)
    End Sub

End Class
