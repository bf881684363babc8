<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraficoAquisicao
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
        Me.components = New System.ComponentModel.Container
        Dim GridTopTitle As GraphicsServer.GSNet.Charting.Annotation = New GraphicsServer.GSNet.Charting.Annotation
        Dim GridLeftTitle As GraphicsServer.GSNet.Charting.Annotation = New GraphicsServer.GSNet.Charting.Annotation
        Dim AxisX1 As GraphicsServer.GSNet.Charting.AxisX = New GraphicsServer.GSNet.Charting.AxisX
        Dim AxisXPrime1 As GraphicsServer.GSNet.Charting.AxisXPrime = New GraphicsServer.GSNet.Charting.AxisXPrime
        Dim AxisY1 As GraphicsServer.GSNet.Charting.AxisY = New GraphicsServer.GSNet.Charting.AxisY
        Dim AxisYPrime1 As GraphicsServer.GSNet.Charting.AxisYPrime = New GraphicsServer.GSNet.Charting.AxisYPrime
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim SeriesDrawing1 As GraphicsServer.GSNet.Charting.SeriesDrawing = New GraphicsServer.GSNet.Charting.SeriesDrawing
        Dim SeriesDrawing2 As GraphicsServer.GSNet.Charting.SeriesDrawing = New GraphicsServer.GSNet.Charting.SeriesDrawing
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        Me.VbChartWin1 = New GraphicsServer.GSNet.Charting.VBChartWin
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.gbApagaAmostra = New System.Windows.Forms.GroupBox
        Me.cmdExcluirAmostra = New System.Windows.Forms.Button
        Me.gbVisualizacao = New System.Windows.Forms.GroupBox
        Me.optLinha2d = New System.Windows.Forms.RadioButton
        Me.optScatter = New System.Windows.Forms.RadioButton
        Me.gbDadosGerais = New System.Windows.Forms.GroupBox
        Me.cmdAlterarLong = New System.Windows.Forms.Button
        Me.lblRPCalculado = New System.Windows.Forms.Label
        Me.lblRP_Calc = New System.Windows.Forms.Label
        Me.lblTipoAmostragem = New System.Windows.Forms.Label
        Me.lblProfRPMax = New System.Windows.Forms.Label
        Me.lblLabelProfRPMax = New System.Windows.Forms.Label
        Me.lblLabelTipoAmostragem = New System.Windows.Forms.Label
        Me.lblRPMax = New System.Windows.Forms.Label
        Me.lblLabelRPMax = New System.Windows.Forms.Label
        Me.lblProfMaxima = New System.Windows.Forms.Label
        Me.lblLabelProfMax = New System.Windows.Forms.Label
        Me.lblTipoCone = New System.Windows.Forms.Label
        Me.lblLabelTipoCone = New System.Windows.Forms.Label
        Me.lblLongitude = New System.Windows.Forms.Label
        Me.lblLabelLongitude = New System.Windows.Forms.Label
        Me.lblLatitude = New System.Windows.Forms.Label
        Me.lblLabelLatitude = New System.Windows.Forms.Label
        Me.lblDataHoraLocal = New System.Windows.Forms.Label
        Me.lblLabelDataHoraLocal = New System.Windows.Forms.Label
        Me.cmbNomePonto = New System.Windows.Forms.ComboBox
        Me.lblNomePonto = New System.Windows.Forms.Label
        Me.cmbNumPonto = New System.Windows.Forms.ComboBox
        Me.lblNumponto = New System.Windows.Forms.Label
        Me.txtNomePonto = New System.Windows.Forms.TextBox
        Me.gbAquisicoes = New System.Windows.Forms.GroupBox
        Me.cmdAtualizar = New System.Windows.Forms.Button
        Me.CmdEditar = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSair = New System.Windows.Forms.Button
        Me.lblInterAquis = New System.Windows.Forms.Label
        Me.lblNumAqui = New System.Windows.Forms.Label
        Me.lblInterAqui = New System.Windows.Forms.Label
        Me.lblAqui = New System.Windows.Forms.Label
        Me.dgAquisicao = New System.Windows.Forms.DataGridView
        Me.ZoomOut = New System.Windows.Forms.Button
        Me.hScrollBar = New System.Windows.Forms.HScrollBar
        Me.vScrollBar = New System.Windows.Forms.VScrollBar
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.VbChartWin1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.gbApagaAmostra.SuspendLayout()
        Me.gbVisualizacao.SuspendLayout()
        Me.gbDadosGerais.SuspendLayout()
        Me.gbAquisicoes.SuspendLayout()
        CType(Me.dgAquisicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'VbChartWin1
        '
        Me.VbChartWin1.AlternateContextMenu = Nothing
        GridTopTitle.Background.Transparency = 100
        GridTopTitle.CoupleToEdge = GraphicsServer.GSNet.Charting.CoupleToEdge.Top
        GridTopTitle.CoupleToObject = GraphicsServer.GSNet.Charting.CoupleToObject.[Grid]
        GridTopTitle.Location = New System.Drawing.Point(-59, 7)
        GridTopTitle.Name = "GridTopTitle"
        GridTopTitle.Size = New System.Drawing.Size(675, 20)
        GridTopTitle.Text = "Resistência mecânica à penetração [MPa]"
        GridTopTitle.TextFormat.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        GridTopTitle.TextFormat.HorizontalAlignment = System.Drawing.StringAlignment.Center
        GridTopTitle.TextFormat.VerticalAlignment = System.Drawing.StringAlignment.Center
        GridLeftTitle.Background.Transparency = 100
        GridLeftTitle.CoupleToEdge = GraphicsServer.GSNet.Charting.CoupleToEdge.Left
        GridLeftTitle.CoupleToObject = GraphicsServer.GSNet.Charting.CoupleToObject.[Grid]
        GridLeftTitle.Location = New System.Drawing.Point(6, 48)
        GridLeftTitle.Name = "GridLeftTitle"
        GridLeftTitle.Size = New System.Drawing.Size(20, 429)
        GridLeftTitle.Text = "Profundidade [mm]"
        GridLeftTitle.TextFormat.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        GridLeftTitle.TextFormat.HorizontalAlignment = System.Drawing.StringAlignment.Center
        GridLeftTitle.TextFormat.RotateAngle = 270.0!
        GridLeftTitle.TextFormat.VerticalAlignment = System.Drawing.StringAlignment.Center
        Me.VbChartWin1.Chart.AnnotationList.Add(GridTopTitle)
        Me.VbChartWin1.Chart.AnnotationList.Add(GridLeftTitle)
        Me.VbChartWin1.Chart.Background.Color = System.Drawing.SystemColors.Window
        Me.VbChartWin1.Chart.Background.GradientEndColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.VbChartWin1.Chart.Background.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.VbChartWin1.Chart.ChartTitle.Anchor = GraphicsServer.GSNet.Charting.GSAnchorStyles.Top
        Me.VbChartWin1.Chart.ChartTitle.Background.Transparency = 100
        Me.VbChartWin1.Chart.ChartTitle.Location = New System.Drawing.Point(176, 4)
        Me.VbChartWin1.Chart.ChartTitle.Size = New System.Drawing.Size(198, 27)
        Me.VbChartWin1.Chart.ChartTitle.Text = ""
        Me.VbChartWin1.Chart.ChartTitle.TextFormat.Font = New System.Drawing.Font("Arial", 32.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.VbChartWin1.Chart.ChartTitle.TextFormat.HorizontalAlignment = System.Drawing.StringAlignment.Center
        Me.VbChartWin1.Chart.ChartTitle.TextFormat.VerticalAlignment = System.Drawing.StringAlignment.Center
        Me.VbChartWin1.Chart.Grid.Anchor = GraphicsServer.GSNet.Charting.GSAnchorStyles.LeftRightBottomTop
        Me.VbChartWin1.Chart.Grid.Axis3DX.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Off
        Me.VbChartWin1.Chart.Grid.Axis3DX.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Axis3DX.GridLineProperties.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Axis3DX.GridLinesOn = True
        CType(Me.VbChartWin1.Chart.Grid.Axis3DX, GraphicsServer.GSNet.Charting.AxisLinear).MajorTickInterval = 1
        Me.VbChartWin1.Chart.Grid.Axis3DY.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Major
        Me.VbChartWin1.Chart.Grid.Axis3DY.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Axis3DY.GridLineProperties.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Axis3DY.GridLinesOn = True
        Me.VbChartWin1.Chart.Grid.Axis3DY.LabelFormatMask = "#0."
        CType(Me.VbChartWin1.Chart.Grid.Axis3DY, GraphicsServer.GSNet.Charting.AxisLinear).MajorTickCount = 5
        Me.VbChartWin1.Chart.Grid.Axis3DZ.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Off
        Me.VbChartWin1.Chart.Grid.Axis3DZ.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Axis3DZ.GridLineProperties.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Axis3DZ.GridLinesOn = True
        Me.VbChartWin1.Chart.Grid.AxisAngular.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Major
        Me.VbChartWin1.Chart.Grid.AxisAngular.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.AxisAngular.GridLineEndRadius = -1
        Me.VbChartWin1.Chart.Grid.AxisAngular.GridLineStartRadius = -1
        Me.VbChartWin1.Chart.Grid.AxisAngular.LineWidth = 2
        Me.VbChartWin1.Chart.Grid.AxisBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.AxisBackground.GradientStartColor = System.Drawing.Color.Transparent
        Me.VbChartWin1.Chart.Grid.AxisBackgroundEnabled = True
        Me.VbChartWin1.Chart.Grid.AxisFunnel.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.AxisPie.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Off
        Me.VbChartWin1.Chart.Grid.AxisPie.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.AxisRadar.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Major
        Me.VbChartWin1.Chart.Grid.AxisRadar.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.AxisRadar.LineWidth = 2
        Me.VbChartWin1.Chart.Grid.AxisRadial.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Major
        Me.VbChartWin1.Chart.Grid.AxisRadial.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.AxisRadial.LineWidth = 2
        AxisX1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Major
        AxisX1.AxisPosition = GraphicsServer.GSNet.Charting.AxisPositionType.Near
        AxisX1.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisX1.GridLineProperties.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisX1.GridLineProperties.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        AxisX1.GridLinesOn = True
        AxisX1.LineWidth = 2
        AxisX1.MajorTickInterval = 1
        Me.VbChartWin1.Chart.Grid.AxisX = AxisX1
        AxisXPrime1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Off
        AxisXPrime1.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisXPrime1.GridLineProperties.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisXPrime1.LineWidth = 2
        Me.VbChartWin1.Chart.Grid.AxisXPrime = AxisXPrime1
        AxisY1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Major
        AxisY1.AxisPosition = GraphicsServer.GSNet.Charting.AxisPositionType.Near
        AxisY1.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisY1.GridLineProperties.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisY1.GridLineProperties.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
        AxisY1.GridLinesOn = True
        AxisY1.LabelFormatMask = "#0."
        AxisY1.LineWidth = 2
        AxisY1.MajorTickCount = 5
        Me.VbChartWin1.Chart.Grid.AxisY = AxisY1
        AxisYPrime1.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Major
        AxisYPrime1.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisYPrime1.GridLineProperties.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        AxisYPrime1.LineWidth = 2
        Me.VbChartWin1.Chart.Grid.AxisYPrime = AxisYPrime1
        Me.VbChartWin1.Chart.Grid.Background.Transparency = 100
        Me.VbChartWin1.Chart.Grid.Cage.Outline.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallBack.ExteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallBack.ExteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallBack.ExteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallBack.InteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallBack.InteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallBack.InteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallBack.IsVisible = True
        Me.VbChartWin1.Chart.Grid.Cage.WallBottom.ExteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallBottom.ExteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallBottom.ExteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallBottom.InteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallBottom.InteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallBottom.InteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallBottom.IsVisible = True
        Me.VbChartWin1.Chart.Grid.Cage.WallFront.ExteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallFront.ExteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallFront.ExteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallFront.InteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallFront.InteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallFront.InteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallFront.IsVisible = False
        Me.VbChartWin1.Chart.Grid.Cage.WallLeft.ExteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallLeft.ExteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallLeft.ExteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallLeft.InteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallLeft.InteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallLeft.InteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallLeft.IsVisible = True
        Me.VbChartWin1.Chart.Grid.Cage.WallRight.ExteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallRight.ExteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallRight.ExteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallRight.InteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallRight.InteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallRight.InteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallRight.IsVisible = False
        Me.VbChartWin1.Chart.Grid.Cage.WallThickness = 8
        Me.VbChartWin1.Chart.Grid.Cage.WallTop.ExteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallTop.ExteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallTop.ExteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallTop.InteriorBackground.BackgroundType = GraphicsServer.GSNet.Charting.BackgroundType.Gradient
        Me.VbChartWin1.Chart.Grid.Cage.WallTop.InteriorBackground.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Grid.Cage.WallTop.InteriorBackground.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Grid.Cage.WallTop.IsVisible = False
        Me.VbChartWin1.Chart.Grid.Location = New System.Drawing.Point(13, 4)
        Me.VbChartWin1.Chart.Grid.Size = New System.Drawing.Size(530, 519)
        Me.VbChartWin1.Chart.Grid.SurfaceChart.SideWallsFill.Color = System.Drawing.Color.PaleGoldenrod
        Me.VbChartWin1.Chart.Legend.Anchor = GraphicsServer.GSNet.Charting.GSAnchorStyles.Bottom
        Me.VbChartWin1.Chart.Legend.AutoTextColor = False
        Me.VbChartWin1.Chart.Legend.Background.GradientEndColor = System.Drawing.Color.White
        Me.VbChartWin1.Chart.Legend.Background.GradientStartColor = System.Drawing.Color.Transparent
        Me.VbChartWin1.Chart.Legend.Background.Transparency = 100
        Me.VbChartWin1.Chart.Legend.Border.SimpleColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.VbChartWin1.Chart.Legend.Border.SimpleWidth = 2
        Me.VbChartWin1.Chart.Legend.BoxMode = GraphicsServer.GSNet.Charting.LegendBoxMode.Regular
        Me.VbChartWin1.Chart.Legend.BoxSize = New System.Drawing.Size(10, 10)
        Me.VbChartWin1.Chart.Legend.IsVisible = False
        Me.VbChartWin1.Chart.Legend.Location = New System.Drawing.Point(449, 129)
        Me.VbChartWin1.Chart.Legend.MarginLeft = 60
        Me.VbChartWin1.Chart.Legend.Size = New System.Drawing.Size(97, 64)
        Me.VbChartWin1.Chart.Legend.TextFormat.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.VbChartWin1.Chart.Legend.TextFormat.HorizontalAlignment = System.Drawing.StringAlignment.Center
        Me.VbChartWin1.Chart.Legend.TextFormat.VerticalAlignment = System.Drawing.StringAlignment.Center
        Me.VbChartWin1.Chart.RunTimeProperties.ContextMenuItems = GraphicsServer.GSNet.Charting.ContextMenuItem.None
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(38, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(0, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(71, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(0, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(157, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(255, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(230, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerColorList.Add(System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer)))
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerLineThickness = 2.0!
        Me.VbChartWin1.Chart.SeriesDefaults.MarkerOutlineEnabled = False
        Me.VbChartWin1.Chart.SeriesDefaults.PaletteType = GraphicsServer.GSNet.Charting.PaletteType.All_1
        Me.VbChartWin1.Chart.SeriesDefaults.SymbolsOn = True
        SeriesDrawing1.LinesOn = True
        SeriesDrawing1.MarkerFill.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.MarkerFill.GradientEndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.MarkerFill.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.MarkerFill.GradientStyle = GraphicsServer.GSNet.Charting.GradientType.SigmaBell
        SeriesDrawing1.MarkerFill.PatternBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.MarkerFill.PatternForegroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.MarkerLine.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.MarkerType = GraphicsServer.GSNet.Charting.MarkerType.Symbol
        SeriesDrawing1.PieLabelLineLength = 20
        SeriesDrawing1.SeriesName = "Series 1"
        SeriesDrawing1.Symbol.Background.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.Symbol.Background.GradientEndColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.Symbol.Background.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.Symbol.Background.PatternBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.Symbol.Background.PatternForegroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.Symbol.PatternColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(0, Byte), Integer))
        SeriesDrawing1.Symbol.Shape = GraphicsServer.GSNet.Charting.SymbolShape.Circle
        SeriesDrawing1.SymbolsOn = True
        SeriesDrawing2.LinesOn = True
        SeriesDrawing2.MarkerFill.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(38, Byte), Integer))
        SeriesDrawing2.MarkerFill.GradientEndColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(57, Byte), Integer))
        SeriesDrawing2.MarkerFill.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(26, Byte), Integer))
        SeriesDrawing2.MarkerFill.GradientStyle = GraphicsServer.GSNet.Charting.GradientType.SigmaBell
        SeriesDrawing2.MarkerFill.PatternBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(38, Byte), Integer))
        SeriesDrawing2.MarkerFill.PatternForegroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(19, Byte), Integer))
        SeriesDrawing2.MarkerLine.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(38, Byte), Integer))
        SeriesDrawing2.MarkerType = GraphicsServer.GSNet.Charting.MarkerType.Symbol
        SeriesDrawing2.SeriesName = "Series 2"
        SeriesDrawing2.Symbol.Background.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(38, Byte), Integer))
        SeriesDrawing2.Symbol.Background.GradientEndColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(57, Byte), Integer))
        SeriesDrawing2.Symbol.Background.GradientStartColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(26, Byte), Integer))
        SeriesDrawing2.Symbol.Background.PatternBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(38, Byte), Integer))
        SeriesDrawing2.Symbol.Background.PatternForegroundColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(79, Byte), Integer), CType(CType(19, Byte), Integer))
        SeriesDrawing2.Symbol.PatternColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(38, Byte), Integer))
        SeriesDrawing2.Symbol.Shape = GraphicsServer.GSNet.Charting.SymbolShape.Square
        SeriesDrawing2.SymbolsOn = True
        Me.VbChartWin1.Chart.SeriesDrawingList.Add(SeriesDrawing1)
        Me.VbChartWin1.Chart.SeriesDrawingList.Add(SeriesDrawing2)
        Me.VbChartWin1.Chart.Size = New System.Drawing.Size(544, 521)
        Me.VbChartWin1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VbChartWin1.EnableDesignTimeDragResize = False
        Me.VbChartWin1.Location = New System.Drawing.Point(0, 0)
        Me.VbChartWin1.LockChartObjects = True
        Me.VbChartWin1.Name = "VbChartWin1"
        Me.VbChartWin1.Size = New System.Drawing.Size(544, 521)
        Me.VbChartWin1.TabIndex = 1
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.X, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.Y, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.XError, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.YError, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.Label, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.XLabel, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.ZError, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.ZError2, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.Z, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.X, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.Y, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.XError, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.YError, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.Label, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.XLabel, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.ZError, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.ZError2, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(1).GetSeries.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.Z, Me.VbChartWin1.Chart.OleDBConnect.OleDBDataProvider, "@userData")
        Me.VbChartWin1.Chart.ReconcileDataAndRecalcForCodeGen()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(166, 503)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 28)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Teste_1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(20, 503)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 28)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Teste_2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbApagaAmostra)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbVisualizacao)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbDadosGerais)
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbAquisicoes)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ZoomOut)
        Me.SplitContainer1.Panel2.Controls.Add(Me.hScrollBar)
        Me.SplitContainer1.Panel2.Controls.Add(Me.vScrollBar)
        Me.SplitContainer1.Panel2.Controls.Add(Me.VbChartWin1)
        Me.SplitContainer1.Size = New System.Drawing.Size(879, 525)
        Me.SplitContainer1.SplitterDistance = 325
        Me.SplitContainer1.SplitterWidth = 6
        Me.SplitContainer1.TabIndex = 4
        '
        'gbApagaAmostra
        '
        Me.gbApagaAmostra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbApagaAmostra.Controls.Add(Me.cmdExcluirAmostra)
        Me.gbApagaAmostra.Location = New System.Drawing.Point(3, 447)
        Me.gbApagaAmostra.Name = "gbApagaAmostra"
        Me.gbApagaAmostra.Size = New System.Drawing.Size(312, 50)
        Me.gbApagaAmostra.TabIndex = 8
        Me.gbApagaAmostra.TabStop = False
        Me.gbApagaAmostra.Text = "Excluir amostra"
        '
        'cmdExcluirAmostra
        '
        Me.cmdExcluirAmostra.Location = New System.Drawing.Point(95, 19)
        Me.cmdExcluirAmostra.Name = "cmdExcluirAmostra"
        Me.cmdExcluirAmostra.Size = New System.Drawing.Size(112, 22)
        Me.cmdExcluirAmostra.TabIndex = 0
        Me.cmdExcluirAmostra.Text = "Excluir"
        Me.cmdExcluirAmostra.UseVisualStyleBackColor = True
        '
        'gbVisualizacao
        '
        Me.gbVisualizacao.Controls.Add(Me.optLinha2d)
        Me.gbVisualizacao.Controls.Add(Me.optScatter)
        Me.gbVisualizacao.Location = New System.Drawing.Point(6, 238)
        Me.gbVisualizacao.Name = "gbVisualizacao"
        Me.gbVisualizacao.Size = New System.Drawing.Size(306, 36)
        Me.gbVisualizacao.TabIndex = 7
        Me.gbVisualizacao.TabStop = False
        Me.gbVisualizacao.Text = "Tipo de gráfico"
        '
        'optLinha2d
        '
        Me.optLinha2d.AutoSize = True
        Me.optLinha2d.Location = New System.Drawing.Point(142, 14)
        Me.optLinha2d.Name = "optLinha2d"
        Me.optLinha2d.Size = New System.Drawing.Size(69, 17)
        Me.optLinha2d.TabIndex = 1
        Me.optLinha2d.TabStop = True
        Me.optLinha2d.Text = "Linha 2 d"
        Me.optLinha2d.UseVisualStyleBackColor = True
        '
        'optScatter
        '
        Me.optScatter.AutoSize = True
        Me.optScatter.Location = New System.Drawing.Point(10, 14)
        Me.optScatter.Name = "optScatter"
        Me.optScatter.Size = New System.Drawing.Size(74, 17)
        Me.optScatter.TabIndex = 0
        Me.optScatter.TabStop = True
        Me.optScatter.Text = "Scatter 2d"
        Me.optScatter.UseVisualStyleBackColor = True
        '
        'gbDadosGerais
        '
        Me.gbDadosGerais.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDadosGerais.Controls.Add(Me.lblRPCalculado)
        Me.gbDadosGerais.Controls.Add(Me.lblRP_Calc)
        Me.gbDadosGerais.Controls.Add(Me.lblTipoAmostragem)
        Me.gbDadosGerais.Controls.Add(Me.lblProfRPMax)
        Me.gbDadosGerais.Controls.Add(Me.lblLabelProfRPMax)
        Me.gbDadosGerais.Controls.Add(Me.lblLabelTipoAmostragem)
        Me.gbDadosGerais.Controls.Add(Me.lblRPMax)
        Me.gbDadosGerais.Controls.Add(Me.lblLabelRPMax)
        Me.gbDadosGerais.Controls.Add(Me.lblProfMaxima)
        Me.gbDadosGerais.Controls.Add(Me.lblLabelProfMax)
        Me.gbDadosGerais.Controls.Add(Me.lblTipoCone)
        Me.gbDadosGerais.Controls.Add(Me.lblLabelTipoCone)
        Me.gbDadosGerais.Controls.Add(Me.lblDataHoraLocal)
        Me.gbDadosGerais.Controls.Add(Me.lblLabelDataHoraLocal)
        Me.gbDadosGerais.Controls.Add(Me.cmbNomePonto)
        Me.gbDadosGerais.Controls.Add(Me.lblNomePonto)
        Me.gbDadosGerais.Controls.Add(Me.cmbNumPonto)
        Me.gbDadosGerais.Controls.Add(Me.lblNumponto)
        Me.gbDadosGerais.Controls.Add(Me.txtNomePonto)
        Me.gbDadosGerais.Location = New System.Drawing.Point(6, 1)
        Me.gbDadosGerais.Name = "gbDadosGerais"
        Me.gbDadosGerais.Size = New System.Drawing.Size(306, 166)
        Me.gbDadosGerais.TabIndex = 6
        Me.gbDadosGerais.TabStop = False
        Me.gbDadosGerais.Text = "Dados Gerais"
        '
        'cmdAlterarLong
        '
        Me.cmdAlterarLong.BackColor = System.Drawing.Color.OrangeRed
        Me.cmdAlterarLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlterarLong.ForeColor = System.Drawing.Color.Black
        Me.cmdAlterarLong.Location = New System.Drawing.Point(238, 24)
        Me.cmdAlterarLong.Name = "cmdAlterarLong"
        Me.cmdAlterarLong.Size = New System.Drawing.Size(61, 23)
        Me.cmdAlterarLong.TabIndex = 25
        Me.cmdAlterarLong.Text = "Alterar"
        Me.cmdAlterarLong.UseVisualStyleBackColor = False
        Me.cmdAlterarLong.Visible = False
        '
        'lblRPCalculado
        '
        Me.lblRPCalculado.AutoSize = True
        Me.lblRPCalculado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRPCalculado.Location = New System.Drawing.Point(86, 144)
        Me.lblRPCalculado.Name = "lblRPCalculado"
        Me.lblRPCalculado.Size = New System.Drawing.Size(87, 13)
        Me.lblRPCalculado.TabIndex = 22
        Me.lblRPCalculado.Text = "RP_Calculado"
        '
        'lblRP_Calc
        '
        Me.lblRP_Calc.AutoSize = True
        Me.lblRP_Calc.Location = New System.Drawing.Point(5, 144)
        Me.lblRP_Calc.Name = "lblRP_Calc"
        Me.lblRP_Calc.Size = New System.Drawing.Size(78, 13)
        Me.lblRP_Calc.TabIndex = 21
        Me.lblRP_Calc.Text = "RP Calculado: "
        '
        'lblTipoAmostragem
        '
        Me.lblTipoAmostragem.AutoSize = True
        Me.lblTipoAmostragem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoAmostragem.Location = New System.Drawing.Point(102, 79)
        Me.lblTipoAmostragem.Name = "lblTipoAmostragem"
        Me.lblTipoAmostragem.Size = New System.Drawing.Size(100, 13)
        Me.lblTipoAmostragem.TabIndex = 19
        Me.lblTipoAmostragem.Text = "TipoAmostragem"
        '
        'lblProfRPMax
        '
        Me.lblProfRPMax.AutoSize = True
        Me.lblProfRPMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfRPMax.Location = New System.Drawing.Point(235, 124)
        Me.lblProfRPMax.Name = "lblProfRPMax"
        Me.lblProfRPMax.Size = New System.Drawing.Size(70, 13)
        Me.lblProfRPMax.TabIndex = 17
        Me.lblProfRPMax.Text = "ProfRPMax"
        '
        'lblLabelProfRPMax
        '
        Me.lblLabelProfRPMax.AutoSize = True
        Me.lblLabelProfRPMax.Location = New System.Drawing.Point(160, 124)
        Me.lblLabelProfRPMax.Name = "lblLabelProfRPMax"
        Me.lblLabelProfRPMax.Size = New System.Drawing.Size(73, 13)
        Me.lblLabelProfRPMax.TabIndex = 16
        Me.lblLabelProfRPMax.Text = "Prof. RP Max:"
        '
        'lblLabelTipoAmostragem
        '
        Me.lblLabelTipoAmostragem.AutoSize = True
        Me.lblLabelTipoAmostragem.Location = New System.Drawing.Point(5, 79)
        Me.lblLabelTipoAmostragem.Name = "lblLabelTipoAmostragem"
        Me.lblLabelTipoAmostragem.Size = New System.Drawing.Size(92, 13)
        Me.lblLabelTipoAmostragem.TabIndex = 18
        Me.lblLabelTipoAmostragem.Text = "Tipo Amostragem:"
        '
        'lblRPMax
        '
        Me.lblRPMax.AutoSize = True
        Me.lblRPMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRPMax.Location = New System.Drawing.Point(66, 124)
        Me.lblRPMax.Name = "lblRPMax"
        Me.lblRPMax.Size = New System.Drawing.Size(47, 13)
        Me.lblRPMax.TabIndex = 15
        Me.lblRPMax.Text = "RPMax"
        '
        'lblLabelRPMax
        '
        Me.lblLabelRPMax.AutoSize = True
        Me.lblLabelRPMax.Location = New System.Drawing.Point(5, 124)
        Me.lblLabelRPMax.Name = "lblLabelRPMax"
        Me.lblLabelRPMax.Size = New System.Drawing.Size(64, 13)
        Me.lblLabelRPMax.TabIndex = 14
        Me.lblLabelRPMax.Text = "RP Máxima:"
        '
        'lblProfMaxima
        '
        Me.lblProfMaxima.AutoSize = True
        Me.lblProfMaxima.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfMaxima.Location = New System.Drawing.Point(234, 102)
        Me.lblProfMaxima.Name = "lblProfMaxima"
        Me.lblProfMaxima.Size = New System.Drawing.Size(53, 13)
        Me.lblProfMaxima.TabIndex = 13
        Me.lblProfMaxima.Text = "ProfMax"
        '
        'lblLabelProfMax
        '
        Me.lblLabelProfMax.AutoSize = True
        Me.lblLabelProfMax.Location = New System.Drawing.Point(160, 102)
        Me.lblLabelProfMax.Name = "lblLabelProfMax"
        Me.lblLabelProfMax.Size = New System.Drawing.Size(71, 13)
        Me.lblLabelProfMax.TabIndex = 12
        Me.lblLabelProfMax.Text = "Prof. Máxima:"
        '
        'lblTipoCone
        '
        Me.lblTipoCone.AutoSize = True
        Me.lblTipoCone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCone.Location = New System.Drawing.Point(58, 102)
        Me.lblTipoCone.Name = "lblTipoCone"
        Me.lblTipoCone.Size = New System.Drawing.Size(61, 13)
        Me.lblTipoCone.TabIndex = 11
        Me.lblTipoCone.Text = "TipoCone"
        '
        'lblLabelTipoCone
        '
        Me.lblLabelTipoCone.AutoSize = True
        Me.lblLabelTipoCone.Location = New System.Drawing.Point(5, 102)
        Me.lblLabelTipoCone.Name = "lblLabelTipoCone"
        Me.lblLabelTipoCone.Size = New System.Drawing.Size(59, 13)
        Me.lblLabelTipoCone.TabIndex = 10
        Me.lblLabelTipoCone.Text = "Tipo Cone:"
        '
        'lblLongitude
        '
        Me.lblLongitude.AutoSize = True
        Me.lblLongitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLongitude.Location = New System.Drawing.Point(60, 42)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.Size = New System.Drawing.Size(63, 13)
        Me.lblLongitude.TabIndex = 9
        Me.lblLongitude.Text = "Longitude"
        '
        'lblLabelLongitude
        '
        Me.lblLabelLongitude.AutoSize = True
        Me.lblLabelLongitude.Location = New System.Drawing.Point(7, 42)
        Me.lblLabelLongitude.Name = "lblLabelLongitude"
        Me.lblLabelLongitude.Size = New System.Drawing.Size(57, 13)
        Me.lblLabelLongitude.TabIndex = 8
        Me.lblLabelLongitude.Text = "Longitude:"
        '
        'lblLatitude
        '
        Me.lblLatitude.AutoSize = True
        Me.lblLatitude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatitude.Location = New System.Drawing.Point(53, 21)
        Me.lblLatitude.Name = "lblLatitude"
        Me.lblLatitude.Size = New System.Drawing.Size(53, 13)
        Me.lblLatitude.TabIndex = 7
        Me.lblLatitude.Text = "Latitude"
        '
        'lblLabelLatitude
        '
        Me.lblLabelLatitude.AutoSize = True
        Me.lblLabelLatitude.Location = New System.Drawing.Point(7, 21)
        Me.lblLabelLatitude.Name = "lblLabelLatitude"
        Me.lblLabelLatitude.Size = New System.Drawing.Size(48, 13)
        Me.lblLabelLatitude.TabIndex = 6
        Me.lblLabelLatitude.Text = "Latitude:"
        '
        'lblDataHoraLocal
        '
        Me.lblDataHoraLocal.AutoSize = True
        Me.lblDataHoraLocal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataHoraLocal.Location = New System.Drawing.Point(102, 58)
        Me.lblDataHoraLocal.Name = "lblDataHoraLocal"
        Me.lblDataHoraLocal.Size = New System.Drawing.Size(100, 13)
        Me.lblDataHoraLocal.TabIndex = 5
        Me.lblDataHoraLocal.Text = "Data Hora Local"
        '
        'lblLabelDataHoraLocal
        '
        Me.lblLabelDataHoraLocal.AutoSize = True
        Me.lblLabelDataHoraLocal.Location = New System.Drawing.Point(5, 58)
        Me.lblLabelDataHoraLocal.Name = "lblLabelDataHoraLocal"
        Me.lblLabelDataHoraLocal.Size = New System.Drawing.Size(90, 13)
        Me.lblLabelDataHoraLocal.TabIndex = 4
        Me.lblLabelDataHoraLocal.Text = "Data/Hora Local:"
        '
        'cmbNomePonto
        '
        Me.cmbNomePonto.FormattingEnabled = True
        Me.cmbNomePonto.Location = New System.Drawing.Point(211, 22)
        Me.cmbNomePonto.Name = "cmbNomePonto"
        Me.cmbNomePonto.Size = New System.Drawing.Size(72, 21)
        Me.cmbNomePonto.TabIndex = 3
        '
        'lblNomePonto
        '
        Me.lblNomePonto.AutoSize = True
        Me.lblNomePonto.Location = New System.Drawing.Point(139, 30)
        Me.lblNomePonto.Name = "lblNomePonto"
        Me.lblNomePonto.Size = New System.Drawing.Size(69, 13)
        Me.lblNomePonto.TabIndex = 2
        Me.lblNomePonto.Text = "Nome Ponto:"
        '
        'cmbNumPonto
        '
        Me.cmbNumPonto.FormattingEnabled = True
        Me.cmbNumPonto.Location = New System.Drawing.Point(69, 22)
        Me.cmbNumPonto.Name = "cmbNumPonto"
        Me.cmbNumPonto.Size = New System.Drawing.Size(64, 21)
        Me.cmbNumPonto.TabIndex = 1
        '
        'lblNumponto
        '
        Me.lblNumponto.AutoSize = True
        Me.lblNumponto.Location = New System.Drawing.Point(5, 30)
        Me.lblNumponto.Name = "lblNumponto"
        Me.lblNumponto.Size = New System.Drawing.Size(66, 13)
        Me.lblNumponto.TabIndex = 0
        Me.lblNumponto.Text = "Num. Ponto:"
        '
        'txtNomePonto
        '
        Me.txtNomePonto.Location = New System.Drawing.Point(211, 23)
        Me.txtNomePonto.Name = "txtNomePonto"
        Me.txtNomePonto.Size = New System.Drawing.Size(82, 20)
        Me.txtNomePonto.TabIndex = 20
        Me.txtNomePonto.Visible = False
        '
        'gbAquisicoes
        '
        Me.gbAquisicoes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbAquisicoes.Controls.Add(Me.cmdAtualizar)
        Me.gbAquisicoes.Controls.Add(Me.CmdEditar)
        Me.gbAquisicoes.Controls.Add(Me.cmdCancel)
        Me.gbAquisicoes.Controls.Add(Me.cmdSair)
        Me.gbAquisicoes.Controls.Add(Me.lblInterAquis)
        Me.gbAquisicoes.Controls.Add(Me.lblNumAqui)
        Me.gbAquisicoes.Controls.Add(Me.lblInterAqui)
        Me.gbAquisicoes.Controls.Add(Me.lblAqui)
        Me.gbAquisicoes.Controls.Add(Me.dgAquisicao)
        Me.gbAquisicoes.Location = New System.Drawing.Point(3, 276)
        Me.gbAquisicoes.Name = "gbAquisicoes"
        Me.gbAquisicoes.Size = New System.Drawing.Size(312, 167)
        Me.gbAquisicoes.TabIndex = 5
        Me.gbAquisicoes.TabStop = False
        Me.gbAquisicoes.Text = "Aquisições"
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.Location = New System.Drawing.Point(232, 135)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(61, 22)
        Me.cmdAtualizar.TabIndex = 12
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.UseVisualStyleBackColor = True
        '
        'CmdEditar
        '
        Me.CmdEditar.Location = New System.Drawing.Point(159, 135)
        Me.CmdEditar.Name = "CmdEditar"
        Me.CmdEditar.Size = New System.Drawing.Size(61, 22)
        Me.CmdEditar.TabIndex = 11
        Me.CmdEditar.Text = "Editar"
        Me.CmdEditar.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(86, 135)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(61, 22)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Cancelar"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSair
        '
        Me.cmdSair.Location = New System.Drawing.Point(13, 135)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(61, 22)
        Me.cmdSair.TabIndex = 9
        Me.cmdSair.Text = "Sair"
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'lblInterAquis
        '
        Me.lblInterAquis.AutoSize = True
        Me.lblInterAquis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterAquis.Location = New System.Drawing.Point(242, 23)
        Me.lblInterAquis.Name = "lblInterAquis"
        Me.lblInterAquis.Size = New System.Drawing.Size(58, 13)
        Me.lblInterAquis.TabIndex = 8
        Me.lblInterAquis.Text = "InterAqui"
        '
        'lblNumAqui
        '
        Me.lblNumAqui.AutoSize = True
        Me.lblNumAqui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumAqui.Location = New System.Drawing.Point(79, 23)
        Me.lblNumAqui.Name = "lblNumAqui"
        Me.lblNumAqui.Size = New System.Drawing.Size(54, 13)
        Me.lblNumAqui.TabIndex = 7
        Me.lblNumAqui.Text = "lblNAqui"
        '
        'lblInterAqui
        '
        Me.lblInterAqui.AutoSize = True
        Me.lblInterAqui.Location = New System.Drawing.Point(132, 23)
        Me.lblInterAqui.Name = "lblInterAqui"
        Me.lblInterAqui.Size = New System.Drawing.Size(108, 13)
        Me.lblInterAqui.TabIndex = 6
        Me.lblInterAqui.Text = "Intervalo Aquisições: "
        '
        'lblAqui
        '
        Me.lblAqui.AutoSize = True
        Me.lblAqui.Location = New System.Drawing.Point(6, 23)
        Me.lblAqui.Name = "lblAqui"
        Me.lblAqui.Size = New System.Drawing.Size(78, 13)
        Me.lblAqui.TabIndex = 5
        Me.lblAqui.Text = "No Aquisições:"
        '
        'dgAquisicao
        '
        Me.dgAquisicao.AllowUserToAddRows = False
        Me.dgAquisicao.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.dgAquisicao.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgAquisicao.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgAquisicao.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgAquisicao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgAquisicao.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgAquisicao.Location = New System.Drawing.Point(3, 54)
        Me.dgAquisicao.Name = "dgAquisicao"
        Me.dgAquisicao.ReadOnly = True
        Me.dgAquisicao.Size = New System.Drawing.Size(303, 75)
        Me.dgAquisicao.TabIndex = 4
        '
        'ZoomOut
        '
        Me.ZoomOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomOut.Location = New System.Drawing.Point(455, 495)
        Me.ZoomOut.Name = "ZoomOut"
        Me.ZoomOut.Size = New System.Drawing.Size(66, 23)
        Me.ZoomOut.TabIndex = 6
        Me.ZoomOut.Text = "Zoom Out"
        '
        'hScrollBar
        '
        Me.hScrollBar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.hScrollBar.Location = New System.Drawing.Point(18, 503)
        Me.hScrollBar.Name = "hScrollBar"
        Me.hScrollBar.Size = New System.Drawing.Size(526, 18)
        Me.hScrollBar.TabIndex = 6
        Me.hScrollBar.Visible = False
        '
        'vScrollBar
        '
        Me.vScrollBar.Dock = System.Windows.Forms.DockStyle.Left
        Me.vScrollBar.Location = New System.Drawing.Point(0, 0)
        Me.vScrollBar.Name = "vScrollBar"
        Me.vScrollBar.Size = New System.Drawing.Size(18, 521)
        Me.vScrollBar.TabIndex = 5
        Me.vScrollBar.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdAlterarLong)
        Me.GroupBox1.Controls.Add(Me.lblLabelLatitude)
        Me.GroupBox1.Controls.Add(Me.lblLongitude)
        Me.GroupBox1.Controls.Add(Me.lblLabelLongitude)
        Me.GroupBox1.Controls.Add(Me.lblLatitude)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 169)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(306, 66)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Coordenadas"
        '
        'frmGraficoAquisicao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(879, 525)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmGraficoAquisicao"
        Me.Text = "Aquisições"
        CType(Me.VbChartWin1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.gbApagaAmostra.ResumeLayout(False)
        Me.gbVisualizacao.ResumeLayout(False)
        Me.gbVisualizacao.PerformLayout()
        Me.gbDadosGerais.ResumeLayout(False)
        Me.gbDadosGerais.PerformLayout()
        Me.gbAquisicoes.ResumeLayout(False)
        Me.gbAquisicoes.PerformLayout()
        CType(Me.dgAquisicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VbChartWin1 As GraphicsServer.GSNet.Charting.VBChartWin
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgAquisicao As System.Windows.Forms.DataGridView
    Friend WithEvents gbAquisicoes As System.Windows.Forms.GroupBox
    Friend WithEvents lblAqui As System.Windows.Forms.Label
    Friend WithEvents lblInterAquis As System.Windows.Forms.Label
    Friend WithEvents lblNumAqui As System.Windows.Forms.Label
    Friend WithEvents lblInterAqui As System.Windows.Forms.Label
    Friend WithEvents gbDadosGerais As System.Windows.Forms.GroupBox
    Friend WithEvents lblLabelDataHoraLocal As System.Windows.Forms.Label
    Friend WithEvents cmbNomePonto As System.Windows.Forms.ComboBox
    Friend WithEvents lblNomePonto As System.Windows.Forms.Label
    Friend WithEvents cmbNumPonto As System.Windows.Forms.ComboBox
    Friend WithEvents lblNumponto As System.Windows.Forms.Label
    Friend WithEvents lblDataHoraLocal As System.Windows.Forms.Label
    Friend WithEvents lblLabelTipoCone As System.Windows.Forms.Label
    Friend WithEvents lblLongitude As System.Windows.Forms.Label
    Friend WithEvents lblLabelLongitude As System.Windows.Forms.Label
    Friend WithEvents lblLatitude As System.Windows.Forms.Label
    Friend WithEvents lblLabelLatitude As System.Windows.Forms.Label
    Friend WithEvents lblTipoCone As System.Windows.Forms.Label
    Friend WithEvents lblProfRPMax As System.Windows.Forms.Label
    Friend WithEvents lblLabelProfRPMax As System.Windows.Forms.Label
    Friend WithEvents lblRPMax As System.Windows.Forms.Label
    Friend WithEvents lblLabelRPMax As System.Windows.Forms.Label
    Friend WithEvents lblProfMaxima As System.Windows.Forms.Label
    Friend WithEvents lblLabelProfMax As System.Windows.Forms.Label
    Friend WithEvents lblTipoAmostragem As System.Windows.Forms.Label
    Friend WithEvents lblLabelTipoAmostragem As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents hScrollBar As System.Windows.Forms.HScrollBar
    Private WithEvents vScrollBar As System.Windows.Forms.VScrollBar
    Friend WithEvents ZoomOut As System.Windows.Forms.Button
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents cmdAtualizar As System.Windows.Forms.Button
    Friend WithEvents CmdEditar As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents txtNomePonto As System.Windows.Forms.TextBox
    Friend WithEvents gbVisualizacao As System.Windows.Forms.GroupBox
    Friend WithEvents optLinha2d As System.Windows.Forms.RadioButton
    Friend WithEvents optScatter As System.Windows.Forms.RadioButton
    Friend WithEvents lblRPCalculado As System.Windows.Forms.Label
    Friend WithEvents lblRP_Calc As System.Windows.Forms.Label
    Friend WithEvents gbApagaAmostra As System.Windows.Forms.GroupBox
    Friend WithEvents cmdExcluirAmostra As System.Windows.Forms.Button
    Friend WithEvents cmdAlterarLong As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
