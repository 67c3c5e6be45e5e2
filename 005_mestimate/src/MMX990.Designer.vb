<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX990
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX990))
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ButtonCellType1 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType
        Me.spdList = New CommonControl.ExSpread
        Me.spdSheet = New FarPoint.Win.Spread.SheetView
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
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
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(71, 29)
        Me.lblMenuBarTitle1.Text = "帳票"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(152, 29)
        Me.lblMenuBarTitle2.Text = "プリンタ設定"
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, "
        Me.spdList.AllowDragDrop = True
        Me.spdList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.spdList.AutoColor = True
        Me.spdList.DefaultColor = System.Drawing.Color.Empty
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.FocusColor = System.Drawing.Color.Empty
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spdList.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.spdList.IsKey = False
        Me.spdList.IsKeyEnabled = False
        Me.spdList.Location = New System.Drawing.Point(95, 118)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(826, 548)
        Me.spdList.TabIndex = 1
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSheet.ColumnCount = 5
        Me.spdSheet.RowCount = 1
        Me.spdSheet.AllowNoteEdit = True
        Me.spdSheet.Cells.Get(0, 0).Value = "10"
        Me.spdSheet.Cells.Get(0, 1).Value = "あいうえおかきくけこ"
        Me.spdSheet.Cells.Get(0, 2).Value = "A4"
        Me.spdSheet.Cells.Get(0, 3).Value = "あいうえおかきくけこ"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "No."
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "帳票名"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "デザイン用紙"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "プリンタ"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Value = "編集"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Rows.Get(0).Height = 22.0!
        TextCellType6.Static = True
        Me.spdSheet.Columns.Get(0).CellType = TextCellType6
        Me.spdSheet.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(0).Label = "No."
        Me.spdSheet.Columns.Get(0).Locked = False
        Me.spdSheet.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(0).Width = 47.0!
        TextCellType7.Static = True
        Me.spdSheet.Columns.Get(1).CellType = TextCellType7
        Me.spdSheet.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(1).Label = "帳票名"
        Me.spdSheet.Columns.Get(1).Locked = False
        Me.spdSheet.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(1).Width = 236.0!
        TextCellType8.Static = True
        Me.spdSheet.Columns.Get(2).CellType = TextCellType8
        Me.spdSheet.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(2).Label = "デザイン用紙"
        Me.spdSheet.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(2).Width = 144.0!
        TextCellType9.Static = True
        Me.spdSheet.Columns.Get(3).CellType = TextCellType9
        Me.spdSheet.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(3).Label = "プリンタ"
        Me.spdSheet.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(3).Width = 308.0!
        ButtonCellType1.ButtonColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        ButtonCellType1.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType1.Picture = CType(resources.GetObject("ButtonCellType1.Picture"), System.Drawing.Image)
        ButtonCellType1.PictureDown = CType(resources.GetObject("ButtonCellType1.PictureDown"), System.Drawing.Image)
        Me.spdSheet.Columns.Get(4).CellType = ButtonCellType1
        Me.spdSheet.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(4).Label = "編集"
        Me.spdSheet.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(4).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.Columns.Get(4).Width = 69.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = True
        Me.spdSheet.RowHeader.Visible = False
        Me.spdSheet.Rows.Get(0).Height = 25.0!
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "汎用ボタン.png")
        Me.ImageList2.Images.SetKeyName(1, "汎用ボタンON.png")
        '
        'MMX990
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1016, 706)
        Me.Controls.Add(Me.spdList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MMX990"
        Me.Text = "帳票プリンタ設定"
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
End Class
