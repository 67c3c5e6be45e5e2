Partial Class MMX102
    Inherits CommonForm.MasterFormWide

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。このメソッドの内容は、
    '''コード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim CellType6 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture50 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType7 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture51 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture52 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType9 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim Picture53 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType10 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture54 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType11 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture55 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType12 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim CellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture56 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType14 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture57 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType15 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture58 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture59 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType17 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim Picture60 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType18 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture61 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType19 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture62 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType20 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim CellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture63 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType22 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture64 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType23 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture65 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture66 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType25 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim Picture67 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType26 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture68 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType27 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture69 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType28 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim CellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture70 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType30 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture71 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType31 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture72 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture73 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType33 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim Picture74 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType34 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture75 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType35 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture76 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType36 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim CellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture77 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType38 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture78 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType39 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture79 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim Picture80 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Left, FarPoint.Win.VerticalAlignment.Center)
        Dim CellType41 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType
        Dim Picture81 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        Dim CellType42 As FarPoint.Win.Spread.CellType.CurrencyCellType = New FarPoint.Win.Spread.CellType.CurrencyCellType
        Dim Picture82 As FarPoint.Win.Picture = New FarPoint.Win.Picture(CType(Nothing, System.Drawing.Image), FarPoint.Win.RenderStyle.Normal, System.Drawing.Color.Empty, 0, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.VerticalAlignment.Top)
        '
        'CellType6
        '
        Picture50.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture50.TransparencyColor = System.Drawing.Color.Empty
        Picture50.TransparencyTolerance = 0
        CellType6.BackgroundImage = Picture50
        CellType6.DecimalPlaces = 0
        CellType6.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType6.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType6.NegativeRed = True
        CellType6.Separator = ","
        CellType6.ShowCurrencySymbol = False
        CellType6.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(5, 3).CellType = CellType6
        Me.spdKako_Sheet1.Cells.Get(5, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(5, 3).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(5, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(5, 4).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(5, 4).Value = "t×"
        Me.spdKako_Sheet1.Cells.Get(5, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(5, 5).BackColor = System.Drawing.Color.White
        '
        'CellType7
        '
        Picture51.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture51.TransparencyColor = System.Drawing.Color.Empty
        Picture51.TransparencyTolerance = 0
        CellType7.BackgroundImage = Picture51
        CellType7.DecimalPlaces = 0
        CellType7.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType7.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType7.NegativeRed = True
        CellType7.Separator = ","
        CellType7.ShowCurrencySymbol = False
        CellType7.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(5, 5).CellType = CellType7
        Me.spdKako_Sheet1.Cells.Get(5, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(5, 5).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(5, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(5, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType8
        '
        Picture52.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture52.TransparencyColor = System.Drawing.Color.Empty
        Picture52.TransparencyTolerance = 0
        CellType8.BackgroundImage = Picture52
        CellType8.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(5, 6).CellType = CellType8
        Me.spdKako_Sheet1.Cells.Get(5, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(5, 6).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(5, 6).Value = "×"
        Me.spdKako_Sheet1.Cells.Get(5, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(5, 7).BackColor = System.Drawing.Color.White
        '
        'CellType9
        '
        Picture53.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture53.TransparencyColor = System.Drawing.Color.Empty
        Picture53.TransparencyTolerance = 0
        CellType9.BackgroundImage = Picture53
        CellType9.DecimalPlaces = 2
        CellType9.MaximumValue = 99989999.99R
        CellType9.MinimumValue = -99999999.99R
        CellType9.Separator = ","
        CellType9.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(5, 7).CellType = CellType9
        Me.spdKako_Sheet1.Cells.Get(5, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(5, 7).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(5, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(5, 8).BackColor = System.Drawing.Color.White
        '
        'CellType10
        '
        Picture54.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture54.TransparencyColor = System.Drawing.Color.Empty
        Picture54.TransparencyTolerance = 0
        CellType10.BackgroundImage = Picture54
        CellType10.DecimalPlaces = 2
        CellType10.DecimalSeparator = "."
        CellType10.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CellType10.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CellType10.NegativeRed = True
        CellType10.Separator = ","
        CellType10.ShowCurrencySymbol = False
        CellType10.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(5, 8).CellType = CellType10
        Me.spdKako_Sheet1.Cells.Get(5, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(5, 8).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(5, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(5, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType11
        '
        Picture55.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture55.TransparencyColor = System.Drawing.Color.Empty
        Picture55.TransparencyTolerance = 0
        CellType11.BackgroundImage = Picture55
        CellType11.DecimalPlaces = 0
        CellType11.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType11.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType11.NegativeRed = True
        CellType11.Separator = ","
        CellType11.ShowCurrencySymbol = False
        CellType11.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(5, 9).CellType = CellType11
        Me.spdKako_Sheet1.Cells.Get(5, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(5, 9).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(5, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '
        'CellType12
        '
        CellType12.DecimalPlaces = 0
        CellType12.MaximumValue = 10000000.0R
        CellType12.MinimumValue = -10000000.0R
        Me.spdKako_Sheet1.Cells.Get(6, 0).CellType = CellType12
        Me.spdKako_Sheet1.Cells.Get(6, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(6, 0).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(6, 0).Value = 301
        Me.spdKako_Sheet1.Cells.Get(6, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 1).TabStop = False
        '
        'CellType13
        '
        Picture56.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture56.TransparencyColor = System.Drawing.Color.Empty
        Picture56.TransparencyTolerance = 0
        CellType13.BackgroundImage = Picture56
        CellType13.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DoubleByte
        CellType13.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(6, 2).CellType = CellType13
        Me.spdKako_Sheet1.Cells.Get(6, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdKako_Sheet1.Cells.Get(6, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKako_Sheet1.Cells.Get(6, 2).Value = "トムソン・他"
        Me.spdKako_Sheet1.Cells.Get(6, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 3).BackColor = System.Drawing.Color.White
        '
        'CellType14
        '
        Picture57.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture57.TransparencyColor = System.Drawing.Color.Empty
        Picture57.TransparencyTolerance = 0
        CellType14.BackgroundImage = Picture57
        CellType14.DecimalPlaces = 0
        CellType14.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType14.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType14.NegativeRed = True
        CellType14.Separator = ","
        CellType14.ShowCurrencySymbol = False
        CellType14.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(6, 3).CellType = CellType14
        Me.spdKako_Sheet1.Cells.Get(6, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(6, 3).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(6, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 4).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(6, 4).Value = "t×"
        Me.spdKako_Sheet1.Cells.Get(6, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 5).BackColor = System.Drawing.Color.White
        '
        'CellType15
        '
        Picture58.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture58.TransparencyColor = System.Drawing.Color.Empty
        Picture58.TransparencyTolerance = 0
        CellType15.BackgroundImage = Picture58
        CellType15.DecimalPlaces = 0
        CellType15.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType15.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType15.NegativeRed = True
        CellType15.Separator = ","
        CellType15.ShowCurrencySymbol = False
        CellType15.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(6, 5).CellType = CellType15
        Me.spdKako_Sheet1.Cells.Get(6, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(6, 5).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(6, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType16
        '
        Picture59.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture59.TransparencyColor = System.Drawing.Color.Empty
        Picture59.TransparencyTolerance = 0
        CellType16.BackgroundImage = Picture59
        CellType16.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(6, 6).CellType = CellType16
        Me.spdKako_Sheet1.Cells.Get(6, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 6).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(6, 6).Value = "×"
        Me.spdKako_Sheet1.Cells.Get(6, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 7).BackColor = System.Drawing.Color.White
        '
        'CellType17
        '
        Picture60.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture60.TransparencyColor = System.Drawing.Color.Empty
        Picture60.TransparencyTolerance = 0
        CellType17.BackgroundImage = Picture60
        CellType17.DecimalPlaces = 2
        CellType17.MaximumValue = 99989999.99R
        CellType17.MinimumValue = -99999999.99R
        CellType17.Separator = ","
        CellType17.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(6, 7).CellType = CellType17
        Me.spdKako_Sheet1.Cells.Get(6, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(6, 7).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(6, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 8).BackColor = System.Drawing.Color.White
        '
        'CellType18
        '
        Picture61.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture61.TransparencyColor = System.Drawing.Color.Empty
        Picture61.TransparencyTolerance = 0
        CellType18.BackgroundImage = Picture61
        CellType18.DecimalPlaces = 2
        CellType18.DecimalSeparator = "."
        CellType18.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CellType18.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CellType18.NegativeRed = True
        CellType18.Separator = ","
        CellType18.ShowCurrencySymbol = False
        CellType18.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(6, 8).CellType = CellType18
        Me.spdKako_Sheet1.Cells.Get(6, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(6, 8).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(6, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(6, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType19
        '
        Picture62.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture62.TransparencyColor = System.Drawing.Color.Empty
        Picture62.TransparencyTolerance = 0
        CellType19.BackgroundImage = Picture62
        CellType19.DecimalPlaces = 0
        CellType19.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType19.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType19.NegativeRed = True
        CellType19.Separator = ","
        CellType19.ShowCurrencySymbol = False
        CellType19.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(6, 9).CellType = CellType19
        Me.spdKako_Sheet1.Cells.Get(6, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(6, 9).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(6, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '
        'CellType20
        '
        CellType20.DecimalPlaces = 0
        CellType20.MaximumValue = 10000000.0R
        CellType20.MinimumValue = -10000000.0R
        Me.spdKako_Sheet1.Cells.Get(7, 0).CellType = CellType20
        Me.spdKako_Sheet1.Cells.Get(7, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(7, 0).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(7, 0).Value = 301
        Me.spdKako_Sheet1.Cells.Get(7, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 1).TabStop = False
        '
        'CellType21
        '
        Picture63.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture63.TransparencyColor = System.Drawing.Color.Empty
        Picture63.TransparencyTolerance = 0
        CellType21.BackgroundImage = Picture63
        CellType21.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DoubleByte
        CellType21.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(7, 2).CellType = CellType21
        Me.spdKako_Sheet1.Cells.Get(7, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdKako_Sheet1.Cells.Get(7, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKako_Sheet1.Cells.Get(7, 2).Value = "トムソン・他"
        Me.spdKako_Sheet1.Cells.Get(7, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 3).BackColor = System.Drawing.Color.White
        '
        'CellType22
        '
        Picture64.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture64.TransparencyColor = System.Drawing.Color.Empty
        Picture64.TransparencyTolerance = 0
        CellType22.BackgroundImage = Picture64
        CellType22.DecimalPlaces = 0
        CellType22.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType22.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType22.NegativeRed = True
        CellType22.Separator = ","
        CellType22.ShowCurrencySymbol = False
        CellType22.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(7, 3).CellType = CellType22
        Me.spdKako_Sheet1.Cells.Get(7, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(7, 3).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(7, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 4).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(7, 4).Value = "t×"
        Me.spdKako_Sheet1.Cells.Get(7, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 5).BackColor = System.Drawing.Color.White
        '
        'CellType23
        '
        Picture65.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture65.TransparencyColor = System.Drawing.Color.Empty
        Picture65.TransparencyTolerance = 0
        CellType23.BackgroundImage = Picture65
        CellType23.DecimalPlaces = 0
        CellType23.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType23.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType23.NegativeRed = True
        CellType23.Separator = ","
        CellType23.ShowCurrencySymbol = False
        CellType23.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(7, 5).CellType = CellType23
        Me.spdKako_Sheet1.Cells.Get(7, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(7, 5).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(7, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType24
        '
        Picture66.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture66.TransparencyColor = System.Drawing.Color.Empty
        Picture66.TransparencyTolerance = 0
        CellType24.BackgroundImage = Picture66
        CellType24.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(7, 6).CellType = CellType24
        Me.spdKako_Sheet1.Cells.Get(7, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 6).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(7, 6).Value = "×"
        Me.spdKako_Sheet1.Cells.Get(7, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 7).BackColor = System.Drawing.Color.White
        '
        'CellType25
        '
        Picture67.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture67.TransparencyColor = System.Drawing.Color.Empty
        Picture67.TransparencyTolerance = 0
        CellType25.BackgroundImage = Picture67
        CellType25.DecimalPlaces = 2
        CellType25.MaximumValue = 99989999.99R
        CellType25.MinimumValue = -99999999.99R
        CellType25.Separator = ","
        CellType25.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(7, 7).CellType = CellType25
        Me.spdKako_Sheet1.Cells.Get(7, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(7, 7).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(7, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 8).BackColor = System.Drawing.Color.White
        '
        'CellType26
        '
        Picture68.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture68.TransparencyColor = System.Drawing.Color.Empty
        Picture68.TransparencyTolerance = 0
        CellType26.BackgroundImage = Picture68
        CellType26.DecimalPlaces = 2
        CellType26.DecimalSeparator = "."
        CellType26.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CellType26.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CellType26.NegativeRed = True
        CellType26.Separator = ","
        CellType26.ShowCurrencySymbol = False
        CellType26.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(7, 8).CellType = CellType26
        Me.spdKako_Sheet1.Cells.Get(7, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(7, 8).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(7, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(7, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType27
        '
        Picture69.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture69.TransparencyColor = System.Drawing.Color.Empty
        Picture69.TransparencyTolerance = 0
        CellType27.BackgroundImage = Picture69
        CellType27.DecimalPlaces = 0
        CellType27.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType27.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType27.NegativeRed = True
        CellType27.Separator = ","
        CellType27.ShowCurrencySymbol = False
        CellType27.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(7, 9).CellType = CellType27
        Me.spdKako_Sheet1.Cells.Get(7, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(7, 9).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(7, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '
        'CellType28
        '
        CellType28.DecimalPlaces = 0
        CellType28.MaximumValue = 10000000.0R
        CellType28.MinimumValue = -10000000.0R
        Me.spdKako_Sheet1.Cells.Get(8, 0).CellType = CellType28
        Me.spdKako_Sheet1.Cells.Get(8, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(8, 0).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(8, 0).Value = 501
        Me.spdKako_Sheet1.Cells.Get(8, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 1).TabStop = False
        '
        'CellType29
        '
        Picture70.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture70.TransparencyColor = System.Drawing.Color.Empty
        Picture70.TransparencyTolerance = 0
        CellType29.BackgroundImage = Picture70
        CellType29.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DoubleByte
        CellType29.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(8, 2).CellType = CellType29
        Me.spdKako_Sheet1.Cells.Get(8, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdKako_Sheet1.Cells.Get(8, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKako_Sheet1.Cells.Get(8, 2).Value = "トムソン・他"
        Me.spdKako_Sheet1.Cells.Get(8, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 3).BackColor = System.Drawing.Color.White
        '
        'CellType30
        '
        Picture71.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture71.TransparencyColor = System.Drawing.Color.Empty
        Picture71.TransparencyTolerance = 0
        CellType30.BackgroundImage = Picture71
        CellType30.DecimalPlaces = 0
        CellType30.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType30.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType30.NegativeRed = True
        CellType30.Separator = ","
        CellType30.ShowCurrencySymbol = False
        CellType30.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(8, 3).CellType = CellType30
        Me.spdKako_Sheet1.Cells.Get(8, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(8, 3).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(8, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 4).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(8, 4).Value = "t×"
        Me.spdKako_Sheet1.Cells.Get(8, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 5).BackColor = System.Drawing.Color.White
        '
        'CellType31
        '
        Picture72.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture72.TransparencyColor = System.Drawing.Color.Empty
        Picture72.TransparencyTolerance = 0
        CellType31.BackgroundImage = Picture72
        CellType31.DecimalPlaces = 0
        CellType31.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType31.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType31.NegativeRed = True
        CellType31.Separator = ","
        CellType31.ShowCurrencySymbol = False
        CellType31.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(8, 5).CellType = CellType31
        Me.spdKako_Sheet1.Cells.Get(8, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(8, 5).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(8, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType32
        '
        Picture73.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture73.TransparencyColor = System.Drawing.Color.Empty
        Picture73.TransparencyTolerance = 0
        CellType32.BackgroundImage = Picture73
        CellType32.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(8, 6).CellType = CellType32
        Me.spdKako_Sheet1.Cells.Get(8, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 6).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(8, 6).Value = "×"
        Me.spdKako_Sheet1.Cells.Get(8, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 7).BackColor = System.Drawing.Color.White
        '
        'CellType33
        '
        Picture74.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture74.TransparencyColor = System.Drawing.Color.Empty
        Picture74.TransparencyTolerance = 0
        CellType33.BackgroundImage = Picture74
        CellType33.DecimalPlaces = 2
        CellType33.MaximumValue = 99989999.99R
        CellType33.MinimumValue = -99999999.99R
        CellType33.Separator = ","
        CellType33.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(8, 7).CellType = CellType33
        Me.spdKako_Sheet1.Cells.Get(8, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(8, 7).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(8, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 8).BackColor = System.Drawing.Color.White
        '
        'CellType34
        '
        Picture75.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture75.TransparencyColor = System.Drawing.Color.Empty
        Picture75.TransparencyTolerance = 0
        CellType34.BackgroundImage = Picture75
        CellType34.DecimalPlaces = 2
        CellType34.DecimalSeparator = "."
        CellType34.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CellType34.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CellType34.NegativeRed = True
        CellType34.Separator = ","
        CellType34.ShowCurrencySymbol = False
        CellType34.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(8, 8).CellType = CellType34
        Me.spdKako_Sheet1.Cells.Get(8, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(8, 8).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(8, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(8, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType35
        '
        Picture76.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture76.TransparencyColor = System.Drawing.Color.Empty
        Picture76.TransparencyTolerance = 0
        CellType35.BackgroundImage = Picture76
        CellType35.DecimalPlaces = 0
        CellType35.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType35.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType35.NegativeRed = True
        CellType35.Separator = ","
        CellType35.ShowCurrencySymbol = False
        CellType35.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(8, 9).CellType = CellType35
        Me.spdKako_Sheet1.Cells.Get(8, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(8, 9).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(8, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '
        'CellType36
        '
        CellType36.DecimalPlaces = 0
        CellType36.MaximumValue = 10000000.0R
        CellType36.MinimumValue = -10000000.0R
        Me.spdKako_Sheet1.Cells.Get(9, 0).CellType = CellType36
        Me.spdKako_Sheet1.Cells.Get(9, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(9, 0).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(9, 0).Value = 501
        Me.spdKako_Sheet1.Cells.Get(9, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 1).TabStop = False
        '
        'CellType37
        '
        Picture77.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture77.TransparencyColor = System.Drawing.Color.Empty
        Picture77.TransparencyTolerance = 0
        CellType37.BackgroundImage = Picture77
        CellType37.CharacterSet = FarPoint.Win.Spread.CellType.CharacterSet.DoubleByte
        CellType37.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(9, 2).CellType = CellType37
        Me.spdKako_Sheet1.Cells.Get(9, 2).Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spdKako_Sheet1.Cells.Get(9, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spdKako_Sheet1.Cells.Get(9, 2).Value = "トムソン・他"
        Me.spdKako_Sheet1.Cells.Get(9, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 3).BackColor = System.Drawing.Color.White
        '
        'CellType38
        '
        Picture78.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture78.TransparencyColor = System.Drawing.Color.Empty
        Picture78.TransparencyTolerance = 0
        CellType38.BackgroundImage = Picture78
        CellType38.DecimalPlaces = 0
        CellType38.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType38.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType38.NegativeRed = True
        CellType38.Separator = ","
        CellType38.ShowCurrencySymbol = False
        CellType38.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(9, 3).CellType = CellType38
        Me.spdKako_Sheet1.Cells.Get(9, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(9, 3).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(9, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 4).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(9, 4).Value = "t×"
        Me.spdKako_Sheet1.Cells.Get(9, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 5).BackColor = System.Drawing.Color.White
        '
        'CellType39
        '
        Picture79.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture79.TransparencyColor = System.Drawing.Color.Empty
        Picture79.TransparencyTolerance = 0
        CellType39.BackgroundImage = Picture79
        CellType39.DecimalPlaces = 0
        CellType39.MaximumValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        CellType39.MinimumValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        CellType39.NegativeRed = True
        CellType39.Separator = ","
        CellType39.ShowCurrencySymbol = False
        CellType39.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(9, 5).CellType = CellType39
        Me.spdKako_Sheet1.Cells.Get(9, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(9, 5).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(9, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        '
        'CellType40
        '
        Picture80.AlignVert = FarPoint.Win.VerticalAlignment.Center
        Picture80.TransparencyColor = System.Drawing.Color.Empty
        Picture80.TransparencyTolerance = 0
        CellType40.BackgroundImage = Picture80
        CellType40.MaxLength = 30
        Me.spdKako_Sheet1.Cells.Get(9, 6).CellType = CellType40
        Me.spdKako_Sheet1.Cells.Get(9, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 6).TabStop = False
        Me.spdKako_Sheet1.Cells.Get(9, 6).Value = "×"
        Me.spdKako_Sheet1.Cells.Get(9, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 7).BackColor = System.Drawing.Color.White
        '
        'CellType41
        '
        Picture81.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture81.TransparencyColor = System.Drawing.Color.Empty
        Picture81.TransparencyTolerance = 0
        CellType41.BackgroundImage = Picture81
        CellType41.DecimalPlaces = 2
        CellType41.MaximumValue = 99989999.99R
        CellType41.MinimumValue = -99999999.99R
        CellType41.Separator = ","
        CellType41.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(9, 7).CellType = CellType41
        Me.spdKako_Sheet1.Cells.Get(9, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(9, 7).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(9, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 8).BackColor = System.Drawing.Color.White
        '
        'CellType42
        '
        Picture82.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Picture82.TransparencyColor = System.Drawing.Color.Empty
        Picture82.TransparencyTolerance = 0
        CellType42.BackgroundImage = Picture82
        CellType42.DecimalPlaces = 2
        CellType42.DecimalSeparator = "."
        CellType42.MaximumValue = New Decimal(New Integer() {1410065407, 2, 0, 131072})
        CellType42.MinimumValue = New Decimal(New Integer() {1410065407, 2, 0, -2147352576})
        CellType42.NegativeRed = True
        CellType42.Separator = ","
        CellType42.ShowCurrencySymbol = False
        CellType42.ShowSeparator = True
        Me.spdKako_Sheet1.Cells.Get(9, 8).CellType = CellType42
        Me.spdKako_Sheet1.Cells.Get(9, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spdKako_Sheet1.Cells.Get(9, 8).TabStop = True
        Me.spdKako_Sheet1.Cells.Get(9, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spdKako_Sheet1.Cells.Get(9, 9).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    End Sub

End Class
