Partial Class MMX104
    Inherits CommonForm.MasterForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'txt_KOTEI3_CODE
        '
        Me.txt_KOTEI3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI3_CODE.DropDown.AllowDrop = False
        Me.txt_KOTEI3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI3_CODE.HighlightText = True
        Me.txt_KOTEI3_CODE.IsKey = False
        Me.txt_KOTEI3_CODE.IsKeyEnabled = True
        Me.txt_KOTEI3_CODE.IsZeroSupplement = False
        Me.txt_KOTEI3_CODE.Location = New System.Drawing.Point(92, 88)
        Me.txt_KOTEI3_CODE.Name = "txt_KOTEI3_CODE"
        Me.txt_KOTEI3_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_KOTEI3_CODE.TabIndex = 13
        Me.txt_KOTEI3_CODE.Tag = "704"
        Me.txt_KOTEI3_CODE.Text = "9999"
        '
        'dte_KOTEI2_BI
        '
        Me.dte_KOTEI2_BI.AutoColor = True
        Me.dte_KOTEI2_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI2_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI2_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI2_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI2_BI.IsKey = False
        Me.dte_KOTEI2_BI.IsKeyEnabled = True
        Me.dte_KOTEI2_BI.Location = New System.Drawing.Point(365, 66)
        Me.dte_KOTEI2_BI.Name = "dte_KOTEI2_BI"
        Me.dte_KOTEI2_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI2_BI.Spin.AllowSpin = False
        Me.dte_KOTEI2_BI.TabIndex = 10
        Me.dte_KOTEI2_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'btn_KOTEI2_CODE
        '
        Me.btn_KOTEI2_CODE.AutoColor = True
        Me.btn_KOTEI2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KOTEI2_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KOTEI2_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KOTEI2_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KOTEI2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KOTEI2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KOTEI2_CODE.ImageKey = "さがす.png"
        Me.btn_KOTEI2_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KOTEI2_CODE.ImageOffKey = "さがす.png"
        Me.btn_KOTEI2_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KOTEI2_CODE.IsKey = False
        Me.btn_KOTEI2_CODE.IsKeyEnabled = True
        Me.btn_KOTEI2_CODE.Location = New System.Drawing.Point(141, 66)
        Me.btn_KOTEI2_CODE.Name = "btn_KOTEI2_CODE"
        Me.btn_KOTEI2_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KOTEI2_CODE.TabIndex = 8
        Me.btn_KOTEI2_CODE.TabStop = False
        Me.btn_KOTEI2_CODE.Tag = "704"
        Me.btn_KOTEI2_CODE.UseVisualStyleBackColor = True
        '
        'txt_KOTEI2_COM
        '
        Me.txt_KOTEI2_COM.AutoColor = True
        Me.txt_KOTEI2_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI2_COM.DropDown.AllowDrop = False
        Me.txt_KOTEI2_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI2_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI2_COM.HighlightText = True
        Me.txt_KOTEI2_COM.IsKey = False
        Me.txt_KOTEI2_COM.IsKeyEnabled = True
        Me.txt_KOTEI2_COM.IsZeroSupplement = False
        Me.txt_KOTEI2_COM.Location = New System.Drawing.Point(817, 66)
        Me.txt_KOTEI2_COM.Name = "txt_KOTEI2_COM"
        Me.txt_KOTEI2_COM.Size = New System.Drawing.Size(90, 22)
        Me.txt_KOTEI2_COM.TabIndex = 12
        '
        'txt_KOTEI2_NAME
        '
        Me.txt_KOTEI2_NAME.AutoColor = True
        Me.txt_KOTEI2_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI2_NAME.DropDown.AllowDrop = False
        Me.txt_KOTEI2_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI2_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI2_NAME.HighlightText = True
        Me.txt_KOTEI2_NAME.IsKey = False
        Me.txt_KOTEI2_NAME.IsKeyEnabled = True
        Me.txt_KOTEI2_NAME.IsZeroSupplement = False
        Me.txt_KOTEI2_NAME.Location = New System.Drawing.Point(173, 66)
        Me.txt_KOTEI2_NAME.Name = "txt_KOTEI2_NAME"
        Me.txt_KOTEI2_NAME.Size = New System.Drawing.Size(193, 22)
        Me.txt_KOTEI2_NAME.TabIndex = 9
        '
        'txt_KOTEI2_CODE
        '
        Me.txt_KOTEI2_CODE.AutoColor = True
        Me.txt_KOTEI2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI2_CODE.DropDown.AllowDrop = False
        Me.txt_KOTEI2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI2_CODE.HighlightText = True
        Me.txt_KOTEI2_CODE.IsKey = False
        Me.txt_KOTEI2_CODE.IsKeyEnabled = True
        Me.txt_KOTEI2_CODE.IsZeroSupplement = False
        Me.txt_KOTEI2_CODE.Location = New System.Drawing.Point(92, 66)
        Me.txt_KOTEI2_CODE.Name = "txt_KOTEI2_CODE"
        Me.txt_KOTEI2_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_KOTEI2_CODE.TabIndex = 8
        Me.txt_KOTEI2_CODE.Tag = "704"
        Me.txt_KOTEI2_CODE.Text = "9999"
        '
        'dte_PRUP_BI
        '
        Me.dte_PRUP_BI.AutoColor = True
        Me.dte_PRUP_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_PRUP_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_PRUP_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_PRUP_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_PRUP_BI.IsKey = False
        Me.dte_PRUP_BI.IsKeyEnabled = True
        Me.dte_PRUP_BI.Location = New System.Drawing.Point(365, 22)
        Me.dte_PRUP_BI.Name = "dte_PRUP_BI"
        Me.dte_PRUP_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_PRUP_BI.Spin.AllowSpin = False
        Me.dte_PRUP_BI.TabIndex = 0
        Me.dte_PRUP_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'txt_PRUP_COM
        '
        Me.txt_PRUP_COM.AutoColor = True
        Me.txt_PRUP_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_PRUP_COM.DropDown.AllowDrop = False
        Me.txt_PRUP_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_PRUP_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_PRUP_COM.HighlightText = True
        Me.txt_PRUP_COM.IsKey = False
        Me.txt_PRUP_COM.IsKeyEnabled = True
        Me.txt_PRUP_COM.IsZeroSupplement = False
        Me.txt_PRUP_COM.Location = New System.Drawing.Point(817, 22)
        Me.txt_PRUP_COM.Name = "txt_PRUP_COM"
        Me.txt_PRUP_COM.Size = New System.Drawing.Size(90, 22)
        Me.txt_PRUP_COM.TabIndex = 2
        '
        'dte_KOTEI1_BI
        '
        Me.dte_KOTEI1_BI.AutoColor = True
        Me.dte_KOTEI1_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI1_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI1_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI1_BI.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI1_BI.IsKey = False
        Me.dte_KOTEI1_BI.IsKeyEnabled = True
        Me.dte_KOTEI1_BI.Location = New System.Drawing.Point(365, 44)
        Me.dte_KOTEI1_BI.Name = "dte_KOTEI1_BI"
        Me.dte_KOTEI1_BI.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI1_BI.Spin.AllowSpin = False
        Me.dte_KOTEI1_BI.TabIndex = 5
        Me.dte_KOTEI1_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'btn_KOTEI1_CODE
        '
        Me.btn_KOTEI1_CODE.AutoColor = True
        Me.btn_KOTEI1_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KOTEI1_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KOTEI1_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KOTEI1_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KOTEI1_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KOTEI1_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KOTEI1_CODE.ImageKey = "さがす.png"
        Me.btn_KOTEI1_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KOTEI1_CODE.ImageOffKey = "さがす.png"
        Me.btn_KOTEI1_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KOTEI1_CODE.IsKey = False
        Me.btn_KOTEI1_CODE.IsKeyEnabled = True
        Me.btn_KOTEI1_CODE.Location = New System.Drawing.Point(141, 44)
        Me.btn_KOTEI1_CODE.Name = "btn_KOTEI1_CODE"
        Me.btn_KOTEI1_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KOTEI1_CODE.TabIndex = 3
        Me.btn_KOTEI1_CODE.TabStop = False
        Me.btn_KOTEI1_CODE.Tag = "704"
        Me.btn_KOTEI1_CODE.UseVisualStyleBackColor = True
        '
        'txt_KOTEI1_COM
        '
        Me.txt_KOTEI1_COM.AutoColor = True
        Me.txt_KOTEI1_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI1_COM.DropDown.AllowDrop = False
        Me.txt_KOTEI1_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI1_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI1_COM.HighlightText = True
        Me.txt_KOTEI1_COM.IsKey = False
        Me.txt_KOTEI1_COM.IsKeyEnabled = True
        Me.txt_KOTEI1_COM.IsZeroSupplement = False
        Me.txt_KOTEI1_COM.Location = New System.Drawing.Point(817, 44)
        Me.txt_KOTEI1_COM.Name = "txt_KOTEI1_COM"
        Me.txt_KOTEI1_COM.Size = New System.Drawing.Size(90, 22)
        Me.txt_KOTEI1_COM.TabIndex = 7
        '
        'txt_KOTEI1_NAME
        '
        Me.txt_KOTEI1_NAME.AutoColor = True
        Me.txt_KOTEI1_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI1_NAME.DropDown.AllowDrop = False
        Me.txt_KOTEI1_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI1_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI1_NAME.HighlightText = True
        Me.txt_KOTEI1_NAME.IsKey = False
        Me.txt_KOTEI1_NAME.IsKeyEnabled = True
        Me.txt_KOTEI1_NAME.IsZeroSupplement = False
        Me.txt_KOTEI1_NAME.Location = New System.Drawing.Point(173, 44)
        Me.txt_KOTEI1_NAME.Name = "txt_KOTEI1_NAME"
        Me.txt_KOTEI1_NAME.Size = New System.Drawing.Size(193, 22)
        Me.txt_KOTEI1_NAME.TabIndex = 4
        '
        'txt_KOTEI1_CODE
        '
        Me.txt_KOTEI1_CODE.AutoColor = True
        Me.txt_KOTEI1_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KOTEI1_CODE.DropDown.AllowDrop = False
        Me.txt_KOTEI1_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KOTEI1_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KOTEI1_CODE.HighlightText = True
        Me.txt_KOTEI1_CODE.IsKey = False
        Me.txt_KOTEI1_CODE.IsKeyEnabled = True
        Me.txt_KOTEI1_CODE.IsZeroSupplement = False
        Me.txt_KOTEI1_CODE.Location = New System.Drawing.Point(92, 44)
        Me.txt_KOTEI1_CODE.Name = "txt_KOTEI1_CODE"
        Me.txt_KOTEI1_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_KOTEI1_CODE.TabIndex = 3
        Me.txt_KOTEI1_CODE.Tag = "704"
        Me.txt_KOTEI1_CODE.Text = "9999"
        '
        'ExLabel70
        '
        Me.ExLabel70.AutoColor = True
        Me.ExLabel70.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel70.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel70.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel70.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel70.IsKey = False
        Me.ExLabel70.IsKeyEnabled = False
        Me.ExLabel70.Location = New System.Drawing.Point(4, 198)
        Me.ExLabel70.Name = "ExLabel70"
        Me.ExLabel70.Size = New System.Drawing.Size(88, 22)
        Me.ExLabel70.TabIndex = 661
        Me.ExLabel70.Text = "納品場所"
        Me.ExLabel70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel80
        '
        Me.ExLabel80.AutoColor = True
        Me.ExLabel80.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel80.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel80.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel80.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel80.IsKey = False
        Me.ExLabel80.IsKeyEnabled = False
        Me.ExLabel80.Location = New System.Drawing.Point(92, 176)
        Me.ExLabel80.Name = "ExLabel80"
        Me.ExLabel80.Size = New System.Drawing.Size(274, 22)
        Me.ExLabel80.TabIndex = 661
        Me.ExLabel80.Text = "納品日"
        Me.ExLabel80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel68
        '
        Me.ExLabel68.AutoColor = True
        Me.ExLabel68.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel68.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel68.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel68.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel68.IsKey = False
        Me.ExLabel68.IsKeyEnabled = False
        Me.ExLabel68.Location = New System.Drawing.Point(92, 22)
        Me.ExLabel68.Name = "ExLabel68"
        Me.ExLabel68.Size = New System.Drawing.Size(274, 22)
        Me.ExLabel68.TabIndex = 661
        Me.ExLabel68.Text = "印刷ＵＰ"
        Me.ExLabel68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel77
        '
        Me.ExLabel77.AutoColor = True
        Me.ExLabel77.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel77.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel77.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel77.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel77.IsKey = False
        Me.ExLabel77.IsKeyEnabled = False
        Me.ExLabel77.Location = New System.Drawing.Point(4, 22)
        Me.ExLabel77.Name = "ExLabel77"
        Me.ExLabel77.Size = New System.Drawing.Size(88, 176)
        Me.ExLabel77.TabIndex = 661
        Me.ExLabel77.Text = "工　程"
        Me.ExLabel77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel78
        '
        Me.ExLabel78.AutoColor = True
        Me.ExLabel78.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel78.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel78.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel78.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel78.IsKey = False
        Me.ExLabel78.IsKeyEnabled = False
        Me.ExLabel78.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel78.Name = "ExLabel78"
        Me.ExLabel78.Size = New System.Drawing.Size(182, 21)
        Me.ExLabel78.TabIndex = 204
        Me.ExLabel78.Text = "印刷ＵＰ・工程"
        Me.ExLabel78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte_KOTEI2_BI_END
        '
        Me.dte_KOTEI2_BI_END.AutoColor = True
        Me.dte_KOTEI2_BI_END.DefaultColor = System.Drawing.Color.Empty
        Me.dte_KOTEI2_BI_END.FocusColor = System.Drawing.Color.Empty
        Me.dte_KOTEI2_BI_END.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_KOTEI2_BI_END.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_KOTEI2_BI_END.IsKey = False
        Me.dte_KOTEI2_BI_END.IsKeyEnabled = True
        Me.dte_KOTEI2_BI_END.Location = New System.Drawing.Point(604, 66)
        Me.dte_KOTEI2_BI_END.Name = "dte_KOTEI2_BI_END"
        Me.dte_KOTEI2_BI_END.Size = New System.Drawing.Size(213, 22)
        Me.dte_KOTEI2_BI_END.Spin.AllowSpin = False
        Me.dte_KOTEI2_BI_END.TabIndex = 11
        Me.dte_KOTEI2_BI_END.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'gbxKessoku
        '
        Me.gbxKessoku.Controls.Add(Me.lbl_M_SHNAME6)
        Me.gbxKessoku.Controls.Add(Me.num_CS_INFO3)
        Me.gbxKessoku.Controls.Add(Me.pnl_PALET)
        Me.gbxKessoku.Controls.Add(Me.Label17)
        Me.gbxKessoku.Controls.Add(Me.Label19)
        Me.gbxKessoku.Controls.Add(Me.Label18)
        Me.gbxKessoku.Controls.Add(Me.Label16)
        Me.gbxKessoku.Controls.Add(Me.num_CS_INFO5)
        Me.gbxKessoku.Controls.Add(Me.Label15)
        Me.gbxKessoku.Controls.Add(Me.num_CS_INFO2)
        Me.gbxKessoku.Controls.Add(Me.num_CS_INFO1)
        Me.gbxKessoku.Controls.Add(Me.pnl_SHIAGARI_MIHON)
        Me.gbxKessoku.Controls.Add(Me.btn_M_SHCODE6)
        Me.gbxKessoku.Controls.Add(Me.txt_M_SHCODE6)
        Me.gbxKessoku.Controls.Add(Me.ExLabel66)
        Me.gbxKessoku.Controls.Add(Me.ExLabel65)
        Me.gbxKessoku.Controls.Add(Me.btn_M_SHCODE5)
        Me.gbxKessoku.Controls.Add(Me.lbl_M_SHNAME5)
        Me.gbxKessoku.Controls.Add(Me.txt_M_SHCODE5)
        Me.gbxKessoku.Controls.Add(Me.ExLabel63)
        Me.gbxKessoku.Controls.Add(Me.btn_M_SHCODE4)
        Me.gbxKessoku.Controls.Add(Me.lbl_M_SHNAME4)
        Me.gbxKessoku.Controls.Add(Me.txt_M_SHCODE4)
        Me.gbxKessoku.Controls.Add(Me.ExLabel61)
        Me.gbxKessoku.Controls.Add(Me.btn_M_SHCODE3)
        Me.gbxKessoku.Controls.Add(Me.lbl_M_SHNAME3)
        Me.gbxKessoku.Controls.Add(Me.txt_M_SHCODE3)
        Me.gbxKessoku.Controls.Add(Me.ExLabel59)
        Me.gbxKessoku.Controls.Add(Me.btn_M_SHCODE2)
        Me.gbxKessoku.Controls.Add(Me.lbl_M_SHNAME2)
        Me.gbxKessoku.Controls.Add(Me.txt_M_SHCODE2)
        Me.gbxKessoku.Controls.Add(Me.ExLabel57)
        Me.gbxKessoku.Controls.Add(Me.cmb_TANI)
        Me.gbxKessoku.Controls.Add(Me.btn_M_SHCODE1)
        Me.gbxKessoku.Controls.Add(Me.ExLabel16)
        Me.gbxKessoku.Controls.Add(Me.Label14)
        Me.gbxKessoku.Controls.Add(Me.num_KESSOKU_SU2)
        Me.gbxKessoku.Controls.Add(Me.num_KESSOKU_SU1)
        Me.gbxKessoku.Controls.Add(Me.lbl_M_SHNAME1)
        Me.gbxKessoku.Controls.Add(Me.txt_CS_INFO4)
        Me.gbxKessoku.Controls.Add(Me.txt_M_SHCODE1)
        Me.gbxKessoku.Controls.Add(Me.ExLabel67)
        Me.gbxKessoku.Controls.Add(Me.ExLabel50)
        Me.gbxKessoku.Controls.Add(Me.ExLabel52)
        Me.gbxKessoku.Controls.Add(Me.ExLabel55)
        Me.gbxKessoku.Controls.Add(Me.ExLabel56)
        Me.gbxKessoku.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxKessoku.Location = New System.Drawing.Point(4, 4)
        Me.gbxKessoku.Name = "gbxKessoku"
        Me.gbxKessoku.Size = New System.Drawing.Size(554, 245)
        Me.gbxKessoku.TabIndex = 3
        Me.gbxKessoku.TabStop = False
        '
        'lbl_M_SHNAME6
        '
        Me.lbl_M_SHNAME6.AutoColor = False
        Me.lbl_M_SHNAME6.BackColor = System.Drawing.Color.Gray
        Me.lbl_M_SHNAME6.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME6.FocusColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_M_SHNAME6.ForeColor = System.Drawing.Color.White
        Me.lbl_M_SHNAME6.IsKey = False
        Me.lbl_M_SHNAME6.IsKeyEnabled = False
        Me.lbl_M_SHNAME6.Location = New System.Drawing.Point(177, 154)
        Me.lbl_M_SHNAME6.Name = "lbl_M_SHNAME6"
        Me.lbl_M_SHNAME6.Size = New System.Drawing.Size(366, 22)
        Me.lbl_M_SHNAME6.TabIndex = 20
        Me.lbl_M_SHNAME6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num_CS_INFO3
        '
        Me.num_CS_INFO3.AutoColor = True
        Me.num_CS_INFO3.DefaultColor = System.Drawing.Color.Empty
        Me.num_CS_INFO3.DropDown.AllowDrop = False
        Me.num_CS_INFO3.Fields.IntegerPart.MinDigits = 1
        Me.num_CS_INFO3.FocusColor = System.Drawing.Color.Empty
        Me.num_CS_INFO3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_CS_INFO3.HighlightText = True
        Me.num_CS_INFO3.IsKey = False
        Me.num_CS_INFO3.IsKeyEnabled = True
        Me.num_CS_INFO3.Location = New System.Drawing.Point(264, 198)
        Me.num_CS_INFO3.Name = "num_CS_INFO3"
        Me.num_CS_INFO3.PopUpCalculator.AllowPopUp = False
        Me.num_CS_INFO3.Size = New System.Drawing.Size(67, 22)
        Me.num_CS_INFO3.Spin.AllowSpin = False
        Me.num_CS_INFO3.TabIndex = 24
        Me.num_CS_INFO3.Value = New Decimal(New Integer() {12456, 0, 0, 0})
        '
        'pnl_PALET
        '
        Me.pnl_PALET.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_PALET.Controls.Add(Me.ExRadioButton22)
        Me.pnl_PALET.Controls.Add(Me.ExRadioButton24)
        Me.pnl_PALET.Controls.Add(Me.ExRadioButton23)
        Me.pnl_PALET.Location = New System.Drawing.Point(460, 176)
        Me.pnl_PALET.Name = "pnl_PALET"
        Me.pnl_PALET.Size = New System.Drawing.Size(84, 66)
        Me.pnl_PALET.TabIndex = 27
        '
        'ExRadioButton22
        '
        Me.ExRadioButton22.AutoColor = True
        Me.ExRadioButton22.AutoSize = True
        Me.ExRadioButton22.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton22.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton22.IsKey = False
        Me.ExRadioButton22.IsKeyEnabled = True
        Me.ExRadioButton22.Location = New System.Drawing.Point(10, 1)
        Me.ExRadioButton22.Name = "ExRadioButton22"
        Me.ExRadioButton22.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton22.TabIndex = 0
        Me.ExRadioButton22.TabStop = True
        Me.ExRadioButton22.Text = "不明"
        Me.ExRadioButton22.UseVisualStyleBackColor = False
        Me.ExRadioButton22.Value = "0"
        '
        'ExRadioButton24
        '
        Me.ExRadioButton24.AutoColor = True
        Me.ExRadioButton24.AutoSize = True
        Me.ExRadioButton24.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton24.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton24.IsKey = False
        Me.ExRadioButton24.IsKeyEnabled = True
        Me.ExRadioButton24.Location = New System.Drawing.Point(10, 43)
        Me.ExRadioButton24.Name = "ExRadioButton24"
        Me.ExRadioButton24.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton24.TabIndex = 2
        Me.ExRadioButton24.TabStop = True
        Me.ExRadioButton24.Text = "不可"
        Me.ExRadioButton24.UseVisualStyleBackColor = False
        Me.ExRadioButton24.Value = "2"
        '
        'ExRadioButton23
        '
        Me.ExRadioButton23.AutoColor = True
        Me.ExRadioButton23.AutoSize = True
        Me.ExRadioButton23.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton23.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton23.IsKey = False
        Me.ExRadioButton23.IsKeyEnabled = True
        Me.ExRadioButton23.Location = New System.Drawing.Point(10, 22)
        Me.ExRadioButton23.Name = "ExRadioButton23"
        Me.ExRadioButton23.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton23.TabIndex = 1
        Me.ExRadioButton23.TabStop = True
        Me.ExRadioButton23.Text = "可"
        Me.ExRadioButton23.UseVisualStyleBackColor = False
        Me.ExRadioButton23.Value = "1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(238, 223)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 16)
        Me.Label17.TabIndex = 696
        Me.Label17.Text = "⇒"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(334, 223)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(87, 15)
        Me.Label19.TabIndex = 696
        Me.Label19.Text = "枚／１ＣＳ"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(325, 201)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 15)
        Me.Label18.TabIndex = 696
        Me.Label18.Text = "（Ｈ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(238, 202)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 15)
        Me.Label16.TabIndex = 696
        Me.Label16.Text = "×"
        '
        'num_CS_INFO5
        '
        Me.num_CS_INFO5.AutoColor = True
        Me.num_CS_INFO5.DefaultColor = System.Drawing.Color.Empty
        Me.num_CS_INFO5.DropDown.AllowDrop = False
        Me.num_CS_INFO5.Fields.IntegerPart.MinDigits = 1
        Me.num_CS_INFO5.FocusColor = System.Drawing.Color.Empty
        Me.num_CS_INFO5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_CS_INFO5.HighlightText = True
        Me.num_CS_INFO5.IsKey = False
        Me.num_CS_INFO5.IsKeyEnabled = True
        Me.num_CS_INFO5.Location = New System.Drawing.Point(264, 220)
        Me.num_CS_INFO5.Name = "num_CS_INFO5"
        Me.num_CS_INFO5.PopUpCalculator.AllowPopUp = False
        Me.num_CS_INFO5.Size = New System.Drawing.Size(67, 22)
        Me.num_CS_INFO5.Spin.AllowSpin = False
        Me.num_CS_INFO5.TabIndex = 26
        Me.num_CS_INFO5.Value = New Decimal(New Integer() {123456, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(149, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 15)
        Me.Label15.TabIndex = 694
        Me.Label15.Text = "×"
        '
        'num_CS_INFO2
        '
        Me.num_CS_INFO2.AutoColor = True
        Me.num_CS_INFO2.DefaultColor = System.Drawing.Color.Empty
        Me.num_CS_INFO2.DropDown.AllowDrop = False
        Me.num_CS_INFO2.Fields.IntegerPart.MinDigits = 1
        Me.num_CS_INFO2.FocusColor = System.Drawing.Color.Empty
        Me.num_CS_INFO2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_CS_INFO2.HighlightText = True
        Me.num_CS_INFO2.IsKey = False
        Me.num_CS_INFO2.IsKeyEnabled = True
        Me.num_CS_INFO2.Location = New System.Drawing.Point(175, 198)
        Me.num_CS_INFO2.Name = "num_CS_INFO2"
        Me.num_CS_INFO2.PopUpCalculator.AllowPopUp = False
        Me.num_CS_INFO2.Size = New System.Drawing.Size(60, 22)
        Me.num_CS_INFO2.Spin.AllowSpin = False
        Me.num_CS_INFO2.TabIndex = 23
        Me.num_CS_INFO2.Value = New Decimal(New Integer() {12456, 0, 0, 0})
        '
        'num_CS_INFO1
        '
        Me.num_CS_INFO1.AutoColor = True
        Me.num_CS_INFO1.DefaultColor = System.Drawing.Color.Empty
        Me.num_CS_INFO1.DropDown.AllowDrop = False
        Me.num_CS_INFO1.Fields.IntegerPart.MinDigits = 1
        Me.num_CS_INFO1.FocusColor = System.Drawing.Color.Empty
        Me.num_CS_INFO1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_CS_INFO1.HighlightText = True
        Me.num_CS_INFO1.IsKey = False
        Me.num_CS_INFO1.IsKeyEnabled = True
        Me.num_CS_INFO1.Location = New System.Drawing.Point(86, 198)
        Me.num_CS_INFO1.Name = "num_CS_INFO1"
        Me.num_CS_INFO1.PopUpCalculator.AllowPopUp = False
        Me.num_CS_INFO1.Size = New System.Drawing.Size(60, 22)
        Me.num_CS_INFO1.Spin.AllowSpin = False
        Me.num_CS_INFO1.TabIndex = 22
        Me.num_CS_INFO1.Value = New Decimal(New Integer() {12456, 0, 0, 0})
        '
        'pnl_SHIAGARI_MIHON
        '
        Me.pnl_SHIAGARI_MIHON.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_SHIAGARI_MIHON.Controls.Add(Me.ExRadioButton5)
        Me.pnl_SHIAGARI_MIHON.Controls.Add(Me.ExRadioButton20)
        Me.pnl_SHIAGARI_MIHON.Controls.Add(Me.ExRadioButton21)
        Me.pnl_SHIAGARI_MIHON.Location = New System.Drawing.Point(86, 176)
        Me.pnl_SHIAGARI_MIHON.Name = "pnl_SHIAGARI_MIHON"
        Me.pnl_SHIAGARI_MIHON.Size = New System.Drawing.Size(343, 22)
        Me.pnl_SHIAGARI_MIHON.TabIndex = 21
        '
        'ExRadioButton5
        '
        Me.ExRadioButton5.AutoColor = True
        Me.ExRadioButton5.AutoSize = True
        Me.ExRadioButton5.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton5.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton5.IsKey = False
        Me.ExRadioButton5.IsKeyEnabled = True
        Me.ExRadioButton5.Location = New System.Drawing.Point(241, 0)
        Me.ExRadioButton5.Name = "ExRadioButton5"
        Me.ExRadioButton5.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton5.TabIndex = 2
        Me.ExRadioButton5.TabStop = True
        Me.ExRadioButton5.Text = "無し"
        Me.ExRadioButton5.UseVisualStyleBackColor = False
        Me.ExRadioButton5.Value = "0"
        Me.ExRadioButton5.Visible = False
        '
        'ExRadioButton20
        '
        Me.ExRadioButton20.AutoColor = True
        Me.ExRadioButton20.AutoSize = True
        Me.ExRadioButton20.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton20.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton20.IsKey = False
        Me.ExRadioButton20.IsKeyEnabled = True
        Me.ExRadioButton20.Location = New System.Drawing.Point(10, 0)
        Me.ExRadioButton20.Name = "ExRadioButton20"
        Me.ExRadioButton20.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton20.TabIndex = 0
        Me.ExRadioButton20.TabStop = True
        Me.ExRadioButton20.Text = "必要"
        Me.ExRadioButton20.UseVisualStyleBackColor = False
        Me.ExRadioButton20.Value = "1"
        '
        'ExRadioButton21
        '
        Me.ExRadioButton21.AutoColor = True
        Me.ExRadioButton21.AutoSize = True
        Me.ExRadioButton21.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton21.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton21.IsKey = False
        Me.ExRadioButton21.IsKeyEnabled = True
        Me.ExRadioButton21.Location = New System.Drawing.Point(108, 0)
        Me.ExRadioButton21.Name = "ExRadioButton21"
        Me.ExRadioButton21.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton21.TabIndex = 1
        Me.ExRadioButton21.TabStop = True
        Me.ExRadioButton21.Text = "不要"
        Me.ExRadioButton21.UseVisualStyleBackColor = False
        Me.ExRadioButton21.Value = "2"
        '
        'btn_M_SHCODE6
        '
        Me.btn_M_SHCODE6.AutoColor = True
        Me.btn_M_SHCODE6.DefaultColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE6.FlatAppearance.BorderSize = 0
        Me.btn_M_SHCODE6.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_M_SHCODE6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_M_SHCODE6.FocusColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_M_SHCODE6.ImageKey = "さがす.png"
        Me.btn_M_SHCODE6.ImageList = Me.btnImgListSearch
        Me.btn_M_SHCODE6.ImageOffKey = "さがす.png"
        Me.btn_M_SHCODE6.ImageOnKey = "さがすON.png"
        Me.btn_M_SHCODE6.IsKey = False
        Me.btn_M_SHCODE6.IsKeyEnabled = True
        Me.btn_M_SHCODE6.Location = New System.Drawing.Point(146, 154)
        Me.btn_M_SHCODE6.Name = "btn_M_SHCODE6"
        Me.btn_M_SHCODE6.Size = New System.Drawing.Size(32, 22)
        Me.btn_M_SHCODE6.TabIndex = 19
        Me.btn_M_SHCODE6.TabStop = False
        Me.btn_M_SHCODE6.UseVisualStyleBackColor = True
        '
        'txt_M_SHCODE6
        '
        Me.txt_M_SHCODE6.AutoColor = True
        Me.txt_M_SHCODE6.DefaultColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE6.DropDown.AllowDrop = False
        Me.txt_M_SHCODE6.FocusColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_M_SHCODE6.HighlightText = True
        Me.txt_M_SHCODE6.IsKey = False
        Me.txt_M_SHCODE6.IsKeyEnabled = True
        Me.txt_M_SHCODE6.IsZeroSupplement = False
        Me.txt_M_SHCODE6.Location = New System.Drawing.Point(86, 154)
        Me.txt_M_SHCODE6.Name = "txt_M_SHCODE6"
        Me.txt_M_SHCODE6.Size = New System.Drawing.Size(60, 22)
        Me.txt_M_SHCODE6.TabIndex = 18
        Me.txt_M_SHCODE6.Text = "101120"
        '
        'ExLabel66
        '
        Me.ExLabel66.AutoColor = True
        Me.ExLabel66.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel66.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel66.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel66.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel66.IsKey = False
        Me.ExLabel66.IsKeyEnabled = False
        Me.ExLabel66.Location = New System.Drawing.Point(4, 176)
        Me.ExLabel66.Name = "ExLabel66"
        Me.ExLabel66.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel66.TabIndex = 688
    End Sub

End Class
