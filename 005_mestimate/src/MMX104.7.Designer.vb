Partial Class MMX104
    Inherits CommonForm.MasterForm

    <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponentPart7()
        Me.gbxKotei.Controls.Add(Me.dte_NOHIN_BI)
        Me.gbxKotei.Controls.Add(Me.txt_NOHIN_COM)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI6_BI)
        Me.gbxKotei.Controls.Add(Me.btn_KOTEI6_CODE)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI6_COM)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI6_NAME)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI6_CODE)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI5_BI)
        Me.gbxKotei.Controls.Add(Me.btn_KOTEI5_CODE)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI5_COM)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI5_NAME)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI5_CODE)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI4_BI)
        Me.gbxKotei.Controls.Add(Me.btn_KOTEI4_CODE)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI4_COM)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI4_NAME)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI4_CODE)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI3_BI)
        Me.gbxKotei.Controls.Add(Me.btn_KOTEI3_CODE)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI3_COM)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI3_NAME)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI3_CODE)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI2_BI)
        Me.gbxKotei.Controls.Add(Me.btn_KOTEI2_CODE)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI2_COM)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI2_NAME)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI2_CODE)
        Me.gbxKotei.Controls.Add(Me.dte_PRUP_BI)
        Me.gbxKotei.Controls.Add(Me.txt_PRUP_COM)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI1_BI)
        Me.gbxKotei.Controls.Add(Me.btn_KOTEI1_CODE)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI1_COM)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI1_NAME)
        Me.gbxKotei.Controls.Add(Me.txt_KOTEI1_CODE)
        Me.gbxKotei.Controls.Add(Me.ExLabel70)
        Me.gbxKotei.Controls.Add(Me.ExLabel80)
        Me.gbxKotei.Controls.Add(Me.ExLabel68)
        Me.gbxKotei.Controls.Add(Me.ExLabel77)
        Me.gbxKotei.Controls.Add(Me.ExLabel78)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI2_BI_END)
        Me.gbxKotei.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxKotei.Location = New System.Drawing.Point(4, 251)
        Me.gbxKotei.Name = "gbxKotei"
        Me.gbxKotei.Size = New System.Drawing.Size(990, 222)
        Me.gbxKotei.TabIndex = 5
        Me.gbxKotei.TabStop = False
        '
        'btnNohinEdit
        '
        Me.btnNohinEdit.AutoColor = True
        Me.btnNohinEdit.BackColor = System.Drawing.Color.Transparent
        Me.btnNohinEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNohinEdit.DefaultColor = System.Drawing.Color.Empty
        Me.btnNohinEdit.Enabled = False
        Me.btnNohinEdit.FlatAppearance.BorderSize = 0
        Me.btnNohinEdit.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnNohinEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNohinEdit.FocusColor = System.Drawing.Color.Empty
        Me.btnNohinEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNohinEdit.ForeColor = System.Drawing.Color.White
        Me.btnNohinEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNohinEdit.ImageKey = "汎用ボタン.png"
        Me.btnNohinEdit.ImageList = Me.ImageList2
        Me.btnNohinEdit.ImageOffKey = "汎用ボタン.png"
        Me.btnNohinEdit.ImageOnKey = "汎用ボタンON.png"
        Me.btnNohinEdit.IsKey = False
        Me.btnNohinEdit.IsKeyEnabled = True
        Me.btnNohinEdit.Location = New System.Drawing.Point(909, 159)
        Me.btnNohinEdit.Name = "btnNohinEdit"
        Me.btnNohinEdit.Size = New System.Drawing.Size(74, 37)
        Me.btnNohinEdit.TabIndex = 707
        Me.btnNohinEdit.TabStop = False
        Me.btnNohinEdit.Text = "[納先]"
        Me.btnNohinEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNohinEdit.UseVisualStyleBackColor = False
        '
        'txt_NOHIN_BASYO_ADR
        '
        Me.txt_NOHIN_BASYO_ADR.AutoColor = False
        Me.txt_NOHIN_BASYO_ADR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_ADR.DropDown.AllowDrop = False
        Me.txt_NOHIN_BASYO_ADR.FocusColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_ADR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NOHIN_BASYO_ADR.HighlightText = True
        Me.txt_NOHIN_BASYO_ADR.IsKey = False
        Me.txt_NOHIN_BASYO_ADR.IsKeyEnabled = True
        Me.txt_NOHIN_BASYO_ADR.IsZeroSupplement = False
        Me.txt_NOHIN_BASYO_ADR.Location = New System.Drawing.Point(578, 197)
        Me.txt_NOHIN_BASYO_ADR.Name = "txt_NOHIN_BASYO_ADR"
        Me.txt_NOHIN_BASYO_ADR.Size = New System.Drawing.Size(408, 22)
        Me.txt_NOHIN_BASYO_ADR.TabIndex = 38
        '
        'ExLabel47
        '
        Me.ExLabel47.AutoColor = True
        Me.ExLabel47.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel47.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel47.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel47.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel47.IsKey = False
        Me.ExLabel47.IsKeyEnabled = False
        Me.ExLabel47.Location = New System.Drawing.Point(530, 199)
        Me.ExLabel47.Name = "ExLabel47"
        Me.ExLabel47.Size = New System.Drawing.Size(48, 22)
        Me.ExLabel47.TabIndex = 677
        Me.ExLabel47.Text = "住所"
        Me.ExLabel47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte_KOTEI6_BI_END
        '
        Me.dte_KOTEI6_BI_END.AutoColor = True
        Me.dte_KOTEI6_BI_END.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI6_BI_END.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI6_BI_END.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI6_BI_END.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI6_BI_END.IsKey = False
        Me.dte_KOTEI6_BI_END.IsKeyEnabled = True
        Me.dte_KOTEI6_BI_END.Location = New System.Drawing.Point(604, 154)
        Me.dte_KOTEI6_BI_END.Name = "dte_KOTEI6_BI_END"
        Me.dte_KOTEI6_BI_END.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI6_BI_END.Spin.AllowSpin = False
        Me.dte_KOTEI6_BI_END.TabIndex = 31
        Me.dte_KOTEI6_BI_END.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_KOTEI5_BI_END
        '
        Me.dte_KOTEI5_BI_END.AutoColor = True
        Me.dte_KOTEI5_BI_END.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI5_BI_END.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI5_BI_END.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI5_BI_END.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI5_BI_END.IsKey = False
        Me.dte_KOTEI5_BI_END.IsKeyEnabled = True
        Me.dte_KOTEI5_BI_END.Location = New System.Drawing.Point(604, 132)
        Me.dte_KOTEI5_BI_END.Name = "dte_KOTEI5_BI_END"
        Me.dte_KOTEI5_BI_END.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI5_BI_END.Spin.AllowSpin = False
        Me.dte_KOTEI5_BI_END.TabIndex = 26
        Me.dte_KOTEI5_BI_END.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_KOTEI4_BI_END
        '
        Me.dte_KOTEI4_BI_END.AutoColor = True
        Me.dte_KOTEI4_BI_END.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI4_BI_END.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI4_BI_END.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI4_BI_END.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI4_BI_END.IsKey = False
        Me.dte_KOTEI4_BI_END.IsKeyEnabled = True
        Me.dte_KOTEI4_BI_END.Location = New System.Drawing.Point(604, 110)
        Me.dte_KOTEI4_BI_END.Name = "dte_KOTEI4_BI_END"
        Me.dte_KOTEI4_BI_END.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI4_BI_END.Spin.AllowSpin = False
        Me.dte_KOTEI4_BI_END.TabIndex = 21
        Me.dte_KOTEI4_BI_END.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_KOTEI3_BI_END
        '
        Me.dte_KOTEI3_BI_END.AutoColor = True
        Me.dte_KOTEI3_BI_END.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI3_BI_END.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI3_BI_END.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI3_BI_END.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI3_BI_END.IsKey = False
        Me.dte_KOTEI3_BI_END.IsKeyEnabled = True
        Me.dte_KOTEI3_BI_END.Location = New System.Drawing.Point(604, 88)
        Me.dte_KOTEI3_BI_END.Name = "dte_KOTEI3_BI_END"
        Me.dte_KOTEI3_BI_END.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI3_BI_END.Spin.AllowSpin = False
        Me.dte_KOTEI3_BI_END.TabIndex = 16
        Me.dte_KOTEI3_BI_END.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_KOTEI1_BI_END
        '
        Me.dte_KOTEI1_BI_END.AutoColor = True
        Me.dte_KOTEI1_BI_END.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI1_BI_END.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI1_BI_END.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI1_BI_END.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI1_BI_END.IsKey = False
        Me.dte_KOTEI1_BI_END.IsKeyEnabled = True
        Me.dte_KOTEI1_BI_END.Location = New System.Drawing.Point(604, 44)
        Me.dte_KOTEI1_BI_END.Name = "dte_KOTEI1_BI_END"
        Me.dte_KOTEI1_BI_END.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI1_BI_END.Spin.AllowSpin = False
        Me.dte_KOTEI1_BI_END.TabIndex = 6
        Me.dte_KOTEI1_BI_END.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_PRUP_BI_END
        '
        Me.dte_PRUP_BI_END.AutoColor = True
        Me.dte_PRUP_BI_END.DefaultColor = System.Drawing.Color.Empty
        Me.dte_PRUP_BI_END.FocusColor = System.Drawing.Color.Empty
        Me.dte_PRUP_BI_END.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_PRUP_BI_END.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_PRUP_BI_END.IsKey = False
        Me.dte_PRUP_BI_END.IsKeyEnabled = True
        Me.dte_PRUP_BI_END.Location = New System.Drawing.Point(604, 22)
        Me.dte_PRUP_BI_END.Name = "dte_PRUP_BI_END"
        Me.dte_PRUP_BI_END.Size = New System.Drawing.Size(213, 22)
        Me.dte_PRUP_BI_END.Spin.AllowSpin = False
        Me.dte_PRUP_BI_END.TabIndex = 1
        Me.dte_PRUP_BI_END.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(580, 158)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 16)
        Me.Label25.TabIndex = 668
        Me.Label25.Text = "～"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(580, 134)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(24, 16)
        Me.Label24.TabIndex = 667
        Me.Label24.Text = "～"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(580, 112)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(24, 16)
        Me.Label23.TabIndex = 666
        Me.Label23.Text = "～"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(580, 90)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(24, 16)
        Me.Label22.TabIndex = 665
        Me.Label22.Text = "～"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(580, 71)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(24, 16)
        Me.Label21.TabIndex = 664
        Me.Label21.Text = "～"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(580, 46)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 16)
        Me.Label20.TabIndex = 663
        Me.Label20.Text = "～"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(580, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 16)
        Me.Label13.TabIndex = 662
        Me.Label13.Text = "～"
        '
        'btn_NOHIN_BASYO
        '
        Me.btn_NOHIN_BASYO.AutoColor = True
        Me.btn_NOHIN_BASYO.DefaultColor = System.Drawing.Color.Empty
        Me.btn_NOHIN_BASYO.FlatAppearance.BorderSize = 0
        Me.btn_NOHIN_BASYO.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_NOHIN_BASYO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NOHIN_BASYO.FocusColor = System.Drawing.Color.Empty
        Me.btn_NOHIN_BASYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NOHIN_BASYO.ImageKey = "さがす.png"
        Me.btn_NOHIN_BASYO.ImageList = Me.btnImgListSearch
        Me.btn_NOHIN_BASYO.ImageOffKey = "さがす.png"
        Me.btn_NOHIN_BASYO.ImageOnKey = "さがすON.png"
        Me.btn_NOHIN_BASYO.IsKey = False
        Me.btn_NOHIN_BASYO.IsKeyEnabled = True
        Me.btn_NOHIN_BASYO.Location = New System.Drawing.Point(141, 198)
        Me.btn_NOHIN_BASYO.Name = "btn_NOHIN_BASYO"
        Me.btn_NOHIN_BASYO.Size = New System.Drawing.Size(32, 22)
        Me.btn_NOHIN_BASYO.TabIndex = 36
        Me.btn_NOHIN_BASYO.TabStop = False
        Me.btn_NOHIN_BASYO.UseVisualStyleBackColor = True
        '
        'txt_NOHIN_BASYO_NAME
        '
        Me.txt_NOHIN_BASYO_NAME.AutoColor = False
        Me.txt_NOHIN_BASYO_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_NAME.DropDown.AllowDrop = False
        Me.txt_NOHIN_BASYO_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NOHIN_BASYO_NAME.HighlightText = True
        Me.txt_NOHIN_BASYO_NAME.IsKey = False
        Me.txt_NOHIN_BASYO_NAME.IsKeyEnabled = True
        Me.txt_NOHIN_BASYO_NAME.IsZeroSupplement = False
        Me.txt_NOHIN_BASYO_NAME.Location = New System.Drawing.Point(173, 198)
        Me.txt_NOHIN_BASYO_NAME.Name = "txt_NOHIN_BASYO_NAME"
        Me.txt_NOHIN_BASYO_NAME.Size = New System.Drawing.Size(357, 22)
        Me.txt_NOHIN_BASYO_NAME.TabIndex = 37
        '
        'txt_NOHIN_BASYO
        '
        Me.txt_NOHIN_BASYO.AutoColor = True
        Me.txt_NOHIN_BASYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO.DropDown.AllowDrop = False
        Me.txt_NOHIN_BASYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_BASYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NOHIN_BASYO.HighlightText = True
        Me.txt_NOHIN_BASYO.IsKey = False
        Me.txt_NOHIN_BASYO.IsKeyEnabled = True
        Me.txt_NOHIN_BASYO.IsZeroSupplement = False
        Me.txt_NOHIN_BASYO.Location = New System.Drawing.Point(92, 198)
        Me.txt_NOHIN_BASYO.Name = "txt_NOHIN_BASYO"
        Me.txt_NOHIN_BASYO.Size = New System.Drawing.Size(49, 22)
        Me.txt_NOHIN_BASYO.TabIndex = 35
        Me.txt_NOHIN_BASYO.Text = "9999"
        '
        'dte_NOHIN_BI
        '
        Me.dte_NOHIN_BI.AutoColor = True
        Me.dte_NOHIN_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_NOHIN_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_NOHIN_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_NOHIN_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_NOHIN_BI.IsKey = False
        Me.dte_NOHIN_BI.IsKeyEnabled = True
        Me.dte_NOHIN_BI.Location = New System.Drawing.Point(365, 176)
        Me.dte_NOHIN_BI.Name = "dte_NOHIN_BI"
        Me.dte_NOHIN_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_NOHIN_BI.Spin.AllowSpin = False
        Me.dte_NOHIN_BI.TabIndex = 33
        Me.dte_NOHIN_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'txt_NOHIN_COM
        '
        Me.txt_NOHIN_COM.AutoColor = True
        Me.txt_NOHIN_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_COM.DropDown.AllowDrop = False
        Me.txt_NOHIN_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_NOHIN_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_NOHIN_COM.HighlightText = True
        Me.txt_NOHIN_COM.IsKey = False
        Me.txt_NOHIN_COM.IsKeyEnabled = True
        Me.txt_NOHIN_COM.IsZeroSupplement = False
        Me.txt_NOHIN_COM.Location = New System.Drawing.Point(817, 176)
        Me.txt_NOHIN_COM.Name = "txt_NOHIN_COM"
        Me.txt_NOHIN_COM.Size = New System.Drawing.Size(90, 21)
        Me.txt_NOHIN_COM.TabIndex = 34
        '
        'dte_KOTEI6_BI
        '
        Me.dte_KOTEI6_BI.AutoColor = True
        Me.dte_KOTEI6_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI6_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI6_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI6_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI6_BI.IsKey = False
        Me.dte_KOTEI6_BI.IsKeyEnabled = True
        Me.dte_KOTEI6_BI.Location = New System.Drawing.Point(365, 154)
        Me.dte_KOTEI6_BI.Name = "dte_KOTEI6_BI"
        Me.dte_KOTEI6_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI6_BI.Spin.AllowSpin = False
        Me.dte_KOTEI6_BI.TabIndex = 30
        Me.dte_KOTEI6_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'btn_KOTEI6_CODE
        '
        Me.btn_KOTEI6_CODE.AutoColor = True
        Me.btn_KOTEI6_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KOTEI6_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KOTEI6_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KOTEI6_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KOTEI6_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KOTEI6_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KOTEI6_CODE.ImageKey = "さがす.png"
        Me.btn_KOTEI6_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KOTEI6_CODE.ImageOffKey = "さがす.png"
        Me.btn_KOTEI6_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KOTEI6_CODE.IsKey = False
        Me.btn_KOTEI6_CODE.IsKeyEnabled = True
        Me.btn_KOTEI6_CODE.Location = New System.Drawing.Point(141, 154)
        Me.btn_KOTEI6_CODE.Name = "btn_KOTEI6_CODE"
        Me.btn_KOTEI6_CODE.Size = New System.Drawing.Size(32, 22)
        Me.btn_KOTEI6_CODE.TabIndex = 28
        Me.btn_KOTEI6_CODE.TabStop = False
        Me.btn_KOTEI6_CODE.Tag = "704"
        Me.btn_KOTEI6_CODE.UseVisualStyleBackColor = True
        '
        'txt_KOTEI6_COM
        '
        Me.txt_KOTEI6_COM.AutoColor = True
        Me.txt_KOTEI6_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI6_COM.DropDown.AllowDrop = False
        Me.txt_KOTEI6_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI6_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI6_COM.HighlightText = True
        Me.txt_KOTEI6_COM.IsKey = False
        Me.txt_KOTEI6_COM.IsKeyEnabled = True
        Me.txt_KOTEI6_COM.IsZeroSupplement = False
        Me.txt_KOTEI6_COM.Location = New System.Drawing.Point(817, 154)
        Me.txt_KOTEI6_COM.Name = "txt_KOTEI6_COM"
        Me.txt_KOTEI6_COM.Size = New System.Drawing.Size(90, 22)
        Me.txt_KOTEI6_COM.TabIndex = 32
        '
        'txt_KOTEI6_NAME
        '
        Me.txt_KOTEI6_NAME.AutoColor = True
        Me.txt_KOTEI6_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI6_NAME.DropDown.AllowDrop = False
        Me.txt_KOTEI6_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI6_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI6_NAME.HighlightText = True
        Me.txt_KOTEI6_NAME.IsKey = False
        Me.txt_KOTEI6_NAME.IsKeyEnabled = True
        Me.txt_KOTEI6_NAME.IsZeroSupplement = False
        Me.txt_KOTEI6_NAME.Location = New System.Drawing.Point(173, 154)
        Me.txt_KOTEI6_NAME.Name = "txt_KOTEI6_NAME"
        Me.txt_KOTEI6_NAME.Size = New System.Drawing.Size(193, 22)
        Me.txt_KOTEI6_NAME.TabIndex = 29
        '
        'txt_KOTEI6_CODE
        '
        Me.txt_KOTEI6_CODE.AutoColor = True
        Me.txt_KOTEI6_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI6_CODE.DropDown.AllowDrop = False
        Me.txt_KOTEI6_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI6_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI6_CODE.HighlightText = True
        Me.txt_KOTEI6_CODE.IsKey = False
        Me.txt_KOTEI6_CODE.IsKeyEnabled = True
        Me.txt_KOTEI6_CODE.IsZeroSupplement = False
        Me.txt_KOTEI6_CODE.Location = New System.Drawing.Point(92, 154)
        Me.txt_KOTEI6_CODE.Name = "txt_KOTEI6_CODE"
        Me.txt_KOTEI6_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_KOTEI6_CODE.TabIndex = 28
        Me.txt_KOTEI6_CODE.Tag = "704"
        Me.txt_KOTEI6_CODE.Text = "9999"
        '
        'dte_KOTEI5_BI
        '
        Me.dte_KOTEI5_BI.AutoColor = True
        Me.dte_KOTEI5_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI5_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI5_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI5_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI5_BI.IsKey = False
        Me.dte_KOTEI5_BI.IsKeyEnabled = True
        Me.dte_KOTEI5_BI.Location = New System.Drawing.Point(365, 132)
        Me.dte_KOTEI5_BI.Name = "dte_KOTEI5_BI"
        Me.dte_KOTEI5_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI5_BI.Spin.AllowSpin = False
        Me.dte_KOTEI5_BI.TabIndex = 25
        Me.dte_KOTEI5_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'btn_KOTEI5_CODE
        '
        Me.btn_KOTEI5_CODE.AutoColor = True
        Me.btn_KOTEI5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KOTEI5_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KOTEI5_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KOTEI5_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KOTEI5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KOTEI5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KOTEI5_CODE.ImageKey = "さがす.png"
        Me.btn_KOTEI5_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KOTEI5_CODE.ImageOffKey = "さがす.png"
        Me.btn_KOTEI5_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KOTEI5_CODE.IsKey = False
        Me.btn_KOTEI5_CODE.IsKeyEnabled = True
        Me.btn_KOTEI5_CODE.Location = New System.Drawing.Point(141, 132)
        Me.btn_KOTEI5_CODE.Name = "btn_KOTEI5_CODE"
        Me.btn_KOTEI5_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KOTEI5_CODE.TabIndex = 23
        Me.btn_KOTEI5_CODE.TabStop = False
        Me.btn_KOTEI5_CODE.Tag = "704"
        Me.btn_KOTEI5_CODE.UseVisualStyleBackColor = True
        '
        'txt_KOTEI5_COM
        '
        Me.txt_KOTEI5_COM.AutoColor = True
        Me.txt_KOTEI5_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI5_COM.DropDown.AllowDrop = False
        Me.txt_KOTEI5_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI5_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI5_COM.HighlightText = True
        Me.txt_KOTEI5_COM.IsKey = False
        Me.txt_KOTEI5_COM.IsKeyEnabled = True
        Me.txt_KOTEI5_COM.IsZeroSupplement = False
        Me.txt_KOTEI5_COM.Location = New System.Drawing.Point(817, 132)
        Me.txt_KOTEI5_COM.Name = "txt_KOTEI5_COM"
        Me.txt_KOTEI5_COM.Size = New System.Drawing.Size(90, 22)
        Me.txt_KOTEI5_COM.TabIndex = 27
        '
        'txt_KOTEI5_NAME
        '
        Me.txt_KOTEI5_NAME.AutoColor = True
        Me.txt_KOTEI5_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI5_NAME.DropDown.AllowDrop = False
        Me.txt_KOTEI5_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI5_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI5_NAME.HighlightText = True
        Me.txt_KOTEI5_NAME.IsKey = False
        Me.txt_KOTEI5_NAME.IsKeyEnabled = True
        Me.txt_KOTEI5_NAME.IsZeroSupplement = False
        Me.txt_KOTEI5_NAME.Location = New System.Drawing.Point(173, 132)
        Me.txt_KOTEI5_NAME.Name = "txt_KOTEI5_NAME"
        Me.txt_KOTEI5_NAME.Size = New System.Drawing.Size(193, 22)
        Me.txt_KOTEI5_NAME.TabIndex = 24
        '
        'txt_KOTEI5_CODE
        '
        Me.txt_KOTEI5_CODE.AutoColor = True
        Me.txt_KOTEI5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI5_CODE.DropDown.AllowDrop = False
        Me.txt_KOTEI5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI5_CODE.HighlightText = True
        Me.txt_KOTEI5_CODE.IsKey = False
        Me.txt_KOTEI5_CODE.IsKeyEnabled = True
        Me.txt_KOTEI5_CODE.IsZeroSupplement = False
        Me.txt_KOTEI5_CODE.Location = New System.Drawing.Point(92, 132)
        Me.txt_KOTEI5_CODE.Name = "txt_KOTEI5_CODE"
        Me.txt_KOTEI5_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_KOTEI5_CODE.TabIndex = 23
        Me.txt_KOTEI5_CODE.Tag = "704"
        Me.txt_KOTEI5_CODE.Text = "9999"
        '
        'dte_KOTEI4_BI
        '
        Me.dte_KOTEI4_BI.AutoColor = True
        Me.dte_KOTEI4_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI4_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI4_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI4_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI4_BI.IsKey = False
        Me.dte_KOTEI4_BI.IsKeyEnabled = True
        Me.dte_KOTEI4_BI.Location = New System.Drawing.Point(365, 110)
        Me.dte_KOTEI4_BI.Name = "dte_KOTEI4_BI"
        Me.dte_KOTEI4_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI4_BI.Spin.AllowSpin = False
        Me.dte_KOTEI4_BI.TabIndex = 20
        Me.dte_KOTEI4_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'btn_KOTEI4_CODE
        '
        Me.btn_KOTEI4_CODE.AutoColor = True
        Me.btn_KOTEI4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KOTEI4_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KOTEI4_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KOTEI4_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KOTEI4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KOTEI4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KOTEI4_CODE.ImageKey = "さがす.png"
        Me.btn_KOTEI4_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KOTEI4_CODE.ImageOffKey = "さがす.png"
        Me.btn_KOTEI4_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KOTEI4_CODE.IsKey = False
        Me.btn_KOTEI4_CODE.IsKeyEnabled = True
        Me.btn_KOTEI4_CODE.Location = New System.Drawing.Point(141, 110)
        Me.btn_KOTEI4_CODE.Name = "btn_KOTEI4_CODE"
        Me.btn_KOTEI4_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KOTEI4_CODE.TabIndex = 18
        Me.btn_KOTEI4_CODE.TabStop = False
        Me.btn_KOTEI4_CODE.Tag = "704"
        Me.btn_KOTEI4_CODE.UseVisualStyleBackColor = True
        '
        'txt_KOTEI4_COM
        '
        Me.txt_KOTEI4_COM.AutoColor = True
        Me.txt_KOTEI4_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI4_COM.DropDown.AllowDrop = False
        Me.txt_KOTEI4_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI4_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI4_COM.HighlightText = True
        Me.txt_KOTEI4_COM.IsKey = False
        Me.txt_KOTEI4_COM.IsKeyEnabled = True
        Me.txt_KOTEI4_COM.IsZeroSupplement = False
        Me.txt_KOTEI4_COM.Location = New System.Drawing.Point(817, 110)
        Me.txt_KOTEI4_COM.Name = "txt_KOTEI4_COM"
        Me.txt_KOTEI4_COM.Size = New System.Drawing.Size(90, 22)
        Me.txt_KOTEI4_COM.TabIndex = 22
        '
        'txt_KOTEI4_NAME
        '
        Me.txt_KOTEI4_NAME.AutoColor = True
        Me.txt_KOTEI4_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI4_NAME.DropDown.AllowDrop = False
        Me.txt_KOTEI4_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI4_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI4_NAME.HighlightText = True
        Me.txt_KOTEI4_NAME.IsKey = False
        Me.txt_KOTEI4_NAME.IsKeyEnabled = True
        Me.txt_KOTEI4_NAME.IsZeroSupplement = False
        Me.txt_KOTEI4_NAME.Location = New System.Drawing.Point(173, 110)
        Me.txt_KOTEI4_NAME.Name = "txt_KOTEI4_NAME"
        Me.txt_KOTEI4_NAME.Size = New System.Drawing.Size(193, 22)
        Me.txt_KOTEI4_NAME.TabIndex = 19
        '
        'txt_KOTEI4_CODE
        '
        Me.txt_KOTEI4_CODE.AutoColor = True
        Me.txt_KOTEI4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI4_CODE.DropDown.AllowDrop = False
        Me.txt_KOTEI4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI4_CODE.HighlightText = True
        Me.txt_KOTEI4_CODE.IsKey = False
        Me.txt_KOTEI4_CODE.IsKeyEnabled = True
        Me.txt_KOTEI4_CODE.IsZeroSupplement = False
        Me.txt_KOTEI4_CODE.Location = New System.Drawing.Point(92, 110)
        Me.txt_KOTEI4_CODE.Name = "txt_KOTEI4_CODE"
        Me.txt_KOTEI4_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_KOTEI4_CODE.TabIndex = 18
        Me.txt_KOTEI4_CODE.Tag = "704"
        Me.txt_KOTEI4_CODE.Text = "9999"
        '
        'dte_KOTEI3_BI
        '
        Me.dte_KOTEI3_BI.AutoColor = True
        Me.dte_KOTEI3_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI3_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI3_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI3_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI3_BI.IsKey = False
        Me.dte_KOTEI3_BI.IsKeyEnabled = True
        Me.dte_KOTEI3_BI.Location = New System.Drawing.Point(365, 88)
        Me.dte_KOTEI3_BI.Name = "dte_KOTEI3_BI"
        Me.dte_KOTEI3_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI3_BI.Spin.AllowSpin = False
        Me.dte_KOTEI3_BI.TabIndex = 15
        Me.dte_KOTEI3_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'btn_KOTEI3_CODE
        '
        Me.btn_KOTEI3_CODE.AutoColor = True
        Me.btn_KOTEI3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KOTEI3_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KOTEI3_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KOTEI3_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KOTEI3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KOTEI3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KOTEI3_CODE.ImageKey = "さがす.png"
        Me.btn_KOTEI3_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KOTEI3_CODE.ImageOffKey = "さがす.png"
        Me.btn_KOTEI3_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KOTEI3_CODE.IsKey = False
        Me.btn_KOTEI3_CODE.IsKeyEnabled = True
        Me.btn_KOTEI3_CODE.Location = New System.Drawing.Point(141, 88)
        Me.btn_KOTEI3_CODE.Name = "btn_KOTEI3_CODE"
        Me.btn_KOTEI3_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KOTEI3_CODE.TabIndex = 13
        Me.btn_KOTEI3_CODE.TabStop = False
        Me.btn_KOTEI3_CODE.Tag = "704"
        Me.btn_KOTEI3_CODE.UseVisualStyleBackColor = True
        '
        'txt_KOTEI3_COM
        '
        Me.txt_KOTEI3_COM.AutoColor = True
        Me.txt_KOTEI3_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI3_COM.DropDown.AllowDrop = False
        Me.txt_KOTEI3_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI3_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI3_COM.HighlightText = True
        Me.txt_KOTEI3_COM.IsKey = False
        Me.txt_KOTEI3_COM.IsKeyEnabled = True
        Me.txt_KOTEI3_COM.IsZeroSupplement = False
        Me.txt_KOTEI3_COM.Location = New System.Drawing.Point(817, 88)
        Me.txt_KOTEI3_COM.Name = "txt_KOTEI3_COM"
        Me.txt_KOTEI3_COM.Size = New System.Drawing.Size(90, 22)
        Me.txt_KOTEI3_COM.TabIndex = 17
        '
        'txt_KOTEI3_NAME
        '
        Me.txt_KOTEI3_NAME.AutoColor = True
        Me.txt_KOTEI3_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI3_NAME.DropDown.AllowDrop = False
        Me.txt_KOTEI3_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI3_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI3_NAME.HighlightText = True
        Me.txt_KOTEI3_NAME.IsKey = False
        Me.txt_KOTEI3_NAME.IsKeyEnabled = True
        Me.txt_KOTEI3_NAME.IsZeroSupplement = False
        Me.txt_KOTEI3_NAME.Location = New System.Drawing.Point(173, 88)
        Me.txt_KOTEI3_NAME.Name = "txt_KOTEI3_NAME"
        Me.txt_KOTEI3_NAME.Size = New System.Drawing.Size(193, 22)
        Me.txt_KOTEI3_NAME.TabIndex = 14
        '
        'txt_KOTEI3_CODE
        '
        Me.txt_KOTEI3_CODE.AutoColor = True
    End Sub
End Class
