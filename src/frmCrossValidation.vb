''' <summary>
''' Plots a cross-validation comparison when the form loads, reading two module-level arrays,
''' gCrossValidation_IC_I and gCrossValidation_IC, which must be filled before the form opens.
''' Stats.RegressInfo.Regression fits actual against estimated values, and three series are drawn:
''' the data points, the fitted line, and the y = x diagonal. Both axes share one maximum, so the
''' diagonal shows where a perfect estimate would fall. Two labels then show the fitted equation and
''' the fit statistics. The constructor makes the form an MDI child of the default frmMain instance.
''' </summary>
Public Class frmCrossValidation

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Drawing is triggered from Load, so the global arrays are read once, when the form opens.
    ''' </summary>
    Private Sub frmCrossValidation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Plot_dados_Regressão()
    End Sub

    ''' <summary>
    ''' Fills the series in one pass over the data, then rebuilds the chart and writes the labels
    ''' from the same regression result.
    ''' </summary>
    Private Sub Plot_dados_Regressão()

        Dim regressinfo As New Stats.RegressInfo

        ' The x values are gCrossValidation_IC_I and the y values gCrossValidation_IC, so the
        ' slope and intercept predict the actual value from the estimated one.
        regressinfo = Stats.RegressInfo.Regression(1, gCrossValidation_IC_I, gCrossValidation_IC)

        Dim serieIC_Atual As New GraphicsServer.GSNet.SeriesData.Series
        Dim serieIC_I As New GraphicsServer.GSNet.SeriesData.Series
        Dim serieXY_recta As New GraphicsServer.GSNet.SeriesData.Series
        Dim serieTemp As New GraphicsServer.GSNet.SeriesData.Series
        Dim serieTemp1 As New GraphicsServer.GSNet.SeriesData.Series

        ' The maxima start at -1, so values below -1 never raise them. They set where both lines
        ' end and how far the axes reach.
        Dim x_max As Double = -1.0
        Dim x_min As Double = 0.0
        Dim y_max As Double = -1.0
        Dim y_min As Double = 0.0

        ' The bound comes from gCrossValidation_IC, but gCrossValidation_IC_I is read with the
        ' same index, so it must be at least as long. Empty arrays skip the loop and leave every
        ' series empty.
        For i As Int16 = 0 To CShort(gCrossValidation_IC.Length - 1)
            If x_max < gCrossValidation_IC_I(i) Then x_max = gCrossValidation_IC_I(i)
            If y_max < gCrossValidation_IC(i) Then y_max = gCrossValidation_IC(i)
            serieIC_I.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.x, i, gCrossValidation_IC_I(i))
            serieIC_I.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.y, i, gCrossValidation_IC(i))

            ' The fitted line starts at x = 0, where its y is the intercept.
            If i = 0 Then
                serieIC_Atual.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.x, i, i)
                serieIC_Atual.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.y, i, (regressinfo.regSlope * i) + regressinfo.regYInt)
            End If

            ' x_max is already final on the last pass. For example, with IC_I = {2, 5, 3}, the
            ' line ends at x = 6, y = 6·slope + intercept. A single-element array sets both points
            ' in the same pass.
            If i = gCrossValidation_IC.Length - 1 Then
                serieIC_Atual.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.x, 1, x_max + 1)
                serieIC_Atual.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.y, 1, (regressinfo.regSlope * (x_max + 1)) + regressinfo.regYInt)
            End If
        Next

        ' This is the y = x diagonal from the origin to (x_max + 1, x_max + 1).
        serieXY_recta.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.x, 0, 0)
        serieXY_recta.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.y, 0, 0)
        serieXY_recta.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.x, 1, x_max + 1)
        serieXY_recta.SetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.y, 1, x_max + 1)

        Me.VbChartWin1.Chart.AddSeries(serieIC_Atual)
        Me.VbChartWin1.Chart.AddSeries(serieIC_I)
        Me.VbChartWin1.Chart.AddSeries(serieXY_recta)

        Me.VbChartWin1.Chart.ChartType = GraphicsServer.GSNet.Charting.ChartType.XYPlot
        With Me.VbChartWin1.Chart
            ' This clears the three series added above. They are added again below so that their
            ' returned indices can be kept for styling.
            .RemoveAllSeries()
            .Grid.AxisX.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Linear
            .Grid.AxisX.AxisPosition = GraphicsServer.GSNet.Charting.AxisPositionType.Maximum
            Dim Max_Axis As Double = 0.0
            ' One maximum serves both axes, so the diagonal stays at 45 degrees. For example,
            ' x_max = 5 and y_max = 8 give 9.
            If x_max + 1.0 > y_max + 1.0 Then
                Max_Axis = x_max + 1.0
            Else
                Max_Axis = y_max + 1.0
            End If
            Me.VbChartWin1.Chart.Grid.AxisY.MaxAxisValueUser = Max_Axis
            Me.VbChartWin1.Chart.Grid.AxisY.AxisScale = GraphicsServer.GSNet.Charting.AxisScaleType.Logarithmic
            Me.VbChartWin1.Chart.Grid.AxisX.MaxAxisValueUser = Max_Axis
            Me.VbChartWin1.Chart.Grid.AxisX.AxisScale = GraphicsServer.GSNet.Charting.AxisScaleType.Logarithmic
            Me.VbChartWin1.Chart.Grid.AxisY.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Linear
            Me.VbChartWin1.Chart.Grid.AxisY.MajorTickCount = 5
            Me.VbChartWin1.Chart.Grid.AxisX.MajorTickCount = 5
            Me.VbChartWin1.Chart.Grid.AxisX.LabelFormatMask = "#0.##"
            Me.VbChartWin1.Chart.Grid.AxisY.LabelFormatMask = "#0.##"

            Dim xySeriesRef As Integer
            Dim Series_IC_I As Integer
            Dim series_IC_Actual As Integer

            ' The indices are named differently from their series: series_IC_Actual holds the
            ' diagonal, and xySeriesRef holds the fitted line.
            xySeriesRef = .AddSeries(serieIC_Atual)
            Series_IC_I = .AddSeries(serieIC_I)
            series_IC_Actual = .AddSeries(serieXY_recta)

            .GetSeriesDrawing(Series_IC_I).MarkerType = GraphicsServer.GSNet.Charting.MarkerType.Dot

            .GetSeriesDrawing(series_IC_Actual).MarkerType = GraphicsServer.GSNet.Charting.MarkerType.Default
            .GetSeriesDrawing(series_IC_Actual).MarkerLine.Color = System.Drawing.Color.Navy
            .GetSeriesDrawing(series_IC_Actual).MarkerLine.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot

            .Grid.AxisX.LabelSeries = serieIC_Atual
            Me.VbChartWin1.Chart.Grid.MarginAxisBottom = 80
            Me.VbChartWin1.Chart.Grid.MarginAxisLeft = 60
            Me.VbChartWin1.Chart.Grid.AxisX.LabelProperties.RotateAngle = 45
            Me.VbChartWin1.Chart.Grid.AxisX.GridLineProperties.Transparency = 50
            Me.VbChartWin1.Chart.Grid.AxisY.GridLinesOn = True
            Me.VbChartWin1.Chart.Grid.AxisY.GridLineProperties.Transparency = 50
            .Grid.AxisX.LabelSeries = serieTemp
            .Grid.AxisX.Color = System.Drawing.Color.Black
            .Grid.AxisY.Color = System.Drawing.Color.Black
            .Grid.AxisX.GridLineProperties.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
            .Grid.AxisY.GridLineProperties.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot

            .GetSeriesDrawing(xySeriesRef).SymbolsOn = False
            With .Legend
                .Border.BorderType = GraphicsServer.GSNet.Charting.BorderType.None
                .Background.Color = Color.Transparent
                .Background.Transparency = 100
                .IsVisible = False
            End With
            .RecalcLayout()
        End With

        ' CStr of a negative slope already includes the minus sign, so only a space separates the
        ' terms. For example, intercept 0.5 and slope -0.25 give "0.5 -0.25* IC_Estimado".
        If regressinfo.regSlope >= 0 Then
            lblEquation.Text = "IC_Atual = " & CStr(Math.Round(regressinfo.regYInt, 3)) & " + " & CStr(Math.Round(regressinfo.regSlope, 3)) & "* IC_Estimado"
        Else
            lblEquation.Text = "IC_Atual = " & CStr(Math.Round(regressinfo.regYInt, 3)) & " " & CStr(Math.Round(regressinfo.regSlope, 3)) & "* IC_Estimado"
        End If
        lblCoeficientes.Text = "Person_r = " & CStr(Math.Round(regressinfo.PearsonsR, 3)) & _
                               ",  Erro Residual = " & CStr(Math.Round(regressinfo.ResidualErr, 3))

    End Sub

    ''' <summary>
    ''' In WinForms, setting MdiParent requires frmMain to be an MDI container; frmMain is then
    ''' shown along with this form.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.MdiParent = frmMain
        frmMain.Show()
    End Sub
End Class
