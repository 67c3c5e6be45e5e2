Partial Class MMX104
    Inherits CommonForm.MasterForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        '
        'ExLabel88
        '
        Me.ExLabel88.Name = "ExLabel88"
        Me.ExLabel88.Size = New System.Drawing.Size(78, 22)
        Me.ExLabel88.TabIndex = 661
        Me.ExLabel88.Text = "数量"
        Me.ExLabel88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gbxKako)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1000, 476)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "（右）"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gbxKako
        '
        Me.gbxKako.Controls.Add(Me.pnl_Tani5)
        Me.gbxKako.Controls.Add(Me.pnl_Tani4)
        Me.gbxKako.Controls.Add(Me.pnl_Tani3)
        Me.gbxKako.Controls.Add(Me.pnl_Tani2)
        Me.gbxKako.Controls.Add(Me.pnl_Tani1)
        Me.gbxKako.Controls.Add(Me.num_KAKO15_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO15_GENKA)
        Me.gbxKako.Controls.Add(Me.num_KAKO14_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO14_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO15_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO15_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO15_NAME)
        Me.gbxKako.Controls.Add(Me.btn_KAKO14_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO14_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO14_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO13_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO13_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO13_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO13_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO13_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO12_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO12_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO12_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO12_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO12_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO11_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO11_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO11_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO11_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO11_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO10_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO10_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO10_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO10_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO10_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO9_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO9_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO9_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO9_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO9_NAME)
        Me.gbxKako.Controls.Add(Me.ExLabel126)
        Me.gbxKako.Controls.Add(Me.ExLabel125)
        Me.gbxKako.Controls.Add(Me.ExLabel124)
        Me.gbxKako.Controls.Add(Me.ExLabel123)
        Me.gbxKako.Controls.Add(Me.ExLabel122)
        Me.gbxKako.Controls.Add(Me.ExLabel121)
        Me.gbxKako.Controls.Add(Me.ExLabel120)
        Me.gbxKako.Controls.Add(Me.ExLabel62)
        Me.gbxKako.Controls.Add(Me.ExLabel64)
        Me.gbxKako.Controls.Add(Me.ExLabel69)
        Me.gbxKako.Controls.Add(Me.ExLabel109)
        Me.gbxKako.Controls.Add(Me.ExLabel119)
        Me.gbxKako.Controls.Add(Me.ExLabel113)
        Me.gbxKako.Controls.Add(Me.ExLabel114)
        Me.gbxKako.Controls.Add(Me.ExLabel115)
        Me.gbxKako.Controls.Add(Me.ExLabel116)
        Me.gbxKako.Controls.Add(Me.ExLabel117)
        Me.gbxKako.Controls.Add(Me.ExLabel118)
        Me.gbxKako.Controls.Add(Me.num_KAMINE5_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAMINE5_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE5_SURYO)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE5_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE5_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE5_SURYO)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE5_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAMINE4_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAMINE4_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE4_SURYO)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE4_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE4_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE4_SURYO)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE4_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAMINE3_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAMINE3_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE3_SURYO)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE3_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE3_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE3_SURYO)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE3_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAMINE2_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAMINE2_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE2_SURYO)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE2_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE2_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE2_SURYO)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE2_NAME)
        Me.gbxKako.Controls.Add(Me.lbl_RirekiLot)
        Me.gbxKako.Controls.Add(Me.num_KAKO8_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO8_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO8_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel58)
        Me.gbxKako.Controls.Add(Me.txt_KAKO8_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO8_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO7_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO7_GENKA)
        Me.gbxKako.Controls.Add(Me.num_KAKO6_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO6_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO7_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel60)
        Me.gbxKako.Controls.Add(Me.txt_KAKO7_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO7_NAME)
        Me.gbxKako.Controls.Add(Me.btn_KAKO6_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel71)
        Me.gbxKako.Controls.Add(Me.txt_KAKO6_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO6_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO5_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO5_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO5_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel72)
        Me.gbxKako.Controls.Add(Me.txt_KAKO5_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO5_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO4_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO4_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO4_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel73)
        Me.gbxKako.Controls.Add(Me.txt_KAKO4_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO4_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO3_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO3_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO3_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel74)
        Me.gbxKako.Controls.Add(Me.txt_KAKO3_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO3_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO2_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO2_GENKA)
        Me.gbxKako.Controls.Add(Me.btn_KAKO2_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel75)
        Me.gbxKako.Controls.Add(Me.txt_KAKO2_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO2_NAME)
        Me.gbxKako.Controls.Add(Me.num_KAKO1_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAKO1_GENKA)
        Me.gbxKako.Controls.Add(Me.num_KAMINE_MITSU)
        Me.gbxKako.Controls.Add(Me.num_KAMINE_GENKA)
        Me.gbxKako.Controls.Add(Me.num_INSATSUHI2_TANKA)
        Me.gbxKako.Controls.Add(Me.Label26)
        Me.gbxKako.Controls.Add(Me.txt_INSATSUHI2_SATSU)
        Me.gbxKako.Controls.Add(Me.num_INSATSUHI1_TANKA)
        Me.gbxKako.Controls.Add(Me.Label27)
        Me.gbxKako.Controls.Add(Me.btn_KAKO1_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel76)
        Me.gbxKako.Controls.Add(Me.txt_KAKO1_CODE)
        Me.gbxKako.Controls.Add(Me.txt_KAKO1_NAME)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE_SURYO)
        Me.gbxKako.Controls.Add(Me.btn_KAMINE_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel79)
        Me.gbxKako.Controls.Add(Me.ExLabel104)
        Me.gbxKako.Controls.Add(Me.ExLabel105)
        Me.gbxKako.Controls.Add(Me.ExLabel107)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE_CODE)
        Me.gbxKako.Controls.Add(Me.ExLabel112)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE_SURYO)
        Me.gbxKako.Controls.Add(Me.txt_INSATSUHI1_SATSU)
        Me.gbxKako.Controls.Add(Me.txt_KAMINE_NAME)
        Me.gbxKako.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxKako.Location = New System.Drawing.Point(5, 17)
        Me.gbxKako.Name = "gbxKako"
        Me.gbxKako.Size = New System.Drawing.Size(990, 435)
        Me.gbxKako.TabIndex = 9
        Me.gbxKako.TabStop = False
        '
        'pnl_Tani5
        '
        Me.pnl_Tani5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Tani5.Controls.Add(Me.ExRadioButton33)
        Me.pnl_Tani5.Controls.Add(Me.ExRadioButton34)
        Me.pnl_Tani5.Location = New System.Drawing.Point(257, 193)
        Me.pnl_Tani5.Name = "pnl_Tani5"
        Me.pnl_Tani5.Size = New System.Drawing.Size(114, 22)
        Me.pnl_Tani5.TabIndex = 39
        '
        'ExRadioButton33
        '
        Me.ExRadioButton33.AutoColor = True
        Me.ExRadioButton33.AutoSize = True
        Me.ExRadioButton33.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton33.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton33.IsKey = False
        Me.ExRadioButton33.IsKeyEnabled = True
        Me.ExRadioButton33.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton33.Name = "ExRadioButton33"
        Me.ExRadioButton33.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton33.TabIndex = 0
        Me.ExRadioButton33.TabStop = True
        Me.ExRadioButton33.Text = "Kg"
        Me.ExRadioButton33.UseVisualStyleBackColor = True
        Me.ExRadioButton33.Value = "0"
        '
        'ExRadioButton34
        '
        Me.ExRadioButton34.AutoColor = True
        Me.ExRadioButton34.AutoSize = True
        Me.ExRadioButton34.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton34.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton34.IsKey = False
        Me.ExRadioButton34.IsKeyEnabled = True
        Me.ExRadioButton34.Location = New System.Drawing.Point(61, 0)
        Me.ExRadioButton34.Name = "ExRadioButton34"
        Me.ExRadioButton34.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton34.TabIndex = 1
        Me.ExRadioButton34.TabStop = True
        Me.ExRadioButton34.Text = "枚"
        Me.ExRadioButton34.UseVisualStyleBackColor = True
        Me.ExRadioButton34.Value = "1"
        '
        'pnl_Tani4
        '
        Me.pnl_Tani4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Tani4.Controls.Add(Me.ExRadioButton31)
        Me.pnl_Tani4.Controls.Add(Me.ExRadioButton32)
        Me.pnl_Tani4.Location = New System.Drawing.Point(257, 171)
        Me.pnl_Tani4.Name = "pnl_Tani4"
        Me.pnl_Tani4.Size = New System.Drawing.Size(114, 22)
        Me.pnl_Tani4.TabIndex = 31
        '
        'ExRadioButton31
        '
        Me.ExRadioButton31.AutoColor = True
        Me.ExRadioButton31.AutoSize = True
        Me.ExRadioButton31.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton31.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton31.IsKey = False
        Me.ExRadioButton31.IsKeyEnabled = True
        Me.ExRadioButton31.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton31.Name = "ExRadioButton31"
        Me.ExRadioButton31.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton31.TabIndex = 0
        Me.ExRadioButton31.TabStop = True
        Me.ExRadioButton31.Text = "Kg"
        Me.ExRadioButton31.UseVisualStyleBackColor = True
        Me.ExRadioButton31.Value = "0"
        '
        'ExRadioButton32
        '
        Me.ExRadioButton32.AutoColor = True
        Me.ExRadioButton32.AutoSize = True
        Me.ExRadioButton32.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton32.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton32.IsKey = False
        Me.ExRadioButton32.IsKeyEnabled = True
        Me.ExRadioButton32.Location = New System.Drawing.Point(61, 0)
        Me.ExRadioButton32.Name = "ExRadioButton32"
        Me.ExRadioButton32.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton32.TabIndex = 1
        Me.ExRadioButton32.TabStop = True
        Me.ExRadioButton32.Text = "枚"
        Me.ExRadioButton32.UseVisualStyleBackColor = True
        Me.ExRadioButton32.Value = "1"
        '
        'pnl_Tani3
        '
        Me.pnl_Tani3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Tani3.Controls.Add(Me.ExRadioButton29)
        Me.pnl_Tani3.Controls.Add(Me.ExRadioButton30)
        Me.pnl_Tani3.Location = New System.Drawing.Point(257, 149)
        Me.pnl_Tani3.Name = "pnl_Tani3"
        Me.pnl_Tani3.Size = New System.Drawing.Size(114, 22)
        Me.pnl_Tani3.TabIndex = 23
        '
        'ExRadioButton29
        '
        Me.ExRadioButton29.AutoColor = True
        Me.ExRadioButton29.AutoSize = True
        Me.ExRadioButton29.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton29.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton29.IsKey = False
        Me.ExRadioButton29.IsKeyEnabled = True
        Me.ExRadioButton29.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton29.Name = "ExRadioButton29"
        Me.ExRadioButton29.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton29.TabIndex = 0
        Me.ExRadioButton29.TabStop = True
        Me.ExRadioButton29.Text = "Kg"
        Me.ExRadioButton29.UseVisualStyleBackColor = True
        Me.ExRadioButton29.Value = "0"
        '
        'ExRadioButton30
        '
        Me.ExRadioButton30.AutoColor = True
        Me.ExRadioButton30.AutoSize = True
        Me.ExRadioButton30.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton30.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton30.IsKey = False
        Me.ExRadioButton30.IsKeyEnabled = True
        Me.ExRadioButton30.Location = New System.Drawing.Point(61, 0)
        Me.ExRadioButton30.Name = "ExRadioButton30"
        Me.ExRadioButton30.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton30.TabIndex = 1
        Me.ExRadioButton30.TabStop = True
        Me.ExRadioButton30.Text = "枚"
        Me.ExRadioButton30.UseVisualStyleBackColor = True
        Me.ExRadioButton30.Value = "1"
        '
        'pnl_Tani2
        '
        Me.pnl_Tani2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Tani2.Controls.Add(Me.ExRadioButton27)
        Me.pnl_Tani2.Controls.Add(Me.ExRadioButton28)
        Me.pnl_Tani2.Location = New System.Drawing.Point(257, 127)
        Me.pnl_Tani2.Name = "pnl_Tani2"
        Me.pnl_Tani2.Size = New System.Drawing.Size(114, 22)
        Me.pnl_Tani2.TabIndex = 15
        '
        'ExRadioButton27
        '
        Me.ExRadioButton27.AutoColor = True
        Me.ExRadioButton27.AutoSize = True
        Me.ExRadioButton27.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton27.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton27.IsKey = False
        Me.ExRadioButton27.IsKeyEnabled = True
        Me.ExRadioButton27.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton27.Name = "ExRadioButton27"
        Me.ExRadioButton27.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton27.TabIndex = 0
        Me.ExRadioButton27.TabStop = True
        Me.ExRadioButton27.Text = "Kg"
        Me.ExRadioButton27.UseVisualStyleBackColor = True
        Me.ExRadioButton27.Value = "0"
        '
        'ExRadioButton28
        '
        Me.ExRadioButton28.AutoColor = True
        Me.ExRadioButton28.AutoSize = True
        Me.ExRadioButton28.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton28.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton28.IsKey = False
        Me.ExRadioButton28.IsKeyEnabled = True
        Me.ExRadioButton28.Location = New System.Drawing.Point(61, 0)
        Me.ExRadioButton28.Name = "ExRadioButton28"
        Me.ExRadioButton28.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton28.TabIndex = 1
        Me.ExRadioButton28.TabStop = True
        Me.ExRadioButton28.Text = "枚"
        Me.ExRadioButton28.UseVisualStyleBackColor = True
        Me.ExRadioButton28.Value = "1"
        '
        'pnl_Tani1
        '
        Me.pnl_Tani1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_Tani1.Controls.Add(Me.ExRadioButton25)
        Me.pnl_Tani1.Controls.Add(Me.ExRadioButton26)
        Me.pnl_Tani1.Location = New System.Drawing.Point(257, 106)
        Me.pnl_Tani1.Name = "pnl_Tani1"
        Me.pnl_Tani1.Size = New System.Drawing.Size(114, 22)
        Me.pnl_Tani1.TabIndex = 7
        '
        'ExRadioButton25
        '
        Me.ExRadioButton25.AutoColor = True
        Me.ExRadioButton25.AutoSize = True
        Me.ExRadioButton25.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton25.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton25.IsKey = False
        Me.ExRadioButton25.IsKeyEnabled = True
        Me.ExRadioButton25.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton25.Name = "ExRadioButton25"
        Me.ExRadioButton25.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton25.TabIndex = 0
        Me.ExRadioButton25.TabStop = True
        Me.ExRadioButton25.Text = "Kg"
        Me.ExRadioButton25.UseVisualStyleBackColor = True
        Me.ExRadioButton25.Value = "0"
        '
        'ExRadioButton26
        '
        Me.ExRadioButton26.AutoColor = True
        Me.ExRadioButton26.AutoSize = True
        Me.ExRadioButton26.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton26.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton26.IsKey = False
        Me.ExRadioButton26.IsKeyEnabled = True
        Me.ExRadioButton26.Location = New System.Drawing.Point(61, 0)
        Me.ExRadioButton26.Name = "ExRadioButton26"
        Me.ExRadioButton26.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton26.TabIndex = 1
        Me.ExRadioButton26.TabStop = True
        Me.ExRadioButton26.Text = "枚"
        Me.ExRadioButton26.UseVisualStyleBackColor = True
        Me.ExRadioButton26.Value = "1"
        '
        'num_KAKO15_MITSU
        '
        Me.num_KAKO15_MITSU.AutoColor = True
        Me.num_KAKO15_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO15_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO15_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO15_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO15_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO15_MITSU.HighlightText = True
        Me.num_KAKO15_MITSU.IsKey = False
        Me.num_KAKO15_MITSU.IsKeyEnabled = True
        Me.num_KAKO15_MITSU.Location = New System.Drawing.Point(895, 373)
        Me.num_KAKO15_MITSU.Name = "num_KAKO15_MITSU"
        Me.num_KAKO15_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO15_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO15_MITSU.Spin.AllowSpin = False
        Me.num_KAKO15_MITSU.TabIndex = 118
        Me.num_KAKO15_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO15_GENKA
        '
        Me.num_KAKO15_GENKA.AutoColor = True
        Me.num_KAKO15_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO15_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO15_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO15_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO15_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO15_GENKA.HighlightText = True
        Me.num_KAKO15_GENKA.IsKey = False
        Me.num_KAKO15_GENKA.IsKeyEnabled = True
        Me.num_KAKO15_GENKA.Location = New System.Drawing.Point(807, 373)
        Me.num_KAKO15_GENKA.Name = "num_KAKO15_GENKA"
        Me.num_KAKO15_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO15_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO15_GENKA.Spin.AllowSpin = False
        Me.num_KAKO15_GENKA.TabIndex = 117
        Me.num_KAKO15_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO14_MITSU
        '
        Me.num_KAKO14_MITSU.AutoColor = True
        Me.num_KAKO14_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO14_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO14_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO14_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO14_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO14_MITSU.HighlightText = True
        Me.num_KAKO14_MITSU.IsKey = False
        Me.num_KAKO14_MITSU.IsKeyEnabled = True
        Me.num_KAKO14_MITSU.Location = New System.Drawing.Point(895, 351)
        Me.num_KAKO14_MITSU.Name = "num_KAKO14_MITSU"
        Me.num_KAKO14_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO14_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO14_MITSU.Spin.AllowSpin = False
        Me.num_KAKO14_MITSU.TabIndex = 113
        Me.num_KAKO14_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO14_GENKA
        '
        Me.num_KAKO14_GENKA.AutoColor = True
        Me.num_KAKO14_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO14_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO14_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO14_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO14_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO14_GENKA.HighlightText = True
        Me.num_KAKO14_GENKA.IsKey = False
        Me.num_KAKO14_GENKA.IsKeyEnabled = True
        Me.num_KAKO14_GENKA.Location = New System.Drawing.Point(807, 351)
        Me.num_KAKO14_GENKA.Name = "num_KAKO14_GENKA"
        Me.num_KAKO14_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO14_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO14_GENKA.Spin.AllowSpin = False
        Me.num_KAKO14_GENKA.TabIndex = 112
        Me.num_KAKO14_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO15_CODE
        '
        Me.btn_KAKO15_CODE.AutoColor = True
        Me.btn_KAKO15_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO15_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO15_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO15_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO15_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO15_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO15_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO15_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO15_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO15_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO15_CODE.IsKey = False
        Me.btn_KAKO15_CODE.IsKeyEnabled = True
        Me.btn_KAKO15_CODE.Location = New System.Drawing.Point(596, 373)
        Me.btn_KAKO15_CODE.Name = "btn_KAKO15_CODE"
        Me.btn_KAKO15_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO15_CODE.TabIndex = 115
        Me.btn_KAKO15_CODE.TabStop = False
        Me.btn_KAKO15_CODE.Tag = "707"
        Me.btn_KAKO15_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAKO15_CODE
        '
        Me.txt_KAKO15_CODE.AutoColor = True
        Me.txt_KAKO15_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO15_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO15_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO15_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO15_CODE.HighlightText = True
        Me.txt_KAKO15_CODE.IsKey = False
        Me.txt_KAKO15_CODE.IsKeyEnabled = True
        Me.txt_KAKO15_CODE.IsZeroSupplement = False
        Me.txt_KAKO15_CODE.Location = New System.Drawing.Point(552, 373)
        Me.txt_KAKO15_CODE.Name = "txt_KAKO15_CODE"
        Me.txt_KAKO15_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO15_CODE.TabIndex = 114
        Me.txt_KAKO15_CODE.Tag = "707"
        Me.txt_KAKO15_CODE.Text = "9999"
        '
        'txt_KAKO15_NAME
        '
        Me.txt_KAKO15_NAME.AutoColor = True
        Me.txt_KAKO15_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO15_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO15_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO15_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO15_NAME.HighlightText = True
        Me.txt_KAKO15_NAME.IsKey = False
        Me.txt_KAKO15_NAME.IsKeyEnabled = True
        Me.txt_KAKO15_NAME.IsZeroSupplement = False
        Me.txt_KAKO15_NAME.Location = New System.Drawing.Point(628, 373)
        Me.txt_KAKO15_NAME.Name = "txt_KAKO15_NAME"
        Me.txt_KAKO15_NAME.Size = New System.Drawing.Size(179, 22)
        Me.txt_KAKO15_NAME.TabIndex = 116
        '
        'btn_KAKO14_CODE
        '
        Me.btn_KAKO14_CODE.AutoColor = True
        Me.btn_KAKO14_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO14_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO14_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO14_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO14_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO14_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO14_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO14_CODE.ImageList = Me.btnImgListSearch
        Me.btn_KAKO14_CODE.ImageOffKey = "さがす.png"
        Me.btn_KAKO14_CODE.ImageOnKey = "さがすON.png"
        Me.btn_KAKO14_CODE.IsKey = False
        Me.btn_KAKO14_CODE.IsKeyEnabled = True
        Me.btn_KAKO14_CODE.Location = New System.Drawing.Point(596, 351)
        Me.btn_KAKO14_CODE.Name = "btn_KAKO14_CODE"
        Me.btn_KAKO14_CODE.Size = New System.Drawing.Size(32, 21)
        Me.btn_KAKO14_CODE.TabIndex = 110
        Me.btn_KAKO14_CODE.TabStop = False
        Me.btn_KAKO14_CODE.Tag = "707"
        Me.btn_KAKO14_CODE.UseVisualStyleBackColor = True
        '
        'txt_KAKO14_CODE
        '
        Me.txt_KAKO14_CODE.AutoColor = True
        Me.txt_KAKO14_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO14_CODE.DropDown.AllowDrop = False
        Me.txt_KAKO14_CODE.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO14_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO14_CODE.HighlightText = True
        Me.txt_KAKO14_CODE.IsKey = False
        Me.txt_KAKO14_CODE.IsKeyEnabled = True
        Me.txt_KAKO14_CODE.IsZeroSupplement = False
        Me.txt_KAKO14_CODE.Location = New System.Drawing.Point(552, 351)
        Me.txt_KAKO14_CODE.Name = "txt_KAKO14_CODE"
        Me.txt_KAKO14_CODE.Size = New System.Drawing.Size(44, 22)
        Me.txt_KAKO14_CODE.TabIndex = 109
        Me.txt_KAKO14_CODE.Tag = "707"
        Me.txt_KAKO14_CODE.Text = "9999"
        '
        'txt_KAKO14_NAME
        '
        Me.txt_KAKO14_NAME.AutoColor = True
        Me.txt_KAKO14_NAME.DefaultColor = System.Drawing.Color.Empty
        Me.txt_KAKO14_NAME.DropDown.AllowDrop = False
        Me.txt_KAKO14_NAME.FocusColor = System.Drawing.Color.Empty
        Me.txt_KAKO14_NAME.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_KAKO14_NAME.HighlightText = True
        Me.txt_KAKO14_NAME.IsKey = False
        Me.txt_KAKO14_NAME.IsKeyEnabled = True
        Me.txt_KAKO14_NAME.IsZeroSupplement = False
        Me.txt_KAKO14_NAME.Location = New System.Drawing.Point(628, 351)
        Me.txt_KAKO14_NAME.Name = "txt_KAKO14_NAME"
        Me.txt_KAKO14_NAME.Size = New System.Drawing.Size(179, 22)
        Me.txt_KAKO14_NAME.TabIndex = 111
        '
        'num_KAKO13_MITSU
        '
        Me.num_KAKO13_MITSU.AutoColor = True
        Me.num_KAKO13_MITSU.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO13_MITSU.DropDown.AllowDrop = False
        Me.num_KAKO13_MITSU.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO13_MITSU.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO13_MITSU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO13_MITSU.HighlightText = True
        Me.num_KAKO13_MITSU.IsKey = False
        Me.num_KAKO13_MITSU.IsKeyEnabled = True
        Me.num_KAKO13_MITSU.Location = New System.Drawing.Point(895, 329)
        Me.num_KAKO13_MITSU.Name = "num_KAKO13_MITSU"
        Me.num_KAKO13_MITSU.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO13_MITSU.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO13_MITSU.Spin.AllowSpin = False
        Me.num_KAKO13_MITSU.TabIndex = 108
        Me.num_KAKO13_MITSU.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'num_KAKO13_GENKA
        '
        Me.num_KAKO13_GENKA.AutoColor = True
        Me.num_KAKO13_GENKA.DefaultColor = System.Drawing.Color.Empty
        Me.num_KAKO13_GENKA.DropDown.AllowDrop = False
        Me.num_KAKO13_GENKA.Fields.IntegerPart.MinDigits = 1
        Me.num_KAKO13_GENKA.FocusColor = System.Drawing.Color.Empty
        Me.num_KAKO13_GENKA.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KAKO13_GENKA.HighlightText = True
        Me.num_KAKO13_GENKA.IsKey = False
        Me.num_KAKO13_GENKA.IsKeyEnabled = True
        Me.num_KAKO13_GENKA.Location = New System.Drawing.Point(807, 329)
        Me.num_KAKO13_GENKA.Name = "num_KAKO13_GENKA"
        Me.num_KAKO13_GENKA.PopUpCalculator.AllowPopUp = False
        Me.num_KAKO13_GENKA.Size = New System.Drawing.Size(88, 22)
        Me.num_KAKO13_GENKA.Spin.AllowSpin = False
        Me.num_KAKO13_GENKA.TabIndex = 107
        Me.num_KAKO13_GENKA.Value = New Decimal(New Integer() {12345699, 0, 0, 131072})
        '
        'btn_KAKO13_CODE
        '
        Me.btn_KAKO13_CODE.AutoColor = True
        Me.btn_KAKO13_CODE.DefaultColor = System.Drawing.Color.Empty
        Me.btn_KAKO13_CODE.FlatAppearance.BorderSize = 0
        Me.btn_KAKO13_CODE.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_KAKO13_CODE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_KAKO13_CODE.FocusColor = System.Drawing.Color.Empty
        Me.btn_KAKO13_CODE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_KAKO13_CODE.ImageKey = "さがす.png"
        Me.btn_KAKO13_CODE.ImageList = Me.btnImgListSearch
    End Sub

End Class
