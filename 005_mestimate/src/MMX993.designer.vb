<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX993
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX993))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim MaskCellType1 As FarPoint.Win.Spread.CellType.MaskCellType = New FarPoint.Win.Spread.CellType.MaskCellType()
        Dim MaskCellType2 As FarPoint.Win.Spread.CellType.MaskCellType = New FarPoint.Win.Spread.CellType.MaskCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        btn_InsRow = New CommonControl.ExCustomButton()
        btnImgList = New System.Windows.Forms.ImageList(Me.components)
        btn_DeleteRow = New CommonControl.ExCustomButton()
        spdList = New CommonControl.ExSpread()
        spdSheet = New FarPoint.Win.Spread.SheetView()
        btn_AddRow = New CommonControl.ExCustomButton()
        Label1 = New System.Windows.Forms.Label()

        CType(Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Panel2.SuspendLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'Panel2
        '
        Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Panel2.Size = New System.Drawing.Size(1016, 82)
        '
        'lblMenuBarTitle1
        '
        lblMenuBarTitle1.Size = New System.Drawing.Size(200, 29)
        lblMenuBarTitle1.Text = "インフォメーション"
        '
        'lblMenuBarTitle2
        '
        lblMenuBarTitle2.Size = New System.Drawing.Size(129, 29)
        lblMenuBarTitle2.Text = "登録保守"
        '
        'btn_InsRow
        '
        btn_InsRow.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        btn_InsRow.AutoColor = True
        btn_InsRow.BackColor = System.Drawing.Color.Transparent
        btn_InsRow.Cursor = System.Windows.Forms.Cursors.Hand
        btn_InsRow.DefaultColor = System.Drawing.Color.Empty
        btn_InsRow.FlatAppearance.BorderSize = 0
        btn_InsRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        btn_InsRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btn_InsRow.FocusColor = System.Drawing.Color.Empty
        btn_InsRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        btn_InsRow.ForeColor = System.Drawing.Color.White
        btn_InsRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btn_InsRow.ImageKey = "行挿入.png"
        btn_InsRow.ImageList = btnImgList
        btn_InsRow.ImageOffKey = "行挿入.png"
        btn_InsRow.ImageOnKey = "行挿入ON.png"
        btn_InsRow.IsKey = False
        btn_InsRow.IsKeyEnabled = False
        btn_InsRow.Location = New System.Drawing.Point(898, 126)
        btn_InsRow.Name = "btn_InsRow"
        btn_InsRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        btn_InsRow.Size = New System.Drawing.Size(88, 89)
        btn_InsRow.TabIndex = 2
        btn_InsRow.TabStop = False
        btn_InsRow.Text = "行挿入(&I)"
        btn_InsRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        btn_InsRow.UseVisualStyleBackColor = False

        '
        'btnImgList
        '
        btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        btnImgList.TransparentColor = System.Drawing.Color.Transparent
        btnImgList.Images.SetKeyName(0, "行削除.png")
        btnImgList.Images.SetKeyName(1, "行削除ON.png")
        btnImgList.Images.SetKeyName(2, "行挿入.png")
        btnImgList.Images.SetKeyName(3, "行挿入ON.png")
        '
        'btn_DeleteRow
        '
        btn_DeleteRow.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        btn_DeleteRow.AutoColor = True
        btn_DeleteRow.DefaultColor = System.Drawing.Color.Empty
        btn_DeleteRow.FlatAppearance.BorderSize = 0
        btn_DeleteRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        btn_DeleteRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btn_DeleteRow.FocusColor = System.Drawing.Color.Empty
        btn_DeleteRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        btn_DeleteRow.ForeColor = System.Drawing.Color.White
        btn_DeleteRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btn_DeleteRow.ImageKey = "行削除.png"
        btn_DeleteRow.ImageList = btnImgList
        btn_DeleteRow.ImageOffKey = "行削除.png"
        btn_DeleteRow.ImageOnKey = "行削除ON.png"
        btn_DeleteRow.IsKey = False
        btn_DeleteRow.IsKeyEnabled = False
        btn_DeleteRow.Location = New System.Drawing.Point(898, 209)
        btn_DeleteRow.Name = "btn_DeleteRow"
        btn_DeleteRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        btn_DeleteRow.Size = New System.Drawing.Size(88, 90)
        btn_DeleteRow.TabIndex = 3
        btn_DeleteRow.TabStop = False
        btn_DeleteRow.Text = "行削除(&D)"
        btn_DeleteRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        btn_DeleteRow.UseVisualStyleBackColor = True
        '
        'spdList
        '
        spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, "
        spdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        spdList.AutoColor = True
        spdList.DefaultColor = System.Drawing.Color.Empty
        spdList.EditModePermanent = True
        spdList.EditModeReplace = True
        spdList.FocusColor = System.Drawing.Color.Empty
        spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        spdList.IsKey = False
        spdList.IsKeyEnabled = True
        spdList.Location = New System.Drawing.Point(38, 122)
        spdList.Name = "spdList"
        spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        spdList.Size = New System.Drawing.Size(853, 506)
        spdList.TabIndex = 0

        '
        'spdSheet
        '
        spdSheet.Reset()
        spdSheet.SheetName = "Sheet1"
        '公式の基本参照を行列に変更
        spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        spdSheet.ColumnCount = 4
        spdSheet.RowCount = 1
        spdSheet.AllowNoteEdit = True
        spdSheet.Cells.Get(0, 0).CellType = TextCellType1
        spdSheet.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Black
        spdSheet.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Auto
        spdSheet.Cells.Get(0, 1).CellType = TextCellType2
        spdSheet.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Black
        spdSheet.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Auto
        TextCellType3.CharacterSet = CType(8, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType3.MaxLength = 200
        spdSheet.Cells.Get(0, 2).CellType = TextCellType3
        spdSheet.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Black
        TextCellType4.CharacterSet = CType(8, FarPoint.Win.Spread.CellType.CharacterSet)
        spdSheet.Cells.Get(0, 3).CellType = TextCellType4
        spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        spdSheet.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        spdSheet.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Red
        spdSheet.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "適用開始日"
        spdSheet.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        spdSheet.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        spdSheet.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Red
        spdSheet.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "適用終了日"
        spdSheet.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        spdSheet.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        spdSheet.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Black
        spdSheet.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "インフォメーション"
        spdSheet.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
        spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        spdSheet.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        spdSheet.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "自動"
        spdSheet.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.Off
        MaskCellType1.Mask = "####/##/##"
        spdSheet.Columns.Get(0).CellType = MaskCellType1
        spdSheet.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        spdSheet.Columns.Get(0).Label = "適用開始日"
        spdSheet.Columns.Get(0).Tag = "1"
        spdSheet.Columns.Get(0).Width = 130.0!

        MaskCellType2.Mask = "####/##/##"
        spdSheet.Columns.Get(1).CellType = MaskCellType2
        spdSheet.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        spdSheet.Columns.Get(1).Label = "適用終了日"
        spdSheet.Columns.Get(1).Tag = "1"
        spdSheet.Columns.Get(1).Width = 130.0!

        TextCellType5.CharacterSet = CType(9, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType5.MaxLength = 200
        spdSheet.Columns.Get(2).CellType = TextCellType5
        spdSheet.Columns.Get(2).Label = "インフォメーション"
        spdSheet.Columns.Get(2).Tag = "2"
        spdSheet.Columns.Get(2).Width = 522.0!

        TextCellType6.CharacterSet = CType(9, FarPoint.Win.Spread.CellType.CharacterSet)
        TextCellType6.MaxLength = 40
        spdSheet.Columns.Get(3).CellType = TextCellType6
        spdSheet.Columns.Get(3).Label = "自動"
        spdSheet.Columns.Get(3).Tag = "2"
        spdSheet.Columns.Get(3).Width = 50.0!

        spdSheet.RowHeader.Columns.Default.Resizable = False
        spdSheet.RowHeader.Visible = False
        spdSheet.Rows.Get(0).TabStop = True
        spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'btn_AddRow
        '
        btn_AddRow.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        btn_AddRow.AutoColor = True
        btn_AddRow.BackColor = System.Drawing.Color.Transparent
        btn_AddRow.Cursor = System.Windows.Forms.Cursors.Hand
        btn_AddRow.DefaultColor = System.Drawing.Color.Empty
        btn_AddRow.FlatAppearance.BorderSize = 0
        btn_AddRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        btn_AddRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btn_AddRow.FocusColor = System.Drawing.Color.Empty
        btn_AddRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        btn_AddRow.ForeColor = System.Drawing.Color.White
        btn_AddRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btn_AddRow.ImageKey = "行挿入.png"
        btn_AddRow.ImageList = btnImgList
        btn_AddRow.ImageOffKey = "行挿入.png"
        btn_AddRow.ImageOnKey = "行挿入ON.png"
        btn_AddRow.IsKey = False
        btn_AddRow.IsKeyEnabled = False
        btn_AddRow.Location = New System.Drawing.Point(899, 293)
        btn_AddRow.Name = "btn_AddRow"
        btn_AddRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        btn_AddRow.Size = New System.Drawing.Size(88, 89)
        btn_AddRow.TabIndex = 624
        btn_AddRow.TabStop = False
        btn_AddRow.Text = "行追加(&A)"
        btn_AddRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        btn_AddRow.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label1.Location = New System.Drawing.Point(40, 96)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(211, 15)
        Label1.TabIndex = 625
        Label1.Text = "適用開始日の降順で表示します。"
        Label1.Visible = False
        '
        'MMX993
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1016, 697)
        Me.Controls.Add(Label1)
        Me.Controls.Add(btn_AddRow)
        Me.Controls.Add(spdList)
        Me.Controls.Add(btn_DeleteRow)
        Me.Controls.Add(btn_InsRow)
        Me.Name = "SNK993"
        Me.Text = "インフォメーション登録保守"

        Me.Controls.SetChildIndex(Panel2, 0)
        Me.Controls.SetChildIndex(btn_InsRow, 0)
        Me.Controls.SetChildIndex(btn_DeleteRow, 0)
        Me.Controls.SetChildIndex(spdList, 0)
        Me.Controls.SetChildIndex(btn_AddRow, 0)
        Me.Controls.SetChildIndex(Label1, 0)

        CType(Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
