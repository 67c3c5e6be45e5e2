<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSearchMitsumoriKanriNo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSearchMitsumoriKanriNo))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1001 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1003 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1005 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1007 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1009 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1011 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1013 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim TextCellType1015 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Me.spdList = New CommonControl.ExSpread
        Me.spdSheet = New FarPoint.Win.Spread.SheetView
        Me.ExLabel1 = New CommonControl.ExLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.dte_FromYmd = New CommonControl.ExDate(Me.components)
        Me.dte_ToYmd = New CommonControl.ExDate(Me.components)
        Me.ImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ExLabel4 = New CommonControl.ExLabel
        Me.txt_Value = New CommonControl.ExText
        Me.Label1 = New System.Windows.Forms.Label
        Me.ExLabel2 = New CommonControl.ExLabel
        Me.txt_TkName = New CommonControl.ExText
        Me.ExLabel3 = New CommonControl.ExLabel
        Me.txt_ShName = New CommonControl.ExText
        Me.btnImgListSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSearch_Tokuisaki = New CommonControl.ExSearchButton
        Me.gbx_PgsBar.SuspendLayout()
        DirectCast(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        DirectCast(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.dte_FromYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.dte_ToYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txt_Value, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txt_TkName, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txt_ShName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FuncClose
        '
        Me.FuncClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FuncClose.FlatAppearance.BorderSize = 0
        Me.FuncClose.Location = New System.Drawing.Point(810, 539)
        Me.FuncClose.TabIndex = 7
        '
        'FuncFind
        '
        Me.FuncFind.FlatAppearance.BorderSize = 0
        Me.FuncFind.Location = New System.Drawing.Point(810, 6)
        Me.FuncFind.TabIndex = 5
        '
        'FuncSelect
        '
        Me.FuncSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FuncSelect.FlatAppearance.BorderSize = 0
        Me.FuncSelect.Location = New System.Drawing.Point(718, 539)
        Me.FuncSelect.TabIndex = 6
        '
        'prb_PgsBar
        '
        Me.prb_PgsBar.Size = New System.Drawing.Size(672, 23)
        '
        'lbl_SearchMsg
        '
        Me.lbl_SearchMsg.Size = New System.Drawing.Size(185, 23)
        '
        'gbx_PgsBar
        '
        Me.gbx_PgsBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbx_PgsBar.Location = New System.Drawing.Point(12, 539)
        Me.gbx_PgsBar.Size = New System.Drawing.Size(700, 76)
        '
        'btn_Cansel
        '
        Me.btn_Cansel.Location = New System.Drawing.Point(628, 13)
        '
        'Panel2
        '
        Me.Panel2.Size = New System.Drawing.Size(914, 0)
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, 9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        Me.spdList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.spdList.AutoColor = True
        Me.spdList.DefaultColor = System.Drawing.Color.Empty
        Me.spdList.EditModePermanent = True
        Me.spdList.EditModeReplace = True
        Me.spdList.FocusColor = System.Drawing.Color.Empty
        Me.spdList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spdList.IsKey = False
        Me.spdList.IsKeyEnabled = False
        Me.spdList.Location = New System.Drawing.Point(12, 138)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(886, 385)
        Me.spdList.TabIndex = 5
        Me.spdList.TabStop = False
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSheet.ColumnCount = 8
        Me.spdSheet.RowCount = 10
        Me.spdSheet.AllowNoteEdit = True
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.spdSheet.Cells.Get(0, 0).CellType = TextCellType1
        Me.spdSheet.Cells.Get(0, 0).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        TextCellType3.Multiline = True
        TextCellType3.WordWrap = True
        Me.spdSheet.Cells.Get(0, 1).CellType = TextCellType3
        Me.spdSheet.Cells.Get(0, 1).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        TextCellType5.Multiline = True
        TextCellType5.WordWrap = True
        Me.spdSheet.Cells.Get(0, 2).CellType = TextCellType5
        Me.spdSheet.Cells.Get(0, 2).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        TextCellType7.Multiline = True
        TextCellType7.WordWrap = True
        Me.spdSheet.Cells.Get(0, 3).CellType = TextCellType7
        Me.spdSheet.Cells.Get(0, 3).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        TextCellType9.Multiline = True
        TextCellType9.WordWrap = True
        Me.spdSheet.Cells.Get(0, 4).CellType = TextCellType9
        Me.spdSheet.Cells.Get(0, 4).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        TextCellType11.Multiline = True
        TextCellType11.WordWrap = True
        Me.spdSheet.Cells.Get(0, 5).CellType = TextCellType11
        Me.spdSheet.Cells.Get(0, 5).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        TextCellType13.Multiline = True
        TextCellType13.WordWrap = True
        Me.spdSheet.Cells.Get(0, 6).CellType = TextCellType13
        Me.spdSheet.Cells.Get(0, 6).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        TextCellType15.Multiline = True
        TextCellType15.WordWrap = True
        Me.spdSheet.Cells.Get(0, 7).CellType = TextCellType15
        Me.spdSheet.Cells.Get(0, 7).Value = "9999/99/99" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9999/99/99"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "見積日/計算日"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "見積ID"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "得意先"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "１行目金額"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Value = "非表示管理番号"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).Value = "非表示入力者"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).Value = "非表示計算日"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).Value = "非表示見積ＩＤ"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).VisualStyles = FarPoint.Win.VisualStyles.On
        Me.spdSheet.ColumnHeader.Rows.Get(0).Height = 46.0!
        TextCellType1001.Multiline = True
        TextCellType1001.Static = True
        TextCellType1001.WordWrap = True
        Me.spdSheet.Columns.Get(0).CellType = TextCellType1001
        Me.spdSheet.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(0).Label = "見積日/計算日"
        Me.spdSheet.Columns.Get(0).Locked = False
        Me.spdSheet.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(0).Width = 120.0!
        TextCellType1003.Multiline = True
        TextCellType1003.Static = True
        TextCellType1003.WordWrap = True
        Me.spdSheet.Columns.Get(1).CellType = TextCellType1003
        Me.spdSheet.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(1).Label = "見積ID"
        Me.spdSheet.Columns.Get(1).Locked = False
        Me.spdSheet.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(1).Width = 250.0!
        TextCellType1005.Multiline = True
        TextCellType1005.Static = True
        TextCellType1005.WordWrap = True
        Me.spdSheet.Columns.Get(2).CellType = TextCellType1005
        Me.spdSheet.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(2).Label = "得意先"
        Me.spdSheet.Columns.Get(2).Locked = False
        Me.spdSheet.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(2).Width = 400.0!
        TextCellType1007.Multiline = True
        TextCellType1007.Static = True
        TextCellType1007.WordWrap = True
        Me.spdSheet.Columns.Get(3).CellType = TextCellType1007
        Me.spdSheet.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Columns.Get(3).Label = "１行目金額"
        Me.spdSheet.Columns.Get(3).Locked = False
        Me.spdSheet.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(3).Width = 93.0!
        TextCellType1009.Multiline = True
        TextCellType1009.Static = True
        TextCellType1009.WordWrap = True
        Me.spdSheet.Columns.Get(4).CellType = TextCellType1009
        Me.spdSheet.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(4).Label = "非表示管理番号"
        Me.spdSheet.Columns.Get(4).Locked = False
        Me.spdSheet.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(4).Width = 110.0!
        TextCellType1011.Multiline = True
        TextCellType1011.Static = True
        TextCellType1011.WordWrap = True
        Me.spdSheet.Columns.Get(5).CellType = TextCellType1011
        Me.spdSheet.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(5).Label = "非表示入力者"
        Me.spdSheet.Columns.Get(5).Locked = False
        Me.spdSheet.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(5).Width = 110.0!
        TextCellType1013.Multiline = True
        TextCellType1013.Static = True
        TextCellType1013.WordWrap = True
        Me.spdSheet.Columns.Get(6).CellType = TextCellType1013
        Me.spdSheet.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(6).Label = "非表示計算日"
        Me.spdSheet.Columns.Get(6).Locked = False
        Me.spdSheet.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(6).Width = 110.0!
        TextCellType1015.Multiline = True
        TextCellType1015.Static = True
        TextCellType1015.WordWrap = True
        Me.spdSheet.Columns.Get(7).CellType = TextCellType1015
        Me.spdSheet.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(7).Label = "非表示見積ＩＤ"
        Me.spdSheet.Columns.Get(7).Locked = False
        Me.spdSheet.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(7).Width = 110.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = False
        Me.spdSheet.RowHeader.Visible = False
        Me.spdSheet.Rows.Get(0).Height = 45.0!
        Me.spdSheet.Rows.Get(1).Height = 45.0!
        Me.spdSheet.Rows.Get(2).Height = 45.0!
        Me.spdSheet.Rows.Get(3).Height = 45.0!
        Me.spdSheet.Rows.Get(4).Height = 45.0!
        Me.spdSheet.Rows.Get(5).Height = 45.0!
        Me.spdSheet.Rows.Get(6).Height = 45.0!
        Me.spdSheet.Rows.Get(7).Height = 45.0!
        Me.spdSheet.Rows.Get(8).Height = 45.0!
        Me.spdSheet.Rows.Get(9).Height = 45.0!
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ExLabel1
        '
        Me.ExLabel1.AutoColor = True
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel1.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel1.ForeColor = System.Drawing.Color.Black
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(18, 11)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel1.TabIndex = 150
        Me.ExLabel1.Text = "見積日範囲"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Label2.Location = New System.Drawing.Point(326, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 22)
        Me.Label2.TabIndex = 375
        Me.Label2.Text = "～"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dte_FromYmd
        '
        Me.dte_FromYmd.AutoColor = True
        Me.dte_FromYmd.DefaultColor = System.Drawing.Color.Empty
        Me.dte_FromYmd.FocusColor = System.Drawing.Color.Empty
        Me.dte_FromYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_FromYmd.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_FromYmd.IsKey = False
        Me.dte_FromYmd.IsKeyEnabled = False
        Me.dte_FromYmd.Location = New System.Drawing.Point(159, 10)
        Me.dte_FromYmd.Name = "dte_FromYmd"
        Me.dte_FromYmd.Size = New System.Drawing.Size(161, 23)
        Me.dte_FromYmd.Spin.AllowSpin = False
        Me.dte_FromYmd.TabIndex = 0
        Me.dte_FromYmd.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_ToYmd
        '
        Me.dte_ToYmd.AutoColor = True
        Me.dte_ToYmd.DefaultColor = System.Drawing.Color.Empty
        Me.dte_ToYmd.FocusColor = System.Drawing.Color.Empty
        Me.dte_ToYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_ToYmd.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_ToYmd.IsKey = False
        Me.dte_ToYmd.IsKeyEnabled = False
        Me.dte_ToYmd.Location = New System.Drawing.Point(356, 9)
        Me.dte_ToYmd.Name = "dte_ToYmd"
        Me.dte_ToYmd.Size = New System.Drawing.Size(161, 23)
        Me.dte_ToYmd.Spin.AllowSpin = False
        Me.dte_ToYmd.TabIndex = 1
        Me.dte_ToYmd.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "さがすON.png")
        Me.ImageList.Images.SetKeyName(1, "さがす.png")
        '
        'ExLabel4
        '
        Me.ExLabel4.AutoColor = True
        Me.ExLabel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel4.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel4.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel4.IsKey = False
        Me.ExLabel4.IsKeyEnabled = False
        Me.ExLabel4.Location = New System.Drawing.Point(18, 41)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel4.TabIndex = 755
        Me.ExLabel4.Text = "見積ID"
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Value
        '
        Me.txt_Value.AutoColor = True
        Me.txt_Value.DefaultColor = System.Drawing.Color.Empty
        Me.txt_Value.DropDown.AllowDrop = False
        Me.txt_Value.FocusColor = System.Drawing.Color.Empty
        Me.txt_Value.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Value.HighlightText = True
        Me.txt_Value.IsKey = False
        Me.txt_Value.IsKeyEnabled = False
        Me.txt_Value.IsZeroSupplement = False
        Me.txt_Value.Location = New System.Drawing.Point(159, 41)
        Me.txt_Value.Name = "txt_Value"
        Me.txt_Value.Size = New System.Drawing.Size(358, 23)
        Me.txt_Value.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.Label1.Location = New System.Drawing.Point(551, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 22)
        Me.Label1.TabIndex = 758
        Me.Label1.Text = "左記文字が含まれるデータ"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(19, 70)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel2.TabIndex = 759
        Me.ExLabel2.Text = "得意先名"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_TkName
        '
        Me.txt_TkName.AutoColor = True
        Me.txt_TkName.DefaultColor = System.Drawing.Color.Empty
        Me.txt_TkName.DropDown.AllowDrop = False
        Me.txt_TkName.FocusColor = System.Drawing.Color.Empty
        Me.txt_TkName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_TkName.HighlightText = True
        Me.txt_TkName.IsKey = False
        Me.txt_TkName.IsKeyEnabled = False
        Me.txt_TkName.IsZeroSupplement = False
        Me.txt_TkName.Location = New System.Drawing.Point(160, 71)
        Me.txt_TkName.Name = "txt_TkName"
        Me.txt_TkName.Size = New System.Drawing.Size(358, 23)
        Me.txt_TkName.TabIndex = 3
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(18, 101)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(140, 23)
        Me.ExLabel3.TabIndex = 761
        Me.ExLabel3.Text = "受注名称"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_ShName
        '
        Me.txt_ShName.AutoColor = True
        Me.txt_ShName.DefaultColor = System.Drawing.Color.Empty
        Me.txt_ShName.DropDown.AllowDrop = False
        Me.txt_ShName.FocusColor = System.Drawing.Color.Empty
        Me.txt_ShName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_ShName.HighlightText = True
        Me.txt_ShName.IsKey = False
        Me.txt_ShName.IsKeyEnabled = False
        Me.txt_ShName.IsZeroSupplement = False
        Me.txt_ShName.Location = New System.Drawing.Point(159, 100)
        Me.txt_ShName.Name = "txt_ShName"
        Me.txt_ShName.Size = New System.Drawing.Size(358, 23)
        Me.txt_ShName.TabIndex = 4
        '
        'btnImgListSearch
        '
        Me.btnImgListSearch.ImageStream = CType(resources.GetObject("btnImgListSearch.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgListSearch.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgListSearch.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgListSearch.Images.SetKeyName(1, "さがす.png")
        '
        'btnSearch_Tokuisaki
        '
        Me.btnSearch_Tokuisaki.AutoColor = True
        Me.btnSearch_Tokuisaki.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Tokuisaki.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Tokuisaki.FlatAppearance.BorderSize = 0
        Me.btnSearch_Tokuisaki.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Tokuisaki.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Tokuisaki.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Tokuisaki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Tokuisaki.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Tokuisaki.ImageKey = "さがす.png"
        Me.btnSearch_Tokuisaki.ImageList = Me.btnImgListSearch
        Me.btnSearch_Tokuisaki.ImageOffKey = "さがす.png"
        Me.btnSearch_Tokuisaki.ImageOnKey = "さがすON.png"
        Me.btnSearch_Tokuisaki.IsKey = False
        Me.btnSearch_Tokuisaki.IsKeyEnabled = False
        Me.btnSearch_Tokuisaki.Location = New System.Drawing.Point(514, 68)
        Me.btnSearch_Tokuisaki.Name = "btnSearch_Tokuisaki"
        Me.btnSearch_Tokuisaki.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Tokuisaki.TabIndex = 762
        Me.btnSearch_Tokuisaki.TabStop = False
        Me.btnSearch_Tokuisaki.UseVisualStyleBackColor = False
        '
        'frmSearchMitsumoriKanriNo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(914, 631)
        Me.Controls.Add(Me.txt_ShName)
        Me.Controls.Add(Me.ExLabel3)
        Me.Controls.Add(Me.txt_TkName)
        Me.Controls.Add(Me.ExLabel2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dte_ToYmd)
        Me.Controls.Add(Me.dte_FromYmd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.txt_Value)
        Me.Controls.Add(Me.ExLabel4)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.btnSearch_Tokuisaki)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSearchMitsumoriKanriNo"
        Me.ShowSplash = False
        Me.Text = "見積管理番号検索"
        Me.Controls.SetChildIndex(Me.btnSearch_Tokuisaki, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        Me.Controls.SetChildIndex(Me.ExLabel4, 0)
        Me.Controls.SetChildIndex(Me.txt_Value, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.dte_FromYmd, 0)
        Me.Controls.SetChildIndex(Me.dte_ToYmd, 0)
        Me.Controls.SetChildIndex(Me.gbx_PgsBar, 0)
        Me.Controls.SetChildIndex(Me.FuncSelect, 0)
        Me.Controls.SetChildIndex(Me.FuncFind, 0)
        Me.Controls.SetChildIndex(Me.FuncClose, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.ExLabel2, 0)
        Me.Controls.SetChildIndex(Me.txt_TkName, 0)
        Me.Controls.SetChildIndex(Me.ExLabel3, 0)
        Me.Controls.SetChildIndex(Me.txt_ShName, 0)
        Me.gbx_PgsBar.ResumeLayout(False)
        DirectCast(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        DirectCast(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.dte_FromYmd, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.dte_ToYmd, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.txt_Value, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.txt_TkName, System.ComponentModel.ISupportInitialize).EndInit()
        DirectCast(Me.txt_ShName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dte_FromYmd As CommonControl.ExDate
    Friend WithEvents dte_ToYmd As CommonControl.ExDate
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents ExLabel4 As CommonControl.ExLabel
    Friend WithEvents txt_Value As CommonControl.ExText
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents txt_TkName As CommonControl.ExText
    Friend WithEvents ExLabel3 As CommonControl.ExLabel
    Friend WithEvents txt_ShName As CommonControl.ExText
    Friend WithEvents btnImgListSearch As System.Windows.Forms.ImageList
    Friend WithEvents btnSearch_Tokuisaki As CommonControl.ExSearchButton
End Class
