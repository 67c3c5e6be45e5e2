Partial Class MMX104
    Inherits CommonForm.MasterForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()

        '
        'ExLabel66
        '
        Me.ExLabel66.Text = "仕上見本"
        Me.ExLabel66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel65
        '
        Me.ExLabel65.AutoColor = True
        Me.ExLabel65.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel65.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel65.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel65.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel65.IsKey = False
        Me.ExLabel65.IsKeyEnabled = False
        Me.ExLabel65.Location = New System.Drawing.Point(4, 154)
        Me.ExLabel65.Name = "ExLabel65"
        Me.ExLabel65.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel65.TabIndex = 688
        Me.ExLabel65.Text = "商品⑥"
        Me.ExLabel65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_M_SHCODE5
        '
        Me.btn_M_SHCODE5.AutoColor = True
        Me.btn_M_SHCODE5.DefaultColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE5.FlatAppearance.BorderSize = 0
        Me.btn_M_SHCODE5.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_M_SHCODE5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_M_SHCODE5.FocusColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_M_SHCODE5.ImageKey = "さがす.png"
        Me.btn_M_SHCODE5.ImageList = Me.btnImgListSearch
        Me.btn_M_SHCODE5.ImageOffKey = "さがす.png"
        Me.btn_M_SHCODE5.ImageOnKey = "さがすON.png"
        Me.btn_M_SHCODE5.IsKey = False
        Me.btn_M_SHCODE5.IsKeyEnabled = True
        Me.btn_M_SHCODE5.Location = New System.Drawing.Point(146, 132)
        Me.btn_M_SHCODE5.Name = "btn_M_SHCODE5"
        Me.btn_M_SHCODE5.Size = New System.Drawing.Size(32, 21)
        Me.btn_M_SHCODE5.TabIndex = 16
        Me.btn_M_SHCODE5.TabStop = False
        Me.btn_M_SHCODE5.UseVisualStyleBackColor = True
        '
        'lbl_M_SHNAME5
        '
        Me.lbl_M_SHNAME5.AutoColor = False
        Me.lbl_M_SHNAME5.BackColor = System.Drawing.Color.Gray
        Me.lbl_M_SHNAME5.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME5.FocusColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_M_SHNAME5.ForeColor = System.Drawing.Color.White
        Me.lbl_M_SHNAME5.IsKey = False
        Me.lbl_M_SHNAME5.IsKeyEnabled = False
        Me.lbl_M_SHNAME5.Location = New System.Drawing.Point(177, 132)
        Me.lbl_M_SHNAME5.Name = "lbl_M_SHNAME5"
        Me.lbl_M_SHNAME5.Size = New System.Drawing.Size(366, 22)
        Me.lbl_M_SHNAME5.TabIndex = 17
        Me.lbl_M_SHNAME5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_M_SHCODE5
        '
        Me.txt_M_SHCODE5.AutoColor = True
        Me.txt_M_SHCODE5.DefaultColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE5.DropDown.AllowDrop = False
        Me.txt_M_SHCODE5.FocusColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_M_SHCODE5.HighlightText = True
        Me.txt_M_SHCODE5.IsKey = False
        Me.txt_M_SHCODE5.IsKeyEnabled = True
        Me.txt_M_SHCODE5.IsZeroSupplement = False
        Me.txt_M_SHCODE5.Location = New System.Drawing.Point(86, 132)
        Me.txt_M_SHCODE5.Name = "txt_M_SHCODE5"
        Me.txt_M_SHCODE5.Size = New System.Drawing.Size(60, 22)
        Me.txt_M_SHCODE5.TabIndex = 15
        Me.txt_M_SHCODE5.Text = "101120"
        '
        'ExLabel63
        '
        Me.ExLabel63.AutoColor = True
        Me.ExLabel63.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel63.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel63.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel63.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel63.IsKey = False
        Me.ExLabel63.IsKeyEnabled = False
        Me.ExLabel63.Location = New System.Drawing.Point(4, 132)
        Me.ExLabel63.Name = "ExLabel63"
        Me.ExLabel63.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel63.TabIndex = 684
        Me.ExLabel63.Text = "商品⑤"
        Me.ExLabel63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_M_SHCODE4
        '
        Me.btn_M_SHCODE4.AutoColor = True
        Me.btn_M_SHCODE4.DefaultColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE4.FlatAppearance.BorderSize = 0
        Me.btn_M_SHCODE4.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_M_SHCODE4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_M_SHCODE4.FocusColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_M_SHCODE4.ImageKey = "さがす.png"
        Me.btn_M_SHCODE4.ImageList = Me.btnImgListSearch
        Me.btn_M_SHCODE4.ImageOffKey = "さがす.png"
        Me.btn_M_SHCODE4.ImageOnKey = "さがすON.png"
        Me.btn_M_SHCODE4.IsKey = False
        Me.btn_M_SHCODE4.IsKeyEnabled = True
        Me.btn_M_SHCODE4.Location = New System.Drawing.Point(146, 110)
        Me.btn_M_SHCODE4.Name = "btn_M_SHCODE4"
        Me.btn_M_SHCODE4.Size = New System.Drawing.Size(32, 21)
        Me.btn_M_SHCODE4.TabIndex = 13
        Me.btn_M_SHCODE4.TabStop = False
        Me.btn_M_SHCODE4.UseVisualStyleBackColor = True
        '
        'lbl_M_SHNAME4
        '
        Me.lbl_M_SHNAME4.AutoColor = False
        Me.lbl_M_SHNAME4.BackColor = System.Drawing.Color.Gray
        Me.lbl_M_SHNAME4.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME4.FocusColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_M_SHNAME4.ForeColor = System.Drawing.Color.White
        Me.lbl_M_SHNAME4.IsKey = False
        Me.lbl_M_SHNAME4.IsKeyEnabled = False
        Me.lbl_M_SHNAME4.Location = New System.Drawing.Point(177, 110)
        Me.lbl_M_SHNAME4.Name = "lbl_M_SHNAME4"
        Me.lbl_M_SHNAME4.Size = New System.Drawing.Size(366, 22)
        Me.lbl_M_SHNAME4.TabIndex = 14
        Me.lbl_M_SHNAME4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_M_SHCODE4
        '
        Me.txt_M_SHCODE4.AutoColor = True
        Me.txt_M_SHCODE4.DefaultColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE4.DropDown.AllowDrop = False
        Me.txt_M_SHCODE4.FocusColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_M_SHCODE4.HighlightText = True
        Me.txt_M_SHCODE4.IsKey = False
        Me.txt_M_SHCODE4.IsKeyEnabled = True
        Me.txt_M_SHCODE4.IsZeroSupplement = False
        Me.txt_M_SHCODE4.Location = New System.Drawing.Point(86, 110)
        Me.txt_M_SHCODE4.Name = "txt_M_SHCODE4"
        Me.txt_M_SHCODE4.Size = New System.Drawing.Size(60, 22)
        Me.txt_M_SHCODE4.TabIndex = 12
        Me.txt_M_SHCODE4.Text = "101120"
        '
        'ExLabel61
        '
        Me.ExLabel61.AutoColor = True
        Me.ExLabel61.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel61.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel61.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel61.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel61.IsKey = False
        Me.ExLabel61.IsKeyEnabled = False
        Me.ExLabel61.Location = New System.Drawing.Point(4, 110)
        Me.ExLabel61.Name = "ExLabel61"
        Me.ExLabel61.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel61.TabIndex = 680
        Me.ExLabel61.Text = "商品④"
        Me.ExLabel61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_M_SHCODE3
        '
        Me.btn_M_SHCODE3.AutoColor = True
        Me.btn_M_SHCODE3.DefaultColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE3.FlatAppearance.BorderSize = 0
        Me.btn_M_SHCODE3.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_M_SHCODE3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_M_SHCODE3.FocusColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_M_SHCODE3.ImageKey = "さがす.png"
        Me.btn_M_SHCODE3.ImageList = Me.btnImgListSearch
        Me.btn_M_SHCODE3.ImageOffKey = "さがす.png"
        Me.btn_M_SHCODE3.ImageOnKey = "さがすON.png"
        Me.btn_M_SHCODE3.IsKey = False
        Me.btn_M_SHCODE3.IsKeyEnabled = True
        Me.btn_M_SHCODE3.Location = New System.Drawing.Point(146, 88)
        Me.btn_M_SHCODE3.Name = "btn_M_SHCODE3"
        Me.btn_M_SHCODE3.Size = New System.Drawing.Size(32, 21)
        Me.btn_M_SHCODE3.TabIndex = 10
        Me.btn_M_SHCODE3.TabStop = False
        Me.btn_M_SHCODE3.UseVisualStyleBackColor = True
        '
        'lbl_M_SHNAME3
        '
        Me.lbl_M_SHNAME3.AutoColor = False
        Me.lbl_M_SHNAME3.BackColor = System.Drawing.Color.Gray
        Me.lbl_M_SHNAME3.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME3.FocusColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_M_SHNAME3.ForeColor = System.Drawing.Color.White
        Me.lbl_M_SHNAME3.IsKey = False
        Me.lbl_M_SHNAME3.IsKeyEnabled = False
        Me.lbl_M_SHNAME3.Location = New System.Drawing.Point(177, 88)
        Me.lbl_M_SHNAME3.Name = "lbl_M_SHNAME3"
        Me.lbl_M_SHNAME3.Size = New System.Drawing.Size(366, 22)
        Me.lbl_M_SHNAME3.TabIndex = 11
        Me.lbl_M_SHNAME3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_M_SHCODE3
        '
        Me.txt_M_SHCODE3.AutoColor = True
        Me.txt_M_SHCODE3.DefaultColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE3.DropDown.AllowDrop = False
        Me.txt_M_SHCODE3.FocusColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_M_SHCODE3.HighlightText = True
        Me.txt_M_SHCODE3.IsKey = False
        Me.txt_M_SHCODE3.IsKeyEnabled = True
        Me.txt_M_SHCODE3.IsZeroSupplement = False
        Me.txt_M_SHCODE3.Location = New System.Drawing.Point(86, 88)
        Me.txt_M_SHCODE3.Name = "txt_M_SHCODE3"
        Me.txt_M_SHCODE3.Size = New System.Drawing.Size(60, 22)
        Me.txt_M_SHCODE3.TabIndex = 9
        Me.txt_M_SHCODE3.Text = "101120"
        '
        'ExLabel59
        '
        Me.ExLabel59.AutoColor = True
        Me.ExLabel59.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel59.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel59.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel59.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel59.IsKey = False
        Me.ExLabel59.IsKeyEnabled = False
        Me.ExLabel59.Location = New System.Drawing.Point(4, 88)
        Me.ExLabel59.Name = "ExLabel59"
        Me.ExLabel59.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel59.TabIndex = 676
        Me.ExLabel59.Text = "商品③"
        Me.ExLabel59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_M_SHCODE2
        '
        Me.btn_M_SHCODE2.AutoColor = True
        Me.btn_M_SHCODE2.DefaultColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE2.FlatAppearance.BorderSize = 0
        Me.btn_M_SHCODE2.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_M_SHCODE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_M_SHCODE2.FocusColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_M_SHCODE2.ImageKey = "さがす.png"
        Me.btn_M_SHCODE2.ImageList = Me.btnImgListSearch
        Me.btn_M_SHCODE2.ImageOffKey = "さがす.png"
        Me.btn_M_SHCODE2.ImageOnKey = "さがすON.png"
        Me.btn_M_SHCODE2.IsKey = False
        Me.btn_M_SHCODE2.IsKeyEnabled = True
        Me.btn_M_SHCODE2.Location = New System.Drawing.Point(146, 66)
        Me.btn_M_SHCODE2.Name = "btn_M_SHCODE2"
        Me.btn_M_SHCODE2.Size = New System.Drawing.Size(32, 21)
        Me.btn_M_SHCODE2.TabIndex = 7
        Me.btn_M_SHCODE2.TabStop = False
        Me.btn_M_SHCODE2.UseVisualStyleBackColor = True
        '
        'lbl_M_SHNAME2
        '
        Me.lbl_M_SHNAME2.AutoColor = False
        Me.lbl_M_SHNAME2.BackColor = System.Drawing.Color.Gray
        Me.lbl_M_SHNAME2.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME2.FocusColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_M_SHNAME2.ForeColor = System.Drawing.Color.White
        Me.lbl_M_SHNAME2.IsKey = False
        Me.lbl_M_SHNAME2.IsKeyEnabled = False
        Me.lbl_M_SHNAME2.Location = New System.Drawing.Point(177, 66)
        Me.lbl_M_SHNAME2.Name = "lbl_M_SHNAME2"
        Me.lbl_M_SHNAME2.Size = New System.Drawing.Size(366, 22)
        Me.lbl_M_SHNAME2.TabIndex = 8
        Me.lbl_M_SHNAME2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_M_SHCODE2
        '
        Me.txt_M_SHCODE2.AutoColor = True
        Me.txt_M_SHCODE2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE2.DropDown.AllowDrop = False
        Me.txt_M_SHCODE2.FocusColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_M_SHCODE2.HighlightText = True
        Me.txt_M_SHCODE2.IsKey = False
        Me.txt_M_SHCODE2.IsKeyEnabled = True
        Me.txt_M_SHCODE2.IsZeroSupplement = False
        Me.txt_M_SHCODE2.Location = New System.Drawing.Point(86, 66)
        Me.txt_M_SHCODE2.Name = "txt_M_SHCODE2"
        Me.txt_M_SHCODE2.Size = New System.Drawing.Size(60, 22)
        Me.txt_M_SHCODE2.TabIndex = 6
        Me.txt_M_SHCODE2.Text = "101120"
        '
        'ExLabel57
        '
        Me.ExLabel57.AutoColor = True
        Me.ExLabel57.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel57.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel57.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel57.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel57.IsKey = False
        Me.ExLabel57.IsKeyEnabled = False
        Me.ExLabel57.Location = New System.Drawing.Point(4, 66)
        Me.ExLabel57.Name = "ExLabel57"
        Me.ExLabel57.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel57.TabIndex = 672
        Me.ExLabel57.Text = "商品②"
        Me.ExLabel57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_TANI
        '
        Me.cmb_TANI.AutoColor = True
        Me.cmb_TANI.DefaultColor = System.Drawing.Color.Empty
        Me.cmb_TANI.DisabledBackColor = System.Drawing.Color.Empty
        Me.cmb_TANI.DisabledForeColor = System.Drawing.Color.Empty
        Me.cmb_TANI.FocusColor = System.Drawing.Color.Empty
        Me.cmb_TANI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb_TANI.FormattingEnabled = True
        Me.cmb_TANI.IsKey = False
        Me.cmb_TANI.IsKeyEnabled = True
        Me.cmb_TANI.Location = New System.Drawing.Point(365, 22)
        Me.cmb_TANI.Name = "cmb_TANI"
        Me.cmb_TANI.Size = New System.Drawing.Size(136, 23)
        Me.cmb_TANI.TabIndex = 2
        '
        'btn_M_SHCODE1
        '
        Me.btn_M_SHCODE1.AutoColor = True
        Me.btn_M_SHCODE1.DefaultColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE1.FlatAppearance.BorderSize = 0
        Me.btn_M_SHCODE1.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_M_SHCODE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_M_SHCODE1.FocusColor = System.Drawing.Color.Empty
        Me.btn_M_SHCODE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_M_SHCODE1.ImageKey = "さがす.png"
        Me.btn_M_SHCODE1.ImageList = Me.btnImgListSearch
        Me.btn_M_SHCODE1.ImageOffKey = "さがす.png"
        Me.btn_M_SHCODE1.ImageOnKey = "さがすON.png"
        Me.btn_M_SHCODE1.IsKey = False
        Me.btn_M_SHCODE1.IsKeyEnabled = True
        Me.btn_M_SHCODE1.Location = New System.Drawing.Point(146, 44)
        Me.btn_M_SHCODE1.Name = "btn_M_SHCODE1"
        Me.btn_M_SHCODE1.Size = New System.Drawing.Size(32, 21)
        Me.btn_M_SHCODE1.TabIndex = 4
        Me.btn_M_SHCODE1.TabStop = False
        Me.btn_M_SHCODE1.UseVisualStyleBackColor = True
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
        Me.ExLabel16.Location = New System.Drawing.Point(273, 22)
        Me.ExLabel16.Name = "ExLabel16"
        Me.ExLabel16.Size = New System.Drawing.Size(92, 22)
        Me.ExLabel16.TabIndex = 667
        Me.ExLabel16.Text = "単　位"
        Me.ExLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(150, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 15)
        Me.Label14.TabIndex = 666
        Me.Label14.Text = "×"
        '
        'num_KESSOKU_SU2
        '
        Me.num_KESSOKU_SU2.AutoColor = True
        Me.num_KESSOKU_SU2.DefaultColor = System.Drawing.Color.Empty
        Me.num_KESSOKU_SU2.DropDown.AllowDrop = False
        Me.num_KESSOKU_SU2.Fields.IntegerPart.MinDigits = 1
        Me.num_KESSOKU_SU2.FocusColor = System.Drawing.Color.Empty
        Me.num_KESSOKU_SU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KESSOKU_SU2.HighlightText = True
        Me.num_KESSOKU_SU2.IsKey = False
        Me.num_KESSOKU_SU2.IsKeyEnabled = True
        Me.num_KESSOKU_SU2.Location = New System.Drawing.Point(178, 22)
        Me.num_KESSOKU_SU2.Name = "num_KESSOKU_SU2"
        Me.num_KESSOKU_SU2.PopUpCalculator.AllowPopUp = False
        Me.num_KESSOKU_SU2.Size = New System.Drawing.Size(60, 22)
        Me.num_KESSOKU_SU2.Spin.AllowSpin = False
        Me.num_KESSOKU_SU2.TabIndex = 1
        Me.num_KESSOKU_SU2.Value = New Decimal(New Integer() {12456, 0, 0, 0})
        '
        'num_KESSOKU_SU1
        '
        Me.num_KESSOKU_SU1.AutoColor = True
        Me.num_KESSOKU_SU1.DefaultColor = System.Drawing.Color.Empty
        Me.num_KESSOKU_SU1.DropDown.AllowDrop = False
        Me.num_KESSOKU_SU1.Fields.IntegerPart.MinDigits = 1
        Me.num_KESSOKU_SU1.FocusColor = System.Drawing.Color.Empty
        Me.num_KESSOKU_SU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KESSOKU_SU1.HighlightText = True
        Me.num_KESSOKU_SU1.IsKey = False
        Me.num_KESSOKU_SU1.IsKeyEnabled = True
        Me.num_KESSOKU_SU1.Location = New System.Drawing.Point(86, 22)
        Me.num_KESSOKU_SU1.Name = "num_KESSOKU_SU1"
        Me.num_KESSOKU_SU1.PopUpCalculator.AllowPopUp = False
        Me.num_KESSOKU_SU1.Size = New System.Drawing.Size(60, 22)
        Me.num_KESSOKU_SU1.Spin.AllowSpin = False
        Me.num_KESSOKU_SU1.TabIndex = 0
        Me.num_KESSOKU_SU1.Value = New Decimal(New Integer() {12456, 0, 0, 0})
        '
        'lbl_M_SHNAME1
        '
        Me.lbl_M_SHNAME1.AutoColor = False
        Me.lbl_M_SHNAME1.BackColor = System.Drawing.Color.Gray
        Me.lbl_M_SHNAME1.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME1.FocusColor = System.Drawing.Color.Empty
        Me.lbl_M_SHNAME1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_M_SHNAME1.ForeColor = System.Drawing.Color.White
        Me.lbl_M_SHNAME1.IsKey = False
        Me.lbl_M_SHNAME1.IsKeyEnabled = False
        Me.lbl_M_SHNAME1.Location = New System.Drawing.Point(177, 44)
        Me.lbl_M_SHNAME1.Name = "lbl_M_SHNAME1"
        Me.lbl_M_SHNAME1.Size = New System.Drawing.Size(366, 22)
        Me.lbl_M_SHNAME1.TabIndex = 5
        Me.lbl_M_SHNAME1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_CS_INFO4
        '
        Me.txt_CS_INFO4.AutoColor = True
        Me.txt_CS_INFO4.DefaultColor = System.Drawing.Color.Empty
        Me.txt_CS_INFO4.DropDown.AllowDrop = False
        Me.txt_CS_INFO4.FocusColor = System.Drawing.Color.Empty
        Me.txt_CS_INFO4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_CS_INFO4.HighlightText = True
        Me.txt_CS_INFO4.IsKey = False
        Me.txt_CS_INFO4.IsKeyEnabled = True
        Me.txt_CS_INFO4.IsZeroSupplement = False
        Me.txt_CS_INFO4.Location = New System.Drawing.Point(86, 220)
        Me.txt_CS_INFO4.Name = "txt_CS_INFO4"
        Me.txt_CS_INFO4.Size = New System.Drawing.Size(149, 22)
        Me.txt_CS_INFO4.TabIndex = 25
        '
        'txt_M_SHCODE1
        '
        Me.txt_M_SHCODE1.AutoColor = True
        Me.txt_M_SHCODE1.DefaultColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE1.DropDown.AllowDrop = False
        Me.txt_M_SHCODE1.FocusColor = System.Drawing.Color.Empty
        Me.txt_M_SHCODE1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_M_SHCODE1.HighlightText = True
        Me.txt_M_SHCODE1.IsKey = False
        Me.txt_M_SHCODE1.IsKeyEnabled = True
        Me.txt_M_SHCODE1.IsZeroSupplement = False
        Me.txt_M_SHCODE1.Location = New System.Drawing.Point(86, 44)
        Me.txt_M_SHCODE1.Name = "txt_M_SHCODE1"
        Me.txt_M_SHCODE1.Size = New System.Drawing.Size(60, 22)
        Me.txt_M_SHCODE1.TabIndex = 3
        Me.txt_M_SHCODE1.Text = "101120"
        '
        'ExLabel67
        '
        Me.ExLabel67.AutoColor = True
        Me.ExLabel67.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel67.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel67.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel67.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel67.IsKey = False
        Me.ExLabel67.IsKeyEnabled = False
        Me.ExLabel67.Location = New System.Drawing.Point(429, 176)
        Me.ExLabel67.Name = "ExLabel67"
        Me.ExLabel67.Size = New System.Drawing.Size(31, 67)
        Me.ExLabel67.TabIndex = 661
        Me.ExLabel67.Text = "パ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "レ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ッ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ト"
        Me.ExLabel67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel50
        '
        Me.ExLabel50.AutoColor = True
        Me.ExLabel50.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel50.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel50.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel50.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel50.IsKey = False
        Me.ExLabel50.IsKeyEnabled = False
        Me.ExLabel50.Location = New System.Drawing.Point(4, 198)
        Me.ExLabel50.Name = "ExLabel50"
        Me.ExLabel50.Size = New System.Drawing.Size(82, 45)
        Me.ExLabel50.TabIndex = 661
        Me.ExLabel50.Text = "カートン"
        Me.ExLabel50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel52
        '
        Me.ExLabel52.AutoColor = True
        Me.ExLabel52.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel52.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel52.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel52.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel52.IsKey = False
        Me.ExLabel52.IsKeyEnabled = False
        Me.ExLabel52.Location = New System.Drawing.Point(4, 44)
        Me.ExLabel52.Name = "ExLabel52"
        Me.ExLabel52.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel52.TabIndex = 661
        Me.ExLabel52.Text = "商品①"
        Me.ExLabel52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel55
        '
        Me.ExLabel55.AutoColor = True
        Me.ExLabel55.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel55.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel55.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel55.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel55.IsKey = False
        Me.ExLabel55.IsKeyEnabled = False
        Me.ExLabel55.Location = New System.Drawing.Point(4, 22)
        Me.ExLabel55.Name = "ExLabel55"
        Me.ExLabel55.Size = New System.Drawing.Size(82, 22)
        Me.ExLabel55.TabIndex = 661
        Me.ExLabel55.Text = "結束数"
        Me.ExLabel55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel56
        '
        Me.ExLabel56.AutoColor = True
        Me.ExLabel56.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel56.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel56.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel56.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel56.IsKey = False
        Me.ExLabel56.IsKeyEnabled = False
        Me.ExLabel56.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel56.Name = "ExLabel56"
        Me.ExLabel56.Size = New System.Drawing.Size(182, 21)
        Me.ExLabel56.TabIndex = 204
        Me.ExLabel56.Text = "結束数・商品等"
        Me.ExLabel56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.gbxBetsu)
        Me.TabPage3.Controls.Add(Me.gbxLot)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1000, 476)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "（中央２）"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'gbxBetsu
        '
        Me.gbxBetsu.Controls.Add(Me.ExLabel93)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU9_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel94)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU9_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU9_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU9_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU9_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel92)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU9_TEKIYO)
        Me.gbxBetsu.Controls.Add(Me.ExLabel51)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU8_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel91)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU8_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU8_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU8_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU8_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel89)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU7_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel90)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU7_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU7_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU7_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU8_TEKIYO)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU7_TEKIYO)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU7_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel85)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU6_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel87)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU6_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU6_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU6_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU6_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel82)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU5_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel83)
        Me.gbxBetsu.Controls.Add(Me.ExLabel84)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU5_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU5_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU5_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU5_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel53)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU4_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel54)
        Me.gbxBetsu.Controls.Add(Me.ExLabel81)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU4_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU4_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU4_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU4_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel10)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU3_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel12)
        Me.gbxBetsu.Controls.Add(Me.ExLabel13)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU3_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU3_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU3_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU3_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel4)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU2_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel6)
        Me.gbxBetsu.Controls.Add(Me.ExLabel9)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU2_CODE)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU2_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU2_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU2_NAME)
        Me.gbxBetsu.Controls.Add(Me.ExLabel15)
        Me.gbxBetsu.Controls.Add(Me.btn_BETSU1_CODE)
        Me.gbxBetsu.Controls.Add(Me.pnl_BETU_SEIKYU)
        Me.gbxBetsu.Controls.Add(Me.ExLabel2)
        Me.gbxBetsu.Controls.Add(Me.ExLabel7)
        Me.gbxBetsu.Controls.Add(Me.ExLabel14)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU1_CODE)
        Me.gbxBetsu.Controls.Add(Me.ExLabel41)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU1_BAIKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU1_GENKASTR)
        Me.gbxBetsu.Controls.Add(Me.txt_BETSU1_NAME)
        Me.gbxBetsu.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxBetsu.Location = New System.Drawing.Point(222, 4)
        Me.gbxBetsu.Name = "gbxBetsu"
        Me.gbxBetsu.Size = New System.Drawing.Size(772, 269)
        Me.gbxBetsu.TabIndex = 7
        Me.gbxBetsu.TabStop = False
        '
        'ExLabel93
        '
        Me.ExLabel93.AutoColor = True
        Me.ExLabel93.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel93.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel93.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel93.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel93.IsKey = False
        Me.ExLabel93.IsKeyEnabled = False
        Me.ExLabel93.Location = New System.Drawing.Point(572, 226)
        Me.ExLabel93.Name = "ExLabel93"
        Me.ExLabel93.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel93.TabIndex = 733
        Me.ExLabel93.Text = "売"
        Me.ExLabel93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU9_CODE
        '
        Me.btn_BETSU9_CODE.AutoColor = True
        Me.btn_BETSU9_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU9_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU9_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU9_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU9_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU9_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU9_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU9_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU9_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU9_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU9_CODE.IsKey = False
        Me.btn_BETSU9_CODE.IsKeyEnabled = True
        Me.btn_BETSU9_CODE.Location = New System.Drawing.Point(178, 226)
        Me.btn_BETSU9_CODE.Name = "btn_BETSU9_CODE"
        Me.btn_BETSU9_CODE.Size = New System.Drawing.Size(32, 22)
        Me.btn_BETSU9_CODE.TabIndex = 46
        Me.btn_BETSU9_CODE.TabStop = False
        Me.btn_BETSU9_CODE.Tag = "705"
        Me.btn_BETSU9_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel94
        '
        Me.ExLabel94.AutoColor = True
        Me.ExLabel94.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel94.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel94.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel94.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel94.IsKey = False
        Me.ExLabel94.IsKeyEnabled = False
        Me.ExLabel94.Location = New System.Drawing.Point(378, 226)
        Me.ExLabel94.Name = "ExLabel94"
        Me.ExLabel94.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel94.TabIndex = 732
        Me.ExLabel94.Text = "入"
        Me.ExLabel94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU9_CODE
        '
        Me.txt_BETSU9_CODE.AutoColor = True
        Me.txt_BETSU9_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU9_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU9_CODE.HighlightText = True
        Me.txt_BETSU9_CODE.IsKey = False
        Me.txt_BETSU9_CODE.IsKeyEnabled = True
        Me.txt_BETSU9_CODE.IsZeroSupplement = False
        Me.txt_BETSU9_CODE.Location = New System.Drawing.Point(129, 226)
        Me.txt_BETSU9_CODE.Name = "txt_BETSU9_CODE"
        Me.txt_BETSU9_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU9_CODE.TabIndex = 45
        Me.txt_BETSU9_CODE.Tag = "705"
        '
    End Sub

End Class
