<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MMX201
    Inherits CommonForm.MasterForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim Picture1 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture6 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture7 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture2 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture3 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture4 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture5 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture11 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture10 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture8 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture9 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture12 As FarPoint.Win.Picture = New FarPoint.Win.Picture((CType(Nothing, System.Drawing.Image)), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Near, FarPoint.Win.VerticalAlignment.Center)
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX201))
        Me.ExLabel1 = New CommonControl.ExLabel()
        Me.spdList = New CommonControl.ExSpread()
        Me.spdSheet = New FarPoint.Win.Spread.SheetView()
        Me.btnImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.dte_MitsumoriYmdStart = New CommonControl.ExDate(Me.components)
        Me.dte_MitsumoriYmdEnd = New CommonControl.ExDate(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.gbx_PgsBar = New CommonControl.ExGroupBox()
        Me.btn_Cansel = New CommonControl.ExCustomButton()
        Me.prb_PgsBar = New System.Windows.Forms.ProgressBar()
        Me.lbl_PrintMsg = New System.Windows.Forms.Label()
        Me.MenuAction = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuAction1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAction2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuActionBar1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAction3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAction4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txt_CsvDir = New CommonControl.ExText()
        Me.ExLabel2 = New CommonControl.ExLabel()
        Me.btnImgListSearch = New System.Windows.Forms.ImageList(Me.components)
        Me.btnSearch_Dir = New CommonControl.ExSearchButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_MitsumoriYmdStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dte_MitsumoriYmdEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_PgsBar.SuspendLayout()
        Me.MenuAction.SuspendLayout()
        CType(Me.txt_CsvDir, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Size = New System.Drawing.Size(1161, 82)
        '
        'lblMenuBarTitle1
        '
        Me.lblMenuBarTitle1.Size = New System.Drawing.Size(250, 29)
        Me.lblMenuBarTitle1.Text = "本社向けデータ作成"
        '
        'lblMenuBarTitle2
        '
        Me.lblMenuBarTitle2.Location = New System.Drawing.Point(16, 39)
        Me.lblMenuBarTitle2.Size = New System.Drawing.Size(32, 29)
        Me.lblMenuBarTitle2.Text = "　"
        '
        'ExLabel1
        '
        Me.ExLabel1.AutoColor = True
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel1.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel1.ForeColor = System.Drawing.Color.Red
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(21, 106)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(129, 23)
        Me.ExLabel1.TabIndex = 613
        Me.ExLabel1.Text = "印刷伝票登録日"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'spdList
        '
        Me.spdList.AccessibleDescription = "spdList, Sheet1, Row 0, Column 0, "
        Me.spdList.AllowDragDrop = True
        Me.spdList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.spdList.Location = New System.Drawing.Point(7, 149)
        Me.spdList.Name = "spdList"
        Me.spdList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spdList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spdSheet})
        Me.spdList.Size = New System.Drawing.Size(1150, 433)
        Me.spdList.TabIndex = 612
        '
        'spdSheet
        '
        Me.spdSheet.Reset()
        Me.spdSheet.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spdSheet.ColumnCount = 12
        Me.spdSheet.RowCount = 1
        Me.spdSheet.AllowNoteEdit = True
        Me.spdSheet.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Cells.Get(0, 3).Value = "H 99.99.99"
        Me.spdSheet.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).Value = "選択"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).Value = "反映回数"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 1).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).Value = "入力者"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).Value = "計算日"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).Value = "見積ID"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).Value = "枝番"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 5).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).Value = "得意先コード"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 6).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).Value = "受注先"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 7).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).Value = "商　品コード"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 8).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).Value = "受注品名"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 9).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).Value = "受注数量"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 10).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Cells.Get(0, 11).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdSheet.ColumnHeader.Cells.Get(0, 11).Value = "管理番号"
        Me.spdSheet.ColumnHeader.Cells.Get(0, 11).VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spdSheet.ColumnHeader.Rows.Get(0).Height = 35.0!
        Picture1.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture1.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture1.TransparencyColor = System.Drawing.Color.Empty
        Picture1.TransparencyTolerance = 0
        CheckBoxCellType1.BackgroundImage = Picture1
        Me.spdSheet.Columns.Get(0).CellType = CheckBoxCellType1
        Me.spdSheet.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(0).Label = "選択"
        Me.spdSheet.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(0).Width = 28.0!
        Picture6.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture6.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture6.TransparencyColor = System.Drawing.Color.Empty
        Picture6.TransparencyTolerance = 0
        TextCellType1.BackgroundImage = Picture6
        Me.spdSheet.Columns.Get(1).CellType = TextCellType1
        Me.spdSheet.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Columns.Get(1).Label = "反映回数"
        Me.spdSheet.Columns.Get(1).Locked = True
        Me.spdSheet.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(1).Width = 41.0!
        Picture7.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture7.TransparencyColor = System.Drawing.Color.Empty
        Picture7.TransparencyTolerance = 0
        TextCellType6.BackgroundImage = Picture7
        Me.spdSheet.Columns.Get(2).CellType = TextCellType6
        Me.spdSheet.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(2).Label = "入力者"
        Me.spdSheet.Columns.Get(2).Locked = True
        Me.spdSheet.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(2).Width = 92.0!
        Picture2.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture2.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture2.TransparencyColor = System.Drawing.Color.Empty
        Picture2.TransparencyTolerance = 0
        TextCellType7.BackgroundImage = Picture2
        Me.spdSheet.Columns.Get(3).CellType = TextCellType7
        Me.spdSheet.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(3).Label = "計算日"
        Me.spdSheet.Columns.Get(3).Locked = True
        Me.spdSheet.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(3).Width = 95.0!
        Picture3.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture3.TransparencyColor = System.Drawing.Color.Empty
        Picture3.TransparencyTolerance = 0
        TextCellType2.BackgroundImage = Picture3
        Me.spdSheet.Columns.Get(4).CellType = TextCellType2
        Me.spdSheet.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(4).Label = "見積ID"
        Me.spdSheet.Columns.Get(4).Locked = True
        Me.spdSheet.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(4).Width = 217.0!
        Picture4.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture4.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture4.TransparencyColor = System.Drawing.Color.Empty
        Picture4.TransparencyTolerance = 0
        TextCellType3.BackgroundImage = Picture4
        Me.spdSheet.Columns.Get(5).CellType = TextCellType3
        Me.spdSheet.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Columns.Get(5).Label = "枝番"
        Me.spdSheet.Columns.Get(5).Locked = True
        Me.spdSheet.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(5).Width = 28.0!
        Picture5.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture5.TransparencyColor = System.Drawing.Color.Empty
        Picture5.TransparencyTolerance = 0
        TextCellType4.BackgroundImage = Picture5
        Me.spdSheet.Columns.Get(6).CellType = TextCellType4
        Me.spdSheet.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(6).Label = "得意先コード"
        Me.spdSheet.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Picture11.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture11.TransparencyColor = System.Drawing.Color.Empty
        Picture11.TransparencyTolerance = 0
        TextCellType5.BackgroundImage = Picture11
        Me.spdSheet.Columns.Get(7).CellType = TextCellType5
        Me.spdSheet.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(7).Label = "受注先"
        Me.spdSheet.Columns.Get(7).Locked = True
        Me.spdSheet.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(7).Width = 170.0!
        Picture10.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture10.TransparencyColor = System.Drawing.Color.Empty
        Picture10.TransparencyTolerance = 0
        TextCellType11.BackgroundImage = Picture10
        Me.spdSheet.Columns.Get(8).CellType = TextCellType11
        Me.spdSheet.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdSheet.Columns.Get(8).Label = "商　品コード"
        Me.spdSheet.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Picture8.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture8.TransparencyColor = System.Drawing.Color.Empty
        Picture8.TransparencyTolerance = 0
        TextCellType10.BackgroundImage = Picture8
        Me.spdSheet.Columns.Get(9).CellType = TextCellType10
        Me.spdSheet.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdSheet.Columns.Get(9).Label = "受注品名"
        Me.spdSheet.Columns.Get(9).Locked = True
        Me.spdSheet.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(9).Width = 244.0!
        Picture9.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture9.TransparencyColor = System.Drawing.Color.Empty
        Picture9.TransparencyTolerance = 0
        TextCellType9.BackgroundImage = Picture9
        Me.spdSheet.Columns.Get(10).CellType = TextCellType9
        Me.spdSheet.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Columns.Get(10).Label = "受注数量"
        Me.spdSheet.Columns.Get(10).Locked = True
        Me.spdSheet.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(10).Width = 90.0!
        Picture12.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture12.TransparencyColor = System.Drawing.Color.Empty
        Picture12.TransparencyTolerance = 0
        TextCellType12.BackgroundImage = Picture12
        Me.spdSheet.Columns.Get(11).CellType = TextCellType12
        Me.spdSheet.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdSheet.Columns.Get(11).Label = "管理番号"
        Me.spdSheet.Columns.Get(11).Locked = True
        Me.spdSheet.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdSheet.Columns.Get(11).Width = 90.0!
        Me.spdSheet.RowHeader.Columns.Default.Resizable = False
        Me.spdSheet.RowHeader.Visible = False
        Me.spdSheet.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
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
        'dte_MitsumoriYmdStart
        '
        Me.dte_MitsumoriYmdStart.AutoColor = True
        Me.dte_MitsumoriYmdStart.DefaultColor = System.Drawing.Color.Empty
        Me.dte_MitsumoriYmdStart.FocusColor = System.Drawing.Color.Empty
        Me.dte_MitsumoriYmdStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_MitsumoriYmdStart.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_MitsumoriYmdStart.IsKey = True
        Me.dte_MitsumoriYmdStart.IsKeyEnabled = True
        Me.dte_MitsumoriYmdStart.Location = New System.Drawing.Point(156, 106)
        Me.dte_MitsumoriYmdStart.Name = "dte_MitsumoriYmdStart"
        Me.dte_MitsumoriYmdStart.Size = New System.Drawing.Size(188, 23)
        Me.dte_MitsumoriYmdStart.TabIndex = 614
        Me.dte_MitsumoriYmdStart.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'dte_MitsumoriYmdEnd
        '
        Me.dte_MitsumoriYmdEnd.AutoColor = True
        Me.dte_MitsumoriYmdEnd.DefaultColor = System.Drawing.Color.Empty
        Me.dte_MitsumoriYmdEnd.FocusColor = System.Drawing.Color.Empty
        Me.dte_MitsumoriYmdEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte_MitsumoriYmdEnd.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.dte_MitsumoriYmdEnd.IsKey = True
        Me.dte_MitsumoriYmdEnd.IsKeyEnabled = True
        Me.dte_MitsumoriYmdEnd.Location = New System.Drawing.Point(379, 106)
        Me.dte_MitsumoriYmdEnd.Name = "dte_MitsumoriYmdEnd"
        Me.dte_MitsumoriYmdEnd.Size = New System.Drawing.Size(188, 23)
        Me.dte_MitsumoriYmdEnd.TabIndex = 615
        Me.dte_MitsumoriYmdEnd.Value = New Date(2009, 10, 15, 14, 47, 38, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(350, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 15)
        Me.Label2.TabIndex = 651
        Me.Label2.Text = "～"
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "汎用ボタン.png")
        Me.ImageList2.Images.SetKeyName(1, "汎用ボタンON.png")
        '
        'gbx_PgsBar
        '
        Me.gbx_PgsBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_PgsBar.Controls.Add(Me.btn_Cansel)
        Me.gbx_PgsBar.Controls.Add(Me.prb_PgsBar)
        Me.gbx_PgsBar.Controls.Add(Me.lbl_PrintMsg)
        Me.gbx_PgsBar.Location = New System.Drawing.Point(12, 588)
        Me.gbx_PgsBar.Name = "gbx_PgsBar"
        Me.gbx_PgsBar.Size = New System.Drawing.Size(1108, 74)
        Me.gbx_PgsBar.TabIndex = 653
        Me.gbx_PgsBar.TabStop = False
        Me.gbx_PgsBar.Visible = False
        '
        'btn_Cansel
        '
        Me.btn_Cansel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Cansel.AutoColor = True
        Me.btn_Cansel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Cansel.DefaultColor = System.Drawing.Color.Empty
        Me.btn_Cansel.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btn_Cansel.FocusColor = System.Drawing.Color.Empty
        Me.btn_Cansel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cansel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cansel.ImageOffKey = ""
        Me.btn_Cansel.ImageOnKey = ""
        Me.btn_Cansel.IsKey = False
        Me.btn_Cansel.IsKeyEnabled = False
        Me.btn_Cansel.Location = New System.Drawing.Point(1031, 13)
        Me.btn_Cansel.Name = "btn_Cansel"
        Me.btn_Cansel.Size = New System.Drawing.Size(60, 26)
        Me.btn_Cansel.TabIndex = 365
        Me.btn_Cansel.TabStop = False
        Me.btn_Cansel.Text = "中止"
        Me.btn_Cansel.UseVisualStyleBackColor = True
        '
        'prb_PgsBar
        '
        Me.prb_PgsBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prb_PgsBar.Location = New System.Drawing.Point(11, 43)
        Me.prb_PgsBar.Maximum = 500
        Me.prb_PgsBar.Name = "prb_PgsBar"
        Me.prb_PgsBar.Size = New System.Drawing.Size(1080, 23)
        Me.prb_PgsBar.TabIndex = 1
        '
        'lbl_PrintMsg
        '
        Me.lbl_PrintMsg.Location = New System.Drawing.Point(9, 15)
        Me.lbl_PrintMsg.Name = "lbl_PrintMsg"
        Me.lbl_PrintMsg.Size = New System.Drawing.Size(215, 23)
        Me.lbl_PrintMsg.TabIndex = 0
        Me.lbl_PrintMsg.Text = "処理中です．．．"
        Me.lbl_PrintMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuAction
        '
        Me.MenuAction.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAction1, Me.MenuAction2, Me.menuActionBar1, Me.MenuAction3, Me.MenuAction4})
        Me.MenuAction.Name = "MenuAction"
        Me.MenuAction.Size = New System.Drawing.Size(107, 98)
        Me.MenuAction.Text = "選択"
        '
        'MenuAction1
        '
        Me.MenuAction1.Name = "MenuAction1"
        Me.MenuAction1.Size = New System.Drawing.Size(106, 22)
        Me.MenuAction1.Text = "選択"
        '
        'MenuAction2
        '
        Me.MenuAction2.Name = "MenuAction2"
        Me.MenuAction2.Size = New System.Drawing.Size(106, 22)
        Me.MenuAction2.Text = "解除"
        '
        'menuActionBar1
        '
        Me.menuActionBar1.Name = "menuActionBar1"
        Me.menuActionBar1.Size = New System.Drawing.Size(103, 6)
        '
        'MenuAction3
        '
        Me.MenuAction3.Name = "MenuAction3"
        Me.MenuAction3.Size = New System.Drawing.Size(106, 22)
        Me.MenuAction3.Text = "全選択"
        '
        'MenuAction4
        '
        Me.MenuAction4.Name = "MenuAction4"
        Me.MenuAction4.Size = New System.Drawing.Size(106, 22)
        Me.MenuAction4.Text = "全解除"
        '
        'txt_CsvDir
        '
        Me.txt_CsvDir.AutoColor = True
        Me.txt_CsvDir.DefaultColor = System.Drawing.Color.Empty
        Me.txt_CsvDir.DropDown.AllowDrop = False
        Me.txt_CsvDir.FocusColor = System.Drawing.Color.Empty
        Me.txt_CsvDir.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_CsvDir.HighlightText = True
        Me.txt_CsvDir.IsKey = True
        Me.txt_CsvDir.IsKeyEnabled = False
        Me.txt_CsvDir.IsZeroSupplement = False
        Me.txt_CsvDir.Location = New System.Drawing.Point(746, 106)
        Me.txt_CsvDir.Name = "txt_CsvDir"
        Me.txt_CsvDir.Size = New System.Drawing.Size(325, 23)
        Me.txt_CsvDir.TabIndex = 655
        Me.txt_CsvDir.Text = "C:\見積管理\本社向け\20161031.xls"
        '
        'ExLabel2
        '
        Me.ExLabel2.AutoColor = True
        Me.ExLabel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel2.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel2.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel2.ForeColor = System.Drawing.Color.Red
        Me.ExLabel2.IsKey = False
        Me.ExLabel2.IsKeyEnabled = False
        Me.ExLabel2.Location = New System.Drawing.Point(581, 106)
        Me.ExLabel2.Name = "ExLabel2"
        Me.ExLabel2.Size = New System.Drawing.Size(163, 24)
        Me.ExLabel2.TabIndex = 654
        Me.ExLabel2.Text = "ファイルの保存場所"
        Me.ExLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnImgListSearch
        '
        Me.btnImgListSearch.ImageStream = CType(resources.GetObject("btnImgListSearch.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.btnImgListSearch.TransparentColor = System.Drawing.Color.Transparent
        Me.btnImgListSearch.Images.SetKeyName(0, "さがすON.png")
        Me.btnImgListSearch.Images.SetKeyName(1, "さがす.png")
        '
        'btnSearch_Dir
        '
        Me.btnSearch_Dir.AutoColor = True
        Me.btnSearch_Dir.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSearch_Dir.DefaultColor = System.Drawing.Color.Empty
        Me.btnSearch_Dir.FlatAppearance.BorderSize = 0
        Me.btnSearch_Dir.FlatAppearanceBorderColor = System.Drawing.Color.FromArgb(CType(CType(187, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.btnSearch_Dir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch_Dir.FocusColor = System.Drawing.Color.Empty
        Me.btnSearch_Dir.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch_Dir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch_Dir.ImageKey = "さがす.png"
        Me.btnSearch_Dir.ImageList = Me.btnImgListSearch
        Me.btnSearch_Dir.ImageOffKey = "さがす.png"
        Me.btnSearch_Dir.ImageOnKey = "さがすON.png"
        Me.btnSearch_Dir.IsKey = True
        Me.btnSearch_Dir.IsKeyEnabled = True
        Me.btnSearch_Dir.Location = New System.Drawing.Point(1068, 102)
        Me.btnSearch_Dir.Name = "btnSearch_Dir"
        Me.btnSearch_Dir.Size = New System.Drawing.Size(32, 29)
        Me.btnSearch_Dir.TabIndex = 656
        Me.btnSearch_Dir.TabStop = False
        Me.btnSearch_Dir.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(588, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(279, 15)
        Me.Label1.TabIndex = 657
        Me.Label1.Text = "デスクトップ等、指定してください。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(869, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(231, 15)
        Me.Label3.TabIndex = 658
        Me.Label3.Text = "次回からは初期表示されます。"
        '
        'MMX201
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.ClientSize = New System.Drawing.Size(1161, 666)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_CsvDir)
        Me.Controls.Add(Me.ExLabel2)
        Me.Controls.Add(Me.gbx_PgsBar)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dte_MitsumoriYmdEnd)
        Me.Controls.Add(Me.dte_MitsumoriYmdStart)
        Me.Controls.Add(Me.ExLabel1)
        Me.Controls.Add(Me.spdList)
        Me.Controls.Add(Me.btnSearch_Dir)
        Me.Name = "MMX201"
        Me.Text = "本社向けデータ作成"
        Me.Controls.SetChildIndex(Me.btnSearch_Dir, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.spdList, 0)
        Me.Controls.SetChildIndex(Me.ExLabel1, 0)
        Me.Controls.SetChildIndex(Me.dte_MitsumoriYmdStart, 0)
        Me.Controls.SetChildIndex(Me.dte_MitsumoriYmdEnd, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.gbx_PgsBar, 0)
        Me.Controls.SetChildIndex(Me.ExLabel2, 0)
        Me.Controls.SetChildIndex(Me.txt_CsvDir, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.spdList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdSheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dte_MitsumoriYmdStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dte_MitsumoriYmdEnd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbx_PgsBar.ResumeLayout(False)
        Me.MenuAction.ResumeLayout(False)
        CType(Me.txt_CsvDir, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ExLabel1 As CommonControl.ExLabel
    Friend WithEvents spdList As CommonControl.ExSpread
    Friend WithEvents spdSheet As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnImgList As System.Windows.Forms.ImageList
    Friend WithEvents dte_MitsumoriYmdStart As CommonControl.ExDate
    Friend WithEvents dte_MitsumoriYmdEnd As CommonControl.ExDate
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Protected WithEvents gbx_PgsBar As CommonControl.ExGroupBox
    Protected WithEvents btn_Cansel As CommonControl.ExCustomButton
    Protected WithEvents prb_PgsBar As System.Windows.Forms.ProgressBar
    Protected WithEvents lbl_PrintMsg As System.Windows.Forms.Label
    Friend WithEvents MenuAction As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuAction1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAction2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuActionBar1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuAction3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAction4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txt_CsvDir As CommonControl.ExText
    Friend WithEvents ExLabel2 As CommonControl.ExLabel
    Friend WithEvents btnImgListSearch As System.Windows.Forms.ImageList
    Friend WithEvents btnSearch_Dir As CommonControl.ExSearchButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
