Partial Class MMX104
    Inherits CommonForm.MasterForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        '
        'txt_BETSU4_GENKASTR
        '
        Me.txt_BETSU4_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU4_GENKASTR.Location = New System.Drawing.Point(404, 116)
        Me.txt_BETSU4_GENKASTR.Name = "txt_BETSU4_GENKASTR"
        Me.txt_BETSU4_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU4_GENKASTR.TabIndex = 19
        '
        'txt_BETSU4_NAME
        '
        Me.txt_BETSU4_NAME.AutoColor = True
        Me.txt_BETSU4_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU4_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU4_NAME.HighlightText = True
        Me.txt_BETSU4_NAME.IsKey = False
        Me.txt_BETSU4_NAME.IsKeyEnabled = True
        Me.txt_BETSU4_NAME.IsZeroSupplement = False
        Me.txt_BETSU4_NAME.Location = New System.Drawing.Point(210, 116)
        Me.txt_BETSU4_NAME.Name = "txt_BETSU4_NAME"
        Me.txt_BETSU4_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU4_NAME.TabIndex = 18
        '
        'ExLabel10
        '
        Me.ExLabel10.AutoColor = True
        Me.ExLabel10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel10.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel10.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel10.IsKey = False
        Me.ExLabel10.IsKeyEnabled = False
        Me.ExLabel10.Location = New System.Drawing.Point(572, 94)
        Me.ExLabel10.Name = "ExLabel10"
        Me.ExLabel10.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel10.TabIndex = 686
        Me.ExLabel10.Text = "売"
        Me.ExLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU3_CODE
        '
        Me.btn_BETSU3_CODE.AutoColor = True
        Me.btn_BETSU3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU3_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU3_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU3_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU3_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU3_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU3_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU3_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU3_CODE.IsKey = False
        Me.btn_BETSU3_CODE.IsKeyEnabled = True
        Me.btn_BETSU3_CODE.Location = New System.Drawing.Point(178, 94)
        Me.btn_BETSU3_CODE.Name = "btn_BETSU3_CODE"
        Me.btn_BETSU3_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU3_CODE.TabIndex = 12
        Me.btn_BETSU3_CODE.TabStop = False
        Me.btn_BETSU3_CODE.Tag = "705"
        Me.btn_BETSU3_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel12
        '
        Me.ExLabel12.AutoColor = True
        Me.ExLabel12.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel12.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel12.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel12.IsKey = False
        Me.ExLabel12.IsKeyEnabled = False
        Me.ExLabel12.Location = New System.Drawing.Point(378, 94)
        Me.ExLabel12.Name = "ExLabel12"
        Me.ExLabel12.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel12.TabIndex = 679
        Me.ExLabel12.Text = "入"
        Me.ExLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ExLabel13.Location = New System.Drawing.Point(6, 94)
        Me.ExLabel13.Name = "ExLabel13"
        Me.ExLabel13.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel13.TabIndex = 680
        Me.ExLabel13.Text = "データ作成"
        Me.ExLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU3_CODE
        '
        Me.txt_BETSU3_CODE.AutoColor = True
        Me.txt_BETSU3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU3_CODE.HighlightText = True
        Me.txt_BETSU3_CODE.IsKey = False
        Me.txt_BETSU3_CODE.IsKeyEnabled = True
        Me.txt_BETSU3_CODE.IsZeroSupplement = False
        Me.txt_BETSU3_CODE.Location = New System.Drawing.Point(129, 94)
        Me.txt_BETSU3_CODE.Name = "txt_BETSU3_CODE"
        Me.txt_BETSU3_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU3_CODE.TabIndex = 11
        Me.txt_BETSU3_CODE.Tag = "705"
        Me.txt_BETSU3_CODE.Text = "9999"
        '
        'txt_BETSU3_BAIKASTR
        '
        Me.txt_BETSU3_BAIKASTR.AutoColor = True
        Me.txt_BETSU3_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU3_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU3_BAIKASTR.HighlightText = True
        Me.txt_BETSU3_BAIKASTR.IsKey = False
        Me.txt_BETSU3_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU3_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU3_BAIKASTR.Location = New System.Drawing.Point(598, 94)
        Me.txt_BETSU3_BAIKASTR.Name = "txt_BETSU3_BAIKASTR"
        Me.txt_BETSU3_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU3_BAIKASTR.TabIndex = 15
        '
        'txt_BETSU3_GENKASTR
        '
        Me.txt_BETSU3_GENKASTR.AutoColor = True
        Me.txt_BETSU3_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU3_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU3_GENKASTR.HighlightText = True
        Me.txt_BETSU3_GENKASTR.IsKey = False
        Me.txt_BETSU3_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU3_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU3_GENKASTR.Location = New System.Drawing.Point(404, 94)
        Me.txt_BETSU3_GENKASTR.Name = "txt_BETSU3_GENKASTR"
        Me.txt_BETSU3_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU3_GENKASTR.TabIndex = 14
        '
        'txt_BETSU3_NAME
        '
        Me.txt_BETSU3_NAME.AutoColor = True
        Me.txt_BETSU3_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU3_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU3_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU3_NAME.HighlightText = True
        Me.txt_BETSU3_NAME.IsKey = False
        Me.txt_BETSU3_NAME.IsKeyEnabled = True
        Me.txt_BETSU3_NAME.IsZeroSupplement = False
        Me.txt_BETSU3_NAME.Location = New System.Drawing.Point(210, 94)
        Me.txt_BETSU3_NAME.Name = "txt_BETSU3_NAME"
        Me.txt_BETSU3_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU3_NAME.TabIndex = 13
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
        Me.ExLabel4.Location = New System.Drawing.Point(572, 72)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel4.TabIndex = 678
        Me.ExLabel4.Text = "売"
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU2_CODE
        '
        Me.btn_BETSU2_CODE.AutoColor = True
        Me.btn_BETSU2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU2_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU2_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU2_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU2_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU2_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU2_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU2_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU2_CODE.IsKey = False
        Me.btn_BETSU2_CODE.IsKeyEnabled = True
        Me.btn_BETSU2_CODE.Location = New System.Drawing.Point(178, 72)
        Me.btn_BETSU2_CODE.Name = "btn_BETSU2_CODE"
        Me.btn_BETSU2_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU2_CODE.TabIndex = 7
        Me.btn_BETSU2_CODE.TabStop = False
        Me.btn_BETSU2_CODE.Tag = "705"
        Me.btn_BETSU2_CODE.UseVisualStyleBackColor = True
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
        Me.ExLabel6.Location = New System.Drawing.Point(378, 72)
        Me.ExLabel6.Name = "ExLabel6"
        Me.ExLabel6.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel6.TabIndex = 671
        Me.ExLabel6.Text = "入"
        Me.ExLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ExLabel9.Location = New System.Drawing.Point(6, 72)
        Me.ExLabel9.Name = "ExLabel9"
        Me.ExLabel9.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel9.TabIndex = 672
        Me.ExLabel9.Text = "版　下"
        Me.ExLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU2_CODE
        '
        Me.txt_BETSU2_CODE.AutoColor = True
        Me.txt_BETSU2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU2_CODE.HighlightText = True
        Me.txt_BETSU2_CODE.IsKey = False
        Me.txt_BETSU2_CODE.IsKeyEnabled = True
        Me.txt_BETSU2_CODE.IsZeroSupplement = False
        Me.txt_BETSU2_CODE.Location = New System.Drawing.Point(129, 72)
        Me.txt_BETSU2_CODE.Name = "txt_BETSU2_CODE"
        Me.txt_BETSU2_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU2_CODE.TabIndex = 6
        Me.txt_BETSU2_CODE.Tag = "705"
        Me.txt_BETSU2_CODE.Text = "9999"
        '
        'txt_BETSU2_BAIKASTR
        '
        Me.txt_BETSU2_BAIKASTR.AutoColor = True
        Me.txt_BETSU2_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU2_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU2_BAIKASTR.HighlightText = True
        Me.txt_BETSU2_BAIKASTR.IsKey = False
        Me.txt_BETSU2_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU2_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU2_BAIKASTR.Location = New System.Drawing.Point(598, 72)
        Me.txt_BETSU2_BAIKASTR.Name = "txt_BETSU2_BAIKASTR"
        Me.txt_BETSU2_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU2_BAIKASTR.TabIndex = 10
        '
        'txt_BETSU2_GENKASTR
        '
        Me.txt_BETSU2_GENKASTR.AutoColor = True
        Me.txt_BETSU2_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU2_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU2_GENKASTR.HighlightText = True
        Me.txt_BETSU2_GENKASTR.IsKey = False
        Me.txt_BETSU2_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU2_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU2_GENKASTR.Location = New System.Drawing.Point(404, 72)
        Me.txt_BETSU2_GENKASTR.Name = "txt_BETSU2_GENKASTR"
        Me.txt_BETSU2_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU2_GENKASTR.TabIndex = 9
        '
        'txt_BETSU2_NAME
        '
        Me.txt_BETSU2_NAME.AutoColor = True
        Me.txt_BETSU2_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU2_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU2_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU2_NAME.HighlightText = True
        Me.txt_BETSU2_NAME.IsKey = False
        Me.txt_BETSU2_NAME.IsKeyEnabled = True
        Me.txt_BETSU2_NAME.IsZeroSupplement = False
        Me.txt_BETSU2_NAME.Location = New System.Drawing.Point(210, 72)
        Me.txt_BETSU2_NAME.Name = "txt_BETSU2_NAME"
        Me.txt_BETSU2_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU2_NAME.TabIndex = 8
        '
        'ExLabel15
        '
        Me.ExLabel15.AutoColor = True
        Me.ExLabel15.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel15.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel15.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel15.IsKey = False
        Me.ExLabel15.IsKeyEnabled = False
        Me.ExLabel15.Location = New System.Drawing.Point(572, 50)
        Me.ExLabel15.Name = "ExLabel15"
        Me.ExLabel15.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel15.TabIndex = 670
        Me.ExLabel15.Text = "売"
        Me.ExLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU1_CODE
        '
        Me.btn_BETSU1_CODE.AutoColor = True
        Me.btn_BETSU1_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU1_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU1_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU1_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU1_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU1_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU1_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU1_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU1_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU1_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU1_CODE.IsKey = False
        Me.btn_BETSU1_CODE.IsKeyEnabled = True
        Me.btn_BETSU1_CODE.Location = New System.Drawing.Point(178, 50)
        Me.btn_BETSU1_CODE.Name = "btn_BETSU1_CODE"
        Me.btn_BETSU1_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU1_CODE.TabIndex = 2
        Me.btn_BETSU1_CODE.TabStop = False
        Me.btn_BETSU1_CODE.Tag = "705"
        Me.btn_BETSU1_CODE.UseVisualStyleBackColor = True
        '
        'pnl_BETU_SEIKYU
        '
        Me.pnl_BETU_SEIKYU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_BETU_SEIKYU.Controls.Add(Me.ExRadioButton38)
        Me.pnl_BETU_SEIKYU.Controls.Add(Me.ExRadioButton39)
        Me.pnl_BETU_SEIKYU.Controls.Add(Me.ExRadioButton40)
        Me.pnl_BETU_SEIKYU.Location = New System.Drawing.Point(129, 22)
        Me.pnl_BETU_SEIKYU.Name = "pnl_BETU_SEIKYU"
        Me.pnl_BETU_SEIKYU.Size = New System.Drawing.Size(237, 22)
        Me.pnl_BETU_SEIKYU.TabIndex = 0
        '
        'ExRadioButton38
        '
        Me.ExRadioButton38.AutoColor = True
        Me.ExRadioButton38.AutoSize = True
        Me.ExRadioButton38.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton38.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton38.IsKey = False
        Me.ExRadioButton38.IsKeyEnabled = True
        Me.ExRadioButton38.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton38.Name = "ExRadioButton38"
        Me.ExRadioButton38.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton38.TabIndex = 0
        Me.ExRadioButton38.TabStop = True
        Me.ExRadioButton38.Text = "無"
        Me.ExRadioButton38.UseVisualStyleBackColor = False
        Me.ExRadioButton38.Value = "0"
        '
        'ExRadioButton39
        '
        Me.ExRadioButton39.AutoColor = True
        Me.ExRadioButton39.AutoSize = True
        Me.ExRadioButton39.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton39.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton39.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton39.IsKey = False
        Me.ExRadioButton39.IsKeyEnabled = True
        Me.ExRadioButton39.Location = New System.Drawing.Point(159, 0)
        Me.ExRadioButton39.Name = "ExRadioButton39"
        Me.ExRadioButton39.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton39.TabIndex = 2
        Me.ExRadioButton39.TabStop = True
        Me.ExRadioButton39.Text = "旧版"
        Me.ExRadioButton39.UseVisualStyleBackColor = False
        Me.ExRadioButton39.Value = "2"
        '
        'ExRadioButton40
        '
        Me.ExRadioButton40.AutoColor = True
        Me.ExRadioButton40.AutoSize = True
        Me.ExRadioButton40.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton40.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton40.IsKey = False
        Me.ExRadioButton40.IsKeyEnabled = True
        Me.ExRadioButton40.Location = New System.Drawing.Point(76, 0)
        Me.ExRadioButton40.Name = "ExRadioButton40"
        Me.ExRadioButton40.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton40.TabIndex = 1
        Me.ExRadioButton40.TabStop = True
        Me.ExRadioButton40.Text = "新版"
        Me.ExRadioButton40.UseVisualStyleBackColor = False
        Me.ExRadioButton40.Value = "1"
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(182, 21)
        Me.ExLabel2.TabIndex = 204
        Me.ExLabel2.Text = "別　請　求"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel7
        '
        Me.ExLabel7.AutoColor = True
        Me.ExLabel7.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel7.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel7.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel7.IsKey = False
        Me.ExLabel7.IsKeyEnabled = False
        Me.ExLabel7.Location = New System.Drawing.Point(378, 50)
        Me.ExLabel7.Name = "ExLabel7"
        Me.ExLabel7.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel7.TabIndex = 661
        Me.ExLabel7.Text = "入"
        Me.ExLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.ExLabel14.Location = New System.Drawing.Point(6, 50)
        Me.ExLabel14.Name = "ExLabel14"
        Me.ExLabel14.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel14.TabIndex = 661
        Me.ExLabel14.Text = "デザイン"
        Me.ExLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU1_CODE
        '
        Me.txt_BETSU1_CODE.AutoColor = True
        Me.txt_BETSU1_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU1_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU1_CODE.HighlightText = True
        Me.txt_BETSU1_CODE.IsKey = False
        Me.txt_BETSU1_CODE.IsKeyEnabled = True
        Me.txt_BETSU1_CODE.IsZeroSupplement = False
        Me.txt_BETSU1_CODE.Location = New System.Drawing.Point(129, 50)
        Me.txt_BETSU1_CODE.Name = "txt_BETSU1_CODE"
        Me.txt_BETSU1_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU1_CODE.TabIndex = 1
        Me.txt_BETSU1_CODE.Tag = "705"
        Me.txt_BETSU1_CODE.Text = "9999"
        '
        'ExLabel41
        '
        Me.ExLabel41.AutoColor = True
        Me.ExLabel41.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel41.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel41.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel41.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel41.IsKey = False
        Me.ExLabel41.IsKeyEnabled = False
        Me.ExLabel41.Location = New System.Drawing.Point(6, 22)
        Me.ExLabel41.Name = "ExLabel41"
        Me.ExLabel41.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel41.TabIndex = 661
        Me.ExLabel41.Text = "別請求"
        Me.ExLabel41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU1_BAIKASTR
        '
        Me.txt_BETSU1_BAIKASTR.AutoColor = True
        Me.txt_BETSU1_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU1_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU1_BAIKASTR.HighlightText = True
        Me.txt_BETSU1_BAIKASTR.IsKey = False
        Me.txt_BETSU1_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU1_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU1_BAIKASTR.Location = New System.Drawing.Point(598, 50)
        Me.txt_BETSU1_BAIKASTR.Name = "txt_BETSU1_BAIKASTR"
        Me.txt_BETSU1_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU1_BAIKASTR.TabIndex = 5
        '
        'txt_BETSU1_GENKASTR
        '
        Me.txt_BETSU1_GENKASTR.AutoColor = True
        Me.txt_BETSU1_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU1_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU1_GENKASTR.HighlightText = True
        Me.txt_BETSU1_GENKASTR.IsKey = False
        Me.txt_BETSU1_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU1_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU1_GENKASTR.Location = New System.Drawing.Point(404, 50)
        Me.txt_BETSU1_GENKASTR.Name = "txt_BETSU1_GENKASTR"
        Me.txt_BETSU1_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU1_GENKASTR.TabIndex = 4
        '
        'txt_BETSU1_NAME
        '
        Me.txt_BETSU1_NAME.AutoColor = True
        Me.txt_BETSU1_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU1_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU1_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU1_NAME.HighlightText = True
        Me.txt_BETSU1_NAME.IsKey = False
        Me.txt_BETSU1_NAME.IsKeyEnabled = True
        Me.txt_BETSU1_NAME.IsZeroSupplement = False
        Me.txt_BETSU1_NAME.Location = New System.Drawing.Point(210, 50)
        Me.txt_BETSU1_NAME.Name = "txt_BETSU1_NAME"
        Me.txt_BETSU1_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU1_NAME.TabIndex = 3
        '
        'gbxLot
        '
        Me.gbxLot.Controls.Add(Me.num_LOT3_TANKA)
        Me.gbxLot.Controls.Add(Me.num_LOT3_SURYO)
        Me.gbxLot.Controls.Add(Me.num_LOT2_TANKA)
        Me.gbxLot.Controls.Add(Me.num_LOT2_SURYO)
        Me.gbxLot.Controls.Add(Me.num_LOT1_TANKA)
        Me.gbxLot.Controls.Add(Me.num_LOT1_SURYO)
        Me.gbxLot.Controls.Add(Me.ExLabel49)
        Me.gbxLot.Controls.Add(Me.ExLabel86)
        Me.gbxLot.Controls.Add(Me.ExLabel88)
        Me.gbxLot.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxLot.Location = New System.Drawing.Point(4, 4)
        Me.gbxLot.Name = "gbxLot"
        Me.gbxLot.Size = New System.Drawing.Size(211, 118)
        Me.gbxLot.TabIndex = 6
        Me.gbxLot.TabStop = False
        '
        'num_LOT3_TANKA
        '
        Me.num_LOT3_TANKA.AutoColor = True
        Me.num_LOT3_TANKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_LOT3_TANKA.DropDown.AllowDrop = False
        Me.num_LOT3_TANKA.Fields.IntegerPart.MinDigits = 1
        Me.num_LOT3_TANKA.FocusColor = System.Drawing.Color.Empty
        Me.num_LOT3_TANKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_LOT3_TANKA.HighlightText = True
        Me.num_LOT3_TANKA.IsKey = False
        Me.num_LOT3_TANKA.IsKeyEnabled = True
        Me.num_LOT3_TANKA.Location = New System.Drawing.Point(83, 88)
        Me.num_LOT3_TANKA.Name = "num_LOT3_TANKA"
        Me.num_LOT3_TANKA.PopUpCalculator.AllowPopUp = False
        Me.num_LOT3_TANKA.Size = New System.Drawing.Size(121, 22)
        Me.num_LOT3_TANKA.Spin.AllowSpin = False
        Me.num_LOT3_TANKA.TabIndex = 5
        Me.num_LOT3_TANKA.Value = New Decimal(New Integer() {1234567899, 0, 0, 131072})
        '
        'num_LOT3_SURYO
        '
        Me.num_LOT3_SURYO.AutoColor = True
        Me.num_LOT3_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.num_LOT3_SURYO.DropDown.AllowDrop = False
        Me.num_LOT3_SURYO.Fields.IntegerPart.MinDigits = 1
        Me.num_LOT3_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.num_LOT3_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_LOT3_SURYO.HighlightText = True
        Me.num_LOT3_SURYO.IsKey = False
        Me.num_LOT3_SURYO.IsKeyEnabled = True
        Me.num_LOT3_SURYO.Location = New System.Drawing.Point(6, 88)
        Me.num_LOT3_SURYO.Name = "num_LOT3_SURYO"
        Me.num_LOT3_SURYO.PopUpCalculator.AllowPopUp = False
        Me.num_LOT3_SURYO.Size = New System.Drawing.Size(77, 22)
        Me.num_LOT3_SURYO.Spin.AllowSpin = False
        Me.num_LOT3_SURYO.TabIndex = 4
        Me.num_LOT3_SURYO.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        '
        'num_LOT2_TANKA
        '
        Me.num_LOT2_TANKA.AutoColor = True
        Me.num_LOT2_TANKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_LOT2_TANKA.DropDown.AllowDrop = False
        Me.num_LOT2_TANKA.Fields.IntegerPart.MinDigits = 1
        Me.num_LOT2_TANKA.FocusColor = System.Drawing.Color.Empty
        Me.num_LOT2_TANKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_LOT2_TANKA.HighlightText = True
        Me.num_LOT2_TANKA.IsKey = False
        Me.num_LOT2_TANKA.IsKeyEnabled = True
        Me.num_LOT2_TANKA.Location = New System.Drawing.Point(83, 66)
        Me.num_LOT2_TANKA.Name = "num_LOT2_TANKA"
        Me.num_LOT2_TANKA.PopUpCalculator.AllowPopUp = False
        Me.num_LOT2_TANKA.Size = New System.Drawing.Size(121, 22)
        Me.num_LOT2_TANKA.Spin.AllowSpin = False
        Me.num_LOT2_TANKA.TabIndex = 3
        Me.num_LOT2_TANKA.Value = New Decimal(New Integer() {1234567899, 0, 0, 131072})
        '
        'num_LOT2_SURYO
        '
        Me.num_LOT2_SURYO.AutoColor = True
        Me.num_LOT2_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.num_LOT2_SURYO.DropDown.AllowDrop = False
        Me.num_LOT2_SURYO.Fields.IntegerPart.MinDigits = 1
        Me.num_LOT2_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.num_LOT2_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_LOT2_SURYO.HighlightText = True
        Me.num_LOT2_SURYO.IsKey = False
        Me.num_LOT2_SURYO.IsKeyEnabled = True
        Me.num_LOT2_SURYO.Location = New System.Drawing.Point(6, 66)
        Me.num_LOT2_SURYO.Name = "num_LOT2_SURYO"
        Me.num_LOT2_SURYO.PopUpCalculator.AllowPopUp = False
        Me.num_LOT2_SURYO.Size = New System.Drawing.Size(77, 22)
        Me.num_LOT2_SURYO.Spin.AllowSpin = False
        Me.num_LOT2_SURYO.TabIndex = 2
        Me.num_LOT2_SURYO.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        '
        'num_LOT1_TANKA
        '
        Me.num_LOT1_TANKA.AutoColor = True
        Me.num_LOT1_TANKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_LOT1_TANKA.DropDown.AllowDrop = False
        Me.num_LOT1_TANKA.Fields.IntegerPart.MinDigits = 1
        Me.num_LOT1_TANKA.FocusColor = System.Drawing.Color.Empty
        Me.num_LOT1_TANKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_LOT1_TANKA.HighlightText = True
        Me.num_LOT1_TANKA.IsKey = False
        Me.num_LOT1_TANKA.IsKeyEnabled = True
        Me.num_LOT1_TANKA.Location = New System.Drawing.Point(83, 44)
        Me.num_LOT1_TANKA.Name = "num_LOT1_TANKA"
        Me.num_LOT1_TANKA.PopUpCalculator.AllowPopUp = False
        Me.num_LOT1_TANKA.Size = New System.Drawing.Size(121, 22)
        Me.num_LOT1_TANKA.Spin.AllowSpin = False
        Me.num_LOT1_TANKA.TabIndex = 1
        Me.num_LOT1_TANKA.Value = New Decimal(New Integer() {1234567899, 0, 0, 131072})
        '
        'num_LOT1_SURYO
        '
        Me.num_LOT1_SURYO.AutoColor = True
        Me.num_LOT1_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.num_LOT1_SURYO.DropDown.AllowDrop = False
        Me.num_LOT1_SURYO.Fields.IntegerPart.MinDigits = 1
        Me.num_LOT1_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.num_LOT1_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_LOT1_SURYO.HighlightText = True
        Me.num_LOT1_SURYO.IsKey = False
        Me.num_LOT1_SURYO.IsKeyEnabled = True
        Me.num_LOT1_SURYO.Location = New System.Drawing.Point(6, 44)
        Me.num_LOT1_SURYO.Name = "num_LOT1_SURYO"
        Me.num_LOT1_SURYO.PopUpCalculator.AllowPopUp = False
        Me.num_LOT1_SURYO.Size = New System.Drawing.Size(77, 22)
        Me.num_LOT1_SURYO.Spin.AllowSpin = False
        Me.num_LOT1_SURYO.TabIndex = 0
        Me.num_LOT1_SURYO.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        '
        'ExLabel49
        '
        Me.ExLabel49.AutoColor = True
        Me.ExLabel49.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel49.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel49.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel49.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel49.IsKey = False
        Me.ExLabel49.IsKeyEnabled = False
        Me.ExLabel49.Location = New System.Drawing.Point(13, 0)
        Me.ExLabel49.Name = "ExLabel49"
        Me.ExLabel49.Size = New System.Drawing.Size(182, 21)
        Me.ExLabel49.TabIndex = 204
        Me.ExLabel49.Text = "発注ロット"
        Me.ExLabel49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel86
        '
        Me.ExLabel86.AutoColor = True
        Me.ExLabel86.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel86.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel86.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel86.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel86.IsKey = False
        Me.ExLabel86.IsKeyEnabled = False
        Me.ExLabel86.Location = New System.Drawing.Point(84, 22)
        Me.ExLabel86.Name = "ExLabel86"
        Me.ExLabel86.Size = New System.Drawing.Size(120, 22)
        Me.ExLabel86.TabIndex = 661
        Me.ExLabel86.Text = "単価"
        Me.ExLabel86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel88
        '
        Me.ExLabel88.AutoColor = True
        Me.ExLabel88.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel88.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel88.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel88.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel88.IsKey = False
        Me.ExLabel88.IsKeyEnabled = False
        Me.ExLabel88.Location = New System.Drawing.Point(6, 22)
        Me.ExLabel88.Name = "ExLabel88"
        Me.ExLabel88.Size = New System.Drawing.Size(78, 22)
        Me.ExLabel88.TabIndex = 661
        Me.ExLabel88.Text = "数量"
        Me.ExLabel88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    End Sub

End Class
