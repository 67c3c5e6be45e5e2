<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchKakoInsatsu
    Inherits CommonForm.SearchForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchKakoInsatsu))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.spdList = New CommonControl.ExSpread
        Me.spdSheet = New FarPoint.Win.Spread.SheetView
        Me.lblTitle = New CommonControl.ExLabel
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.dsp_KakoKbn = New CommonControl.ExLabel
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
        Me.FuncClose.Location = New System.Drawing.Point(616, 482)
        Me.FuncClose.TabIndex = 7
        '
        'FuncFind
        '
        Me.FuncFind.FlatAppearance.BorderSize = 0
        Me.FuncFind.Location = New System.Drawing.Point(626, -4)
        Me.FuncFind.TabIndex = 4
        '
        'FuncSelect
        '
        Me.FuncSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FuncSelect.FlatAppearance.BorderSize = 0
        Me.FuncSelect.Location = New System.Drawing.Point(519, 482)
        Me.FuncSelect.TabIndex = 6
        '
        'prb_PgsBar
        '
        Me.prb_PgsBar.Size = New System.Drawing.Size(473, 23)
        '
        'lbl_SearchMsg
        '
        Me.lbl_SearchMsg.Size = New System.Drawing.Size(185, 23)
        '
        'gbx_PgsBar
        '
        Me.gbx_PgsBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbx_PgsBar.Location = New System.Drawing.Point(12, 482)
        Me.gbx_PgsBar.Size = New System.Drawing.Size(501, 76)
        '
        'btn_Cansel
        '
        Me.btn_Cansel.Location = New System.Drawing.Point(429, 13)
        '
        'Panel2
        '
        Me.Panel2.Size = New System.Drawing.Size(782, 0)
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, "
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
        Me.spdList.Location = New System.Drawing.Point(12, 78)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(755, 398)
        Me.spdList.TabIndex = 5
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSheet.ColumnCount = 4
        Me.spdSheet.RowCount = 1
        Me.spdSheet.AllowNoteEdit = True
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "コード"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "名称"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "作業区分"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "加工・印刷"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.Off
        TextCellType1.Static = True
        Me.spdSheet.Columns.Get(0).CellType = TextCellType1
        Me.spdSheet.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(0).Label = "コード"
        Me.spdSheet.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(0).Width = 70.0!
        TextCellType2.Multiline = True
        TextCellType2.Static = True
        Me.spdSheet.Columns.Get(1).CellType = TextCellType2
        Me.spdSheet.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(1).Label = "名称"
        Me.spdSheet.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(1).Width = 310.0!
        TextCellType3.Multiline = True
        TextCellType3.Static = True
        Me.spdSheet.Columns.Get(2).CellType = TextCellType3
        Me.spdSheet.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(2).Label = "作業区分"
        Me.spdSheet.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(2).Width = 253.0!
        TextCellType4.Multiline = True
        TextCellType4.Static = True
        Me.spdSheet.Columns.Get(3).CellType = TextCellType4
        Me.spdSheet.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(3).Label = "加工・印刷"
        Me.spdSheet.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(3).Width = 100.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = False
        Me.spdSheet.RowHeader.Visible = False
        Me.spdSheet.Rows.Get(0).Height = 25.0!
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'lblTitle
        '
        Me.lblTitle.AutoColor = True
        Me.lblTitle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTitle.DefaultColor = System.Drawing.Color.Empty
        Me.lblTitle.FocusColor = System.Drawing.Color.Empty
        Me.lblTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.IsKey = False
        Me.lblTitle.IsKeyEnabled = False
        Me.lblTitle.Location = New System.Drawing.Point(50, 27)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(113, 23)
        Me.lblTitle.TabIndex = 367
        Me.lblTitle.Text = "加工印刷区分"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnImgList
        '
        Me.btnImgList.ImageStream = CType(resources.GetObject("btnImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgList.Images.SetKeyName(0, "保存ON.png")
        Me.btnImgList.Images.SetKeyName(1, "印刷.png")
        Me.btnImgList.Images.SetKeyName(2, "印刷ON.png")
        Me.btnImgList.Images.SetKeyName(3, "削除.png")
        Me.btnImgList.Images.SetKeyName(4, "削除ON.png")
        Me.btnImgList.Images.SetKeyName(5, "次頁.png")
        Me.btnImgList.Images.SetKeyName(6, "次頁ON.png")
        Me.btnImgList.Images.SetKeyName(7, "取消.png")
        Me.btnImgList.Images.SetKeyName(8, "取消ON.png")
        Me.btnImgList.Images.SetKeyName(9, "終了.png")
        Me.btnImgList.Images.SetKeyName(10, "終了ON.png")
        Me.btnImgList.Images.SetKeyName(11, "前頁.png")
        Me.btnImgList.Images.SetKeyName(12, "前頁ON.png")
        Me.btnImgList.Images.SetKeyName(13, "表示.png")
        Me.btnImgList.Images.SetKeyName(14, "表示ON.png")
        Me.btnImgList.Images.SetKeyName(15, "保存.png")
        '
        'dsp_KakoKbn
        '
        Me.dsp_KakoKbn.AutoColor = False
        Me.dsp_KakoKbn.BackColor = System.Drawing.Color.Gray
        Me.dsp_KakoKbn.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_KakoKbn.FocusColor = System.Drawing.Color.Empty
        Me.dsp_KakoKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_KakoKbn.ForeColor = System.Drawing.Color.White
        Me.dsp_KakoKbn.IsKey = True
        Me.dsp_KakoKbn.IsKeyEnabled = False
        Me.dsp_KakoKbn.Location = New System.Drawing.Point(166, 27)
        Me.dsp_KakoKbn.Name = "dsp_KakoKbn"
        Me.dsp_KakoKbn.Size = New System.Drawing.Size(346, 23)
        Me.dsp_KakoKbn.TabIndex = 643
        Me.dsp_KakoKbn.Text = "加工印刷区分"
        Me.dsp_KakoKbn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSearchKakoInsatsu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(782, 567)
        Me.Controls.Add(Me.dsp_KakoKbn)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.spdList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSearchKakoInsatsu"
        Me.ShowSplash = False
        Me.Text = "加工印刷情報検索"
        Me.Controls.SetChildIndex(Me.gbx_PgsBar, 0)
        Me.Controls.SetChildIndex(Me.FuncSelect, 0)
        Me.Controls.SetChildIndex(Me.FuncFind, 0)
        Me.Controls.SetChildIndex(Me.FuncClose, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.dsp_KakoKbn, 0)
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
    Friend WithEvents lblTitle As CommonControl.ExLabel
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents dsp_KakoKbn As CommonControl.ExLabel
End Class
