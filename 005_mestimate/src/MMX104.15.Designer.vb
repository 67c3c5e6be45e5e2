Partial Class MMX104
    Inherits CommonForm.MasterForm

    'メモ: 以下のプロシージャはフォーム デザイナーで必要です。
    'フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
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
        Me.txt_KAKO8_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO8_NAME.TabIndex = 81
        '
        'num_KAKO7_MITSU
        '
        Me.num_KAKO7_MITSU.AutoColor = True
        Me.num_KAKO7_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO7_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO7_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO7_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO7_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO7_MITSU.HighlightText = True
        Me.num_KAKO7_MITSU.IsKey = False
        Me.num_KAKO7_MITSU.IsKeyEnabled = True
        Me.num_KAKO7_MITSU.Location = New System.Drawing.Point(430, 373)
        Me.num_KAKO7_MITSU.Name = "num_KAKO7_MITSU"
        Me.num_KAKO7_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO7_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO7_MITSU.Spin.AllowSpin = False
        Me.num_KAKO7_MITSU.TabIndex = 78
        Me.num_KAKO7_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO7_GENKA
        '
        Me.num_KAKO7_GENKA.AutoColor = True
        Me.num_KAKO7_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO7_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO7_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO7_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO7_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO7_GENKA.HighlightText = True
        Me.num_KAKO7_GENKA.IsKey = False
        Me.num_KAKO7_GENKA.IsKeyEnabled = True
        Me.num_KAKO7_GENKA.Location = New System.Drawing.Point(342, 373)
        Me.num_KAKO7_GENKA.Name = "num_KAKO7_GENKA"
        Me.num_KAKO7_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO7_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO7_GENKA.Spin.AllowSpin = False
        Me.num_KAKO7_GENKA.TabIndex = 77
        Me.num_KAKO7_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO6_MITSU
        '
        Me.num_KAKO6_MITSU.AutoColor = True
        Me.num_KAKO6_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO6_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO6_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO6_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO6_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO6_MITSU.HighlightText = True
        Me.num_KAKO6_MITSU.IsKey = False
        Me.num_KAKO6_MITSU.IsKeyEnabled = True
        Me.num_KAKO6_MITSU.Location = New System.Drawing.Point(430, 351)
        Me.num_KAKO6_MITSU.Name = "num_KAKO6_MITSU"
        Me.num_KAKO6_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO6_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO6_MITSU.Spin.AllowSpin = False
        Me.num_KAKO6_MITSU.TabIndex = 73
        Me.num_KAKO6_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO6_GENKA
        '
        Me.num_KAKO6_GENKA.AutoColor = True
        Me.num_KAKO6_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO6_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO6_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO6_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO6_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO6_GENKA.HighlightText = True
        Me.num_KAKO6_GENKA.IsKey = False
        Me.num_KAKO6_GENKA.IsKeyEnabled = True
        Me.num_KAKO6_GENKA.Location = New System.Drawing.Point(342, 351)
        Me.num_KAKO6_GENKA.Name = "num_KAKO6_GENKA"
        Me.num_KAKO6_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO6_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO6_GENKA.Spin.AllowSpin = False
        Me.num_KAKO6_GENKA.TabIndex = 72
        Me.num_KAKO6_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO7_CODE
        '
        Me.btn_KAKO7_CODE.AutoColor = True
        Me.btn_KAKO7_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO7_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO7_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO7_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO7_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO7_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO7_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO7_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO7_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO7_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO7_CODE.IsKey = False
        Me.btn_KAKO7_CODE.IsKeyEnabled = True
        Me.btn_KAKO7_CODE.Location = New System.Drawing.Point(109, 373)
        Me.btn_KAKO7_CODE.Name = "btn_KAKO7_CODE"
        Me.btn_KAKO7_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO7_CODE.TabIndex = 75
        Me.btn_KAKO7_CODE.TabStop = False
        Me.btn_KAKO7_CODE.Tag = "707"
        Me.btn_KAKO7_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel60
        '
        Me.ExLabel60.AutoColor = True
        Me.ExLabel60.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel60.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel60.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel60.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel60.IsKey = False
        Me.ExLabel60.IsKeyEnabled = False
        Me.ExLabel60.Location = New System.Drawing.Point(6, 373)
        Me.ExLabel60.Name = "ExLabel60"
        Me.ExLabel60.Size = New System.Drawing.Size(58, 22)
        Me.ExLabel60.TabIndex = 330
        Me.ExLabel60.Text = "⑦"
        Me.ExLabel60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO7_CODE
        '
        Me.txt_KAKO7_CODE.AutoColor = True
        Me.txt_KAKO7_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO7_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO7_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO7_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO7_CODE.HighlightText = True
        Me.txt_KAKO7_CODE.IsKey = False
        Me.txt_KAKO7_CODE.IsKeyEnabled = True
        Me.txt_KAKO7_CODE.IsZeroSupplement = False
        Me.txt_KAKO7_CODE.Location = New System.Drawing.Point(65, 373)
        Me.txt_KAKO7_CODE.Name = "txt_KAKO7_CODE"
        Me.txt_KAKO7_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO7_CODE.TabIndex = 74
        Me.txt_KAKO7_CODE.Tag = "707"
        Me.txt_KAKO7_CODE.Text = "9999"
        '
        'txt_KAKO7_NAME
        '
        Me.txt_KAKO7_NAME.AutoColor = True
        Me.txt_KAKO7_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO7_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO7_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO7_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO7_NAME.HighlightText = True
        Me.txt_KAKO7_NAME.IsKey = False
        Me.txt_KAKO7_NAME.IsKeyEnabled = True
        Me.txt_KAKO7_NAME.IsZeroSupplement = False
        Me.txt_KAKO7_NAME.Location = New System.Drawing.Point(141, 373)
        Me.txt_KAKO7_NAME.Name = "txt_KAKO7_NAME"
        Me.txt_KAKO7_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO7_NAME.TabIndex = 76
        '
        'btn_KAKO6_CODE
        '
        Me.btn_KAKO6_CODE.AutoColor = True
        Me.btn_KAKO6_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO6_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO6_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO6_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO6_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO6_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO6_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO6_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO6_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO6_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO6_CODE.IsKey = False
        Me.btn_KAKO6_CODE.IsKeyEnabled = True
        Me.btn_KAKO6_CODE.Location = New System.Drawing.Point(109, 351)
        Me.btn_KAKO6_CODE.Name = "btn_KAKO6_CODE"
        Me.btn_KAKO6_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO6_CODE.TabIndex = 70
        Me.btn_KAKO6_CODE.TabStop = False
        Me.btn_KAKO6_CODE.Tag = "707"
        Me.btn_KAKO6_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel71
        '
        Me.ExLabel71.AutoColor = True
        Me.ExLabel71.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel71.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel71.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel71.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel71.IsKey = False
        Me.ExLabel71.IsKeyEnabled = False
        Me.ExLabel71.Location = New System.Drawing.Point(6, 351)
        Me.ExLabel71.Name = "ExLabel71"
        Me.ExLabel71.Size = New System.Drawing.Size(58, 22)
        Me.ExLabel71.TabIndex = 290
        Me.ExLabel71.Text = "⑥"
        Me.ExLabel71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO6_CODE
        '
        Me.txt_KAKO6_CODE.AutoColor = True
        Me.txt_KAKO6_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO6_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO6_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO6_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO6_CODE.HighlightText = True
        Me.txt_KAKO6_CODE.IsKey = False
        Me.txt_KAKO6_CODE.IsKeyEnabled = True
        Me.txt_KAKO6_CODE.IsZeroSupplement = False
        Me.txt_KAKO6_CODE.Location = New System.Drawing.Point(65, 351)
        Me.txt_KAKO6_CODE.Name = "txt_KAKO6_CODE"
        Me.txt_KAKO6_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO6_CODE.TabIndex = 69
        Me.txt_KAKO6_CODE.Tag = "707"
        Me.txt_KAKO6_CODE.Text = "9999"
        '
        'txt_KAKO6_NAME
        '
        Me.txt_KAKO6_NAME.AutoColor = True
        Me.txt_KAKO6_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO6_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO6_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO6_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO6_NAME.HighlightText = True
        Me.txt_KAKO6_NAME.IsKey = False
        Me.txt_KAKO6_NAME.IsKeyEnabled = True
        Me.txt_KAKO6_NAME.IsZeroSupplement = False
        Me.txt_KAKO6_NAME.Location = New System.Drawing.Point(141, 351)
        Me.txt_KAKO6_NAME.Name = "txt_KAKO6_NAME"
        Me.txt_KAKO6_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO6_NAME.TabIndex = 71
        '
        'num_KAKO5_MITSU
        '
        Me.num_KAKO5_MITSU.AutoColor = True
        Me.num_KAKO5_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO5_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO5_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO5_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO5_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO5_MITSU.HighlightText = True
        Me.num_KAKO5_MITSU.IsKey = False
        Me.num_KAKO5_MITSU.IsKeyEnabled = True
        Me.num_KAKO5_MITSU.Location = New System.Drawing.Point(430, 329)
        Me.num_KAKO5_MITSU.Name = "num_KAKO5_MITSU"
        Me.num_KAKO5_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO5_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO5_MITSU.Spin.AllowSpin = False
        Me.num_KAKO5_MITSU.TabIndex = 68
        Me.num_KAKO5_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO5_GENKA
        '
        Me.num_KAKO5_GENKA.AutoColor = True
        Me.num_KAKO5_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO5_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO5_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO5_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO5_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO5_GENKA.HighlightText = True
        Me.num_KAKO5_GENKA.IsKey = False
        Me.num_KAKO5_GENKA.IsKeyEnabled = True
        Me.num_KAKO5_GENKA.Location = New System.Drawing.Point(342, 329)
        Me.num_KAKO5_GENKA.Name = "num_KAKO5_GENKA"
        Me.num_KAKO5_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO5_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO5_GENKA.Spin.AllowSpin = False
        Me.num_KAKO5_GENKA.TabIndex = 67
        Me.num_KAKO5_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO5_CODE
        '
        Me.btn_KAKO5_CODE.AutoColor = True
        Me.btn_KAKO5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO5_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO5_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO5_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO5_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO5_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO5_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO5_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO5_CODE.IsKey = False
        Me.btn_KAKO5_CODE.IsKeyEnabled = True
        Me.btn_KAKO5_CODE.Location = New System.Drawing.Point(109, 329)
        Me.btn_KAKO5_CODE.Name = "btn_KAKO5_CODE"
        Me.btn_KAKO5_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO5_CODE.TabIndex = 65
        Me.btn_KAKO5_CODE.TabStop = False
        Me.btn_KAKO5_CODE.Tag = "707"
        Me.btn_KAKO5_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel72
        '
        Me.ExLabel72.AutoColor = True
        Me.ExLabel72.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel72.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel72.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel72.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel72.IsKey = False
        Me.ExLabel72.IsKeyEnabled = False
        Me.ExLabel72.Location = New System.Drawing.Point(6, 329)
        Me.ExLabel72.Name = "ExLabel72"
        Me.ExLabel72.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel72.TabIndex = 728
        Me.ExLabel72.Text = "⑤"
        Me.ExLabel72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO5_CODE
        '
        Me.txt_KAKO5_CODE.AutoColor = True
        Me.txt_KAKO5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO5_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO5_CODE.HighlightText = True
        Me.txt_KAKO5_CODE.IsKey = False
        Me.txt_KAKO5_CODE.IsKeyEnabled = True
        Me.txt_KAKO5_CODE.IsZeroSupplement = False
        Me.txt_KAKO5_CODE.Location = New System.Drawing.Point(65, 329)
        Me.txt_KAKO5_CODE.Name = "txt_KAKO5_CODE"
        Me.txt_KAKO5_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO5_CODE.TabIndex = 64
        Me.txt_KAKO5_CODE.Tag = "707"
        Me.txt_KAKO5_CODE.Text = "9999"
        '
        'txt_KAKO5_NAME
        '
        Me.txt_KAKO5_NAME.AutoColor = True
        Me.txt_KAKO5_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO5_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO5_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO5_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO5_NAME.HighlightText = True
        Me.txt_KAKO5_NAME.IsKey = False
        Me.txt_KAKO5_NAME.IsKeyEnabled = True
        Me.txt_KAKO5_NAME.IsZeroSupplement = False
        Me.txt_KAKO5_NAME.Location = New System.Drawing.Point(141, 329)
        Me.txt_KAKO5_NAME.Name = "txt_KAKO5_NAME"
        Me.txt_KAKO5_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO5_NAME.TabIndex = 66
        '
        'num_KAKO4_MITSU
        '
        Me.num_KAKO4_MITSU.AutoColor = True
        Me.num_KAKO4_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO4_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO4_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO4_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO4_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO4_MITSU.HighlightText = True
        Me.num_KAKO4_MITSU.IsKey = False
        Me.num_KAKO4_MITSU.IsKeyEnabled = True
        Me.num_KAKO4_MITSU.Location = New System.Drawing.Point(430, 307)
        Me.num_KAKO4_MITSU.Name = "num_KAKO4_MITSU"
        Me.num_KAKO4_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO4_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO4_MITSU.Spin.AllowSpin = False
        Me.num_KAKO4_MITSU.TabIndex = 63
        Me.num_KAKO4_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO4_GENKA
        '
        Me.num_KAKO4_GENKA.AutoColor = True
        Me.num_KAKO4_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO4_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO4_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO4_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO4_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO4_GENKA.HighlightText = True
        Me.num_KAKO4_GENKA.IsKey = False
        Me.num_KAKO4_GENKA.IsKeyEnabled = True
        Me.num_KAKO4_GENKA.Location = New System.Drawing.Point(342, 307)
        Me.num_KAKO4_GENKA.Name = "num_KAKO4_GENKA"
        Me.num_KAKO4_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO4_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO4_GENKA.Spin.AllowSpin = False
        Me.num_KAKO4_GENKA.TabIndex = 62
        Me.num_KAKO4_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO4_CODE
        '
        Me.btn_KAKO4_CODE.AutoColor = True
        Me.btn_KAKO4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO4_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO4_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO4_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO4_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO4_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO4_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO4_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO4_CODE.IsKey = False
        Me.btn_KAKO4_CODE.IsKeyEnabled = True
        Me.btn_KAKO4_CODE.Location = New System.Drawing.Point(109, 307)
        Me.btn_KAKO4_CODE.Name = "btn_KAKO4_CODE"
        Me.btn_KAKO4_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO4_CODE.TabIndex = 60
        Me.btn_KAKO4_CODE.TabStop = False
        Me.btn_KAKO4_CODE.Tag = "707"
        Me.btn_KAKO4_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel73
        '
        Me.ExLabel73.AutoColor = True
        Me.ExLabel73.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel73.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel73.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel73.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel73.IsKey = False
        Me.ExLabel73.IsKeyEnabled = False
        Me.ExLabel73.Location = New System.Drawing.Point(6, 307)
        Me.ExLabel73.Name = "ExLabel73"
        Me.ExLabel73.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel73.TabIndex = 722
        Me.ExLabel73.Text = "④"
        Me.ExLabel73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO4_CODE
        '
        Me.txt_KAKO4_CODE.AutoColor = True
        Me.txt_KAKO4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO4_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO4_CODE.HighlightText = True
        Me.txt_KAKO4_CODE.IsKey = False
        Me.txt_KAKO4_CODE.IsKeyEnabled = True
        Me.txt_KAKO4_CODE.IsZeroSupplement = False
        Me.txt_KAKO4_CODE.Location = New System.Drawing.Point(65, 307)
        Me.txt_KAKO4_CODE.Name = "txt_KAKO4_CODE"
        Me.txt_KAKO4_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO4_CODE.TabIndex = 59
        Me.txt_KAKO4_CODE.Tag = "707"
        Me.txt_KAKO4_CODE.Text = "9999"
        '
        'txt_KAKO4_NAME
        '
        Me.txt_KAKO4_NAME.AutoColor = True
        Me.txt_KAKO4_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO4_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO4_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO4_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO4_NAME.HighlightText = True
        Me.txt_KAKO4_NAME.IsKey = False
        Me.txt_KAKO4_NAME.IsKeyEnabled = True
        Me.txt_KAKO4_NAME.IsZeroSupplement = False
        Me.txt_KAKO4_NAME.Location = New System.Drawing.Point(141, 307)
        Me.txt_KAKO4_NAME.Name = "txt_KAKO4_NAME"
        Me.txt_KAKO4_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO4_NAME.TabIndex = 61
        '
        'num_KAKO3_MITSU
        '
        Me.num_KAKO3_MITSU.AutoColor = True
        Me.num_KAKO3_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO3_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO3_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO3_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO3_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO3_MITSU.HighlightText = True
        Me.num_KAKO3_MITSU.IsKey = False
        Me.num_KAKO3_MITSU.IsKeyEnabled = True
        Me.num_KAKO3_MITSU.Location = New System.Drawing.Point(430, 285)
        Me.num_KAKO3_MITSU.Name = "num_KAKO3_MITSU"
        Me.num_KAKO3_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO3_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO3_MITSU.Spin.AllowSpin = False
        Me.num_KAKO3_MITSU.TabIndex = 58
        Me.num_KAKO3_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO3_GENKA
        '
        Me.num_KAKO3_GENKA.AutoColor = True
        Me.num_KAKO3_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO3_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO3_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO3_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO3_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO3_GENKA.HighlightText = True
        Me.num_KAKO3_GENKA.IsKey = False
        Me.num_KAKO3_GENKA.IsKeyEnabled = True
        Me.num_KAKO3_GENKA.Location = New System.Drawing.Point(342, 285)
        Me.num_KAKO3_GENKA.Name = "num_KAKO3_GENKA"
        Me.num_KAKO3_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO3_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO3_GENKA.Spin.AllowSpin = False
        Me.num_KAKO3_GENKA.TabIndex = 57
        Me.num_KAKO3_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO3_CODE
        '
        Me.btn_KAKO3_CODE.AutoColor = True
        Me.btn_KAKO3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO3_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO3_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO3_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO3_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO3_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO3_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO3_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO3_CODE.IsKey = False
        Me.btn_KAKO3_CODE.IsKeyEnabled = True
        Me.btn_KAKO3_CODE.Location = New System.Drawing.Point(109, 285)
        Me.btn_KAKO3_CODE.Name = "btn_KAKO3_CODE"
        Me.btn_KAKO3_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO3_CODE.TabIndex = 55
        Me.btn_KAKO3_CODE.TabStop = False
        Me.btn_KAKO3_CODE.Tag = "707"
        Me.btn_KAKO3_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel74
        '
        Me.ExLabel74.AutoColor = True
        Me.ExLabel74.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel74.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel74.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel74.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel74.IsKey = False
        Me.ExLabel74.IsKeyEnabled = False
        Me.ExLabel74.Location = New System.Drawing.Point(6, 285)
        Me.ExLabel74.Name = "ExLabel74"
        Me.ExLabel74.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel74.TabIndex = 716
        Me.ExLabel74.Text = "③"
        Me.ExLabel74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO3_CODE
        '
        Me.txt_KAKO3_CODE.AutoColor = True
        Me.txt_KAKO3_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO3_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO3_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO3_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO3_CODE.HighlightText = True
        Me.txt_KAKO3_CODE.IsKey = False
        Me.txt_KAKO3_CODE.IsKeyEnabled = True
        Me.txt_KAKO3_CODE.IsZeroSupplement = False
        Me.txt_KAKO3_CODE.Location = New System.Drawing.Point(65, 285)
        Me.txt_KAKO3_CODE.Name = "txt_KAKO3_CODE"
        Me.txt_KAKO3_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO3_CODE.TabIndex = 54
        Me.txt_KAKO3_CODE.Tag = "707"
        Me.txt_KAKO3_CODE.Text = "9999"
        '
        'txt_KAKO3_NAME
        '
        Me.txt_KAKO3_NAME.AutoColor = True
        Me.txt_KAKO3_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO3_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO3_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO3_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO3_NAME.HighlightText = True
        Me.txt_KAKO3_NAME.IsKey = False
        Me.txt_KAKO3_NAME.IsKeyEnabled = True
        Me.txt_KAKO3_NAME.IsZeroSupplement = False
        Me.txt_KAKO3_NAME.Location = New System.Drawing.Point(141, 285)
        Me.txt_KAKO3_NAME.Name = "txt_KAKO3_NAME"
        Me.txt_KAKO3_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO3_NAME.TabIndex = 56
        '
        'num_KAKO2_MITSU
        '
        Me.num_KAKO2_MITSU.AutoColor = True
        Me.num_KAKO2_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO2_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO2_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO2_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO2_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO2_MITSU.HighlightText = True
        Me.num_KAKO2_MITSU.IsKey = False
        Me.num_KAKO2_MITSU.IsKeyEnabled = True
        Me.num_KAKO2_MITSU.Location = New System.Drawing.Point(430, 263)
        Me.num_KAKO2_MITSU.Name = "num_KAKO2_MITSU"
        Me.num_KAKO2_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO2_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO2_MITSU.Spin.AllowSpin = False
        Me.num_KAKO2_MITSU.TabIndex = 53
        Me.num_KAKO2_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO2_GENKA
        '
        Me.num_KAKO2_GENKA.AutoColor = True
        Me.num_KAKO2_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO2_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO2_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO2_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO2_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO2_GENKA.HighlightText = True
        Me.num_KAKO2_GENKA.IsKey = False
        Me.num_KAKO2_GENKA.IsKeyEnabled = True
        Me.num_KAKO2_GENKA.Location = New System.Drawing.Point(342, 263)
        Me.num_KAKO2_GENKA.Name = "num_KAKO2_GENKA"
        Me.num_KAKO2_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO2_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO2_GENKA.Spin.AllowSpin = False
        Me.num_KAKO2_GENKA.TabIndex = 52
        Me.num_KAKO2_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO2_CODE
        '
        Me.btn_KAKO2_CODE.AutoColor = True
        Me.btn_KAKO2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO2_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO2_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO2_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO2_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO2_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO2_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO2_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO2_CODE.IsKey = False
        Me.btn_KAKO2_CODE.IsKeyEnabled = True
        Me.btn_KAKO2_CODE.Location = New System.Drawing.Point(109, 263)
        Me.btn_KAKO2_CODE.Name = "btn_KAKO2_CODE"
        Me.btn_KAKO2_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO2_CODE.TabIndex = 50
        Me.btn_KAKO2_CODE.TabStop = False
        Me.btn_KAKO2_CODE.Tag = "707"
        Me.btn_KAKO2_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel75
        '
        Me.ExLabel75.AutoColor = True
        Me.ExLabel75.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel75.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel75.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel75.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel75.IsKey = False
        Me.ExLabel75.IsKeyEnabled = False
        Me.ExLabel75.Location = New System.Drawing.Point(6, 263)
        Me.ExLabel75.Name = "ExLabel75"
        Me.ExLabel75.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel75.TabIndex = 710
        Me.ExLabel75.Text = "②"
        Me.ExLabel75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO2_CODE
        '
        Me.txt_KAKO2_CODE.AutoColor = True
        Me.txt_KAKO2_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO2_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO2_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO2_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO2_CODE.HighlightText = True
        Me.txt_KAKO2_CODE.IsKey = False
        Me.txt_KAKO2_CODE.IsKeyEnabled = True
        Me.txt_KAKO2_CODE.IsZeroSupplement = False
        Me.txt_KAKO2_CODE.Location = New System.Drawing.Point(65, 263)
        Me.txt_KAKO2_CODE.Name = "txt_KAKO2_CODE"
        Me.txt_KAKO2_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO2_CODE.TabIndex = 49
        Me.txt_KAKO2_CODE.Tag = "707"
        Me.txt_KAKO2_CODE.Text = "9999"
        '
        'txt_KAKO2_NAME
        '
        Me.txt_KAKO2_NAME.AutoColor = True
        Me.txt_KAKO2_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO2_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO2_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO2_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO2_NAME.HighlightText = True
        Me.txt_KAKO2_NAME.IsKey = False
        Me.txt_KAKO2_NAME.IsKeyEnabled = True
        Me.txt_KAKO2_NAME.IsZeroSupplement = False
        Me.txt_KAKO2_NAME.Location = New System.Drawing.Point(141, 263)
        Me.txt_KAKO2_NAME.Name = "txt_KAKO2_NAME"
        Me.txt_KAKO2_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO2_NAME.TabIndex = 51
        '
        'num_KAKO1_MITSU
        '
        Me.num_KAKO1_MITSU.AutoColor = True
        Me.num_KAKO1_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO1_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO1_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO1_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO1_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO1_MITSU.HighlightText = True
        Me.num_KAKO1_MITSU.IsKey = False
        Me.num_KAKO1_MITSU.IsKeyEnabled = True
        Me.num_KAKO1_MITSU.Location = New System.Drawing.Point(430, 241)
        Me.num_KAKO1_MITSU.Name = "num_KAKO1_MITSU"
        Me.num_KAKO1_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO1_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO1_MITSU.Spin.AllowSpin = False
        Me.num_KAKO1_MITSU.TabIndex = 48
        Me.num_KAKO1_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO1_GENKA
        '
        Me.num_KAKO1_GENKA.AutoColor = True
        Me.num_KAKO1_GENKA.DefaultColor = System.Drawing.Color.Empty
    End Sub

End Class
