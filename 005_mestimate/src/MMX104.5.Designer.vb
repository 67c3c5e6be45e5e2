Partial Class MMX104
    Inherits CommonForm.MasterForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'chkExample
        '
        Me.chkExample.Checked = True
        Me.chkExample.CheckedValue = "1"
        Me.chkExample.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExample.DefaultColor = System.Drawing.Color.Empty
        Me.chkExample.FocusColor = System.Drawing.Color.Empty
        Me.chkExample.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkExample.ForeColor = System.Drawing.Color.Red
        Me.chkExample.IsKey = False
        Me.chkExample.IsKeyEnabled = True
        Me.chkExample.Location = New System.Drawing.Point(12, 440)
        Me.chkExample.Name = "chkExample"
        Me.chkExample.Size = New System.Drawing.Size(426, 19)
        Me.chkExample.TabIndex = 680
        Me.chkExample.TabStop = False
        Me.chkExample.Text = "の項目はスペースキーで選択・未選択が操作できます。"
        Me.chkExample.UncheckedValue = "0"
        Me.chkExample.UseVisualStyleBackColor = True
        '
        'chk_AFTER_X_SELECT
        '
        Me.chk_AFTER_X_SELECT.AutoColor = True
        Me.chk_AFTER_X_SELECT.AutoSize = True
        Me.chk_AFTER_X_SELECT.Checked = True
        Me.chk_AFTER_X_SELECT.CheckedValue = "1"
        Me.chk_AFTER_X_SELECT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_X_SELECT.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_X_SELECT.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_X_SELECT.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_X_SELECT.IsKey = False
        Me.chk_AFTER_X_SELECT.IsKeyEnabled = True
        Me.chk_AFTER_X_SELECT.Location = New System.Drawing.Point(12, 344)
        Me.chk_AFTER_X_SELECT.Name = "chk_AFTER_X_SELECT"
        Me.chk_AFTER_X_SELECT.Size = New System.Drawing.Size(74, 19)
        Me.chk_AFTER_X_SELECT.TabIndex = 12
        Me.chk_AFTER_X_SELECT.Text = "その他"
        Me.chk_AFTER_X_SELECT.UncheckedValue = "0"
        Me.chk_AFTER_X_SELECT.UseVisualStyleBackColor = True
        '
        'chk_AFTER_T_SELECT
        '
        Me.chk_AFTER_T_SELECT.AutoColor = True
        Me.chk_AFTER_T_SELECT.AutoSize = True
        Me.chk_AFTER_T_SELECT.Checked = True
        Me.chk_AFTER_T_SELECT.CheckedValue = "1"
        Me.chk_AFTER_T_SELECT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_T_SELECT.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_T_SELECT.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_T_SELECT.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_T_SELECT.IsKey = False
        Me.chk_AFTER_T_SELECT.IsKeyEnabled = True
        Me.chk_AFTER_T_SELECT.Location = New System.Drawing.Point(12, 184)
        Me.chk_AFTER_T_SELECT.Name = "chk_AFTER_T_SELECT"
        Me.chk_AFTER_T_SELECT.Size = New System.Drawing.Size(106, 19)
        Me.chk_AFTER_T_SELECT.TabIndex = 6
        Me.chk_AFTER_T_SELECT.Text = "和歌山ﾄﾑｿﾝ"
        Me.chk_AFTER_T_SELECT.UncheckedValue = "0"
        Me.chk_AFTER_T_SELECT.UseVisualStyleBackColor = True
        '
        'chk_AFTER_D_SELECT
        '
        Me.chk_AFTER_D_SELECT.AutoColor = True
        Me.chk_AFTER_D_SELECT.AutoSize = True
        Me.chk_AFTER_D_SELECT.Checked = True
        Me.chk_AFTER_D_SELECT.CheckedValue = "1"
        Me.chk_AFTER_D_SELECT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_D_SELECT.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_SELECT.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_D_SELECT.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_D_SELECT.IsKey = False
        Me.chk_AFTER_D_SELECT.IsKeyEnabled = True
        Me.chk_AFTER_D_SELECT.Location = New System.Drawing.Point(12, 268)
        Me.chk_AFTER_D_SELECT.Name = "chk_AFTER_D_SELECT"
        Me.chk_AFTER_D_SELECT.Size = New System.Drawing.Size(106, 19)
        Me.chk_AFTER_D_SELECT.TabIndex = 9
        Me.chk_AFTER_D_SELECT.Text = "大一紙工所"
        Me.chk_AFTER_D_SELECT.UncheckedValue = "0"
        Me.chk_AFTER_D_SELECT.UseVisualStyleBackColor = True
        '
        'chk_AFTER_F_SELECT
        '
        Me.chk_AFTER_F_SELECT.AutoColor = True
        Me.chk_AFTER_F_SELECT.AutoSize = True
        Me.chk_AFTER_F_SELECT.Checked = True
        Me.chk_AFTER_F_SELECT.CheckedValue = "1"
        Me.chk_AFTER_F_SELECT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_F_SELECT.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_SELECT.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_F_SELECT.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_F_SELECT.IsKey = False
        Me.chk_AFTER_F_SELECT.IsKeyEnabled = True
        Me.chk_AFTER_F_SELECT.Location = New System.Drawing.Point(12, 100)
        Me.chk_AFTER_F_SELECT.Name = "chk_AFTER_F_SELECT"
        Me.chk_AFTER_F_SELECT.Size = New System.Drawing.Size(122, 19)
        Me.chk_AFTER_F_SELECT.TabIndex = 3
        Me.chk_AFTER_F_SELECT.Text = "富士ビニール"
        Me.chk_AFTER_F_SELECT.UncheckedValue = "0"
        Me.chk_AFTER_F_SELECT.UseVisualStyleBackColor = True
        '
        'chk_AFTER_J_SELECT
        '
        Me.chk_AFTER_J_SELECT.AutoColor = True
        Me.chk_AFTER_J_SELECT.AutoSize = True
        Me.chk_AFTER_J_SELECT.Checked = True
        Me.chk_AFTER_J_SELECT.CheckedValue = "1"
        Me.chk_AFTER_J_SELECT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_AFTER_J_SELECT.DefaultColor = System.Drawing.Color.Empty
        Me.chk_AFTER_J_SELECT.FocusColor = System.Drawing.Color.Empty
        Me.chk_AFTER_J_SELECT.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_AFTER_J_SELECT.IsKey = False
        Me.chk_AFTER_J_SELECT.IsKeyEnabled = True
        Me.chk_AFTER_J_SELECT.Location = New System.Drawing.Point(12, 43)
        Me.chk_AFTER_J_SELECT.Name = "chk_AFTER_J_SELECT"
        Me.chk_AFTER_J_SELECT.Size = New System.Drawing.Size(58, 19)
        Me.chk_AFTER_J_SELECT.TabIndex = 0
        Me.chk_AFTER_J_SELECT.Text = "自社"
        Me.chk_AFTER_J_SELECT.UncheckedValue = "0"
        Me.chk_AFTER_J_SELECT.UseVisualStyleBackColor = True
        '
        'ExLabel23
        '
        Me.ExLabel23.AutoColor = True
        Me.ExLabel23.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel23.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel23.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel23.IsKey = False
        Me.ExLabel23.IsKeyEnabled = False
        Me.ExLabel23.Location = New System.Drawing.Point(21, 0)
        Me.ExLabel23.Name = "ExLabel23"
        Me.ExLabel23.Size = New System.Drawing.Size(182, 21)
        Me.ExLabel23.TabIndex = 204
        Me.ExLabel23.Text = "印刷後の処理"
        Me.ExLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbxYakitsuke
        '
        Me.gbxYakitsuke.Controls.Add(Me.dte_SHIAGE_YOTEI_BI)
        Me.gbxYakitsuke.Controls.Add(Me.pnl_OKIBAN)
        Me.gbxYakitsuke.Controls.Add(Me.btn_URA_COLOR)
        Me.gbxYakitsuke.Controls.Add(Me.btn_OMOTE_COLOR)
        Me.gbxYakitsuke.Controls.Add(Me.btn_YAKITSUKE_COM)
        Me.gbxYakitsuke.Controls.Add(Me.ExPanel4)
        Me.gbxYakitsuke.Controls.Add(Me.pnl_YAKITSUKE_HOHOU)
        Me.gbxYakitsuke.Controls.Add(Me.pnl_YAKITSUKE_KBN)
        Me.gbxYakitsuke.Controls.Add(Me.pnl_YAKITSUKE_SUNPOU)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel22)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel38)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel44)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel43)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel37)
        Me.gbxYakitsuke.Controls.Add(Me.Label8)
        Me.gbxYakitsuke.Controls.Add(Me.Label7)
        Me.gbxYakitsuke.Controls.Add(Me.Label6)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel36)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel35)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel34)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel33)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel42)
        Me.gbxYakitsuke.Controls.Add(Me.txt_YAKITSUKE_HAN)
        Me.gbxYakitsuke.Controls.Add(Me.txt_URA_KAISATSU)
        Me.gbxYakitsuke.Controls.Add(Me.txt_OMOTE_KAISATSU)
        Me.gbxYakitsuke.Controls.Add(Me.txt_SAPPAN_KBN)
        Me.gbxYakitsuke.Controls.Add(Me.txt_URA_COLOR)
        Me.gbxYakitsuke.Controls.Add(Me.txt_OMOTE_COLOR)
        Me.gbxYakitsuke.Controls.Add(Me.ExLabel32)
        Me.gbxYakitsuke.Controls.Add(Me.txt_SHIAGE_YOTEI_BI_COM)
        Me.gbxYakitsuke.Controls.Add(Me.txt_URA_COLOR_COM)
        Me.gbxYakitsuke.Controls.Add(Me.txt_OMOTE_COLOR_COM)
        Me.gbxYakitsuke.Controls.Add(Me.txt_YAKITSUKE_COM)
        Me.gbxYakitsuke.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxYakitsuke.Location = New System.Drawing.Point(4, 250)
        Me.gbxYakitsuke.Name = "gbxYakitsuke"
        Me.gbxYakitsuke.Size = New System.Drawing.Size(515, 222)
        Me.gbxYakitsuke.TabIndex = 1
        Me.gbxYakitsuke.TabStop = False
        '
        'dte_SHIAGE_YOTEI_BI
        '
        Me.dte_SHIAGE_YOTEI_BI.AutoColor = True
        Me.dte_SHIAGE_YOTEI_BI.DefaultColor = System.Drawing.Color.Empty
        Me.dte_SHIAGE_YOTEI_BI.FocusColor = System.Drawing.Color.Empty
        Me.dte_SHIAGE_YOTEI_BI.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_SHIAGE_YOTEI_BI.HighlightText = CType(2, GrapeCity.Win.Editors.HighlightText)
        Me.dte_SHIAGE_YOTEI_BI.IsKey = False
        Me.dte_SHIAGE_YOTEI_BI.IsKeyEnabled = True
        Me.dte_SHIAGE_YOTEI_BI.Location = New System.Drawing.Point(129, 110)
        Me.dte_SHIAGE_YOTEI_BI.Name = "dte_SHIAGE_YOTEI_BI"
        Me.dte_SHIAGE_YOTEI_BI.Size = New System.Drawing.Size(159, 22)
        Me.dte_SHIAGE_YOTEI_BI.Spin.AllowSpin = False
        Me.dte_SHIAGE_YOTEI_BI.TabIndex = 6
        Me.dte_SHIAGE_YOTEI_BI.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'pnl_OKIBAN
        '
        Me.pnl_OKIBAN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_OKIBAN.Controls.Add(Me.rdo_OKIBAN_0)
        Me.pnl_OKIBAN.Controls.Add(Me.rdo_OKIBAN_1)
        Me.pnl_OKIBAN.Location = New System.Drawing.Point(129, 44)
        Me.pnl_OKIBAN.Name = "pnl_OKIBAN"
        Me.pnl_OKIBAN.Size = New System.Drawing.Size(257, 22)
        Me.pnl_OKIBAN.TabIndex = 2
        '
        'rdo_OKIBAN_0
        '
        Me.rdo_OKIBAN_0.AutoColor = True
        Me.rdo_OKIBAN_0.AutoSize = True
        Me.rdo_OKIBAN_0.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_OKIBAN_0.FocusColor = System.Drawing.Color.Empty
        Me.rdo_OKIBAN_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_OKIBAN_0.IsKey = False
        Me.rdo_OKIBAN_0.IsKeyEnabled = True
        Me.rdo_OKIBAN_0.Location = New System.Drawing.Point(9, 0)
        Me.rdo_OKIBAN_0.Name = "rdo_OKIBAN_0"
        Me.rdo_OKIBAN_0.Size = New System.Drawing.Size(41, 19)
        Me.rdo_OKIBAN_0.TabIndex = 0
        Me.rdo_OKIBAN_0.TabStop = True
        Me.rdo_OKIBAN_0.Text = "無"
        Me.rdo_OKIBAN_0.UseVisualStyleBackColor = False
        Me.rdo_OKIBAN_0.Value = "0"
        '
        'rdo_OKIBAN_1
        '
        Me.rdo_OKIBAN_1.AutoColor = True
        Me.rdo_OKIBAN_1.AutoSize = True
        Me.rdo_OKIBAN_1.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_OKIBAN_1.FocusColor = System.Drawing.Color.Empty
        Me.rdo_OKIBAN_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_OKIBAN_1.IsKey = False
        Me.rdo_OKIBAN_1.IsKeyEnabled = True
        Me.rdo_OKIBAN_1.Location = New System.Drawing.Point(77, 0)
        Me.rdo_OKIBAN_1.Name = "rdo_OKIBAN_1"
        Me.rdo_OKIBAN_1.Size = New System.Drawing.Size(41, 19)
        Me.rdo_OKIBAN_1.TabIndex = 1
        Me.rdo_OKIBAN_1.TabStop = True
        Me.rdo_OKIBAN_1.Text = "有"
        Me.rdo_OKIBAN_1.UseVisualStyleBackColor = False
        Me.rdo_OKIBAN_1.Value = "1"
        '
        'btn_URA_COLOR
        '
        Me.btn_URA_COLOR.AutoColor = True
        Me.btn_URA_COLOR.DefaultColor = System.Drawing.Color.Empty
        Me.btn_URA_COLOR.FlatAppearance.BorderSize = 0
        Me.btn_URA_COLOR.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_URA_COLOR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_URA_COLOR.FocusColor = System.Drawing.Color.Empty
        Me.btn_URA_COLOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_URA_COLOR.ImageKey = "さがす.png"
        Me.btn_URA_COLOR.ImageList = Me.btnImgListSearch
        Me.btn_URA_COLOR.ImageOffKey = "さがす.png"
        Me.btn_URA_COLOR.ImageOnKey = "さがすON.png"
        Me.btn_URA_COLOR.IsKey = False
        Me.btn_URA_COLOR.IsKeyEnabled = True
        Me.btn_URA_COLOR.Location = New System.Drawing.Point(306, 198)
        Me.btn_URA_COLOR.Name = "btn_URA_COLOR"
        Me.btn_URA_COLOR.Size = New System.Drawing.Size(32, 22)
        Me.btn_URA_COLOR.TabIndex = 16
        Me.btn_URA_COLOR.TabStop = False
        Me.btn_URA_COLOR.Tag = "703"
        Me.btn_URA_COLOR.UseVisualStyleBackColor = True
        '
        'btn_OMOTE_COLOR
        '
        Me.btn_OMOTE_COLOR.AutoColor = True
        Me.btn_OMOTE_COLOR.DefaultColor = System.Drawing.Color.Empty
        Me.btn_OMOTE_COLOR.FlatAppearance.BorderSize = 0
        Me.btn_OMOTE_COLOR.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_OMOTE_COLOR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_OMOTE_COLOR.FocusColor = System.Drawing.Color.Empty
        Me.btn_OMOTE_COLOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_OMOTE_COLOR.ImageKey = "さがす.png"
        Me.btn_OMOTE_COLOR.ImageList = Me.btnImgListSearch
        Me.btn_OMOTE_COLOR.ImageOffKey = "さがす.png"
        Me.btn_OMOTE_COLOR.ImageOnKey = "さがすON.png"
        Me.btn_OMOTE_COLOR.IsKey = False
        Me.btn_OMOTE_COLOR.IsKeyEnabled = True
        Me.btn_OMOTE_COLOR.Location = New System.Drawing.Point(306, 176)
        Me.btn_OMOTE_COLOR.Name = "btn_OMOTE_COLOR"
        Me.btn_OMOTE_COLOR.Size = New System.Drawing.Size(32, 21)
        Me.btn_OMOTE_COLOR.TabIndex = 12
        Me.btn_OMOTE_COLOR.TabStop = False
        Me.btn_OMOTE_COLOR.Tag = "703"
        Me.btn_OMOTE_COLOR.UseVisualStyleBackColor = True
        '
        'btn_YAKITSUKE_COM
        '
        Me.btn_YAKITSUKE_COM.AutoColor = True
        Me.btn_YAKITSUKE_COM.DefaultColor = System.Drawing.Color.Empty
        Me.btn_YAKITSUKE_COM.FlatAppearance.BorderSize = 0
        Me.btn_YAKITSUKE_COM.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_YAKITSUKE_COM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_YAKITSUKE_COM.FocusColor = System.Drawing.Color.Empty
        Me.btn_YAKITSUKE_COM.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_YAKITSUKE_COM.ImageKey = "さがす.png"
        Me.btn_YAKITSUKE_COM.ImageList = Me.btnImgListSearch
        Me.btn_YAKITSUKE_COM.ImageOffKey = "さがす.png"
        Me.btn_YAKITSUKE_COM.ImageOnKey = "さがすON.png"
        Me.btn_YAKITSUKE_COM.IsKey = False
        Me.btn_YAKITSUKE_COM.IsKeyEnabled = True
        Me.btn_YAKITSUKE_COM.Location = New System.Drawing.Point(294, 88)
        Me.btn_YAKITSUKE_COM.Name = "btn_YAKITSUKE_COM"
        Me.btn_YAKITSUKE_COM.Size = New System.Drawing.Size(32, 22)
        Me.btn_YAKITSUKE_COM.TabIndex = 668
        Me.btn_YAKITSUKE_COM.TabStop = False
        Me.btn_YAKITSUKE_COM.UseVisualStyleBackColor = True
        '
        'ExPanel4
        '
        Me.ExPanel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExPanel4.Controls.Add(Me.chk_YAKITSUKE_HOHOU4)
        Me.ExPanel4.Controls.Add(Me.chk_YAKITSUKE_HOHOU3)
        Me.ExPanel4.Controls.Add(Me.chk_YAKITSUKE_HOHOU2)
        Me.ExPanel4.Controls.Add(Me.chk_YAKITSUKE_HOHOU1)
        Me.ExPanel4.Location = New System.Drawing.Point(129, 154)
        Me.ExPanel4.Name = "ExPanel4"
        Me.ExPanel4.Size = New System.Drawing.Size(378, 22)
        Me.ExPanel4.TabIndex = 9
        '
        'chk_YAKITSUKE_HOHOU4
        '
        Me.chk_YAKITSUKE_HOHOU4.AutoColor = True
        Me.chk_YAKITSUKE_HOHOU4.AutoSize = True
        Me.chk_YAKITSUKE_HOHOU4.Checked = True
        Me.chk_YAKITSUKE_HOHOU4.CheckedValue = "1"
        Me.chk_YAKITSUKE_HOHOU4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_YAKITSUKE_HOHOU4.DefaultColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU4.FocusColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_YAKITSUKE_HOHOU4.IsKey = False
        Me.chk_YAKITSUKE_HOHOU4.IsKeyEnabled = True
        Me.chk_YAKITSUKE_HOHOU4.Location = New System.Drawing.Point(280, 0)
        Me.chk_YAKITSUKE_HOHOU4.Name = "chk_YAKITSUKE_HOHOU4"
        Me.chk_YAKITSUKE_HOHOU4.Size = New System.Drawing.Size(74, 19)
        Me.chk_YAKITSUKE_HOHOU4.TabIndex = 3
        Me.chk_YAKITSUKE_HOHOU4.Text = "ドン天"
        Me.chk_YAKITSUKE_HOHOU4.UncheckedValue = "0"
        Me.chk_YAKITSUKE_HOHOU4.UseVisualStyleBackColor = True
        '
        'chk_YAKITSUKE_HOHOU3
        '
        Me.chk_YAKITSUKE_HOHOU3.AutoColor = True
        Me.chk_YAKITSUKE_HOHOU3.AutoSize = True
        Me.chk_YAKITSUKE_HOHOU3.Checked = True
        Me.chk_YAKITSUKE_HOHOU3.CheckedValue = "1"
        Me.chk_YAKITSUKE_HOHOU3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_YAKITSUKE_HOHOU3.DefaultColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU3.FocusColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_YAKITSUKE_HOHOU3.IsKey = False
        Me.chk_YAKITSUKE_HOHOU3.IsKeyEnabled = True
        Me.chk_YAKITSUKE_HOHOU3.Location = New System.Drawing.Point(183, 0)
        Me.chk_YAKITSUKE_HOHOU3.Name = "chk_YAKITSUKE_HOHOU3"
        Me.chk_YAKITSUKE_HOHOU3.Size = New System.Drawing.Size(90, 19)
        Me.chk_YAKITSUKE_HOHOU3.TabIndex = 2
        Me.chk_YAKITSUKE_HOHOU3.Text = "差しかえ"
        Me.chk_YAKITSUKE_HOHOU3.UncheckedValue = "0"
        Me.chk_YAKITSUKE_HOHOU3.UseVisualStyleBackColor = True
        '
        'chk_YAKITSUKE_HOHOU2
        '
        Me.chk_YAKITSUKE_HOHOU2.AutoColor = True
        Me.chk_YAKITSUKE_HOHOU2.AutoSize = True
        Me.chk_YAKITSUKE_HOHOU2.Checked = True
        Me.chk_YAKITSUKE_HOHOU2.CheckedValue = "1"
        Me.chk_YAKITSUKE_HOHOU2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_YAKITSUKE_HOHOU2.DefaultColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU2.FocusColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_YAKITSUKE_HOHOU2.IsKey = False
        Me.chk_YAKITSUKE_HOHOU2.IsKeyEnabled = True
        Me.chk_YAKITSUKE_HOHOU2.Location = New System.Drawing.Point(83, 0)
        Me.chk_YAKITSUKE_HOHOU2.Name = "chk_YAKITSUKE_HOHOU2"
        Me.chk_YAKITSUKE_HOHOU2.Size = New System.Drawing.Size(90, 19)
        Me.chk_YAKITSUKE_HOHOU2.TabIndex = 1
        Me.chk_YAKITSUKE_HOHOU2.Text = "付合わせ"
        Me.chk_YAKITSUKE_HOHOU2.UncheckedValue = "0"
        Me.chk_YAKITSUKE_HOHOU2.UseVisualStyleBackColor = True
        '
        'chk_YAKITSUKE_HOHOU1
        '
        Me.chk_YAKITSUKE_HOHOU1.AutoColor = True
        Me.chk_YAKITSUKE_HOHOU1.AutoSize = True
        Me.chk_YAKITSUKE_HOHOU1.Checked = True
        Me.chk_YAKITSUKE_HOHOU1.CheckedValue = "1"
        Me.chk_YAKITSUKE_HOHOU1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_YAKITSUKE_HOHOU1.DefaultColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU1.FocusColor = System.Drawing.Color.Empty
        Me.chk_YAKITSUKE_HOHOU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_YAKITSUKE_HOHOU1.IsKey = False
        Me.chk_YAKITSUKE_HOHOU1.IsKeyEnabled = True
        Me.chk_YAKITSUKE_HOHOU1.Location = New System.Drawing.Point(9, 0)
        Me.chk_YAKITSUKE_HOHOU1.Name = "chk_YAKITSUKE_HOHOU1"
        Me.chk_YAKITSUKE_HOHOU1.Size = New System.Drawing.Size(58, 19)
        Me.chk_YAKITSUKE_HOHOU1.TabIndex = 0
        Me.chk_YAKITSUKE_HOHOU1.Text = "単品"
        Me.chk_YAKITSUKE_HOHOU1.UncheckedValue = "0"
        Me.chk_YAKITSUKE_HOHOU1.UseVisualStyleBackColor = True
        '
        'pnl_YAKITSUKE_HOHOU
        '
        Me.pnl_YAKITSUKE_HOHOU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_YAKITSUKE_HOHOU.Controls.Add(Me.ExRadioButton15)
        Me.pnl_YAKITSUKE_HOHOU.Controls.Add(Me.ExRadioButton16)
        Me.pnl_YAKITSUKE_HOHOU.Controls.Add(Me.ExRadioButton17)
        Me.pnl_YAKITSUKE_HOHOU.Location = New System.Drawing.Point(129, 132)
        Me.pnl_YAKITSUKE_HOHOU.Name = "pnl_YAKITSUKE_HOHOU"
        Me.pnl_YAKITSUKE_HOHOU.Size = New System.Drawing.Size(378, 22)
        Me.pnl_YAKITSUKE_HOHOU.TabIndex = 8
        '
        'ExRadioButton15
        '
        Me.ExRadioButton15.AutoColor = True
        Me.ExRadioButton15.AutoSize = True
        Me.ExRadioButton15.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton15.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton15.IsKey = False
        Me.ExRadioButton15.IsKeyEnabled = True
        Me.ExRadioButton15.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton15.Name = "ExRadioButton15"
        Me.ExRadioButton15.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton15.TabIndex = 0
        Me.ExRadioButton15.TabStop = True
        Me.ExRadioButton15.Text = "無"
        Me.ExRadioButton15.UseVisualStyleBackColor = False
        Me.ExRadioButton15.Value = "0"
        '
        'ExRadioButton16
        '
        Me.ExRadioButton16.AutoColor = True
        Me.ExRadioButton16.AutoSize = True
        Me.ExRadioButton16.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton16.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton16.IsKey = False
        Me.ExRadioButton16.IsKeyEnabled = True
        Me.ExRadioButton16.Location = New System.Drawing.Point(183, 0)
        Me.ExRadioButton16.Name = "ExRadioButton16"
        Me.ExRadioButton16.Size = New System.Drawing.Size(73, 19)
        Me.ExRadioButton16.TabIndex = 2
        Me.ExRadioButton16.TabStop = True
        Me.ExRadioButton16.Text = "両面刷"
        Me.ExRadioButton16.UseVisualStyleBackColor = False
        Me.ExRadioButton16.Value = "2"
        '
        'ExRadioButton17
        '
        Me.ExRadioButton17.AutoColor = True
        Me.ExRadioButton17.AutoSize = True
        Me.ExRadioButton17.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton17.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton17.IsKey = False
        Me.ExRadioButton17.IsKeyEnabled = True
        Me.ExRadioButton17.Location = New System.Drawing.Point(83, 0)
        Me.ExRadioButton17.Name = "ExRadioButton17"
        Me.ExRadioButton17.Size = New System.Drawing.Size(73, 19)
        Me.ExRadioButton17.TabIndex = 1
        Me.ExRadioButton17.TabStop = True
        Me.ExRadioButton17.Text = "片面刷"
        Me.ExRadioButton17.UseVisualStyleBackColor = False
        Me.ExRadioButton17.Value = "1"
        '
        'pnl_YAKITSUKE_KBN
        '
        Me.pnl_YAKITSUKE_KBN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_YAKITSUKE_KBN.Controls.Add(Me.rdo_YAKITSUKE_KBN_3)
        Me.pnl_YAKITSUKE_KBN.Controls.Add(Me.rdo_YAKITSUKE_KBN_0)
        Me.pnl_YAKITSUKE_KBN.Controls.Add(Me.rdo_YAKITSUKE_KBN_2)
        Me.pnl_YAKITSUKE_KBN.Controls.Add(Me.rdo_YAKITSUKE_KBN_1)
        Me.pnl_YAKITSUKE_KBN.Location = New System.Drawing.Point(129, 66)
        Me.pnl_YAKITSUKE_KBN.Name = "pnl_YAKITSUKE_KBN"
        Me.pnl_YAKITSUKE_KBN.Size = New System.Drawing.Size(375, 22)
        Me.pnl_YAKITSUKE_KBN.TabIndex = 3
        '
        'rdo_YAKITSUKE_KBN_3
        '
        Me.rdo_YAKITSUKE_KBN_3.AutoColor = True
        Me.rdo_YAKITSUKE_KBN_3.AutoSize = True
        Me.rdo_YAKITSUKE_KBN_3.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_3.FocusColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_YAKITSUKE_KBN_3.IsKey = False
        Me.rdo_YAKITSUKE_KBN_3.IsKeyEnabled = True
        Me.rdo_YAKITSUKE_KBN_3.Location = New System.Drawing.Point(77, 1)
        Me.rdo_YAKITSUKE_KBN_3.Name = "rdo_YAKITSUKE_KBN_3"
        Me.rdo_YAKITSUKE_KBN_3.Size = New System.Drawing.Size(57, 19)
        Me.rdo_YAKITSUKE_KBN_3.TabIndex = 3
        Me.rdo_YAKITSUKE_KBN_3.TabStop = True
        Me.rdo_YAKITSUKE_KBN_3.Text = "自社"
        Me.rdo_YAKITSUKE_KBN_3.UseVisualStyleBackColor = False
        Me.rdo_YAKITSUKE_KBN_3.Value = "3"
        '
        'rdo_YAKITSUKE_KBN_0
        '
        Me.rdo_YAKITSUKE_KBN_0.AutoColor = True
        Me.rdo_YAKITSUKE_KBN_0.AutoSize = True
        Me.rdo_YAKITSUKE_KBN_0.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_0.FocusColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_YAKITSUKE_KBN_0.IsKey = False
        Me.rdo_YAKITSUKE_KBN_0.IsKeyEnabled = True
        Me.rdo_YAKITSUKE_KBN_0.Location = New System.Drawing.Point(9, 0)
        Me.rdo_YAKITSUKE_KBN_0.Name = "rdo_YAKITSUKE_KBN_0"
        Me.rdo_YAKITSUKE_KBN_0.Size = New System.Drawing.Size(41, 19)
        Me.rdo_YAKITSUKE_KBN_0.TabIndex = 0
        Me.rdo_YAKITSUKE_KBN_0.TabStop = True
        Me.rdo_YAKITSUKE_KBN_0.Text = "無"
        Me.rdo_YAKITSUKE_KBN_0.UseVisualStyleBackColor = False
        Me.rdo_YAKITSUKE_KBN_0.Value = "0"
        '
        'rdo_YAKITSUKE_KBN_2
        '
        Me.rdo_YAKITSUKE_KBN_2.AutoColor = True
        Me.rdo_YAKITSUKE_KBN_2.AutoSize = True
        Me.rdo_YAKITSUKE_KBN_2.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_2.FocusColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_YAKITSUKE_KBN_2.IsKey = False
        Me.rdo_YAKITSUKE_KBN_2.IsKeyEnabled = True
        Me.rdo_YAKITSUKE_KBN_2.Location = New System.Drawing.Point(302, 1)
        Me.rdo_YAKITSUKE_KBN_2.Name = "rdo_YAKITSUKE_KBN_2"
        Me.rdo_YAKITSUKE_KBN_2.Size = New System.Drawing.Size(57, 19)
        Me.rdo_YAKITSUKE_KBN_2.TabIndex = 2
        Me.rdo_YAKITSUKE_KBN_2.TabStop = True
        Me.rdo_YAKITSUKE_KBN_2.Text = "以外"
        Me.rdo_YAKITSUKE_KBN_2.UseVisualStyleBackColor = False
        Me.rdo_YAKITSUKE_KBN_2.Value = "2"
        '
        'rdo_YAKITSUKE_KBN_1
        '
        Me.rdo_YAKITSUKE_KBN_1.AutoColor = True
        Me.rdo_YAKITSUKE_KBN_1.AutoSize = True
        Me.rdo_YAKITSUKE_KBN_1.DefaultColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_1.FocusColor = System.Drawing.Color.Empty
        Me.rdo_YAKITSUKE_KBN_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_YAKITSUKE_KBN_1.IsKey = False
        Me.rdo_YAKITSUKE_KBN_1.IsKeyEnabled = True
        Me.rdo_YAKITSUKE_KBN_1.Location = New System.Drawing.Point(194, 1)
        Me.rdo_YAKITSUKE_KBN_1.Name = "rdo_YAKITSUKE_KBN_1"
        Me.rdo_YAKITSUKE_KBN_1.Size = New System.Drawing.Size(105, 19)
        Me.rdo_YAKITSUKE_KBN_1.TabIndex = 1
        Me.rdo_YAKITSUKE_KBN_1.TabStop = True
        Me.rdo_YAKITSUKE_KBN_1.Text = "山口製版所"
        Me.rdo_YAKITSUKE_KBN_1.UseVisualStyleBackColor = False
        Me.rdo_YAKITSUKE_KBN_1.Value = "1"
        '
        'pnl_YAKITSUKE_SUNPOU
        '
        Me.pnl_YAKITSUKE_SUNPOU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl_YAKITSUKE_SUNPOU.Controls.Add(Me.ExRadioButton1)
        Me.pnl_YAKITSUKE_SUNPOU.Controls.Add(Me.ExRadioButton9)
        Me.pnl_YAKITSUKE_SUNPOU.Controls.Add(Me.ExRadioButton3)
        Me.pnl_YAKITSUKE_SUNPOU.Location = New System.Drawing.Point(129, 22)
        Me.pnl_YAKITSUKE_SUNPOU.Name = "pnl_YAKITSUKE_SUNPOU"
        Me.pnl_YAKITSUKE_SUNPOU.Size = New System.Drawing.Size(257, 22)
        Me.pnl_YAKITSUKE_SUNPOU.TabIndex = 0
        '
        'ExRadioButton1
        '
        Me.ExRadioButton1.AutoColor = True
        Me.ExRadioButton1.AutoSize = True
        Me.ExRadioButton1.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton1.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton1.IsKey = False
        Me.ExRadioButton1.IsKeyEnabled = True
        Me.ExRadioButton1.Location = New System.Drawing.Point(9, 0)
        Me.ExRadioButton1.Name = "ExRadioButton1"
        Me.ExRadioButton1.Size = New System.Drawing.Size(41, 19)
        Me.ExRadioButton1.TabIndex = 0
        Me.ExRadioButton1.TabStop = True
        Me.ExRadioButton1.Text = "無"
        Me.ExRadioButton1.UseVisualStyleBackColor = False
        Me.ExRadioButton1.Value = "0"
        '
        'ExRadioButton9
        '
        Me.ExRadioButton9.AutoColor = True
        Me.ExRadioButton9.AutoSize = True
        Me.ExRadioButton9.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton9.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton9.IsKey = False
        Me.ExRadioButton9.IsKeyEnabled = True
        Me.ExRadioButton9.Location = New System.Drawing.Point(187, 0)
        Me.ExRadioButton9.Name = "ExRadioButton9"
        Me.ExRadioButton9.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton9.TabIndex = 2
        Me.ExRadioButton9.TabStop = True
        Me.ExRadioButton9.Text = "菊半"
        Me.ExRadioButton9.UseVisualStyleBackColor = False
        Me.ExRadioButton9.Value = "2"
        '
        'ExRadioButton3
        '
        Me.ExRadioButton3.AutoColor = True
        Me.ExRadioButton3.AutoSize = True
        Me.ExRadioButton3.DefaultColor = System.Drawing.Color.Empty
        Me.ExRadioButton3.FocusColor = System.Drawing.Color.Empty
        Me.ExRadioButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExRadioButton3.IsKey = False
        Me.ExRadioButton3.IsKeyEnabled = True
        Me.ExRadioButton3.Location = New System.Drawing.Point(77, 0)
        Me.ExRadioButton3.Name = "ExRadioButton3"
        Me.ExRadioButton3.Size = New System.Drawing.Size(57, 19)
        Me.ExRadioButton3.TabIndex = 1
        Me.ExRadioButton3.TabStop = True
        Me.ExRadioButton3.Text = "菊全"
        Me.ExRadioButton3.UseVisualStyleBackColor = False
        Me.ExRadioButton3.Value = "1"
        '
        'ExLabel22
        '
        Me.ExLabel22.AutoColor = True
        Me.ExLabel22.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel22.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel22.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel22.IsKey = False
        Me.ExLabel22.IsKeyEnabled = False
        Me.ExLabel22.Location = New System.Drawing.Point(21, 4)
        Me.ExLabel22.Name = "ExLabel22"
        Me.ExLabel22.Size = New System.Drawing.Size(182, 17)
        Me.ExLabel22.TabIndex = 204
        Me.ExLabel22.Text = "焼　付　情　報"
        Me.ExLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel38
        '
        Me.ExLabel38.AutoColor = True
        Me.ExLabel38.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel38.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel38.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel38.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel38.IsKey = False
        Me.ExLabel38.IsKeyEnabled = False
        Me.ExLabel38.Location = New System.Drawing.Point(6, 198)
        Me.ExLabel38.Name = "ExLabel38"
        Me.ExLabel38.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel38.TabIndex = 661
        Me.ExLabel38.Text = "裏面"
        Me.ExLabel38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel44
        '
        Me.ExLabel44.AutoColor = True
        Me.ExLabel44.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel44.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel44.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel44.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel44.IsKey = False
        Me.ExLabel44.IsKeyEnabled = False
        Me.ExLabel44.Location = New System.Drawing.Point(207, 198)
        Me.ExLabel44.Name = "ExLabel44"
        Me.ExLabel44.Size = New System.Drawing.Size(50, 22)
        Me.ExLabel44.TabIndex = 661
        Me.ExLabel44.Text = "刷色"
        Me.ExLabel44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel43
        '
        Me.ExLabel43.AutoColor = True
        Me.ExLabel43.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel43.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel43.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel43.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel43.IsKey = False
        Me.ExLabel43.IsKeyEnabled = False
        Me.ExLabel43.Location = New System.Drawing.Point(207, 176)
        Me.ExLabel43.Name = "ExLabel43"
        Me.ExLabel43.Size = New System.Drawing.Size(50, 22)
        Me.ExLabel43.TabIndex = 661
        Me.ExLabel43.Text = "刷色"
        Me.ExLabel43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel37
        '
        Me.ExLabel37.AutoColor = True
        Me.ExLabel37.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel37.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel37.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel37.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel37.IsKey = False
        Me.ExLabel37.IsKeyEnabled = False
        Me.ExLabel37.Location = New System.Drawing.Point(6, 176)
        Me.ExLabel37.Name = "ExLabel37"
        Me.ExLabel37.Size = New System.Drawing.Size(123, 22)
        Me.ExLabel37.TabIndex = 661
        Me.ExLabel37.Text = "表面"
        Me.ExLabel37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(166, 201)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 15)
    End Sub

End Class
