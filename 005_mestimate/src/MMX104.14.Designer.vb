Partial Class MMX104
    Inherits CommonForm.MasterForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Me.ExLabel117.Size = New System.Drawing.Size(87, 22)
        Me.ExLabel117.TabIndex = 787
        Me.ExLabel117.Text = "原価"
        Me.ExLabel117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel118
        '
        Me.ExLabel118.AutoColor = True
        Me.ExLabel118.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel118.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel118.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel118.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel118.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel118.IsKey = False
        Me.ExLabel118.IsKeyEnabled = False
        Me.ExLabel118.Location = New System.Drawing.Point(5, 219)
        Me.ExLabel118.Name = "ExLabel118"
        Me.ExLabel118.Size = New System.Drawing.Size(337, 22)
        Me.ExLabel118.TabIndex = 789
        Me.ExLabel118.Text = "加 工 値 段"
        Me.ExLabel118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_KAMINE5_MITSU
        '
        Me.num_KAMINE5_MITSU.AutoColor = True
        Me.num_KAMINE5_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE5_MITSU.DropDown.AllowDrop = False
        Me.num_KAMINE5_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE5_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE5_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE5_MITSU.HighlightText = True
        Me.num_KAMINE5_MITSU.IsKey = False
        Me.num_KAMINE5_MITSU.IsKeyEnabled = True
        Me.num_KAMINE5_MITSU.Location = New System.Drawing.Point(548, 194)
        Me.num_KAMINE5_MITSU.Name = "num_KAMINE5_MITSU"
        Me.num_KAMINE5_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE5_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE5_MITSU.Spin.AllowSpin = False
        Me.num_KAMINE5_MITSU.TabIndex = 43
        Me.num_KAMINE5_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAMINE5_GENKA
        '
        Me.num_KAMINE5_GENKA.AutoColor = True
        Me.num_KAMINE5_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE5_GENKA.DropDown.AllowDrop = False
        Me.num_KAMINE5_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE5_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE5_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE5_GENKA.HighlightText = True
        Me.num_KAMINE5_GENKA.IsKey = False
        Me.num_KAMINE5_GENKA.IsKeyEnabled = True
        Me.num_KAMINE5_GENKA.Location = New System.Drawing.Point(460, 194)
        Me.num_KAMINE5_GENKA.Name = "num_KAMINE5_GENKA"
        Me.num_KAMINE5_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE5_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE5_GENKA.Spin.AllowSpin = False
        Me.num_KAMINE5_GENKA.TabIndex = 42
        Me.num_KAMINE5_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAMINE5_SURYO
        '
        Me.btn_KAMINE5_SURYO.AutoColor = True
        Me.btn_KAMINE5_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE5_SURYO.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE5_SURYO.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE5_SURYO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE5_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE5_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE5_SURYO.ImageKey = "さがす.png"
        Me.btn_KAMINE5_SURYO.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE5_SURYO.ImageOffKey = "さがす.png"
        Me.btn_KAMINE5_SURYO.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE5_SURYO.IsKey = False
        Me.btn_KAMINE5_SURYO.IsKeyEnabled = True
        Me.btn_KAMINE5_SURYO.Location = New System.Drawing.Point(428, 194)
        Me.btn_KAMINE5_SURYO.Name = "btn_KAMINE5_SURYO"
        Me.btn_KAMINE5_SURYO.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAMINE5_SURYO.TabIndex = 41
        Me.btn_KAMINE5_SURYO.TabStop = False
        Me.btn_KAMINE5_SURYO.Tag = "708"
        Me.btn_KAMINE5_SURYO.UseVisualStyleBackColor = True
        '
        'btn_KAMINE5_CODE
        '
        Me.btn_KAMINE5_CODE.AutoColor = True
        Me.btn_KAMINE5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE5_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE5_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE5_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE5_CODE.ImageKey = "さがす.png"
        Me.btn_KAMINE5_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE5_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAMINE5_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE5_CODE.IsKey = False
        Me.btn_KAMINE5_CODE.IsKeyEnabled = True
        Me.btn_KAMINE5_CODE.Location = New System.Drawing.Point(109, 193)
        Me.btn_KAMINE5_CODE.Name = "btn_KAMINE5_CODE"
        Me.btn_KAMINE5_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAMINE5_CODE.TabIndex = 37
        Me.btn_KAMINE5_CODE.TabStop = False
        Me.btn_KAMINE5_CODE.Tag = "706"
        Me.btn_KAMINE5_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAMINE5_CODE
        '
        Me.txt_KAMINE5_CODE.AutoColor = True
        Me.txt_KAMINE5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE5_CODE.DropDown.AllowDrop = False
        Me.txt_KAMINE5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE5_CODE.HighlightText = True
        Me.txt_KAMINE5_CODE.IsKey = False
        Me.txt_KAMINE5_CODE.IsKeyEnabled = True
        Me.txt_KAMINE5_CODE.IsZeroSupplement = False
        Me.txt_KAMINE5_CODE.Location = New System.Drawing.Point(65, 193)
        Me.txt_KAMINE5_CODE.Name = "txt_KAMINE5_CODE"
        Me.txt_KAMINE5_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAMINE5_CODE.TabIndex = 36
        Me.txt_KAMINE5_CODE.Tag = "706"
        Me.txt_KAMINE5_CODE.Text = "9999"
        '
        'txt_KAMINE5_SURYO
        '
        Me.txt_KAMINE5_SURYO.AutoColor = True
        Me.txt_KAMINE5_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE5_SURYO.DropDown.AllowDrop = False
        Me.txt_KAMINE5_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE5_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE5_SURYO.HighlightText = True
        Me.txt_KAMINE5_SURYO.IsKey = False
        Me.txt_KAMINE5_SURYO.IsKeyEnabled = True
        Me.txt_KAMINE5_SURYO.IsZeroSupplement = False
        Me.txt_KAMINE5_SURYO.Location = New System.Drawing.Point(373, 194)
        Me.txt_KAMINE5_SURYO.Name = "txt_KAMINE5_SURYO"
        Me.txt_KAMINE5_SURYO.Size = New System.Drawing.Size(55, 22)
        Me.txt_KAMINE5_SURYO.TabIndex = 40
        Me.txt_KAMINE5_SURYO.Text = "1234"
        '
        'txt_KAMINE5_NAME
        '
        Me.txt_KAMINE5_NAME.AutoColor = True
        Me.txt_KAMINE5_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE5_NAME.DropDown.AllowDrop = False
        Me.txt_KAMINE5_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE5_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE5_NAME.HighlightText = True
        Me.txt_KAMINE5_NAME.IsKey = False
        Me.txt_KAMINE5_NAME.IsKeyEnabled = True
        Me.txt_KAMINE5_NAME.IsZeroSupplement = False
        Me.txt_KAMINE5_NAME.Location = New System.Drawing.Point(141, 193)
        Me.txt_KAMINE5_NAME.Name = "txt_KAMINE5_NAME"
        Me.txt_KAMINE5_NAME.Size = New System.Drawing.Size(114, 22)
        Me.txt_KAMINE5_NAME.TabIndex = 38
        '
        'num_KAMINE4_MITSU
        '
        Me.num_KAMINE4_MITSU.AutoColor = True
        Me.num_KAMINE4_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE4_MITSU.DropDown.AllowDrop = False
        Me.num_KAMINE4_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE4_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE4_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE4_MITSU.HighlightText = True
        Me.num_KAMINE4_MITSU.IsKey = False
        Me.num_KAMINE4_MITSU.IsKeyEnabled = True
        Me.num_KAMINE4_MITSU.Location = New System.Drawing.Point(548, 172)
        Me.num_KAMINE4_MITSU.Name = "num_KAMINE4_MITSU"
        Me.num_KAMINE4_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE4_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE4_MITSU.Spin.AllowSpin = False
        Me.num_KAMINE4_MITSU.TabIndex = 35
        Me.num_KAMINE4_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAMINE4_GENKA
        '
        Me.num_KAMINE4_GENKA.AutoColor = True
        Me.num_KAMINE4_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE4_GENKA.DropDown.AllowDrop = False
        Me.num_KAMINE4_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE4_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE4_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE4_GENKA.HighlightText = True
        Me.num_KAMINE4_GENKA.IsKey = False
        Me.num_KAMINE4_GENKA.IsKeyEnabled = True
        Me.num_KAMINE4_GENKA.Location = New System.Drawing.Point(460, 172)
        Me.num_KAMINE4_GENKA.Name = "num_KAMINE4_GENKA"
        Me.num_KAMINE4_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE4_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE4_GENKA.Spin.AllowSpin = False
        Me.num_KAMINE4_GENKA.TabIndex = 34
        Me.num_KAMINE4_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAMINE4_SURYO
        '
        Me.btn_KAMINE4_SURYO.AutoColor = True
        Me.btn_KAMINE4_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE4_SURYO.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE4_SURYO.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE4_SURYO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE4_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE4_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE4_SURYO.ImageKey = "さがす.png"
        Me.btn_KAMINE4_SURYO.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE4_SURYO.ImageOffKey = "さがす.png"
        Me.btn_KAMINE4_SURYO.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE4_SURYO.IsKey = False
        Me.btn_KAMINE4_SURYO.IsKeyEnabled = True
        Me.btn_KAMINE4_SURYO.Location = New System.Drawing.Point(428, 172)
        Me.btn_KAMINE4_SURYO.Name = "btn_KAMINE4_SURYO"
        Me.btn_KAMINE4_SURYO.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAMINE4_SURYO.TabIndex = 33
        Me.btn_KAMINE4_SURYO.TabStop = False
        Me.btn_KAMINE4_SURYO.Tag = "708"
        Me.btn_KAMINE4_SURYO.UseVisualStyleBackColor = True
        '
        'btn_KAMINE4_CODE
        '
        Me.btn_KAMINE4_CODE.AutoColor = True
        Me.btn_KAMINE4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE4_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE4_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE4_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE4_CODE.ImageKey = "さがす.png"
        Me.btn_KAMINE4_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE4_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAMINE4_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE4_CODE.IsKey = False
        Me.btn_KAMINE4_CODE.IsKeyEnabled = True
        Me.btn_KAMINE4_CODE.Location = New System.Drawing.Point(109, 170)
        Me.btn_KAMINE4_CODE.Name = "btn_KAMINE4_CODE"
        Me.btn_KAMINE4_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAMINE4_CODE.TabIndex = 29
        Me.btn_KAMINE4_CODE.TabStop = False
        Me.btn_KAMINE4_CODE.Tag = "706"
        Me.btn_KAMINE4_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAMINE4_CODE
        '
        Me.txt_KAMINE4_CODE.AutoColor = True
        Me.txt_KAMINE4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE4_CODE.DropDown.AllowDrop = False
        Me.txt_KAMINE4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE4_CODE.HighlightText = True
        Me.txt_KAMINE4_CODE.IsKey = False
        Me.txt_KAMINE4_CODE.IsKeyEnabled = True
        Me.txt_KAMINE4_CODE.IsZeroSupplement = False
        Me.txt_KAMINE4_CODE.Location = New System.Drawing.Point(65, 171)
        Me.txt_KAMINE4_CODE.Name = "txt_KAMINE4_CODE"
        Me.txt_KAMINE4_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAMINE4_CODE.TabIndex = 28
        Me.txt_KAMINE4_CODE.Tag = "706"
        Me.txt_KAMINE4_CODE.Text = "9999"
        '
        'txt_KAMINE4_SURYO
        '
        Me.txt_KAMINE4_SURYO.AutoColor = True
        Me.txt_KAMINE4_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE4_SURYO.DropDown.AllowDrop = False
        Me.txt_KAMINE4_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE4_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE4_SURYO.HighlightText = True
        Me.txt_KAMINE4_SURYO.IsKey = False
        Me.txt_KAMINE4_SURYO.IsKeyEnabled = True
        Me.txt_KAMINE4_SURYO.IsZeroSupplement = False
        Me.txt_KAMINE4_SURYO.Location = New System.Drawing.Point(373, 172)
        Me.txt_KAMINE4_SURYO.Name = "txt_KAMINE4_SURYO"
        Me.txt_KAMINE4_SURYO.Size = New System.Drawing.Size(55, 22)
        Me.txt_KAMINE4_SURYO.TabIndex = 32
        Me.txt_KAMINE4_SURYO.Text = "1234"
        '
        'txt_KAMINE4_NAME
        '
        Me.txt_KAMINE4_NAME.AutoColor = True
        Me.txt_KAMINE4_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE4_NAME.DropDown.AllowDrop = False
        Me.txt_KAMINE4_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE4_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE4_NAME.HighlightText = True
        Me.txt_KAMINE4_NAME.IsKey = False
        Me.txt_KAMINE4_NAME.IsKeyEnabled = True
        Me.txt_KAMINE4_NAME.IsZeroSupplement = False
        Me.txt_KAMINE4_NAME.Location = New System.Drawing.Point(141, 171)
        Me.txt_KAMINE4_NAME.Name = "txt_KAMINE4_NAME"
        Me.txt_KAMINE4_NAME.Size = New System.Drawing.Size(114, 22)
        Me.txt_KAMINE4_NAME.TabIndex = 30
        '
        'num_KAMINE3_MITSU
        '
        Me.num_KAMINE3_MITSU.AutoColor = True
        Me.num_KAMINE3_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE3_MITSU.DropDown.AllowDrop = False
        Me.num_KAMINE3_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE3_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE3_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE3_MITSU.HighlightText = True
        Me.num_KAMINE3_MITSU.IsKey = False
        Me.num_KAMINE3_MITSU.IsKeyEnabled = True
        Me.num_KAMINE3_MITSU.Location = New System.Drawing.Point(548, 150)
        Me.num_KAMINE3_MITSU.Name = "num_KAMINE3_MITSU"
        Me.num_KAMINE3_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE3_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE3_MITSU.Spin.AllowSpin = False
        Me.num_KAMINE3_MITSU.TabIndex = 27
        Me.num_KAMINE3_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAMINE3_GENKA
        '
        Me.num_KAMINE3_GENKA.AutoColor = True
        Me.num_KAMINE3_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE3_GENKA.DropDown.AllowDrop = False
        Me.num_KAMINE3_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE3_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE3_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE3_GENKA.HighlightText = True
        Me.num_KAMINE3_GENKA.IsKey = False
        Me.num_KAMINE3_GENKA.IsKeyEnabled = True
        Me.num_KAMINE3_GENKA.Location = New System.Drawing.Point(460, 150)
        Me.num_KAMINE3_GENKA.Name = "num_KAMINE3_GENKA"
        Me.num_KAMINE3_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE3_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE3_GENKA.Spin.AllowSpin = False
        Me.num_KAMINE3_GENKA.TabIndex = 26
        Me.num_KAMINE3_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAMINE3_SURYO
        '
        Me.btn_KAMINE3_SURYO.AutoColor = True
        Me.btn_KAMINE3_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE3_SURYO.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE3_SURYO.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE3_SURYO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE3_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE3_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE3_SURYO.ImageKey = "さがす.png"
        Me.btn_KAMINE3_SURYO.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE3_SURYO.ImageOffKey = "さがす.png"
        Me.btn_KAMINE3_SURYO.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE3_SURYO.IsKey = False
        Me.btn_KAMINE3_SURYO.IsKeyEnabled = True
        Me.btn_KAMINE3_SURYO.Location = New System.Drawing.Point(428, 151)
        Me.btn_KAMINE3_SURYO.Name = "btn_KAMINE3_SURYO"
        Me.btn_KAMINE3_SURYO.Size = New System.Drawing.Size(32, 20)
        Me.btn_KAMINE3_SURYO.TabIndex = 25
        Me.btn_KAMINE3_SURYO.TabStop = False
        Me.btn_KAMINE3_SURYO.Tag = "708"
        Me.btn_KAMINE3_SURYO.UseVisualStyleBackColor = True
        '
        'btn_KAMINE3_CODE
        '
        Me.btn_KAMINE3_CODE.AutoColor = True
        Me.btn_KAMINE3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE3_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE3_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE3_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE3_CODE.ImageKey = "さがす.png"
        Me.btn_KAMINE3_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE3_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAMINE3_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE3_CODE.IsKey = False
        Me.btn_KAMINE3_CODE.IsKeyEnabled = True
        Me.btn_KAMINE3_CODE.Location = New System.Drawing.Point(109, 149)
        Me.btn_KAMINE3_CODE.Name = "btn_KAMINE3_CODE"
        Me.btn_KAMINE3_CODE.Size = New System.Drawing.Size(32, 20)
        Me.btn_KAMINE3_CODE.TabIndex = 21
        Me.btn_KAMINE3_CODE.TabStop = False
        Me.btn_KAMINE3_CODE.Tag = "706"
        Me.btn_KAMINE3_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAMINE3_CODE
        '
        Me.txt_KAMINE3_CODE.AutoColor = True
        Me.txt_KAMINE3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE3_CODE.DropDown.AllowDrop = False
        Me.txt_KAMINE3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE3_CODE.HighlightText = True
        Me.txt_KAMINE3_CODE.IsKey = False
        Me.txt_KAMINE3_CODE.IsKeyEnabled = True
        Me.txt_KAMINE3_CODE.IsZeroSupplement = False
        Me.txt_KAMINE3_CODE.Location = New System.Drawing.Point(65, 149)
        Me.txt_KAMINE3_CODE.Name = "txt_KAMINE3_CODE"
        Me.txt_KAMINE3_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAMINE3_CODE.TabIndex = 20
        Me.txt_KAMINE3_CODE.Tag = "706"
        Me.txt_KAMINE3_CODE.Text = "9999"
        '
        'txt_KAMINE3_SURYO
        '
        Me.txt_KAMINE3_SURYO.AutoColor = True
        Me.txt_KAMINE3_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE3_SURYO.DropDown.AllowDrop = False
        Me.txt_KAMINE3_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE3_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE3_SURYO.HighlightText = True
        Me.txt_KAMINE3_SURYO.IsKey = False
        Me.txt_KAMINE3_SURYO.IsKeyEnabled = True
        Me.txt_KAMINE3_SURYO.IsZeroSupplement = False
        Me.txt_KAMINE3_SURYO.Location = New System.Drawing.Point(373, 150)
        Me.txt_KAMINE3_SURYO.Name = "txt_KAMINE3_SURYO"
        Me.txt_KAMINE3_SURYO.Size = New System.Drawing.Size(55, 22)
        Me.txt_KAMINE3_SURYO.TabIndex = 24
        Me.txt_KAMINE3_SURYO.Text = "1234"
        '
        'txt_KAMINE3_NAME
        '
        Me.txt_KAMINE3_NAME.AutoColor = True
        Me.txt_KAMINE3_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE3_NAME.DropDown.AllowDrop = False
        Me.txt_KAMINE3_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE3_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE3_NAME.HighlightText = True
        Me.txt_KAMINE3_NAME.IsKey = False
        Me.txt_KAMINE3_NAME.IsKeyEnabled = True
        Me.txt_KAMINE3_NAME.IsZeroSupplement = False
        Me.txt_KAMINE3_NAME.Location = New System.Drawing.Point(141, 149)
        Me.txt_KAMINE3_NAME.Name = "txt_KAMINE3_NAME"
        Me.txt_KAMINE3_NAME.Size = New System.Drawing.Size(114, 22)
        Me.txt_KAMINE3_NAME.TabIndex = 22
        '
        'num_KAMINE2_MITSU
        '
        Me.num_KAMINE2_MITSU.AutoColor = True
        Me.num_KAMINE2_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE2_MITSU.DropDown.AllowDrop = False
        Me.num_KAMINE2_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE2_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE2_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE2_MITSU.HighlightText = True
        Me.num_KAMINE2_MITSU.IsKey = False
        Me.num_KAMINE2_MITSU.IsKeyEnabled = True
        Me.num_KAMINE2_MITSU.Location = New System.Drawing.Point(548, 128)
        Me.num_KAMINE2_MITSU.Name = "num_KAMINE2_MITSU"
        Me.num_KAMINE2_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE2_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE2_MITSU.Spin.AllowSpin = False
        Me.num_KAMINE2_MITSU.TabIndex = 19
        Me.num_KAMINE2_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAMINE2_GENKA
        '
        Me.num_KAMINE2_GENKA.AutoColor = True
        Me.num_KAMINE2_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE2_GENKA.DropDown.AllowDrop = False
        Me.num_KAMINE2_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE2_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE2_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE2_GENKA.HighlightText = True
        Me.num_KAMINE2_GENKA.IsKey = False
        Me.num_KAMINE2_GENKA.IsKeyEnabled = True
        Me.num_KAMINE2_GENKA.Location = New System.Drawing.Point(460, 128)
        Me.num_KAMINE2_GENKA.Name = "num_KAMINE2_GENKA"
        Me.num_KAMINE2_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE2_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE2_GENKA.Spin.AllowSpin = False
        Me.num_KAMINE2_GENKA.TabIndex = 18
        Me.num_KAMINE2_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAMINE2_SURYO
        '
        Me.btn_KAMINE2_SURYO.AutoColor = True
        Me.btn_KAMINE2_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE2_SURYO.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE2_SURYO.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE2_SURYO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE2_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE2_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE2_SURYO.ImageKey = "さがす.png"
        Me.btn_KAMINE2_SURYO.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE2_SURYO.ImageOffKey = "さがす.png"
        Me.btn_KAMINE2_SURYO.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE2_SURYO.IsKey = False
        Me.btn_KAMINE2_SURYO.IsKeyEnabled = True
        Me.btn_KAMINE2_SURYO.Location = New System.Drawing.Point(428, 129)
        Me.btn_KAMINE2_SURYO.Name = "btn_KAMINE2_SURYO"
        Me.btn_KAMINE2_SURYO.Size = New System.Drawing.Size(32, 20)
        Me.btn_KAMINE2_SURYO.TabIndex = 17
        Me.btn_KAMINE2_SURYO.TabStop = False
        Me.btn_KAMINE2_SURYO.Tag = "708"
        Me.btn_KAMINE2_SURYO.UseVisualStyleBackColor = True
        '
        'btn_KAMINE2_CODE
        '
        Me.btn_KAMINE2_CODE.AutoColor = True
        Me.btn_KAMINE2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE2_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE2_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE2_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE2_CODE.ImageKey = "さがす.png"
        Me.btn_KAMINE2_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE2_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAMINE2_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE2_CODE.IsKey = False
        Me.btn_KAMINE2_CODE.IsKeyEnabled = True
        Me.btn_KAMINE2_CODE.Location = New System.Drawing.Point(109, 127)
        Me.btn_KAMINE2_CODE.Name = "btn_KAMINE2_CODE"
        Me.btn_KAMINE2_CODE.Size = New System.Drawing.Size(32, 20)
        Me.btn_KAMINE2_CODE.TabIndex = 13
        Me.btn_KAMINE2_CODE.TabStop = False
        Me.btn_KAMINE2_CODE.Tag = "706"
        Me.btn_KAMINE2_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAMINE2_CODE
        '
        Me.txt_KAMINE2_CODE.AutoColor = True
        Me.txt_KAMINE2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE2_CODE.DropDown.AllowDrop = False
        Me.txt_KAMINE2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE2_CODE.HighlightText = True
        Me.txt_KAMINE2_CODE.IsKey = False
        Me.txt_KAMINE2_CODE.IsKeyEnabled = True
        Me.txt_KAMINE2_CODE.IsZeroSupplement = False
        Me.txt_KAMINE2_CODE.Location = New System.Drawing.Point(65, 127)
        Me.txt_KAMINE2_CODE.Name = "txt_KAMINE2_CODE"
        Me.txt_KAMINE2_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAMINE2_CODE.TabIndex = 12
        Me.txt_KAMINE2_CODE.Tag = "706"
        Me.txt_KAMINE2_CODE.Text = "9999"
        '
        'txt_KAMINE2_SURYO
        '
        Me.txt_KAMINE2_SURYO.AutoColor = True
        Me.txt_KAMINE2_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE2_SURYO.DropDown.AllowDrop = False
        Me.txt_KAMINE2_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE2_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE2_SURYO.HighlightText = True
        Me.txt_KAMINE2_SURYO.IsKey = False
        Me.txt_KAMINE2_SURYO.IsKeyEnabled = True
        Me.txt_KAMINE2_SURYO.IsZeroSupplement = False
        Me.txt_KAMINE2_SURYO.Location = New System.Drawing.Point(373, 128)
        Me.txt_KAMINE2_SURYO.Name = "txt_KAMINE2_SURYO"
        Me.txt_KAMINE2_SURYO.Size = New System.Drawing.Size(55, 22)
        Me.txt_KAMINE2_SURYO.TabIndex = 16
        Me.txt_KAMINE2_SURYO.Text = "1234"
        '
        'txt_KAMINE2_NAME
        '
        Me.txt_KAMINE2_NAME.AutoColor = True
        Me.txt_KAMINE2_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE2_NAME.DropDown.AllowDrop = False
        Me.txt_KAMINE2_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE2_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE2_NAME.HighlightText = True
        Me.txt_KAMINE2_NAME.IsKey = False
        Me.txt_KAMINE2_NAME.IsKeyEnabled = True
        Me.txt_KAMINE2_NAME.IsZeroSupplement = False
        Me.txt_KAMINE2_NAME.Location = New System.Drawing.Point(141, 127)
        Me.txt_KAMINE2_NAME.Name = "txt_KAMINE2_NAME"
        Me.txt_KAMINE2_NAME.Size = New System.Drawing.Size(114, 22)
        Me.txt_KAMINE2_NAME.TabIndex = 14
        '
        'lbl_RirekiLot
        '
        Me.lbl_RirekiLot.AutoColor = True
        Me.lbl_RirekiLot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_RirekiLot.DefaultColor = System.Drawing.Color.Empty
        Me.lbl_RirekiLot.FocusColor = System.Drawing.Color.Empty
        Me.lbl_RirekiLot.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_RirekiLot.ForeColor = System.Drawing.Color.Red
        Me.lbl_RirekiLot.IsKey = False
        Me.lbl_RirekiLot.IsKeyEnabled = False
        Me.lbl_RirekiLot.Location = New System.Drawing.Point(304, 37)
        Me.lbl_RirekiLot.Name = "lbl_RirekiLot"
        Me.lbl_RirekiLot.Size = New System.Drawing.Size(437, 22)
        Me.lbl_RirekiLot.TabIndex = 758
        Me.lbl_RirekiLot.Text = "XXXXXXXXXXXXXXXXXXXXXXXXXXXXX"
        Me.lbl_RirekiLot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num_KAKO8_MITSU
        '
        Me.num_KAKO8_MITSU.AutoColor = True
        Me.num_KAKO8_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO8_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO8_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO8_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO8_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO8_MITSU.HighlightText = True
        Me.num_KAKO8_MITSU.IsKey = False
        Me.num_KAKO8_MITSU.IsKeyEnabled = True
        Me.num_KAKO8_MITSU.Location = New System.Drawing.Point(430, 395)
        Me.num_KAKO8_MITSU.Name = "num_KAKO8_MITSU"
        Me.num_KAKO8_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO8_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO8_MITSU.Spin.AllowSpin = False
        Me.num_KAKO8_MITSU.TabIndex = 83
        Me.num_KAKO8_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO8_GENKA
        '
        Me.num_KAKO8_GENKA.AutoColor = True
        Me.num_KAKO8_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO8_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO8_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO8_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO8_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO8_GENKA.HighlightText = True
        Me.num_KAKO8_GENKA.IsKey = False
        Me.num_KAKO8_GENKA.IsKeyEnabled = True
        Me.num_KAKO8_GENKA.Location = New System.Drawing.Point(342, 395)
        Me.num_KAKO8_GENKA.Name = "num_KAKO8_GENKA"
        Me.num_KAKO8_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO8_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO8_GENKA.Spin.AllowSpin = False
        Me.num_KAKO8_GENKA.TabIndex = 82
        Me.num_KAKO8_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO8_CODE
        '
        Me.btn_KAKO8_CODE.AutoColor = True
        Me.btn_KAKO8_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO8_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO8_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO8_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO8_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO8_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO8_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO8_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO8_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO8_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO8_CODE.IsKey = False
        Me.btn_KAKO8_CODE.IsKeyEnabled = True
        Me.btn_KAKO8_CODE.Location = New System.Drawing.Point(109, 395)
        Me.btn_KAKO8_CODE.Name = "btn_KAKO8_CODE"
        Me.btn_KAKO8_CODE.Size = New System.Drawing.Size(32, 22)
        Me.btn_KAKO8_CODE.TabIndex = 80
        Me.btn_KAKO8_CODE.TabStop = False
        Me.btn_KAKO8_CODE.Tag = "707"
        Me.btn_KAKO8_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel58
        '
        Me.ExLabel58.AutoColor = True
        Me.ExLabel58.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel58.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel58.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel58.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel58.IsKey = False
        Me.ExLabel58.IsKeyEnabled = False
        Me.ExLabel58.Location = New System.Drawing.Point(6, 395)
        Me.ExLabel58.Name = "ExLabel58"
        Me.ExLabel58.Size = New System.Drawing.Size(58, 22)
        Me.ExLabel58.TabIndex = 752
        Me.ExLabel58.Text = "⑧"
        Me.ExLabel58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO8_CODE
        '
        Me.txt_KAKO8_CODE.AutoColor = True
        Me.txt_KAKO8_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO8_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO8_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO8_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO8_CODE.HighlightText = True
        Me.txt_KAKO8_CODE.IsKey = False
        Me.txt_KAKO8_CODE.IsKeyEnabled = True
        Me.txt_KAKO8_CODE.IsZeroSupplement = False
        Me.txt_KAKO8_CODE.Location = New System.Drawing.Point(65, 395)
        Me.txt_KAKO8_CODE.Name = "txt_KAKO8_CODE"
        Me.txt_KAKO8_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO8_CODE.TabIndex = 79
        Me.txt_KAKO8_CODE.Tag = "707"
        Me.txt_KAKO8_CODE.Text = "9999"
        '
        'txt_KAKO8_NAME
        '
        Me.txt_KAKO8_NAME.AutoColor = True
        Me.txt_KAKO8_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO8_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO8_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO8_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO8_NAME.HighlightText = True
        Me.txt_KAKO8_NAME.IsKey = False
        Me.txt_KAKO8_NAME.IsKeyEnabled = True
        Me.txt_KAKO8_NAME.IsZeroSupplement = False
        Me.txt_KAKO8_NAME.Location = New System.Drawing.Point(141, 395)
        Me.txt_KAKO8_NAME.Name = "txt_KAKO8_NAME"
    End Sub

End Class
