Partial Class MMX104
    Inherits CommonForm.MasterForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.gbxAfter.Controls.Add(Me.ExPanel8)
        Me.gbxAfter.Controls.Add(Me.ExPanel7)
        Me.gbxAfter.Controls.Add(Me.ExPanel6)
        Me.gbxAfter.Controls.Add(Me.txt_AFTER_T_ETC)
        Me.gbxAfter.Controls.Add(Me.ExLabel46)
        Me.gbxAfter.Controls.Add(Me.txt_AFTER_D_ETC)
        Me.gbxAfter.Controls.Add(Me.txt_AFTER_X_COM)
        Me.gbxAfter.Controls.Add(Me.txt_AFTER_J_COM)
        Me.gbxAfter.Controls.Add(Me.pnl_AFTER_J_DANSAI)
        Me.gbxAfter.Controls.Add(Me.ExLabel45)
        Me.gbxAfter.Controls.Add(Me.chkExample)
        Me.gbxAfter.Controls.Add(Me.chk_AFTER_X_SELECT)
        Me.gbxAfter.Controls.Add(Me.chk_AFTER_T_SELECT)
        Me.gbxAfter.Controls.Add(Me.chk_AFTER_D_SELECT)
        Me.gbxAfter.Controls.Add(Me.chk_AFTER_F_SELECT)
        Me.gbxAfter.Controls.Add(Me.chk_AFTER_J_SELECT)
        Me.gbxAfter.Controls.Add(Me.ExLabel23)
        Me.gbxAfter.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxAfter.Location = New System.Drawing.Point(523, 4)
        Me.gbxAfter.Name = "gbxAfter"
        Me.gbxAfter.Size = New System.Drawing.Size(474, 468)
        Me.gbxAfter.TabIndex = 2
        Me.gbxAfter.TabStop = False
        '
        'txt_AFTER_KAKOSAKIMEI
        '
        Me.txt_AFTER_KAKOSAKIMEI.AutoColor = True
        Me.txt_AFTER_KAKOSAKIMEI.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_KAKOSAKIMEI.DropDown.AllowDrop = False
        Me.txt_AFTER_KAKOSAKIMEI.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_KAKOSAKIMEI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_KAKOSAKIMEI.HighlightText = True
        Me.txt_AFTER_KAKOSAKIMEI.IsKey = False
        Me.txt_AFTER_KAKOSAKIMEI.IsKeyEnabled = True
        Me.txt_AFTER_KAKOSAKIMEI.IsZeroSupplement = False
        Me.txt_AFTER_KAKOSAKIMEI.Location = New System.Drawing.Point(12, 395)
        Me.txt_AFTER_KAKOSAKIMEI.Name = "txt_AFTER_KAKOSAKIMEI"
        Me.txt_AFTER_KAKOSAKIMEI.Size = New System.Drawing.Size(120, 22)
        Me.txt_AFTER_KAKOSAKIMEI.TabIndex = 14
        '
        'ExPanel9
        '
        Me.ExPanel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExPanel9.Controls.Add(Me.chk_AFTER_F_KBN4)
        Me.ExPanel9.Controls.Add(Me.chk_AFTER_F_KBN5)
        Me.ExPanel9.Controls.Add(Me.txt_AFTER_F_COM)
        Me.ExPanel9.Controls.Add(Me.chk_AFTER_F_KBN3)
        Me.ExPanel9.Controls.Add(Me.chk_AFTER_F_KBN2)
        Me.ExPanel9.Controls.Add(Me.chk_AFTER_F_KBN1)
        Me.ExPanel9.Controls.Add(Me.Label11)
        Me.ExPanel9.Location = New System.Drawing.Point(138, 95)
        Me.ExPanel9.Name = "ExPanel9"
        Me.ExPanel9.Size = New System.Drawing.Size(330, 73)
        Me.ExPanel9.TabIndex = 5
        '
        'chk_AFTER_F_KBN4
        '
        Me.chk_AFTER_F_KBN4.AutoColor = True
        Me.chk_AFTER_F_KBN4.AutoSize = True
        Me.chk_AFTER_F_KBN4.Checked = True
        Me.chk_AFTER_F_KBN4.CheckedValue = "1"
        Me.chk_AFTER_F_KBN4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_F_KBN4.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN4.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_F_KBN4.IsKey = False
        Me.chk_AFTER_F_KBN4.IsKeyEnabled = True
        Me.chk_AFTER_F_KBN4.Location = New System.Drawing.Point(194, 22)
        Me.chk_AFTER_F_KBN4.Name = "chk_AFTER_F_KBN4"
        Me.chk_AFTER_F_KBN4.Size = New System.Drawing.Size(74, 19)
        Me.chk_AFTER_F_KBN4.TabIndex = 670
        Me.chk_AFTER_F_KBN4.Text = "PP貼り"
        Me.chk_AFTER_F_KBN4.UncheckedValue = "0"
        Me.chk_AFTER_F_KBN4.UseVisualStyleBackColor = True
        '
        'chk_AFTER_F_KBN5
        '
        Me.chk_AFTER_F_KBN5.AutoColor = True
        Me.chk_AFTER_F_KBN5.AutoSize = True
        Me.chk_AFTER_F_KBN5.Checked = True
        Me.chk_AFTER_F_KBN5.CheckedValue = "1"
        Me.chk_AFTER_F_KBN5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_F_KBN5.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN5.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_F_KBN5.IsKey = False
        Me.chk_AFTER_F_KBN5.IsKeyEnabled = True
        Me.chk_AFTER_F_KBN5.Location = New System.Drawing.Point(9, 47)
        Me.chk_AFTER_F_KBN5.Name = "chk_AFTER_F_KBN5"
        Me.chk_AFTER_F_KBN5.Size = New System.Drawing.Size(58, 19)
        Me.chk_AFTER_F_KBN5.TabIndex = 669
        Me.chk_AFTER_F_KBN5.Text = "合紙"
        Me.chk_AFTER_F_KBN5.UncheckedValue = "0"
        Me.chk_AFTER_F_KBN5.UseVisualStyleBackColor = True
        '
        'txt_AFTER_F_COM
        '
        Me.txt_AFTER_F_COM.AutoColor = True
        Me.txt_AFTER_F_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_F_COM.DropDown.AllowDrop = False
        Me.txt_AFTER_F_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_F_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_F_COM.HighlightText = True
        Me.txt_AFTER_F_COM.IsKey = False
        Me.txt_AFTER_F_COM.IsKeyEnabled = True
        Me.txt_AFTER_F_COM.IsZeroSupplement = False
        Me.txt_AFTER_F_COM.Location = New System.Drawing.Point(136, 43)
        Me.txt_AFTER_F_COM.Name = "txt_AFTER_F_COM"
        Me.txt_AFTER_F_COM.Size = New System.Drawing.Size(169, 22)
        Me.txt_AFTER_F_COM.TabIndex = 3
        '
        'chk_AFTER_F_KBN3
        '
        Me.chk_AFTER_F_KBN3.AutoColor = True
        Me.chk_AFTER_F_KBN3.AutoSize = True
        Me.chk_AFTER_F_KBN3.Checked = True
        Me.chk_AFTER_F_KBN3.CheckedValue = "1"
        Me.chk_AFTER_F_KBN3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_F_KBN3.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN3.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_F_KBN3.IsKey = False
        Me.chk_AFTER_F_KBN3.IsKeyEnabled = True
        Me.chk_AFTER_F_KBN3.Location = New System.Drawing.Point(9, 24)
        Me.chk_AFTER_F_KBN3.Name = "chk_AFTER_F_KBN3"
        Me.chk_AFTER_F_KBN3.Size = New System.Drawing.Size(162, 19)
        Me.chk_AFTER_F_KBN3.TabIndex = 2
        Me.chk_AFTER_F_KBN3.Text = "PET用ブリスター引"
        Me.chk_AFTER_F_KBN3.UncheckedValue = "0"
        Me.chk_AFTER_F_KBN3.UseVisualStyleBackColor = True
        '
        'chk_AFTER_F_KBN2
        '
        Me.chk_AFTER_F_KBN2.AutoColor = True
        Me.chk_AFTER_F_KBN2.AutoSize = True
        Me.chk_AFTER_F_KBN2.Checked = True
        Me.chk_AFTER_F_KBN2.CheckedValue = "1"
        Me.chk_AFTER_F_KBN2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_F_KBN2.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN2.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_F_KBN2.IsKey = False
        Me.chk_AFTER_F_KBN2.IsKeyEnabled = True
        Me.chk_AFTER_F_KBN2.Location = New System.Drawing.Point(194, 1)
        Me.chk_AFTER_F_KBN2.Name = "chk_AFTER_F_KBN2"
        Me.chk_AFTER_F_KBN2.Size = New System.Drawing.Size(106, 19)
        Me.chk_AFTER_F_KBN2.TabIndex = 1
        Me.chk_AFTER_F_KBN2.Text = "ビニール引"
        Me.chk_AFTER_F_KBN2.UncheckedValue = "0"
        Me.chk_AFTER_F_KBN2.UseVisualStyleBackColor = True
        '
        'chk_AFTER_F_KBN1
        '
        Me.chk_AFTER_F_KBN1.AutoColor = True
        Me.chk_AFTER_F_KBN1.AutoSize = True
        Me.chk_AFTER_F_KBN1.Checked = True
        Me.chk_AFTER_F_KBN1.CheckedValue = "1"
        Me.chk_AFTER_F_KBN1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_F_KBN1.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN1.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_KBN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_F_KBN1.IsKey = False
        Me.chk_AFTER_F_KBN1.IsKeyEnabled = True
        Me.chk_AFTER_F_KBN1.Location = New System.Drawing.Point(9, 1)
        Me.chk_AFTER_F_KBN1.Name = "chk_AFTER_F_KBN1"
        Me.chk_AFTER_F_KBN1.Size = New System.Drawing.Size(138, 19)
        Me.chk_AFTER_F_KBN1.TabIndex = 0
        Me.chk_AFTER_F_KBN1.Text = "プレスコート引"
        Me.chk_AFTER_F_KBN1.UncheckedValue = "0"
        Me.chk_AFTER_F_KBN1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(114, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(216, 16)
        Me.Label11.TabIndex = 666
        Me.Label11.Text = "（　　　　　　　　　　　）"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_AFTER_F_ETC
        '
        Me.txt_AFTER_F_ETC.AutoColor = True
        Me.txt_AFTER_F_ETC.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_F_ETC.DropDown.AllowDrop = False
        Me.txt_AFTER_F_ETC.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_F_ETC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_F_ETC.HighlightText = True
        Me.txt_AFTER_F_ETC.IsKey = False
        Me.txt_AFTER_F_ETC.IsKeyEnabled = True
        Me.txt_AFTER_F_ETC.IsZeroSupplement = False
        Me.txt_AFTER_F_ETC.Location = New System.Drawing.Point(12, 145)
        Me.txt_AFTER_F_ETC.Name = "txt_AFTER_F_ETC"
        Me.txt_AFTER_F_ETC.Size = New System.Drawing.Size(127, 22)
        Me.txt_AFTER_F_ETC.TabIndex = 4
        '
        'ExPanel8
        '
        Me.ExPanel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExPanel8.Controls.Add(Me.pnl_AFTER_T_KBN2_AUTO)
        Me.ExPanel8.Controls.Add(Me.txt_AFTER_T_COM)
        Me.ExPanel8.Controls.Add(Me.chk_AFTER_T_KBN2)
        Me.ExPanel8.Controls.Add(Me.chk_AFTER_T_KBN1)
        Me.ExPanel8.Controls.Add(Me.Label10)
        Me.ExPanel8.Location = New System.Drawing.Point(138, 184)
        Me.ExPanel8.Name = "ExPanel8"
        Me.ExPanel8.Size = New System.Drawing.Size(330, 57)
        Me.ExPanel8.TabIndex = 8
        '
        'pnl_AFTER_T_KBN2_AUTO
        '
        Me.pnl_AFTER_T_KBN2_AUTO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_AFTER_T_KBN2_AUTO.Controls.Add(Me.ExRadioButton2)
        Me.pnl_AFTER_T_KBN2_AUTO.Controls.Add(Me.ExRadioButton4)
        Me.pnl_AFTER_T_KBN2_AUTO.Location = New System.Drawing.Point(140, 0)
        Me.pnl_AFTER_T_KBN2_AUTO.Name = "pnl_AFTER_T_KBN2_AUTO"
        Me.pnl_AFTER_T_KBN2_AUTO.Size = New System.Drawing.Size(158, 22)
        Me.pnl_AFTER_T_KBN2_AUTO.TabIndex = 2
        '
        'ExRadioButton2
        '
        Me.ExRadioButton2.AutoColor = True
        Me.ExRadioButton2.AutoSize = True
        Me.ExRadioButton2.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton2.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton2.IsKey = False
        Me.ExRadioButton2.IsKeyEnabled = True
        Me.ExRadioButton2.Location = New System.Drawing.Point(10, 0)
        Me.ExRadioButton2.Name = "ExRadioButton2"
        Me.ExRadioButton2.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton2.TabIndex = 0
        Me.ExRadioButton2.TabStop = True
        Me.ExRadioButton2.Text = "自動"
        Me.ExRadioButton2.UseVisualStyleBackColor = False
        Me.ExRadioButton2.Value = "0"
        '
        'ExRadioButton4
        '
        Me.ExRadioButton4.AutoColor = True
        Me.ExRadioButton4.AutoSize = True
        Me.ExRadioButton4.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton4.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton4.IsKey = False
        Me.ExRadioButton4.IsKeyEnabled = True
        Me.ExRadioButton4.Location = New System.Drawing.Point(78, 0)
        Me.ExRadioButton4.Name = "ExRadioButton4"
        Me.ExRadioButton4.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton4.TabIndex = 2
        Me.ExRadioButton4.TabStop = True
        Me.ExRadioButton4.Text = "手貼"
        Me.ExRadioButton4.UseVisualStyleBackColor = False
        Me.ExRadioButton4.Value = "1"
        '
        'txt_AFTER_T_COM
        '
        Me.txt_AFTER_T_COM.AutoColor = True
        Me.txt_AFTER_T_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_T_COM.DropDown.AllowDrop = False
        Me.txt_AFTER_T_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_T_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_T_COM.HighlightText = True
        Me.txt_AFTER_T_COM.IsKey = False
        Me.txt_AFTER_T_COM.IsKeyEnabled = True
        Me.txt_AFTER_T_COM.IsZeroSupplement = False
        Me.txt_AFTER_T_COM.Location = New System.Drawing.Point(19, 25)
        Me.txt_AFTER_T_COM.Name = "txt_AFTER_T_COM"
        Me.txt_AFTER_T_COM.Size = New System.Drawing.Size(233, 22)
        Me.txt_AFTER_T_COM.TabIndex = 3
        '
        'chk_AFTER_T_KBN2
        '
        Me.chk_AFTER_T_KBN2.AutoColor = True
        Me.chk_AFTER_T_KBN2.AutoSize = True
        Me.chk_AFTER_T_KBN2.Checked = True
        Me.chk_AFTER_T_KBN2.CheckedValue = "1"
        Me.chk_AFTER_T_KBN2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_T_KBN2.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_T_KBN2.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_T_KBN2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_T_KBN2.IsKey = False
        Me.chk_AFTER_T_KBN2.IsKeyEnabled = True
        Me.chk_AFTER_T_KBN2.Location = New System.Drawing.Point(73, 1)
        Me.chk_AFTER_T_KBN2.Name = "chk_AFTER_T_KBN2"
        Me.chk_AFTER_T_KBN2.Size = New System.Drawing.Size(42, 19)
        Me.chk_AFTER_T_KBN2.TabIndex = 1
        Me.chk_AFTER_T_KBN2.Text = "貼"
        Me.chk_AFTER_T_KBN2.UncheckedValue = "0"
        Me.chk_AFTER_T_KBN2.UseVisualStyleBackColor = True
        '
        'chk_AFTER_T_KBN1
        '
        Me.chk_AFTER_T_KBN1.AutoColor = True
        Me.chk_AFTER_T_KBN1.AutoSize = True
        Me.chk_AFTER_T_KBN1.Checked = True
        Me.chk_AFTER_T_KBN1.CheckedValue = "1"
        Me.chk_AFTER_T_KBN1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_T_KBN1.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_T_KBN1.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_T_KBN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_T_KBN1.IsKey = False
        Me.chk_AFTER_T_KBN1.IsKeyEnabled = True
        Me.chk_AFTER_T_KBN1.Location = New System.Drawing.Point(9, 1)
        Me.chk_AFTER_T_KBN1.Name = "chk_AFTER_T_KBN1"
        Me.chk_AFTER_T_KBN1.Size = New System.Drawing.Size(42, 19)
        Me.chk_AFTER_T_KBN1.TabIndex = 0
        Me.chk_AFTER_T_KBN1.Text = "抜"
        Me.chk_AFTER_T_KBN1.UncheckedValue = "0"
        Me.chk_AFTER_T_KBN1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(-3, 29)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(280, 16)
        Me.Label10.TabIndex = 666
        Me.Label10.Text = "（　　　　　　　　　　　　　　　）"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExPanel7
        '
        Me.ExPanel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExPanel7.Controls.Add(Me.txt_AFTER_D_COM)
        Me.ExPanel7.Controls.Add(Me.chk_AFTER_D_KBN6)
        Me.ExPanel7.Controls.Add(Me.chk_AFTER_D_KBN5)
        Me.ExPanel7.Controls.Add(Me.chk_AFTER_D_KBN4)
        Me.ExPanel7.Controls.Add(Me.chk_AFTER_D_KBN3)
        Me.ExPanel7.Controls.Add(Me.chk_AFTER_D_KBN2)
        Me.ExPanel7.Controls.Add(Me.chk_AFTER_D_KBN1)
        Me.ExPanel7.Controls.Add(Me.Label9)
        Me.ExPanel7.Location = New System.Drawing.Point(138, 268)
        Me.ExPanel7.Name = "ExPanel7"
        Me.ExPanel7.Size = New System.Drawing.Size(330, 57)
        Me.ExPanel7.TabIndex = 11
        '
        'txt_AFTER_D_COM
        '
        Me.txt_AFTER_D_COM.AutoColor = True
        Me.txt_AFTER_D_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_D_COM.DropDown.AllowDrop = False
        Me.txt_AFTER_D_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_D_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_D_COM.HighlightText = True
        Me.txt_AFTER_D_COM.IsKey = False
        Me.txt_AFTER_D_COM.IsKeyEnabled = True
        Me.txt_AFTER_D_COM.IsZeroSupplement = False
        Me.txt_AFTER_D_COM.Location = New System.Drawing.Point(136, 25)
        Me.txt_AFTER_D_COM.Name = "txt_AFTER_D_COM"
        Me.txt_AFTER_D_COM.Size = New System.Drawing.Size(169, 22)
        Me.txt_AFTER_D_COM.TabIndex = 6
        '
        'chk_AFTER_D_KBN6
        '
        Me.chk_AFTER_D_KBN6.AutoColor = True
        Me.chk_AFTER_D_KBN6.AutoSize = True
        Me.chk_AFTER_D_KBN6.Checked = True
        Me.chk_AFTER_D_KBN6.CheckedValue = "1"
        Me.chk_AFTER_D_KBN6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_D_KBN6.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN6.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_D_KBN6.IsKey = False
        Me.chk_AFTER_D_KBN6.IsKeyEnabled = True
        Me.chk_AFTER_D_KBN6.Location = New System.Drawing.Point(73, 24)
        Me.chk_AFTER_D_KBN6.Name = "chk_AFTER_D_KBN6"
        Me.chk_AFTER_D_KBN6.Size = New System.Drawing.Size(42, 19)
        Me.chk_AFTER_D_KBN6.TabIndex = 5
        Me.chk_AFTER_D_KBN6.Text = "抜"
        Me.chk_AFTER_D_KBN6.UncheckedValue = "0"
        Me.chk_AFTER_D_KBN6.UseVisualStyleBackColor = True
        '
        'chk_AFTER_D_KBN5
        '
        Me.chk_AFTER_D_KBN5.AutoColor = True
        Me.chk_AFTER_D_KBN5.AutoSize = True
        Me.chk_AFTER_D_KBN5.Checked = True
        Me.chk_AFTER_D_KBN5.CheckedValue = "1"
        Me.chk_AFTER_D_KBN5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_D_KBN5.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN5.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_D_KBN5.IsKey = False
        Me.chk_AFTER_D_KBN5.IsKeyEnabled = True
        Me.chk_AFTER_D_KBN5.Location = New System.Drawing.Point(9, 24)
        Me.chk_AFTER_D_KBN5.Name = "chk_AFTER_D_KBN5"
        Me.chk_AFTER_D_KBN5.Size = New System.Drawing.Size(58, 19)
        Me.chk_AFTER_D_KBN5.TabIndex = 4
        Me.chk_AFTER_D_KBN5.Text = "角丸"
        Me.chk_AFTER_D_KBN5.UncheckedValue = "0"
        Me.chk_AFTER_D_KBN5.UseVisualStyleBackColor = True
        '
        'chk_AFTER_D_KBN4
        '
        Me.chk_AFTER_D_KBN4.AutoColor = True
        Me.chk_AFTER_D_KBN4.AutoSize = True
        Me.chk_AFTER_D_KBN4.Checked = True
        Me.chk_AFTER_D_KBN4.CheckedValue = "1"
        Me.chk_AFTER_D_KBN4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_D_KBN4.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN4.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_D_KBN4.IsKey = False
        Me.chk_AFTER_D_KBN4.IsKeyEnabled = True
        Me.chk_AFTER_D_KBN4.Location = New System.Drawing.Point(205, 1)
        Me.chk_AFTER_D_KBN4.Name = "chk_AFTER_D_KBN4"
        Me.chk_AFTER_D_KBN4.Size = New System.Drawing.Size(74, 19)
        Me.chk_AFTER_D_KBN4.TabIndex = 3
        Me.chk_AFTER_D_KBN4.Text = "ケイ入"
        Me.chk_AFTER_D_KBN4.UncheckedValue = "0"
        Me.chk_AFTER_D_KBN4.UseVisualStyleBackColor = True
        '
        'chk_AFTER_D_KBN3
        '
        Me.chk_AFTER_D_KBN3.AutoColor = True
        Me.chk_AFTER_D_KBN3.AutoSize = True
        Me.chk_AFTER_D_KBN3.Checked = True
        Me.chk_AFTER_D_KBN3.CheckedValue = "1"
        Me.chk_AFTER_D_KBN3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_D_KBN3.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN3.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_D_KBN3.IsKey = False
        Me.chk_AFTER_D_KBN3.IsKeyEnabled = True
        Me.chk_AFTER_D_KBN3.Location = New System.Drawing.Point(137, 1)
        Me.chk_AFTER_D_KBN3.Name = "chk_AFTER_D_KBN3"
        Me.chk_AFTER_D_KBN3.Size = New System.Drawing.Size(58, 19)
        Me.chk_AFTER_D_KBN3.TabIndex = 2
        Me.chk_AFTER_D_KBN3.Text = "断裁"
        Me.chk_AFTER_D_KBN3.UncheckedValue = "0"
        Me.chk_AFTER_D_KBN3.UseVisualStyleBackColor = True
        '
        'chk_AFTER_D_KBN2
        '
        Me.chk_AFTER_D_KBN2.AutoColor = True
        Me.chk_AFTER_D_KBN2.AutoSize = True
        Me.chk_AFTER_D_KBN2.Checked = True
        Me.chk_AFTER_D_KBN2.CheckedValue = "1"
        Me.chk_AFTER_D_KBN2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_D_KBN2.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN2.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_D_KBN2.IsKey = False
        Me.chk_AFTER_D_KBN2.IsKeyEnabled = True
        Me.chk_AFTER_D_KBN2.Location = New System.Drawing.Point(73, 1)
        Me.chk_AFTER_D_KBN2.Name = "chk_AFTER_D_KBN2"
        Me.chk_AFTER_D_KBN2.Size = New System.Drawing.Size(58, 19)
        Me.chk_AFTER_D_KBN2.TabIndex = 1
        Me.chk_AFTER_D_KBN2.Text = "穴明"
        Me.chk_AFTER_D_KBN2.UncheckedValue = "0"
        Me.chk_AFTER_D_KBN2.UseVisualStyleBackColor = True
        '
        'chk_AFTER_D_KBN1
        '
        Me.chk_AFTER_D_KBN1.AutoColor = True
        Me.chk_AFTER_D_KBN1.AutoSize = True
        Me.chk_AFTER_D_KBN1.Checked = True
        Me.chk_AFTER_D_KBN1.CheckedValue = "1"
        Me.chk_AFTER_D_KBN1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_D_KBN1.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN1.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_KBN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_D_KBN1.IsKey = False
        Me.chk_AFTER_D_KBN1.IsKeyEnabled = True
        Me.chk_AFTER_D_KBN1.Location = New System.Drawing.Point(9, 1)
        Me.chk_AFTER_D_KBN1.Name = "chk_AFTER_D_KBN1"
        Me.chk_AFTER_D_KBN1.Size = New System.Drawing.Size(42, 19)
        Me.chk_AFTER_D_KBN1.TabIndex = 0
        Me.chk_AFTER_D_KBN1.Text = "折"
        Me.chk_AFTER_D_KBN1.UncheckedValue = "0"
        Me.chk_AFTER_D_KBN1.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(114, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(216, 16)
        Me.Label9.TabIndex = 666
        Me.Label9.Text = "（　　　　　　　　　　　）"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExPanel6
        '
        Me.ExPanel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExPanel6.Controls.Add(Me.chk_TOM_KBN4)
        Me.ExPanel6.Controls.Add(Me.chk_TOM_KBN3)
        Me.ExPanel6.Controls.Add(Me.chk_TOM_KBN2)
        Me.ExPanel6.Controls.Add(Me.chk_TOM_KBN1)
        Me.ExPanel6.Location = New System.Drawing.Point(138, 379)
        Me.ExPanel6.Name = "ExPanel6"
        Me.ExPanel6.Size = New System.Drawing.Size(330, 47)
        Me.ExPanel6.TabIndex = 15
        '
        'chk_TOM_KBN4
        '
        Me.chk_TOM_KBN4.AutoColor = True
        Me.chk_TOM_KBN4.AutoSize = True
        Me.chk_TOM_KBN4.Checked = True
        Me.chk_TOM_KBN4.CheckedValue = "1"
        Me.chk_TOM_KBN4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TOM_KBN4.DefaultColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN4.FocusColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_TOM_KBN4.IsKey = False
        Me.chk_TOM_KBN4.IsKeyEnabled = True
        Me.chk_TOM_KBN4.Location = New System.Drawing.Point(110, 24)
        Me.chk_TOM_KBN4.Name = "chk_TOM_KBN4"
        Me.chk_TOM_KBN4.Size = New System.Drawing.Size(202, 19)
        Me.chk_TOM_KBN4.TabIndex = 3
        Me.chk_TOM_KBN4.Text = "旧版木型をそのまま流用"
        Me.chk_TOM_KBN4.UncheckedValue = "0"
        Me.chk_TOM_KBN4.UseVisualStyleBackColor = True
        '
        'chk_TOM_KBN3
        '
        Me.chk_TOM_KBN3.AutoColor = True
        Me.chk_TOM_KBN3.AutoSize = True
        Me.chk_TOM_KBN3.Checked = True
        Me.chk_TOM_KBN3.CheckedValue = "1"
        Me.chk_TOM_KBN3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TOM_KBN3.DefaultColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN3.FocusColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_TOM_KBN3.IsKey = False
        Me.chk_TOM_KBN3.IsKeyEnabled = True
        Me.chk_TOM_KBN3.Location = New System.Drawing.Point(9, 24)
        Me.chk_TOM_KBN3.Name = "chk_TOM_KBN3"
        Me.chk_TOM_KBN3.Size = New System.Drawing.Size(90, 19)
        Me.chk_TOM_KBN3.TabIndex = 2
        Me.chk_TOM_KBN3.Text = "新版木型"
        Me.chk_TOM_KBN3.UncheckedValue = "0"
        Me.chk_TOM_KBN3.UseVisualStyleBackColor = True
        '
        'chk_TOM_KBN2
        '
        Me.chk_TOM_KBN2.AutoColor = True
        Me.chk_TOM_KBN2.AutoSize = True
        Me.chk_TOM_KBN2.Checked = True
        Me.chk_TOM_KBN2.CheckedValue = "1"
        Me.chk_TOM_KBN2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TOM_KBN2.DefaultColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN2.FocusColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_TOM_KBN2.IsKey = False
        Me.chk_TOM_KBN2.IsKeyEnabled = True
        Me.chk_TOM_KBN2.Location = New System.Drawing.Point(110, 1)
        Me.chk_TOM_KBN2.Name = "chk_TOM_KBN2"
        Me.chk_TOM_KBN2.Size = New System.Drawing.Size(138, 19)
        Me.chk_TOM_KBN2.TabIndex = 1
        Me.chk_TOM_KBN2.Text = "旧版木型を改版"
        Me.chk_TOM_KBN2.UncheckedValue = "0"
        Me.chk_TOM_KBN2.UseVisualStyleBackColor = True
        '
        'chk_TOM_KBN1
        '
        Me.chk_TOM_KBN1.AutoColor = True
        Me.chk_TOM_KBN1.AutoSize = True
        Me.chk_TOM_KBN1.Checked = True
        Me.chk_TOM_KBN1.CheckedValue = "1"
        Me.chk_TOM_KBN1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TOM_KBN1.DefaultColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN1.FocusColor = System.Drawing.Color.Empty
        Me.chk_TOM_KBN1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_TOM_KBN1.IsKey = False
        Me.chk_TOM_KBN1.IsKeyEnabled = True
        Me.chk_TOM_KBN1.Location = New System.Drawing.Point(9, 1)
        Me.chk_TOM_KBN1.Name = "chk_TOM_KBN1"
        Me.chk_TOM_KBN1.Size = New System.Drawing.Size(90, 19)
        Me.chk_TOM_KBN1.TabIndex = 0
        Me.chk_TOM_KBN1.Text = "旧版木型"
        Me.chk_TOM_KBN1.UncheckedValue = "0"
        Me.chk_TOM_KBN1.UseVisualStyleBackColor = True
        '
        'txt_AFTER_T_ETC
        '
        Me.txt_AFTER_T_ETC.AutoColor = True
        Me.txt_AFTER_T_ETC.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_T_ETC.DropDown.AllowDrop = False
        Me.txt_AFTER_T_ETC.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_T_ETC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_T_ETC.HighlightText = True
        Me.txt_AFTER_T_ETC.IsKey = False
        Me.txt_AFTER_T_ETC.IsKeyEnabled = True
        Me.txt_AFTER_T_ETC.IsZeroSupplement = False
        Me.txt_AFTER_T_ETC.Location = New System.Drawing.Point(12, 218)
        Me.txt_AFTER_T_ETC.Name = "txt_AFTER_T_ETC"
        Me.txt_AFTER_T_ETC.Size = New System.Drawing.Size(127, 22)
        Me.txt_AFTER_T_ETC.TabIndex = 7
        '
        'ExLabel46
        '
        Me.ExLabel46.AutoColor = True
        Me.ExLabel46.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel46.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel46.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel46.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel46.IsKey = False
        Me.ExLabel46.IsKeyEnabled = False
        Me.ExLabel46.Location = New System.Drawing.Point(12, 366)
        Me.ExLabel46.Name = "ExLabel46"
        Me.ExLabel46.Size = New System.Drawing.Size(121, 26)
        Me.ExLabel46.TabIndex = 684
        Me.ExLabel46.Text = "和歌山トムソン"
        Me.ExLabel46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ExLabel46.Visible = False
        '
        'txt_AFTER_D_ETC
        '
        Me.txt_AFTER_D_ETC.AutoColor = True
        Me.txt_AFTER_D_ETC.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_D_ETC.DropDown.AllowDrop = False
        Me.txt_AFTER_D_ETC.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_D_ETC.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_D_ETC.HighlightText = True
        Me.txt_AFTER_D_ETC.IsKey = False
        Me.txt_AFTER_D_ETC.IsKeyEnabled = True
        Me.txt_AFTER_D_ETC.IsZeroSupplement = False
        Me.txt_AFTER_D_ETC.Location = New System.Drawing.Point(12, 302)
        Me.txt_AFTER_D_ETC.Name = "txt_AFTER_D_ETC"
        Me.txt_AFTER_D_ETC.Size = New System.Drawing.Size(127, 22)
        Me.txt_AFTER_D_ETC.TabIndex = 10
        '
        'txt_AFTER_X_COM
        '
        Me.txt_AFTER_X_COM.AutoColor = True
        Me.txt_AFTER_X_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_X_COM.DropDown.AllowDrop = False
        Me.txt_AFTER_X_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_X_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_X_COM.HighlightText = True
        Me.txt_AFTER_X_COM.IsKey = False
        Me.txt_AFTER_X_COM.IsKeyEnabled = True
        Me.txt_AFTER_X_COM.IsZeroSupplement = False
        Me.txt_AFTER_X_COM.Location = New System.Drawing.Point(138, 342)
        Me.txt_AFTER_X_COM.Name = "txt_AFTER_X_COM"
        Me.txt_AFTER_X_COM.Size = New System.Drawing.Size(330, 22)
        Me.txt_AFTER_X_COM.TabIndex = 13
        '
        'txt_AFTER_J_COM
        '
        Me.txt_AFTER_J_COM.AutoColor = True
        Me.txt_AFTER_J_COM.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AFTER_J_COM.DropDown.AllowDrop = False
        Me.txt_AFTER_J_COM.FocusColor = System.Drawing.Color.Empty
        Me.txt_AFTER_J_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AFTER_J_COM.HighlightText = True
        Me.txt_AFTER_J_COM.IsKey = False
        Me.txt_AFTER_J_COM.IsKeyEnabled = True
        Me.txt_AFTER_J_COM.IsZeroSupplement = False
        Me.txt_AFTER_J_COM.Location = New System.Drawing.Point(136, 57)
        Me.txt_AFTER_J_COM.Name = "txt_AFTER_J_COM"
        Me.txt_AFTER_J_COM.Size = New System.Drawing.Size(281, 22)
        Me.txt_AFTER_J_COM.TabIndex = 2
        '
        'pnl_AFTER_J_DANSAI
        '
        Me.pnl_AFTER_J_DANSAI.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_AFTER_J_DANSAI.Controls.Add(Me.rdo_AFTER_J_DANSAI_0)
        Me.pnl_AFTER_J_DANSAI.Controls.Add(Me.rdo_AFTER_J_DANSAI_1)
        Me.pnl_AFTER_J_DANSAI.Location = New System.Drawing.Point(259, 35)
        Me.pnl_AFTER_J_DANSAI.Name = "pnl_AFTER_J_DANSAI"
        Me.pnl_AFTER_J_DANSAI.Size = New System.Drawing.Size(158, 22)
        Me.pnl_AFTER_J_DANSAI.TabIndex = 1
        '
        'rdo_AFTER_J_DANSAI_0
        '
        Me.rdo_AFTER_J_DANSAI_0.AutoColor = True
        Me.rdo_AFTER_J_DANSAI_0.AutoSize = True
        Me.rdo_AFTER_J_DANSAI_0.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_AFTER_J_DANSAI_0.FocusColor = System.Drawing.Color.Empty
        Me.rdo_AFTER_J_DANSAI_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_AFTER_J_DANSAI_0.IsKey = False
        Me.rdo_AFTER_J_DANSAI_0.IsKeyEnabled = True
        Me.rdo_AFTER_J_DANSAI_0.Location = New System.Drawing.Point(10, 0)
        Me.rdo_AFTER_J_DANSAI_0.Name = "rdo_AFTER_J_DANSAI_0"
        Me.rdo_AFTER_J_DANSAI_0.Size = New System.Drawing.Size(41, 19)
        Me.rdo_AFTER_J_DANSAI_0.TabIndex = 0
        Me.rdo_AFTER_J_DANSAI_0.TabStop = True
        Me.rdo_AFTER_J_DANSAI_0.Text = "無"
        Me.rdo_AFTER_J_DANSAI_0.UseVisualStyleBackColor = False
        Me.rdo_AFTER_J_DANSAI_0.Value = "0"
        '
        'rdo_AFTER_J_DANSAI_1
        '
        Me.rdo_AFTER_J_DANSAI_1.AutoColor = True
        Me.rdo_AFTER_J_DANSAI_1.AutoSize = True
        Me.rdo_AFTER_J_DANSAI_1.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_AFTER_J_DANSAI_1.FocusColor = System.Drawing.Color.Empty
        Me.rdo_AFTER_J_DANSAI_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_AFTER_J_DANSAI_1.IsKey = False
        Me.rdo_AFTER_J_DANSAI_1.IsKeyEnabled = True
        Me.rdo_AFTER_J_DANSAI_1.Location = New System.Drawing.Point(78, 0)
        Me.rdo_AFTER_J_DANSAI_1.Name = "rdo_AFTER_J_DANSAI_1"
        Me.rdo_AFTER_J_DANSAI_1.Size = New System.Drawing.Size(41, 19)
        Me.rdo_AFTER_J_DANSAI_1.TabIndex = 1
        Me.rdo_AFTER_J_DANSAI_1.TabStop = True
        Me.rdo_AFTER_J_DANSAI_1.Text = "有"
        Me.rdo_AFTER_J_DANSAI_1.UseVisualStyleBackColor = False
        Me.rdo_AFTER_J_DANSAI_1.Value = "1"
        '
        'ExLabel45
        '
        Me.ExLabel45.AutoColor = True
        Me.ExLabel45.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel45.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel45.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel45.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel45.IsKey = False
        Me.ExLabel45.IsKeyEnabled = False
        Me.ExLabel45.Location = New System.Drawing.Point(136, 35)
        Me.ExLabel45.Name = "ExLabel45"
        Me.ExLabel45.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel45.TabIndex = 681
        Me.ExLabel45.Text = "断裁"
        Me.ExLabel45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkExample
        '
        Me.chkExample.AutoColor = True
        Me.chkExample.AutoSize = True
    End Sub

End Class
