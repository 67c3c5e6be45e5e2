<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX994
    Inherits CommonForm.MasterForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX994))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim NumberCellType3 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.btn_InsRow = New CommonControl.ExCustomButton
        Me.ImageList48 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_DeleteRow = New CommonControl.ExCustomButton
        Me.spdList = New CommonControl.ExSpread
        Me.spdSheet = New FarPoint.Win.Spread.SheetView
        Me.btn_AddRow = New CommonControl.ExCustomButton
        Me.btnPassWord = New CommonControl.ExCustomButton
        Me.Label10 = New System.Windows.Forms.Label
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(1164, 82)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(135, 29)
        Me.lblMenuBarTitle1.Text = "社員マスタ"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(32, 29)
        Me.lblMenuBarTitle2.Text = "　"
        '
        'btn_InsRow
        '
        Me.btn_InsRow.AutoColor = True
        Me.btn_InsRow.BackColor = System.Drawing.SystemColors.Control
        Me.btn_InsRow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_InsRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_InsRow.FlatAppearance.BorderSize = 0
        Me.btn_InsRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_InsRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_InsRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn_InsRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_InsRow.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_InsRow.ImageKey = "行挿入.png"
        Me.btn_InsRow.ImageList = Me.btnImgList
        Me.btn_InsRow.ImageOffKey = "行挿入.png"
        Me.btn_InsRow.ImageOnKey = "行挿入ON.png"
        Me.btn_InsRow.IsKey = False
        Me.btn_InsRow.IsKeyEnabled = False
        Me.btn_InsRow.Location = New System.Drawing.Point(249, 86)
        Me.btn_InsRow.Name = "btn_InsRow"
        Me.btn_InsRow.Size = New System.Drawing.Size(133, 54)
        Me.btn_InsRow.TabIndex = 2
        Me.btn_InsRow.TabStop = False
        Me.btn_InsRow.Text = "行挿入(&I)"
        Me.btn_InsRow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_InsRow.UseVisualStyleBackColor = False
        '
        'ImageList48
        '
        Me.ImageList48.ImageStream = CType(resources.GetObject("ImageList48.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList48.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList48.Images.SetKeyName(0, "行挿入.png")
        Me.ImageList48.Images.SetKeyName(1, "行削除.png")
        Me.ImageList48.Images.SetKeyName(2, "編集.png")
        Me.ImageList48.Images.SetKeyName(3, "ごみ箱.png")
        Me.ImageList48.Images.SetKeyName(4, "表示.gif")
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "行削除.png")
        Me.btnImgList.Images.SetKeyName(1, "行削除ON.png")
        Me.btnImgList.Images.SetKeyName(2, "行挿入.png")
        Me.btnImgList.Images.SetKeyName(3, "行挿入ON.png")
        '
        'btn_DeleteRow
        '
        Me.btn_DeleteRow.AutoColor = True
        Me.btn_DeleteRow.BackColor = System.Drawing.SystemColors.Control
        Me.btn_DeleteRow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_DeleteRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_DeleteRow.FlatAppearance.BorderSize = 0
        Me.btn_DeleteRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_DeleteRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_DeleteRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn_DeleteRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_DeleteRow.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_DeleteRow.ImageKey = "行削除.png"
        Me.btn_DeleteRow.ImageList = Me.btnImgList
        Me.btn_DeleteRow.ImageOffKey = "行削除.png"
        Me.btn_DeleteRow.ImageOnKey = "行削除ON.png"
        Me.btn_DeleteRow.IsKey = False
        Me.btn_DeleteRow.IsKeyEnabled = False
        Me.btn_DeleteRow.Location = New System.Drawing.Point(401, 86)
        Me.btn_DeleteRow.Name = "btn_DeleteRow"
        Me.btn_DeleteRow.Size = New System.Drawing.Size(133, 54)
        Me.btn_DeleteRow.TabIndex = 3
        Me.btn_DeleteRow.TabStop = False
        Me.btn_DeleteRow.Text = "行削除(&D)"
        Me.btn_DeleteRow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_DeleteRow.UseVisualStyleBackColor = False
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, 1"
        Me.spdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spdList.AutoColor = True
        Me.spdList.BackColor = System.Drawing.SystemColors.Control
        Me.spdList.DefaultColor = System.Drawing.Color.Empty
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.FocusColor = System.Drawing.Color.Empty
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spdList.IsKey = False
        Me.spdList.IsKeyEnabled = True
        Me.spdList.Location = New System.Drawing.Point(81, 147)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(696, 526)
        Me.spdList.TabIndex = 0
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSheet.ColumnCount = 11
        Me.spdSheet.RowCount = 20
        Me.spdSheet.AllowNoteEdit = True
        Me.spdSheet.Cells.Get(0, 0).Value = 1
        Me.spdSheet.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        TextCellType1.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DBCSNative
        Me.spdSheet.Cells.Get(0, 1).CellType = TextCellType1
        Me.spdSheet.Cells.Get(0, 1).Value = "青木　太郎"
        TextCellType2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(0, 2).CellType = TextCellType2
        Me.spdSheet.Cells.Get(0, 2).Value = "aoki"
        TextCellType3.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(0, 3).CellType = TextCellType3
        Me.spdSheet.Cells.Get(0, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(0, 4).Value = 1
        Me.spdSheet.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spdSheet.Cells.Get(0, 6).Value = "経理課"
        Me.spdSheet.Cells.Get(0, 7).Value = 1
        Me.spdSheet.Cells.Get(0, 7).VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spdSheet.Cells.Get(0, 8).Value = "有効"
        Me.spdSheet.Cells.Get(1, 0).Value = 2
        Me.spdSheet.Cells.Get(1, 1).Value = "石川　健二"
        TextCellType4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(1, 2).CellType = TextCellType4
        Me.spdSheet.Cells.Get(1, 2).Value = "ishikawa"
        TextCellType5.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(1, 3).CellType = TextCellType5
        Me.spdSheet.Cells.Get(1, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(1, 4).Value = 2
        Me.spdSheet.Cells.Get(1, 6).Value = "経理課"
        Me.spdSheet.Cells.Get(1, 7).Value = 2
        Me.spdSheet.Cells.Get(2, 0).Value = 3
        Me.spdSheet.Cells.Get(2, 1).Value = "上野　誠"
        TextCellType6.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(2, 2).CellType = TextCellType6
        Me.spdSheet.Cells.Get(2, 2).Value = "ueno"
        TextCellType7.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(2, 3).CellType = TextCellType7
        Me.spdSheet.Cells.Get(2, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(2, 4).Value = 3
        Me.spdSheet.Cells.Get(2, 6).Value = "経理課"
        Me.spdSheet.Cells.Get(2, 7).Value = 3
        Me.spdSheet.Cells.Get(3, 0).Value = 101
        Me.spdSheet.Cells.Get(3, 1).Value = "小川　正人"
        TextCellType8.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(3, 2).CellType = TextCellType8
        Me.spdSheet.Cells.Get(3, 2).Value = "ogawa"
        TextCellType9.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(3, 3).CellType = TextCellType9
        Me.spdSheet.Cells.Get(3, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(3, 4).Value = 101
        Me.spdSheet.Cells.Get(3, 6).Value = "営業１課"
        Me.spdSheet.Cells.Get(4, 0).Value = 102
        Me.spdSheet.Cells.Get(4, 1).Value = "加藤　大輔"
        TextCellType10.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(4, 2).CellType = TextCellType10
        Me.spdSheet.Cells.Get(4, 2).Value = "kato"
        TextCellType11.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(4, 3).CellType = TextCellType11
        Me.spdSheet.Cells.Get(4, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(4, 4).Value = 102
        Me.spdSheet.Cells.Get(4, 6).Value = "営業１課"
        Me.spdSheet.Cells.Get(5, 0).Value = 103
        Me.spdSheet.Cells.Get(5, 1).Value = "北村　和也"
        TextCellType12.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(5, 2).CellType = TextCellType12
        Me.spdSheet.Cells.Get(5, 2).Value = "kitamura"
        TextCellType13.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(5, 3).CellType = TextCellType13
        Me.spdSheet.Cells.Get(5, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(5, 4).Value = 103
        Me.spdSheet.Cells.Get(5, 6).Value = "営業１課"
        Me.spdSheet.Cells.Get(6, 0).Value = 104
        Me.spdSheet.Cells.Get(6, 1).Value = "佐藤　浩"
        TextCellType14.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(6, 2).CellType = TextCellType14
        Me.spdSheet.Cells.Get(6, 2).Value = "sato"
        TextCellType15.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(6, 3).CellType = TextCellType15
        Me.spdSheet.Cells.Get(6, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(6, 4).Value = 104
        Me.spdSheet.Cells.Get(6, 6).Value = "営業１課"
        Me.spdSheet.Cells.Get(7, 0).Value = 201
        Me.spdSheet.Cells.Get(7, 1).Value = "清水　亮"
        TextCellType16.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(7, 2).CellType = TextCellType16
        Me.spdSheet.Cells.Get(7, 2).Value = "shimizu"
        TextCellType17.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(7, 3).CellType = TextCellType17
        Me.spdSheet.Cells.Get(7, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(7, 4).Value = 201
        Me.spdSheet.Cells.Get(7, 6).Value = "営業２課"
        Me.spdSheet.Cells.Get(8, 0).Value = 202
        Me.spdSheet.Cells.Get(8, 1).Value = "高橋　修"
        TextCellType18.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(8, 2).CellType = TextCellType18
        Me.spdSheet.Cells.Get(8, 2).Value = "takahashi"
        TextCellType19.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(8, 3).CellType = TextCellType19
        Me.spdSheet.Cells.Get(8, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(8, 4).Value = 202
        Me.spdSheet.Cells.Get(8, 6).Value = "営業２課"
        Me.spdSheet.Cells.Get(9, 0).Value = 301
        Me.spdSheet.Cells.Get(9, 1).Value = "森　剛"
        TextCellType20.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(9, 2).CellType = TextCellType20
        Me.spdSheet.Cells.Get(9, 2).Value = "mori"
        TextCellType21.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(9, 3).CellType = TextCellType21
        Me.spdSheet.Cells.Get(9, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(9, 4).Value = 301
        Me.spdSheet.Cells.Get(9, 6).Value = "営業３課"
        Me.spdSheet.Cells.Get(10, 0).Value = 302
        Me.spdSheet.Cells.Get(10, 1).Value = "野口　恵子"
        TextCellType22.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(10, 2).CellType = TextCellType22
        Me.spdSheet.Cells.Get(10, 2).Value = "noguchi"
        TextCellType23.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType23.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(10, 3).CellType = TextCellType23
        Me.spdSheet.Cells.Get(10, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(10, 4).Value = 302
        Me.spdSheet.Cells.Get(10, 6).Value = "営業３課"
        Me.spdSheet.Cells.Get(11, 0).Value = 303
        Me.spdSheet.Cells.Get(11, 1).Value = "藤井　聡"
        TextCellType24.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(11, 2).CellType = TextCellType24
        Me.spdSheet.Cells.Get(11, 2).Value = "fujii"
        TextCellType25.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType25.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(11, 3).CellType = TextCellType25
        Me.spdSheet.Cells.Get(11, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(11, 4).Value = 303
        Me.spdSheet.Cells.Get(11, 6).Value = "営業３課"
        Me.spdSheet.Cells.Get(12, 0).Value = 304
        Me.spdSheet.Cells.Get(12, 1).Value = "加藤　直樹"
        TextCellType26.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(12, 2).CellType = TextCellType26
        Me.spdSheet.Cells.Get(12, 2).Value = "n.kato"
        TextCellType27.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType27.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Cells.Get(12, 3).CellType = TextCellType27
        Me.spdSheet.Cells.Get(12, 3).Value = "PASSWORD"
        Me.spdSheet.Cells.Get(12, 4).Value = 304
        Me.spdSheet.Cells.Get(12, 6).Value = "営業３課"
        TextCellType28.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(13, 2).CellType = TextCellType28
        TextCellType29.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(13, 3).CellType = TextCellType29
        TextCellType30.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(14, 2).CellType = TextCellType30
        TextCellType31.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(14, 3).CellType = TextCellType31
        TextCellType32.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(15, 2).CellType = TextCellType32
        TextCellType33.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(15, 3).CellType = TextCellType33
        TextCellType34.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(16, 2).CellType = TextCellType34
        TextCellType35.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(16, 3).CellType = TextCellType35
        TextCellType36.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(17, 2).CellType = TextCellType36
        TextCellType37.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(17, 3).CellType = TextCellType37
        TextCellType38.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(18, 2).CellType = TextCellType38
        TextCellType39.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(18, 3).CellType = TextCellType39
        TextCellType40.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(19, 2).CellType = TextCellType40
        TextCellType41.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        Me.spdSheet.Cells.Get(19, 3).CellType = TextCellType41
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "コード"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Red
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "社員名称"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "ログインID"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "パスワード"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).ColumnSpan = 3
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.Color.Black
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Value = "メニュー種類"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).Value = "メニュー種類"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 2
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.Black
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).Value = "有効"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).Value = "有効"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).Value = "非表示更新端末"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).Value = "非表示更新日時"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).VisualStyles = FarPoint.Win.VisualStyles.Off
        NumberCellType1.DecimalPlaces = 0
        NumberCellType1.FixedPoint = False
        NumberCellType1.MaximumValue = 9999
        NumberCellType1.MinimumValue = 1
        Me.spdSheet.Columns.Get(0).CellType = NumberCellType1
        Me.spdSheet.Columns.Get(0).Label = "コード"
        Me.spdSheet.Columns.Get(0).Tag = "1"
        Me.spdSheet.Columns.Get(0).Width = 61.0!
        TextCellType42.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DBCSFixed
        TextCellType42.MaxLength = 40
        Me.spdSheet.Columns.Get(1).CellType = TextCellType42
        Me.spdSheet.Columns.Get(1).Label = "社員名称"
        Me.spdSheet.Columns.Get(1).Tag = "2"
        Me.spdSheet.Columns.Get(1).Width = 130.0!
        TextCellType43.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType43.MaxLength = 50
        Me.spdSheet.Columns.Get(2).CellType = TextCellType43
        Me.spdSheet.Columns.Get(2).Label = "ログインID"
        Me.spdSheet.Columns.Get(2).Tag = "2"
        Me.spdSheet.Columns.Get(2).Width = 105.0!
        TextCellType44.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIme
        TextCellType44.MaxLength = 50
        TextCellType44.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.spdSheet.Columns.Get(3).CellType = TextCellType44
        Me.spdSheet.Columns.Get(3).Label = "パスワード"
        Me.spdSheet.Columns.Get(3).Tag = "2"
        Me.spdSheet.Columns.Get(3).Width = 105.0!
        NumberCellType2.DecimalPlaces = 0
        NumberCellType2.FixedPoint = False
        NumberCellType2.MaximumValue = 9
        NumberCellType2.MinimumValue = 0
        Me.spdSheet.Columns.Get(4).CellType = NumberCellType2
        Me.spdSheet.Columns.Get(4).Label = "メニュー種類"
        Me.spdSheet.Columns.Get(4).Tag = "1"
        Me.spdSheet.Columns.Get(4).Width = 30.0!
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        Me.spdSheet.Columns.Get(5).CellType = ButtonCellType1
        Me.spdSheet.Columns.Get(5).TabStop = False
        Me.spdSheet.Columns.Get(5).Width = 30.0!
        Me.spdSheet.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spdSheet.Columns.Get(6).CellType = TextCellType45
        Me.spdSheet.Columns.Get(6).Label = "メニュー種類"
        Me.spdSheet.Columns.Get(6).Locked = True
        Me.spdSheet.Columns.Get(6).TabStop = False
        Me.spdSheet.Columns.Get(6).Tag = "2"
        Me.spdSheet.Columns.Get(6).Width = 130.0!
        NumberCellType3.DecimalPlaces = 0
        NumberCellType3.FixedPoint = False
        NumberCellType3.MaximumValue = 9
        NumberCellType3.MinimumValue = 0
        Me.spdSheet.Columns.Get(7).CellType = NumberCellType3
        Me.spdSheet.Columns.Get(7).Label = "有効"
        Me.spdSheet.Columns.Get(7).Tag = "1"
        Me.spdSheet.Columns.Get(7).Width = 30.0!
        Me.spdSheet.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spdSheet.Columns.Get(8).CellType = TextCellType46
        Me.spdSheet.Columns.Get(8).Label = "有効"
        Me.spdSheet.Columns.Get(8).Locked = True
        Me.spdSheet.Columns.Get(8).TabStop = False
        Me.spdSheet.Columns.Get(8).Tag = "2"
        Me.spdSheet.Columns.Get(8).Width = 48.0!
        TextCellType47.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DBCSFixed
        TextCellType47.MaxLength = 100
        Me.spdSheet.Columns.Get(9).CellType = TextCellType47
        Me.spdSheet.Columns.Get(9).Label = "非表示更新端末"
        Me.spdSheet.Columns.Get(9).Tag = "2"
        Me.spdSheet.Columns.Get(9).Width = 130.0!
        TextCellType48.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DBCSFixed
        TextCellType48.MaxLength = 100
        Me.spdSheet.Columns.Get(10).CellType = TextCellType48
        Me.spdSheet.Columns.Get(10).Label = "非表示更新日時"
        Me.spdSheet.Columns.Get(10).Tag = "2"
        Me.spdSheet.Columns.Get(10).Width = 130.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = False
        Me.spdSheet.RowHeader.Visible = False
        Me.spdSheet.Rows.Get(0).TabStop = True
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btn_AddRow
        '
        Me.btn_AddRow.AutoColor = True
        Me.btn_AddRow.BackColor = System.Drawing.SystemColors.Control
        Me.btn_AddRow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_AddRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_AddRow.FlatAppearance.BorderSize = 0
        Me.btn_AddRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_AddRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_AddRow.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.btn_AddRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn_AddRow.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btn_AddRow.ImageKey = "行挿入.png"
        Me.btn_AddRow.ImageList = Me.btnImgList
        Me.btn_AddRow.ImageOffKey = "行挿入.png"
        Me.btn_AddRow.ImageOnKey = "行挿入ON.png"
        Me.btn_AddRow.IsKey = False
        Me.btn_AddRow.IsKeyEnabled = False
        Me.btn_AddRow.Location = New System.Drawing.Point(551, 86)
        Me.btn_AddRow.Name = "btn_AddRow"
        Me.btn_AddRow.Size = New System.Drawing.Size(133, 54)
        Me.btn_AddRow.TabIndex = 624
        Me.btn_AddRow.TabStop = False
        Me.btn_AddRow.Text = "行追加(&A)"
        Me.btn_AddRow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_AddRow.UseVisualStyleBackColor = False
        '
        'btnPassWord
        '
        Me.btnPassWord.AutoColor = True
        Me.btnPassWord.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPassWord.DefaultColor = System.Drawing.Color.Empty
        Me.btnPassWord.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnPassWord.FocusColor = System.Drawing.Color.Empty
        Me.btnPassWord.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPassWord.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPassWord.ImageKey = "表示.gif"
        Me.btnPassWord.ImageList = Me.ImageList48
        Me.btnPassWord.ImageOffKey = "表示.gif"
        Me.btnPassWord.ImageOnKey = "表示.gif"
        Me.btnPassWord.IsKey = False
        Me.btnPassWord.IsKeyEnabled = True
        Me.btnPassWord.Location = New System.Drawing.Point(18, 88)
        Me.btnPassWord.Name = "btnPassWord"
        Me.btnPassWord.Size = New System.Drawing.Size(202, 52)
        Me.btnPassWord.TabIndex = 640
        Me.btnPassWord.TabStop = False
        Me.btnPassWord.Text = "パスワード表示"
        Me.btnPassWord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPassWord.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(704, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 32)
        Me.Label10.TabIndex = 644
        Me.Label10.Text = "0=有効" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9=削除"
        '
        'MMX994
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1164, 686)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnPassWord)
        Me.Controls.Add(Me.btn_AddRow)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.btn_DeleteRow)
        Me.Controls.Add(Me.btn_InsRow)
        Me.Name = "MSE994"
        Me.Text = "社員マスタ"
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.btn_InsRow, 0)
        Me.Controls.SetChildIndex(Me.btn_DeleteRow, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        Me.Controls.SetChildIndex(Me.btn_AddRow, 0)
        Me.Controls.SetChildIndex(Me.btnPassWord, 0)
        Me.Controls.SetChildIndex(Me.Label10, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_InsRow As CommonControl.ExCustomButton
    Friend WithEvents btn_DeleteRow As CommonControl.ExCustomButton
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents btn_AddRow As CommonControl.ExCustomButton
    Friend WithEvents ImageList48 As System.Windows.Forms.ImageList
    Friend WithEvents btnPassWord As CommonControl.ExCustomButton
    Friend WithEvents Label10 As System.Windows.Forms.Label

End Class
