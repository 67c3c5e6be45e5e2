Partial Class MMX104
    Inherits CommonForm.MasterForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Me.num_KAKO1_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO1_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO1_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO1_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO1_GENKA.HighlightText = True
        Me.num_KAKO1_GENKA.IsKey = False
        Me.num_KAKO1_GENKA.IsKeyEnabled = True
        Me.num_KAKO1_GENKA.Location = New System.Drawing.Point(342, 241)
        Me.num_KAKO1_GENKA.Name = "num_KAKO1_GENKA"
        Me.num_KAKO1_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO1_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO1_GENKA.Spin.AllowSpin = False
        Me.num_KAKO1_GENKA.TabIndex = 47
        Me.num_KAKO1_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAMINE_MITSU
        '
        Me.num_KAMINE_MITSU.AutoColor = True
        Me.num_KAMINE_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE_MITSU.DropDown.AllowDrop = False
        Me.num_KAMINE_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE_MITSU.HighlightText = True
        Me.num_KAMINE_MITSU.IsKey = False
        Me.num_KAMINE_MITSU.IsKeyEnabled = True
        Me.num_KAMINE_MITSU.Location = New System.Drawing.Point(548, 106)
        Me.num_KAMINE_MITSU.Name = "num_KAMINE_MITSU"
        Me.num_KAMINE_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE_MITSU.Spin.AllowSpin = False
        Me.num_KAMINE_MITSU.TabIndex = 11
        Me.num_KAMINE_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAMINE_GENKA
        '
        Me.num_KAMINE_GENKA.AutoColor = True
        Me.num_KAMINE_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAMINE_GENKA.DropDown.AllowDrop = False
        Me.num_KAMINE_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAMINE_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAMINE_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAMINE_GENKA.HighlightText = True
        Me.num_KAMINE_GENKA.IsKey = False
        Me.num_KAMINE_GENKA.IsKeyEnabled = True
        Me.num_KAMINE_GENKA.Location = New System.Drawing.Point(460, 106)
        Me.num_KAMINE_GENKA.Name = "num_KAMINE_GENKA"
        Me.num_KAMINE_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAMINE_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAMINE_GENKA.Spin.AllowSpin = False
        Me.num_KAMINE_GENKA.TabIndex = 10
        Me.num_KAMINE_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_INSATSUHI2_TANKA
        '
        Me.num_INSATSUHI2_TANKA.AutoColor = True
        Me.num_INSATSUHI2_TANKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_INSATSUHI2_TANKA.DropDown.AllowDrop = False
        Me.num_INSATSUHI2_TANKA.Fields.IntegerPart.MinDigits = 1
        Me.num_INSATSUHI2_TANKA.FocusColor = System.Drawing.Color.Empty
        Me.num_INSATSUHI2_TANKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_INSATSUHI2_TANKA.HighlightText = True
        Me.num_INSATSUHI2_TANKA.IsKey = False
        Me.num_INSATSUHI2_TANKA.IsKeyEnabled = True
        Me.num_INSATSUHI2_TANKA.Location = New System.Drawing.Point(205, 51)
        Me.num_INSATSUHI2_TANKA.Name = "num_INSATSUHI2_TANKA"
        Me.num_INSATSUHI2_TANKA.PopUpCalculator.AllowPopUp = False
        Me.num_INSATSUHI2_TANKA.Size = New System.Drawing.Size(92, 22)
        Me.num_INSATSUHI2_TANKA.Spin.AllowSpin = False
        Me.num_INSATSUHI2_TANKA.TabIndex = 3
        Me.num_INSATSUHI2_TANKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(178, 54)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 15)
        Me.Label26.TabIndex = 706
        Me.Label26.Text = "刷"
        '
        'txt_INSATSUHI2_SATSU
        '
        Me.txt_INSATSUHI2_SATSU.AutoColor = True
        Me.txt_INSATSUHI2_SATSU.DefaultColor = System.Drawing.Color.Empty
        Me.txt_INSATSUHI2_SATSU.DropDown.AllowDrop = False
        Me.txt_INSATSUHI2_SATSU.FocusColor = System.Drawing.Color.Empty
        Me.txt_INSATSUHI2_SATSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_INSATSUHI2_SATSU.HighlightText = True
        Me.txt_INSATSUHI2_SATSU.IsKey = False
        Me.txt_INSATSUHI2_SATSU.IsKeyEnabled = True
        Me.txt_INSATSUHI2_SATSU.IsZeroSupplement = False
        Me.txt_INSATSUHI2_SATSU.Location = New System.Drawing.Point(88, 51)
        Me.txt_INSATSUHI2_SATSU.Name = "txt_INSATSUHI2_SATSU"
        Me.txt_INSATSUHI2_SATSU.Size = New System.Drawing.Size(90, 22)
        Me.txt_INSATSUHI2_SATSU.TabIndex = 2
        '
        'num_INSATSUHI1_TANKA
        '
        Me.num_INSATSUHI1_TANKA.AutoColor = True
        Me.num_INSATSUHI1_TANKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_INSATSUHI1_TANKA.DropDown.AllowDrop = False
        Me.num_INSATSUHI1_TANKA.Fields.IntegerPart.MinDigits = 1
        Me.num_INSATSUHI1_TANKA.FocusColor = System.Drawing.Color.Empty
        Me.num_INSATSUHI1_TANKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_INSATSUHI1_TANKA.HighlightText = True
        Me.num_INSATSUHI1_TANKA.IsKey = False
        Me.num_INSATSUHI1_TANKA.IsKeyEnabled = True
        Me.num_INSATSUHI1_TANKA.Location = New System.Drawing.Point(205, 29)
        Me.num_INSATSUHI1_TANKA.Name = "num_INSATSUHI1_TANKA"
        Me.num_INSATSUHI1_TANKA.PopUpCalculator.AllowPopUp = False
        Me.num_INSATSUHI1_TANKA.Size = New System.Drawing.Size(92, 22)
        Me.num_INSATSUHI1_TANKA.Spin.AllowSpin = False
        Me.num_INSATSUHI1_TANKA.TabIndex = 1
        Me.num_INSATSUHI1_TANKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(178, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 15)
        Me.Label27.TabIndex = 703
        Me.Label27.Text = "刷"
        '
        'btn_KAKO1_CODE
        '
        Me.btn_KAKO1_CODE.AutoColor = True
        Me.btn_KAKO1_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO1_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO1_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO1_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO1_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO1_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO1_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO1_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO1_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO1_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO1_CODE.IsKey = False
        Me.btn_KAKO1_CODE.IsKeyEnabled = True
        Me.btn_KAKO1_CODE.Location = New System.Drawing.Point(109, 241)
        Me.btn_KAKO1_CODE.Name = "btn_KAKO1_CODE"
        Me.btn_KAKO1_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO1_CODE.TabIndex = 45
        Me.btn_KAKO1_CODE.TabStop = False
        Me.btn_KAKO1_CODE.Tag = "707"
        Me.btn_KAKO1_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel76
        '
        Me.ExLabel76.AutoColor = True
        Me.ExLabel76.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel76.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel76.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel76.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel76.IsKey = False
        Me.ExLabel76.IsKeyEnabled = False
        Me.ExLabel76.Location = New System.Drawing.Point(6, 241)
        Me.ExLabel76.Name = "ExLabel76"
        Me.ExLabel76.Size = New System.Drawing.Size(59, 22)
        Me.ExLabel76.TabIndex = 672
        Me.ExLabel76.Text = "①"
        Me.ExLabel76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAKO1_CODE
        '
        Me.txt_KAKO1_CODE.AutoColor = True
        Me.txt_KAKO1_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO1_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO1_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO1_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO1_CODE.HighlightText = True
        Me.txt_KAKO1_CODE.IsKey = False
        Me.txt_KAKO1_CODE.IsKeyEnabled = True
        Me.txt_KAKO1_CODE.IsZeroSupplement = False
        Me.txt_KAKO1_CODE.Location = New System.Drawing.Point(65, 241)
        Me.txt_KAKO1_CODE.Name = "txt_KAKO1_CODE"
        Me.txt_KAKO1_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO1_CODE.TabIndex = 44
        Me.txt_KAKO1_CODE.Tag = "707"
        Me.txt_KAKO1_CODE.Text = "9999"
        '
        'txt_KAKO1_NAME
        '
        Me.txt_KAKO1_NAME.AutoColor = True
        Me.txt_KAKO1_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO1_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO1_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO1_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO1_NAME.HighlightText = True
        Me.txt_KAKO1_NAME.IsKey = False
        Me.txt_KAKO1_NAME.IsKeyEnabled = True
        Me.txt_KAKO1_NAME.IsZeroSupplement = False
        Me.txt_KAKO1_NAME.Location = New System.Drawing.Point(141, 241)
        Me.txt_KAKO1_NAME.Name = "txt_KAKO1_NAME"
        Me.txt_KAKO1_NAME.Size = New System.Drawing.Size(201, 22)
        Me.txt_KAKO1_NAME.TabIndex = 46
        '
        'btn_KAMINE_SURYO
        '
        Me.btn_KAMINE_SURYO.AutoColor = True
        Me.btn_KAMINE_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE_SURYO.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE_SURYO.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE_SURYO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE_SURYO.ImageKey = "さがす.png"
        Me.btn_KAMINE_SURYO.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE_SURYO.ImageOffKey = "さがす.png"
        Me.btn_KAMINE_SURYO.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE_SURYO.IsKey = False
        Me.btn_KAMINE_SURYO.IsKeyEnabled = True
        Me.btn_KAMINE_SURYO.Location = New System.Drawing.Point(428, 107)
        Me.btn_KAMINE_SURYO.Name = "btn_KAMINE_SURYO"
        Me.btn_KAMINE_SURYO.Size = New System.Drawing.Size(32, 20)
        Me.btn_KAMINE_SURYO.TabIndex = 9
        Me.btn_KAMINE_SURYO.TabStop = False
        Me.btn_KAMINE_SURYO.Tag = "708"
        Me.btn_KAMINE_SURYO.UseVisualStyleBackColor = True
        '
        'btn_KAMINE_CODE
        '
        Me.btn_KAMINE_CODE.AutoColor = True
        Me.btn_KAMINE_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAMINE_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAMINE_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAMINE_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAMINE_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAMINE_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAMINE_CODE.ImageKey = "さがす.png"
        Me.btn_KAMINE_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAMINE_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAMINE_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAMINE_CODE.IsKey = False
        Me.btn_KAMINE_CODE.IsKeyEnabled = True
        Me.btn_KAMINE_CODE.Location = New System.Drawing.Point(109, 105)
        Me.btn_KAMINE_CODE.Name = "btn_KAMINE_CODE"
        Me.btn_KAMINE_CODE.Size = New System.Drawing.Size(32, 20)
        Me.btn_KAMINE_CODE.TabIndex = 5
        Me.btn_KAMINE_CODE.TabStop = False
        Me.btn_KAMINE_CODE.Tag = "706"
        Me.btn_KAMINE_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel79
        '
        Me.ExLabel79.AutoColor = True
        Me.ExLabel79.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel79.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel79.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel79.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel79.IsKey = False
        Me.ExLabel79.IsKeyEnabled = False
        Me.ExLabel79.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel79.Name = "ExLabel79"
        Me.ExLabel79.Size = New System.Drawing.Size(182, 21)
        Me.ExLabel79.TabIndex = 204
        Me.ExLabel79.Text = "加　工　値　段"
        Me.ExLabel79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel104
        '
        Me.ExLabel104.AutoColor = True
        Me.ExLabel104.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel104.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel104.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel104.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel104.IsKey = False
        Me.ExLabel104.IsKeyEnabled = False
        Me.ExLabel104.Location = New System.Drawing.Point(548, 83)
        Me.ExLabel104.Name = "ExLabel104"
        Me.ExLabel104.Size = New System.Drawing.Size(89, 22)
        Me.ExLabel104.TabIndex = 661
        Me.ExLabel104.Text = "見積"
        Me.ExLabel104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel105
        '
        Me.ExLabel105.AutoColor = True
        Me.ExLabel105.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel105.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel105.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel105.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel105.IsKey = False
        Me.ExLabel105.IsKeyEnabled = False
        Me.ExLabel105.Location = New System.Drawing.Point(461, 83)
        Me.ExLabel105.Name = "ExLabel105"
        Me.ExLabel105.Size = New System.Drawing.Size(87, 22)
        Me.ExLabel105.TabIndex = 661
        Me.ExLabel105.Text = "原価"
        Me.ExLabel105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel107
        '
        Me.ExLabel107.AutoColor = True
        Me.ExLabel107.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel107.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel107.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel107.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel107.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel107.IsKey = False
        Me.ExLabel107.IsKeyEnabled = False
        Me.ExLabel107.Location = New System.Drawing.Point(6, 83)
        Me.ExLabel107.Name = "ExLabel107"
        Me.ExLabel107.Size = New System.Drawing.Size(454, 22)
        Me.ExLabel107.TabIndex = 661
        Me.ExLabel107.Text = "紙　値　段"
        Me.ExLabel107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAMINE_CODE
        '
        Me.txt_KAMINE_CODE.AutoColor = True
        Me.txt_KAMINE_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE_CODE.DropDown.AllowDrop = False
        Me.txt_KAMINE_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE_CODE.HighlightText = True
        Me.txt_KAMINE_CODE.IsKey = False
        Me.txt_KAMINE_CODE.IsKeyEnabled = True
        Me.txt_KAMINE_CODE.IsZeroSupplement = False
        Me.txt_KAMINE_CODE.Location = New System.Drawing.Point(65, 105)
        Me.txt_KAMINE_CODE.Name = "txt_KAMINE_CODE"
        Me.txt_KAMINE_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAMINE_CODE.TabIndex = 4
        Me.txt_KAMINE_CODE.Tag = "706"
        Me.txt_KAMINE_CODE.Text = "9999"
        '
        'ExLabel112
        '
        Me.ExLabel112.AutoColor = True
        Me.ExLabel112.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel112.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel112.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel112.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel112.IsKey = False
        Me.ExLabel112.IsKeyEnabled = False
        Me.ExLabel112.Location = New System.Drawing.Point(6, 29)
        Me.ExLabel112.Name = "ExLabel112"
        Me.ExLabel112.Size = New System.Drawing.Size(82, 44)
        Me.ExLabel112.TabIndex = 661
        Me.ExLabel112.Text = "印刷費"
        Me.ExLabel112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_KAMINE_SURYO
        '
        Me.txt_KAMINE_SURYO.AutoColor = True
        Me.txt_KAMINE_SURYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE_SURYO.DropDown.AllowDrop = False
        Me.txt_KAMINE_SURYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE_SURYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE_SURYO.HighlightText = True
        Me.txt_KAMINE_SURYO.IsKey = False
        Me.txt_KAMINE_SURYO.IsKeyEnabled = True
        Me.txt_KAMINE_SURYO.IsZeroSupplement = False
        Me.txt_KAMINE_SURYO.Location = New System.Drawing.Point(373, 106)
        Me.txt_KAMINE_SURYO.Name = "txt_KAMINE_SURYO"
        Me.txt_KAMINE_SURYO.Size = New System.Drawing.Size(55, 22)
        Me.txt_KAMINE_SURYO.TabIndex = 8
        Me.txt_KAMINE_SURYO.Text = "1234"
        '
        'txt_INSATSUHI1_SATSU
        '
        Me.txt_INSATSUHI1_SATSU.AutoColor = True
        Me.txt_INSATSUHI1_SATSU.DefaultColor = System.Drawing.Color.Empty
        Me.txt_INSATSUHI1_SATSU.DropDown.AllowDrop = False
        Me.txt_INSATSUHI1_SATSU.FocusColor = System.Drawing.Color.Empty
        Me.txt_INSATSUHI1_SATSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_INSATSUHI1_SATSU.HighlightText = True
        Me.txt_INSATSUHI1_SATSU.IsKey = False
        Me.txt_INSATSUHI1_SATSU.IsKeyEnabled = True
        Me.txt_INSATSUHI1_SATSU.IsZeroSupplement = False
        Me.txt_INSATSUHI1_SATSU.Location = New System.Drawing.Point(88, 29)
        Me.txt_INSATSUHI1_SATSU.Name = "txt_INSATSUHI1_SATSU"
        Me.txt_INSATSUHI1_SATSU.Size = New System.Drawing.Size(90, 22)
        Me.txt_INSATSUHI1_SATSU.TabIndex = 0
        '
        'txt_KAMINE_NAME
        '
        Me.txt_KAMINE_NAME.AutoColor = True
        Me.txt_KAMINE_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAMINE_NAME.DropDown.AllowDrop = False
        Me.txt_KAMINE_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAMINE_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAMINE_NAME.HighlightText = True
        Me.txt_KAMINE_NAME.IsKey = False
        Me.txt_KAMINE_NAME.IsKeyEnabled = True
        Me.txt_KAMINE_NAME.IsZeroSupplement = False
        Me.txt_KAMINE_NAME.Location = New System.Drawing.Point(141, 105)
        Me.txt_KAMINE_NAME.Name = "txt_KAMINE_NAME"
        Me.txt_KAMINE_NAME.Size = New System.Drawing.Size(114, 22)
        Me.txt_KAMINE_NAME.TabIndex = 6
        '
        'btnRirekiCopy
        '
        Me.btnRirekiCopy.AutoColor = True
        Me.btnRirekiCopy.BackColor = System.Drawing.Color.Transparent
        Me.btnRirekiCopy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRirekiCopy.DefaultColor = System.Drawing.Color.Empty
        Me.btnRirekiCopy.Enabled = False
        Me.btnRirekiCopy.FlatAppearance.BorderSize = 0
        Me.btnRirekiCopy.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnRirekiCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRirekiCopy.FocusColor = System.Drawing.Color.Empty
        Me.btnRirekiCopy.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRirekiCopy.ForeColor = System.Drawing.Color.White
        Me.btnRirekiCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRirekiCopy.ImageKey = "汎用ボタン.png"
        Me.btnRirekiCopy.ImageList = Me.ImageList2
        Me.btnRirekiCopy.ImageOffKey = "汎用ボタン.png"
        Me.btnRirekiCopy.ImageOnKey = "汎用ボタンON.png"
        Me.btnRirekiCopy.IsKey = False
        Me.btnRirekiCopy.IsKeyEnabled = True
        Me.btnRirekiCopy.Location = New System.Drawing.Point(802, 210)
        Me.btnRirekiCopy.Name = "btnRirekiCopy"
        Me.btnRirekiCopy.Size = New System.Drawing.Size(206, 25)
        Me.btnRirekiCopy.TabIndex = 680
        Me.btnRirekiCopy.TabStop = False
        Me.btnRirekiCopy.Text = "［原価計算から取込］"
        Me.btnRirekiCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRirekiCopy.UseVisualStyleBackColor = False
        '
        'btnPrintLaser
        '
        Me.btnPrintLaser.AutoColor = True
        Me.btnPrintLaser.BackColor = System.Drawing.Color.Olive
        Me.btnPrintLaser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintLaser.DefaultColor = System.Drawing.Color.Empty
        Me.btnPrintLaser.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnPrintLaser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintLaser.FocusColor = System.Drawing.Color.Empty
        Me.btnPrintLaser.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrintLaser.ImageOffKey = ""
        Me.btnPrintLaser.ImageOnKey = ""
        Me.btnPrintLaser.IsKey = False
        Me.btnPrintLaser.IsKeyEnabled = False
        Me.btnPrintLaser.Location = New System.Drawing.Point(932, 89)
        Me.btnPrintLaser.Name = "btnPrintLaser"
        Me.btnPrintLaser.Size = New System.Drawing.Size(74, 30)
        Me.btnPrintLaser.TabIndex = 681
        Me.btnPrintLaser.TabStop = False
        Me.btnPrintLaser.Text = "レーザー"
        Me.btnPrintLaser.UseVisualStyleBackColor = False
        '
        'btnPrintTractor
        '
        Me.btnPrintTractor.AutoColor = True
        Me.btnPrintTractor.BackColor = System.Drawing.Color.Olive
        Me.btnPrintTractor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintTractor.DefaultColor = System.Drawing.Color.Empty
        Me.btnPrintTractor.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnPrintTractor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintTractor.FocusColor = System.Drawing.Color.Empty
        Me.btnPrintTractor.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrintTractor.ImageOffKey = ""
        Me.btnPrintTractor.ImageOnKey = ""
        Me.btnPrintTractor.IsKey = False
        Me.btnPrintTractor.IsKeyEnabled = False
        Me.btnPrintTractor.Location = New System.Drawing.Point(866, 88)
        Me.btnPrintTractor.Name = "btnPrintTractor"
        Me.btnPrintTractor.Size = New System.Drawing.Size(60, 30)
        Me.btnPrintTractor.TabIndex = 682
        Me.btnPrintTractor.TabStop = False
        Me.btnPrintTractor.Text = "ドット"
        Me.btnPrintTractor.UseVisualStyleBackColor = False
        '
        'btnPrintNothing
        '
        Me.btnPrintNothing.AutoColor = True
        Me.btnPrintNothing.BackColor = System.Drawing.Color.Yellow
        Me.btnPrintNothing.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintNothing.DefaultColor = System.Drawing.Color.Empty
        Me.btnPrintNothing.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnPrintNothing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintNothing.FocusColor = System.Drawing.Color.Empty
        Me.btnPrintNothing.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPrintNothing.ImageOffKey = ""
        Me.btnPrintNothing.ImageOnKey = ""
        Me.btnPrintNothing.IsKey = False
        Me.btnPrintNothing.IsKeyEnabled = False
        Me.btnPrintNothing.Location = New System.Drawing.Point(932, 121)
        Me.btnPrintNothing.Name = "btnPrintNothing"
        Me.btnPrintNothing.Size = New System.Drawing.Size(75, 30)
        Me.btnPrintNothing.TabIndex = 683
        Me.btnPrintNothing.TabStop = False
        Me.btnPrintNothing.Text = "発行無"
        Me.btnPrintNothing.UseVisualStyleBackColor = False
        '
        'cbx1
        '
        Me.cbx1.AutoColor = True
        Me.cbx1.AutoSize = True
        Me.cbx1.Checked = True
        Me.cbx1.CheckedValue = "1"
        Me.cbx1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx1.DefaultColor = System.Drawing.Color.Empty
        Me.cbx1.FocusColor = System.Drawing.Color.Empty
        Me.cbx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx1.IsKey = False
        Me.cbx1.IsKeyEnabled = True
        Me.cbx1.Location = New System.Drawing.Point(556, 147)
        Me.cbx1.Name = "cbx1"
        Me.cbx1.Size = New System.Drawing.Size(74, 19)
        Me.cbx1.TabIndex = 684
        Me.cbx1.Text = "紙質①"
        Me.cbx1.UncheckedValue = "0"
        Me.cbx1.UseVisualStyleBackColor = True
        Me.cbx1.Visible = False
        '
        'cbx2
        '
        Me.cbx2.AutoColor = True
        Me.cbx2.AutoSize = True
        Me.cbx2.Checked = True
        Me.cbx2.CheckedValue = "1"
        Me.cbx2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx2.DefaultColor = System.Drawing.Color.Empty
        Me.cbx2.FocusColor = System.Drawing.Color.Empty
        Me.cbx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx2.IsKey = False
        Me.cbx2.IsKeyEnabled = True
        Me.cbx2.Location = New System.Drawing.Point(553, 172)
        Me.cbx2.Name = "cbx2"
        Me.cbx2.Size = New System.Drawing.Size(74, 19)
        Me.cbx2.TabIndex = 685
        Me.cbx2.Text = "紙質②"
        Me.cbx2.UncheckedValue = "0"
        Me.cbx2.UseVisualStyleBackColor = True
        Me.cbx2.Visible = False
        '
        'cbx3
        '
        Me.cbx3.AutoColor = True
        Me.cbx3.AutoSize = True
        Me.cbx3.Checked = True
        Me.cbx3.CheckedValue = "1"
        Me.cbx3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbx3.DefaultColor = System.Drawing.Color.Empty
        Me.cbx3.FocusColor = System.Drawing.Color.Empty
        Me.cbx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx3.IsKey = False
        Me.cbx3.IsKeyEnabled = True
        Me.cbx3.Location = New System.Drawing.Point(553, 195)
        Me.cbx3.Name = "cbx3"
        Me.cbx3.Size = New System.Drawing.Size(74, 19)
        Me.cbx3.TabIndex = 686
        Me.cbx3.Text = "紙質③"
        Me.cbx3.UncheckedValue = "0"
        Me.cbx3.UseVisualStyleBackColor = True
        Me.cbx3.Visible = False
        '
        'ExLabel95
        '
        Me.ExLabel95.AutoColor = True
        Me.ExLabel95.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel95.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel95.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel95.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExLabel95.IsKey = False
        Me.ExLabel95.IsKeyEnabled = False
        Me.ExLabel95.Location = New System.Drawing.Point(566, 87)
        Me.ExLabel95.Name = "ExLabel95"
        Me.ExLabel95.Size = New System.Drawing.Size(21, 64)
        Me.ExLabel95.TabIndex = 687
        Me.ExLabel95.Text = "断裁指示"
        Me.ExLabel95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel95.Visible = False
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
        Me.num_IdEda.Location = New System.Drawing.Point(489, 139)
        Me.num_IdEda.Name = "num_IdEda"
        Me.num_IdEda.PopUpCalculator.AllowPopUp = False
        Me.num_IdEda.Size = New System.Drawing.Size(28, 23)
        Me.num_IdEda.TabIndex = 3
        '
        'ExLabel96
        '
        Me.ExLabel96.AutoColor = True
        Me.ExLabel96.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel96.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel96.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel96.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel96.ForeColor = System.Drawing.Color.Red
        Me.ExLabel96.IsKey = False
        Me.ExLabel96.IsKeyEnabled = False
        Me.ExLabel96.Location = New System.Drawing.Point(461, 139)
        Me.ExLabel96.Name = "ExLabel96"
        Me.ExLabel96.Size = New System.Drawing.Size(25, 23)
        Me.ExLabel96.TabIndex = 703
        Me.ExLabel96.Text = "枝"
        Me.ExLabel96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.txt_Mitsumori_Id.Location = New System.Drawing.Point(114, 139)
        Me.txt_Mitsumori_Id.Name = "txt_Mitsumori_Id"
        Me.txt_Mitsumori_Id.Size = New System.Drawing.Size(347, 23)
        Me.txt_Mitsumori_Id.TabIndex = 2
        Me.txt_Mitsumori_Id.Text = "あいうえおかきくけこさしすせそたちつてと"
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
        Me.dte_MitsumoriYmd.Location = New System.Drawing.Point(114, 113)
        Me.dte_MitsumoriYmd.Name = "dte_MitsumoriYmd"
        Me.dte_MitsumoriYmd.Size = New System.Drawing.Size(212, 23)
        Me.dte_MitsumoriYmd.TabIndex = 1
        Me.dte_MitsumoriYmd.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'ExLabel97
        '
        Me.ExLabel97.AutoColor = True
        Me.ExLabel97.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel97.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel97.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel97.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel97.ForeColor = System.Drawing.Color.Red
        Me.ExLabel97.IsKey = False
        Me.ExLabel97.IsKeyEnabled = False
        Me.ExLabel97.Location = New System.Drawing.Point(9, 114)
        Me.ExLabel97.Name = "ExLabel97"
        Me.ExLabel97.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel97.TabIndex = 701
        Me.ExLabel97.Text = "計算日"
        Me.ExLabel97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel98
        '
        Me.ExLabel98.AutoColor = True
        Me.ExLabel98.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel98.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel98.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel98.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel98.ForeColor = System.Drawing.Color.Red
        Me.ExLabel98.IsKey = False
        Me.ExLabel98.IsKeyEnabled = False
        Me.ExLabel98.Location = New System.Drawing.Point(9, 139)
        Me.ExLabel98.Name = "ExLabel98"
        Me.ExLabel98.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel98.TabIndex = 700
        Me.ExLabel98.Text = "見積ID"
        Me.ExLabel98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnSearch_MitsumoriID.Location = New System.Drawing.Point(514, 134)
        Me.btnSearch_MitsumoriID.Name = "btnSearch_MitsumoriID"
        Me.btnSearch_MitsumoriID.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_MitsumoriID.TabIndex = 702
        Me.btnSearch_MitsumoriID.TabStop = False
        Me.btnSearch_MitsumoriID.UseVisualStyleBackColor = False
        '
        'lbl_EditMsg
        '
        Me.lbl_EditMsg.AutoSize = True
        Me.lbl_EditMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_EditMsg.ForeColor = System.Drawing.Color.Red
        Me.lbl_EditMsg.Location = New System.Drawing.Point(276, 224)
        Me.lbl_EditMsg.Name = "lbl_EditMsg"
        Me.lbl_EditMsg.Size = New System.Drawing.Size(312, 16)
        Me.lbl_EditMsg.TabIndex = 79
        Me.lbl_EditMsg.Text = "既に登録されている印刷伝票の編集です。"
        '
        'txt_TKCODE_PAR
        '
        Me.txt_TKCODE_PAR.AutoColor = True
        Me.txt_TKCODE_PAR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TKCODE_PAR.DropDown.AllowDrop = False
        Me.txt_TKCODE_PAR.FocusColor = System.Drawing.Color.Empty
        Me.txt_TKCODE_PAR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TKCODE_PAR.HighlightText = True
    End Sub
End Class
