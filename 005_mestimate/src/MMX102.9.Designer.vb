Partial Class MMX102
    Inherits CommonForm.MasterFormWide

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MMX102))
        Dim NumberCellType13 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim Picture19 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Top)
        Dim CurrencyCellType79 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim Picture20 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Top)
        Dim CurrencyCellType80 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim Picture21 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Top)
        Dim NumberCellType14 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim ButtonCellType17 As FarPoint.Win.Spread.CellType.ButtonCellType = New FarPoint.Win.Spread.CellType.ButtonCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture22 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CurrencyCellType81 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture23 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CurrencyCellType82 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim Picture24 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim NumberCellType15 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim CurrencyCellType83 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Dim Picture25 As FarPoint.Win.Picture = New FarPoint.Win.Picture(Nothing, FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Center, FarPoint.Win.VerticalAlignment.Center)
        Dim CurrencyCellType84 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType()
        Picture19.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture19.TransparencyColor = System.Drawing.Color.Empty
        Picture19.TransparencyTolerance = 0
        NumberCellType13.BackgroundImage = Picture19
        NumberCellType13.DecimalPlaces = 2
        NumberCellType13.MaximumValue = 99989999.99R
        NumberCellType13.MinimumValue = -99999999.99R
        NumberCellType13.Separator = ","
        NumberCellType13.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(14, 7).CellType = NumberCellType13
        Me.spdKako_Sheet1.Cells.Get(14, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(14, 7).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(14, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(14, 8).BackColor = System.Drawing.Color.White
        Picture20.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture20.TransparencyColor = System.Drawing.Color.Empty
        Picture20.TransparencyTolerance = 0
        CurrencyCellType79.BackgroundImage = Picture20
        CurrencyCellType79.DecimalPlaces = 2
        CurrencyCellType79.DecimalSeparator = "."
        CurrencyCellType79.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CurrencyCellType79.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CurrencyCellType79.NegativeRed = True
        CurrencyCellType79.Separator = ","
        CurrencyCellType79.ShowCurrencySymbol = False
        CurrencyCellType79.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(14, 8).CellType = CurrencyCellType79
        Me.spdKako_Sheet1.Cells.Get(14, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(14, 8).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(14, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(14, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Picture21.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture21.TransparencyColor = System.Drawing.Color.Empty
        Picture21.TransparencyTolerance = 0
        CurrencyCellType80.BackgroundImage = Picture21
        CurrencyCellType80.DecimalPlaces = 0
        CurrencyCellType80.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CurrencyCellType80.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CurrencyCellType80.NegativeRed = True
        CurrencyCellType80.Separator = ","
        CurrencyCellType80.ShowCurrencySymbol = False
        CurrencyCellType80.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(14, 9).CellType = CurrencyCellType80
        Me.spdKako_Sheet1.Cells.Get(14, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(14, 9).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(14, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 0).ColumnSpan = 3
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Black
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "加工程"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "①"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 2).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 3).ColumnSpan = 5
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.Black
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "通し数、売単価等"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 3).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "ｻｲｽﾞ"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 4).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 5).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.Black
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "作業時間"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 5).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 6).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "ｻｲｽﾞ"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 6).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 7).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.Black
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "作業時間"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 7).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 8).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "入金額"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 8).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 9).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "売金額"
        Me.spdKako_Sheet1.ColumnHeader.Cells.Get(0, 9).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.ColumnHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.ColumnHeader.DefaultStyle.Parent = "HeaderDefault"
        Me.spdKako_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.ColumnHeader.Rows.Get(0).Height = 22.0!
        NumberCellType14.DecimalPlaces = 0
        NumberCellType14.MaximumValue = 9999999999.0R
        NumberCellType14.MinimumValue = 0R
        NumberCellType14.NegativeRed = True
        Me.spdKako_Sheet1.Columns.Get(0).CellType = NumberCellType14
        Me.spdKako_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Columns.Get(0).Label = "加工程"
        Me.spdKako_Sheet1.Columns.Get(0).Locked = False
        Me.spdKako_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(0).Width = 50.0!
        ButtonCellType17.ButtonColor2 = System.Drawing.SystemColors.ButtonFace
        ButtonCellType17.Picture = CType(resources.GetObject("ButtonCellType20.Picture"), System.Drawing.Image)
        Me.spdKako_Sheet1.Columns.Get(1).CellType = ButtonCellType17
        Me.spdKako_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(1).Width = 26.0!
        Picture22.AlignHorz = FarPoint.Win.HorizontalAlignment.Left
        Picture22.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture22.TransparencyColor = System.Drawing.Color.Empty
        Picture22.TransparencyTolerance = 0
        TextCellType17.BackgroundImage = Picture22
        Me.spdKako_Sheet1.Columns.Get(2).CellType = TextCellType17
        Me.spdKako_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKako_Sheet1.Columns.Get(2).Label = "①"
        Me.spdKako_Sheet1.Columns.Get(2).Locked = False
        Me.spdKako_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(2).Width = 190.0!
        CurrencyCellType81.DecimalPlaces = 0
        CurrencyCellType81.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CurrencyCellType81.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CurrencyCellType81.NegativeRed = True
        CurrencyCellType81.Separator = ","
        CurrencyCellType81.ShowCurrencySymbol = False
        CurrencyCellType81.ShowSeparator = True
        Me.spdKako_Sheet1.Columns.Get(3).CellType = CurrencyCellType81
        Me.spdKako_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Columns.Get(3).Label = "通し数、売単価等"
        Me.spdKako_Sheet1.Columns.Get(3).Locked = False
        Me.spdKako_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Picture23.AlignHorz = FarPoint.Win.HorizontalAlignment.Left
        Picture23.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture23.TransparencyColor = System.Drawing.Color.Empty
        Picture23.TransparencyTolerance = 0
        TextCellType18.BackgroundImage = Picture23
        Me.spdKako_Sheet1.Columns.Get(4).CellType = TextCellType18
        Me.spdKako_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(4).Label = "ｻｲｽﾞ"
        Me.spdKako_Sheet1.Columns.Get(4).Locked = True
        Me.spdKako_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(4).Width = 30.0!
        CurrencyCellType82.DecimalPlaces = 0
        CurrencyCellType82.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CurrencyCellType82.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CurrencyCellType82.NegativeRed = True
        CurrencyCellType82.Separator = ","
        CurrencyCellType82.ShowCurrencySymbol = False
        CurrencyCellType82.ShowSeparator = True
        Me.spdKako_Sheet1.Columns.Get(5).CellType = CurrencyCellType82
        Me.spdKako_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Columns.Get(5).Label = "作業時間"
        Me.spdKako_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Picture24.AlignHorz = FarPoint.Win.HorizontalAlignment.Left
        Picture24.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture24.TransparencyColor = System.Drawing.Color.Empty
        Picture24.TransparencyTolerance = 0
        TextCellType19.BackgroundImage = Picture24
        Me.spdKako_Sheet1.Columns.Get(6).CellType = TextCellType19
        Me.spdKako_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(6).Label = "ｻｲｽﾞ"
        Me.spdKako_Sheet1.Columns.Get(6).Locked = True
        Me.spdKako_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(6).Width = 30.0!
        NumberCellType15.DecimalPlaces = 2
        NumberCellType15.MaximumValue = 99989999.99R
        NumberCellType15.MinimumValue = -99989999.99R
        NumberCellType15.Separator = ","
        NumberCellType15.ShowSeparator = True
        Me.spdKako_Sheet1.Columns.Get(7).CellType = NumberCellType15
        Me.spdKako_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Columns.Get(7).Label = "作業時間"
        Me.spdKako_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(7).Width = 90.0!
        Picture25.AlignHorz = FarPoint.Win.HorizontalAlignment.Center
        Picture25.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture25.TransparencyColor = System.Drawing.Color.Empty
        Picture25.TransparencyTolerance = 0
        CurrencyCellType83.BackgroundImage = Picture25
        CurrencyCellType83.DecimalPlaces = 2
        CurrencyCellType83.DecimalSeparator = "."
        CurrencyCellType83.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CurrencyCellType83.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CurrencyCellType83.NegativeRed = True
        CurrencyCellType83.Separator = ","
        CurrencyCellType83.ShowCurrencySymbol = False
        CurrencyCellType83.ShowSeparator = True
        Me.spdKako_Sheet1.Columns.Get(8).CellType = CurrencyCellType83
        Me.spdKako_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Columns.Get(8).Label = "入金額"
        Me.spdKako_Sheet1.Columns.Get(8).Locked = False
        Me.spdKako_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(8).Width = 110.0!
        CurrencyCellType84.DecimalPlaces = 0
        CurrencyCellType84.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CurrencyCellType84.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CurrencyCellType84.NegativeRed = True
        CurrencyCellType84.Separator = ","
        CurrencyCellType84.ShowCurrencySymbol = False
        CurrencyCellType84.ShowSeparator = True
        Me.spdKako_Sheet1.Columns.Get(9).CellType = CurrencyCellType84
        Me.spdKako_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Columns.Get(9).Label = "売金額"
        Me.spdKako_Sheet1.Columns.Get(9).Locked = False
        Me.spdKako_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Columns.Get(9).Width = 110.0!
        Me.spdKako_Sheet1.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gray)
        Me.spdKako_Sheet1.RowHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.RowHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKako_Sheet1.RowHeader.Cells.Get(0, 0).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.Cells.Get(1, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.RowHeader.Cells.Get(1, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.RowHeader.Cells.Get(1, 0).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.Cells.Get(2, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.RowHeader.Cells.Get(2, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.RowHeader.Cells.Get(2, 0).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.Cells.Get(3, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.RowHeader.Cells.Get(3, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.RowHeader.Cells.Get(3, 0).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.Cells.Get(4, 0).BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.RowHeader.Cells.Get(4, 0).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold)
        Me.spdKako_Sheet1.RowHeader.Cells.Get(4, 0).VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spdKako_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.LightSteelBlue
        Me.spdKako_Sheet1.RowHeader.DefaultStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spdKako_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderDefault"
        Me.spdKako_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.spdKako_Sheet1.RowHeader.Visible = False
        Me.spdKako_Sheet1.Rows.Get(0).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(1).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(2).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(3).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(4).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(5).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(6).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(7).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(8).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(9).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(10).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(11).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(12).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(13).Height = 22.0!
        Me.spdKako_Sheet1.Rows.Get(14).Height = 22.0!
        Me.spdKako_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.Gray)
        Me.spdKako_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'dsp_UriTotal
        '
        Me.dsp_UriTotal.AutoColor = False
        Me.dsp_UriTotal.BackColor = System.Drawing.Color.Gray
        Me.dsp_UriTotal.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_UriTotal.FocusColor = System.Drawing.Color.Empty
        Me.dsp_UriTotal.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_UriTotal.ForeColor = System.Drawing.Color.White
        Me.dsp_UriTotal.IsKey = False
        Me.dsp_UriTotal.IsKeyEnabled = True
        Me.dsp_UriTotal.Location = New System.Drawing.Point(1100, 349)
        Me.dsp_UriTotal.Name = "dsp_UriTotal"
        Me.dsp_UriTotal.Size = New System.Drawing.Size(115, 23)
        Me.dsp_UriTotal.TabIndex = 665
        Me.dsp_UriTotal.Text = "売金額合計"
        Me.dsp_UriTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dsp_IriTotal
        '
        Me.dsp_IriTotal.AutoColor = False
        Me.dsp_IriTotal.BackColor = System.Drawing.Color.Gray
        Me.dsp_IriTotal.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_IriTotal.FocusColor = System.Drawing.Color.Empty
        Me.dsp_IriTotal.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_IriTotal.ForeColor = System.Drawing.Color.White
        Me.dsp_IriTotal.IsKey = False
        Me.dsp_IriTotal.IsKeyEnabled = True
        Me.dsp_IriTotal.Location = New System.Drawing.Point(1100, 325)
        Me.dsp_IriTotal.Name = "dsp_IriTotal"
        Me.dsp_IriTotal.Size = New System.Drawing.Size(115, 23)
        Me.dsp_IriTotal.TabIndex = 664
        Me.dsp_IriTotal.Text = "入金額合計"
        Me.dsp_IriTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExLabel3
        '
        Me.ExLabel3.AutoColor = True
        Me.ExLabel3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel3.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel3.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel3.ForeColor = System.Drawing.Color.Black
        Me.ExLabel3.IsKey = False
        Me.ExLabel3.IsKeyEnabled = False
        Me.ExLabel3.Location = New System.Drawing.Point(985, 326)
        Me.ExLabel3.Name = "ExLabel3"
        Me.ExLabel3.Size = New System.Drawing.Size(69, 45)
        Me.ExLabel3.TabIndex = 663
        Me.ExLabel3.Text = "合計"
        Me.ExLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dsp_Arariritsu
        '
        Me.dsp_Arariritsu.AutoColor = False
        Me.dsp_Arariritsu.BackColor = System.Drawing.Color.Gray
        Me.dsp_Arariritsu.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_Arariritsu.FocusColor = System.Drawing.Color.Empty
        Me.dsp_Arariritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_Arariritsu.ForeColor = System.Drawing.Color.White
        Me.dsp_Arariritsu.IsKey = False
        Me.dsp_Arariritsu.IsKeyEnabled = True
        Me.dsp_Arariritsu.Location = New System.Drawing.Point(1100, 405)
        Me.dsp_Arariritsu.Name = "dsp_Arariritsu"
        Me.dsp_Arariritsu.Size = New System.Drawing.Size(115, 23)
        Me.dsp_Arariritsu.TabIndex = 667
        Me.dsp_Arariritsu.Text = "粗利益率％"
        Me.dsp_Arariritsu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dsp_Ararigaku
        '
        Me.dsp_Ararigaku.AutoColor = False
        Me.dsp_Ararigaku.BackColor = System.Drawing.Color.Gray
        Me.dsp_Ararigaku.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_Ararigaku.FocusColor = System.Drawing.Color.Empty
        Me.dsp_Ararigaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_Ararigaku.ForeColor = System.Drawing.Color.White
        Me.dsp_Ararigaku.IsKey = False
        Me.dsp_Ararigaku.IsKeyEnabled = True
        Me.dsp_Ararigaku.Location = New System.Drawing.Point(1100, 381)
        Me.dsp_Ararigaku.Name = "dsp_Ararigaku"
        Me.dsp_Ararigaku.Size = New System.Drawing.Size(115, 23)
        Me.dsp_Ararigaku.TabIndex = 666
        Me.dsp_Ararigaku.Text = "粗利益額"
        Me.dsp_Ararigaku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ExLabel12
        '
        Me.ExLabel12.AutoColor = True
        Me.ExLabel12.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel12.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel12.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel12.ForeColor = System.Drawing.Color.Black
        Me.ExLabel12.IsKey = False
        Me.ExLabel12.IsKeyEnabled = False
        Me.ExLabel12.Location = New System.Drawing.Point(985, 382)
        Me.ExLabel12.Name = "ExLabel12"
        Me.ExLabel12.Size = New System.Drawing.Size(112, 46)
        Me.ExLabel12.TabIndex = 668
        Me.ExLabel12.Text = "粗利益"
        Me.ExLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel1
        '
        Me.ExLabel1.AutoColor = True
        Me.ExLabel1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel1.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel1.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel1.ForeColor = System.Drawing.Color.Black
        Me.ExLabel1.IsKey = False
        Me.ExLabel1.IsKeyEnabled = False
        Me.ExLabel1.Location = New System.Drawing.Point(127, 679)
        Me.ExLabel1.Name = "ExLabel1"
        Me.ExLabel1.Size = New System.Drawing.Size(55, 23)
        Me.ExLabel1.TabIndex = 669
        Me.ExLabel1.Text = "備考"
        Me.ExLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Biko
        '
        Me.txt_Biko.AutoColor = False
        Me.txt_Biko.DefaultColor = System.Drawing.Color.Empty
        Me.txt_Biko.DropDown.AllowDrop = False
        Me.txt_Biko.FocusColor = System.Drawing.Color.Empty
        Me.txt_Biko.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt_Biko.HighlightText = True
        Me.txt_Biko.IsKey = False
        Me.txt_Biko.IsKeyEnabled = True
        Me.txt_Biko.IsZeroSupplement = False
        Me.txt_Biko.Location = New System.Drawing.Point(186, 678)
        Me.txt_Biko.Name = "txt_Biko"
        Me.txt_Biko.Size = New System.Drawing.Size(909, 24)
        Me.txt_Biko.TabIndex = 16
        Me.txt_Biko.Text = "あいうえおかきくけこさしすせそたちつてとなにぬねのはひふへほまみむめもやゆよらりるれろ" & _
    "わをんＡＢＣＤＥＦＧＨＩＪＫＬＭＮＯＰＱＲＳＴＵＶＷＸＹＺ"
        '
        'ExLabel4
        '
        Me.ExLabel4.AutoColor = True
        Me.ExLabel4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel4.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel4.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel4.ForeColor = System.Drawing.Color.Black
        Me.ExLabel4.IsKey = False
        Me.ExLabel4.IsKeyEnabled = False
        Me.ExLabel4.Location = New System.Drawing.Point(985, 437)
        Me.ExLabel4.Name = "ExLabel4"
        Me.ExLabel4.Size = New System.Drawing.Size(112, 24)
        Me.ExLabel4.TabIndex = 671
        Me.ExLabel4.Text = "生産総額"
        Me.ExLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel5
        '
        Me.ExLabel5.AutoColor = True
        Me.ExLabel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel5.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel5.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel5.ForeColor = System.Drawing.Color.Black
        Me.ExLabel5.IsKey = False
        Me.ExLabel5.IsKeyEnabled = False
        Me.ExLabel5.Location = New System.Drawing.Point(986, 516)
        Me.ExLabel5.Name = "ExLabel5"
        Me.ExLabel5.Size = New System.Drawing.Size(112, 24)
        Me.ExLabel5.TabIndex = 672
        Me.ExLabel5.Text = "販売総額"
        Me.ExLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel6
        '
        Me.ExLabel6.AutoColor = True
        Me.ExLabel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel6.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel6.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel6.ForeColor = System.Drawing.Color.Black
        Me.ExLabel6.IsKey = False
        Me.ExLabel6.IsKeyEnabled = False
        Me.ExLabel6.Location = New System.Drawing.Point(985, 462)
        Me.ExLabel6.Name = "ExLabel6"
        Me.ExLabel6.Size = New System.Drawing.Size(112, _SPREAD_ROW_HEIGHT)
        Me.ExLabel6.TabIndex = 673
        Me.ExLabel6.Text = "営業管理費"
        Me.ExLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel10
        '
        Me.ExLabel10.AutoColor = True
        Me.ExLabel10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel10.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel10.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel10.ForeColor = System.Drawing.Color.Black
        Me.ExLabel10.IsKey = False
        Me.ExLabel10.IsKeyEnabled = False
        Me.ExLabel10.Location = New System.Drawing.Point(986, 488)
        Me.ExLabel10.Name = "ExLabel10"
        Me.ExLabel10.Size = New System.Drawing.Size(111, 24)
        Me.ExLabel10.TabIndex = 674
        Me.ExLabel10.Text = "経費計率"
        Me.ExLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExLabel13
        '
        Me.ExLabel13.AutoColor = True
        Me.ExLabel13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ExLabel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ExLabel13.DefaultColor = System.Drawing.Color.Empty
        Me.ExLabel13.FocusColor = System.Drawing.Color.Empty
        Me.ExLabel13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ExLabel13.ForeColor = System.Drawing.Color.Black
        Me.ExLabel13.IsKey = False
        Me.ExLabel13.IsKeyEnabled = False
        Me.ExLabel13.Location = New System.Drawing.Point(985, 565)
        Me.ExLabel13.Name = "ExLabel13"
        Me.ExLabel13.Size = New System.Drawing.Size(111, 23)
        Me.ExLabel13.TabIndex = 675
        Me.ExLabel13.Text = "割数(小数)"
        Me.ExLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dsp_SeisanSogaku
        '
        Me.dsp_SeisanSogaku.AutoColor = False
        Me.dsp_SeisanSogaku.BackColor = System.Drawing.Color.Gray
        Me.dsp_SeisanSogaku.DefaultColor = System.Drawing.Color.Empty
        Me.dsp_SeisanSogaku.FocusColor = System.Drawing.Color.Empty
        Me.dsp_SeisanSogaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dsp_SeisanSogaku.ForeColor = System.Drawing.Color.White
        Me.dsp_SeisanSogaku.IsKey = False
        Me.dsp_SeisanSogaku.IsKeyEnabled = True
        Me.dsp_SeisanSogaku.Location = New System.Drawing.Point(1100, 437)
        Me.dsp_SeisanSogaku.Name = "dsp_SeisanSogaku"
        Me.dsp_SeisanSogaku.Size = New System.Drawing.Size(115, 23)
        Me.dsp_SeisanSogaku.TabIndex = 676
        Me.dsp_SeisanSogaku.Text = "生産総額"
        Me.dsp_SeisanSogaku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'num_KeihiRitsu
        '
        Me.num_KeihiRitsu.AutoColor = True
        Me.num_KeihiRitsu.DefaultColor = System.Drawing.Color.Empty
        Me.num_KeihiRitsu.DropDown.AllowDrop = False
        Me.num_KeihiRitsu.Fields.IntegerPart.MinDigits = 1
        Me.num_KeihiRitsu.FocusColor = System.Drawing.Color.Empty
        Me.num_KeihiRitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num_KeihiRitsu.HighlightText = True
        Me.num_KeihiRitsu.IsKey = False
        Me.num_KeihiRitsu.IsKeyEnabled = True
        Me.num_KeihiRitsu.Location = New System.Drawing.Point(1101, 488)
        Me.num_KeihiRitsu.Name = "num_KeihiRitsu"
        Me.num_KeihiRitsu.PopUpCalculator.AllowPopUp = False
        Me.num_KeihiRitsu.Size = New System.Drawing.Size(115, 24)
        Me.num_KeihiRitsu.TabIndex = 12
    End Sub

End Class
