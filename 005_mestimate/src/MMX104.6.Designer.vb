Partial Class MMX104
    Inherits CommonForm.MasterForm

    '''<summary>
    '''デザイナー サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディターで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.Label8.TabIndex = 666
        Me.Label8.Text = "回刷"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(166, 180)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 15)
        Me.Label7.TabIndex = 666
        Me.Label7.Text = "回刷"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(363, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 15)
        Me.Label6.TabIndex = 666
        Me.Label6.Text = "版"
        '
        'ExLabel36
        '
        Me.ExLabel36.AutoColor = True
        Me.ExLabel36.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel36.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel36.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel36.IsKey = False
        Me.ExLabel36.IsKeyEnabled = False
        Me.ExLabel36.Location = New System.Drawing.Point(6, 132)
        Me.ExLabel36.Name = "ExLabel36"
        Me.ExLabel36.Size = New System.Drawing.Size(123, 44)
        Me.ExLabel36.TabIndex = 661
        Me.ExLabel36.Text = "焼付方法"
        Me.ExLabel36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel35
        '
        Me.ExLabel35.AutoColor = True
        Me.ExLabel35.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel35.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel35.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel35.IsKey = False
        Me.ExLabel35.IsKeyEnabled = False
        Me.ExLabel35.Location = New System.Drawing.Point(6, 110)
        Me.ExLabel35.Name = "ExLabel35"
        Me.ExLabel35.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel35.TabIndex = 661
        Me.ExLabel35.Text = "新版仕上予定日"
        Me.ExLabel35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel34
        '
        Me.ExLabel34.AutoColor = True
        Me.ExLabel34.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel34.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel34.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel34.IsKey = False
        Me.ExLabel34.IsKeyEnabled = False
        Me.ExLabel34.Location = New System.Drawing.Point(6, 66)
        Me.ExLabel34.Name = "ExLabel34"
        Me.ExLabel34.Size = New System.Drawing.Size(123, 44)
        Me.ExLabel34.TabIndex = 661
        Me.ExLabel34.Text = "焼付所"
        Me.ExLabel34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel33
        '
        Me.ExLabel33.AutoColor = True
        Me.ExLabel33.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel33.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel33.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel33.IsKey = False
        Me.ExLabel33.IsKeyEnabled = False
        Me.ExLabel33.Location = New System.Drawing.Point(6, 44)
        Me.ExLabel33.Name = "ExLabel33"
        Me.ExLabel33.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel33.TabIndex = 661
        Me.ExLabel33.Text = "置版"
        Me.ExLabel33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel42
        '
        Me.ExLabel42.AutoColor = True
        Me.ExLabel42.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel42.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel42.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel42.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel42.IsKey = False
        Me.ExLabel42.IsKeyEnabled = False
        Me.ExLabel42.Location = New System.Drawing.Point(387, 22)
        Me.ExLabel42.Name = "ExLabel42"
        Me.ExLabel42.Size = New System.Drawing.Size(76, 22)
        Me.ExLabel42.TabIndex = 661
        Me.ExLabel42.Text = "刷版区分"
        Me.ExLabel42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_YAKITSUKE_HAN
        '
        Me.txt_YAKITSUKE_HAN.AutoColor = True
        Me.txt_YAKITSUKE_HAN.DefaultColor = System.Drawing.Color.Empty
        Me.txt_YAKITSUKE_HAN.DropDown.AllowDrop = False
        Me.txt_YAKITSUKE_HAN.FocusColor = System.Drawing.Color.Empty
        Me.txt_YAKITSUKE_HAN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_YAKITSUKE_HAN.HighlightText = True
        Me.txt_YAKITSUKE_HAN.IsKey = False
        Me.txt_YAKITSUKE_HAN.IsKeyEnabled = True
        Me.txt_YAKITSUKE_HAN.IsZeroSupplement = False
        Me.txt_YAKITSUKE_HAN.Location = New System.Drawing.Point(326, 88)
        Me.txt_YAKITSUKE_HAN.Name = "txt_YAKITSUKE_HAN"
        Me.txt_YAKITSUKE_HAN.Size = New System.Drawing.Size(37, 22)
        Me.txt_YAKITSUKE_HAN.TabIndex = 5
        Me.txt_YAKITSUKE_HAN.Text = "99"
        '
        'txt_URA_KAISATSU
        '
        Me.txt_URA_KAISATSU.AutoColor = True
        Me.txt_URA_KAISATSU.DefaultColor = System.Drawing.Color.Empty
        Me.txt_URA_KAISATSU.DropDown.AllowDrop = False
        Me.txt_URA_KAISATSU.FocusColor = System.Drawing.Color.Empty
        Me.txt_URA_KAISATSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_URA_KAISATSU.HighlightText = True
        Me.txt_URA_KAISATSU.IsKey = False
        Me.txt_URA_KAISATSU.IsKeyEnabled = True
        Me.txt_URA_KAISATSU.IsZeroSupplement = False
        Me.txt_URA_KAISATSU.Location = New System.Drawing.Point(130, 198)
        Me.txt_URA_KAISATSU.Name = "txt_URA_KAISATSU"
        Me.txt_URA_KAISATSU.Size = New System.Drawing.Size(36, 22)
        Me.txt_URA_KAISATSU.TabIndex = 14
        Me.txt_URA_KAISATSU.Text = "99"
        '
        'txt_OMOTE_KAISATSU
        '
        Me.txt_OMOTE_KAISATSU.AutoColor = True
        Me.txt_OMOTE_KAISATSU.DefaultColor = System.Drawing.Color.Empty
        Me.txt_OMOTE_KAISATSU.DropDown.AllowDrop = False
        Me.txt_OMOTE_KAISATSU.FocusColor = System.Drawing.Color.Empty
        Me.txt_OMOTE_KAISATSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_OMOTE_KAISATSU.HighlightText = True
        Me.txt_OMOTE_KAISATSU.IsKey = False
        Me.txt_OMOTE_KAISATSU.IsKeyEnabled = True
        Me.txt_OMOTE_KAISATSU.IsZeroSupplement = False
        Me.txt_OMOTE_KAISATSU.Location = New System.Drawing.Point(130, 176)
        Me.txt_OMOTE_KAISATSU.Name = "txt_OMOTE_KAISATSU"
        Me.txt_OMOTE_KAISATSU.Size = New System.Drawing.Size(36, 22)
        Me.txt_OMOTE_KAISATSU.TabIndex = 10
        Me.txt_OMOTE_KAISATSU.Text = "99"
        '
        'txt_SAPPAN_KBN
        '
        Me.txt_SAPPAN_KBN.AutoColor = True
        Me.txt_SAPPAN_KBN.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SAPPAN_KBN.DropDown.AllowDrop = False
        Me.txt_SAPPAN_KBN.FocusColor = System.Drawing.Color.Empty
        Me.txt_SAPPAN_KBN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SAPPAN_KBN.HighlightText = True
        Me.txt_SAPPAN_KBN.IsKey = False
        Me.txt_SAPPAN_KBN.IsKeyEnabled = True
        Me.txt_SAPPAN_KBN.IsZeroSupplement = False
        Me.txt_SAPPAN_KBN.Location = New System.Drawing.Point(464, 22)
        Me.txt_SAPPAN_KBN.Name = "txt_SAPPAN_KBN"
        Me.txt_SAPPAN_KBN.Size = New System.Drawing.Size(37, 22)
        Me.txt_SAPPAN_KBN.TabIndex = 1
        Me.txt_SAPPAN_KBN.Text = "99"
        '
        'txt_URA_COLOR
        '
        Me.txt_URA_COLOR.AutoColor = True
        Me.txt_URA_COLOR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_URA_COLOR.DropDown.AllowDrop = False
        Me.txt_URA_COLOR.FocusColor = System.Drawing.Color.Empty
        Me.txt_URA_COLOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_URA_COLOR.HighlightText = True
        Me.txt_URA_COLOR.IsKey = False
        Me.txt_URA_COLOR.IsKeyEnabled = True
        Me.txt_URA_COLOR.IsZeroSupplement = False
        Me.txt_URA_COLOR.Location = New System.Drawing.Point(257, 198)
        Me.txt_URA_COLOR.Name = "txt_URA_COLOR"
        Me.txt_URA_COLOR.Size = New System.Drawing.Size(49, 22)
        Me.txt_URA_COLOR.TabIndex = 15
        Me.txt_URA_COLOR.Tag = "703"
        Me.txt_URA_COLOR.Text = "9999"
        '
        'txt_OMOTE_COLOR
        '
        Me.txt_OMOTE_COLOR.AutoColor = True
        Me.txt_OMOTE_COLOR.DefaultColor = System.Drawing.Color.Empty
        Me.txt_OMOTE_COLOR.DropDown.AllowDrop = False
        Me.txt_OMOTE_COLOR.FocusColor = System.Drawing.Color.Empty
        Me.txt_OMOTE_COLOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_OMOTE_COLOR.HighlightText = True
        Me.txt_OMOTE_COLOR.IsKey = False
        Me.txt_OMOTE_COLOR.IsKeyEnabled = True
        Me.txt_OMOTE_COLOR.IsZeroSupplement = False
        Me.txt_OMOTE_COLOR.Location = New System.Drawing.Point(257, 176)
        Me.txt_OMOTE_COLOR.Name = "txt_OMOTE_COLOR"
        Me.txt_OMOTE_COLOR.Size = New System.Drawing.Size(49, 22)
        Me.txt_OMOTE_COLOR.TabIndex = 11
        Me.txt_OMOTE_COLOR.Tag = "703"
        Me.txt_OMOTE_COLOR.Text = "9999"
        '
        'ExLabel32
        '
        Me.ExLabel32.AutoColor = True
        Me.ExLabel32.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel32.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel32.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel32.IsKey = False
        Me.ExLabel32.IsKeyEnabled = False
        Me.ExLabel32.Location = New System.Drawing.Point(6, 22)
        Me.ExLabel32.Name = "ExLabel32"
        Me.ExLabel32.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel32.TabIndex = 661
        Me.ExLabel32.Text = "焼付版寸法"
        Me.ExLabel32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_SHIAGE_YOTEI_BI_COM
        '
        Me.txt_SHIAGE_YOTEI_BI_COM.AutoColor = True
        Me.txt_SHIAGE_YOTEI_BI_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_SHIAGE_YOTEI_BI_COM.DropDown.AllowDrop = False
        Me.txt_SHIAGE_YOTEI_BI_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_SHIAGE_YOTEI_BI_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_SHIAGE_YOTEI_BI_COM.HighlightText = True
        Me.txt_SHIAGE_YOTEI_BI_COM.IsKey = False
        Me.txt_SHIAGE_YOTEI_BI_COM.IsKeyEnabled = True
        Me.txt_SHIAGE_YOTEI_BI_COM.IsZeroSupplement = False
        Me.txt_SHIAGE_YOTEI_BI_COM.Location = New System.Drawing.Point(288, 110)
        Me.txt_SHIAGE_YOTEI_BI_COM.Name = "txt_SHIAGE_YOTEI_BI_COM"
        Me.txt_SHIAGE_YOTEI_BI_COM.Size = New System.Drawing.Size(75, 22)
        Me.txt_SHIAGE_YOTEI_BI_COM.TabIndex = 7
        '
        'txt_URA_COLOR_COM
        '
        Me.txt_URA_COLOR_COM.AutoColor = True
        Me.txt_URA_COLOR_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_URA_COLOR_COM.DropDown.AllowDrop = False
        Me.txt_URA_COLOR_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_URA_COLOR_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_URA_COLOR_COM.HighlightText = True
        Me.txt_URA_COLOR_COM.IsKey = False
        Me.txt_URA_COLOR_COM.IsKeyEnabled = True
        Me.txt_URA_COLOR_COM.IsZeroSupplement = False
        Me.txt_URA_COLOR_COM.Location = New System.Drawing.Point(338, 198)
        Me.txt_URA_COLOR_COM.Name = "txt_URA_COLOR_COM"
        Me.txt_URA_COLOR_COM.Size = New System.Drawing.Size(169, 22)
        Me.txt_URA_COLOR_COM.TabIndex = 17
        '
        'txt_OMOTE_COLOR_COM
        '
        Me.txt_OMOTE_COLOR_COM.AutoColor = True
        Me.txt_OMOTE_COLOR_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_OMOTE_COLOR_COM.DropDown.AllowDrop = False
        Me.txt_OMOTE_COLOR_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_OMOTE_COLOR_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_OMOTE_COLOR_COM.HighlightText = True
        Me.txt_OMOTE_COLOR_COM.IsKey = False
        Me.txt_OMOTE_COLOR_COM.IsKeyEnabled = True
        Me.txt_OMOTE_COLOR_COM.IsZeroSupplement = False
        Me.txt_OMOTE_COLOR_COM.Location = New System.Drawing.Point(338, 176)
        Me.txt_OMOTE_COLOR_COM.Name = "txt_OMOTE_COLOR_COM"
        Me.txt_OMOTE_COLOR_COM.Size = New System.Drawing.Size(169, 22)
        Me.txt_OMOTE_COLOR_COM.TabIndex = 13
        '
        'txt_YAKITSUKE_COM
        '
        Me.txt_YAKITSUKE_COM.AutoColor = True
        Me.txt_YAKITSUKE_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_YAKITSUKE_COM.DropDown.AllowDrop = False
        Me.txt_YAKITSUKE_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_YAKITSUKE_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_YAKITSUKE_COM.HighlightText = True
        Me.txt_YAKITSUKE_COM.IsKey = False
        Me.txt_YAKITSUKE_COM.IsKeyEnabled = True
        Me.txt_YAKITSUKE_COM.IsZeroSupplement = False
        Me.txt_YAKITSUKE_COM.Location = New System.Drawing.Point(129, 88)
        Me.txt_YAKITSUKE_COM.Name = "txt_YAKITSUKE_COM"
        Me.txt_YAKITSUKE_COM.Size = New System.Drawing.Size(165, 22)
        Me.txt_YAKITSUKE_COM.TabIndex = 4
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gbxBiko_History)
        Me.TabPage2.Controls.Add(Me.gbxBiko)
        Me.TabPage2.Controls.Add(Me.gbxKotei)
        Me.TabPage2.Controls.Add(Me.gbxKessoku)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1000, 476)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "（中央１）"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gbxBiko_History
        '
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO10_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO9_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO8_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO7_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO6_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO5_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO4_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO3_history)
        Me.gbxBiko_History.Controls.Add(Me.ExLabel40)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO2_history)
        Me.gbxBiko_History.Controls.Add(Me.txt_BIKO1_history)
        Me.gbxBiko_History.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxBiko_History.Location = New System.Drawing.Point(693, 181)
        Me.gbxBiko_History.Name = "gbxBiko_History"
        Me.gbxBiko_History.Size = New System.Drawing.Size(274, 69)
        Me.gbxBiko_History.TabIndex = 682
        Me.gbxBiko_History.TabStop = False
        '
        'txt_BIKO10_history
        '
        Me.txt_BIKO10_history.AutoColor = True
        Me.txt_BIKO10_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO10_history.DropDown.AllowDrop = False
        Me.txt_BIKO10_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO10_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO10_history.HighlightText = True
        Me.txt_BIKO10_history.IsKey = False
        Me.txt_BIKO10_history.IsKeyEnabled = True
        Me.txt_BIKO10_history.IsZeroSupplement = False
        Me.txt_BIKO10_history.Location = New System.Drawing.Point(10, 217)
        Me.txt_BIKO10_history.Name = "txt_BIKO10_history"
        Me.txt_BIKO10_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO10_history.TabIndex = 9
        Me.txt_BIKO10_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO9_history
        '
        Me.txt_BIKO9_history.AutoColor = True
        Me.txt_BIKO9_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO9_history.DropDown.AllowDrop = False
        Me.txt_BIKO9_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO9_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO9_history.HighlightText = True
        Me.txt_BIKO9_history.IsKey = False
        Me.txt_BIKO9_history.IsKeyEnabled = True
        Me.txt_BIKO9_history.IsZeroSupplement = False
        Me.txt_BIKO9_history.Location = New System.Drawing.Point(10, 196)
        Me.txt_BIKO9_history.Name = "txt_BIKO9_history"
        Me.txt_BIKO9_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO9_history.TabIndex = 8
        Me.txt_BIKO9_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO8_history
        '
        Me.txt_BIKO8_history.AutoColor = True
        Me.txt_BIKO8_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO8_history.DropDown.AllowDrop = False
        Me.txt_BIKO8_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO8_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO8_history.HighlightText = True
        Me.txt_BIKO8_history.IsKey = False
        Me.txt_BIKO8_history.IsKeyEnabled = True
        Me.txt_BIKO8_history.IsZeroSupplement = False
        Me.txt_BIKO8_history.Location = New System.Drawing.Point(10, 175)
        Me.txt_BIKO8_history.Name = "txt_BIKO8_history"
        Me.txt_BIKO8_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO8_history.TabIndex = 7
        Me.txt_BIKO8_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO7_history
        '
        Me.txt_BIKO7_history.AutoColor = True
        Me.txt_BIKO7_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO7_history.DropDown.AllowDrop = False
        Me.txt_BIKO7_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO7_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO7_history.HighlightText = True
        Me.txt_BIKO7_history.IsKey = False
        Me.txt_BIKO7_history.IsKeyEnabled = True
        Me.txt_BIKO7_history.IsZeroSupplement = False
        Me.txt_BIKO7_history.Location = New System.Drawing.Point(10, 154)
        Me.txt_BIKO7_history.Name = "txt_BIKO7_history"
        Me.txt_BIKO7_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO7_history.TabIndex = 6
        Me.txt_BIKO7_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO6_history
        '
        Me.txt_BIKO6_history.AutoColor = True
        Me.txt_BIKO6_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO6_history.DropDown.AllowDrop = False
        Me.txt_BIKO6_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO6_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO6_history.HighlightText = True
        Me.txt_BIKO6_history.IsKey = False
        Me.txt_BIKO6_history.IsKeyEnabled = True
        Me.txt_BIKO6_history.IsZeroSupplement = False
        Me.txt_BIKO6_history.Location = New System.Drawing.Point(10, 133)
        Me.txt_BIKO6_history.Name = "txt_BIKO6_history"
        Me.txt_BIKO6_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO6_history.TabIndex = 5
        Me.txt_BIKO6_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO5_history
        '
        Me.txt_BIKO5_history.AutoColor = True
        Me.txt_BIKO5_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO5_history.DropDown.AllowDrop = False
        Me.txt_BIKO5_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO5_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO5_history.HighlightText = True
        Me.txt_BIKO5_history.IsKey = False
        Me.txt_BIKO5_history.IsKeyEnabled = True
        Me.txt_BIKO5_history.IsZeroSupplement = False
        Me.txt_BIKO5_history.Location = New System.Drawing.Point(10, 112)
        Me.txt_BIKO5_history.Name = "txt_BIKO5_history"
        Me.txt_BIKO5_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO5_history.TabIndex = 4
        Me.txt_BIKO5_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO4_history
        '
        Me.txt_BIKO4_history.AutoColor = True
        Me.txt_BIKO4_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO4_history.DropDown.AllowDrop = False
        Me.txt_BIKO4_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO4_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO4_history.HighlightText = True
        Me.txt_BIKO4_history.IsKey = False
        Me.txt_BIKO4_history.IsKeyEnabled = True
        Me.txt_BIKO4_history.IsZeroSupplement = False
        Me.txt_BIKO4_history.Location = New System.Drawing.Point(10, 91)
        Me.txt_BIKO4_history.Name = "txt_BIKO4_history"
        Me.txt_BIKO4_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO4_history.TabIndex = 3
        Me.txt_BIKO4_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO3_history
        '
        Me.txt_BIKO3_history.AutoColor = True
        Me.txt_BIKO3_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO3_history.DropDown.AllowDrop = False
        Me.txt_BIKO3_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO3_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO3_history.HighlightText = True
        Me.txt_BIKO3_history.IsKey = False
        Me.txt_BIKO3_history.IsKeyEnabled = True
        Me.txt_BIKO3_history.IsZeroSupplement = False
        Me.txt_BIKO3_history.Location = New System.Drawing.Point(10, 70)
        Me.txt_BIKO3_history.Name = "txt_BIKO3_history"
        Me.txt_BIKO3_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO3_history.TabIndex = 2
        Me.txt_BIKO3_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'ExLabel40
        '
        Me.ExLabel40.AutoColor = True
        Me.ExLabel40.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel40.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel40.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel40.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel40.IsKey = False
        Me.ExLabel40.IsKeyEnabled = False
        Me.ExLabel40.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel40.Name = "ExLabel40"
        Me.ExLabel40.Size = New System.Drawing.Size(172, 21)
        Me.ExLabel40.TabIndex = 204
        Me.ExLabel40.Text = "注意事項　履歴"
        Me.ExLabel40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BIKO2_history
        '
        Me.txt_BIKO2_history.AutoColor = True
        Me.txt_BIKO2_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO2_history.DropDown.AllowDrop = False
        Me.txt_BIKO2_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO2_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO2_history.HighlightText = True
        Me.txt_BIKO2_history.IsKey = False
        Me.txt_BIKO2_history.IsKeyEnabled = True
        Me.txt_BIKO2_history.IsZeroSupplement = False
        Me.txt_BIKO2_history.Location = New System.Drawing.Point(10, 49)
        Me.txt_BIKO2_history.Name = "txt_BIKO2_history"
        Me.txt_BIKO2_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO2_history.TabIndex = 1
        Me.txt_BIKO2_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO1_history
        '
        Me.txt_BIKO1_history.AutoColor = True
        Me.txt_BIKO1_history.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO1_history.DropDown.AllowDrop = False
        Me.txt_BIKO1_history.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO1_history.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO1_history.HighlightText = True
        Me.txt_BIKO1_history.IsKey = False
        Me.txt_BIKO1_history.IsKeyEnabled = True
        Me.txt_BIKO1_history.IsZeroSupplement = False
        Me.txt_BIKO1_history.Location = New System.Drawing.Point(10, 28)
        Me.txt_BIKO1_history.Name = "txt_BIKO1_history"
        Me.txt_BIKO1_history.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO1_history.TabIndex = 0
        Me.txt_BIKO1_history.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'gbxBiko
        '
        Me.gbxBiko.Controls.Add(Me.txt_BIKO10)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO9)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO8)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO7)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO6)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO5)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO4)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO3)
        Me.gbxBiko.Controls.Add(Me.ExLabel48)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO2)
        Me.gbxBiko.Controls.Add(Me.txt_BIKO1)
        Me.gbxBiko.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxBiko.Location = New System.Drawing.Point(564, 4)
        Me.gbxBiko.Name = "gbxBiko"
        Me.gbxBiko.Size = New System.Drawing.Size(430, 245)
        Me.gbxBiko.TabIndex = 4
        Me.gbxBiko.TabStop = False
        '
        'txt_BIKO10
        '
        Me.txt_BIKO10.AutoColor = True
        Me.txt_BIKO10.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO10.DropDown.AllowDrop = False
        Me.txt_BIKO10.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO10.HighlightText = True
        Me.txt_BIKO10.IsKey = False
        Me.txt_BIKO10.IsKeyEnabled = True
        Me.txt_BIKO10.IsZeroSupplement = False
        Me.txt_BIKO10.Location = New System.Drawing.Point(10, 217)
        Me.txt_BIKO10.Name = "txt_BIKO10"
        Me.txt_BIKO10.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO10.TabIndex = 9
        Me.txt_BIKO10.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO9
        '
        Me.txt_BIKO9.AutoColor = True
        Me.txt_BIKO9.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO9.DropDown.AllowDrop = False
        Me.txt_BIKO9.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO9.HighlightText = True
        Me.txt_BIKO9.IsKey = False
        Me.txt_BIKO9.IsKeyEnabled = True
        Me.txt_BIKO9.IsZeroSupplement = False
        Me.txt_BIKO9.Location = New System.Drawing.Point(10, 196)
        Me.txt_BIKO9.Name = "txt_BIKO9"
        Me.txt_BIKO9.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO9.TabIndex = 8
        Me.txt_BIKO9.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO8
        '
        Me.txt_BIKO8.AutoColor = True
        Me.txt_BIKO8.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO8.DropDown.AllowDrop = False
        Me.txt_BIKO8.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO8.HighlightText = True
        Me.txt_BIKO8.IsKey = False
        Me.txt_BIKO8.IsKeyEnabled = True
        Me.txt_BIKO8.IsZeroSupplement = False
        Me.txt_BIKO8.Location = New System.Drawing.Point(10, 175)
        Me.txt_BIKO8.Name = "txt_BIKO8"
        Me.txt_BIKO8.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO8.TabIndex = 7
        Me.txt_BIKO8.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO7
        '
        Me.txt_BIKO7.AutoColor = True
        Me.txt_BIKO7.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO7.DropDown.AllowDrop = False
        Me.txt_BIKO7.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO7.HighlightText = True
        Me.txt_BIKO7.IsKey = False
        Me.txt_BIKO7.IsKeyEnabled = True
        Me.txt_BIKO7.IsZeroSupplement = False
        Me.txt_BIKO7.Location = New System.Drawing.Point(10, 154)
        Me.txt_BIKO7.Name = "txt_BIKO7"
        Me.txt_BIKO7.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO7.TabIndex = 6
        Me.txt_BIKO7.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO6
        '
        Me.txt_BIKO6.AutoColor = True
        Me.txt_BIKO6.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO6.DropDown.AllowDrop = False
        Me.txt_BIKO6.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO6.HighlightText = True
        Me.txt_BIKO6.IsKey = False
        Me.txt_BIKO6.IsKeyEnabled = True
        Me.txt_BIKO6.IsZeroSupplement = False
        Me.txt_BIKO6.Location = New System.Drawing.Point(10, 133)
        Me.txt_BIKO6.Name = "txt_BIKO6"
        Me.txt_BIKO6.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO6.TabIndex = 5
        Me.txt_BIKO6.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO5
        '
        Me.txt_BIKO5.AutoColor = True
        Me.txt_BIKO5.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO5.DropDown.AllowDrop = False
        Me.txt_BIKO5.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO5.HighlightText = True
        Me.txt_BIKO5.IsKey = False
        Me.txt_BIKO5.IsKeyEnabled = True
        Me.txt_BIKO5.IsZeroSupplement = False
        Me.txt_BIKO5.Location = New System.Drawing.Point(10, 112)
        Me.txt_BIKO5.Name = "txt_BIKO5"
        Me.txt_BIKO5.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO5.TabIndex = 4
        Me.txt_BIKO5.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO4
        '
        Me.txt_BIKO4.AutoColor = True
        Me.txt_BIKO4.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO4.DropDown.AllowDrop = False
        Me.txt_BIKO4.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO4.HighlightText = True
        Me.txt_BIKO4.IsKey = False
        Me.txt_BIKO4.IsKeyEnabled = True
        Me.txt_BIKO4.IsZeroSupplement = False
        Me.txt_BIKO4.Location = New System.Drawing.Point(10, 91)
        Me.txt_BIKO4.Name = "txt_BIKO4"
        Me.txt_BIKO4.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO4.TabIndex = 3
        Me.txt_BIKO4.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO3
        '
        Me.txt_BIKO3.AutoColor = True
        Me.txt_BIKO3.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO3.DropDown.AllowDrop = False
        Me.txt_BIKO3.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO3.HighlightText = True
        Me.txt_BIKO3.IsKey = False
        Me.txt_BIKO3.IsKeyEnabled = True
        Me.txt_BIKO3.IsZeroSupplement = False
        Me.txt_BIKO3.Location = New System.Drawing.Point(10, 70)
        Me.txt_BIKO3.Name = "txt_BIKO3"
        Me.txt_BIKO3.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO3.TabIndex = 2
        Me.txt_BIKO3.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'ExLabel48
        '
        Me.ExLabel48.AutoColor = True
        Me.ExLabel48.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel48.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel48.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel48.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel48.IsKey = False
        Me.ExLabel48.IsKeyEnabled = False
        Me.ExLabel48.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel48.Name = "ExLabel48"
        Me.ExLabel48.Size = New System.Drawing.Size(172, 21)
        Me.ExLabel48.TabIndex = 204
        Me.ExLabel48.Text = "注意事項"
        Me.ExLabel48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_BIKO2
        '
        Me.txt_BIKO2.AutoColor = True
        Me.txt_BIKO2.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO2.DropDown.AllowDrop = False
        Me.txt_BIKO2.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO2.HighlightText = True
        Me.txt_BIKO2.IsKey = False
        Me.txt_BIKO2.IsKeyEnabled = True
        Me.txt_BIKO2.IsZeroSupplement = False
        Me.txt_BIKO2.Location = New System.Drawing.Point(10, 49)
        Me.txt_BIKO2.Name = "txt_BIKO2"
        Me.txt_BIKO2.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO2.TabIndex = 1
        Me.txt_BIKO2.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'txt_BIKO1
        '
        Me.txt_BIKO1.AutoColor = True
        Me.txt_BIKO1.DefaultColor = System.Drawing.Color.Empty
        Me.txt_BIKO1.DropDown.AllowDrop = False
        Me.txt_BIKO1.FocusColor = System.Drawing.Color.Empty
        Me.txt_BIKO1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_BIKO1.HighlightText = True
        Me.txt_BIKO1.IsKey = False
        Me.txt_BIKO1.IsKeyEnabled = True
        Me.txt_BIKO1.IsZeroSupplement = False
        Me.txt_BIKO1.Location = New System.Drawing.Point(10, 28)
        Me.txt_BIKO1.Name = "txt_BIKO1"
        Me.txt_BIKO1.Size = New System.Drawing.Size(402, 22)
        Me.txt_BIKO1.TabIndex = 0
        Me.txt_BIKO1.Text = "あいうえおあいうえおあいうえおあいうえおあいう"
        '
        'gbxKotei
        '
        Me.gbxKotei.Controls.Add(Me.btnNohinEdit)
        Me.gbxKotei.Controls.Add(Me.txt_NOHIN_BASYO_ADR)
        Me.gbxKotei.Controls.Add(Me.ExLabel47)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI6_BI_END)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI5_BI_END)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI4_BI_END)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI3_BI_END)
        Me.gbxKotei.Controls.Add(Me.dte_KOTEI1_BI_END)
        Me.gbxKotei.Controls.Add(Me.dte_PRUP_BI_END)
        Me.gbxKotei.Controls.Add(Me.Label25)
        Me.gbxKotei.Controls.Add(Me.Label24)
        Me.gbxKotei.Controls.Add(Me.Label23)
        Me.gbxKotei.Controls.Add(Me.Label22)
        Me.gbxKotei.Controls.Add(Me.Label21)
        Me.gbxKotei.Controls.Add(Me.Label20)
        Me.gbxKotei.Controls.Add(Me.Label13)
        Me.gbxKotei.Controls.Add(Me.btn_NOHIN_BASYO)
        Me.gbxKotei.Controls.Add(Me.txt_NOHIN_BASYO_NAME)
        Me.gbxKotei.Controls.Add(Me.txt_NOHIN_BASYO)

    End Sub

End Class
