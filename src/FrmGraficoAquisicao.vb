Imports EvdaVia.Mod_Geral

Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports GraphicsServer
Imports GraphicsServer.GSNet.Charting
Imports GraphicsServer.GSNet.SeriesData

Imports System.Data.OleDb



Public Class frmGraficoAquisicao

    ''' <summary>
    ''' iIndex is the combo position and iValorIndex the Index_Amostra value of the sample being
    ''' edited.
    ''' </summary>
    Structure EditPrm
        Public iIndex As Integer
        Public iValorIndex As Integer
    End Structure

    ''' <summary>
    ''' Set by cmdAtualizar_Click when validation rejects the grid, so callers can keep edit mode.
    ''' </summary>
    Dim fblnIsNotOKClose As Boolean
    Dim fstrucEditPrm As EditPrm

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    'Variáveis usadas no zoom 
    Dim hoverAnnotation As Annotation
    Dim prevHoverSeries, prevHoverDataPoint, curHoverSeries, curHoverDataPoint As Integer
    ''' <summary>
    ''' One StringCollection per chart series, indexed by data point.
    ''' </summary>
    Dim toolTips() As System.Collections.Specialized.StringCollection

    Dim MouseStartPos, CurrMousePos As Point
    Dim ZoomStartClick As Boolean
    ''' <summary>
    ''' Chart data coordinates of the zoom start, the current mouse position and the zoom end.
    ''' </summary>
    Dim DataRangeStart, CurrDataPos, DataRangeEnd As PointF
    Dim seriesMinX, seriesMinY, seriesMaxX, seriesMaxY As Double
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


    Private Sub frmGraficoAquisicao_Activated(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmGraficoAquisicao_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Verifica se esta em modo editar


        If CmdEditar.Enabled = False Then 'significa que está EditON
            If Not FunBln_GravaOuDescartaEdicao(sender, "O formulário está em modo EDIÇÃO, Clique em 'SIM' para validar as alterações ou clique em 'NÃO'para descartar as alterações.") Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks pstrPergunta as a Yes/No question: Yes saves the edited readings, No drops them.
    ''' Returns False when the save is rejected, which leaves the form in edit mode.
    ''' </summary>
    Private Function FunBln_GravaOuDescartaEdicao(ByVal sender As Object, ByVal pstrPergunta As String) As Boolean
        If MsgBox(pstrPergunta, MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            cmdAtualizar_Click(sender, New System.EventArgs)
            Return Not fblnIsNotOKClose
        End If
        cmdCancel_Click(sender, New System.EventArgs)
        Return True
    End Function


    Public Sub New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MdiParent = frmMain
        frmMain.Show()

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' NOTE:	These two settings must be set for the MouseHoverMarkerEvent (below) to fire
        VbChartWin1.MouseHoverReFire = True
        VbChartWin1.Chart.ChartEventsToEnable.EnableMarkerMouseHoverEvent = True

        ' Installing an event handler for the MouseHoverMarkerEvent
        AddHandler VbChartWin1.MouseHoverMarkerEvent, AddressOf Chart_MouseHoverMarkerEvent

        VbChartWin1.Chart.RecalcLayout()
        Sub_InicializaFormGraficoAquisicao()
    End Sub

    Private Sub Chart_MouseHoverMarkerEvent(ByVal sender As System.Object, ByVal e As MarkerMouseEventArgs)
        ' This event is fired when the user hovers the mouse over a data marker on a SeriesDrawing
        ' NOTE:	VbChartWin1.Chart.ChartEventsToEnable.EnableMarkerMouseHoverEvent
        '		must be set to True to get this event to fire

        ' Get the index of the marker type we are hovering over
        Dim index As Integer
        Dim hoverdowner As SeriesDrawing = Nothing
        For index = 0 To VbChartWin1.Chart.SeriesDrawingList.Count - 1
            If VbChartWin1.Chart.GetSeriesDrawing(index) Is e.SeriesDrawing Then
                hoverdowner = VbChartWin1.Chart.GetSeriesDrawing(index)
                Exit For
            End If
        Next

        If Not hoverdowner Is Nothing Then
            ' While the timer runs, further hovers are ignored, so one tooltip stays for 2000 ms
            ' before another can appear.
            If Timer1.Enabled = False Then
                Timer1.Interval = 2000
                SetChartToolTip(e)
                Timer1.Start()
            End If
        End If
    End Sub

    Private Sub SetChartToolTip(ByVal e As MarkerMouseEventArgs)
        ' This event is fired when the user hovers the mouse over a data marker on a SeriesDrawing
        ' NOTE:	VbChartWin1.Chart.ChartEventsToEnable.EnableMarkerMouseHoverEvent
        '		must be set to True to get this event to fire

        ' Get the index of the marker type we are hovering over
        Dim index As Integer
        Dim seriesIndex As Integer = -1
        Dim hoverdowner As SeriesDrawing = Nothing
        For index = 0 To VbChartWin1.Chart.SeriesDrawingList.Count - 1
            If VbChartWin1.Chart.GetSeriesDrawing(index) Is e.SeriesDrawing Then
                hoverdowner = VbChartWin1.Chart.GetSeriesDrawing(index)
                seriesIndex = index
                Exit For
            End If
        Next

        ' toolTips slot 0 is filled by FunIntPlotChartAquisicao with one entry per data point, in
        ' series order.
        If Not hoverdowner Is Nothing Then
            ' Note the "Current" hover information
            curHoverDataPoint = e.DataPoint
            curHoverSeries = seriesIndex
            ' This is true whenever the series or the data point differs from the last one shown,
            ' so the same marker does not reopen its tooltip straight after it expired.
            If (curHoverDataPoint = prevHoverDataPoint And curHoverSeries <> prevHoverSeries) Or _
                (curHoverSeries = prevHoverSeries And curHoverDataPoint <> prevHoverDataPoint) Or _
                (curHoverDataPoint <> prevHoverDataPoint And curHoverSeries <> prevHoverSeries) Then
                ' User has just hovered over a new series/datapoint var set current to prevHover
                ' or user is hovering over a new series -- OR --
                ' user is hovering over a new datapoint within the same series -- OR --
                ' user is hovering over a new series AND datapoint from the prev one


                ' Create a little ToolTip
                Dim tipText As String = toolTips(curHoverSeries).Item(e.DataPoint)

                'Create/Modify the Annotation that will be the ToolTip
                If hoverAnnotation Is Nothing Then
                    hoverAnnotation = New Annotation
                    hoverAnnotation.TextFormat.Font = New Font("Arial", 10, FontStyle.Regular)
                End If

                ' Set its properties
                'NOTE: IMPORTANT *** -- TextRenderingHint.SystemDefault is your best choice
                '	for legible text when the Annotation/Legend's Background.Transparency 
                '	property is set partially transparent, 
                '	otherwise use .AntiAliasGridFit
                hoverAnnotation.Text = tipText
                hoverAnnotation.TextFormat.TextRenderingMode = TextRenderingHint.SystemDefault

                ' Now measure the text as rendered by the TextRenderingMode SystemDefault
                Dim strMeasure As Graphics = Me.CreateGraphics()
                Dim size As SizeF = strMeasure.MeasureString(tipText, hoverAnnotation.TextFormat.Font)
                strMeasure.Dispose()

                ' Set the size and location
                hoverAnnotation.Size = New Size(size.Width, size.Height)
                hoverAnnotation.Location = New Point(e.ChartPoint.X, e.ChartPoint.Y)

                ' Draw a Border and fill with a light background color
                hoverAnnotation.Background.BackgroundType = BackgroundType.SolidColor
                hoverAnnotation.Background.Color = Color.LightGoldenrodYellow
                hoverAnnotation.Border.BorderType = BorderType.SimpleSolid
                hoverAnnotation.Border.SimpleColor = Color.Black
                hoverAnnotation.Border.SimpleWidth = 1
                hoverAnnotation.Name = "HoverAnnotation"

                ' The annotation object is reused across hovers, added to the chart list once, and
                ' found again by name.
                Dim added As Boolean = False
                Dim an As Annotation
                For Each an In VbChartWin1.Chart.AnnotationList
                    If an.Name = "HoverAnnotation" Then
                        added = True
                        Exit For
                    End If
                Next an

                ' Quite Possible that the user is hovering over the
                ' data marker to inspect for ToolTip and then clicks on it
                ' FOR more info, firing a different event
                If Not added Then
                    ' Add the HoverAnnotation to the annotation List
                    VbChartWin1.Chart.AnnotationList.Add(hoverAnnotation)
                End If

                ' RecalcLayout to get XOR drawing tools working OK,
                ' (Makes Chart pretty ugly looking though)
                VbChartWin1.Chart.RecalcLayout()
            End If
        Else
            ' User is not hovering over a marker
        End If
    End Sub

    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The tick event is fired when the tooltip interval has expired
        ' this means it is ok to "unpop" the hoverAnnotation because
        ' the user has been hovering for a long enough period of time
        Timer1.Stop()

        ' OK to "unpop" the hoverAnnotation now that time has expired
        ' find the hoverAnnotation by its name
        Dim removed As Boolean = False
        Dim anIndex As Integer = -1
        With VbChartWin1.Chart

            Dim index As Integer
            ' The annotation is located by name because its list position is not tracked.
            For index = 0 To .AnnotationList.Count - 1
                Dim annotation As Annotation = CType(.AnnotationList.Item(index), Annotation)
                ' If we find the HoverAnnotation in the AnnotationList, mark it removed
                If annotation.Name = "HoverAnnotation" Then
                    removed = True
                    anIndex = index
                    Exit For
                End If
            Next index
            ' RemoveAnnotation from the VBChartWin1.Chart.AnnotationList collection
            If removed Then .AnnotationList.RemoveAnnotation(anIndex)

            ' The marker just shown becomes the previous one, so hovering it again without
            ' visiting another marker does not reopen the tooltip.
            prevHoverSeries = curHoverSeries
            prevHoverDataPoint = curHoverDataPoint
            curHoverSeries = -1
            curHoverDataPoint = -1
            .RecalcLayout()
        End With
    End Sub

    ''' <summary>
    ''' Test routine that builds two series of 100 random points, with X and Y from -1000 to 999.
    ''' </summary>
    Private Sub LoadChartSeries()
        VbChartWin1.Chart.RemoveAllSeries()

        Dim chartIndex1 As Integer
        Dim chartIndex2 As Integer
        ' Create some random data for each series of data
        Dim generator As New System.Random
        Dim data1, data2 As New Series
        Dim pointIndex As Integer
        For pointIndex = 1 To 100
            ' Add an (x,y) pair of values for each series   
            data1.SetValue(SeriesComponent.Y, pointIndex, generator.Next(-1000, 1000))
            data1.SetValue(SeriesComponent.X, pointIndex, generator.Next(-1000, 1000))

            data2.SetValue(SeriesComponent.Y, pointIndex, generator.Next(-1000, 1000))
            data2.SetValue(SeriesComponent.X, pointIndex, generator.Next(-1000, 1000))

        Next
        ' Add the random data to the ChartControl
        chartIndex1 = VbChartWin1.Chart.AddSeries(data1)
        chartIndex2 = VbChartWin1.Chart.AddSeries(data2)

        VbChartWin1.Chart.GetSeriesDrawing(chartIndex1).Symbol.Size = 6
        VbChartWin1.Chart.GetSeriesDrawing(chartIndex2).Symbol.Size = 6
        ZoomStartClick = False
    End Sub

    Private Sub FindMinMaxSeriesValues()
        'Acha os valores máximos e mínimos da série
        Dim SerieX As Series

        SerieX = VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries
        Dim minXRange, maxXRange As Double
        Dim minYRange, maxYRange As Double

        SerieX.FindMinMaxValues(SeriesComponent.X, 0, toolTips(0).Count - 1, minXRange, maxXRange)
        SerieX.FindMinMaxValues(SeriesComponent.Y, 0, toolTips(0).Count - 1, minYRange, maxYRange)

        ' The X minimum is forced to 0 so the X axis always starts at the origin. Depths are stored
        ' negative, so the Y range comes from the data.
        seriesMinX = 0
        seriesMaxX = maxXRange
        seriesMinY = minYRange
        seriesMaxY = maxYRange

    End Sub

    Private Sub FormatChart()
        ' Make sure the user setting equal step sizes on both axes for zoom feedback rectangle
        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseClickEvent = True
        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseMoveEvent = True
        VbChartWin1.Chart.Grid.IsSelectable = False

        ' Set the axes to linear scale
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).AxisScale = AxisScaleType.Linear
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).AxisScale = AxisScaleType.Linear
        ' Set the default start value of the min and max range of the axes
        ' this is not greater than the min/max values of each series of data
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = seriesMinX
        ' Adds 3% headroom to the X maximum, e.g. 4.0 becomes 4.12. ZoomOut_Click repeats this
        ' formula and the two must stay in step.
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = seriesMaxX + (3 * seriesMaxX) / 100
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = seriesMinY
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = seriesMaxY

        ' Turn on the axes so they always display
        VbChartWin1.Chart.Grid.AxisX.AxisMode = AxisMode.Major
        VbChartWin1.Chart.Grid.AxisY.AxisMode = AxisMode.Major

        ' Set the axes to show tick marks for every interval so user can zoom in good to specific value
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).TickMode = TickMode.FromData
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).TickMode = TickMode.FromData

        CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).DisplayOriginLine = True
        CType(VbChartWin1.Chart.Grid.AxisY, Axis2DLinear).DisplayOriginLine = True
        CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).OriginLine.Color = Color.Gray
        CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).OriginLine.DashStyle = DashStyle.Dot
        CType(VbChartWin1.Chart.Grid.AxisY, Axis2DLinear).OriginLine.Color = Color.Gray
        CType(VbChartWin1.Chart.Grid.AxisY, Axis2DLinear).OriginLine.DashStyle = DashStyle.Dot

        VbChartWin1.Chart.RecalcLayout()
    End Sub

    Private Sub SetUpScroller()
        ' Set up the maximum and minimum values of the horizontal and vertical scroll bar
        ' based on the min and max values of each of the series in the Chart's SeriesDrawingList
        hScrollBar.Minimum = CInt(seriesMinX)
        ' CInt rounds the scroll limits to whole axis units.
        hScrollBar.Maximum = CInt(seriesMaxX)

        vScrollBar.Minimum = CInt(seriesMinY)
        vScrollBar.Maximum = CInt(seriesMaxY)

        hScrollBar.SmallChange = 1
        vScrollBar.SmallChange = 1

        recalcScrollBar()
    End Sub

    Private Sub recalcScrollBar()
        ' Set the LargeChange value of the scroll bars based on the width and height of Chart's AxisX and AxisY
        ' Also set the thumbs according to the location of the Chart's AxisX and AxisY

        Dim minXValue, minYValue, maxXValue, maxYValue As Integer

        minXValue = CInt(CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser)
        maxXValue = CInt(CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser)

        minYValue = CInt(CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser)
        maxYValue = CInt(CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser)

        ' LargeChange equals the visible axis span, so the thumb length shows the zoomed share of
        ' the full range.
        hScrollBar.LargeChange() = Math.Abs(maxXValue - minXValue)

        If minXValue < hScrollBar.Minimum Then
            hScrollBar.Value = hScrollBar.Minimum
        Else
            hScrollBar.Value = minXValue
        End If

        vScrollBar.LargeChange() = Math.Abs(maxYValue - minYValue)

        Dim Tmp_ValorFinal As Integer
        ' The vertical bar grows downward from Minimum while the Y axis grows upward, so the thumb
        ' position is mirrored. Example: Minimum 0, Maximum 100, axis 20 to 50 gives LargeChange
        ' 30 and value 100 − 30 − 20 = 50. vScrollBar_Scroll undoes this mapping.
        Tmp_ValorFinal = vScrollBar.Maximum - vScrollBar.LargeChange - Math.Abs(minYValue - vScrollBar.Minimum)
        If Tmp_ValorFinal < vScrollBar.Minimum Then
            vScrollBar.Value = vScrollBar.Minimum
        Else
            vScrollBar.Value = Tmp_ValorFinal
        End If

    End Sub

    Private Sub ZoomGraph()

        ' Now set the AxisX and AxisY MinAxisValueUser and MaxAxisValueUser
        ' Worry about field validation in here such as AxisX min is < axis x max or given 
        ' AxisY min  is < AxisY max etc.
        ' Do this minus any error correction which is outside the scope of this simple demostration
        ' Also make sure that the range for both axes is equal so we have equal step sizes
        Dim minX As New Decimal(Math.Min(DataRangeStart.X, DataRangeEnd.X))
        Dim maxX As New Decimal(Math.Max(DataRangeStart.X, DataRangeEnd.X))
        Dim minY As New Decimal(Math.Min(DataRangeStart.Y, DataRangeEnd.Y))
        Dim maxY As New Decimal(Math.Max(DataRangeStart.Y, DataRangeEnd.Y))

        ' Clamps the dragged rectangle to the series limits found by FindMinMaxSeriesValues, so a
        ' zoom never reaches past the data.
        CheckDataValue(minX, minY, maxX, maxY)

        ' Set the values only is the math for the equal step size
        ' comes out equal to the desired precision
        If minX <> maxX And minY <> maxY Then
            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = Convert.ToDouble(minX)
            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = Convert.ToDouble(maxX)
            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = Convert.ToDouble(minY)
            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = Convert.ToDouble(maxY)
            VbChartWin1.Chart.RecalcLayout()
        End If

        recalcScrollBar()
    End Sub

    Private Sub CheckDataValue(ByRef minX As Decimal, ByRef minY As Decimal, ByRef maxX As Decimal, ByRef maxY As Decimal)
        ' Check values so range of each data axis is never smaller than the 
        ' "true values" contained in the Series(s) data.
        If Convert.ToDouble(minX) < seriesMinX Then minX = New Decimal(seriesMinX)
        If Convert.ToDouble(minY) < seriesMinY Then minY = New Decimal(seriesMinY)

        If Convert.ToDouble(maxX) > seriesMaxX Then maxX = New Decimal(seriesMaxX)
        If Convert.ToDouble(maxY) > seriesMaxY Then maxY = New Decimal(seriesMaxY)
    End Sub

    Private Sub DrawReversibleRectangle(ByVal p1 As Point, ByVal p2 As Point)
        ' DrawReversibleFrame works in screen coordinates, so the chart points are converted
        ' first.
        p1 = Me.VbChartWin1.PointToScreen(p1)
        p2 = Me.VbChartWin1.PointToScreen(p2)


        ' Convert the starting point and end point into a REctangle object
        Dim rc As Rectangle
        ' The frame needs a non-negative width and height, so the corners are ordered whichever
        ' way the drag went.
        If p1.X < p2.X Then
            rc.X = p1.X
            rc.Width = p2.X - p1.X
        Else
            rc.X = p2.X
            rc.Width = p1.X - p2.X
        End If

        If p1.Y < p2.Y Then
            rc.Y = p1.Y
            rc.Height = p2.Y - p1.Y
        Else
            rc.Y = p2.Y
            rc.Height = p1.Y - p2.Y
        End If

        ' Draw the reversible frame
        ControlPaint.DrawReversibleFrame(rc, Color.Black, FrameStyle.Dashed)
    End Sub

    Private Sub VbChartWin1_MouseClickChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs) Handles VbChartWin1.MouseClickChartEvent
        ' Only clicks on the grid start or finish a zoom. The grid is recognised by comparing the
        ' sender's type name.
        If e.SenderType.ToString = "GraphicsServer.GSNet.Charting.Grid" Then

            If e.ButtonState = GraphicsServer.GSNet.Charting.ButtonState.ButtonIsDown Then

                MouseStartPos.X = e.ChartPoint.X
                MouseStartPos.Y = e.ChartPoint.Y
                ZoomStartClick = True
                ' -1 marks that no rectangle has been drawn yet, so the first move has nothing to
                ' erase.
                CurrMousePos.X = -1
                CurrMousePos.Y = -1

                ' test for left button down 
                DataRangeStart.X = Convert.ToSingle(New Decimal(e.AxisValues.XValue))
                DataRangeStart.Y = Convert.ToSingle(New Decimal(e.AxisValues.YValue))

            ElseIf e.ButtonState = GraphicsServer.GSNet.Charting.ButtonState.ButtonIsUp Then
                ' test for left mouse up
                ' if previous configured UI signal was up erase the drag rectangle before setting the new values

                If CurrMousePos.X <> -1 Then
                    Dim Myp1 As Point
                    Myp1.X = e.ChartPoint.X
                    Myp1.Y = e.ChartPoint.Y
                    ' Drawing the same reversible frame a second time erases it, so the last
                    ' rectangle is drawn once more before the positions are reset.
                    DrawReversibleRectangle(MouseStartPos, CurrMousePos)
                End If
                CurrMousePos.X = -1
                CurrMousePos.Y = -1
                MouseStartPos.X = -1
                MouseStartPos.Y = -1

                ' Set the end point for the reversible rectangle
                ' Set the Range of the Zoom Event on the VBChart control
                DataRangeEnd.X = CurrDataPos.X
                DataRangeEnd.Y = CurrDataPos.Y

                'make sure the chart does not zoom in on single click
                If ZoomStartClick Then ZoomGraph()

                ZoomStartClick = False
            End If

        Else
            ' User clicked outside grid cage reset the chart and redraw it 
            ' outside of the zoom range
            VbChartWin1.Chart.RecalcLayout()
            ' A click outside the grid drops any zoom in progress.
            ZoomStartClick = False
        End If
    End Sub

    Private Sub VbChartWin1_MouseMoveChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs) Handles VbChartWin1.MouseMoveChartEvent
        Dim curMouseXY As New Point(e.ChartPoint.X, e.ChartPoint.Y)

        curMouseXY.X = e.ChartPoint.X
        curMouseXY.Y = e.ChartPoint.Y

        If (e.SenderType.ToString = "GraphicsServer.GSNet.Charting.Grid") Then

            If ZoomStartClick Then

                ' If the (.X == -1), then the Reversible Rectangle does not currently exist
                If CurrMousePos.X <> -1 Then
                    ' Only need to erase the Reversible Rectangle if is currently exists
                    DrawReversibleRectangle(MouseStartPos, CurrMousePos)
                End If

                ' Get the position of the mouse in this MouseMove event and save it,
                ' this will be the endpoint of the Reversible Rectangle in the MouseClick event
                CurrMousePos = curMouseXY
                ' Draw the Reversible Rectangle from the start position to the current position
                DrawReversibleRectangle(MouseStartPos, curMouseXY)


            End If


            ' Updated on every move inside the grid, dragging or not, because the button-up
            ' handler reads it as the zoom end.
            CurrDataPos.X = Convert.ToSingle(New Decimal(e.AxisValues.XValue))
            CurrDataPos.Y = Convert.ToSingle(New Decimal(e.AxisValues.YValue))
        End If
    End Sub

    Private Sub ZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomOut.Click
        ' So reset them to their "true value"
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = seriesMinX
        ' Same limits as FormatChart, so zooming out returns to the first view.
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = seriesMaxX + (3 * seriesMaxX) / 100
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = seriesMinY
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = seriesMaxY

        ' Reset the scroll bars
        recalcScrollBar()

        ' Recalculate the look of the chart
        VbChartWin1.Chart.RecalcLayout()
    End Sub

    Private Sub vScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vScrollBar.Scroll
        ' Reset the AxisY MinAxisValueUser and MaxAxisValueUser by factoring in
        ' the current scroll location scaled to values rather than pixels of a real data value
        Dim DataValue As Integer
        Dim NewMinValue As Integer

        ' This is the reverse of the mapping in recalcScrollBar. Example: value 50, LargeChange
        ' 30, Minimum 0, Maximum 100 give DataValue 80 and a new axis range of 20 to 50.
        DataValue = Math.Abs(e.NewValue + vScrollBar.LargeChange - vScrollBar.Minimum)
        NewMinValue = vScrollBar.Maximum - DataValue
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = NewMinValue
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = NewMinValue + vScrollBar.LargeChange
        VbChartWin1.Chart.RecalcLayout()
    End Sub

    Private Sub hScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hScrollBar.Scroll
        ' Reset the AxisX MinAxisValueUser and MaxAxisValueUser by factoring in
        ' the current scroll location scaled to values rather than pixels of a real data value
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = e.NewValue
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = e.NewValue + hScrollBar.LargeChange
        VbChartWin1.Chart.RecalcLayout()
    End Sub

    ''' <summary>
    ''' Test routine behind the hidden Button1. It plots sample 1 and fills the grid from every row
    ''' in Aquisicoes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Tmp_RP As Double
        Dim Tmp_Prof As Double

        Dim Tmp_Ind As Integer = 0
        Dim Tmp_EstadoConexao As Integer = 0
        Dim Tmp_EstadoExportaCVS As Integer = 0
        Dim Tmp_Index_Amostra As Integer = 0
        Dim Tmp_EstadoProbBateria As Integer = 0
        Dim Tmp_TipoUnPressao As Integer = 0

        Dim IntContaPontoNulo As Integer = 0

        Dim Tmp_CodEquipamento As Integer = 0
        Dim Tmp_NomeEquipamento As String = ""
        Dim strSelect As String = ""

        Dim strCvsLinha As String = ""
        Dim Tmp_typeCoord As Short = 0

        Dim IntContaPonto As Integer = 0

        On Error GoTo L0
        Sub_GetIDandNomeEqui(Tmp_CodEquipamento, Tmp_NomeEquipamento)
        Dim Tmp_numCasasDec As Integer = 0

        Dim power As New Series()
        Dim gAxisDescription As New Series()

        Dim oleDataProv As OleDBDataProvider = New OleDBDataProvider

        oleDataProv.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        oleDataProv.SelectString = ("Select * From Aquisicoes Where Index_Amostra = 1 ORDER BY Index_Registro ASC ;")
        oleDataProv.OpenConnection()


        Dim tmp_RPColumnName As String = ""
        If gStructPreferencia.UnPressao = 1 Then
            tmp_RPColumnName = "RP_Pa"
        ElseIf gStructPreferencia.UnPressao = 2 Then
            tmp_RPColumnName = "RP_Kg"
        Else
            tmp_RPColumnName = "RP_Pa"
        End If
        power.SeriesName = "Power"
        power.BindComponent(SeriesComponent.Y, oleDataProv, "Profundidade")
        power.BindComponent(SeriesComponent.X, oleDataProv, tmp_RPColumnName)
        power.BindComponent(SeriesComponent.Tooltips, oleDataProv, tmp_RPColumnName)


        ' Set the type of chart to be plotted. In this instance it will be a line with symbols.
        VbChartWin1.Chart.ChartType = ChartType.Scatter2D

        With VbChartWin1.Chart
            ' Remove all previous Series from the Chart
            .RemoveAllSeries()


            VbChartWin1.Chart.Grid.AxisX.AxisMode = AxisMode.Major
            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).AxisScale = AxisScaleType.Logarithmic
            CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).AxisPosition = AxisPositionType.Far
            VbChartWin1.Chart.Grid.AxisY.AxisMode = AxisMode.Major
            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).AxisScale = AxisScaleType.Linear
            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MajorTickCount = 20
            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MajorTickCount = 20


            VbChartWin1.Chart.Grid.AxisX.LabelFormatMask = "#0.###"
            ' Add the Series to the Chart
            Dim PowerData As Integer = .AddSeries(power)

            .Grid.AxisX.LabelSeries = power

            ' Set the properties of the Grid, in this instance just the margins

            .Grid.MarginAxisTop = 70
            .Grid.MarginAxisLeft = 60
            .Grid.AxisX.LabelProperties.RotateAngle = 270
            .Grid.MarginAxisRight = 20

            ' Set some properties for the x axis.
            ' We want gridlines for the x axis, so we need to
            ' set GridLinesOn to true, otherwise we can see
            ' vertical gridlines
            .Grid.AxisX.GridLineProperties.Transparency = 50
            .Grid.AxisY.GridLinesOn = True
            .Grid.AxisY.GridLineProperties.Transparency = 50
            ' We set the LabelSeries to the GanttData Series
            ' to produce the string labels for the x axis
            .Grid.AxisX.LabelSeries = gAxisDescription
            .Grid.AxisX.Color = Color.Black
            .Grid.AxisY.Color = Color.Black

            .Grid.AxisX.GridLineProperties.DashStyle = DashStyle.DashDot
            .Grid.AxisY.GridLineProperties.DashStyle = DashStyle.DashDot

            ' Configure the SeriesDrawing
            .GetSeriesDrawing(PowerData).MarkerLine.Thickness = 1
            .GetSeriesDrawing(PowerData).SymbolsOn = False
            'Coloca texto no point.

            Dim Tmp_ContLimite As Integer = 0

            'Define Valor Limite de Countagem de pontos
            Tmp_ContLimite = oleDataProv.DataPointCount("Profundidade")

            ReDim toolTips(1)
            toolTips(0) = New System.Collections.Specialized.StringCollection()
            Dim i As Integer
            For i = 0 To Tmp_ContLimite - 1
                toolTips(0).Add("RP: " & power.GetValue(SeriesComponent.X, i).ToString & "; Prof: " & power.GetValue(SeriesComponent.Y, i).ToString)
            Next

            With .Legend
                .Border.BorderType = BorderType.None
                .Background.Color = Color.Transparent
                .Background.Transparency = 100
                .IsVisible = False
            End With

            .RecalcLayout()
        End With

        oleDataProv.CloseConnection()
        '''''''''''''------------------ATUALIZAR MATRIZ de pontos-----------------------------

        Dim Tmp_recordset As DAO.Recordset

        Dim Tmp_Numero_linhas As Integer = 0
        Dim Tmp_UnPressao As String = ""

        If gStructPreferencia.UnPressao = 1 Then
            Tmp_UnPressao = "[MPa]"
        ElseIf gStructPreferencia.UnPressao = 2 Then
            Tmp_UnPressao = "[kgf/cm2]"
        Else
            Tmp_UnPressao = "[MPa]"
        End If

        strSelect = "Select * From Aquisicoes ;"
        Tmp_recordset = gdbTrab.OpenRecordset(strSelect, DAO.RecordsetTypeEnum.dbOpenDynaset)
        Dim TmpArray() As String
        If Tmp_recordset.EOF = False Then
            Tmp_recordset.MoveLast(0)
            Tmp_Numero_linhas = Tmp_recordset.RecordCount
            ' Indexed by Index_Registro, with slot 0 for the unit label.
            ReDim TmpArray(Tmp_Numero_linhas)

            Tmp_recordset.MoveFirst()

            dgAquisicao.Columns.Clear()

            dgAquisicao.Columns.Add("Prof [mm]", "Profundidade")
            dgAquisicao.Columns(0).Width = 78
            TmpArray(0) = "RP " + Tmp_UnPressao

            Do While Tmp_recordset.EOF = False

                dgAquisicao.Columns.Add(Tmp_recordset.Fields("Profundidade").Value * (-1), Tmp_recordset.Fields("Profundidade").Value * (-1))
                dgAquisicao.Columns.Item(Tmp_recordset.Fields("Index_Registro").Value).Width = 50
                TmpArray(Tmp_recordset.Fields("Index_Registro").Value) = Tmp_recordset.Fields(tmp_RPColumnName).Value

                Tmp_recordset.MoveNext()
            Loop

            dgAquisicao.Rows.Clear()
            dgAquisicao.Rows.Add(TmpArray)

            dgAquisicao.Columns(0).Frozen = True

            dgAquisicao.RowHeadersWidth = 20
        End If
        Tmp_recordset.Close()
        Exit Sub

L0:
        MsgBox(Err.Description, MsgBoxStyle.Critical)

    End Sub


    ''' <summary>
    ''' Plots one sample and fills the one-row edit grid. It returns 0 on success and -1 if any step
    ''' throws, in which case the chart and grid may be partly filled.
    ''' </summary>
    Public Function FunIntPlotChartAquisicao(ByVal pintIndexAquisicao As Integer) As Integer
        'Funcao que plota os dados de uma amostra para iniciar a edicao da pressao desejada.

        Dim Tmp_CodEquipamento As Integer = 0
        Dim Tmp_NomeEquipamento As String = ""

        Try
            Dim Tmp_contLimite As Integer = 0
            FunIntPlotChartAquisicao = 0

            Sub_GetIDandNomeEqui(Tmp_CodEquipamento, Tmp_NomeEquipamento)
            Dim Tmp_numCasasDec As Integer = 0

            Dim power As New Series()
            Dim gAxisDescription As New Series()

            Dim oleDataProv As OleDBDataProvider = New OleDBDataProvider
            oleDataProv.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
            ' The integer index is concatenated directly into the SQL text.
            oleDataProv.SelectString = "Select * From Aquisicoes Where Index_Amostra = " & pintIndexAquisicao & " ORDER BY Index_Registro ASC ;"
            oleDataProv.OpenConnection()

            Dim tmp_RPColumnName As String = ""
            If gStructPreferencia.UnPressao = 1 Then
                tmp_RPColumnName = "RP_Pa"
            ElseIf gStructPreferencia.UnPressao = 2 Then
                tmp_RPColumnName = "RP_Kg"
            Else
                tmp_RPColumnName = "RP_Pa"
            End If
            power.SeriesName = "Power"
            power.BindComponent(SeriesComponent.Y, oleDataProv, "Profundidade")
            power.BindComponent(SeriesComponent.X, oleDataProv, tmp_RPColumnName)
            power.BindComponent(SeriesComponent.Tooltips, oleDataProv, tmp_RPColumnName)

            Dim PowerData As Integer

            With VbChartWin1.Chart
                ' Remove all previous Series from the Chart
                .RemoveAllSeries()
                VbChartWin1.Chart.Grid.AxisX.AxisMode = AxisMode.Major
                ' Resistance goes on a logarithmic X axis placed at the top (Far), under the top
                ' grid title, and depth goes on the linear Y axis.
                CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).AxisScale = AxisScaleType.Logarithmic
                CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).AxisPosition = AxisPositionType.Far
                VbChartWin1.Chart.Grid.AxisY.AxisMode = AxisMode.Major
                CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).AxisScale = AxisScaleType.Linear
                CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MajorTickCount = 20
                CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MajorTickCount = 20

                VbChartWin1.Chart.Grid.AxisX.LabelFormatMask = "#0.###"
                ' Add the Series to the Chart
                PowerData = .AddSeries(power)
                .Grid.AxisX.LabelSeries = power

                ' Set the properties of the Grid, in this instance just the margins
                VbChartWin1.Chart.Grid.MarginAxisTop = 80
                VbChartWin1.Chart.Grid.MarginAxisLeft = 60
                VbChartWin1.Chart.Grid.AxisX.LabelProperties.RotateAngle = 270
                VbChartWin1.Chart.Grid.MarginAxisRight = 20

                ' Set some properties for the x axis.
                ' We want gridlines for the x axis, so we need to
                ' set GridLinesOn to true, otherwise we can see
                ' vertical gridlines
                VbChartWin1.Chart.Grid.AxisX.GridLineProperties.Transparency = 50
                VbChartWin1.Chart.Grid.AxisY.GridLinesOn = True
                VbChartWin1.Chart.Grid.AxisY.GridLineProperties.Transparency = 50
                .Grid.AxisX.Color = Color.Black
                .Grid.AxisY.Color = Color.Black

                .Grid.AxisX.GridLineProperties.DashStyle = DashStyle.DashDot
                .Grid.AxisY.GridLineProperties.DashStyle = DashStyle.DashDot

                ' Configure the SeriesDrawing
                .GetSeriesDrawing(PowerData).MarkerLine.Thickness = 2
                .GetSeriesDrawing(PowerData).SymbolsOn = False
                'Coloca texto no point.

                'Define Valor Limite de Countagem de pontos
                Tmp_contLimite = oleDataProv.DataPointCount("Profundidade")

                ' ReDim toolTips(1) makes two slots, and only slot 0 is filled because the chart
                ' holds one series.
                ReDim toolTips(1)
                toolTips(0) = New System.Collections.Specialized.StringCollection()
                Dim i As Integer
                For i = 0 To Tmp_contLimite - 1
                    toolTips(0).Add("RP: " & power.GetValue(SeriesComponent.X, i).ToString & "; Prof: " & power.GetValue(SeriesComponent.Y, i).ToString)
                Next

                With .Legend
                    .Border.BorderType = BorderType.None
                    .Background.Color = Color.Transparent
                    .Background.Transparency = 100
                    .IsVisible = False
                End With

                .RecalcLayout()
            End With
            oleDataProv.CloseConnection()

            '''''''''''''------------------ATUALIZAR MATRIZ de pontos-----------------------------

            Dim Tmp_Numero_linhas As Integer = 0

            Dim Tmp_UnPressao As String

            Using qCon As OleDb.OleDbConnection = New OleDb.OleDbConnection          'Criar conexão com o banco de dados
            Using qCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand

            qCon.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
            qCmd.Connection = qCon
            qCon.Open()

            qCmd.CommandText = "Select * From Aquisicoes Where Index_Amostra = " & pintIndexAquisicao & " ORDER BY Index_Registro ASC ;"


            Dim queryReader3 As OleDb.OleDbDataReader
            queryReader3 = qCmd.ExecuteReader
            Dim TmpArray() As String
            ' The upper bound equals the point count, so slots 1 to N hold values and slot 0 holds
            ' the unit label. Index_Registro must run from 1 to N for the array and column lookups
            ' to line up.
            ReDim TmpArray(Tmp_contLimite)

            Tmp_UnPressao = ""
            If gStructPreferencia.UnPressao = 1 Then
                Tmp_UnPressao = "[MPa]"
            ElseIf gStructPreferencia.UnPressao = 2 Then
                Tmp_UnPressao = "[kgf/cm2]"
            Else
                Tmp_UnPressao = "[MPa]"
            End If

            dgAquisicao.Columns.Clear()

            dgAquisicao.Columns.Add("Prof [mm]", GetStrings(426 + gintLanguage))
            dgAquisicao.Columns(0).Width = 78
            TmpArray(0) = "RP " + Tmp_UnPressao


            Do While queryReader3.Read
                ' Depth is stored negative and shown positive, e.g. -150 gives a column named and
                ' headed "150". Columns are added in Index_Registro order, so column k is found by
                ' Index_Registro k.
                dgAquisicao.Columns.Add(queryReader3.Item("Profundidade") * (-1), queryReader3.Item("Profundidade") * (-1))
                dgAquisicao.Columns.Item(queryReader3.Item("Index_Registro")).Width = 50
                TmpArray(queryReader3.Item("Index_Registro")) = queryReader3.Item(tmp_RPColumnName)
            Loop

            dgAquisicao.Rows.Clear()
            dgAquisicao.Rows.Add(TmpArray)

            ' Freezing the label column keeps it visible while scrolling across depths.
            dgAquisicao.Columns(0).Frozen = True

            dgAquisicao.RowHeadersWidth = 20

            qCon.Close()
            qCon.Dispose()
            qCmd.Dispose()
            queryReader3.Close()
            End Using
            End Using


        Catch ex As Exception
            FunIntPlotChartAquisicao = -1
        End Try

    End Function

    ''' <summary>
    ''' Test routine behind the hidden Button2, which plots ten random points with X from 0 to 0.49
    ''' on a logarithmic axis.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Set the type of chart to be plotted. In this instance it will be a line with symbols.
        With Me.VbChartWin1.Chart
            .ChartType = ChartType.Scatter2D


            ' Remove all previous Series from the Chart
            .RemoveAllSeries()

            ' Create a Series of Random Data.
            Dim data1 As New Series("Random Data 1")
            ' Add some random data to the DataSeries.
            Dim i As Integer

            ' Create some random data for each series of data
            Dim generator As New System.Random

            For i = 0 To 9

                data1.SetValue(SeriesComponent.Y, i, generator.Next(0, 100))
                data1.SetValue(SeriesComponent.X, i, generator.Next(0, 50) / 100)
            Next i

            ' Add the random data to the ChartControl
            .AddSeries(data1)

            .Grid.AxisX.AxisMode = AxisMode.Major
            DirectCast(.Grid.AxisX, AxisLinear).MajorTickCount = 20
            DirectCast(.Grid.AxisX, AxisLinear).AxisScale = AxisScaleType.Logarithmic
            ' Recalculate the look so our changes show up on screen
            .RecalcLayout()
        End With
    End Sub

    Private Sub frmGraficoAquisicao_Load(sender As Object, e As EventArgs)

    End Sub

    Sub Sub_UpdateLanguage_frmGraficoAquisicao()
        'Carrega algumas strings modificáveis conforme linguagem
        gbDadosGerais.Text = GetStrings(407 + gintLanguage)
        Me.Text = GetStrings(408 + gintLanguage)
        lblNumponto.Text = GetStrings(409 + gintLanguage)
        lblNomePonto.Text = GetStrings(410 + gintLanguage)
        lblLabelDataHoraLocal.Text = GetStrings(411 + gintLanguage)
        lblLabelTipoAmostragem.Text = GetStrings(412 + gintLanguage)
        lblLabelTipoCone.Text = GetStrings(413 + gintLanguage)
        lblLabelProfMax.Text = GetStrings(414 + gintLanguage)
        lblLabelRPMax.Text = GetStrings(415 + gintLanguage)
        lblLabelProfRPMax.Text = GetStrings(416 + gintLanguage)
        lblRP_Calc.Text = GetStrings(417 + gintLanguage)
        gbVisualizacao.Text = GetStrings(418 + gintLanguage)
        optLinha2d.Text = GetStrings(419 + gintLanguage)
        gbAquisicoes.Text = GetStrings(408 + gintLanguage)
        lblAqui.Text = GetStrings(420 + gintLanguage)
        lblInterAqui.Text = GetStrings(421 + gintLanguage)
        cmdSair.Text = GetStrings(9 + gintLanguage)
        cmdCancel.Text = GetStrings(87 + gintLanguage)
        CmdEditar.Text = GetStrings(422 + gintLanguage)
        cmdAtualizar.Text = GetStrings(423 + gintLanguage)
        ' Column 0 must already exist, so this runs only after the grid has been filled.
        dgAquisicao.Columns(0).HeaderText = GetStrings(426 + gintLanguage)

        'Atualiz alguns dados strats do grafico conforme a lingua
        Select Case gStructPreferencia.UnPressao
            Case 1
                VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(424 + gintLanguage))
            Case 2
                VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle("Resistência mecânica à penetração [kgf/cm2]")
            Case Else
                VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(424 + gintLanguage))
        End Select

        ' Type 3 shows Northing and Easting labels, matching the UTM fields read for that type
        ' when a sample loads.
        Select Case gStructPreferencia.TipoCoordenadas
            Case 1, 2
                lblLabelLatitude.Text = GetStrings(404 + gintLanguage)
                lblLabelLongitude.Text = GetStrings(403 + gintLanguage)
            Case 3
                lblLabelLatitude.Text = "Northing"
                lblLabelLongitude.Text = "Easting"
        End Select

        VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle(GetStrings(425 + gintLanguage))

        VbChartWin1.Refresh()

    End Sub


    Sub Sub_InicializaFormGraficoAquisicao()
        'Limpa grafico
        Dim cnChart As GraphicsServer.GSNet.Charting.Chart
        cnChart = Me.VbChartWin1.Chart
        cnChart.RemoveAllSeries()
        cnChart.RecalcLayout()
        cnChart = Nothing

        'Limpa Dados gerais
        lblDataHoraLocal.Text = String.Empty
        lblLatitude.Text = String.Empty
        lblLongitude.Text = String.Empty
        lblTipoCone.Text = String.Empty
        lblProfMaxima.Text = String.Empty
        lblRPMax.Text = String.Empty
        lblProfRPMax.Text = String.Empty
        lblTipoAmostragem.Text = String.Empty
        lblRPCalculado.Text = String.Empty

        'Limpa variaveis
        Dim strMsg As String = String.Empty


        'Pega DataRecord
        Dim qCon As OleDb.OleDbConnection = New OleDb.OleDbConnection          'Criar conexão com o banco de dados
        Dim qCmd As OleDb.OleDbCommand = New OleDb.OleDbCommand
        qCon.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        qCmd.Connection = qCon
        qCon.Open()

        qCmd.CommandText = "Select * From Amostragens ORDER BY Index_Amostra ASC;"

        Dim queryReader3 As OleDb.OleDbDataReader
        queryReader3 = qCmd.ExecuteReader
        Dim Tmp_RegistroInicial As String = ""

        cmbNumPonto.Items.Clear()
        cmbNomePonto.Items.Clear()

        Do While queryReader3.Read
            cmbNumPonto.Items.Add(queryReader3.Item("Index_Amostra"))
            cmbNomePonto.Items.Add(queryReader3.Item("NomePonto"))
        Loop

        queryReader3.Close()
        qCon.Close()
        qCon.Dispose()
        qCmd.Dispose()


        ' Selecting the first sample raises SelectedIndexChanged, which plots it and builds the
        ' grid, and the next line needs that row. Amostragens must hold at least one row.
        cmbNumPonto.SelectedIndex = 0
        dgAquisicao.Rows(0).Cells(0).Style.BackColor = Color.Beige

        ' Setting a radio button raises optScatter_CheckedChanged, which replots. Any stored type
        ' other than 2 is normalised to 1.
        If gStrucGraficoAquisicao.TipoGrafico = 2 Then
            optScatter.Checked = True
        Else
            optLinha2d.Checked = True
            gStrucGraficoAquisicao.TipoGrafico = 1
        End If



    End Sub

    Private Sub SplitContainer1_Panel2_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Panel2.Paint

    End Sub

    Private Sub VbChartWin1_Load(sender As Object, e As EventArgs) Handles VbChartWin1.Load

    End Sub

    Private Sub SplitContainer1_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Panel1.Paint

    End Sub

    Private Sub dgAquisicao_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAquisicao.CellClick

    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAquisicao.CellContentClick

    End Sub

    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved

    End Sub

    Private Sub gbAquisicoes_Enter(sender As Object, e As EventArgs) Handles gbAquisicoes.Enter

    End Sub

    Private Sub gbDadosGerais_Enter(sender As Object, e As EventArgs) Handles gbDadosGerais.Enter

    End Sub

    Private Sub cmbNumPonto_Click(sender As Object, e As EventArgs) Handles cmbNumPonto.Click


    End Sub

    Private Sub cmbNumPonto_DropDown(sender As Object, e As EventArgs) Handles cmbNumPonto.DropDown

    End Sub

    Private Sub cmbNumPonto_DropDownClosed(sender As Object, e As EventArgs) Handles cmbNumPonto.DropDownClosed

        ' A disabled CmdEditar is how this form marks edit mode.
        If CmdEditar.Enabled = False Then 'significa que está EditON
            FunBln_GravaOuDescartaEdicao(sender, GetStrings(427 + gintLanguage))
        End If

    End Sub

    Private Sub cmbNumPonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbNumPonto.KeyPress
        ' Replacing the key with Chr(0) blocks typing, so a sample can only be picked from the
        ' list.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub cmbNumPonto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNumPonto.SelectedIndexChanged

        'Criaçao de conexao com o DataBase
        Dim qCmd As OleDb.OleDbCommand 'Criar comando para fazer a query
        Dim qCon As OleDb.OleDbConnection 'Criar conexão com o banco de dados
        Dim query3 As OleDb.OleDbDataReader

        Dim Tmp_StrCaminhoDBTrab As String = String.Empty
        Dim Tmp_IndexPonto As Integer

        ' An editable grid marks edit mode here: CmdEditar also reads disabled while a dialog
        ' disables the form, when only code can change the sample.
        If dgAquisicao.ReadOnly = False AndAlso cmbNumPonto.SelectedIndex >= 0 AndAlso cmbNumPonto.SelectedIndex <> fstrucEditPrm.iIndex Then 'significa que está EditON
            ' A rejected save stays in edit mode on the edited sample.
            If Not FunBln_GravaOuDescartaEdicao(sender, GetStrings(427 + gintLanguage)) Then Exit Sub
        End If

        Tmp_IndexPonto = CInt(cmbNumPonto.SelectedItem)
        ' Both combos are filled in parallel from one query, so the same index names the same
        ' sample. ComboBox raises SelectedIndexChanged only when the index actually changes, so
        ' the two handlers do not call each other endlessly.
        cmbNomePonto.SelectedIndex = cmbNumPonto.SelectedIndex

        qCon = New OleDb.OleDbConnection          'Criar conexão com o banco de dados
        qCmd = New OleDb.OleDbCommand

        qCon.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        qCmd.Connection = qCon
        qCon.Open()

        qCmd.CommandText = "Select * From Amostragens Where Index_Amostra = " & Tmp_IndexPonto & ";"
        query3 = qCmd.ExecuteReader


        Dim strUNPressao As String = ""
        Dim strRPMaxColumnName As String = ""

        If gStructPreferencia.UnPressao = 1 Then
            strUNPressao = "[MPa]"
            strRPMaxColumnName = "RP_MaxPa"
        ElseIf gStructPreferencia.UnPressao = 2 Then
            strUNPressao = "[kgf/cm2]"
            strRPMaxColumnName = "RP_MaxKg"

        Else
            strUNPressao = "[MPa]"
            strRPMaxColumnName = "RP_MaxPa"
        End If

        Do While query3.Read = True
            'Coloca na TextBox os Dados Gerais
            lblDataHoraLocal.Text = query3.Item("Data_Time")

            Select Case gStructPreferencia.TipoCoordenadas
                Case 1, 2
                    lblLatitude.Text = (query3.Item("Latitude_Decimal") & " (" & query3.Item("Latitude_String") & ")")
                    lblLongitude.Text = query3.Item("longitude_Decimal") & " (" & query3.Item("Longitude_String") & ")"
                Case 3
                    lblLatitude.Text = query3.Item("UTM_Northing") & " (" & query3.Item("Latitude_String") & ")"
                    lblLongitude.Text = query3.Item("UTM_Easting") & " (" & query3.Item("Longitude_String") & ")"
            End Select

            lblTipoCone.Text = query3.Item("Tipo_Cone")
            ' Maximum depth spans one interval fewer than the record count, e.g. 51 records at 10
            ' mm give 500 mm.
            lblProfMaxima.Text = (query3.Item("IntervaloAquisicao") * (query3.Item("QtdeRegistros") - 1) & "[mm]")
            lblRPMax.Text = query3.Item(strRPMaxColumnName) & strUNPressao
            lblProfRPMax.Text = query3.Item("Prof_RPMax") & "[mm]"
            lblTipoAmostragem.Text = GetTipoAmostragem(query3.Item("TipoAmostragem"))
            lblNumAqui.Text = query3.Item("QtdeRegistros")
            lblInterAquis.Text = query3.Item("IntervaloAquisicao") & "[mm]"
            ' While the background RP calculation runs, a placeholder replaces the stored RP_Calc.
            If frmMain.bgwThread_CalcRP.IsBusy = False Then
                ' An empty RP_Calc is shown blank rather than as a bare unit.
                If query3.Item("RP_Calc").ToString.Length > 0 Then
                    lblRPCalculado.Text = query3.Item("RP_Calc") & " " & strUNPressao
                Else
                    lblRPCalculado.Text = ""
                End If
            Else
                lblRPCalculado.Text = "Calculando..."
            End If


        Loop

        query3.Close()
        qCon.Close()
        qCon.Dispose()
        qCmd.Dispose()


        Dim Tmp_Resultado As Integer

        'Plota Grafico
        Tmp_Resultado = FunIntPlotChartAquisicao(Tmp_IndexPonto)
        FindMinMaxSeriesValues()
        FormatChart()
        SetUpScroller()
        cmdSair.Enabled = True
        ' Any reload leaves edit mode, so the buttons get the view-mode set.
        cmdCancel.Enabled = False
        CmdEditar.Enabled = True
        cmdAtualizar.Enabled = False

    End Sub

    Private Sub cmbNomePonto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbNomePonto.KeyPress
        ' Blocks typing for the same reason as cmbNumPonto_KeyPress.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub cmbNomePonto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNomePonto.SelectedIndexChanged
        cmbNumPonto.SelectedIndex = cmbNomePonto.SelectedIndex
    End Sub

    Private Sub cmdSair_Click(sender As Object, e As EventArgs) Handles cmdSair.Click
        Me.Close()
    End Sub

    Private Sub CmdEditar_Click(sender As Object, e As EventArgs) Handles CmdEditar.Click
        dgAquisicao.ReadOnly = False
        ' Cell (0,0) holds the unit label and stays read-only, so only the depth columns can be
        ' edited.
        dgAquisicao.Rows(0).Cells(0).ReadOnly = True
        cmdSair.Enabled = True
        cmdCancel.Enabled = True
        CmdEditar.Enabled = False
        cmdAtualizar.Enabled = True
        cmdAlterarLong.Visible = True
        txtNomePonto.Visible = True
        cmbNomePonto.Visible = False
        ' The name is edited in a text box laid over the combo. cmdAtualizar_Click writes it back
        ' and cmdCancel_Click drops it.
        txtNomePonto.Text = cmbNomePonto.Text

        'INICIA AR VARIAVEIS
        fstrucEditPrm.iIndex = cmbNumPonto.SelectedIndex
        fstrucEditPrm.iValorIndex = CInt(cmbNumPonto.SelectedItem)

    End Sub

    Private Sub dgAquisicao_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgAquisicao.CellValueChanged


    End Sub

    Private Sub dgAquisicao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dgAquisicao.KeyPress

    End Sub

    Private Sub cmdAtualizar_Click(sender As Object, e As EventArgs) Handles cmdAtualizar.Click
        'Escreve as novas pressões no banco de dados, recalcula os novos dados e habilita a edição.

        Dim intCont As Short = 0
        Dim Tmp_RecordsetTemp As DAO.Recordset
        Dim Tmp_StrSelectTemp As String
        Dim tmp_RecordsetEditar As DAO.Recordset

        fblnIsNotOKClose = False


        ' Every value column is checked before any record is opened. One non-numeric cell stops
        ' the save with nothing written and sets fblnIsNotOKClose, so callers can stay in edit
        ' mode.
        For intCont = 0 To dgAquisicao.ColumnCount - 1
            If intCont > 0 Then
                If Not IsNumeric(dgAquisicao.Rows(0).Cells(intCont).Value) Then
                    MsgBox(GetStrings(428 + gintLanguage), MsgBoxStyle.Critical)
                    fblnIsNotOKClose = True
                    Exit Sub
                End If

            End If
        Next

        Dim Tmp_IndexPonto As Integer
        Dim Tmp_IndIndice As Integer

        ' The sample written is the one captured in CmdEditar_Click, not the current combo
        ' selection.
        Tmp_IndexPonto = fstrucEditPrm.iValorIndex
        Tmp_IndIndice = fstrucEditPrm.iIndex

        Tmp_StrSelectTemp = "Select * From Aquisicoes Where Index_Amostra = " & Tmp_IndexPonto & " Order by Index_Registro ASC;"
        tmp_RecordsetEditar = gdbTrab.OpenRecordset(Tmp_StrSelectTemp, DAO.RecordsetTypeEnum.dbOpenDynaset)

        Dim tmp_RPColumnName As String = ""
        If gStructPreferencia.UnPressao = 1 Then
            tmp_RPColumnName = "RP_Pa"
        ElseIf gStructPreferencia.UnPressao = 2 Then
            tmp_RPColumnName = "RP_Kg"
        Else
            tmp_RPColumnName = "RP_Pa"
        End If
        intCont = 0

        If tmp_RecordsetEditar.EOF = False Then
            tmp_RecordsetEditar.MoveFirst()

            ' Records are visited in Index_Registro order and intCont is raised before each read,
            ' so the first record takes grid column 1, the second column 2, and so on, while
            ' column 0 holds the unit label. The grid must have one value column per record.
            Do While tmp_RecordsetEditar.EOF = False
                intCont = intCont + 1
                tmp_RecordsetEditar.Edit()

                'Altera o valor Old antigo pelo o novo Valor de RP
                If gStructPreferencia.UnPressao = 1 Then

                    ' The typed value is in MPa. RP_N is MPa times the cone area in square metres
                    ' times 1,000,000. Example: 2.0 MPa on a 0.0001 m² cone gives 200, and 2.0 ×
                    ' 10.2 = 20.4 goes to RP_Kg.
                    tmp_RecordsetEditar.Fields("RP_Pa").Value = Math.Round(CDbl(dgAquisicao.Rows(0).Cells(intCont).Value), 3)
                    ' FunDbl_AreaCone runs one query per record. It returns 0 when the cone type
                    ' has no row, and RP_N is then stored as 0.
                    tmp_RecordsetEditar.Fields("RP_N").Value = Math.Round(tmp_RecordsetEditar.Fields("RP_Pa").Value * FunDbl_AreaCone() * 1000000, 0)
                    tmp_RecordsetEditar.Fields("RP_Kg").Value = Math.Round(tmp_RecordsetEditar.Fields("RP_Pa").Value * 10.2, 3)
                ElseIf gStructPreferencia.UnPressao = 2 Then
                    ' Here the typed value is in kgf/cm², and RP_Pa is derived with the same 10.2
                    ' factor, e.g. 20.4 / 10.2 = 2.0. RP_N is then computed from the rounded
                    ' RP_Pa.
                    tmp_RecordsetEditar.Fields("RP_Kg").Value = Math.Round(CDbl(dgAquisicao.Rows(0).Cells(intCont).Value), 3)
                    tmp_RecordsetEditar.Fields("RP_Pa").Value = Math.Round(tmp_RecordsetEditar.Fields("RP_Kg").Value / 10.2, 3)
                    tmp_RecordsetEditar.Fields("RP_N").Value = Math.Round(tmp_RecordsetEditar.Fields("RP_Pa").Value * FunDbl_AreaCone() * 1000000, 0)
                Else
                    ' Any unit setting other than 1 or 2 is handled as MPa, matching the column
                    ' and label choices elsewhere in this form.
                    tmp_RecordsetEditar.Fields("RP_Pa").Value = Math.Round(CDbl(dgAquisicao.Rows(0).Cells(intCont).Value), 3)
                    tmp_RecordsetEditar.Fields("RP_N").Value = Math.Round(tmp_RecordsetEditar.Fields("RP_Pa").Value * FunDbl_AreaCone() * 1000000, 0)
                    tmp_RecordsetEditar.Fields("RP_Kg").Value = Math.Round(tmp_RecordsetEditar.Fields("RP_Pa").Value * 10.2, 3)
                End If

                tmp_RecordsetEditar.Update(1, False)
                tmp_RecordsetEditar.MoveNext()
            Loop

        End If
        tmp_RecordsetEditar.Close()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Salva dados do nomeDeponto

        Tmp_StrSelectTemp = "Select * From Amostragens Where Index_Amostra = " & Tmp_IndexPonto & ";"
        Tmp_RecordsetTemp = gdbTrab.OpenRecordset(Tmp_StrSelectTemp, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Tmp_RecordsetTemp.EOF = False Then
            Tmp_RecordsetTemp.Edit()
            Tmp_RecordsetTemp.Fields("NomePonto").Value = txtNomePonto.Text
            Tmp_RecordsetTemp.Update(1, False)
        End If

        Tmp_RecordsetTemp.Close()

        txtNomePonto.Visible = False
        cmbNomePonto.Visible = True
        cmdAlterarLong.Visible = False

        '''''''''''''------------------ATUALIZAR LISTA CMBNumPontos-----------------------------
        Tmp_StrSelectTemp = "Select * From Amostragens ORDER BY Index_Amostra ASC;"
        Tmp_RecordsetTemp = gdbTrab.OpenRecordset(Tmp_StrSelectTemp, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Tmp_RecordsetTemp.EOF = False Then
            cmbNumPonto.Items.Clear()
            cmbNomePonto.Items.Clear()
            Do While Tmp_RecordsetTemp.EOF = False
                cmbNumPonto.Items.Add(Tmp_RecordsetTemp.Fields("Index_Amostra").Value)
                cmbNomePonto.Items.Add(Tmp_RecordsetTemp.Fields("NomePonto").Value)
                Tmp_RecordsetTemp.MoveNext()
            Loop
        End If

        Tmp_RecordsetTemp.Close()
        ' Clearing the items removed the selection, so setting the index here raises
        ' SelectedIndexChanged. That reloads the labels, chart and grid from the saved rows and
        ' returns the buttons to view mode.
        cmbNumPonto.SelectedIndex = Tmp_IndIndice

        dgAquisicao.ReadOnly = True
        cmdSair.Enabled = True
        cmdCancel.Enabled = False
        CmdEditar.Enabled = True
        cmdAtualizar.Enabled = False

        'Marca como salvo
        If gobjFileStatus.FileOpened Or gobjFileStatus.FileSaved Then
            frmMain.Sub_IndicarMudanca(True)
        End If

        'Thread que atualiza o Resultado do RP
        If frmMain.bgwThread_CalcRP.IsBusy = False Then
            frmMain.bgwThread_CalcRP.RunWorkerAsync()
        End If

    End Sub
    Private Function FunDbl_AreaCone() As Double
        Dim Tmp_cm2 As Double
        Dim TmpIntTipoCone As Integer
        Dim Tmp_rd As DAO.Recordset
        Dim Tmp_StrSelect As String

        ' CInt throws if the label is empty or not a number, so a sample must already be loaded by
        ' cmbNumPonto_SelectedIndexChanged.
        TmpIntTipoCone = CInt(lblTipoCone.Text)

        Tmp_StrSelect = "Select * From TipoCone Where TipoCone = " & TmpIntTipoCone & ";"
        Tmp_rd = gdbConst.OpenRecordset(Tmp_StrSelect, DAO.RecordsetTypeEnum.dbOpenDynaset)
        If Tmp_rd.EOF = False Then
            ' Tmp_cm2 keeps its default 0 when no TipoCone row matches.
            Tmp_cm2 = Tmp_rd.Fields("Area_m2").Value
        End If
        Tmp_rd.Close()
        Return Tmp_cm2
    End Function

    ''' <summary>
    ''' Discards grid edits by rebuilding the grid from the stored records, with the same column
    ''' layout as FunIntPlotChartAquisicao. The chart is not redrawn here.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Dim Tmp_IntCont As Integer = 0
        Dim Tmp_IndexPonto As Integer
        Tmp_IndexPonto = CInt(cmbNumPonto.SelectedItem)
        Dim Tmp_StrSelectTemp As String
        Dim Tmp_RecordsetTemp As DAO.Recordset
        Dim Tmp_StrArray() As String

        Tmp_StrSelectTemp = "Select * From Aquisicoes Where Index_Amostra = " & Tmp_IndexPonto & " Order by Index_Registro ASC;"
        Tmp_RecordsetTemp = gdbTrab.OpenRecordset(Tmp_StrSelectTemp, DAO.RecordsetTypeEnum.dbOpenDynaset)

        'Inclusão dos nomes e valores de Pressao
        Dim tmp_RPColumnName As String = ""
        Dim tmp_RPColumnUnit As String = ""
        If gStructPreferencia.UnPressao = 1 Then
            tmp_RPColumnName = "RP_Pa"
            tmp_RPColumnUnit = "[MPa]"
        ElseIf gStructPreferencia.UnPressao = 2 Then
            tmp_RPColumnName = "RP_Kg"
            tmp_RPColumnUnit = "[kgf/cm2]"
        Else
            tmp_RPColumnName = "RP_Pa"
            tmp_RPColumnUnit = "[MPa]"
        End If

        If Tmp_RecordsetTemp.EOF = False Then
            Tmp_RecordsetTemp.MoveLast(0)
            Tmp_IntCont = Tmp_RecordsetTemp.RecordCount
            ReDim Tmp_StrArray(Tmp_IntCont)

            Tmp_RecordsetTemp.MoveFirst()

            dgAquisicao.Columns.Clear()

            ' The header text here is fixed, while the plot routine takes it from GetStrings.
            dgAquisicao.Columns.Add("Prof [mm]", "Profundidade")
            dgAquisicao.Columns(0).Width = 78
            Tmp_StrArray(0) = "RP " + tmp_RPColumnUnit

            Do While Tmp_RecordsetTemp.EOF = False

                dgAquisicao.Columns.Add(Tmp_RecordsetTemp.Fields("Profundidade").Value * (-1), Tmp_RecordsetTemp.Fields("Profundidade").Value * (-1))
                dgAquisicao.Columns.Item(Tmp_RecordsetTemp.Fields("Index_Registro").Value).Width = 50

                Tmp_StrArray(Tmp_RecordsetTemp.Fields("Index_Registro").Value) = Tmp_RecordsetTemp.Fields(tmp_RPColumnName).Value

                Tmp_RecordsetTemp.MoveNext()
            Loop

            dgAquisicao.Rows.Clear()
            dgAquisicao.Rows.Add(Tmp_StrArray)

            dgAquisicao.Columns(0).Frozen = True
            dgAquisicao.RowHeadersWidth = 20

        End If

        Tmp_RecordsetTemp.Close()


        dgAquisicao.ReadOnly = True
        cmdSair.Enabled = True
        cmdCancel.Enabled = False
        CmdEditar.Enabled = True
        cmdAtualizar.Enabled = False

        txtNomePonto.Visible = False
        cmbNomePonto.Visible = True
        cmdAlterarLong.Visible = False
    End Sub

    Private Sub optScatter_CheckedChanged(sender As Object, e As EventArgs) Handles optScatter.CheckedChanged
        ' Both options share one group box, so this fires for optScatter on both check and
        ' uncheck. It therefore handles both chart types, which is why optLinha2d_CheckedChanged
        ' is empty.
        If optScatter.Checked Then
            'Plota Pontos
            VbChartWin1.Chart.ChartType = ChartType.Scatter2D
            ' The chosen type is kept globally so Sub_InicializaFormGraficoAquisicao can restore
            ' it.
            gStrucGraficoAquisicao.TipoGrafico = 2
        Else
            'Plot Linhas
            VbChartWin1.Chart.ChartType = ChartType.LineXY2D
            gStrucGraficoAquisicao.TipoGrafico = 1
        End If
        Dim Tmp_ResultadoPlot As Integer
        Dim Tmp_IndexPonto As Integer
        Tmp_IndexPonto = CInt(cmbNumPonto.SelectedItem)
        cmbNomePonto.SelectedIndex = cmbNumPonto.SelectedIndex
        ' Changing the chart type alone does not reload the data, so the sample is replotted and
        ' the axes and scroll bars rebuilt.
        Tmp_ResultadoPlot = FunIntPlotChartAquisicao(Tmp_IndexPonto)
        FindMinMaxSeriesValues()
        FormatChart()
        SetUpScroller()
    End Sub

    Private Sub optLinha2d_CheckedChanged(sender As Object, e As EventArgs) Handles optLinha2d.CheckedChanged
        'Plota Linhas
    End Sub

    Private Sub cmdExcluirAmostra_Click(sender As Object, e As EventArgs) Handles cmdExcluirAmostra.Click
        Dim Tmp_IntIndex As Integer
        Dim Tmp_IntMaxIndexCont As Integer

        ' The item count is passed with the index to frmMain, which performs the delete.
        If MsgBox("Você tem certeza que quer excluir o ponto?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            Tmp_IntIndex = CInt(cmbNumPonto.SelectedItem)
            Tmp_IntMaxIndexCont = cmbNumPonto.Items.Count
            frmMain.Sub_ExcluiAmostra(Tmp_IntIndex, Tmp_IntMaxIndexCont)
        End If
    End Sub

    Private Sub cmdAlterarLat_Click(sender As Object, e As EventArgs)
        frmChangeCoord.ShowDialog()
    End Sub

    Private Sub cmdAlterarLong_Click(sender As Object, e As EventArgs) Handles cmdAlterarLong.Click
        frmChangeCoord.ShowDialog()
    End Sub
End Class
