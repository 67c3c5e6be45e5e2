Partial Class MMX104
    Inherits CommonForm.MasterForm

    '*******************************************************
    '**  Windows フォーム デザイナーで必要です。
    '*******************************************************
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()

        'btn_KAKO13_CODE
        Me.btn_KAKO13_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO13_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO13_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO13_CODE.IsKey = False
        Me.btn_KAKO13_CODE.IsKeyEnabled = True
        Me.btn_KAKO13_CODE.Location = New System.Drawing.Point(596, 329)
        Me.btn_KAKO13_CODE.Name = "btn_KAKO13_CODE"
        Me.btn_KAKO13_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO13_CODE.TabIndex = 105
        Me.btn_KAKO13_CODE.TabStop = False
        Me.btn_KAKO13_CODE.Tag = "707"
        Me.btn_KAKO13_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAKO13_CODE
        '
        Me.txt_KAKO13_CODE.AutoColor = True
        Me.txt_KAKO13_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO13_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO13_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO13_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO13_CODE.HighlightText = True
        Me.txt_KAKO13_CODE.IsKey = False
        Me.txt_KAKO13_CODE.IsKeyEnabled = True
        Me.txt_KAKO13_CODE.IsZeroSupplement = False
        Me.txt_KAKO13_CODE.Location = New System.Drawing.Point(552, 329)
        Me.txt_KAKO13_CODE.Name = "txt_KAKO13_CODE"
        Me.txt_KAKO13_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO13_CODE.TabIndex = 104
        Me.txt_KAKO13_CODE.Tag = "707"
        Me.txt_KAKO13_CODE.Text = "9999"
        '
        'txt_KAKO13_NAME
        '
        Me.txt_KAKO13_NAME.AutoColor = True
        Me.txt_KAKO13_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO13_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO13_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO13_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO13_NAME.HighlightText = True
        Me.txt_KAKO13_NAME.IsKey = False
        Me.txt_KAKO13_NAME.IsKeyEnabled = True
        Me.txt_KAKO13_NAME.IsZeroSupplement = False
        Me.txt_KAKO13_NAME.Location = New System.Drawing.Point(628, 329)
        Me.txt_KAKO13_NAME.Name = "txt_KAKO13_NAME"
        Me.txt_KAKO13_NAME.Size = New System.Drawing.Size(179, 22)
        Me.txt_KAKO13_NAME.TabIndex = 106
        '
        'num_KAKO12_MITSU
        '
        Me.num_KAKO12_MITSU.AutoColor = True
        Me.num_KAKO12_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO12_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO12_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO12_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO12_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO12_MITSU.HighlightText = True
        Me.num_KAKO12_MITSU.IsKey = False
        Me.num_KAKO12_MITSU.IsKeyEnabled = True
        Me.num_KAKO12_MITSU.Location = New System.Drawing.Point(895, 307)
        Me.num_KAKO12_MITSU.Name = "num_KAKO12_MITSU"
        Me.num_KAKO12_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO12_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO12_MITSU.Spin.AllowSpin = False
        Me.num_KAKO12_MITSU.TabIndex = 103
        Me.num_KAKO12_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO12_GENKA
        '
        Me.num_KAKO12_GENKA.AutoColor = True
        Me.num_KAKO12_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO12_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO12_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO12_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO12_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO12_GENKA.HighlightText = True
        Me.num_KAKO12_GENKA.IsKey = False
        Me.num_KAKO12_GENKA.IsKeyEnabled = True
        Me.num_KAKO12_GENKA.Location = New System.Drawing.Point(807, 307)
        Me.num_KAKO12_GENKA.Name = "num_KAKO12_GENKA"
        Me.num_KAKO12_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO12_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO12_GENKA.Spin.AllowSpin = False
        Me.num_KAKO12_GENKA.TabIndex = 102
        Me.num_KAKO12_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO12_CODE
        '
        Me.btn_KAKO12_CODE.AutoColor = True
        Me.btn_KAKO12_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO12_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO12_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO12_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO12_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO12_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO12_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO12_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO12_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO12_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO12_CODE.IsKey = False
        Me.btn_KAKO12_CODE.IsKeyEnabled = True
        Me.btn_KAKO12_CODE.Location = New System.Drawing.Point(596, 307)
        Me.btn_KAKO12_CODE.Name = "btn_KAKO12_CODE"
        Me.btn_KAKO12_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO12_CODE.TabIndex = 100
        Me.btn_KAKO12_CODE.TabStop = False
        Me.btn_KAKO12_CODE.Tag = "707"
        Me.btn_KAKO12_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAKO12_CODE
        '
        Me.txt_KAKO12_CODE.AutoColor = True
        Me.txt_KAKO12_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO12_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO12_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO12_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO12_CODE.HighlightText = True
        Me.txt_KAKO12_CODE.IsKey = False
        Me.txt_KAKO12_CODE.IsKeyEnabled = True
        Me.txt_KAKO12_CODE.IsZeroSupplement = False
        Me.txt_KAKO12_CODE.Location = New System.Drawing.Point(552, 307)
        Me.txt_KAKO12_CODE.Name = "txt_KAKO12_CODE"
        Me.txt_KAKO12_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO12_CODE.TabIndex = 99
        Me.txt_KAKO12_CODE.Tag = "707"
        Me.txt_KAKO12_CODE.Text = "9999"
        '
        'txt_KAKO12_NAME
        '
        Me.txt_KAKO12_NAME.AutoColor = True
        Me.txt_KAKO12_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO12_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO12_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO12_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO12_NAME.HighlightText = True
        Me.txt_KAKO12_NAME.IsKey = False
        Me.txt_KAKO12_NAME.IsKeyEnabled = True
        Me.txt_KAKO12_NAME.IsZeroSupplement = False
        Me.txt_KAKO12_NAME.Location = New System.Drawing.Point(628, 307)
        Me.txt_KAKO12_NAME.Name = "txt_KAKO12_NAME"
        Me.txt_KAKO12_NAME.Size = New System.Drawing.Size(179, 22)
        Me.txt_KAKO12_NAME.TabIndex = 101
        '
        'num_KAKO11_MITSU
        '
        Me.num_KAKO11_MITSU.AutoColor = True
        Me.num_KAKO11_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO11_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO11_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO11_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO11_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO11_MITSU.HighlightText = True
        Me.num_KAKO11_MITSU.IsKey = False
        Me.num_KAKO11_MITSU.IsKeyEnabled = True
        Me.num_KAKO11_MITSU.Location = New System.Drawing.Point(895, 285)
        Me.num_KAKO11_MITSU.Name = "num_KAKO11_MITSU"
        Me.num_KAKO11_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO11_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO11_MITSU.Spin.AllowSpin = False
        Me.num_KAKO11_MITSU.TabIndex = 98
        Me.num_KAKO11_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO11_GENKA
        '
        Me.num_KAKO11_GENKA.AutoColor = True
        Me.num_KAKO11_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO11_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO11_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO11_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO11_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO11_GENKA.HighlightText = True
        Me.num_KAKO11_GENKA.IsKey = False
        Me.num_KAKO11_GENKA.IsKeyEnabled = True
        Me.num_KAKO11_GENKA.Location = New System.Drawing.Point(807, 285)
        Me.num_KAKO11_GENKA.Name = "num_KAKO11_GENKA"
        Me.num_KAKO11_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO11_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO11_GENKA.Spin.AllowSpin = False
        Me.num_KAKO11_GENKA.TabIndex = 97
        Me.num_KAKO11_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO11_CODE
        '
        Me.btn_KAKO11_CODE.AutoColor = True
        Me.btn_KAKO11_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO11_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO11_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO11_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO11_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO11_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO11_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO11_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO11_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO11_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO11_CODE.IsKey = False
        Me.btn_KAKO11_CODE.IsKeyEnabled = True
        Me.btn_KAKO11_CODE.Location = New System.Drawing.Point(596, 285)
        Me.btn_KAKO11_CODE.Name = "btn_KAKO11_CODE"
        Me.btn_KAKO11_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO11_CODE.TabIndex = 95
        Me.btn_KAKO11_CODE.TabStop = False
        Me.btn_KAKO11_CODE.Tag = "707"
        Me.btn_KAKO11_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAKO11_CODE
        '
        Me.txt_KAKO11_CODE.AutoColor = True
        Me.txt_KAKO11_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO11_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO11_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO11_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO11_CODE.HighlightText = True
        Me.txt_KAKO11_CODE.IsKey = False
        Me.txt_KAKO11_CODE.IsKeyEnabled = True
        Me.txt_KAKO11_CODE.IsZeroSupplement = False
        Me.txt_KAKO11_CODE.Location = New System.Drawing.Point(552, 285)
        Me.txt_KAKO11_CODE.Name = "txt_KAKO11_CODE"
        Me.txt_KAKO11_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO11_CODE.TabIndex = 94
        Me.txt_KAKO11_CODE.Tag = "707"
        Me.txt_KAKO11_CODE.Text = "9999"
        '
        'txt_KAKO11_NAME
        '
        Me.txt_KAKO11_NAME.AutoColor = True
        Me.txt_KAKO11_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO11_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO11_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO11_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO11_NAME.HighlightText = True
        Me.txt_KAKO11_NAME.IsKey = False
        Me.txt_KAKO11_NAME.IsKeyEnabled = True
        Me.txt_KAKO11_NAME.IsZeroSupplement = False
        Me.txt_KAKO11_NAME.Location = New System.Drawing.Point(628, 285)
        Me.txt_KAKO11_NAME.Name = "txt_KAKO11_NAME"
        Me.txt_KAKO11_NAME.Size = New System.Drawing.Size(179, 22)
        Me.txt_KAKO11_NAME.TabIndex = 96
        '
        'num_KAKO10_MITSU
        '
        Me.num_KAKO10_MITSU.AutoColor = True
        Me.num_KAKO10_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO10_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO10_MITSU.Fields.IntegerPart.MaxDigits = 26
        Me.num_KAKO10_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO10_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO10_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO10_MITSU.HighlightText = True
        Me.num_KAKO10_MITSU.IsKey = False
        Me.num_KAKO10_MITSU.IsKeyEnabled = True
        Me.num_KAKO10_MITSU.Location = New System.Drawing.Point(895, 263)
        Me.num_KAKO10_MITSU.Name = "num_KAKO10_MITSU"
        Me.num_KAKO10_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO10_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO10_MITSU.Spin.AllowSpin = False
        Me.num_KAKO10_MITSU.TabIndex = 93
        Me.num_KAKO10_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO10_GENKA
        '
        Me.num_KAKO10_GENKA.AutoColor = True
        Me.num_KAKO10_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO10_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO10_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO10_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO10_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO10_GENKA.HighlightText = True
        Me.num_KAKO10_GENKA.IsKey = False
        Me.num_KAKO10_GENKA.IsKeyEnabled = True
        Me.num_KAKO10_GENKA.Location = New System.Drawing.Point(807, 263)
        Me.num_KAKO10_GENKA.Name = "num_KAKO10_GENKA"
        Me.num_KAKO10_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO10_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO10_GENKA.Spin.AllowSpin = False
        Me.num_KAKO10_GENKA.TabIndex = 92
        Me.num_KAKO10_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO10_CODE
        '
        Me.btn_KAKO10_CODE.AutoColor = True
        Me.btn_KAKO10_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO10_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO10_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO10_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO10_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO10_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO10_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO10_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO10_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO10_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO10_CODE.IsKey = False
        Me.btn_KAKO10_CODE.IsKeyEnabled = True
        Me.btn_KAKO10_CODE.Location = New System.Drawing.Point(596, 263)
        Me.btn_KAKO10_CODE.Name = "btn_KAKO10_CODE"
        Me.btn_KAKO10_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO10_CODE.TabIndex = 90
        Me.btn_KAKO10_CODE.TabStop = False
        Me.btn_KAKO10_CODE.Tag = "707"
        Me.btn_KAKO10_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAKO10_CODE
        '
        Me.txt_KAKO10_CODE.AutoColor = True
        Me.txt_KAKO10_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO10_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO10_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO10_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO10_CODE.HighlightText = True
        Me.txt_KAKO10_CODE.IsKey = False
        Me.txt_KAKO10_CODE.IsKeyEnabled = True
        Me.txt_KAKO10_CODE.IsZeroSupplement = False
        Me.txt_KAKO10_CODE.Location = New System.Drawing.Point(552, 263)
        Me.txt_KAKO10_CODE.Name = "txt_KAKO10_CODE"
        Me.txt_KAKO10_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO10_CODE.TabIndex = 89
        Me.txt_KAKO10_CODE.Tag = "707"
        Me.txt_KAKO10_CODE.Text = "9999"
        '
        'txt_KAKO10_NAME
        '
        Me.txt_KAKO10_NAME.AutoColor = True
        Me.txt_KAKO10_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO10_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO10_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO10_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO10_NAME.HighlightText = True
        Me.txt_KAKO10_NAME.IsKey = False
        Me.txt_KAKO10_NAME.IsKeyEnabled = True
        Me.txt_KAKO10_NAME.IsZeroSupplement = False
        Me.txt_KAKO10_NAME.Location = New System.Drawing.Point(628, 263)
        Me.txt_KAKO10_NAME.Name = "txt_KAKO10_NAME"
        Me.txt_KAKO10_NAME.Size = New System.Drawing.Size(179, 22)
        Me.txt_KAKO10_NAME.TabIndex = 91
        '
        'num_KAKO9_MITSU
        '
        Me.num_KAKO9_MITSU.AutoColor = True
        Me.num_KAKO9_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO9_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO9_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO9_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO9_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO9_MITSU.HighlightText = True
        Me.num_KAKO9_MITSU.IsKey = False
        Me.num_KAKO9_MITSU.IsKeyEnabled = True
        Me.num_KAKO9_MITSU.Location = New System.Drawing.Point(895, 241)
        Me.num_KAKO9_MITSU.Name = "num_KAKO9_MITSU"
        Me.num_KAKO9_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO9_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO9_MITSU.Spin.AllowSpin = False
        Me.num_KAKO9_MITSU.TabIndex = 88
        Me.num_KAKO9_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO9_GENKA
        '
        Me.num_KAKO9_GENKA.AutoColor = True
        Me.num_KAKO9_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO9_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO9_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO9_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO9_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO9_GENKA.HighlightText = True
        Me.num_KAKO9_GENKA.IsKey = False
        Me.num_KAKO9_GENKA.IsKeyEnabled = True
        Me.num_KAKO9_GENKA.Location = New System.Drawing.Point(807, 241)
        Me.num_KAKO9_GENKA.Name = "num_KAKO9_GENKA"
        Me.num_KAKO9_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO9_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO9_GENKA.Spin.AllowSpin = False
        Me.num_KAKO9_GENKA.TabIndex = 87
        Me.num_KAKO9_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO9_CODE
        '
        Me.btn_KAKO9_CODE.AutoColor = True
        Me.btn_KAKO9_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO9_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO9_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO9_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO9_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO9_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO9_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO9_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO9_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO9_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO9_CODE.IsKey = False
        Me.btn_KAKO9_CODE.IsKeyEnabled = True
        Me.btn_KAKO9_CODE.Location = New System.Drawing.Point(596, 241)
        Me.btn_KAKO9_CODE.Name = "btn_KAKO9_CODE"
        Me.btn_KAKO9_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO9_CODE.TabIndex = 85
        Me.btn_KAKO9_CODE.TabStop = False
        Me.btn_KAKO9_CODE.Tag = "707"
        Me.btn_KAKO9_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAKO9_CODE
        '
        Me.txt_KAKO9_CODE.AutoColor = True
        Me.txt_KAKO9_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO9_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO9_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO9_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO9_CODE.HighlightText = True
        Me.txt_KAKO9_CODE.IsKey = False
        Me.txt_KAKO9_CODE.IsKeyEnabled = True
        Me.txt_KAKO9_CODE.IsZeroSupplement = False
        Me.txt_KAKO9_CODE.Location = New System.Drawing.Point(552, 241)
        Me.txt_KAKO9_CODE.Name = "txt_KAKO9_CODE"
        Me.txt_KAKO9_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO9_CODE.TabIndex = 84
        Me.txt_KAKO9_CODE.Tag = "707"
        Me.txt_KAKO9_CODE.Text = "9999"
        '
        'txt_KAKO9_NAME
        '
        Me.txt_KAKO9_NAME.AutoColor = True
        Me.txt_KAKO9_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO9_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO9_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO9_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO9_NAME.HighlightText = True
        Me.txt_KAKO9_NAME.IsKey = False
        Me.txt_KAKO9_NAME.IsKeyEnabled = True
        Me.txt_KAKO9_NAME.IsZeroSupplement = False
        Me.txt_KAKO9_NAME.Location = New System.Drawing.Point(628, 241)
        Me.txt_KAKO9_NAME.Name = "txt_KAKO9_NAME"
        Me.txt_KAKO9_NAME.Size = New System.Drawing.Size(179, 22)
        Me.txt_KAKO9_NAME.TabIndex = 86
        '
        'ExLabel126
        '
        Me.ExLabel126.AutoColor = True
        Me.ExLabel126.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel126.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel126.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel126.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel126.IsKey = False
        Me.ExLabel126.IsKeyEnabled = False
        Me.ExLabel126.Location = New System.Drawing.Point(518, 373)
        Me.ExLabel126.Name = "ExLabel126"
        Me.ExLabel126.Size = New System.Drawing.Size(34, 22)
        Me.ExLabel126.TabIndex = 804
        Me.ExLabel126.Text = "⑮"
        Me.ExLabel126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel125
        '
        Me.ExLabel125.AutoColor = True
        Me.ExLabel125.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel125.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel125.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel125.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel125.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel125.IsKey = False
        Me.ExLabel125.IsKeyEnabled = False
        Me.ExLabel125.Location = New System.Drawing.Point(518, 351)
        Me.ExLabel125.Name = "ExLabel125"
        Me.ExLabel125.Size = New System.Drawing.Size(34, 22)
        Me.ExLabel125.TabIndex = 803
        Me.ExLabel125.Text = "⑭"
        Me.ExLabel125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel124
        '
        Me.ExLabel124.AutoColor = True
        Me.ExLabel124.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel124.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel124.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel124.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel124.IsKey = False
        Me.ExLabel124.IsKeyEnabled = False
        Me.ExLabel124.Location = New System.Drawing.Point(518, 329)
        Me.ExLabel124.Name = "ExLabel124"
        Me.ExLabel124.Size = New System.Drawing.Size(34, 22)
        Me.ExLabel124.TabIndex = 802
        Me.ExLabel124.Text = "⑬"
        Me.ExLabel124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel123
        '
        Me.ExLabel123.AutoColor = True
        Me.ExLabel123.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel123.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel123.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel123.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel123.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel123.IsKey = False
        Me.ExLabel123.IsKeyEnabled = False
        Me.ExLabel123.Location = New System.Drawing.Point(518, 307)
        Me.ExLabel123.Name = "ExLabel123"
        Me.ExLabel123.Size = New System.Drawing.Size(34, 22)
        Me.ExLabel123.TabIndex = 801
        Me.ExLabel123.Text = "⑫"
        Me.ExLabel123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel122
        '
        Me.ExLabel122.AutoColor = True
        Me.ExLabel122.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel122.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel122.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel122.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel122.IsKey = False
        Me.ExLabel122.IsKeyEnabled = False
        Me.ExLabel122.Location = New System.Drawing.Point(518, 285)
        Me.ExLabel122.Name = "ExLabel122"
        Me.ExLabel122.Size = New System.Drawing.Size(34, 22)
        Me.ExLabel122.TabIndex = 800
        Me.ExLabel122.Text = "⑪"
        Me.ExLabel122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel121
        '
        Me.ExLabel121.AutoColor = True
        Me.ExLabel121.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel121.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel121.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel121.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel121.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel121.IsKey = False
        Me.ExLabel121.IsKeyEnabled = False
        Me.ExLabel121.Location = New System.Drawing.Point(518, 263)
        Me.ExLabel121.Name = "ExLabel121"
        Me.ExLabel121.Size = New System.Drawing.Size(34, 22)
        Me.ExLabel121.TabIndex = 799
        Me.ExLabel121.Text = "⑩"
        Me.ExLabel121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel120
        '
        Me.ExLabel120.AutoColor = True
        Me.ExLabel120.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel120.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel120.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel120.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel120.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel120.IsKey = False
        Me.ExLabel120.IsKeyEnabled = False
        Me.ExLabel120.Location = New System.Drawing.Point(518, 241)
        Me.ExLabel120.Name = "ExLabel120"
        Me.ExLabel120.Size = New System.Drawing.Size(34, 22)
        Me.ExLabel120.TabIndex = 798
        Me.ExLabel120.Text = "⑨"
        Me.ExLabel120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel62
        '
        Me.ExLabel62.AutoColor = True
        Me.ExLabel62.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel62.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel62.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel62.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel62.IsKey = False
        Me.ExLabel62.IsKeyEnabled = False
        Me.ExLabel62.Location = New System.Drawing.Point(6, 193)
        Me.ExLabel62.Name = "ExLabel62"
        Me.ExLabel62.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel62.TabIndex = 797
        Me.ExLabel62.Text = "⑤"
        Me.ExLabel62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel64
        '
        Me.ExLabel64.AutoColor = True
        Me.ExLabel64.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel64.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel64.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel64.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel64.IsKey = False
        Me.ExLabel64.IsKeyEnabled = False
        Me.ExLabel64.Location = New System.Drawing.Point(6, 171)
        Me.ExLabel64.Name = "ExLabel64"
        Me.ExLabel64.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel64.TabIndex = 796
        Me.ExLabel64.Text = "④"
        Me.ExLabel64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel69
        '
        Me.ExLabel69.AutoColor = True
        Me.ExLabel69.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel69.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel69.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel69.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel69.IsKey = False
        Me.ExLabel69.IsKeyEnabled = False
        Me.ExLabel69.Location = New System.Drawing.Point(6, 149)
        Me.ExLabel69.Name = "ExLabel69"
        Me.ExLabel69.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel69.TabIndex = 795
        Me.ExLabel69.Text = "③"
        Me.ExLabel69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel109
        '
        Me.ExLabel109.AutoColor = True
        Me.ExLabel109.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel109.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel109.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel109.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel109.IsKey = False
        Me.ExLabel109.IsKeyEnabled = False
        Me.ExLabel109.Location = New System.Drawing.Point(6, 127)
        Me.ExLabel109.Name = "ExLabel109"
        Me.ExLabel109.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel109.TabIndex = 794
        Me.ExLabel109.Text = "②"
        Me.ExLabel109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel119
        '
        Me.ExLabel119.AutoColor = True
        Me.ExLabel119.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel119.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel119.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel119.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel119.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel119.IsKey = False
        Me.ExLabel119.IsKeyEnabled = False
        Me.ExLabel119.Location = New System.Drawing.Point(6, 105)
        Me.ExLabel119.Name = "ExLabel119"
        Me.ExLabel119.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel119.TabIndex = 793
        Me.ExLabel119.Text = "①"
        Me.ExLabel119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel113
        '
        Me.ExLabel113.AutoColor = True
        Me.ExLabel113.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel113.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel113.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel113.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel113.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel113.IsKey = False
        Me.ExLabel113.IsKeyEnabled = False
        Me.ExLabel113.Location = New System.Drawing.Point(895, 219)
        Me.ExLabel113.Name = "ExLabel113"
        Me.ExLabel113.Size = New System.Drawing.Size(88, 22)
        Me.ExLabel113.TabIndex = 792
        Me.ExLabel113.Text = "見積"
        Me.ExLabel113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel114
        '
        Me.ExLabel114.AutoColor = True
        Me.ExLabel114.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel114.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel114.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel114.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel114.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel114.IsKey = False
        Me.ExLabel114.IsKeyEnabled = False
        Me.ExLabel114.Location = New System.Drawing.Point(807, 219)
        Me.ExLabel114.Name = "ExLabel114"
        Me.ExLabel114.Size = New System.Drawing.Size(88, 22)
        Me.ExLabel114.TabIndex = 790
        Me.ExLabel114.Text = "原価"
        Me.ExLabel114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel115
        '
        Me.ExLabel115.AutoColor = True
        Me.ExLabel115.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel115.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel115.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel115.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel115.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel115.IsKey = False
        Me.ExLabel115.IsKeyEnabled = False
        Me.ExLabel115.Location = New System.Drawing.Point(518, 219)
        Me.ExLabel115.Name = "ExLabel115"
        Me.ExLabel115.Size = New System.Drawing.Size(289, 22)
        Me.ExLabel115.TabIndex = 791
        Me.ExLabel115.Text = "加 工 値 段"
        Me.ExLabel115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel116
        '
        Me.ExLabel116.AutoColor = True
        Me.ExLabel116.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel116.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel116.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel116.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel116.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel116.IsKey = False
        Me.ExLabel116.IsKeyEnabled = False
        Me.ExLabel116.Location = New System.Drawing.Point(429, 219)
        Me.ExLabel116.Name = "ExLabel116"
        Me.ExLabel116.Size = New System.Drawing.Size(89, 22)
        Me.ExLabel116.TabIndex = 788
        Me.ExLabel116.Text = "見積"
        Me.ExLabel116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel117
        '
        Me.ExLabel117.AutoColor = True
        Me.ExLabel117.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel117.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel117.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel117.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel117.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel117.IsKey = False
        Me.ExLabel117.IsKeyEnabled = False
        Me.ExLabel117.Location = New System.Drawing.Point(342, 219)
        Me.ExLabel117.Name = "ExLabel117"
    End Sub

End Class
