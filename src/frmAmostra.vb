' Plots the sample points from the working database's Amostragens table as a 2D marker chart and
' lets the user inspect, zoom and pan it. frmAmostra_Load runs a fixed sequence: it reads plot
' maxima, binds a series to the table through an OleDB provider while the shared DAO database is
' briefly closed, and derives a padded data range from that series. It then forces linear, manual
' axes and sizes the scroll bars from that range. Hovering a marker records its index and
' coordinates in the shared gStructPosAmostra and, through a two-second timer, shows and then
' removes a tooltip annotation. A right-button drag on the grid draws an XOR frame and zooms to it
' within the data range, the scroll bars pan the visible window, and mouse moves update the
' coordinate labels according to gStructPreferencia.TipoCoordenadas.
Imports EvdaVia.Mod_Geral
Imports GraphicsServer.GSNet.Charting
Imports GraphicsServer.GSNet.SeriesData

Public Class frmAmostra

    Dim m_Drawing As Boolean
    Dim m_LastX As Integer
    Dim m_LastY As Integer
    ''' <summary>
    ''' Upper bounds read from the Plot_MaxMin query by CalcularMaxXY. Sub_Transf_Coord_Marcadores
    ''' divides by them to scale real coordinates into the plot area, and it treats a value of zero
    ''' or less as no offset.
    ''' </summary>
    Dim fsngValorMaxX As Single
    Dim fsngValorMaxY As Single

    Dim fPontoCoordGraf() As Point
    Dim fblnPoliFechado As Boolean
    Dim fPoligono() As PointF

    ''' <summary>
    ''' A single annotation object is reused for every tooltip. It is created on the first hover and
    ''' found again in the chart's annotation list by its Name, HoverAnnotation.
    ''' </summary>
    Private hoverAnnotation As Annotation
    ''' <summary>
    ''' The prev and cur pairs hold the series index and data point index of the tooltip.
    ''' SetChartToolTip rebuilds the tooltip only when the current pair differs from the previous
    ''' one, and timer1_Tick moves cur into prev and resets cur to -1.
    ''' </summary>
    Private prevHoverSeries As Integer
    Private prevHoverDataPoint As Integer
    Private curHoverSeries As Integer
    Private curHoverDataPoint As Integer

    ''' <summary>
    ''' Holds one string collection per series drawing, indexed by data point.
    ''' Sub_InicializaFormAmostra fills element 0 with one entry per point, in the same order as the
    ''' series values.
    ''' </summary>
    Private toolTips() As Collections.Specialized.StringCollection

    ''' <summary>
    ''' Pixel corners of the zoom frame in chart coordinates. A value of -1 in CurrMousePos means no
    ''' frame is on screen yet, so there is nothing to erase.
    ''' </summary>
    Dim MouseStartPos As Point
    Dim CurrMousePos As Point
    ''' <summary>
    ''' True between a right-button press on the grid and its release. The move handler draws the
    ''' frame, and the release zooms, only while it is set.
    ''' </summary>
    Dim ZoomStartClick As Boolean
    ''' <summary>
    ''' Axis-value corners of the zoom. The start comes from the press, and the end is copied from
    ''' CurrDataPos, the last axis position seen by the move handler, when the button is released.
    ''' </summary>
    Dim DataRangeStart As PointF
    Dim CurrDataPos As PointF
    Dim DataRangeEnd As PointF
    ''' <summary>
    ''' Padded full data range set by FindMinMaxSeriesValues. It feeds the initial axes, the scroll
    ''' bar limits, the zoom clamping in CheckDataValue and ZoomOut_Click.
    ''' </summary>
    Dim seriesMinX, seriesMinY, seriesMaxX, seriesMaxY As Double

#Region "Coordenadas"

#Region "Ações Form"
    ''' <summary>
    ''' Passes the main form's chart menu item and chart toolbar button to sub_AjustaMenuToolBar
    ''' when this form closes.
    ''' </summary>
    Private Sub frmAmostra_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.frmMain.sub_AjustaMenuToolBar(My.Forms.frmMain.mnuGrafico, Nothing, True, Nothing, My.Forms.frmMain._tbToolBar_Grafico, Nothing, True, Nothing)
    End Sub

    ''' <summary>
    ''' Makes the form an MDI child of the main form's default instance and shows that parent.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MdiParent = frmMain
        frmMain.Show()

    End Sub

    Private Sub frmAmostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Enables marker hover events and routes them to Chart_MouseHoverMarkerEvent, which drives
        ' the tooltip and the point that a left click selects.
        VbChartWin1.MouseHoverReFire = True
        VbChartWin1.Chart.ChartEventsToEnable.EnableMarkerMouseHoverEvent = True
        AddHandler VbChartWin1.MouseHoverMarkerEvent, AddressOf Chart_MouseHoverMarkerEvent
        VbChartWin1.Chart.RecalcLayout()

        ' The order matters. CalcularMaxXY uses gdbTrab before Sub_InicializaFormAmostra closes
        ' and reopens it, FindMinMaxSeriesValues needs the series that Sub_InicializaFormAmostra
        ' adds as drawing 0, and FormatChart and SetUpScroller both read the range that
        ' FindMinMaxSeriesValues stores.
        Call CalcularMaxXY()
        Call Sub_InicializaFormAmostra()
        Call FindMinMaxSeriesValues()
        ' FormatChart runs after the series setup, so its linear, manual axes replace the
        ' logarithmic scale that Sub_InicializaFormAmostra sets.
        Call FormatChart()
        Call SetUpScroller()

    End Sub

    ''' <summary>
    ''' Records which point is under the mouse in the shared gStructPosAmostra, with latitude taken
    ''' from the Y component and longitude from X. It then starts a tooltip if none is showing.
    ''' </summary>
    Private Sub Chart_MouseHoverMarkerEvent( _
        ByVal sender As Object, ByVal e As GraphicsServer.GSNet.Charting.MarkerMouseEventArgs)

        Dim i As Integer
        Dim thisChart As Chart = VbChartWin1.Chart

        Dim thisSeriesDrawing As SeriesDrawing = Nothing

        ' Resets the shared structure to its default values. The loop then writes -1 for each
        ' series drawing checked before a match, and a match overwrites those values and exits.
        gStructPosAmostra = Nothing

        For i = 0 To thisChart.SeriesDrawingList.Count - 1
            If (thisChart.GetSeriesDrawing(i) Is e.SeriesDrawing) Then

                thisSeriesDrawing = thisChart.GetSeriesDrawing(i)

                gStructPosAmostra.DataPoint = e.DataPoint
                gStructPosAmostra.Latitude = thisSeriesDrawing.GetSeries.GetValue(SeriesComponent.Y, e.DataPoint)
                gStructPosAmostra.Longitude = thisSeriesDrawing.GetSeries.GetValue(SeriesComponent.X, e.DataPoint)
                gStructPosAmostra.ChartPoint_X = e.ChartPoint.X
                gStructPosAmostra.chartpoint_Y = e.ChartPoint.Y
                ' Set only when a marker match is found; nothing in this form clears it.
                gblnComesFromMarker = True

                Exit For
            Else
                gStructPosAmostra.DataPoint = -1
                gStructPosAmostra.Latitude = -1
                gStructPosAmostra.Longitude = -1
            End If
        Next i

        If Not thisSeriesDrawing Is Nothing Then

            ' A running timer means a tooltip is already on screen, so hovers during its two
            ' seconds update the position but not the annotation. No tooltip is shown when
            ' TipoCoordenadas is 1.
            If Timer1.Enabled = False Then
                If gStructPreferencia.TipoCoordenadas <> 1 Then

                    ' Two seconds is how long the tooltip stays before timer1_Tick removes it.
                    Timer1.Interval = 2000

                    Call SetChartToolTip(e)
                    Timer1.Start()

                End If
            End If

        End If


    End Sub


    ''' <summary>
    ''' Builds or updates the tooltip annotation for the hovered marker from the toolTips text
    ''' prepared at load, and places it above and to the left of the marker.
    ''' </summary>
    Private Sub SetChartToolTip(ByVal e As GraphicsServer.GSNet.Charting.MarkerMouseEventArgs)

        Dim i As Integer
        Dim thisChart As Chart = VbChartWin1.Chart


        Dim thisSeriesDrawing As SeriesDrawing = Nothing
        Dim iseries As Integer = -1

        ' Finds the index of the hovered series drawing, which selects the toolTips collection. If
        ' no drawing matches, nothing is changed.
        For i = 0 To thisChart.SeriesDrawingList.Count - 1
            If (thisChart.GetSeriesDrawing(i) Is e.SeriesDrawing) Then
                thisSeriesDrawing = thisChart.GetSeriesDrawing(i)
                iseries = i
                Exit For
            End If
        Next i

        If Not thisSeriesDrawing Is Nothing Then

            curHoverDataPoint = e.DataPoint
            curHoverSeries = iseries

            ' And binds tighter than Or, so the three clauses together mean that the series or the
            ' data point differs from the previous tooltip. Because timer1_Tick copies the shown
            ' pair into prev, hovering the same marker right after its tooltip expires does not
            ' rebuild it.
            If curHoverDataPoint = prevHoverDataPoint And curHoverSeries <> prevHoverSeries _
                Or curHoverSeries = prevHoverSeries And curHoverDataPoint <> prevHoverDataPoint _
                Or curHoverDataPoint <> prevHoverDataPoint And curHoverSeries <> prevHoverSeries _
            Then

                ' toolTips(series)(point) relies on the collection having one entry per data
                ' point, in series order.
                Dim pointText As String = _
                    toolTips(curHoverSeries)(e.DataPoint)

                If hoverAnnotation Is Nothing Then
                    hoverAnnotation = New Annotation
                    hoverAnnotation.TextFormat.Font = _
                        New Font("Arial", 18, FontStyle.Regular)
                End If

                ' The + is evaluated before the &, so data point 0 is labelled Ponto 1.
                hoverAnnotation.Text = _
                    "Ponto " & e.DataPoint + 1 & vbLf & vbCr & pointText

                hoverAnnotation.TextFormat.TextRenderingMode = _
                    Drawing.Text.TextRenderingHint.SystemDefault

                ' Measures only the point text, not the heading line, using a temporary Graphics
                ' object that is disposed right after.
                Dim gr As Graphics = Me.CreateGraphics()

                Dim sf As SizeF = _
                    gr.MeasureString(pointText, hoverAnnotation.TextFormat.Font)
                gr.Dispose()

                hoverAnnotation.Size = New Size(sf.Width - 150, sf.Height)
                ' Offsets the box 80 pixels left of and 65 pixels above the marker's chart
                ' position. For example, a marker at (300, 200) puts the top-left corner at (220,
                ' 135).
                hoverAnnotation.Location = New Point(e.ChartPoint.X - 80, e.ChartPoint.Y - 65)

                hoverAnnotation.Background.BackgroundType = BackgroundType.Solid
                hoverAnnotation.Background.Color = Color.LightGoldenrodYellow

                hoverAnnotation.Border.BorderType = BorderType.[SimpleInterior]
                hoverAnnotation.Border.SimpleColor = Color.Black
                hoverAnnotation.Border.SimpleWidth = 1

                hoverAnnotation.Name = "HoverAnnotation"


                ' The annotation is added to the chart only if none named HoverAnnotation is in
                ' the list yet. Later updates change the same object, which is already in the
                ' list.
                Dim found As Boolean = False

                Dim thisAnnotation As Annotation

                For Each thisAnnotation In thisChart.AnnotationList
                    If thisAnnotation.Name = "HoverAnnotation" Then
                        found = True
                        Exit For
                    End If
                Next

                If Not found = True Then
                    thisChart.AnnotationList.Add(hoverAnnotation)
                End If

                ' Recalculating the layout makes the new text, size and position take effect.
                thisChart.RecalcLayout()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads Xm and Ym from the Plot_MaxMin query into fsngValorMaxX and fsngValorMaxY after one
    ''' MoveNext, so the values come from the second row. An empty recordset leaves both fields
    ''' unchanged.
    ''' </summary>
    Private Sub CalcularMaxXY()

        Dim rs As DAO.Recordset

        rs = gdbTrab.OpenRecordset("Plot_MaxMin", DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Not rs.EOF Then

            rs.MoveNext()

            fsngValorMaxX = rs.Fields("Xm").Value
            fsngValorMaxY = rs.Fields("Ym").Value

        End If
        rs.Close()

    End Sub

    ''' <summary>
    ''' Converts a real-scale coordinate to a pixel position inside the grid's plot area, which is
    ''' the grid rectangle less its four axis margins. X grows rightward from the left margin, and Y
    ''' is measured up from the bottom margin because pixel Y grows downward. For example, a grid at
    ''' (10, 20) sized 500 by 400 with margins left 100, right 20, top 0 and bottom 120 gives a plot
    ''' area of 380 by 280 starting at (110, 20). With both maxima at 100, the point (50, 25) maps
    ''' to X 110 + 190 = 300 and Y 20 + 280 - 70 = 230.
    ''' </summary>
    Sub Sub_Transf_Coord_Marcadores(ByVal pdblX As Double, ByVal pdblY As Double, _
                                ByRef pPosX As Long, ByRef pPosY As Long)
        'pdblX, pdblY = Coordenada na Escala Real
        'pPosX, pPosY = Coordenada na Escala Pixel
        Dim intPosX As Integer
        Dim intPosY As Integer
        Dim lngValorX As Long
        Dim lngValorY As Long
        Dim intAreaPlotLargura As Integer
        Dim intAreaPlotAltura As Integer

        With VbChartWin1.Chart.Grid

            Dim rectGrid As Rectangle = .Rectangle
            intPosX = rectGrid.X + .MarginAxisLeft
            intPosY = rectGrid.Y + .MarginAxisTop
            intAreaPlotLargura = rectGrid.Width - .MarginAxisLeft - .MarginAxisRight
            intAreaPlotAltura = rectGrid.Height - .MarginAxisTop - .MarginAxisBottom

        End With

        lngValorX = 0
        If fsngValorMaxX > 0 Then
            ' The Double result is rounded to the nearest whole pixel when stored in the Long. A
            ' maximum of zero or less leaves the offset at 0, so the point sits on the left or
            ' bottom edge.
            lngValorX = pdblX * intAreaPlotLargura / (fsngValorMaxX)
        End If
        pPosX = intPosX + lngValorX

        lngValorY = 0
        If fsngValorMaxY > 0 Then
            lngValorY = pdblY * intAreaPlotAltura / (fsngValorMaxY)
        End If
        pPosY = intPosY + intAreaPlotAltura - lngValorY

    End Sub

    ''' <summary>
    ''' Hides the tooltip. Stopping the timer first makes it one-shot, so the next hover can start
    ''' it again.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()

        Dim i As Integer

        Dim thisChart As Chart = VbChartWin1.Chart

        Dim isPresent As Boolean = False
        Dim hoverIndex As Integer = -1
        Dim thisAnnotation As Annotation

        ' Looks up the annotation by name and removes it by index. If it is absent, the list is
        ' left alone.
        For i = 0 To thisChart.AnnotationList.Count - 1
            thisAnnotation = CType(thisChart.AnnotationList.Item(i), Annotation)
            If thisAnnotation.Name = "HoverAnnotation" Then
                isPresent = True
                hoverIndex = i
                Exit For
            End If
        Next i

        If isPresent = True Then
            thisChart.AnnotationList.RemoveAnnotation(hoverIndex)
        End If

        ' Moves the hover state along so SetChartToolTip can tell a new marker from the one just
        ' shown.
        prevHoverSeries = curHoverSeries
        prevHoverDataPoint = curHoverDataPoint
        curHoverSeries = -1
        curHoverDataPoint = -1

        thisChart.RecalcLayout()


        VbChartWin1.Refresh()

    End Sub

#End Region

#Region "Acoes Sobre o Grafico"

    ''' <summary>
    ''' Replaces all chart series with two series of 100 random points each, stored at indices 1 to
    ''' 100. Random.Next(-1000, 1000) yields values from -1000 to 999.
    ''' </summary>
    Private Sub LoadChartSeries()

        VbChartWin1.Chart.RemoveAllSeries()

        Dim rnd As New Random()

        Dim iSeriesDrawing1 As Integer
        Dim iSeriesDrawing2 As Integer
        Dim series1 As New Series()
        Dim series2 As New Series()
        Dim i As Integer


        For i = 1 To 100


            series1.SetValue(SeriesComponent.Y, i, rnd.Next(-1000, 1000))
            series1.SetValue(SeriesComponent.X, i, rnd.Next(-1000, 1000))


            series2.SetValue(SeriesComponent.Y, i, rnd.Next(-1000, 1000))
            series2.SetValue(SeriesComponent.X, i, rnd.Next(-1000, 1000))

        Next i

        iSeriesDrawing1 = VbChartWin1.Chart.AddSeries(series1)
        iSeriesDrawing2 = VbChartWin1.Chart.AddSeries(series2)


        VbChartWin1.Chart.GetSeriesDrawing(iSeriesDrawing1).Symbol.Size = 6
        VbChartWin1.Chart.GetSeriesDrawing(iSeriesDrawing2).Symbol.Size = 6


        ZoomStartClick = False


    End Sub

    ''' <summary>
    ''' Computes the padded, rounded data range of series drawing 0 only; other series are not
    ''' considered. It must run after a series has been added.
    ''' </summary>
    Private Sub FindMinMaxSeriesValues()

        Dim thisSeries As Series
        thisSeries = VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries


        Dim max As Double
        Dim min As Double
        ' Each search spans indices 0 through the component's data point count minus 1 and returns
        ' min and max through ByRef arguments.
        thisSeries.FindMinMaxValues(SeriesComponent.X, 0, thisSeries.DataPointCount(SeriesComponent.X) - 1, min, max)
        Dim maxY As Double
        Dim minY As Double
        thisSeries.FindMinMaxValues(SeriesComponent.Y, 0, thisSeries.DataPointCount(SeriesComponent.Y) - 1, minY, maxY)

        ' The range is widened by 0.0001 on each side, but a minimum is lowered only when its size
        ' is above its threshold: 0.0001 for X and 0.001 for Y (negative southern and western
        ' degrees too). Only series 0 and points 0 to 1000 are searched.
        If Math.Abs(min) > 0.0001 Then
            min = min - 0.0001
        End If
        max = max + 0.0001

        If Math.Abs(minY) > 0.001 Then
            minY = minY - 0.0001
        End If
        maxY = maxY + 0.0001

        ' Each bound is rounded to five decimals. For example, X values from -47.59668 to -47.5966
        ' become -47.59678 and -47.5965, while a minimum of 0.00005 stays unchanged because its
        ' size is under the threshold.
        seriesMinX = Math.Round(min, 5)
        seriesMaxX = Math.Round(max, 5)
        seriesMinY = Math.Round(minY, 5)
        seriesMaxY = Math.Round(maxY, 5)

    End Sub

    ''' <summary>
    ''' Switches the chart to linear axes with fixed ticks and limits set to the stored data range,
    ''' and draws origin lines on both axes. It also turns on the click and move events that the
    ''' zoom, point selection and coordinate labels depend on.
    ''' </summary>
    Private Sub FormatChart()

        VbChartWin1.Chart.ChartType = GraphicsServer.GSNet.Charting.ChartType.Marker2D
        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseClickEvent = True
        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseMoveEvent = True
        VbChartWin1.Chart.Grid.IsSelectable = False


        VbChartWin1.Chart.Grid.AxisX.AxisScale = GraphicsServer.GSNet.Charting.AxisScaleType.Linear
        VbChartWin1.Chart.Grid.AxisY.AxisScale = GraphicsServer.GSNet.Charting.AxisScaleType.Linear
        VbChartWin1.Chart.Grid.AxisX.MinAxisValueUser = seriesMinX
        VbChartWin1.Chart.Grid.AxisX.MaxAxisValueUser = seriesMaxX
        VbChartWin1.Chart.Grid.AxisY.MinAxisValueUser = seriesMinY
        VbChartWin1.Chart.Grid.AxisY.MaxAxisValueUser = seriesMaxY

        VbChartWin1.Chart.Grid.AxisX.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Manual
        VbChartWin1.Chart.Grid.AxisY.AxisMode = GraphicsServer.GSNet.Charting.AxisMode.Manual


        VbChartWin1.Chart.Grid.AxisX.TickMode = GraphicsServer.GSNet.Charting.TickMode.Fixed
        VbChartWin1.Chart.Grid.AxisY.TickMode = GraphicsServer.GSNet.Charting.TickMode.Fixed


        VbChartWin1.Chart.Grid.AxisX.AxisPosition = GraphicsServer.GSNet.Charting.AxisPositionType.Bottom
        VbChartWin1.Chart.Grid.AxisY.AxisPosition = GraphicsServer.GSNet.Charting.AxisPositionType.Left
        VbChartWin1.Chart.Grid.AxisX.DisplayOriginLine = True
        VbChartWin1.Chart.Grid.AxisY.DisplayOriginLine = True
        VbChartWin1.Chart.Grid.AxisX.OriginLine.Color = Color.Gray
        VbChartWin1.Chart.Grid.AxisX.OriginLine.DashStyle = Drawing2D.DashStyle.Dot
        VbChartWin1.Chart.Grid.AxisY.OriginLine.Color = Color.Gray
        VbChartWin1.Chart.Grid.AxisY.OriginLine.DashStyle = Drawing2D.DashStyle.Dot


        VbChartWin1.Chart.RecalcLayout()


    End Sub

    ''' <summary>
    ''' The scroll bars work in whole units. CInt rounds each bound to the nearest integer, with
    ''' halves going to even, so a UTM easting range of 345678.12 to 346001.5 becomes 345678 to
    ''' 346002.
    ''' </summary>
    Private Sub SetUpScroller()

        hScrollBar.Minimum = CInt(seriesMinX)
        hScrollBar.Maximum = CInt(seriesMaxX)


        vScrollBar.Minimum = CInt(seriesMinY)
        vScrollBar.Maximum = CInt(seriesMaxY)

        hScrollBar.SmallChange = 1
        vScrollBar.SmallChange = 1
        ' recalcScrollBar then derives the thumb size and position from the current axis limits.
        recalcScrollBar()


    End Sub


    ''' <summary>
    ''' Syncs both scroll bars with the visible axis window. LargeChange becomes the window's width
    ''' or height in whole units, so the thumb size reflects the zoom.
    ''' </summary>
    Private Sub recalcScrollBar()

        Dim chartXMin As Integer = CInt(VbChartWin1.Chart.Grid.AxisX.MinAxisValueUser)
        Dim chartXMax As Integer = CInt(VbChartWin1.Chart.Grid.AxisX.MaxAxisValueUser)
        Dim chartYMin As Integer = CInt(VbChartWin1.Chart.Grid.AxisY.MinAxisValueUser)
        Dim chartYMax As Integer = CInt(VbChartWin1.Chart.Grid.AxisY.MaxAxisValueUser)


        hScrollBar.LargeChange = Math.Abs(chartXMax - chartXMin)


        ' The horizontal thumb sits at the window's left edge, clamped to the bar's minimum.
        If chartXMin < hScrollBar.Minimum Then
            hScrollBar.Value = hScrollBar.Minimum
        Else
            hScrollBar.Value = chartXMin
        End If


        ' The vertical bar is inverted so that its top shows the highest Y values. For example, a
        ' bar from 0 to 100 with the window at 20 to 50 gives LargeChange 30 and a value of 100 -
        ' 30 - 20 = 50. Values below Minimum are clamped.
        vScrollBar.LargeChange = Math.Abs(chartYMax - chartYMin)
        Dim largeValue As Integer = vScrollBar.Maximum - vScrollBar.LargeChange _
            - Math.Abs(chartYMin - vScrollBar.Minimum)

        If largeValue < vScrollBar.Minimum Then
            vScrollBar.Value = vScrollBar.Minimum
        Else
            vScrollBar.Value = largeValue
        End If


    End Sub


    ''' <summary>
    ''' Zooms to the dragged data rectangle. The corners are ordered with Min and Max so the drag
    ''' may go in any direction, and are then clamped to the full range.
    ''' </summary>
    Private Sub ZoomGraph()


        Dim minX As Decimal = CDec(Math.Min(DataRangeStart.X, DataRangeEnd.X))
        Dim maxX As Decimal = CDec(Math.Max(DataRangeStart.X, DataRangeEnd.X))
        Dim minY As Decimal = CDec(Math.Min(DataRangeStart.Y, DataRangeEnd.Y))
        Dim maxY As Decimal = CDec(Math.Max(DataRangeStart.Y, DataRangeEnd.Y))


        CheckDataValue(minX, minY, maxX, maxY)

        ' A zero width or height, such as a right click without a drag, leaves the axes unchanged.
        ' The scroll bars are resynced either way.
        If minX <> maxX And minY <> maxY Then

            VbChartWin1.Chart.Grid.AxisX.MinAxisValueUser = CDbl(minX)
            VbChartWin1.Chart.Grid.AxisX.MaxAxisValueUser = CDbl(maxX)
            VbChartWin1.Chart.Grid.AxisY.MinAxisValueUser = CDbl(minY)
            VbChartWin1.Chart.Grid.AxisY.MaxAxisValueUser = CDbl(maxY)

            VbChartWin1.Chart.RecalcLayout()

        End If


        recalcScrollBar()


    End Sub

    ''' <summary>
    ''' Clamps the zoom bounds into the stored data range in place, through ByRef. For example, a
    ''' drag down to X -48 with a range starting at -47.59678 sets minX to -47.59678.
    ''' </summary>
    Private Sub CheckDataValue(ByRef minX As Decimal, ByRef minY As Decimal, ByRef maxX As Decimal, ByRef maxY As Decimal)

        If CDbl(minX) < seriesMinX Then
            minX = CDec(seriesMinX)
        End If
        If CDbl(minY) < seriesMinY Then
            minY = CDec(seriesMinY)
        End If
        If CDbl(maxX) > seriesMaxX Then
            maxX = CDec(seriesMaxX)
        End If
        If CDbl(maxY) > seriesMaxY Then
            maxY = CDec(seriesMaxY)
        End If

    End Sub

    ''' <summary>
    ''' Draws or erases a dashed XOR frame between two chart points. DrawReversibleFrame works in
    ''' screen coordinates, hence the conversion. Drawing the same frame twice restores the screen,
    ''' which is why callers redraw the previous frame before drawing a new one.
    ''' </summary>
    Private Sub DrawReversibleRectangle(ByVal p1 As Point, ByVal p2 As Point)

        p1 = VbChartWin1.PointToScreen(p1)
        p2 = VbChartWin1.PointToScreen(p2)

        Dim rect As Rectangle
        ' Orders the corners so that width and height are never negative, whatever the drag
        ' direction.
        If p1.X < p2.X Then
            rect.X = p1.X
            rect.Width = p2.X - p1.X
        Else
            rect.X = p2.X
            rect.Width = p1.X - p2.X
        End If

        If p1.Y < p2.Y Then
            rect.Y = p1.Y
            rect.Height = p2.Y - p1.Y
        Else
            rect.Y = p2.Y
            rect.Height = p1.Y - p2.Y
        End If

        ControlPaint.DrawReversibleFrame(rect, Color.Black, FrameStyle.Dashed)

    End Sub

    ''' <summary>
    ''' Handles clicks on the grid only, matched by the sender type's full name. A right press and
    ''' release frame a zoom, and a left click opens the acquisition chart on the last hovered
    ''' point.
    ''' </summary>
    Private Sub VbChartWin1_MouseClickChartEvent(ByVal sender As Object, ByVal e As GraphicsServer.GSNet.Charting.ChartMouseEventArgs) Handles VbChartWin1.MouseClickChartEvent

        If e.SenderType.ToString = "GraphicsServer.GSNet.Charting.Grid" Then

            If e.MouseButtons = MouseButtons.Right Then

                If e.ButtonState = ButtonState.Down Then

                    MouseStartPos.X = e.ChartPoint.X
                    MouseStartPos.Y = e.ChartPoint.Y

                    ZoomStartClick = True
                    ' The value -1 marks that no frame is on screen yet, so the first move draws
                    ' without erasing.
                    CurrMousePos.X = -1
                    CurrMousePos.Y = -1

                    DataRangeStart.X = CDec(e.AxisValues.XValue)
                    DataRangeStart.Y = CDec(e.AxisValues.YValue)


                ElseIf e.ButtonState = ButtonState.Up Then


                    ' Erases the last frame drawn by the move handler before zooming.
                    If CurrMousePos.X <> -1 Then
                        DrawReversibleRectangle(MouseStartPos, CurrMousePos)
                    End If


                    CurrMousePos.X = -1
                    CurrMousePos.Y = -1

                    MouseStartPos.X = -1
                    MouseStartPos.Y = -1


                    ' The end corner is the last axis position recorded by the move handler, not
                    ' the release point itself.
                    DataRangeEnd.X = CurrDataPos.X
                    DataRangeEnd.Y = CurrDataPos.Y

                    If ZoomStartClick = True Then
                        ZoomGraph()
                    End If

                    ZoomStartClick = False

                End If

            ElseIf e.MouseButtons = MouseButtons.Left Then

                ' Selects the point using the index last stored by the hover handler. An index of
                ' -1 clears the combo box selection.
                frmGraficoAquisicao.Show()
                frmGraficoAquisicao.cmbNumPonto.SelectedIndex = gStructPosAmostra.DataPoint
                frmGraficoAquisicao.Focus()

            End If
        Else
            ' A click outside the grid cancels any zoom in progress.
            VbChartWin1.Chart.RecalcLayout()
            ZoomStartClick = False
        End If
    End Sub


    Private Sub VbChartWin1_MouseMoveChartEvent(ByVal sender As Object, ByVal e As GraphicsServer.GSNet.Charting.ChartMouseEventArgs) Handles VbChartWin1.MouseMoveChartEvent


        Try
            Dim currPoint As New Point(e.ChartPoint.X, e.ChartPoint.Y)
            currPoint.X = e.ChartPoint.X
            currPoint.Y = e.ChartPoint.Y

            ' Only moves over the grid matter. Each move erases the previous frame, remembers the
            ' new corner and draws the new frame.
            If e.SenderType.ToString = "GraphicsServer.GSNet.Charting.Grid" Then
                If ZoomStartClick = True Then
                    If CurrMousePos.X <> -1 Then
                        DrawReversibleRectangle(MouseStartPos, CurrMousePos)
                    End If

                    CurrMousePos = currPoint

                    DrawReversibleRectangle(MouseStartPos, currPoint)
                End If

                ' Stored on every grid move, zooming or not, for use as the zoom's end corner.
                CurrDataPos.X = CDec(e.AxisValues.XValue)
                CurrDataPos.Y = CDec(e.AxisValues.YValue)

                Select Case gStructPreferencia.TipoCoordenadas

                    ' For decimal coordinates, Y is passed as latitude and X as longitude to
                    ' ConverterDDtoDMS, and the raw values are shown rounded to six decimals.
                    Case 1, 2
                        Dim intSit As Boolean
                        Dim strLat As String = ""
                        Dim strLong As String = ""
                        intSit = ConverterDDtoDMS(e.AxisValues.YValue, e.AxisValues.XValue, strLat, strLong)

                        lblLat.Text = strLat
                        lblLong.Text = strLong

                        lblNorth.Text = Math.Round(e.AxisValues.YValue, 6)
                        lblEast.Text = Math.Round(e.AxisValues.XValue, 6)

                    ' For UTM, the zone comes from the Amostragens row of the point selected in
                    ' the acquisition chart's combo box. The labels therefore use that point's
                    ' zone for any mouse position, and a database query runs on every move.
                    Case 3
                        Dim strLat As String = ""
                        Dim strLong As String = ""
                        Dim rs As DAO.Recordset
                        Dim intAmostra As Integer
                        Dim strSQL As String = String.Empty
                        Dim byteZone As Int16 = 0
                        Dim strUTMZone As String = ""
                        Dim strAux_Zone As String = ""
                        Dim strAux As String

                        intAmostra = frmGraficoAquisicao.cmbNumPonto.SelectedItem
                        strSQL = "Select * From Amostragens Where Index_Amostra = " & intAmostra & ";"
                        rs = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

                        Try
                            If rs.EOF = False Then

                                strUTMZone = rs.Fields("UTM_Zone").Value

                                ' Keeps the leading digits of UTM_Zone and stops at the first
                                ' other character; for example, 23K gives 23. With no row or no
                                ' leading digit, the zone stays 0.
                                For i As Int16 = 1 To strUTMZone.Length Step 1

                                    strAux = Microsoft.VisualBasic.Mid(strUTMZone, i, 1)

                                    If IsNumeric(strAux) = True Then
                                        strAux_Zone &= strAux
                                    Else
                                        Exit For
                                    End If

                                Next i

                                byteZone = Val(strAux_Zone)

                            End If

                        Finally
                            ' Closes the recordset even when reading the zone fails; the outer
                            ' Catch then discards that error.
                            rs.Close()
                        End Try

                        ConverterUTMtoDMS(e.AxisValues.YValue, e.AxisValues.XValue, byteZone, strLat, strLong)

                        lblLat.Text = strLat
                        lblLong.Text = strLong

                        ' UTM values are shown rounded to two decimals.
                        lblNorth.Text = Math.Round(e.AxisValues.YValue, 2)
                        lblEast.Text = Math.Round(e.AxisValues.XValue, 2)

                End Select
            End If

        Catch ex As Exception
            'Não tratar nenhum erro aqui. Muitas vezes erro é disparado
            'qdo mouse está fora do grid do gráfico.
        End Try


    End Sub

    ''' <summary>
    ''' Restores the full data range on both axes and resyncs the scroll bars.
    ''' </summary>
    Private Sub ZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomOut.Click

        VbChartWin1.Chart.Grid.AxisX.MinAxisValueUser = seriesMinX
        VbChartWin1.Chart.Grid.AxisX.MaxAxisValueUser = seriesMaxX
        VbChartWin1.Chart.Grid.AxisY.MinAxisValueUser = seriesMinY
        VbChartWin1.Chart.Grid.AxisY.MaxAxisValueUser = seriesMaxY

        recalcScrollBar()
        VbChartWin1.Chart.RecalcLayout()
    End Sub


    ''' <summary>
    ''' Reverses the vertical mapping in recalcScrollBar. For example, with a bar from 0 to 100,
    ''' LargeChange 30 and a new value of 50: 50 + 30 - 0 = 80, so the window's minimum is 100 - 80
    ''' = 20 and its maximum is 50.
    ''' </summary>
    Private Sub vScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vScrollBar.Scroll

        Dim chartMax As Integer
        Dim largeChange As Integer = Math.Abs(e.NewValue + vScrollBar.LargeChange -
            vScrollBar.Minimum)


        chartMax = vScrollBar.Maximum - largeChange

        VbChartWin1.Chart.Grid.AxisY.MinAxisValueUser = chartMax
        VbChartWin1.Chart.Grid.AxisY.MaxAxisValueUser = chartMax + vScrollBar.LargeChange

        VbChartWin1.Chart.RecalcLayout()
    End Sub

    ''' <summary>
    ''' The horizontal bar maps directly: the new value becomes the window's left edge and
    ''' LargeChange its width.
    ''' </summary>
    Private Sub hScrollBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hScrollBar.Scroll

        VbChartWin1.Chart.Grid.AxisX.MinAxisValueUser = e.NewValue
        VbChartWin1.Chart.Grid.AxisX.MaxAxisValueUser = e.NewValue + hScrollBar.LargeChange

        VbChartWin1.Chart.RecalcLayout()

    End Sub

#End Region

#Region "Sub Form"

    ''' <summary>
    ''' Resets the grid titles for the current coordinate type. The string table lookups are offset
    ''' by gintLanguage.
    ''' </summary>
    Sub Sub_UpdateLanguage_frmAmostra()

        Select Case gStructPreferencia.TipoCoordenadas

            Case 1, 2
                Me.VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle(GetStrings(403 + gintLanguage)) 'Longitude
                Me.VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle(GetStrings(404 + gintLanguage))   'Latitude
                Me.VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " DD (Graus Decimais)")

            Case 3
                Me.VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle("UTM_Easting")
                Me.VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle("UTM_Northing")
                Me.VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " UTM Zone: " & FunStrGetUTMZone())

        End Select


    End Sub

    ''' <summary>
    ''' Plots a fixed set of twelve points on logarithmic axes with rotated X labels, dash-dot grid
    ''' lines and a hidden legend.
    ''' </summary>
    Private Sub testeplot()

        Dim SerieAmostra As Series = New Series()
        Dim SerieAmos_Concentr As Series = New Series()
        Dim blnSerie As Boolean


        SerieAmostra.SetValue(SeriesComponent.Y, 0, 21.78424)
        SerieAmostra.SetValue(SeriesComponent.X, 0, 47.59668)

        SerieAmostra.SetValue(SeriesComponent.Y, 1, 21.78424)
        SerieAmostra.SetValue(SeriesComponent.X, 1, 47.59668)

        SerieAmostra.SetValue(SeriesComponent.Y, 2, 21.78465)
        SerieAmostra.SetValue(SeriesComponent.X, 2, 47.596677)

        SerieAmostra.SetValue(SeriesComponent.Y, 3, 21.078485)
        SerieAmostra.SetValue(SeriesComponent.X, 3, 47.596685)

        SerieAmostra.SetValue(SeriesComponent.Y, 4, 21.078461)
        SerieAmostra.SetValue(SeriesComponent.X, 4, 47.596673)

        SerieAmostra.SetValue(SeriesComponent.Y, 5, 21.078467)
        SerieAmostra.SetValue(SeriesComponent.X, 5, 47.596756)

        SerieAmostra.SetValue(SeriesComponent.Y, 6, 21.078485)
        SerieAmostra.SetValue(SeriesComponent.X, 6, 47.59668)

        SerieAmostra.SetValue(SeriesComponent.Y, 7, 21.78503)
        SerieAmostra.SetValue(SeriesComponent.X, 7, 47.59681)

        SerieAmostra.SetValue(SeriesComponent.Y, 8, 21.078513)
        SerieAmostra.SetValue(SeriesComponent.X, 8, 47.59668)

        SerieAmostra.SetValue(SeriesComponent.Y, 9, 21.078528)
        SerieAmostra.SetValue(SeriesComponent.X, 9, 47.596766)

        SerieAmostra.SetValue(SeriesComponent.Y, 10, 21.078538)
        SerieAmostra.SetValue(SeriesComponent.X, 10, 47.596779)

        SerieAmostra.SetValue(SeriesComponent.Y, 11, 21.07854)
        SerieAmostra.SetValue(SeriesComponent.X, 11, 47.596786)


        VbChartWin1.Chart.AddSeries(SerieAmostra)

        VbChartWin1.Chart.ChartType = ChartType.Marker2D

        With VbChartWin1.Chart

            Dim index As Integer = 0

            ' RemoveAllSeries clears the series added just above, so the chart ends up with only
            ' the one added below at index.
            .RemoveAllSeries()

            .Grid.AxisX.AxisMode = AxisMode.Manual
            .Grid.AxisX.AxisScale = AxisScaleType.Logarithmic
            .Grid.AxisX.AxisPosition = AxisPositionType.Bottom
            .Grid.AxisY.AxisMode = AxisMode.Manual
            .Grid.AxisY.AxisScale = AxisScaleType.Logarithmic
            .Grid.AxisY.MajorTickCount = 10
            .Grid.AxisX.MajorTickCount = 20
            .Grid.AxisX.LabelFormatMask = "#0.#####"
            .Grid.AxisY.LabelFormatMask = "#0.#####"




            index = .AddSeries(SerieAmostra)


            .Grid.AxisX.LabelSeries = SerieAmostra


            VbChartWin1.Chart.Grid.MarginAxisBottom = 100
            VbChartWin1.Chart.Grid.MarginAxisLeft = 80
            .Grid.AxisX.LabelProperties.RotateAngle = 270
            VbChartWin1.Chart.Grid.MarginAxisRight = 20
            .Grid.AxisX.GridLineProperties.Transparency = 50
            .Grid.AxisY.GridLinesOn = True
            .Grid.AxisY.GridLineProperties.Transparency = 50


            'Assign series to X axis labels
            .Grid.AxisX.LabelSeries = SerieAmos_Concentr


            .Grid.AxisX.Color = Color.Black
            .Grid.AxisY.Color = Color.Black


            .Grid.AxisX.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot
            .Grid.AxisY.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot


            'Format the first markerline
            .GetSeriesDrawing(index).MarkerLine.Thickness = 1
            .GetSeriesDrawing(index).SymbolsOn = False


            'Format the legend
            With .Legend
                .Border.BorderType = BorderType.None
                .Background.Color = Color.Transparent
                .Background.Transparency = 100
                .IsVisible = False
            End With


            .RecalcLayout()

        End With
    End Sub


    ''' <summary>
    ''' Binds the Amostragens table, ordered by Index_Amostra, to the chart series and builds the
    ''' per-point tooltip text. Coordinate columns, titles and label formats depend on
    ''' TipoCoordenadas: 1 and 2 use the decimal latitude and longitude columns, and 3 uses the UTM
    ''' northing and easting.
    ''' </summary>
    Private Sub Sub_InicializaFormAmostra()
        Dim lngIndex_Equip As Integer = 0
        Dim strNomeEqui As String = ""
        Dim conn As OleDBDataProvider = Nothing


        Try

            Call Sub_GetIDandNomeEqui(lngIndex_Equip, strNomeEqui)

            Dim iPoligono As Integer
            Dim SerieAmostra As Series
            Dim SerieAmos_Concentr As Series
            Dim blnSerie As Boolean

            iPoligono = 0

            SerieAmostra = New Series()
            SerieAmos_Concentr = New Series()
            conn = New OleDBDataProvider

            ' The shared DAO database on the same file is closed while the OleDB provider has it
            ' open, and it is reopened at the end of this method.
            gdbTrab.Close()

            conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
            conn.SelectString = "Select * From Amostragens ORDER BY Index_Amostra ASC ;"
            conn.OpenConnection()


            Dim lngI As Integer = 0
            Dim iSeriesDrawing0 As Integer
            Dim StrNome_Seq As String = ""
            Dim StrNome_Long As String = ""
            Dim StrNome_Lat As String = String.Empty

            Select Case gStructPreferencia.TipoCoordenadas

                Case 1, 2

                    StrNome_Seq = "LatxLong"
                    StrNome_Long = "Longitude_Decimal"
                    StrNome_Lat = "Latitude_Decimal"

                    Me.VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle(GetStrings(403 + gintLanguage)) 'Longitude
                    Me.VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle(GetStrings(404 + gintLanguage))   'Latitude
                    Me.VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " DM")

                Case 3

                    StrNome_Seq = "UTM"
                    StrNome_Long = "UTM_Easting"
                    StrNome_Lat = "UTM_Northing"

                    Me.VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle("UTM_Easting")
                    Me.VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle("UTM_Northing")
                    Me.VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " UTM Zone: " & conn.GetLabel("UTM_Zone", CInt(1)))

            End Select


            SerieAmostra.SeriesName = StrNome_Seq
            ' Y takes latitude or northing and X takes longitude or easting, matching how the
            ' hover handler reads them back. The X column also supplies the axis labels.
            SerieAmostra.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.Y, conn, StrNome_Lat)
            SerieAmostra.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.X, conn, StrNome_Long)
            SerieAmostra.BindComponent(GraphicsServer.GSNet.SeriesData.SeriesComponent.AxisLabel, conn, StrNome_Long)


            VbChartWin1.Chart.ChartType = ChartType.Marker2D

            With VbChartWin1.Chart

                Dim index As Integer = 0

                .RemoveAllSeries()

                .Grid.AxisX.AxisMode = AxisMode.Manual
                ' These logarithmic scales are replaced by linear ones when FormatChart runs later
                ' during load.
                .Grid.AxisX.AxisScale = AxisScaleType.Logarithmic
                .Grid.AxisX.AxisPosition = AxisPositionType.Bottom

                .Grid.AxisY.AxisMode = AxisMode.Manual
                .Grid.AxisY.AxisScale = AxisScaleType.Logarithmic
                .Grid.AxisY.MajorTickCount = 5
                .Grid.AxisX.MajorTickCount = 5

                Select Case gStructPreferencia.TipoCoordenadas

                    Case 1
                        .Grid.AxisX.LabelFormatMask = "#0.####"
                        .Grid.AxisY.LabelFormatMask = "#0.####"
                    Case 2
                        .Grid.AxisX.LabelFormatMask = "#0.####"
                        .Grid.AxisY.LabelFormatMask = "#0.####"
                    Case 3
                        .Grid.AxisX.LabelFormatMask = "#0.##"
                        .Grid.AxisY.LabelFormatMask = "#0.##"

                End Select


                index = .AddSeries(SerieAmostra)

                .Grid.AxisX.LabelSeries = SerieAmostra

                VbChartWin1.Chart.Grid.MarginAxisBottom = 120
                VbChartWin1.Chart.Grid.MarginAxisLeft = 100

                .Grid.AxisX.LabelProperties.RotateAngle = 270

                VbChartWin1.Chart.Grid.MarginAxisRight = 20

                .Grid.AxisX.GridLineProperties.Transparency = 50
                .Grid.AxisY.GridLinesOn = True
                .Grid.AxisY.GridLineProperties.Transparency = 50

                .Grid.AxisX.Color = Color.Black
                .Grid.AxisY.Color = Color.Black

                .Grid.AxisX.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot
                .Grid.AxisY.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot

                .GetSeriesDrawing(index).MarkerLine.Thickness = 1
                .GetSeriesDrawing(index).SymbolsOn = False


                Dim iTot_Ponto As Integer
                ' The number of tooltip entries is taken from the Latitude_Decimal column,
                ' whatever the coordinate type.
                iTot_Ponto = conn.DataPointCount("Latitude_Decimal")


                ' ReDim toolTips(1) makes two slots, and only slot 0 is filled, matching the
                ' single series drawing added here.
                ReDim toolTips(1)
                toolTips(0) = New Collections.Specialized.StringCollection
                Dim StrNome_Long_Ponto As String = ""
                Dim StrNome_Lat_Ponto As String = ""

                If gStructPreferencia.TipoCoordenadas = 1 Then
                    StrNome_Long_Ponto = "Long"
                    StrNome_Lat_Ponto = "Lat"
                ElseIf gStructPreferencia.TipoCoordenadas = 2 Then
                    StrNome_Long_Ponto = "Long"
                    StrNome_Lat_Ponto = "Lat"
                Else
                    StrNome_Long_Ponto = "UTM_East"
                    StrNome_Lat_Ponto = "UTM_North"
                End If

                ' Each entry reads as Lat: y; followed by a line break and Long: x, built from the
                ' bound series values, with index i matching data point i.
                For lngI = 0 To iTot_Ponto - 1
                    toolTips(0).Add(
                                             StrNome_Lat_Ponto & ": " & SerieAmostra.GetValue(SeriesComponent.Y, lngI).ToString() & "; " & vbCrLf &
                                              StrNome_Long_Ponto & ": " & SerieAmostra.GetValue(SeriesComponent.X, lngI).ToString())
                Next lngI

                .Legend.Border.BorderType = BorderType.None
                .Legend.Background.Color = Color.Transparent
                .Legend.Background.Transparency = 100
                .Legend.IsVisible = False


                .RecalcLayout()


            End With


            conn.CloseConnection()


            ZoomStartClick = False

        Catch ex As Exception
            ' On any failure, the provider connection is closed and the message is shown; the
            ' chart may be left partly set up.
            If conn IsNot Nothing Then conn.CloseConnection()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        ' Runs whether or not the Try succeeded, so gdbTrab is open again for later DAO queries
        ' such as the UTM zone lookup in the move handler.
        gdbTrab = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Trab.mdb")
    End Sub


#End Region

#End Region

End Class
