Partial Class MMX102
    Inherits CommonForm.MasterFormWide

    '###############################################################################################################################
    'コントロール初期化処理.
    '###############################################################################################################################
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX102))
        Me.num_KeihiRitsu.Value = Nothing
        '
        'num_Warisu
        '
        Me.num_Warisu.AutoColor = True
        Me.num_Warisu.DefaultColor = System.Drawing.Color.Empty
        Me.num_Warisu.DropDown.AllowDrop = False
        Me.num_Warisu.Fields.IntegerPart.MinDigits = 1
        Me.num_Warisu.FocusColor = System.Drawing.Color.Empty
        Me.num_Warisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Warisu.HighlightText = True
        Me.num_Warisu.IsKey = False
        Me.num_Warisu.IsKeyEnabled = True
        Me.num_Warisu.Location = New System.Drawing.Point(1100, 564)
        Me.num_Warisu.Name = "num_Warisu"
        Me.num_Warisu.PopUpCalculator.AllowPopUp = False
        Me.num_Warisu.Size = New System.Drawing.Size(114, 24)
        Me.num_Warisu.TabIndex = 13
        Me.num_Warisu.Value = Nothing
        '
        'dsp_EigyoKanrihi
        '
        Me.dsp_EigyoKanrihi.AutoColor = False
        Me.dsp_EigyoKanrihi.BackColor = System.Drawing.Color.Gray
        Me.dsp_EigyoKanrihi.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_EigyoKanrihi.FocusColor = System.Drawing.Color.Empty
        Me.dsp_EigyoKanrihi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_EigyoKanrihi.ForeColor = System.Drawing.Color.White
        Me.dsp_EigyoKanrihi.IsKey = False
        Me.dsp_EigyoKanrihi.IsKeyEnabled = True
        Me.dsp_EigyoKanrihi.Location = New System.Drawing.Point(1100, 461)
        Me.dsp_EigyoKanrihi.Name = "dsp_EigyoKanrihi"
        Me.dsp_EigyoKanrihi.Size = New System.Drawing.Size(115, 23)
        Me.dsp_EigyoKanrihi.TabIndex = 679
        Me.dsp_EigyoKanrihi.Text = "営業管理費"
        Me.dsp_EigyoKanrihi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dsp_HanbaiSogaku
        '
        Me.dsp_HanbaiSogaku.AutoColor = False
        Me.dsp_HanbaiSogaku.BackColor = System.Drawing.Color.Gray
        Me.dsp_HanbaiSogaku.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_HanbaiSogaku.FocusColor = System.Drawing.Color.Empty
        Me.dsp_HanbaiSogaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_HanbaiSogaku.ForeColor = System.Drawing.Color.White
        Me.dsp_HanbaiSogaku.IsKey = False
        Me.dsp_HanbaiSogaku.IsKeyEnabled = True
        Me.dsp_HanbaiSogaku.Location = New System.Drawing.Point(1101, 516)
        Me.dsp_HanbaiSogaku.Name = "dsp_HanbaiSogaku"
        Me.dsp_HanbaiSogaku.Size = New System.Drawing.Size(115, 23)
        Me.dsp_HanbaiSogaku.TabIndex = 680
        Me.dsp_HanbaiSogaku.Text = "販売総額"
        Me.dsp_HanbaiSogaku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExLabel18
        '
        Me.ExLabel18.AutoColor = True
        Me.ExLabel18.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel18.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel18.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel18.ForeColor = System.Drawing.Color.Black
        Me.ExLabel18.IsKey = False
        Me.ExLabel18.IsKeyEnabled = False
        Me.ExLabel18.Location = New System.Drawing.Point(985, 592)
        Me.ExLabel18.Name = "ExLabel18"
        Me.ExLabel18.Size = New System.Drawing.Size(111, 24)
        Me.ExLabel18.TabIndex = 681
        Me.ExLabel18.Text = "販売単価"
        Me.ExLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel19
        '
        Me.ExLabel19.AutoColor = True
        Me.ExLabel19.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel19.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel19.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel19.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel19.ForeColor = System.Drawing.Color.Black
        Me.ExLabel19.IsKey = False
        Me.ExLabel19.IsKeyEnabled = False
        Me.ExLabel19.Location = New System.Drawing.Point(985, 618)
        Me.ExLabel19.Name = "ExLabel19"
        Me.ExLabel19.Size = New System.Drawing.Size(111, 24)
        Me.ExLabel19.TabIndex = 682
        Me.ExLabel19.Text = "最終単価"
        Me.ExLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExLabel20
        '
        Me.ExLabel20.AutoColor = True
        Me.ExLabel20.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel20.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel20.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel20.ForeColor = System.Drawing.Color.Black
        Me.ExLabel20.IsKey = False
        Me.ExLabel20.IsKeyEnabled = False
        Me.ExLabel20.Location = New System.Drawing.Point(985, 648)
        Me.ExLabel20.Name = "ExLabel20"
        Me.ExLabel20.Size = New System.Drawing.Size(111, 24)
        Me.ExLabel20.TabIndex = 683
        Me.ExLabel20.Text = "最終総額計"
        Me.ExLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel21
        '
        Me.ExLabel21.AutoColor = True
        Me.ExLabel21.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel21.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel21.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel21.ForeColor = System.Drawing.Color.Black
        Me.ExLabel21.IsKey = False
        Me.ExLabel21.IsKeyEnabled = False
        Me.ExLabel21.Location = New System.Drawing.Point(985, 273)
        Me.ExLabel21.Name = "ExLabel21"
        Me.ExLabel21.Size = New System.Drawing.Size(111, 24)
        Me.ExLabel21.TabIndex = 684
        Me.ExLabel21.Text = "運　　賃"
        Me.ExLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel22
        '
        Me.ExLabel22.AutoColor = True
        Me.ExLabel22.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel22.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel22.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel22.ForeColor = System.Drawing.Color.Black
        Me.ExLabel22.IsKey = False
        Me.ExLabel22.IsKeyEnabled = False
        Me.ExLabel22.Location = New System.Drawing.Point(985, 297)
        Me.ExLabel22.Name = "ExLabel22"
        Me.ExLabel22.Size = New System.Drawing.Size(111, 24)
        Me.ExLabel22.TabIndex = 685
        Me.ExLabel22.Text = "ｇ/枚"
        Me.ExLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'num_HanbaiTanka
        '
        Me.num_HanbaiTanka.AutoColor = True
        Me.num_HanbaiTanka.DefaultColor = System.Drawing.Color.Empty
        Me.num_HanbaiTanka.DropDown.AllowDrop = False
        Me.num_HanbaiTanka.Fields.IntegerPart.MinDigits = 1
        Me.num_HanbaiTanka.FocusColor = System.Drawing.Color.Empty
        Me.num_HanbaiTanka.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_HanbaiTanka.HighlightText = True
        Me.num_HanbaiTanka.IsKey = False
        Me.num_HanbaiTanka.IsKeyEnabled = True
        Me.num_HanbaiTanka.Location = New System.Drawing.Point(1100, 592)
        Me.num_HanbaiTanka.Name = "num_HanbaiTanka"
        Me.num_HanbaiTanka.PopUpCalculator.AllowPopUp = False
        Me.num_HanbaiTanka.Size = New System.Drawing.Size(114, 24)
        Me.num_HanbaiTanka.TabIndex = 14
        Me.num_HanbaiTanka.Value = Nothing
        '
        'num_LastTanka
        '
        Me.num_LastTanka.AutoColor = True
        Me.num_LastTanka.DefaultColor = System.Drawing.Color.Empty
        Me.num_LastTanka.DropDown.AllowDrop = False
        Me.num_LastTanka.Fields.IntegerPart.MinDigits = 1
        Me.num_LastTanka.FocusColor = System.Drawing.Color.Empty
        Me.num_LastTanka.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_LastTanka.HighlightText = True
        Me.num_LastTanka.IsKey = False
        Me.num_LastTanka.IsKeyEnabled = True
        Me.num_LastTanka.Location = New System.Drawing.Point(1100, 617)
        Me.num_LastTanka.Name = "num_LastTanka"
        Me.num_LastTanka.PopUpCalculator.AllowPopUp = False
        Me.num_LastTanka.Size = New System.Drawing.Size(114, 24)
        Me.num_LastTanka.TabIndex = _MAXDETAIL_KAKO
        Me.num_LastTanka.Value = Nothing
        '
        'dsp_SaisyuSogakukei
        '
        Me.dsp_SaisyuSogakukei.AutoColor = False
        Me.dsp_SaisyuSogakukei.BackColor = System.Drawing.Color.Gray
        Me.dsp_SaisyuSogakukei.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_SaisyuSogakukei.FocusColor = System.Drawing.Color.Empty
        Me.dsp_SaisyuSogakukei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_SaisyuSogakukei.ForeColor = System.Drawing.Color.White
        Me.dsp_SaisyuSogakukei.IsKey = False
        Me.dsp_SaisyuSogakukei.IsKeyEnabled = True
        Me.dsp_SaisyuSogakukei.Location = New System.Drawing.Point(1100, 648)
        Me.dsp_SaisyuSogakukei.Name = "dsp_SaisyuSogakukei"
        Me.dsp_SaisyuSogakukei.Size = New System.Drawing.Size(115, 23)
        Me.dsp_SaisyuSogakukei.TabIndex = 689
        Me.dsp_SaisyuSogakukei.Text = "最終総額計"
        Me.dsp_SaisyuSogakukei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'num_Unchin
        '
        Me.num_Unchin.AutoColor = True
        Me.num_Unchin.DefaultColor = System.Drawing.Color.Empty
        Me.num_Unchin.DropDown.AllowDrop = False
        Me.num_Unchin.Fields.IntegerPart.MinDigits = 1
        Me.num_Unchin.FocusColor = System.Drawing.Color.Empty
        Me.num_Unchin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Unchin.HighlightText = True
        Me.num_Unchin.IsKey = False
        Me.num_Unchin.IsKeyEnabled = True
        Me.num_Unchin.Location = New System.Drawing.Point(1100, 271)
        Me.num_Unchin.Name = "num_Unchin"
        Me.num_Unchin.PopUpCalculator.AllowPopUp = False
        Me.num_Unchin.Size = New System.Drawing.Size(114, 24)
        Me.num_Unchin.TabIndex = 10
        Me.num_Unchin.Value = Nothing
        '
        'num_Maisu
        '
        Me.num_Maisu.AutoColor = True
        Me.num_Maisu.DefaultColor = System.Drawing.Color.Empty
        Me.num_Maisu.DropDown.AllowDrop = False
        Me.num_Maisu.Fields.IntegerPart.MinDigits = 1
        Me.num_Maisu.FocusColor = System.Drawing.Color.Empty
        Me.num_Maisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_Maisu.HighlightText = True
        Me.num_Maisu.IsKey = False
        Me.num_Maisu.IsKeyEnabled = True
        Me.num_Maisu.Location = New System.Drawing.Point(1100, 296)
        Me.num_Maisu.Name = "num_Maisu"
        Me.num_Maisu.PopUpCalculator.AllowPopUp = False
        Me.num_Maisu.Size = New System.Drawing.Size(114, 24)
        Me.num_Maisu.TabIndex = 11
        Me.num_Maisu.Value = Nothing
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
        Me.btnSearch_MitsumoriID.Location = New System.Drawing.Point(537, 26)
        Me.btnSearch_MitsumoriID.Name = "btnSearch_MitsumoriID"
        Me.btnSearch_MitsumoriID.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_MitsumoriID.TabIndex = 692
        Me.btnSearch_MitsumoriID.TabStop = False
        Me.btnSearch_MitsumoriID.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.AliceBlue
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(1, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 21)
        Me.Label2.TabIndex = 694
        Me.Label2.Text = "原価計算"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.AliceBlue
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 21)
        Me.Label3.TabIndex = 695
        Me.Label3.Text = "明細入力"
        '
        'dsp_HonsyaCnt
        '
        Me.dsp_HonsyaCnt.AutoColor = False
        Me.dsp_HonsyaCnt.BackColor = System.Drawing.Color.Gray
        Me.dsp_HonsyaCnt.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_HonsyaCnt.FocusColor = System.Drawing.Color.Empty
        Me.dsp_HonsyaCnt.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_HonsyaCnt.ForeColor = System.Drawing.Color.White
        Me.dsp_HonsyaCnt.IsKey = True
        Me.dsp_HonsyaCnt.IsKeyEnabled = False
        Me.dsp_HonsyaCnt.Location = New System.Drawing.Point(667, 6)
        Me.dsp_HonsyaCnt.Name = "dsp_HonsyaCnt"
        Me.dsp_HonsyaCnt.Size = New System.Drawing.Size(60, 23)
        Me.dsp_HonsyaCnt.TabIndex = 697
        Me.dsp_HonsyaCnt.Text = "本社出力回数"
        Me.dsp_HonsyaCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel24
        '
        Me.ExLabel24.AutoColor = True
        Me.ExLabel24.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel24.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel24.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel24.ForeColor = System.Drawing.Color.Black
        Me.ExLabel24.IsKey = False
        Me.ExLabel24.IsKeyEnabled = False
        Me.ExLabel24.Location = New System.Drawing.Point(579, 6)
        Me.ExLabel24.Name = "ExLabel24"
        Me.ExLabel24.Size = New System.Drawing.Size(85, 23)
        Me.ExLabel24.TabIndex = 696
        Me.ExLabel24.Text = "本社/見積"
        Me.ExLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel25
        '
        Me.ExLabel25.AutoColor = True
        Me.ExLabel25.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel25.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel25.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel25.ForeColor = System.Drawing.Color.Black
        Me.ExLabel25.IsKey = False
        Me.ExLabel25.IsKeyEnabled = False
        Me.ExLabel25.Location = New System.Drawing.Point(1055, 326)
        Me.ExLabel25.Name = "ExLabel25"
        Me.ExLabel25.Size = New System.Drawing.Size(41, 23)
        Me.ExLabel25.TabIndex = 698
        Me.ExLabel25.Text = "入"
        Me.ExLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel26
        '
        Me.ExLabel26.AutoColor = True
        Me.ExLabel26.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel26.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel26.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel26.ForeColor = System.Drawing.Color.Black
        Me.ExLabel26.IsKey = False
        Me.ExLabel26.IsKeyEnabled = False
        Me.ExLabel26.Location = New System.Drawing.Point(1055, 350)
        Me.ExLabel26.Name = "ExLabel26"
        Me.ExLabel26.Size = New System.Drawing.Size(41, _SPREAD_ROW_HEIGHT)
        Me.ExLabel26.TabIndex = 699
        Me.ExLabel26.Text = "売"
        Me.ExLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.num_IdEda.Location = New System.Drawing.Point(501, 31)
        Me.num_IdEda.Name = "num_IdEda"
        Me.num_IdEda.PopUpCalculator.AllowPopUp = False
        Me.num_IdEda.Size = New System.Drawing.Size(37, 23)
        Me.num_IdEda.TabIndex = 3
        '
        'ExLabel27
        '
        Me.ExLabel27.AutoColor = True
        Me.ExLabel27.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel27.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel27.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel27.ForeColor = System.Drawing.Color.Red
        Me.ExLabel27.IsKey = False
        Me.ExLabel27.IsKeyEnabled = False
        Me.ExLabel27.Location = New System.Drawing.Point(396, 31)
        Me.ExLabel27.Name = "ExLabel27"
        Me.ExLabel27.Size = New System.Drawing.Size(104, 23)
        Me.ExLabel27.TabIndex = 700
        Me.ExLabel27.Text = "見積ID-枝番"
        Me.ExLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dsp_MitsumoriNo
        '
        Me.dsp_MitsumoriNo.AutoColor = False
        Me.dsp_MitsumoriNo.BackColor = System.Drawing.Color.Gray
        Me.dsp_MitsumoriNo.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_MitsumoriNo.FocusColor = System.Drawing.Color.Empty
        Me.dsp_MitsumoriNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_MitsumoriNo.ForeColor = System.Drawing.Color.White
        Me.dsp_MitsumoriNo.IsKey = False
        Me.dsp_MitsumoriNo.IsKeyEnabled = True
        Me.dsp_MitsumoriNo.Location = New System.Drawing.Point(729, 6)
        Me.dsp_MitsumoriNo.Name = "dsp_MitsumoriNo"
        Me.dsp_MitsumoriNo.Size = New System.Drawing.Size(65, 23)
        Me.dsp_MitsumoriNo.TabIndex = 702
        Me.dsp_MitsumoriNo.Text = "見積管理番号"
        Me.dsp_MitsumoriNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbxFdrLock
        '
        Me.cbxFdrLock.AutoColor = True
        Me.cbxFdrLock.AutoSize = True
        Me.cbxFdrLock.CheckedValue = "1"
        Me.cbxFdrLock.DefaultColor = System.Drawing.Color.Empty
        Me.cbxFdrLock.FocusColor = System.Drawing.Color.Empty
        Me.cbxFdrLock.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbxFdrLock.ForeColor = System.Drawing.Color.Red
        Me.cbxFdrLock.IsKey = False
        Me.cbxFdrLock.IsKeyEnabled = True
        Me.cbxFdrLock.Location = New System.Drawing.Point(985, 546)
        Me.cbxFdrLock.Name = "cbxFdrLock"
        Me.cbxFdrLock.Size = New System.Drawing.Size(120, 16)
        Me.cbxFdrLock.TabIndex = 703
        Me.cbxFdrLock.Text = "編集項目をロック"
        Me.cbxFdrLock.UncheckedValue = "0"
        Me.cbxFdrLock.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(1054, 625)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 704
        Me.Label4.Text = "手入力"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_AiteTanto
        '
        Me.txt_AiteTanto.AutoColor = False
        Me.txt_AiteTanto.DefaultColor = System.Drawing.Color.Empty
        Me.txt_AiteTanto.DropDown.AllowDrop = False
        Me.txt_AiteTanto.FocusColor = System.Drawing.Color.Empty
        Me.txt_AiteTanto.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_AiteTanto.HighlightText = True
        Me.txt_AiteTanto.IsKey = False
        Me.txt_AiteTanto.IsKeyEnabled = True
        Me.txt_AiteTanto.IsZeroSupplement = False
        Me.txt_AiteTanto.Location = New System.Drawing.Point(973, 32)
        Me.txt_AiteTanto.Name = "txt_AiteTanto"
        Me.txt_AiteTanto.Size = New System.Drawing.Size(90, 23)
        Me.txt_AiteTanto.TabIndex = 705
        Me.txt_AiteTanto.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねの"
        '
        'btnBikoEdit
        '
        Me.btnBikoEdit.AutoColor = True
        Me.btnBikoEdit.BackColor = System.Drawing.Color.Transparent
        Me.btnBikoEdit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnBikoEdit.DefaultColor = System.Drawing.Color.Empty
        Me.btnBikoEdit.Enabled = False
        Me.btnBikoEdit.FlatAppearance.BorderSize = 0
        Me.btnBikoEdit.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnBikoEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBikoEdit.FocusColor = System.Drawing.Color.Empty
        Me.btnBikoEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnBikoEdit.ForeColor = System.Drawing.Color.White
        Me.btnBikoEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBikoEdit.ImageKey = "汎用ボタン.png"
        Me.btnBikoEdit.ImageList = Me.ImageList2
        Me.btnBikoEdit.ImageOffKey = "汎用ボタン.png"
        Me.btnBikoEdit.ImageOnKey = "汎用ボタンON.png"
        Me.btnBikoEdit.IsKey = False
        Me.btnBikoEdit.IsKeyEnabled = True
        Me.btnBikoEdit.Location = New System.Drawing.Point(1100, 676)
        Me.btnBikoEdit.Name = "btnBikoEdit"
        Me.btnBikoEdit.Size = New System.Drawing.Size(127, 25)
        Me.btnBikoEdit.TabIndex = 706
        Me.btnBikoEdit.TabStop = False
        Me.btnBikoEdit.Text = "[備考編集]"
        Me.btnBikoEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBikoEdit.UseVisualStyleBackColor = False
        '
        'btnInsatsuAddRow
        '
        Me.btnInsatsuAddRow.AutoColor = True
        Me.btnInsatsuAddRow.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnInsatsuAddRow.DefaultColor = System.Drawing.Color.Empty
        Me.btnInsatsuAddRow.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnInsatsuAddRow.FocusColor = System.Drawing.Color.Empty
        Me.btnInsatsuAddRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInsatsuAddRow.ImageOffKey = ""
        Me.btnInsatsuAddRow.ImageOnKey = ""
        Me.btnInsatsuAddRow.IsKey = False
        Me.btnInsatsuAddRow.IsKeyEnabled = True
        Me.btnInsatsuAddRow.Location = New System.Drawing.Point(903, 275)
        Me.btnInsatsuAddRow.Name = "btnInsatsuAddRow"
        Me.btnInsatsuAddRow.Size = New System.Drawing.Size(76, 31)
        Me.btnInsatsuAddRow.TabIndex = 709
        Me.btnInsatsuAddRow.Text = "行追加"
        Me.btnInsatsuAddRow.UseVisualStyleBackColor = False
        '
        'btnInsatsuInsRow
        '
        Me.btnInsatsuInsRow.AutoColor = True
        Me.btnInsatsuInsRow.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnInsatsuInsRow.DefaultColor = System.Drawing.Color.Empty
        Me.btnInsatsuInsRow.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnInsatsuInsRow.FocusColor = System.Drawing.Color.Empty
        Me.btnInsatsuInsRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInsatsuInsRow.ImageOffKey = ""
        Me.btnInsatsuInsRow.ImageOnKey = ""
        Me.btnInsatsuInsRow.IsKey = False
        Me.btnInsatsuInsRow.IsKeyEnabled = True
        Me.btnInsatsuInsRow.Location = New System.Drawing.Point(903, 312)
        Me.btnInsatsuInsRow.Name = "btnInsatsuInsRow"
        Me.btnInsatsuInsRow.Size = New System.Drawing.Size(76, 31)
        Me.btnInsatsuInsRow.TabIndex = 710
        Me.btnInsatsuInsRow.Text = "行挿入"
        Me.btnInsatsuInsRow.UseVisualStyleBackColor = False
        '
        'btnInsatsuDelRow
        '
        Me.btnInsatsuDelRow.AutoColor = True
        Me.btnInsatsuDelRow.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnInsatsuDelRow.DefaultColor = System.Drawing.Color.Empty
        Me.btnInsatsuDelRow.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnInsatsuDelRow.FocusColor = System.Drawing.Color.Empty
        Me.btnInsatsuDelRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnInsatsuDelRow.ImageOffKey = ""
        Me.btnInsatsuDelRow.ImageOnKey = ""
        Me.btnInsatsuDelRow.IsKey = False
        Me.btnInsatsuDelRow.IsKeyEnabled = True
        Me.btnInsatsuDelRow.Location = New System.Drawing.Point(903, 350)
        Me.btnInsatsuDelRow.Name = "btnInsatsuDelRow"
        Me.btnInsatsuDelRow.Size = New System.Drawing.Size(76, 31)
        Me.btnInsatsuDelRow.TabIndex = 711
        Me.btnInsatsuDelRow.Text = "行削除"
        Me.btnInsatsuDelRow.UseVisualStyleBackColor = False
        '
        'btnKakoDelRow
        '
        Me.btnKakoDelRow.AutoColor = True
        Me.btnKakoDelRow.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnKakoDelRow.DefaultColor = System.Drawing.Color.Empty
        Me.btnKakoDelRow.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnKakoDelRow.FocusColor = System.Drawing.Color.Empty
        Me.btnKakoDelRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKakoDelRow.ImageOffKey = ""
        Me.btnKakoDelRow.ImageOnKey = ""
        Me.btnKakoDelRow.IsKey = False
        Me.btnKakoDelRow.IsKeyEnabled = True
        Me.btnKakoDelRow.Location = New System.Drawing.Point(903, 485)
        Me.btnKakoDelRow.Name = "btnKakoDelRow"
        Me.btnKakoDelRow.Size = New System.Drawing.Size(76, 31)
        Me.btnKakoDelRow.TabIndex = 714
        Me.btnKakoDelRow.Text = "行削除"
        Me.btnKakoDelRow.UseVisualStyleBackColor = False
        '
        'btnKakoInsRow
        '
        Me.btnKakoInsRow.AutoColor = True
        Me.btnKakoInsRow.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnKakoInsRow.DefaultColor = System.Drawing.Color.Empty
        Me.btnKakoInsRow.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnKakoInsRow.FocusColor = System.Drawing.Color.Empty
        Me.btnKakoInsRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKakoInsRow.ImageOffKey = ""
        Me.btnKakoInsRow.ImageOnKey = ""
        Me.btnKakoInsRow.IsKey = False
        Me.btnKakoInsRow.IsKeyEnabled = True
        Me.btnKakoInsRow.Location = New System.Drawing.Point(903, 447)
        Me.btnKakoInsRow.Name = "btnKakoInsRow"
        Me.btnKakoInsRow.Size = New System.Drawing.Size(76, 31)
        Me.btnKakoInsRow.TabIndex = 713
        Me.btnKakoInsRow.Text = "行挿入"
        Me.btnKakoInsRow.UseVisualStyleBackColor = False
        '
        'btnKakoAddRow
        '
        Me.btnKakoAddRow.AutoColor = True
        Me.btnKakoAddRow.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnKakoAddRow.DefaultColor = System.Drawing.Color.Empty
        Me.btnKakoAddRow.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnKakoAddRow.FocusColor = System.Drawing.Color.Empty
        Me.btnKakoAddRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKakoAddRow.ImageOffKey = ""
        Me.btnKakoAddRow.ImageOnKey = ""
        Me.btnKakoAddRow.IsKey = False
        Me.btnKakoAddRow.IsKeyEnabled = True
        Me.btnKakoAddRow.Location = New System.Drawing.Point(903, 410)
        Me.btnKakoAddRow.Name = "btnKakoAddRow"
        Me.btnKakoAddRow.Size = New System.Drawing.Size(76, 31)
        Me.btnKakoAddRow.TabIndex = 712
        Me.btnKakoAddRow.Text = "行追加"
        Me.btnKakoAddRow.UseVisualStyleBackColor = False
        '
        'cbx_Suryo
        '
        Me.cbx_Suryo.AutoColor = True
        Me.cbx_Suryo.DefaultColor = System.Drawing.Color.Empty
        Me.cbx_Suryo.DisabledBackColor = System.Drawing.Color.Empty
        Me.cbx_Suryo.DisabledForeColor = System.Drawing.Color.Empty
        Me.cbx_Suryo.FocusColor = System.Drawing.Color.Empty
        Me.cbx_Suryo.Font = New System.Drawing.Font("ＭＳ ゴシック", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Suryo.FormattingEnabled = True
        Me.cbx_Suryo.IsKey = False
        Me.cbx_Suryo.IsKeyEnabled = True
        Me.cbx_Suryo.Location = New System.Drawing.Point(1074, 35)
        Me.cbx_Suryo.Name = "cbx_Suryo"
        Me.cbx_Suryo.Size = New System.Drawing.Size(153, 43)
        Me.cbx_Suryo.TabIndex = 715
        Me.cbx_Suryo.TabStop = False
        '
        'btnHistoryReport
        '
        Me.btnHistoryReport.AutoColor = True
        Me.btnHistoryReport.BackColor = System.Drawing.Color.AliceBlue
        Me.btnHistoryReport.BackgroundImage = CType(resources.GetObject("btnHistoryReport.BackgroundImage"), System.Drawing.Image)
        Me.btnHistoryReport.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnHistoryReport.DefaultColor = System.Drawing.Color.Empty
        Me.btnHistoryReport.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnHistoryReport.FocusColor = System.Drawing.Color.Empty
        Me.btnHistoryReport.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHistoryReport.ForeColor = System.Drawing.Color.MediumBlue
        Me.btnHistoryReport.ImageOffKey = ""
        Me.btnHistoryReport.ImageOnKey = ""
        Me.btnHistoryReport.IsKey = False
        Me.btnHistoryReport.IsKeyEnabled = False
        Me.btnHistoryReport.Location = New System.Drawing.Point(12, 84)
        Me.btnHistoryReport.Name = "btnHistoryReport"
        Me.btnHistoryReport.Size = New System.Drawing.Size(78, 67)
        Me.btnHistoryReport.TabIndex = 716
        Me.btnHistoryReport.TabStop = False
        Me.btnHistoryReport.Text = "履歴"
        Me.btnHistoryReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnHistoryReport.UseVisualStyleBackColor = False
        '
    End Sub

End Class
