Partial Class MMX104
    Inherits CommonForm.MasterForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '  変更するには、Windows フォーム デザイナーを使用します。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'txt_BETSU9_CODE
        '
        Me.txt_BETSU9_CODE.Text = "9999"
        '
        'txt_BETSU9_BAIKASTR
        '
        Me.txt_BETSU9_BAIKASTR.AutoColor = True
        Me.txt_BETSU9_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU9_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU9_BAIKASTR.HighlightText = True
        Me.txt_BETSU9_BAIKASTR.IsKey = False
        Me.txt_BETSU9_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU9_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU9_BAIKASTR.Location = New System.Drawing.Point(598, 226)
        Me.txt_BETSU9_BAIKASTR.Name = "txt_BETSU9_BAIKASTR"
        Me.txt_BETSU9_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU9_BAIKASTR.TabIndex = 49
        '
        'txt_BETSU9_GENKASTR
        '
        Me.txt_BETSU9_GENKASTR.AutoColor = True
        Me.txt_BETSU9_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU9_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU9_GENKASTR.HighlightText = True
        Me.txt_BETSU9_GENKASTR.IsKey = False
        Me.txt_BETSU9_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU9_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU9_GENKASTR.Location = New System.Drawing.Point(404, 226)
        Me.txt_BETSU9_GENKASTR.Name = "txt_BETSU9_GENKASTR"
        Me.txt_BETSU9_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU9_GENKASTR.TabIndex = 48
        '
        'txt_BETSU9_NAME
        '
        Me.txt_BETSU9_NAME.AutoColor = True
        Me.txt_BETSU9_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU9_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU9_NAME.HighlightText = True
        Me.txt_BETSU9_NAME.IsKey = False
        Me.txt_BETSU9_NAME.IsKeyEnabled = True
        Me.txt_BETSU9_NAME.IsZeroSupplement = False
        Me.txt_BETSU9_NAME.Location = New System.Drawing.Point(210, 226)
        Me.txt_BETSU9_NAME.Name = "txt_BETSU9_NAME"
        Me.txt_BETSU9_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU9_NAME.TabIndex = 47
        '
        'ExLabel92
        '
        Me.ExLabel92.AutoColor = True
        Me.ExLabel92.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel92.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel92.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel92.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel92.IsKey = False
        Me.ExLabel92.IsKeyEnabled = False
        Me.ExLabel92.Location = New System.Drawing.Point(6, 160)
        Me.ExLabel92.Name = "ExLabel92"
        Me.ExLabel92.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel92.TabIndex = 726
        Me.ExLabel92.Text = "木　型"
        Me.ExLabel92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU9_TEKIYO
        '
        Me.txt_BETSU9_TEKIYO.AutoColor = True
        Me.txt_BETSU9_TEKIYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_TEKIYO.DropDown.AllowDrop = False
        Me.txt_BETSU9_TEKIYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU9_TEKIYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU9_TEKIYO.HighlightText = True
        Me.txt_BETSU9_TEKIYO.IsKey = False
        Me.txt_BETSU9_TEKIYO.IsKeyEnabled = True
        Me.txt_BETSU9_TEKIYO.IsZeroSupplement = False
        Me.txt_BETSU9_TEKIYO.Location = New System.Drawing.Point(6, 226)
        Me.txt_BETSU9_TEKIYO.Name = "txt_BETSU9_TEKIYO"
        Me.txt_BETSU9_TEKIYO.Size = New System.Drawing.Size(123, 22)
        Me.txt_BETSU9_TEKIYO.TabIndex = 44
        '
        'ExLabel51
        '
        Me.ExLabel51.AutoColor = True
        Me.ExLabel51.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel51.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel51.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel51.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel51.IsKey = False
        Me.ExLabel51.IsKeyEnabled = False
        Me.ExLabel51.Location = New System.Drawing.Point(572, 204)
        Me.ExLabel51.Name = "ExLabel51"
        Me.ExLabel51.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel51.TabIndex = 724
        Me.ExLabel51.Text = "売"
        Me.ExLabel51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU8_CODE
        '
        Me.btn_BETSU8_CODE.AutoColor = True
        Me.btn_BETSU8_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU8_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU8_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU8_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU8_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU8_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU8_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU8_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU8_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU8_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU8_CODE.IsKey = False
        Me.btn_BETSU8_CODE.IsKeyEnabled = True
        Me.btn_BETSU8_CODE.Location = New System.Drawing.Point(178, 204)
        Me.btn_BETSU8_CODE.Name = "btn_BETSU8_CODE"
        Me.btn_BETSU8_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU8_CODE.TabIndex = 40
        Me.btn_BETSU8_CODE.TabStop = False
        Me.btn_BETSU8_CODE.Tag = "705"
        Me.btn_BETSU8_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel91
        '
        Me.ExLabel91.AutoColor = True
        Me.ExLabel91.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel91.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel91.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel91.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel91.IsKey = False
        Me.ExLabel91.IsKeyEnabled = False
        Me.ExLabel91.Location = New System.Drawing.Point(378, 204)
        Me.ExLabel91.Name = "ExLabel91"
        Me.ExLabel91.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel91.TabIndex = 723
        Me.ExLabel91.Text = "入"
        Me.ExLabel91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU8_CODE
        '
        Me.txt_BETSU8_CODE.AutoColor = True
        Me.txt_BETSU8_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU8_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU8_CODE.HighlightText = True
        Me.txt_BETSU8_CODE.IsKey = False
        Me.txt_BETSU8_CODE.IsKeyEnabled = True
        Me.txt_BETSU8_CODE.IsZeroSupplement = False
        Me.txt_BETSU8_CODE.Location = New System.Drawing.Point(129, 204)
        Me.txt_BETSU8_CODE.Name = "txt_BETSU8_CODE"
        Me.txt_BETSU8_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU8_CODE.TabIndex = 39
        Me.txt_BETSU8_CODE.Tag = "705"
        Me.txt_BETSU8_CODE.Text = "9999"
        '
        'txt_BETSU8_BAIKASTR
        '
        Me.txt_BETSU8_BAIKASTR.AutoColor = True
        Me.txt_BETSU8_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU8_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU8_BAIKASTR.HighlightText = True
        Me.txt_BETSU8_BAIKASTR.IsKey = False
        Me.txt_BETSU8_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU8_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU8_BAIKASTR.Location = New System.Drawing.Point(598, 204)
        Me.txt_BETSU8_BAIKASTR.Name = "txt_BETSU8_BAIKASTR"
        Me.txt_BETSU8_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU8_BAIKASTR.TabIndex = 43
        '
        'txt_BETSU8_GENKASTR
        '
        Me.txt_BETSU8_GENKASTR.AutoColor = True
        Me.txt_BETSU8_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU8_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU8_GENKASTR.HighlightText = True
        Me.txt_BETSU8_GENKASTR.IsKey = False
        Me.txt_BETSU8_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU8_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU8_GENKASTR.Location = New System.Drawing.Point(404, 204)
        Me.txt_BETSU8_GENKASTR.Name = "txt_BETSU8_GENKASTR"
        Me.txt_BETSU8_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU8_GENKASTR.TabIndex = 42
        '
        'txt_BETSU8_NAME
        '
        Me.txt_BETSU8_NAME.AutoColor = True
        Me.txt_BETSU8_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU8_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU8_NAME.HighlightText = True
        Me.txt_BETSU8_NAME.IsKey = False
        Me.txt_BETSU8_NAME.IsKeyEnabled = True
        Me.txt_BETSU8_NAME.IsZeroSupplement = False
        Me.txt_BETSU8_NAME.Location = New System.Drawing.Point(210, 204)
        Me.txt_BETSU8_NAME.Name = "txt_BETSU8_NAME"
        Me.txt_BETSU8_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU8_NAME.TabIndex = 41
        '
        'ExLabel89
        '
        Me.ExLabel89.AutoColor = True
        Me.ExLabel89.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel89.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel89.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel89.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel89.IsKey = False
        Me.ExLabel89.IsKeyEnabled = False
        Me.ExLabel89.Location = New System.Drawing.Point(572, 182)
        Me.ExLabel89.Name = "ExLabel89"
        Me.ExLabel89.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel89.TabIndex = 716
        Me.ExLabel89.Text = "売"
        Me.ExLabel89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU7_CODE
        '
        Me.btn_BETSU7_CODE.AutoColor = True
        Me.btn_BETSU7_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU7_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU7_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU7_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU7_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU7_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU7_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU7_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU7_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU7_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU7_CODE.IsKey = False
        Me.btn_BETSU7_CODE.IsKeyEnabled = True
        Me.btn_BETSU7_CODE.Location = New System.Drawing.Point(178, 182)
        Me.btn_BETSU7_CODE.Name = "btn_BETSU7_CODE"
        Me.btn_BETSU7_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU7_CODE.TabIndex = 34
        Me.btn_BETSU7_CODE.TabStop = False
        Me.btn_BETSU7_CODE.Tag = "705"
        Me.btn_BETSU7_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel90
        '
        Me.ExLabel90.AutoColor = True
        Me.ExLabel90.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel90.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel90.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel90.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel90.IsKey = False
        Me.ExLabel90.IsKeyEnabled = False
        Me.ExLabel90.Location = New System.Drawing.Point(378, 182)
        Me.ExLabel90.Name = "ExLabel90"
        Me.ExLabel90.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel90.TabIndex = 710
        Me.ExLabel90.Text = "入"
        Me.ExLabel90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU7_CODE
        '
        Me.txt_BETSU7_CODE.AutoColor = True
        Me.txt_BETSU7_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU7_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU7_CODE.HighlightText = True
        Me.txt_BETSU7_CODE.IsKey = False
        Me.txt_BETSU7_CODE.IsKeyEnabled = True
        Me.txt_BETSU7_CODE.IsZeroSupplement = False
        Me.txt_BETSU7_CODE.Location = New System.Drawing.Point(129, 182)
        Me.txt_BETSU7_CODE.Name = "txt_BETSU7_CODE"
        Me.txt_BETSU7_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU7_CODE.TabIndex = 33
        Me.txt_BETSU7_CODE.Tag = "705"
        Me.txt_BETSU7_CODE.Text = "9999"
        '
        'txt_BETSU7_BAIKASTR
        '
        Me.txt_BETSU7_BAIKASTR.AutoColor = True
        Me.txt_BETSU7_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU7_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU7_BAIKASTR.HighlightText = True
        Me.txt_BETSU7_BAIKASTR.IsKey = False
        Me.txt_BETSU7_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU7_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU7_BAIKASTR.Location = New System.Drawing.Point(598, 182)
        Me.txt_BETSU7_BAIKASTR.Name = "txt_BETSU7_BAIKASTR"
        Me.txt_BETSU7_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU7_BAIKASTR.TabIndex = 37
        '
        'txt_BETSU7_GENKASTR
        '
        Me.txt_BETSU7_GENKASTR.AutoColor = True
        Me.txt_BETSU7_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU7_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU7_GENKASTR.HighlightText = True
        Me.txt_BETSU7_GENKASTR.IsKey = False
        Me.txt_BETSU7_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU7_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU7_GENKASTR.Location = New System.Drawing.Point(404, 182)
        Me.txt_BETSU7_GENKASTR.Name = "txt_BETSU7_GENKASTR"
        Me.txt_BETSU7_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU7_GENKASTR.TabIndex = 36
        '
        'txt_BETSU8_TEKIYO
        '
        Me.txt_BETSU8_TEKIYO.AutoColor = True
        Me.txt_BETSU8_TEKIYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_TEKIYO.DropDown.AllowDrop = False
        Me.txt_BETSU8_TEKIYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU8_TEKIYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU8_TEKIYO.HighlightText = True
        Me.txt_BETSU8_TEKIYO.IsKey = False
        Me.txt_BETSU8_TEKIYO.IsKeyEnabled = True
        Me.txt_BETSU8_TEKIYO.IsZeroSupplement = False
        Me.txt_BETSU8_TEKIYO.Location = New System.Drawing.Point(6, 204)
        Me.txt_BETSU8_TEKIYO.Name = "txt_BETSU8_TEKIYO"
        Me.txt_BETSU8_TEKIYO.Size = New System.Drawing.Size(123, 22)
        Me.txt_BETSU8_TEKIYO.TabIndex = 38
        '
        'txt_BETSU7_TEKIYO
        '
        Me.txt_BETSU7_TEKIYO.AutoColor = True
        Me.txt_BETSU7_TEKIYO.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_TEKIYO.DropDown.AllowDrop = False
        Me.txt_BETSU7_TEKIYO.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_TEKIYO.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU7_TEKIYO.HighlightText = True
        Me.txt_BETSU7_TEKIYO.IsKey = False
        Me.txt_BETSU7_TEKIYO.IsKeyEnabled = True
        Me.txt_BETSU7_TEKIYO.IsZeroSupplement = False
        Me.txt_BETSU7_TEKIYO.Location = New System.Drawing.Point(6, 182)
        Me.txt_BETSU7_TEKIYO.Name = "txt_BETSU7_TEKIYO"
        Me.txt_BETSU7_TEKIYO.Size = New System.Drawing.Size(123, 22)
        Me.txt_BETSU7_TEKIYO.TabIndex = 32
        '
        'txt_BETSU7_NAME
        '
        Me.txt_BETSU7_NAME.AutoColor = True
        Me.txt_BETSU7_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU7_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU7_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU7_NAME.HighlightText = True
        Me.txt_BETSU7_NAME.IsKey = False
        Me.txt_BETSU7_NAME.IsKeyEnabled = True
        Me.txt_BETSU7_NAME.IsZeroSupplement = False
        Me.txt_BETSU7_NAME.Location = New System.Drawing.Point(210, 182)
        Me.txt_BETSU7_NAME.Name = "txt_BETSU7_NAME"
        Me.txt_BETSU7_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU7_NAME.TabIndex = 35
        '
        'ExLabel85
        '
        Me.ExLabel85.AutoColor = True
        Me.ExLabel85.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel85.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel85.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel85.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel85.IsKey = False
        Me.ExLabel85.IsKeyEnabled = False
        Me.ExLabel85.Location = New System.Drawing.Point(572, 160)
        Me.ExLabel85.Name = "ExLabel85"
        Me.ExLabel85.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel85.TabIndex = 709
        Me.ExLabel85.Text = "売"
        Me.ExLabel85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU6_CODE
        '
        Me.btn_BETSU6_CODE.AutoColor = True
        Me.btn_BETSU6_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU6_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU6_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU6_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU6_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU6_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU6_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU6_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU6_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU6_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU6_CODE.IsKey = False
        Me.btn_BETSU6_CODE.IsKeyEnabled = True
        Me.btn_BETSU6_CODE.Location = New System.Drawing.Point(178, 160)
        Me.btn_BETSU6_CODE.Name = "btn_BETSU6_CODE"
        Me.btn_BETSU6_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU6_CODE.TabIndex = 28
        Me.btn_BETSU6_CODE.TabStop = False
        Me.btn_BETSU6_CODE.Tag = "705"
        Me.btn_BETSU6_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel87
        '
        Me.ExLabel87.AutoColor = True
        Me.ExLabel87.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel87.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel87.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel87.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel87.IsKey = False
        Me.ExLabel87.IsKeyEnabled = False
        Me.ExLabel87.Location = New System.Drawing.Point(378, 160)
        Me.ExLabel87.Name = "ExLabel87"
        Me.ExLabel87.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel87.TabIndex = 703
        Me.ExLabel87.Text = "入"
        Me.ExLabel87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU6_CODE
        '
        Me.txt_BETSU6_CODE.AutoColor = True
        Me.txt_BETSU6_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU6_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU6_CODE.HighlightText = True
        Me.txt_BETSU6_CODE.IsKey = False
        Me.txt_BETSU6_CODE.IsKeyEnabled = True
        Me.txt_BETSU6_CODE.IsZeroSupplement = False
        Me.txt_BETSU6_CODE.Location = New System.Drawing.Point(129, 160)
        Me.txt_BETSU6_CODE.Name = "txt_BETSU6_CODE"
        Me.txt_BETSU6_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU6_CODE.TabIndex = 27
        Me.txt_BETSU6_CODE.Tag = "705"
        Me.txt_BETSU6_CODE.Text = "9999"
        '
        'txt_BETSU6_BAIKASTR
        '
        Me.txt_BETSU6_BAIKASTR.AutoColor = True
        Me.txt_BETSU6_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU6_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU6_BAIKASTR.HighlightText = True
        Me.txt_BETSU6_BAIKASTR.IsKey = False
        Me.txt_BETSU6_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU6_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU6_BAIKASTR.Location = New System.Drawing.Point(598, 160)
        Me.txt_BETSU6_BAIKASTR.Name = "txt_BETSU6_BAIKASTR"
        Me.txt_BETSU6_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU6_BAIKASTR.TabIndex = 31
        '
        'txt_BETSU6_GENKASTR
        '
        Me.txt_BETSU6_GENKASTR.AutoColor = True
        Me.txt_BETSU6_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU6_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU6_GENKASTR.HighlightText = True
        Me.txt_BETSU6_GENKASTR.IsKey = False
        Me.txt_BETSU6_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU6_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU6_GENKASTR.Location = New System.Drawing.Point(404, 160)
        Me.txt_BETSU6_GENKASTR.Name = "txt_BETSU6_GENKASTR"
        Me.txt_BETSU6_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU6_GENKASTR.TabIndex = 30
        '
        'txt_BETSU6_NAME
        '
        Me.txt_BETSU6_NAME.AutoColor = True
        Me.txt_BETSU6_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU6_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU6_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU6_NAME.HighlightText = True
        Me.txt_BETSU6_NAME.IsKey = False
        Me.txt_BETSU6_NAME.IsKeyEnabled = True
        Me.txt_BETSU6_NAME.IsZeroSupplement = False
        Me.txt_BETSU6_NAME.Location = New System.Drawing.Point(210, 160)
        Me.txt_BETSU6_NAME.Name = "txt_BETSU6_NAME"
        Me.txt_BETSU6_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU6_NAME.TabIndex = 29
        '
        'ExLabel82
        '
        Me.ExLabel82.AutoColor = True
        Me.ExLabel82.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel82.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel82.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel82.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel82.IsKey = False
        Me.ExLabel82.IsKeyEnabled = False
        Me.ExLabel82.Location = New System.Drawing.Point(572, 138)
        Me.ExLabel82.Name = "ExLabel82"
        Me.ExLabel82.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel82.TabIndex = 702
        Me.ExLabel82.Text = "売"
        Me.ExLabel82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU5_CODE
        '
        Me.btn_BETSU5_CODE.AutoColor = True
        Me.btn_BETSU5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU5_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU5_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU5_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU5_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU5_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU5_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU5_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU5_CODE.IsKey = False
        Me.btn_BETSU5_CODE.IsKeyEnabled = True
        Me.btn_BETSU5_CODE.Location = New System.Drawing.Point(178, 138)
        Me.btn_BETSU5_CODE.Name = "btn_BETSU5_CODE"
        Me.btn_BETSU5_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU5_CODE.TabIndex = 22
        Me.btn_BETSU5_CODE.TabStop = False
        Me.btn_BETSU5_CODE.Tag = "705"
        Me.btn_BETSU5_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel83
        '
        Me.ExLabel83.AutoColor = True
        Me.ExLabel83.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel83.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel83.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel83.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel83.IsKey = False
        Me.ExLabel83.IsKeyEnabled = False
        Me.ExLabel83.Location = New System.Drawing.Point(378, 138)
        Me.ExLabel83.Name = "ExLabel83"
        Me.ExLabel83.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel83.TabIndex = 695
        Me.ExLabel83.Text = "入"
        Me.ExLabel83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel84
        '
        Me.ExLabel84.AutoColor = True
        Me.ExLabel84.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel84.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel84.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel84.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel84.IsKey = False
        Me.ExLabel84.IsKeyEnabled = False
        Me.ExLabel84.Location = New System.Drawing.Point(6, 138)
        Me.ExLabel84.Name = "ExLabel84"
        Me.ExLabel84.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel84.TabIndex = 696
        Me.ExLabel84.Text = "焼　付"
        Me.ExLabel84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU5_CODE
        '
        Me.txt_BETSU5_CODE.AutoColor = True
        Me.txt_BETSU5_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU5_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU5_CODE.HighlightText = True
        Me.txt_BETSU5_CODE.IsKey = False
        Me.txt_BETSU5_CODE.IsKeyEnabled = True
        Me.txt_BETSU5_CODE.IsZeroSupplement = False
        Me.txt_BETSU5_CODE.Location = New System.Drawing.Point(129, 138)
        Me.txt_BETSU5_CODE.Name = "txt_BETSU5_CODE"
        Me.txt_BETSU5_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU5_CODE.TabIndex = 21
        Me.txt_BETSU5_CODE.Tag = "705"
        Me.txt_BETSU5_CODE.Text = "9999"
        '
        'txt_BETSU5_BAIKASTR
        '
        Me.txt_BETSU5_BAIKASTR.AutoColor = True
        Me.txt_BETSU5_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU5_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU5_BAIKASTR.HighlightText = True
        Me.txt_BETSU5_BAIKASTR.IsKey = False
        Me.txt_BETSU5_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU5_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU5_BAIKASTR.Location = New System.Drawing.Point(598, 138)
        Me.txt_BETSU5_BAIKASTR.Name = "txt_BETSU5_BAIKASTR"
        Me.txt_BETSU5_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU5_BAIKASTR.TabIndex = 25
        '
        'txt_BETSU5_GENKASTR
        '
        Me.txt_BETSU5_GENKASTR.AutoColor = True
        Me.txt_BETSU5_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU5_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU5_GENKASTR.HighlightText = True
        Me.txt_BETSU5_GENKASTR.IsKey = False
        Me.txt_BETSU5_GENKASTR.IsKeyEnabled = True
        Me.txt_BETSU5_GENKASTR.IsZeroSupplement = False
        Me.txt_BETSU5_GENKASTR.Location = New System.Drawing.Point(404, 138)
        Me.txt_BETSU5_GENKASTR.Name = "txt_BETSU5_GENKASTR"
        Me.txt_BETSU5_GENKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU5_GENKASTR.TabIndex = 24
        '
        'txt_BETSU5_NAME
        '
        Me.txt_BETSU5_NAME.AutoColor = True
        Me.txt_BETSU5_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_NAME.DropDown.AllowDrop = False
        Me.txt_BETSU5_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU5_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU5_NAME.HighlightText = True
        Me.txt_BETSU5_NAME.IsKey = False
        Me.txt_BETSU5_NAME.IsKeyEnabled = True
        Me.txt_BETSU5_NAME.IsZeroSupplement = False
        Me.txt_BETSU5_NAME.Location = New System.Drawing.Point(210, 138)
        Me.txt_BETSU5_NAME.Name = "txt_BETSU5_NAME"
        Me.txt_BETSU5_NAME.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU5_NAME.TabIndex = 23
        '
        'ExLabel53
        '
        Me.ExLabel53.AutoColor = True
        Me.ExLabel53.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel53.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel53.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel53.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel53.IsKey = False
        Me.ExLabel53.IsKeyEnabled = False
        Me.ExLabel53.Location = New System.Drawing.Point(572, 116)
        Me.ExLabel53.Name = "ExLabel53"
        Me.ExLabel53.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel53.TabIndex = 694
        Me.ExLabel53.Text = "売"
        Me.ExLabel53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_BETSU4_CODE
        '
        Me.btn_BETSU4_CODE.AutoColor = True
        Me.btn_BETSU4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_BETSU4_CODE.FlatAppearance.BorderSize = 0
        Me.btn_BETSU4_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_BETSU4_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_BETSU4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_BETSU4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_BETSU4_CODE.ImageKey = "さがす.png"
        Me.btn_BETSU4_CODE.ImageList = Me.btnImgListSearch
        Me.btn_BETSU4_CODE.ImageOffKey = "さがす.png"
        Me.btn_BETSU4_CODE.ImageOnKey = "さがすON.png"
        Me.btn_BETSU4_CODE.IsKey = False
        Me.btn_BETSU4_CODE.IsKeyEnabled = True
        Me.btn_BETSU4_CODE.Location = New System.Drawing.Point(178, 116)
        Me.btn_BETSU4_CODE.Name = "btn_BETSU4_CODE"
        Me.btn_BETSU4_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_BETSU4_CODE.TabIndex = 17
        Me.btn_BETSU4_CODE.TabStop = False
        Me.btn_BETSU4_CODE.Tag = "705"
        Me.btn_BETSU4_CODE.UseVisualStyleBackColor = True
        '
        'ExLabel54
        '
        Me.ExLabel54.AutoColor = True
        Me.ExLabel54.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel54.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel54.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel54.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel54.IsKey = False
        Me.ExLabel54.IsKeyEnabled = False
        Me.ExLabel54.Location = New System.Drawing.Point(378, 116)
        Me.ExLabel54.Name = "ExLabel54"
        Me.ExLabel54.Size = New System.Drawing.Size(26, 22)
        Me.ExLabel54.TabIndex = 687
        Me.ExLabel54.Text = "入"
        Me.ExLabel54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel81
        '
        Me.ExLabel81.AutoColor = True
        Me.ExLabel81.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel81.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel81.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel81.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel81.IsKey = False
        Me.ExLabel81.IsKeyEnabled = False
        Me.ExLabel81.Location = New System.Drawing.Point(6, 116)
        Me.ExLabel81.Name = "ExLabel81"
        Me.ExLabel81.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel81.TabIndex = 688
        Me.ExLabel81.Text = "製　版"
        Me.ExLabel81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BETSU4_CODE
        '
        Me.txt_BETSU4_CODE.AutoColor = True
        Me.txt_BETSU4_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_CODE.DropDown.AllowDrop = False
        Me.txt_BETSU4_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU4_CODE.HighlightText = True
        Me.txt_BETSU4_CODE.IsKey = False
        Me.txt_BETSU4_CODE.IsKeyEnabled = True
        Me.txt_BETSU4_CODE.IsZeroSupplement = False
        Me.txt_BETSU4_CODE.Location = New System.Drawing.Point(129, 116)
        Me.txt_BETSU4_CODE.Name = "txt_BETSU4_CODE"
        Me.txt_BETSU4_CODE.Size = New System.Drawing.Size(49, 22)
        Me.txt_BETSU4_CODE.TabIndex = 16
        Me.txt_BETSU4_CODE.Tag = "705"
        Me.txt_BETSU4_CODE.Text = "9999"
        '
        'txt_BETSU4_BAIKASTR
        '
        Me.txt_BETSU4_BAIKASTR.AutoColor = True
        Me.txt_BETSU4_BAIKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_BAIKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU4_BAIKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_BAIKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU4_BAIKASTR.HighlightText = True
        Me.txt_BETSU4_BAIKASTR.IsKey = False
        Me.txt_BETSU4_BAIKASTR.IsKeyEnabled = True
        Me.txt_BETSU4_BAIKASTR.IsZeroSupplement = False
        Me.txt_BETSU4_BAIKASTR.Location = New System.Drawing.Point(598, 116)
        Me.txt_BETSU4_BAIKASTR.Name = "txt_BETSU4_BAIKASTR"
        Me.txt_BETSU4_BAIKASTR.Size = New System.Drawing.Size(168, 22)
        Me.txt_BETSU4_BAIKASTR.TabIndex = 20
        '
        'txt_BETSU4_GENKASTR
        '
        Me.txt_BETSU4_GENKASTR.AutoColor = True
        Me.txt_BETSU4_GENKASTR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_GENKASTR.DropDown.AllowDrop = False
        Me.txt_BETSU4_GENKASTR.FocusColor = System.Drawing.Color.Empty
        Me.txt_BETSU4_GENKASTR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BETSU4_GENKASTR.HighlightText = True
        Me.txt_BETSU4_GENKASTR.IsKey = False
        Me.txt_BETSU4_GENKASTR.IsKeyEnabled = True
    End Sub

End Class
