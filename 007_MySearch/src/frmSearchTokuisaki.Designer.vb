<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchTokuisaki
  Inherits CommonForm.SearchForm

  'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Windows フォーム デザイナで必要です。
  Private components As System.ComponentModel.IContainer

  'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
  'Windows フォーム デザイナを使用して変更できます。  
  'コード エディタを使って変更しないでください。
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchTokuisaki))
    Dim CellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
    Dim CellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
    Dim CellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
    Me.spdList = New CommonControl.ExSpread
    Me.spdSheet = New FarPoint.Win.Spread.SheetView
    Me.gbx_PgsBar.SuspendLayout()
    CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel2.SuspendLayout()
    CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'FuncClose
    '
    Me.FuncClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.FuncClose.FlatAppearance.BorderSize = 0
    Me.FuncClose.Location = New System.Drawing.Point(746, 508)
    '
    'FuncFind
    '
    Me.FuncFind.FlatAppearance.BorderSize = 0
    Me.FuncFind.Location = New System.Drawing.Point(747, 6)
    '
    'FuncSelect
    '
    Me.FuncSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.FuncSelect.FlatAppearance.BorderSize = 0
    Me.FuncSelect.Location = New System.Drawing.Point(649, 508)
    '
    'prb_PgsBar
    '
    Me.prb_PgsBar.Size = New System.Drawing.Size(588, 23)
    '
    'lbl_SearchMsg
    '
    Me.lbl_SearchMsg.Size = New System.Drawing.Size(248, 23)
    '
    'gbx_PgsBar
    '
    Me.gbx_PgsBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.gbx_PgsBar.Location = New System.Drawing.Point(12, 509)
    Me.gbx_PgsBar.Size = New System.Drawing.Size(616, 76)
    '
    'btn_Cansel
    '
    Me.btn_Cansel.Location = New System.Drawing.Point(544, 15)
    '
    'Panel2
    '
    Me.Panel2.Size = New System.Drawing.Size(856, 0)
    '
    'spdList
    '
    Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, 1234567890123456789012345678901234567890"
    Me.spdList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.spdList.AutoColor = True
    Me.spdList.BackColor = System.Drawing.SystemColors.Control
    Me.spdList.DefaultColor = System.Drawing.Color.Empty
    Me.spdList.EditModePermanent = True
    Me.spdList.EditModeReplace = True
    Me.spdList.FocusColor = System.Drawing.Color.Empty
    Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
    Me.spdList.IsKey = False
    Me.spdList.IsKeyEnabled = False
    Me.spdList.Location = New System.Drawing.Point(12, 100)
    Me.spdList.Name = "spdList"
    Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
    Me.spdList.Size = New System.Drawing.Size(823, 398)
    Me.spdList.TabIndex = 374
    '
    'spdSheet
    '
    Me.spdSheet.Reset()
    Me.spdSheet.SheetName = "Sheet1"
    '  Formulas and custom names must be loaded with R1C1 reference style
    Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
    Me.spdSheet.ColumnCount = 3
    Me.spdSheet.RowCount = 1
    Me.spdSheet.AllowNoteEdit = True
    Me.spdSheet.Cells.Get(0, 0).Value = "1234567890123456789012345678901234567890"
    Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
    Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "名称"
    Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
    Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
    Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "件数"
    Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
    Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
    Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "最終日"
    Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
    CellType5.Multiline = True
    CellType5.Static = True
    Me.spdSheet.Columns.Get(0).CellType = CellType5
    Me.spdSheet.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
    Me.spdSheet.Columns.Get(0).Label = "名称"
    Me.spdSheet.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.spdSheet.Columns.Get(0).Width = 600.0!
    CellType6.Static = True
    Me.spdSheet.Columns.Get(1).CellType = CellType6
    Me.spdSheet.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
    Me.spdSheet.Columns.Get(1).Label = "件数"
    Me.spdSheet.Columns.Get(1).Locked = False
    Me.spdSheet.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.spdSheet.Columns.Get(1).Width = 100.0!
    CellType7.Static = True
    Me.spdSheet.Columns.Get(2).CellType = CellType7
    Me.spdSheet.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
    Me.spdSheet.Columns.Get(2).Label = "最終日"
    Me.spdSheet.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
    Me.spdSheet.Columns.Get(2).Width = 100.0!
    Me.spdSheet.RowHeader.Columns.Default.Resizable = False
    Me.spdSheet.RowHeader.Visible = False
    Me.spdSheet.Rows.Get(0).Height = 25.0!
    Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
    '
    'frmSearchTokuisaki
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.ClientSize = New System.Drawing.Size(856, 606)
    Me.Controls.Add(Me.spdList)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmSearchTokuisaki"
    Me.ShowSplash = False
    Me.Text = "得意先情報検索"
    Me.Controls.SetChildIndex(Me.gbx_PgsBar, 0)
    Me.Controls.SetChildIndex(Me.FuncSelect, 0)
    Me.Controls.SetChildIndex(Me.FuncFind, 0)
    Me.Controls.SetChildIndex(Me.FuncClose, 0)
    Me.Controls.SetChildIndex(Me.Panel2, 0)
    Me.Controls.SetChildIndex(Me.spdList, 0)
    Me.gbx_PgsBar.ResumeLayout(False)
    CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents spdList As CommonControl.ExSpread
  Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView

End Class
