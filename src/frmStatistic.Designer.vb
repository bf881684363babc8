<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatistic
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim AxisX1 As GraphicsServer.GSNet.Charting.AxisX = New GraphicsServer.GSNet.Charting.AxisX
        Dim AxisXPrime1 As GraphicsServer.GSNet.Charting.AxisXPrime = New GraphicsServer.GSNet.Charting.AxisXPrime
        Dim AxisY1 As GraphicsServer.GSNet.Charting.AxisY = New GraphicsServer.GSNet.Charting.AxisY
        Dim AxisYPrime1 As GraphicsServer.GSNet.Charting.AxisYPrime = New GraphicsServer.GSNet.Charting.AxisYPrime
        Dim SeriesDrawing1 As GraphicsServer.GSNet.Charting.SeriesDrawing = New GraphicsServer.GSNet.Charting.SeriesDrawing
        Me.numIntervals = New System.Windows.Forms.NumericUpDown
        Me.label1 = New System.Windows.Forms.Label
        Me.gsNetWinChart1 = New GraphicsServer.GSNet.Charting.VBChartWin
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.cmdFechar = New System.Windows.Forms.Button
        Me.FoundaStatFreeMainWin1 = New FoundaStat.FoundaStatFreeMainWin
        Me.cmdVizualizarDados = New System.Windows.Forms.Button
        Me.lblIntervalo = New System.Windows.Forms.Label
        CType(Me.numIntervals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gsNetWinChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'numIntervals
        '
        Me.numIntervals.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numIntervals.Location = New System.Drawing.Point(429, 262)
        Me.numIntervals.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.numIntervals.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numIntervals.Name = "numIntervals"
        Me.numIntervals.Size = New System.Drawing.Size(40, 20)
        Me.numIntervals.TabIndex = 6
        Me.numIntervals.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'label1
        '
        Me.label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.label1.BackColor = System.Drawing.Color.White
        Me.label1.Location = New System.Drawing.Point(359, 267)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(64, 15)
        Me.label1.TabIndex = 7
        Me.label1.Text = "Intervalo:"
        '
        'gsNetWinChart1
        '
        Me.gsNetWinChart1.AlternateContextMenu = Nothing
        Me.gsNetWinChart1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gsNetWinChart1.Chart.Background.Color = System.Drawing.Color.Transparent
        Me.gsNetWinChart1.Chart.Border.BorderType = GraphicsServer.GSNet.Charting.BorderType.Etched
        Me.gsNetWinChart1.Chart.ChartEventsToEnable.EnableChartMouseClickEvent = True
        Me.gsNetWinChart1.Chart.ChartTitle.Anchor = GraphicsServer.GSNet.Charting.GSAnchorStyles.Alignment_Top_HorizontalCenter_Vertical_Outside
        Me.gsNetWinChart1.Chart.ChartTitle.Background.Color = System.Drawing.Color.Gold
        Me.gsNetWinChart1.Chart.ChartTitle.Background.GradientEndColor = System.Drawing.Color.Gold
        Me.gsNetWinChart1.Chart.ChartTitle.Border.BorderType = GraphicsServer.GSNet.Charting.BorderType.Etched
        Me.gsNetWinChart1.Chart.ChartTitle.Border.EdgeEffectType = GraphicsServer.GSNet.Charting.EdgeEffectType.Raised
        Me.gsNetWinChart1.Chart.ChartTitle.Location = New System.Drawing.Point(196, 6)
        Me.gsNetWinChart1.Chart.ChartTitle.Size = New System.Drawing.Size(82, 20)
        Me.gsNetWinChart1.Chart.ChartTitle.Text = "Histograma"
        Me.gsNetWinChart1.Chart.ChartTitle.TextFormat.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.gsNetWinChart1.Chart.ChartTitle.TextFormat.HorizontalAlignment = System.Drawing.StringAlignment.Center
        Me.gsNetWinChart1.Chart.ChartTitle.TextFormat.VerticalAlignment = System.Drawing.StringAlignment.Center
        Me.gsNetWinChart1.Chart.ChartType = GraphicsServer.GSNet.Charting.ChartType.Histogram
        Me.gsNetWinChart1.Chart.Grid.Anchor = GraphicsServer.GSNet.Charting.GSAnchorStyles.Alignment_Left_HorizontalCenter_Vertical_Stretch
        Me.gsNetWinChart1.Chart.Grid.Axis3DX.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.None
        CType(Me.gsNetWinChart1.Chart.Grid.Axis3DX, GraphicsServer.GSNet.Charting.AxisLinear).MajorTickInterval = 1
        Me.gsNetWinChart1.Chart.Grid.Axis3DY.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.MajorTick
        Me.gsNetWinChart1.Chart.Grid.Axis3DY.LabelFormatMask = "#0."
        CType(Me.gsNetWinChart1.Chart.Grid.Axis3DY, GraphicsServer.GSNet.Charting.AxisLinear).MajorTickCount = 5
        Me.gsNetWinChart1.Chart.Grid.Axis3DZ.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.None
        Me.gsNetWinChart1.Chart.Grid.AxisAngular.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.MajorTick
        Me.gsNetWinChart1.Chart.Grid.AxisAngular.GridLineEndRadius = -1
        Me.gsNetWinChart1.Chart.Grid.AxisAngular.GridLineStartRadius = -1
        Me.gsNetWinChart1.Chart.Grid.AxisBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.GradientAxial
        Me.gsNetWinChart1.Chart.Grid.AxisBackground.GradientEndColor = System.Drawing.Color.Gold
        Me.gsNetWinChart1.Chart.Grid.AxisBackground.GradientStartColor = System.Drawing.Color.PaleTurquoise
        Me.gsNetWinChart1.Chart.Grid.AxisBackground.GradientStyle = GraphicsServer.GSNet.Charting.GradientType.Vertical
        Me.gsNetWinChart1.Chart.Grid.AxisPie.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.None
        Me.gsNetWinChart1.Chart.Grid.AxisRadar.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.MajorTick
        Me.gsNetWinChart1.Chart.Grid.AxisRadial.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.MajorTick
        AxisX1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.None
        CType(AxisX1, GraphicsServer.GSNet.Charting.Axis2DLinear).AxisPosition = GraphicsServer.GSNet.Charting.AxisPositionType.MinimumValue
        CType(AxisX1, GraphicsServer.GSNet.Charting.AxisLinear).IsGapAligned = True
        AxisX1.LabelProperties.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        AxisX1.LabelProperties.RotateAngle = 30
        CType(AxisX1, GraphicsServer.GSNet.Charting.AxisLinear).MajorTickInterval = 1
        Me.gsNetWinChart1.Chart.Grid.AxisX = AxisX1
        AxisXPrime1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.None
        CType(AxisXPrime1, GraphicsServer.GSNet.Charting.AxisLinear).IsGapAligned = True
        Me.gsNetWinChart1.Chart.Grid.AxisXPrime = AxisXPrime1
        AxisY1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.MajorTick
        CType(AxisY1, GraphicsServer.GSNet.Charting.Axis2DLinear).AxisPosition = GraphicsServer.GSNet.Charting.AxisPositionType.MinimumValue
        AxisY1.LabelFormatMask = "#0."
        CType(AxisY1, GraphicsServer.GSNet.Charting.AxisLinear).MajorTickCount = 5
        Me.gsNetWinChart1.Chart.Grid.AxisY = AxisY1
        AxisYPrime1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.MajorTick
        Me.gsNetWinChart1.Chart.Grid.AxisYPrime = AxisYPrime1
        Me.gsNetWinChart1.Chart.Grid.Background.Transparency = 100
        Me.gsNetWinChart1.Chart.Grid.Cage.Outline.Color = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.gsNetWinChart1.Chart.Grid.Cage.WallBack.ExteriorBackground.Color = System.Drawing.Color.LightGray
        Me.gsNetWinChart1.Chart.Grid.Cage.WallBack.ExteriorBackground.Transparency = 65
        Me.gsNetWinChart1.Chart.Grid.Cage.WallBack.IsVisible = True
        Me.gsNetWinChart1.Chart.Grid.Cage.WallBottom.ExteriorBackground.Color = System.Drawing.Color.LightGray
        Me.gsNetWinChart1.Chart.Grid.Cage.WallBottom.ExteriorBackground.Transparency = 65
        Me.gsNetWinChart1.Chart.Grid.Cage.WallBottom.IsVisible = True
        Me.gsNetWinChart1.Chart.Grid.Cage.WallFront.ExteriorBackground.Color = System.Drawing.Color.LightGray
        Me.gsNetWinChart1.Chart.Grid.Cage.WallFront.ExteriorBackground.Transparency = 65
        Me.gsNetWinChart1.Chart.Grid.Cage.WallFront.IsVisible = False
        Me.gsNetWinChart1.Chart.Grid.Cage.WallLeft.ExteriorBackground.Color = System.Drawing.Color.LightGray
        Me.gsNetWinChart1.Chart.Grid.Cage.WallLeft.ExteriorBackground.Transparency = 65
        Me.gsNetWinChart1.Chart.Grid.Cage.WallLeft.IsVisible = True
        Me.gsNetWinChart1.Chart.Grid.Cage.WallRight.ExteriorBackground.Color = System.Drawing.Color.LightGray
        Me.gsNetWinChart1.Chart.Grid.Cage.WallRight.ExteriorBackground.Transparency = 65
        Me.gsNetWinChart1.Chart.Grid.Cage.WallRight.IsVisible = False
        Me.gsNetWinChart1.Chart.Grid.Cage.WallThickness = 8
        Me.gsNetWinChart1.Chart.Grid.Cage.WallTop.ExteriorBackground.Color = System.Drawing.Color.LightGray
        Me.gsNetWinChart1.Chart.Grid.Cage.WallTop.ExteriorBackground.Transparency = 65
        Me.gsNetWinChart1.Chart.Grid.Cage.WallTop.IsVisible = False
        Me.gsNetWinChart1.Chart.Grid.Location = New System.Drawing.Point(5, 22)
        Me.gsNetWinChart1.Chart.Grid.MarginAxisBottom = 65
        Me.gsNetWinChart1.Chart.Grid.Size = New System.Drawing.Size(478, 244)
        Me.gsNetWinChart1.Chart.Grid.SurfaceChart.SideWallsFill.Color = System.Drawing.Color.PaleGoldenrod
        Me.gsNetWinChart1.Chart.Legend.Anchor = GraphicsServer.GSNet.Charting.GSAnchorStyles.Alignment_Right_HorizontalCenter_Vertical_TopOutside
        Me.gsNetWinChart1.Chart.Legend.Border.BorderType = GraphicsServer.GSNet.Charting.BorderType.Etched
        Me.gsNetWinChart1.Chart.Legend.IsVisible = False
        Me.gsNetWinChart1.Chart.Legend.Location = New System.Drawing.Point(355, 15)
        Me.gsNetWinChart1.Chart.Legend.Size = New System.Drawing.Size(115, 0)
        Me.gsNetWinChart1.Chart.Legend.TextFormat.HorizontalAlignment = System.Drawing.StringAlignment.Center
        Me.gsNetWinChart1.Chart.Legend.TextFormat.VerticalAlignment = System.Drawing.StringAlignment.Center
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.SlateGray)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.DarkGoldenrod)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.Orange)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.DarkViolet)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.LimeGreen)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.Yellow)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.Blue)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.Salmon)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.MediumSeaGreen)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.Violet)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.LightSkyBlue)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.GreenYellow)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.DarkRed)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.Gold)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.MediumSlateBlue)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.DarkGoldenrod)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.LightGray)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.Black)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.OldLace)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.DarkGray)
        Me.gsNetWinChart1.Chart.SeriesDefaults.MarkerFillType = GraphicsServer.GSNet.Charting.MarkerFillType.Color
        SeriesDrawing1.LinesOn = True
        SeriesDrawing1.MarkerFill.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.GradientAxial
        SeriesDrawing1.MarkerFill.Color = System.Drawing.Color.SlateGray
        SeriesDrawing1.MarkerFill.GradientEndColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(144, Byte), Integer))
        SeriesDrawing1.MarkerFill.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(144, Byte), Integer))
        SeriesDrawing1.MarkerFill.GradientStyle = GraphicsServer.GSNet.Charting.GradientType.UpDiagonal
        SeriesDrawing1.MarkerFill.PatternBackgroundColor = System.Drawing.Color.SlateGray
        SeriesDrawing1.MarkerFill.PatternForegroundColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(72, Byte), Integer))
        SeriesDrawing1.MarkerLine.Color = System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(144, Byte), Integer))
        SeriesDrawing1.MarkerOutlineEnabled = True
        SeriesDrawing1.MarkerType = GraphicsServer.GSNet.Charting.MarkerType.Rectangle
        SeriesDrawing1.SeriesName = "Series 1"
        SeriesDrawing1.Symbol.Background.Color = System.Drawing.Color.SlateGray
        SeriesDrawing1.Symbol.Background.GradientEndColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(144, Byte), Integer))
        SeriesDrawing1.Symbol.Background.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(144, Byte), Integer))
        SeriesDrawing1.Symbol.Background.PatternBackgroundColor = System.Drawing.Color.SlateGray
        SeriesDrawing1.Symbol.Background.PatternForegroundColor = System.Drawing.Color.FromArgb(CType(CType(56, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(72, Byte), Integer))
        SeriesDrawing1.Symbol.PatternColor = System.Drawing.Color.SlateGray
        SeriesDrawing1.Symbol.Shape = GraphicsServer.GSNet.Charting.SymbolShape.RoundedBox
        Me.gsNetWinChart1.Chart.SeriesDrawingList.Add(SeriesDrawing1)
        Me.gsNetWinChart1.Chart.Size = New System.Drawing.Size(482, 297)
        Me.gsNetWinChart1.Location = New System.Drawing.Point(0, 2)
        Me.gsNetWinChart1.LockChartObjects = True
        Me.gsNetWinChart1.Name = "gsNetWinChart1"
        Me.gsNetWinChart1.Size = New System.Drawing.Size(482, 297)
        Me.gsNetWinChart1.TabIndex = 5
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.ItemValue, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.LegendLabel, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.ItemLabel, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.BarStartValue, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.BarStartValueLabel, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.PieSliceSize, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.BarEndValue, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.BarLowHighBarLabel, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.BarEndValueLabel, Me.gsNetWinChart1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.gsNetWinChart1.Chart.ReconcileDataAndRecalcForCodeGen()
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(0, 300)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(482, 189)
        Me.TextBox1.TabIndex = 8
        '
        'cmdFechar
        '
        Me.cmdFechar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFechar.Location = New System.Drawing.Point(406, 455)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(75, 26)
        Me.cmdFechar.TabIndex = 9
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.UseVisualStyleBackColor = True
        '
        'FoundaStatFreeMainWin1
        '
        Me.FoundaStatFreeMainWin1.Location = New System.Drawing.Point(286, 2)
        Me.FoundaStatFreeMainWin1.Name = "FoundaStatFreeMainWin1"
        Me.FoundaStatFreeMainWin1.Size = New System.Drawing.Size(177, 18)
        Me.FoundaStatFreeMainWin1.TabIndex = 10
        Me.FoundaStatFreeMainWin1.Visible = False
        '
        'cmdVizualizarDados
        '
        Me.cmdVizualizarDados.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdVizualizarDados.Location = New System.Drawing.Point(407, 423)
        Me.cmdVizualizarDados.Name = "cmdVizualizarDados"
        Me.cmdVizualizarDados.Size = New System.Drawing.Size(75, 26)
        Me.cmdVizualizarDados.TabIndex = 11
        Me.cmdVizualizarDados.Text = "Ver Dados"
        Me.cmdVizualizarDados.UseVisualStyleBackColor = True
        '
        'lblIntervalo
        '
        Me.lblIntervalo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblIntervalo.BackColor = System.Drawing.Color.White
        Me.lblIntervalo.Location = New System.Drawing.Point(12, 267)
        Me.lblIntervalo.Name = "lblIntervalo"
        Me.lblIntervalo.Size = New System.Drawing.Size(170, 15)
        Me.lblIntervalo.TabIndex = 12
        Me.lblIntervalo.Text = "Intervalo:"
        '
        'frmStatistic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 493)
        Me.Controls.Add(Me.lblIntervalo)
        Me.Controls.Add(Me.cmdVizualizarDados)
        Me.Controls.Add(Me.FoundaStatFreeMainWin1)
        Me.Controls.Add(Me.cmdFechar)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.numIntervals)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.gsNetWinChart1)
        Me.Name = "frmStatistic"
        Me.Text = "Estatística"
        CType(Me.numIntervals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gsNetWinChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents numIntervals As System.Windows.Forms.NumericUpDown
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents gsNetWinChart1 As GraphicsServer.GSNet.Charting.VBChartWin
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents FoundaStatFreeMainWin1 As FoundaStat.FoundaStatFreeMainWin
    Friend WithEvents cmdVizualizarDados As System.Windows.Forms.Button
    Friend WithEvents lblIntervalo As System.Windows.Forms.Label

End Class
