<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX991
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX991))
        Dim Text_Cell4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Num_Cell4 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim Text_Cell2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Num_Cell2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim Num_Cell1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim CheckBox_Cell1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim Text_Cell1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Text_Cell3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.btn_AddRow = New CommonControl.ExCustomButton()
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.btn_DeleteRow = New CommonControl.ExCustomButton()
        Me.spdList = New CommonControl.ExSpread()
        Me.spdSheet = New FarPoint.Win.Spread.SheetView()
        Me.ExCustomButton1 = New CommonControl.ExCustomButton()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(1016, 82)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(193, 29)
        Me.lblMenuBarTitle1.Text = "名称設定マスタ"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(32, 29)
        Me.lblMenuBarTitle2.Text = "　"
        '
        'btn_AddRow
        '
        Me.btn_AddRow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_AddRow.AutoColor = True
        Me.btn_AddRow.BackColor = System.Drawing.Color.Transparent
        Me.btn_AddRow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_AddRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_AddRow.FlatAppearance.BorderSize = 0
        Me.btn_AddRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_AddRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_AddRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_AddRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btn_AddRow.ForeColor = System.Drawing.Color.White
        Me.btn_AddRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_AddRow.ImageKey = "行挿入.png"
        Me.btn_AddRow.ImageList = Me.btnImgList
        Me.btn_AddRow.ImageOffKey = "行挿入.png"
        Me.btn_AddRow.ImageOnKey = "行挿入ON.png"
        Me.btn_AddRow.IsKey = False
        Me.btn_AddRow.IsKeyEnabled = False
        Me.btn_AddRow.Location = New System.Drawing.Point(802, 126)
        Me.btn_AddRow.Name = "btn_AddRow"
        Me.btn_AddRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        Me.btn_AddRow.Size = New System.Drawing.Size(88, 89)
        Me.btn_AddRow.TabIndex = 2
        Me.btn_AddRow.TabStop = False
        Me.btn_AddRow.Text = "行挿入(&I)"
        Me.btn_AddRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_AddRow.UseVisualStyleBackColor = False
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
        Me.btn_DeleteRow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_DeleteRow.AutoColor = True
        Me.btn_DeleteRow.DefaultColor = System.Drawing.Color.Empty
        Me.btn_DeleteRow.FlatAppearance.BorderSize = 0
        Me.btn_DeleteRow.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.btn_DeleteRow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_DeleteRow.FocusColor = System.Drawing.Color.Empty
        Me.btn_DeleteRow.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.btn_DeleteRow.ForeColor = System.Drawing.Color.White
        Me.btn_DeleteRow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_DeleteRow.ImageKey = "行削除.png"
        Me.btn_DeleteRow.ImageList = Me.btnImgList
        Me.btn_DeleteRow.ImageOffKey = "行削除.png"
        Me.btn_DeleteRow.ImageOnKey = "行削除ON.png"
        Me.btn_DeleteRow.IsKey = False
        Me.btn_DeleteRow.IsKeyEnabled = False
        Me.btn_DeleteRow.Location = New System.Drawing.Point(802, 209)
        Me.btn_DeleteRow.Name = "btn_DeleteRow"
        Me.btn_DeleteRow.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        Me.btn_DeleteRow.Size = New System.Drawing.Size(88, 90)
        Me.btn_DeleteRow.TabIndex = 3
        Me.btn_DeleteRow.TabStop = False
        Me.btn_DeleteRow.Text = "行削除(&D)"
        Me.btn_DeleteRow.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_DeleteRow.UseVisualStyleBackColor = True
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, "
        Me.spdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spdList.AutoColor = True
        Me.spdList.DefaultColor = System.Drawing.Color.Empty
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.FocusColor = System.Drawing.Color.Empty
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spdList.IsKey = False
        Me.spdList.IsKeyEnabled = True
        Me.spdList.Location = New System.Drawing.Point(158, 108)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(637, 561)
        Me.spdList.TabIndex = 0
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSheet.ColumnCount = 7
        Me.spdSheet.RowCount = 1
        Me.spdSheet.AllowNoteEdit = True
        Me.spdSheet.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Text_Cell4.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.AllIME
        Me.spdSheet.Cells.Get(0, 1).CellType = Text_Cell4
        Me.spdSheet.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.Cells.Get(0, 4).Value = False
        Me.spdSheet.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.Cells.Get(0, 5).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.Cells.Get(0, 6).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "区分ID"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "区分ID名称"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "ｺｰﾄﾞ桁"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "名称桁"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Value = "ユーザ編集許可"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).Value = "更新端末"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).Value = "更新日時"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Num_Cell4.DecimalPlaces = 0
        Num_Cell4.FixedPoint = False
        Num_Cell4.MaximumValue = 999.0R
        Num_Cell4.MinimumValue = 0.0R
        Me.spdSheet.Columns.Get(0).CellType = Num_Cell4
        Me.spdSheet.Columns.Get(0).Label = "区分ID"
        Me.spdSheet.Columns.Get(0).Tag = "1"
        Me.spdSheet.Columns.Get(0).Width = 78.0!
        Text_Cell2.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.Kana
        Text_Cell2.MaxLength = 40
        Me.spdSheet.Columns.Get(1).CellType = Text_Cell2
        Me.spdSheet.Columns.Get(1).Label = "区分ID名称"
        Me.spdSheet.Columns.Get(1).Tag = "2"
        Me.spdSheet.Columns.Get(1).Width = 234.0!
        Num_Cell2.DecimalPlaces = 0
        Num_Cell2.FixedPoint = False
        Num_Cell2.MaximumValue = 5.0R
        Num_Cell2.MinimumValue = 0.0R
        Me.spdSheet.Columns.Get(2).CellType = Num_Cell2
        Me.spdSheet.Columns.Get(2).Label = "ｺｰﾄﾞ桁"
        Me.spdSheet.Columns.Get(2).Tag = "1"
        Me.spdSheet.Columns.Get(2).Width = 78.0!
        Num_Cell1.DecimalPlaces = 0
        Num_Cell1.FixedPoint = False
        Num_Cell1.MaximumValue = 40.0R
        Num_Cell1.MinimumValue = 0.0R
        Me.spdSheet.Columns.Get(3).CellType = Num_Cell1
        Me.spdSheet.Columns.Get(3).Label = "名称桁"
        Me.spdSheet.Columns.Get(3).Tag = "1"
        Me.spdSheet.Columns.Get(3).Width = 78.0!
        CheckBox_Cell1.TextTrue = "許可する"
        Me.spdSheet.Columns.Get(4).CellType = CheckBox_Cell1
        Me.spdSheet.Columns.Get(4).Label = "ユーザ編集許可"
        Me.spdSheet.Columns.Get(4).Tag = "1"
        Me.spdSheet.Columns.Get(4).Width = 148.0!
        Me.spdSheet.Columns.Get(5).CellType = Text_Cell1
        Me.spdSheet.Columns.Get(5).Label = "更新端末"
        Me.spdSheet.Columns.Get(5).Tag = "1"
        Me.spdSheet.Columns.Get(5).Width = 93.0!
        Me.spdSheet.Columns.Get(6).CellType = Text_Cell3
        Me.spdSheet.Columns.Get(6).Label = "更新日時"
        Me.spdSheet.Columns.Get(6).Tag = "1"
        Me.spdSheet.Columns.Get(6).Width = 93.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = False
        Me.spdSheet.RowHeader.Visible = False
        Me.spdSheet.Rows.Get(0).TabStop = True
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ExCustomButton1
        '
        Me.ExCustomButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExCustomButton1.AutoColor = True
        Me.ExCustomButton1.BackColor = System.Drawing.Color.Transparent
        Me.ExCustomButton1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExCustomButton1.DefaultColor = System.Drawing.Color.Empty
        Me.ExCustomButton1.FlatAppearance.BorderSize = 0
        Me.ExCustomButton1.FlatAppearanceBorderColor = System.Drawing.SystemColors.Control
        Me.ExCustomButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExCustomButton1.FocusColor = System.Drawing.Color.Empty
        Me.ExCustomButton1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.ExCustomButton1.ForeColor = System.Drawing.Color.White
        Me.ExCustomButton1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ExCustomButton1.ImageKey = "行挿入.png"
        Me.ExCustomButton1.ImageList = Me.btnImgList
        Me.ExCustomButton1.ImageOffKey = "行挿入.png"
        Me.ExCustomButton1.ImageOnKey = "行挿入ON.png"
        Me.ExCustomButton1.IsKey = False
        Me.ExCustomButton1.IsKeyEnabled = False
        Me.ExCustomButton1.Location = New System.Drawing.Point(802, 292)
        Me.ExCustomButton1.Name = "ExCustomButton1"
        Me.ExCustomButton1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 11)
        Me.ExCustomButton1.Size = New System.Drawing.Size(88, 89)
        Me.ExCustomButton1.TabIndex = 625
        Me.ExCustomButton1.TabStop = False
        Me.ExCustomButton1.Text = "行追加(&A)"
        Me.ExCustomButton1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ExCustomButton1.UseVisualStyleBackColor = False
        '
        'MMX991
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1016, 697)
        Me.Controls.Add(Me.ExCustomButton1)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.btn_DeleteRow)
        Me.Controls.Add(Me.btn_AddRow)
        Me.Name = "MMX991"
        Me.Text = "名称設定マスタ"
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.btn_AddRow, 0)
        Me.Controls.SetChildIndex(Me.btn_DeleteRow, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        Me.Controls.SetChildIndex(Me.ExCustomButton1, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_AddRow As CommonControl.ExCustomButton
    Friend WithEvents btn_DeleteRow As CommonControl.ExCustomButton
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents ExCustomButton1 As CommonControl.ExCustomButton
End Class
