' Plots sample coordinates from the working Access database and, in PostPaintHandler, paints over
' the chart a cell per non-original Coord_Final row coloured by its IC range, marker shapes,
' crosses for original samples and an optional polygon, summing cell areas per range.
' Sub_InicializaFormAmostra binds the series; CarregaDadosCoord_Final, CalcularMaxXY and
' CalculaDistMarc supply the rows, extents and marker distances the painting reads. Scroll bars,
' zoom and reset rewrite the user axis limits within seriesMin/Max, which FindMinMaxSeriesValues
' sets. Hovering a marker shows an annotation that a timer removes after two seconds.
Imports GraphicsServer.GSNet.Charting
Imports GraphicsServer.GSNet.SeriesData
Imports FoundaStatFree22.Geometry
Imports System.Data.OleDb

Public Class frmGraficoIsolinhas
#Region "DECLARAÇÂO DAS VARIÁVEIS DO FORMULÁRIO"
    ''' <summary>
    ''' Connection, command, adapter and table for the Coord_Final rows; CarregaDadosCoord_Final
    ''' opens and fills them, and DisposeDadosCoord_Final, run from FormClosed, releases them.
    ''' </summary>
    Private conn_Coord_Final As OleDbConnection
    Private cmd_Coord_Final As OleDbCommand
    Private da_Coord_Final As OleDbDataAdapter
    Private tableCoord_Final As DataTable

    ''' <summary>
    ''' Adapter and table for every Amostragens row; CalculaDistMarc sizes gStrucPontosOriginais
    ''' from the row count of tableAmostragemOriginal, so this table has to be filled before that
    ''' call.
    ''' </summary>
    Private da_AmostragemOriginal As OleDbDataAdapter
    Private tableAmostragemOriginal As DataTable

    Private fblnPainted As Boolean
    Private fGraphic As System.Windows.Forms.PaintEventArgs
    ''' <summary>
    ''' One annotation object reused for every hover tooltip; it is found in the chart's annotation
    ''' list by the name HoverAnnotation rather than by reference.
    ''' </summary>
    Private hoverAnnotation As GraphicsServer.GSNet.Charting.Annotation
    ''' <summary>
    ''' Series and data point of the last tooltip, with -1 meaning none; timer1_Tick sets them back
    ''' to -1 so the next hover always rewrites and re-adds the annotation.
    ''' </summary>
    Private prevHoverSeries As Integer = -1
    Private prevHoverDataPoint As Integer = -1
    Private curHoverSeries As Integer
    Private curHoverDataPoint As Integer
    ''' <summary>
    ''' Tooltip text per series drawing index, one string per data point; Sub_InicializaFormAmostra
    ''' fills only slot 0, matching the single series it adds.
    ''' </summary>
    Private toolTips() As Specialized.StringCollection
    ''' <summary>
    ''' Full-scale X and Y values read by CalcularMaxXY; FunDblCalcAreaPixel and
    ''' Sub_Transf_Coord_Marcadores divide by them to map between pixels and real units.
    ''' </summary>
    Private fsngValorMaxX As Single
    Private fsngValorMaxY As Single

    Private MouseStartPos As Point
    Private CurrMousePos As Point
    Private ZoomStartClick As Boolean
    ''' <summary>
    ''' Drag corners in data units; ZoomGraph orders them with Min and Max, so either corner may be
    ''' the start.
    ''' </summary>
    Private DataRangeStart As PointF
    Private CurrDataPos As PointF
    Private DataRangeEnd As PointF

    ''' <summary>
    ''' Extents of the first series drawing, set by FindMinMaxSeriesValues; they are the full-view
    ''' axis limits, the scroll bar ranges and the clamp applied to every zoom.
    ''' </summary>
    Public seriesMinX As Double
    Public seriesMinY As Double
    Public seriesMaxX As Double
    Public seriesMaxY As Double
#End Region

#Region "CODIFICAÇÂO DOS PROCEDIMENTOS DO FORMULÁRIO"

    Private Sub frmGraficoIsolinhas_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Runs after the form closes: releases the data objects, drops the two auxiliary tables from
    ''' gdbTrab, zeroes gdblTempoGasto and calls frmMain.sub_AjustaMenuToolBar with the Isolinhas
    ''' toolbar button.
    ''' </summary>
    Private Sub frmGraficoIsolinhas_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Call DisposeDadosCoord_Final()

        ' The auxiliary tables are removed on every close, so anything that reads Calc_Aux or
        ' Coord_FAux has to rebuild them before the next use.
        Call ModSub_DeletaTabela(gdbTrab, "Calc_Aux")
        Call ModSub_DeletaTabela(gdbTrab, "Coord_FAux")

        gdblTempoGasto = 0

        Call frmMain.sub_AjustaMenuToolBar(Nothing, Nothing, Nothing, Nothing, frmMain._tbToolBar_Isolinhas, Nothing, True, Nothing)

    End Sub


    ''' <summary>
    ''' Enables marker hover events on the chart and attaches Chart_MouseHoverMarkerEvent, which
    ''' drives the whole tooltip path; RecalcLayout applies the settings.
    ''' </summary>
    Private Sub frmAmostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        VbChartWin1.MouseHoverReFire = True

        Me.WindowState = FormWindowState.Normal

        VbChartWin1.Chart.ChartEventsToEnable.EnableMarkerMouseHoverEvent = True

        AddHandler VbChartWin1.MouseHoverMarkerEvent, AddressOf Chart_MouseHoverMarkerEvent


        VbChartWin1.Chart.RecalcLayout()

    End Sub

    ''' <summary>
    ''' Records the hovered point in gStructPosAmostra (index, Y as Latitude, X as Longitude) and,
    ''' when no tooltip is pending, shows one and starts Timer1 so timer1_Tick removes it 2000 ms
    ''' later; hovers while the timer runs still update gStructPosAmostra but show no new tooltip.
    ''' </summary>
    Private Sub Chart_MouseHoverMarkerEvent(ByVal sender As Object, _
    ByVal e As MarkerMouseEventArgs)
        Dim j As Integer
        With VbChartWin1.Chart
            'Ponto encontrado no array de amostras
            Dim markerSeriesDrawing As SeriesDrawing = Nothing
            ' Cleared first so that a hover on a drawing absent from the list leaves it empty
            ' instead of holding the previous point.
            gStructPosAmostra = Nothing
            ' Drawings are matched by reference because the event carries the drawing object, not
            ' its index.
            For j = 0 To .SeriesDrawingList.Count - 1
                If .GetSeriesDrawing(j) Is e.SeriesDrawing Then
                    markerSeriesDrawing = .GetSeriesDrawing(j)

                    ' Atualiza estrutura de posição da amostra
                    gStructPosAmostra.DataPoint = CType(e.DataPoint, Int16)
                    gStructPosAmostra.Latitude = markerSeriesDrawing.GetSeries.GetValue(SeriesComponent.YValue, e.DataPoint)
                    gStructPosAmostra.Longitude = markerSeriesDrawing.GetSeries.GetValue(SeriesComponent.XValue, e.DataPoint)
                    Exit For
                End If
            Next

            If Not markerSeriesDrawing Is Nothing Then
                ' Timer1 doubles as a busy flag: while it is enabled a tooltip is already on
                ' screen.
                If Me.Timer1.Enabled = False Then
                    Me.Timer1.Interval = 2000
                    ' Set the tooltip text and serve it up.
                    SetChartToolTip(e)
                    Me.Timer1.Start()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Finds the hovered drawing's index, which selects the toolTips collection, and when the
    ''' marker differs from the previous one sets the text, sizes and places the shared annotation,
    ''' adds it if absent and recomputes the layout.
    ''' </summary>
    Private Sub SetChartToolTip(ByVal e As MarkerMouseEventArgs)
        Dim seriesIndex As Integer

        With VbChartWin1.Chart
            Dim item As SeriesDrawing = Nothing
            seriesIndex = -1
            For j As Integer = 0 To .SeriesDrawingList.Count - 1
                If .GetSeriesDrawing(j) Is e.SeriesDrawing Then
                    item = .GetSeriesDrawing(j)
                    seriesIndex = j
                    Exit For
                End If
            Next

            If Not item Is Nothing Then
                curHoverDataPoint = e.DataPoint
                ' The test below works because And binds tighter than Or. It is true for any
                ' marker other than the previous one: the same point in another series, another
                ' point in the same series, or both different. prevHover* start at -1 and are reset
                ' to -1 in timer1_Tick, so any hover after the annotation is removed sets the text
                ' and adds the annotation.
                curHoverSeries = seriesIndex
                ' Only reset the annotation's text when this method 
                ' is called to point at a new marker or another 
                ' series.  Changing the annotation text contents 
                ' requires an expensive layout update that is 
                ' completely unnecessary within regular paint cycles.
                If curHoverDataPoint = prevHoverDataPoint And _
                 curHoverSeries <> prevHoverSeries Or _
                 curHoverSeries = prevHoverSeries And _
                 curHoverDataPoint <> prevHoverDataPoint Or _
                  curHoverDataPoint <> prevHoverDataPoint And _
                 curHoverSeries <> prevHoverSeries Then
                    ' Program a dynamic annotation to display the 
                    ' value of the marker to the user.
                    Dim annText As String = toolTips(curHoverSeries)(e.DataPoint)

                    ' Created on the first hover and kept afterwards, so every property below is
                    ' overwritten on each use.
                    If Me.hoverAnnotation Is Nothing Then
                        ' Create a new Annotation object
                        hoverAnnotation = New Annotation()
                    End If

                    hoverAnnotation.Text = annText
                    hoverAnnotation.TextFormat.Font = New Font("Arial", 10, FontStyle.Regular)

                    hoverAnnotation.TextFormat.TextRenderingMode = System.Drawing.Text.TextRenderingHint.SystemDefault

                    ' The text is measured with the form's Graphics so the box fits the string in
                    ' the 10 pt Arial set above; the Graphics is disposed right after measuring.
                    Dim g As Graphics = Me.CreateGraphics()

                    Dim ms As SizeF = g.MeasureString(annText, hoverAnnotation.TextFormat.Font)
                    g.Dispose()

                    ' Example: a string measured at 120.4 by 15.6 gives a box of 120 by 16, since
                    ' CInt rounds to the nearest integer.
                    hoverAnnotation.Size = New Size(CInt(ms.Width), CInt(ms.Height))

                    ' Offset 80 pixels left and 18 up from the marker's chart point, so the box
                    ' sits above and to the left of the cursor.
                    hoverAnnotation.Location = New Point(e.ChartPoint.X - 80, e.ChartPoint.Y - 18)

                    hoverAnnotation.Background.BackgroundType = BackgroundType.None

                    hoverAnnotation.Background.Color = Color.LightGoldenrodYellow
                    hoverAnnotation.Border.BorderType = BorderType.SimpleLine
                    hoverAnnotation.Border.SimpleColor = Color.Black
                    hoverAnnotation.Border.SimpleWidth = 1

                    'check if annotation is already added
                    hoverAnnotation.Name = "HoverAnnotation"
                    ' The name test keeps a single HoverAnnotation in the list if the object is
                    ' still there when this runs again.
                    Dim foundAnnotation As Boolean = False
                    For Each ann As Annotation In .AnnotationList
                        If ann.Name = "HoverAnnotation" Then
                            foundAnnotation = True
                            Exit For
                        End If
                    Next
                    If foundAnnotation = False Then
                        .AnnotationList.Add(hoverAnnotation)
                    End If

                    .RecalcLayout()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' One-shot handler: stops Timer1 first so it fires once per tooltip, removes the first
    ''' annotation named HoverAnnotation if present, clears the hover indices and recomputes the
    ''' layout.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As Object, _
    ByVal e As EventArgs)
        Timer1.Stop()

        Dim i As Integer
        With VbChartWin1.Chart
            ' Find only the Annotation with a Name equivalent to 
            ' the hoverAnnotation object.
            Dim foundHoverAnn As Boolean = False
            Dim hoverIndex As Integer = -1
            ' Searched by name because the list can hold other annotations and the hover
            ' annotation's index is not stored.
            For i = 0 To .AnnotationList.Count - 1
                Dim currentAnnotation As Annotation = _
                 CType(.AnnotationList(i), Annotation)
                If currentAnnotation.Name = "HoverAnnotation" Then
                    foundHoverAnn = True
                    hoverIndex = i
                    Exit For
                End If
            Next
            If foundHoverAnn Then
                ' Remove the hover annotation and layout the chart.
                .AnnotationList.RemoveAnnotation(hoverIndex)
            End If

            ' No marker counts as previous once the annotation is removed, so hovering the same
            ' marker again passes the change test in SetChartToolTip and shows the tooltip.
            prevHoverSeries = -1
            prevHoverDataPoint = -1
            curHoverSeries = -1
            curHoverDataPoint = -1

            .RecalcLayout()
        End With
    End Sub

    ''' <summary>
    ''' Fills two series with 100 random points each at indices 1 to 100, X and Y drawn from -1000
    ''' to 999 since Random.Next excludes its upper bound; AddSeries returns each drawing's index,
    ''' used to set symbol size 6.
    ''' </summary>
    Private Sub LoadChartSeries()
        VbChartWin1.Chart.RemoveAllSeries()

        Dim myRandomNumber As New Random

        Dim ser As New Series

        Dim ser1 As New Series


        For i As Integer = 1 To 100
            ser.SetValue(SeriesComponent.YValue, i, myRandomNumber.Next(-1000, 1000))
            ser.SetValue(SeriesComponent.XValue, i, myRandomNumber.Next(-1000, 1000))

            ser1.SetValue(SeriesComponent.YValue, i, myRandomNumber.Next(-1000, 1000))
            ser1.SetValue(SeriesComponent.XValue, i, myRandomNumber.Next(-1000, 1000))
        Next

        Dim firstSeriesDrawingIndex As Integer
        Dim secondSeriesDrawingIndex As Integer
        firstSeriesDrawingIndex = VbChartWin1.Chart.AddSeries(ser)
        secondSeriesDrawingIndex = VbChartWin1.Chart.AddSeries(ser1)


        VbChartWin1.Chart.GetSeriesDrawing(firstSeriesDrawingIndex).Symbol.Size = 6
        VbChartWin1.Chart.GetSeriesDrawing(secondSeriesDrawingIndex).Symbol.Size = 6
        ZoomStartClick = False

    End Sub

    ''' <summary>
    ''' Stores the X and Y extents of the first drawing's series in seriesMin/Max; FormatChart,
    ''' SetUpScroller, ZoomOut_Click and CheckDataValue all read these, so this has to run before
    ''' them.
    ''' </summary>
    Private Sub FindMinMaxSeriesValues()
        ' Only drawing 0 is scanned, so points of any other series may lie outside the resulting
        ' limits.
        Dim serDr As SeriesDrawing = VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0)
        Dim ser As Series = serDr.GetSeries()

        ' Every point of the first series drawing is scanned. The results set the axis limits,
        ' scroll ranges and zoom clamp.
        ser.FindMinMaxValues(SeriesComponent.XValue, 0, ser.DataPointCount(SeriesComponent.XValue) - 1, seriesMinX, seriesMaxX)
        ser.FindMinMaxValues(SeriesComponent.YValue, 0, ser.DataPointCount(SeriesComponent.YValue) - 1, seriesMinY, seriesMaxY)

    End Sub

    ''' <summary>
    ''' Sets a linear point chart whose user axis limits are the full series extents, with tick
    ''' counts from gintDivVisualX/Y and label precision chosen by coordinate type.
    ''' </summary>
    Private Sub FormatChart()
        VbChartWin1.Chart.ChartType = ChartType.Point

        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseClickEvent = True
        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseMoveEvent = True


        VbChartWin1.Chart.Grid.IsSelectable = False
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).AxisScale = AxisScaleType.Linear
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).AxisScale = AxisScaleType.Linear

        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = seriesMinX
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = seriesMaxX
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = seriesMinY
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = seriesMaxY

        VbChartWin1.Chart.Grid.AxisX.AxisMode = AxisMode.Linear
        VbChartWin1.Chart.Grid.AxisY.AxisMode = AxisMode.Linear

        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).TickMode = TickMode.TickNumberAuto
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).TickMode = TickMode.TickNumberAuto

        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MajorTickCount = gintDivVisualY
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MajorTickCount = gintDivVisualX

        ' Coordinate type 1 gets up to five decimal places, others two; for example 12.3456789
        ' shows as 12.34568 or 12.35.
        If gStructPreferencia.TipoCoordenadas = 1 Then


            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).LabelFormatMask = "#0.#####"
            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).LabelFormatMask = "#0.#####"

        Else

            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).LabelFormatMask = "#0.##"
            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).LabelFormatMask = "#0.##"

        End If

        ' X is positioned at a user value and Y at the maximum, and both axes get dotted gray
        ' origin lines.
        CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).AxisPosition = AxisPositionType.AxisCrossesAtUserValue
        CType(VbChartWin1.Chart.Grid.AxisY, Axis2DLinear).AxisPosition = AxisPositionType.Maximum

        CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).DisplayOriginLine = True
        CType(VbChartWin1.Chart.Grid.AxisY, Axis2DLinear).DisplayOriginLine = True

        CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).OriginLine.Color = Color.Gray
        CType(VbChartWin1.Chart.Grid.AxisX, Axis2DLinear).OriginLine.DashStyle = Drawing2D.DashStyle.Dot
        CType(VbChartWin1.Chart.Grid.AxisY, Axis2DLinear).OriginLine.Color = Color.Gray
        CType(VbChartWin1.Chart.Grid.AxisY, Axis2DLinear).OriginLine.DashStyle = Drawing2D.DashStyle.Dot

        VbChartWin1.Chart.RecalcLayout()

    End Sub

    ''' <summary>
    ''' Scroll bar ranges are the series extents rounded by CInt, so extents within one integer,
    ''' such as 0.2 to 0.4, give Minimum and Maximum both 0; recalcScrollBar then places the thumbs.
    ''' </summary>
    Private Sub SetUpScroller()

        hScrollBar.Minimum = CInt(seriesMinX)
        hScrollBar.Maximum = CInt(seriesMaxX)

        vScrollBar.Minimum = CInt(seriesMinY)
        vScrollBar.Maximum = CInt(seriesMaxY)

        hScrollBar.SmallChange = 1
        vScrollBar.SmallChange = 1

        recalcScrollBar()

    End Sub

    ''' <summary>
    ''' Keeps the scroll thumbs in step with the current user axis limits: LargeChange is the
    ''' visible span and Value the visible start, with the vertical bar inverted because its value
    ''' grows downward while Y grows upward.
    ''' </summary>
    Private Sub recalcScrollBar()

        Dim minScaleX As Integer
        Dim maxScaleX As Integer
        Dim minScaleY As Integer
        Dim maxScaleY As Integer

        minScaleX = CInt(CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser)
        maxScaleX = CInt(CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser)

        minScaleY = CInt(CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser)
        maxScaleY = CInt(CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser)

        hScrollBar.LargeChange = System.Math.Abs(maxScaleX - minScaleX)
        ' An axis start below the scroll range is pinned to Minimum.
        If minScaleX < hScrollBar.Minimum Then
            hScrollBar.Value = hScrollBar.Minimum
        Else
            hScrollBar.Value = minScaleX
        End If

        vScrollBar.LargeChange = System.Math.Abs(maxScaleY - minScaleY)
        ' the scroll box moves in the opposite direction to the positive direction of the Y axis so scroll value = Max - minScaleY
        Dim scrollScaleY As Integer = vScrollBar.Maximum - vScrollBar.LargeChange - CInt(System.Math.Abs(minScaleY - vScrollBar.Minimum))
        ' Example: Minimum 0, Maximum 1000 and axis Y from 200 to 500 give LargeChange 300 and
        ' value 1000 - 300 - 200 = 500; vScrollBar_Scroll maps 500 back to 200..500.
        If scrollScaleY < vScrollBar.Minimum Then
            vScrollBar.Value = vScrollBar.Minimum
        Else
            vScrollBar.Value = scrollScaleY
        End If

    End Sub


    ''' <summary>
    ''' Zooms to the box between DataRangeStart and DataRangeEnd: orders the corners, clamps them to
    ''' the series extents, applies them as user axis limits unless the box has zero width or
    ''' height, and resyncs the scroll bars in both cases.
    ''' </summary>
    Private Sub ZoomGraph()
        Dim minScaleX, minScaleY As Decimal
        Dim maxScaleX, maxScaleY As Decimal

        ' Example: start (300, 100) and end (100, 400) give X 100 to 300 and Y 100 to 400 whatever
        ' the drag direction.
        minScaleX = CType(System.Math.Min(DataRangeStart.X, DataRangeEnd.X), Decimal)
        maxScaleX = CType(System.Math.Max(DataRangeStart.X, DataRangeEnd.X), Decimal)

        minScaleY = CType(System.Math.Min(DataRangeStart.Y, DataRangeEnd.Y), Decimal)
        maxScaleY = CType(System.Math.Max(DataRangeStart.Y, DataRangeEnd.Y), Decimal)

        CheckDataValue(minScaleX, minScaleY, maxScaleX, maxScaleY)

        ' A degenerate box, such as a click with both corners equal, leaves the axes as they were.
        If minScaleX = maxScaleX Or minScaleY = maxScaleY Then

        Else

            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = Convert.ToDouble(minScaleX)
            CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = Convert.ToDouble(maxScaleX)

            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = Convert.ToDouble(minScaleY)
            CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = Convert.ToDouble(maxScaleY)

            VbChartWin1.Chart.RecalcLayout()
        End If

        recalcScrollBar()
    End Sub

    ''' <summary>
    ''' Clamps each bound ByRef against its own series limit only; for example with seriesMinX 0 and
    ''' seriesMaxX 1000, X from -50 to 400 becomes 0 to 400.
    ''' </summary>
    Private Sub CheckDataValue(ByRef minX As Decimal, ByRef minY As Decimal, ByRef maxX As Decimal, ByRef maxY As Decimal)
        If Convert.ToDouble(minX) < seriesMinX Then
            minX = CType(seriesMinX, Decimal)
        End If

        If Convert.ToDouble(minY) < seriesMinY Then
            minY = CType(seriesMinY, Decimal)
        End If

        If Convert.ToDouble(maxX) > seriesMaxX Then
            maxX = CType(seriesMaxX, Decimal)
        End If

        If Convert.ToDouble(maxY) > seriesMaxY Then
            maxY = CType(seriesMaxY, Decimal)
        End If

    End Sub

    ''' <summary>
    ''' Draws an XOR dashed frame between two chart-client points; ControlPaint.DrawReversibleFrame
    ''' works in screen coordinates, hence the conversion, and drawing the same rectangle a second
    ''' time restores the screen, which lets a rubber band be erased before redrawing.
    ''' </summary>
    Private Sub DrawReversibleRectangle(ByVal p1 As Point, ByVal p2 As Point)
        p1 = VbChartWin1.PointToScreen(p1)
        p2 = VbChartWin1.PointToScreen(p2)
        Dim rc As Rectangle
        ' Normalises the corners so width and height are non-negative whichever way the mouse
        ' moved.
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
        ControlPaint.DrawReversibleFrame(rc, Color.Black, FrameStyle.Dashed)
    End Sub

    Private Sub VbChartWin1_MouseClickChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs) Handles VbChartWin1.MouseClickChartEvent

    End Sub

    Private Sub VbChartWin1_MouseMoveChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs) Handles VbChartWin1.MouseMoveChartEvent

    End Sub

    ''' <summary>
    ''' Restores the full series extents on both axes; recalcScrollBar reads these user limits, so
    ''' both thumbs return to the start with LargeChange equal to the whole range.
    ''' </summary>
    Private Sub ZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomOut.Click

        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = seriesMinX
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = seriesMaxX

        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = seriesMinY
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = seriesMaxY

        recalcScrollBar()
        VbChartWin1.Chart.RecalcLayout()
    End Sub

    ''' <summary>
    ''' Inverse of the vertical mapping in recalcScrollBar: the thumb value is turned back into the
    ''' axis start, and the visible span stays LargeChange.
    ''' </summary>
    Private Sub vScrollBar_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles vScrollBar.Scroll
        Dim positionY As Integer
        ' the scroll bar slider moves in opposite direction to the positive direction of the y axis, hence set the Y scale
        ' value to Maximum scroll value - scroll position value
        Dim scaleY As Integer = System.Math.Abs(e.NewValue + vScrollBar.LargeChange - vScrollBar.Minimum)
        ' Example: Minimum 0, Maximum 1000, LargeChange 300 and NewValue 500 give scaleY 800, so
        ' the axis shows 200 to 500.
        positionY = vScrollBar.Maximum - scaleY
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MinAxisValueUser = positionY
        CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MaxAxisValueUser = positionY + vScrollBar.LargeChange
        VbChartWin1.Chart.RecalcLayout()
    End Sub

    ''' <summary>
    ''' Horizontal values map directly: the thumb value is the axis start and the view keeps
    ''' LargeChange units, e.g. 250 with LargeChange 300 shows 250 to 550.
    ''' </summary>
    Private Sub hScrollBar_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles hScrollBar.Scroll
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MinAxisValueUser = CType(e.NewValue, Double)
        CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MaxAxisValueUser = CType(e.NewValue + hScrollBar.LargeChange, Double)
        VbChartWin1.Chart.RecalcLayout()
    End Sub

#Region "Função resposável por atualizar as string do formulário"


    Sub Sub_UpdateLanguage_frmGraficoIsolinha()
        '**********************************************************************
        '* Processo.....: Sub_UpdateLanguage_frmGraficoIsolinha()
        '* Objetivo.....: Atualiza label da tela de acordo com o modo selecionado
        '* Parâmetros...: Nenhum
        '* Retorno......: Nenhum
        '**********************************************************************

        Me.Text = GetStrings(429 + gintLanguage)

        Dim strGridBottomTitle As String = String.Empty
        Dim strGridLeftTitle As String = String.Empty

        ' Both axis titles carry the zone from FunStrGetUTMZone; the window text and the top title
        ' share the same GetStrings entry offset by gintLanguage.
        strGridBottomTitle = "UTM_Easting (m) UTM Zone: " + FunStrGetUTMZone()
        strGridLeftTitle = "UTM_Northing (m) UTM Zone: " + FunStrGetUTMZone()

        VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle(strGridBottomTitle)
        VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle(strGridLeftTitle)
        VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(429 + gintLanguage))

    End Sub

#End Region

    ''' <summary>
    ''' Reads the Xm and Ym fields of the Plot_MaxMin query into fsngValorMaxX/Y, the full-scale
    ''' values used by the pixel conversions.
    ''' </summary>
    Private Sub CalcularMaxXY()

        Dim rstCalc As DAO.Recordset
        Dim strSQL As String

        strSQL = "Plot_MaxMin"

        rstCalc = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

        ' MoveNext runs once before the read, so the values come from the record after the first
        ' in the query's order.
        rstCalc.MoveNext()
        fsngValorMaxX = CSng(rstCalc.Fields("Xm").Value)
        fsngValorMaxY = CSng(rstCalc.Fields("Ym").Value)
        rstCalc.Close()

    End Sub


    ''' <summary>
    ''' Computes, for each marker, its east-west and north-south distances from an origin built from
    ''' the first row by longitude or easting and the first row by latitude or northing, storing
    ''' them in Long_M and Lat_M; then copies every sample's UTM easting and northing into
    ''' gStrucPontosOriginais for PostPaintHandler.
    ''' </summary>
    Public Sub CalculaDistMarc()

        Dim rs As DAO.Recordset

        Dim dblLonG As Double = 0
        Dim dblEast As Double = 0
        Dim dblLatG As Double
        Dim dblNorth As Double = 0
        Dim sngDistMinima As Single = 0

        Dim d2 As Double
        Dim sngEast As Single

        Dim strLatString As String
        Dim strLonString As String = ""
        Dim strLonOrientacao As String = ""
        Dim strLatOrientacao As String

        Dim strLatM As String = ""
        Dim strLonM As String

        Dim strLongLatSlect As String

        Dim gPosGps As GpsToolsNET.Position
        Dim gPosM As GpsToolsNET.Position

        Dim intCont As Integer
        Dim dblX As Double
        Dim intVetorFinal As Integer

        Dim fsngNorth As Single
        Dim strSelectEast As String
        Dim strSelectNorth As String


        'Inicializar variáveis
        If gdbTrab.Properties.Count = 0 Then
            ' A gdbTrab with no properties is reopened from the working database file under
            ' gstrAppPath before any query.
            gdbTrab = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Trab.mdb")
        End If

        strSelectEast = ""

        ' Coordinate types 1 and 2 both sort by Longitude_Num and any other value by UTM_Easting,
        ' so the first row read holds the smallest value of that column.
        If gStructPreferencia.TipoCoordenadas = 1 Then

            strSelectEast = "SELECT * FROM Amostragens ORDER BY Longitude_Num ASC;"
        ElseIf gStructPreferencia.TipoCoordenadas = 2 Then

            strSelectEast = "SELECT * FROM Amostragens ORDER BY Longitude_Num ASC;"

        Else

            strSelectEast = "SELECT * FROM Amostragens ORDER BY UTM_Easting ASC;"

        End If

        rs = gdbTrab.OpenRecordset(strSelectEast, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Not rs.EOF Then
            rs.MoveFirst()

            ' Valor Long. Graus, minutos, segundo
            dblLonG = CType(rs.Fields("Longitude_Num").Value, Double)
            ' Valor STRING Long. Graus, minutos, segundo
            strLonString = rs.Fields("Longitude_NumString").Value
            strLonOrientacao = rs.Fields("Longitude_Orientacao").Value
            sngEast = (CType(rs.Fields("UTM_Easting").Value, Single))

        Else

        End If

        rs.Close()

        'Referencia para Distância Norte
        dblLatG = 0
        d2 = 0
        sngDistMinima = 0
        fsngNorth = 0

        strLatString = ""
        strLonM = ""
        strLatOrientacao = ""

        'Busca o menor
        If gStructPreferencia.TipoCoordenadas = 1 Then

            strSelectNorth = "SELECT * FROM Amostragens ORDER BY Latitude_Num ASC;"
        ElseIf gStructPreferencia.TipoCoordenadas = 2 Then

            strSelectNorth = "SELECT * FROM Amostragens ORDER BY Latitude_Num ASC;"

        Else
            strSelectNorth = "SELECT * FROM Amostragens ORDER BY UTM_Northing ASC;"

        End If

        ' Same choice for the north reference: the first row by Latitude_Num for types 1 and 2, by
        ' UTM_Northing otherwise.
        rs = gdbTrab.OpenRecordset(strSelectNorth, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Not rs.EOF Then
            rs.MoveFirst()

            ' Valor Lat. Graus, minutos, segundo
            dblLatG = CType(rs.Fields("Latitude_Num").Value, Double)
            ' Valor STRING Lat. Graus, minutos, segundo
            strLatString = rs.Fields("Latitude_NumString").Value
            strLatOrientacao = rs.Fields("Latitude_Orientacao").Value
            fsngNorth = CType(rs.Fields("UTM_Northing").Value, Single)

        Else

        End If

        rs.Close()

        ' Convert from degrees-minutes-seconds to decimal degrees.
        gPosGps = ParseNmea(strLatString, strLatOrientacao, strLonString, strLonOrientacao)

        ' CALCULAR A DISTÂNCIA ENTRE AS COORDENADAS ORIGEM ATÉ OS DEMAIS MARCADORES
        For intCont = 0 To CInt(gStrucMarcadores.Length - 1)

            ' Marker degree-minute values are multiplied by 100 before FormatarCoordMarcador
            ' builds a position from them with their direction fields.
            gPosM = FormatarCoordMarcador(gStrucMarcadores(intCont).LatDM * 100, gStrucMarcadores(intCont).Lat_Dir, gStrucMarcadores(intCont).LonDM * 100, gStrucMarcadores(intCont).Long_Dir)

            dblX = 0
            ' The east-west leg keeps the origin latitude at both ends and changes only the
            ' longitude to the marker's, so the distance reflects longitude alone.
            If frmMain.FuncBlnCalcDist(CType(gPosGps.Longitude, Single), CType(gPosGps.Latitude, Single), CType(gPosM.Longitude, Single), CType(gPosGps.Latitude, Single), dblX) Then


                gStrucMarcadores(intCont).Long_M = dblX
            Else

            End If

            ' The north-south leg keeps the origin longitude and changes only the latitude; when
            ' FuncBlnCalcDist returns False the field keeps its earlier value.
            If frmMain.FuncBlnCalcDist(CType(gPosGps.Longitude, Single), CType(gPosGps.Latitude, Single), CType(gPosGps.Longitude, Single), CType(gPosM.Latitude, Single), dblX) Then

                gStrucMarcadores(intCont).Lat_M = dblX
            Else

            End If

        Next intCont

        'Calcular distância pontos originais
        intVetorFinal = 0

        ' Sized from tableAmostragemOriginal, which CarregaDadosCoord_Final fills with all
        ' Amostragens rows; the loop below reads that table again and relies on it having the same
        ' number of rows.
        ReDim Preserve gStrucPontosOriginais(tableAmostragemOriginal.Rows.Count - 1)

        ' The ordering only sets the order of entries; each entry always takes UTM_Easting and
        ' UTM_Northing whatever the coordinate type.
        If gStructPreferencia.TipoCoordenadas = 1 Then
            strLongLatSlect = "SELECT * FROM Amostragens ORDER BY Latitude_Num ASC;"
        ElseIf gStructPreferencia.TipoCoordenadas = 2 Then
            strLongLatSlect = "SELECT * FROM Amostragens ORDER BY Latitude_Num ASC;"
        Else
            strLongLatSlect = "SELECT * FROM Amostragens ORDER BY UTM_Northing ASC;"

        End If

        rs = gdbTrab.OpenRecordset(strLongLatSlect, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Not rs.EOF Then
            With rs
                Do While Not .EOF
                    gStrucPontosOriginais(intVetorFinal).Lon_M = CDbl(.Fields("UTM_Easting").Value)
                    gStrucPontosOriginais(intVetorFinal).Lat_M = CDbl(.Fields("UTM_Northing").Value)

                    intVetorFinal = intVetorFinal + 1
                    .MoveNext()
                Loop
            End With
        Else

        End If

        rs.Close()

    End Sub

    ''' <summary>
    ''' Builds the plotted series from the Plot_MaxMin query through an OLE DB provider, picks the
    ''' bound columns by coordinate type, sets logarithmic axes, margins and grid styling, fills one
    ''' tooltip string per point and hides the legend; any exception closes the provider and shows a
    ''' message instead of propagating.
    ''' </summary>
    Public Sub Sub_InicializaFormAmostra()

        Dim i As Integer
        Dim strNameSeries As String = ""
        Dim intCountLabel As Integer = 0

        Dim plotProvider As OleDBDataProvider
        Dim plotSeries As Series
        Dim plotSeries2 As Series
        Dim intDataPointCount As Integer
        Dim intCont As Integer

        Dim strXComponent As String
        Dim strYComponent As String
        Dim numPtString As String

        Try

            intDataPointCount = 0

            plotSeries2 = New Series()

            plotSeries = New Series()

            plotProvider = New OleDBDataProvider()

            plotProvider.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"

            plotProvider.SelectString = "Select * From Plot_MaxMin ;"

            plotProvider.OpenConnection()

            strXComponent = String.Empty
            strYComponent = String.Empty

            ' TipoCoordenadas 1 maps to case 0, 2 to case 1 and 3 to case 2; any other value
            ' leaves both column names empty.
            Select Case CType(gStructPreferencia.TipoCoordenadas - 1, Int16)


                Case 0 'NMEA

                    strXComponent = "Longitude_Num"
                    strYComponent = "Latitude_Num"
                Case 1

                    strXComponent = "Xm"
                    strYComponent = "Ym"

                Case 2

                    strXComponent = "UTM_Easting"
                    strYComponent = "UTM_Northing"
            End Select


            ' X, Y and IntraCategoryPerc are bound by column name, and IntraCategoryPerc takes the
            ' same column as X.
            plotSeries.SeriesName = "Lon x Lat"

            'Vetor Y
            plotSeries.BindComponent(SeriesComponent.YValue, plotProvider, strYComponent)

            'Vetor X
            plotSeries.BindComponent(SeriesComponent.XValue, plotProvider, strXComponent)

            'Centro da Estaca.
            plotSeries.BindComponent(SeriesComponent.IntraCategoryPerc, plotProvider, strXComponent)

            VbChartWin1.Chart.ChartType = ChartType.Point

            With VbChartWin1.Chart
                ' Remove all existing series from the chart.
                .RemoveAllSeries()

                .Grid.AxisX.AxisMode = AxisMode.Linear
                ' Both axes get a logarithmic scale here while FormatChart sets them linear, so
                ' whichever runs last decides the scale.
                CType(.Grid.AxisX, AxisLinear).AxisScale = AxisScaleType.Logarithmic
                CType(.Grid.AxisX, Axis2DLinear).AxisPosition = AxisPositionType.AxisCrossesAtUserValue

                .Grid.AxisY.AxisMode = AxisMode.Linear
                CType(.Grid.AxisY, AxisLinear).AxisScale = AxisScaleType.Logarithmic

                CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).MajorTickCount = gintDivVisualY
                CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).MajorTickCount = gintDivVisualX

                If gStructPreferencia.TipoCoordenadas = 1 Then


                    CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).LabelFormatMask = "#0.#####"
                    CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).LabelFormatMask = "#0.#####"

                Else

                    CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).LabelFormatMask = "#0.##"
                    CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).LabelFormatMask = "#0.##"

                End If


                ' Add a series to the Chart.
                ' Note that Chart.AddSeries returns the index of the new series drawing.
                Dim serDrNum As Integer
                ' After RemoveAllSeries this is the only series in the chart, and PostPaintHandler
                ' and FindMinMaxSeriesValues read drawing 0.
                serDrNum = .AddSeries(plotSeries)

                CType(.Grid.AxisX, AxisLinear).LabelSeries = plotSeries

                ' Wide bottom, left and right margins leave room for the rotated X labels and for
                ' the legend text PostPaintHandler writes right of the plot from x + w + 10.
                VbChartWin1.Chart.Grid.MarginAxisBottom = 120
                VbChartWin1.Chart.Grid.MarginAxisLeft = 100
                CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).LabelProperties.RotateAngle = 270.0F

                VbChartWin1.Chart.Grid.MarginAxisRight = 100
                CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).GridLinesOn = False
                CType(VbChartWin1.Chart.Grid.AxisX, AxisLinear).GridLineProperties.Transparency = 50
                CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).GridLinesOn = False
                CType(VbChartWin1.Chart.Grid.AxisY, AxisLinear).GridLineProperties.Transparency = 50

                CType(.Grid.AxisX, AxisLinear).Color = Color.Black
                CType(.Grid.AxisY, AxisLinear).Color = Color.Black

                CType(.Grid.AxisX, AxisLinear).GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot
                CType(.Grid.AxisY, AxisLinear).GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot

                .GetSeriesDrawing(serDrNum).MarkerLine.Thickness = 1.0F
                ' Symbols are switched off here, and PostPaintHandler also hides every data point
                ' before drawing its own cells.
                .GetSeriesDrawing(serDrNum).SymbolsOn = False

                ' The count comes from the provider for the Y column, and each tooltip reads the
                ' bound series at the same index, so tooltip i matches data point i.
                intDataPointCount = plotProvider.DataPointCount(strYComponent)

                ' Two slots are allocated and only slot 0 is filled, matching the single drawing
                ' added above.
                ReDim toolTips(1)
                toolTips(0) = New Specialized.StringCollection()

                ' Example: Y -23.456789 and X -46.123456 give Lat: -23.4568; Long: -46.1235 under
                ' a culture with a point as decimal separator.
                For intCont = 0 To intDataPointCount - 1
                    toolTips(0).Add("Lat: " + System.Math.Round(plotSeries.GetValue(SeriesComponent.YValue, intCont), 4).ToString + "; " + "Long: " _
                     + System.Math.Round(plotSeries.GetValue(SeriesComponent.XValue, intCont), 4).ToString)
                Next

                'Customize the chart's legend.
                Dim ln As Legend = .Legend
                With ln
                    .Border.BorderType = BorderType.None
                    .Background.Color = Color.Transparent
                    .Background.Transparency = 100
                    .IsVisible = False
                End With

                .RecalcLayout()
            End With

            ' Closed once series, tooltips and layout are built; the Catch block closes it as well
            ' when it was created.
            plotProvider.CloseConnection()

            ZoomStartClick = False

        Catch ex As Exception
            If Not plotProvider Is Nothing Then plotProvider.CloseConnection()
            MsgBox(GetStrings(431 + gintLanguage), MsgBoxStyle.Critical)

        End Try

    End Sub

    ''' <summary>
    ''' Fills tableCoord_Final with the Coord_Final rows whose Original is 0 and
    ''' tableAmostragemOriginal with all Amostragens rows, over one connection opened here and
    ''' closed at the end.
    ''' </summary>
    Private Sub CarregaDadosCoord_Final()

        ' conecta ao Access
        conn_Coord_Final.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmd_Coord_Final.Connection = conn_Coord_Final

        ' Opened explicitly, so both Fill calls find it open and leave it open until the Close
        ' below.
        conn_Coord_Final.Open()

        ' Carrega dados da tabela de cordenadas finais não originais
        cmd_Coord_Final.CommandText = "SELECT * FROM Coord_Final Where Original = 0;"
        ' The command object is shared: each Fill runs at once with the text set just before it,
        ' so changing CommandText afterwards does not touch the table already filled.
        da_Coord_Final.SelectCommand = cmd_Coord_Final
        da_Coord_Final.Fill(tableCoord_Final)

        cmd_Coord_Final.CommandText = "SELECT * FROM Amostragens;"
        da_AmostragemOriginal.SelectCommand = cmd_Coord_Final
        da_AmostragemOriginal.Fill(tableAmostragemOriginal)

        conn_Coord_Final.Close()

    End Sub

    ''' <summary>
    ''' Closes the connection, then disposes every object CarregaDadosCoord_Final used; FormClosed
    ''' calls it, so none of these objects can be used afterwards.
    ''' </summary>
    Private Sub DisposeDadosCoord_Final()
        conn_Coord_Final.Close()

        conn_Coord_Final.Dispose()
        cmd_Coord_Final.Dispose()
        da_Coord_Final.Dispose()
        tableCoord_Final.Dispose()

        da_AmostragemOriginal.Dispose()
        tableAmostragemOriginal.Dispose()
    End Sub

    ''' <summary>
    ''' Hides the plotted points, paints one cell per Coord_Final row coloured by IC range with its
    ''' legend text and crosshair lines, resets and accumulates range areas, then draws markers,
    ''' original-sample crosses and the polygon outline. Any runtime error jumps to L7, shows one
    ''' message and stops the remaining drawing.
    ''' </summary>
    Private Sub PostPaintHandler(ByVal e As System.Windows.Forms.PaintEventArgs)
        Debug.Print("PostPaintHandler")
        On Error GoTo L7

        Dim intCont As Integer
        Dim intVetorFinal As Integer
        Dim intPosX, intPosY As Int32
        Dim fsngDeltaR_X As Single, fsngDeltaR_Y As Single
        Dim fsngDeltaR_Final_X As Single, fsngDeltaR_Final_Y As Single

        Dim sngPosMarkX, sngPosMarkY As Single
        Dim sngPosGridX, sngPosGridY As Single
        Dim auxPosition As PointF
        Dim iX, iY As Int32
        Dim iWidth As Int32, iHeight As Int32
        Dim auxRectangle As Rectangle
        Dim sngWidth As Single, sngHeight As Single
        Dim sngPosVisualXv As Single
        Dim sngPosVisualYv As Single

        Dim pintGridXMin As Int32
        Dim pintGridYmin As Int32
        Dim pintGridHeigh As Int32
        Dim pintGridWidth As Int32

        Dim iWidthMark As Int32, iHeightMark As Int32
        Dim sngWidthMark As Single, sngHeightMark As Single
        Dim auxRectangleMark As Rectangle
        Dim sngPosCordX As Single, sngPosCordY As Single
        Dim intPosCordX As Int32, intPosCordY As Int32

        Dim strUnidadeVariavel As String

        Dim sngIC_Visual As Single
        Dim sngIC_Sigma As Single


        Dim intCount As Int16

        Dim serDr As SeriesDrawing = VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0)

        Dim j As Int16
        Dim h As Int16
        Dim auxArray(3) As System.Drawing.Point
        Dim fontArial As Font
        Dim solArey As SolidBrush
        Dim auxStr As String

        Dim cont As Int16 = 0

        ' Range totals restart at zero on each call, so they reflect the latest paint instead of
        ' growing across repaints.
        gStrucUserRangesIC.Range1TotalArea = 0
        gStrucUserRangesIC.Range2TotalArea = 0
        gStrucUserRangesIC.Range3TotalArea = 0
        gStrucUserRangesIC.Range4TotalArea = 0

        ' x, y, w and h2 give the plot area inside the axis margins, and every cell, marker and
        ' legend position below is measured from them. Example: a grid rectangle at (0, 0), 800 by
        ' 500, with margins left 100, right 100, top 20 and bottom 120 gives x 100, y 20, w 600,
        ' h2 360.
        Dim g As Grid = VbChartWin1.Chart.Grid
        Dim r As Rectangle = g.Rectangle

        ' Now, we have the area that the grid occupies, and we can
        ' calculate the area that would normally be containing the 
        ' bars.
        Dim x As Integer = r.X + g.MarginAxisLeft
        Dim y As Integer = r.Y + g.MarginAxisTop
        Dim w As Integer = r.Width - g.MarginAxisLeft - g.MarginAxisRight
        Dim h2 As Integer = r.Height - g.MarginAxisTop - g.MarginAxisBottom


        ' Stored globally so FunDblCalcAreaPixel can convert pixel sizes into real units.
        gStrucCalcArea.XMinG = x
        gStrucCalcArea.XMaxG = x + w

        gStrucCalcArea.YMinG = y
        gStrucCalcArea.YmaxG = y + h2

        'Imprime os planos
        With VbChartWin1.Chart

            Dim serData As SeriesDrawing = Nothing
            serData = .GetSeriesDrawing(0)

            Dim i As Int16
            ' Every data point of drawing 0 is hidden, leaving only what this method draws.
            For i = 0 To serData.GetSeries.DataPointCount(SeriesComponent.XValue) - 1
                serData.HideDataPoint(i)
            Next

        End With

        ' Cálculo das coordenadas relativas da grade, onde 1 unidade visual igual a uma unidade real
        ' isto, é, Delta_X deve ser igual ao valor mínimo de "divisão visual", por exemplo,
        ' se o gintQueDivX for 20, o valor da propriedade Delta_X deve 0.05 m

        fsngDeltaR_X = CSng(gdblDeltaR_X)
        fsngDeltaR_Final_X = 0
        fsngDeltaR_Final_X = CSng(seriesMaxX - seriesMinX)
        fsngDeltaR_Final_Y = CSng(Me.seriesMaxY - Me.seriesMinY)

        ' Cálculo das coordenadas relativas da grade, onde
        ' Delta_X deve ser igual ao valor mínimo de "divisão visual"
        ' Delta_Y deve ser igual ao valor mínimo de "divisão visual"

        fsngDeltaR_Y = CSng(gdblDeltaR_Y)

        Dim row As DataRow
        Dim intCountPt As Integer = 0

        ' One pass per non-original Coord_Final row; intCountPt counts items across all three
        ' loops for the debug output.
        For Each row In tableCoord_Final.Rows

            intCountPt = intCountPt + 1

            Debug.Print(intCountPt.ToString)

            Dim strLon As String = String.Empty
            Dim strLat As String = String.Empty

            'Pegando indices das colunas com coordenadas.

            strLon = "UTM_Easting"
            strLat = "UTM_Northing"
            ' Cell position always comes from the UTM columns, whatever the coordinate type.
            sngPosMarkX = CType(row(strLon), Single)
            sngPosMarkY = CType(row(strLat), Single)
            sngPosGridX = CSng(row("PosX"))
            sngPosGridY = CSng(row("PosY"))


            ' The grid location is added to each axis transform to get the pixel position used
            ' with e.Graphics.
            auxPosition = New PointF(VbChartWin1.Chart.Grid.AxisX.TransformPoint(sngPosMarkX) + VbChartWin1.Chart.Grid.Location.X,
                                     VbChartWin1.Chart.Grid.AxisY.TransformPoint(sngPosMarkY) + VbChartWin1.Chart.Grid.Location.Y)

            iX = CInt(auxPosition.X)
            iY = CInt(auxPosition.Y)

            ' With a polygon defined, its vertices are transformed to pixels on every row and
            ' stored in XAbsoluto/YAbsoluto, which the outline at the end also uses; a cell centre
            ' outside the polygon skips fill and area but still gets its crosshair lines.
            If Not gStrDefPolingono Is Nothing Then

                For h = 0 To gStrDefPolingono.Length - 1

                    auxPosition = New PointF(VbChartWin1.Chart.Grid.AxisX.TransformPoint(gStrDefPolingono(h).XCoord) + VbChartWin1.Chart.Grid.Location.X,
                                 VbChartWin1.Chart.Grid.AxisY.TransformPoint(gStrDefPolingono(h).YCoord) + VbChartWin1.Chart.Grid.Location.Y)
                    gStrDefPolingono(h).XAbsoluto = auxPosition.X
                    gStrDefPolingono(h).YAbsoluto = auxPosition.Y

                Next

                If PointInPolygon(gStrDefPolingono, iX, iY) Then
                    Debug.Print("Esta dentro do poligono")
                Else
                    Debug.Print("Não esta dentro do poligono")
                    ' Jumps to proximã, past the fill, legend and area steps, straight to the
                    ' crosshair lines.
                    GoTo proximã
                End If
                ' Runs once for each cell found inside the polygon, on every paint.
                Call MDB_FunIntAtualizaBDPoligono()

            End If

            ' Half a cell in pixels: plot width over gintQtdeDivX divisions, minus one, halved.
            ' Example: w 600 and gintQtdeDivX 20 give (30 - 1) / 2 = 14.5, which CInt rounds to
            ' even, 14.
            pintGridWidth = CInt((w / gintQtdeDivX - 1) / 2)
            pintGridHeigh = CInt((h2 / gintQtdeDivY - 1) / 2)

            ' Moves from the cell centre to its top-left corner; Abs turns a negative result
            ' positive, e.g. centre 10 with half 14 gives 4.
            intPosX = CInt(System.Math.Abs(iX - pintGridWidth))
            intPosY = CInt(System.Math.Abs(iY - pintGridHeigh))

            sngWidth = 0
            sngHeight = 0

            ' A cell starting at or left of the plot edge is pinned to x with half width, and one
            ' reaching the right edge also gets half width; otherwise full width. Example: iX 310,
            ' x 100, w 600 and half 14 give start 296 and end 324, inside 700, so width 28.
            If intPosX <= x Then
                intPosX = x
                sngWidth = CSng(pintGridWidth * 2 / 2)

            Else
                If intPosX + pintGridWidth * 2 >= x + w Then
                    sngWidth = CSng(pintGridWidth * 2 / 2)
                Else
                    sngWidth = CSng(pintGridWidth * 2)

                End If
            End If
            ' The unenlarged width feeds the area; the drawn width is 10% larger, e.g. 28 becomes
            ' 30.8 and the rectangle uses 31.
            sngWidthMark = sngWidth
            sngWidth = CSng(sngWidth + (sngWidth * 0.1))

            ' Same pinning as the width, against the top y and the bottom y + h2 of the plot.
            If intPosY <= y Then
                intPosY = y
                sngHeight = CSng(pintGridHeigh * 2 / 2)

            Else
                If intPosY + pintGridHeigh * 2 >= y + h2 Then
                    sngHeight = CSng(pintGridHeigh * 2 / 2)
                Else
                    sngHeight = CSng(pintGridHeigh * 2)

                End If

            End If

            ' As with the width, the unenlarged height feeds the area and the drawn height is 10%
            ' larger.
            sngHeightMark = sngHeight
            sngHeight = CSng(sngHeight + (sngHeight * 0.1))

            Dim dblArea As Double
            ' Area in real units from the unenlarged cell size; see FunDblCalcAreaPixel.
            dblArea = FunDblCalcAreaPixel(sngWidthMark, sngHeightMark)

            'Insere a área da amostra na coluna
            strUnidadeVariavel = ""
            ' Unit 2 labels ranges in kgf/cm2; 1 and every other value use MPa.
            If gStructPreferencia.UnPressao = 1 Then

                strUnidadeVariavel = "[MPa]"

            ElseIf gStructPreferencia.UnPressao = 2 Then

                strUnidadeVariavel = "[kgf/cm2]"

            Else

                strUnidadeVariavel = "[MPa]"

            End If

            auxRectangle = New Rectangle(CInt(intPosX), CInt(intPosY), CInt(sngWidth), CInt(sngHeight))

            ' The number of defined ranges sets how many are tested; with 0 every cell is white
            ' and no area or legend is added. Ranges are half-open, Min inclusive and Max
            ' exclusive, tested in order, so a value on a shared boundary goes to the higher range
            ' and a value in no range is left unfilled.
            Select Case gStructPreferencia.TotalDeRangesDefinidos

                Case (0)

                    solArey = New SolidBrush(Color.White)
                    e.Graphics.FillRectangle(solArey, auxRectangle)

                    solArey.Dispose()

                Case (1)

                    If row("IC") >= gStrucUserRangesIC.Range1Min And
                    row("IC") < gStrucUserRangesIC.Range1Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange1)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        ' Each range's legend line sits right of the plot at x + w + 10, 30 pixels
                        ' lower per range, in the range's own colour; it is redrawn at the same
                        ' spot for each matching cell.
                        e.Graphics.DrawString(gStrucUserRangesIC.Range1Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range1Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y))
                        solArey.Dispose()
                        ' Each cell adds its area to the total of the range it matched.
                        gStrucUserRangesIC.Range1TotalArea = gStrucUserRangesIC.Range1TotalArea + dblArea

                    End If

                ' Two ranges: range 1 is tested first, then range 2 with its legend 30 pixels
                ' lower.
                Case (2)

                    If row("IC") >= gStrucUserRangesIC.Range1Min And _
                     row("IC") < gStrucUserRangesIC.Range1Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange1)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range1Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range1Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y))
                        solArey.Dispose()

                        gStrucUserRangesIC.Range1TotalArea = gStrucUserRangesIC.Range1TotalArea + dblArea

                    ElseIf row("IC") >= gStrucUserRangesIC.Range2Min And _
                 row("IC") < gStrucUserRangesIC.Range2Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange2)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range2Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range2Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y + 30))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range2TotalArea = gStrucUserRangesIC.Range2TotalArea + dblArea
                    End If

                ' Three ranges: the tests of the two-range case plus range 3, with its legend at y
                ' + 60.
                Case (3)

                    If row("IC") >= gStrucUserRangesIC.Range1Min And _
                 row("IC") < gStrucUserRangesIC.Range1Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange1)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range1Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range1Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range1TotalArea = gStrucUserRangesIC.Range1TotalArea + dblArea


                    ElseIf row("IC") >= gStrucUserRangesIC.Range2Min And _
                 row("IC") < gStrucUserRangesIC.Range2Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange2)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range2Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range2Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y + 30))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range2TotalArea = gStrucUserRangesIC.Range2TotalArea + dblArea


                    ElseIf row("IC") >= gStrucUserRangesIC.Range3Min And _
                row("IC") < gStrucUserRangesIC.Range3Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange3)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range3Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range3Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y + 60))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range3TotalArea = gStrucUserRangesIC.Range3TotalArea + dblArea

                    End If

                ' Four ranges: adds range 4, with its legend at y + 90.
                Case (4)

                    If row("IC") >= gStrucUserRangesIC.Range1Min And _
                 row("IC") < gStrucUserRangesIC.Range1Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange1)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range1Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range1Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range1TotalArea = gStrucUserRangesIC.Range1TotalArea + dblArea


                    ElseIf row("IC") >= gStrucUserRangesIC.Range2Min And _
                 row("IC") < gStrucUserRangesIC.Range2Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange2)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range2Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range2Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y + 30))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range2TotalArea = gStrucUserRangesIC.Range2TotalArea + dblArea

                    ElseIf row("IC") >= gStrucUserRangesIC.Range3Min And _
                row("IC") < gStrucUserRangesIC.Range3Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange3)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range3Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range3Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y + 60))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range3TotalArea = gStrucUserRangesIC.Range3TotalArea + dblArea

                    ElseIf row("IC") >= gStrucUserRangesIC.Range4Min And _
                row("IC") < gStrucUserRangesIC.Range4Max Then

                        solArey = New SolidBrush(gStrucGraficoIsolinhas.CorFundoRange4)
                        e.Graphics.FillRectangle(solArey, auxRectangle)
                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucUserRangesIC.Range4Min & " " & GetStrings(362 + gintLanguage) & " " & gStrucUserRangesIC.Range4Max & " " & strUnidadeVariavel, fontArial, solArey, (x + w + 10), (y + 90))
                        solArey.Dispose()
                        gStrucUserRangesIC.Range4TotalArea = gStrucUserRangesIC.Range4TotalArea + dblArea
                    End If

            End Select

' Reached by every row, including those outside the polygon: draws thin lines through the cell
' centre across the full plot width and height.
proximã:    Dim Caneta1 As New Pen(System.Drawing.Color.Black, 0.1)

            Caneta1.DashStyle = Drawing2D.DashStyle.Solid
            Caneta1.Width = 0.01
            e.Graphics.DrawLine(Caneta1, iX, y, iX, y + h2)
            e.Graphics.DrawLine(Caneta1, x, iY, x + w, iY)
            Caneta1.Dispose()
            ' Any font made for this row is released here and set to Nothing so the next row does
            ' not dispose it again.
            If Not fontArial Is Nothing Then fontArial.Dispose()
            fontArial = Nothing

        Next
        ' Totals are rounded to two decimals once all rows are in, e.g. 12.3456 becomes 12.35.
        gStrucUserRangesIC.Range1TotalArea = Math.Round(gStrucUserRangesIC.Range1TotalArea, 2)
        gStrucUserRangesIC.Range2TotalArea = Math.Round(gStrucUserRangesIC.Range2TotalArea, 2)
        gStrucUserRangesIC.Range3TotalArea = Math.Round(gStrucUserRangesIC.Range3TotalArea, 2)
        gStrucUserRangesIC.Range4TotalArea = Math.Round(gStrucUserRangesIC.Range4TotalArea, 2)

        'Calculando área marcadores

        For intCount = 0 To gStrucMarcadores.Length - 1

            intCountPt += 1

            Debug.Print(intCountPt.ToString)


            ' Marker positions come from the east-west and north-south distances CalculaDistMarc
            ' stored, not from the chart axes.
            sngPosCordX = CType(gStrucMarcadores(intCount).Long_M, Single)

            sngPosCordY = CType(gStrucMarcadores(intCount).Lat_M, Single)

            intPosCordX = 0

            intPosCordY = 0

            ' Distances are turned into pixels against fsngValorMaxX/Y, so CalcularMaxXY has to
            ' have run; Y is measured up from the plot bottom.
            Call Sub_Transf_Coord_Marcadores(sngPosCordX, sngPosCordY, intPosCordX, intPosCordY)

            ' Marker size is a fixed fraction of the plot: 1/25 of the width and 1/13 of the
            ' height, halved. Example: w 600 and h2 360 give 12 and 14, so a full marker is 24 by
            ' 28.
            pintGridWidth = CInt(w / 25 / 2)
            pintGridHeigh = CInt(h2 / 13 / 2)
            ' As with the cells, the corner is offset half a marker up and left, and the same edge
            ' pinning halves the size at the plot borders.
            iWidthMark = CInt(System.Math.Abs(intPosCordX - pintGridWidth))
            iHeightMark = CInt(System.Math.Abs(intPosCordY - pintGridHeigh))

            sngWidth = 0
            sngHeight = 0

            If iWidthMark <= x Then
                iWidthMark = x
                sngWidth = CSng(pintGridWidth * 2 / 2)

            Else

                If iWidthMark + pintGridWidth * 2 >= x + w Then
                    sngWidth = CSng(pintGridWidth * 2 / 2)
                Else
                    sngWidth = CSng(pintGridWidth * 2)

                End If
            End If
            If iHeightMark <= y Then
                iHeightMark = y
                sngHeight = CSng(pintGridHeigh * 2 / 2)

            Else


                If iHeightMark + pintGridHeigh * 2 >= y + h2 Then
                    sngHeight = CSng(pintGridHeigh * 2 / 2)
                Else
                    sngHeight = CSng(pintGridHeigh * 2)
                End If

            End If


            auxRectangleMark = New Rectangle(CInt(iWidthMark), CInt(iHeightMark), CInt(sngWidth), CInt(sngHeight))

            ' Forma picks the shape: 0 rectangle, 1 ellipse in the same box, 2 triangle with its
            ' apex at the top centre, 3 diamond through the four edge midpoints; other values draw
            ' nothing for that marker.
            If gStrucMarcadores(intCount).Forma = 0 Then

                solArey = New SolidBrush(gStrucMarcadores(intCount).CorFundo)
                e.Graphics.FillRectangle(solArey, auxRectangleMark)
                fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                ' Marker legend lines start at y + 120 right of the plot and step 30 pixels per
                ' marker index, below the range lines at y to y + 90.
                e.Graphics.DrawString(gStrucMarcadores(intCount).Texto, fontArial, solArey, CInt(x + w + 15), CInt(y + 120 + intCount * 30))
                solArey.Dispose()

            Else
                If gStrucMarcadores(intCount).Forma = 1 Then

                    solArey = New SolidBrush(gStrucMarcadores(intCount).CorFundo)
                    e.Graphics.FillEllipse(solArey, auxRectangleMark)
                    fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                    e.Graphics.DrawString(gStrucMarcadores(intCount).Texto, fontArial, solArey, (x + w + 15), (y + 120 + intCount * 30))
                    solArey.Dispose()

                Else

                    If gStrucMarcadores(intCount).Forma = 2 Then

                        solArey = New SolidBrush(gStrucMarcadores(intCount).CorFundo)
                        Dim point1 As New Point(CInt(iWidthMark + (sngWidth / 2)), iHeightMark)
                        Dim point2 As New Point(iWidthMark + sngWidth, (iHeightMark + sngHeight))
                        Dim point3 As New Point(iWidthMark, (iHeightMark + sngHeight))

                        ' "ReDim" storage for additional points.
                        ReDim Preserve auxArray(2)

                        auxArray(0) = point1
                        auxArray(1) = point2
                        auxArray(2) = point3

                        e.Graphics.FillPolygon(solArey, auxArray)

                        fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)

                        e.Graphics.DrawString(gStrucMarcadores(intCount).Texto, fontArial, solArey, (x + w + 15), (y + 120 + intCount * 30))
                        solArey.Dispose()

                    Else

                        If gStrucMarcadores(intCount).Forma = 3 Then

                            solArey = New SolidBrush(gStrucMarcadores(intCount).CorFundo)

                            ' Create points that define line for drawing.
                            Dim point1 As New System.Drawing.Point(CInt(iWidthMark + (sngWidth / 2)), iHeightMark)
                            Dim point2 As New System.Drawing.Point(iWidthMark + sngWidth, iHeightMark + (sngHeight / 2))
                            Dim point3 As New Point(iWidthMark + (sngWidth / 2), iHeightMark + sngHeight)
                            Dim point4 As New Point(iWidthMark, (iHeightMark + (sngHeight / 2)))

                            ' "ReDim" storage for additional points.
                            ReDim Preserve auxArray(3)

                            auxArray(0) = point1
                            auxArray(1) = point2
                            auxArray(2) = point3
                            auxArray(3) = point4

                            e.Graphics.FillPolygon(solArey, auxArray)

                            fontArial = New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Regular)
                            e.Graphics.DrawString(gStrucMarcadores(intCount).Texto, fontArial, solArey, (x + w + 15), (y + 120 + intCount * 30))
                            solArey.Dispose()

                        End If
                    End If
                End If
            End If
            If Not fontArial Is Nothing Then fontArial.Dispose()
            fontArial = Nothing
            ' cont keeps the last marker index, which places the original-samples legend one line
            ' below the marker legends.
            cont = CType(intCount, Int16)
        Next

        ' Se o ultimo novo marcador existe, marcá-lo na ultima coluna do final.
        If gStrucPontosOriginais.Length > 0 AndAlso gStrucPontosOriginais(0).Habilitado Then

            ' Habilitado and Cor of the first entry govern every entry. The test above skips an
            ' empty array.
            For intCount = 0 To gStrucPontosOriginais.Length - 1

                intCountPt += 1

                Debug.Print(intCountPt.ToString)

                ' Original samples go through the axis transforms like the cells, using the UTM
                ' values CalculaDistMarc copied into gStrucPontosOriginais.
                auxPosition = New PointF(VbChartWin1.Chart.Grid.AxisX.TransformPoint(gStrucPontosOriginais(intCount).Lon_M) + VbChartWin1.Chart.Grid.Location.X,
                                     VbChartWin1.Chart.Grid.AxisY.TransformPoint(gStrucPontosOriginais(intCount).Lat_M) + VbChartWin1.Chart.Grid.Location.Y)

                iWidth = CInt(auxPosition.X)
                iHeight = CInt(auxPosition.Y)

                ' Crosses are sized at 1/40 of the width and 1/30 of the height, halved: w 600 and
                ' h2 360 give 8 (7.5 rounded to even) and 6.
                pintGridWidth = CInt(w / 40 / 2)
                pintGridHeigh = CInt(h2 / 30 / 2)

                iWidthMark = CInt(System.Math.Abs(iWidth - pintGridWidth))
                iHeightMark = CInt(System.Math.Abs(iHeight - pintGridHeigh))

                sngWidth = 0
                sngHeight = 0

                If iWidthMark <= x Then
                    iWidthMark = x
                    sngWidth = CSng(pintGridWidth * 2 / 2)
                Else
                    If iWidthMark + pintGridWidth * 2 >= x + w Then
                        sngWidth = CSng(pintGridWidth * 2 / 2)
                    Else
                        sngWidth = CSng(pintGridWidth * 2)
                    End If
                End If

                If iHeightMark <= y Then
                    iHeightMark = y
                    sngHeight = CSng(pintGridHeigh * 2 / 2)
                Else
                    If iHeightMark + pintGridHeigh * 2 >= y + h2 Then
                        sngHeight = CSng(pintGridHeigh * 2 / 2)
                    Else
                        sngHeight = CSng(pintGridHeigh * 2)
                    End If
                End If

                auxRectangleMark = New Rectangle(CInt(iWidthMark), CInt(iHeightMark), CInt(sngWidth), CInt(sngHeight))

                ' Colour comes from the first entry for every sample, as its Habilitado flag does
                ' for the whole loop.
                solArey = New SolidBrush(gStrucPontosOriginais(0).Cor)

                fontArial = New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)
                ' The legend text is drawn once per sample at the same place, y + 120 + (cont + 1)
                ' * 30; with two markers cont is 1, putting it at y + 180 just below their lines
                ' at y + 120 and y + 150.
                e.Graphics.DrawString(GetStrings(490 + gintLanguage), fontArial, solArey, CInt(x + w + 15), CInt(y + 120 + (cont + 1) * 30))

                solArey.Dispose()
                fontArial.Dispose()

                ' Each sample is a blue 2-pixel cross whose arms span the computed width and
                ' height, centred on iWidthMark and iHeightMark.
                Dim Caneta As New Pen(System.Drawing.Color.Blue, 2)

                Caneta.DashStyle = Drawing2D.DashStyle.Solid
                Caneta.Width = 2
                e.Graphics.DrawLine(Caneta, iWidthMark - sngWidth / 2, iHeightMark, iWidthMark + sngWidth / 2, iHeightMark)
                e.Graphics.DrawLine(Caneta, iWidthMark, iHeightMark - sngHeight / 2, iWidthMark, iHeightMark + sngHeight / 2)
                Caneta.Dispose()
            Next

        End If
        'Desenha poligono nas amostras com e sem calculo
        If Not gStrDefPolingono Is Nothing Then

            ' The outline uses the pixel vertices computed in the row loop, so it matches the
            ' current axis limits only when at least one Coord_Final row was processed.
            Dim pPointRetangulo() As PointF = New PointF() {}

            For h = 0 To gStrDefPolingono.Length - 1
                ReDim Preserve pPointRetangulo(h)

                pPointRetangulo(h).X = gStrDefPolingono(h).XAbsoluto
                pPointRetangulo(h).Y = gStrDefPolingono(h).YAbsoluto
            Next

            e.Graphics.DrawPolygon(System.Drawing.Pens.Blue, pPointRetangulo)
        End If

        ' Keeps the success path from falling into the error message at L7.
        Exit Sub
L7:
        MsgBox(GetStrings(431 + gintLanguage), MsgBoxStyle.Critical)


    End Sub

    ''' <summary>
    ''' Converts a pixel width and height to real units by scaling each against the plot extent in
    ''' gStrucCalcArea and the full-scale values from CalcularMaxXY, then multiplies them. Example:
    ''' 28 by 20 pixels on a 600 by 360 plot with fsngValorMaxX 300 and fsngValorMaxY 180 gives 14
    ''' times 10 = 140.
    ''' </summary>
    Private Function FunDblCalcAreaPixel(ByVal pdblPixelX As Double, ByVal pdblPixelY As Double) As Double

        Dim dblValueX As Double
        Dim dblValueY As Double
        Dim fDblAreaAux As Double

        dblValueX = (pdblPixelX * fsngValorMaxX) / (gStrucCalcArea.XMaxG - gStrucCalcArea.XMinG)
        dblValueY = (pdblPixelY * fsngValorMaxY) / (gStrucCalcArea.YmaxG - gStrucCalcArea.YMinG)

        fDblAreaAux = dblValueX * dblValueY

        Return fDblAreaAux

    End Function

    '**********************************************************************
    '* Função......: Sub_Transf_Coord_Marcadores
    '* Objetivo....: Faz a transfomação de coordenadas para desenhar os marcadores no gráfico
    '* Parâmetros..: pdblX --> coordenada x ; pdblY --> coordenada de y
    '*               Obs: o parametro é uma variável de gsng.... e recebe o valor Longitude ou Easting Marcador
    '* Retorno.....: 
    '**********************************************************************
    Public Sub Sub_Transf_Coord_Marcadores(ByVal pdblX As Double, ByVal pdblY As Double, _
        ByRef pPosX As Int64, ByRef pPosY As Int64)
        ' Maps a distance from the origin to pixels: X runs right from the plot's left edge and Y
        ' up from its bottom edge, each scaled so fsngValorMaxX/Y spans the plot. Example: left
        ' 100, width 600, fsngValorMaxX 300 and distance 150 give 400; top 20, height 360,
        ' fsngValorMaxY 180 and distance 90 give 20 + 360 - 180 = 200.
        Dim Grade As Grid = VbChartWin1.Chart.Grid
        Dim RetanguloGrade As Rectangle = Grade.Rectangle

        Dim PosMinXGrade As Int32 = RetanguloGrade.X + Grade.MarginAxisLeft
        Dim PosMinYGrade As Int32 = RetanguloGrade.Y + Grade.MarginAxisTop
        Dim LimiteXGrade As Int32 = RetanguloGrade.Width - Grade.MarginAxisLeft - Grade.MarginAxisRight
        Dim LimiteYGrade As Int32 = RetanguloGrade.Height - Grade.MarginAxisTop - Grade.MarginAxisBottom
        Dim PosXf As Int64 = 0
        Dim PosYf As Int64 = 0

        ' A zero or negative maximum leaves the offset at 0, placing the point on the left or
        ' bottom edge.
        If fsngValorMaxX > 0 Then
            PosXf = CLng(pdblX * LimiteXGrade / fsngValorMaxX)
        End If
        pPosX = PosMinXGrade + PosXf


        If fsngValorMaxY > 0 Then
            PosYf = CLng(pdblY * LimiteYGrade / fsngValorMaxY)
        End If

        pPosY = PosMinYGrade + LimiteYGrade - PosYf

    End Sub

    '**********************************************************************
    '* Função......: TransformaUnidades
    '* Objetivo....: Faz a transfomação de Unidades reais para Unidade Visual
    '* Parâmetros..: Numero de coordenas a partir de 1, psngUy --> coordenada
    '*                Y expressa em número de linhas a partir de 1 (Unidade)
    '* Retorno.....: pintGx --> Posição X do ponto no gráfico no formato visual
    '*                Coordenadas em unidade visual é número real, e as coordenadas
    '*                visuais é número inteiro, a função irá transformar número real em inteiro
    '*                pintGy --> Posição Y do ponto no gráfico no formato visual
    '**********************************************************************
    Private Sub Sub_TransformaUnidades(ByVal psngUx As Single, ByVal psngUy As Single, _
                                         ByRef pintGx As Int16, ByRef pintGy As Int16)
        ' Maps real units to pixels linearly over the series extents; Y is subtracted from the
        ' plot height to flip it, and negative results are pinned to 0. Example: series X 0 to
        ' 1000, left 100, width 600 and Ux 500 give 400; series Y 0 to 1000, top 20, height 400
        ' and Uy 250 give 120, flipped to 280.
        Dim Grade As Grid = VbChartWin1.Chart.Grid
        Dim RetanguloGrade As Rectangle = Grade.Rectangle

        Dim PosMinXGrade As Int32 = RetanguloGrade.X + Grade.MarginAxisLeft
        Dim PosMinYGrade As Int32 = RetanguloGrade.Y + Grade.MarginAxisTop
        Dim LimiteXGrade As Int32 = RetanguloGrade.Width - Grade.MarginAxisLeft - Grade.MarginAxisRight
        Dim LimiteYGrade As Int32 = RetanguloGrade.Height - Grade.MarginAxisTop - Grade.MarginAxisBottom

        Dim fsngDeltaR_X As Single, fsngDeltaR_Y As Single
        Dim fsngDeltaR_Final_X As Single, fsngDeltaR_Final_Y As Single
        Dim sngMenorX As Single, sngMenorY As Single

        fsngDeltaR_X = CSng(gdblDeltaR_X)
        fsngDeltaR_Final_X = 0
        fsngDeltaR_Final_X = CSng(seriesMaxX - seriesMinX)


        fsngDeltaR_Y = CSng(gdblDeltaR_Y)
        fsngDeltaR_Final_Y = 0
        fsngDeltaR_Final_Y = CSng(seriesMaxY - seriesMinY)

        sngMenorX = seriesMinX
        pintGx = CType(PosMinXGrade + LimiteXGrade * (psngUx - sngMenorX) / fsngDeltaR_Final_X, Int16)

        If pintGx < 0 Then
            pintGx = 0
        End If

        ' Para coordenadas em eixo Y, com valores de UTM (Easting) (Valores que eixo Y tende ao infinito) a coordenada Y
        ' para a coordenada real deve ser a diferença do valor minimo ao maximo.

        sngMenorY = seriesMinY
        pintGy = CType(PosMinYGrade + LimiteYGrade * (psngUy - sngMenorY) / fsngDeltaR_Final_Y, Int16)
        pintGy = CType(LimiteYGrade - pintGy, Int16)

        If pintGy < 0 Then
            pintGy = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills the plot area blue straight onto the form's window, using the same margin arithmetic
    ''' as the mapping routines.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Grade As Grid = VbChartWin1.Chart.Grid
        Dim RetanguloGrade As Rectangle = Grade.Rectangle

        Dim PosMinXGrade As Int32 = RetanguloGrade.X + Grade.MarginAxisLeft
        Dim PosMinYGrade As Int32 = RetanguloGrade.Y + Grade.MarginAxisTop
        Dim LimiteXGrade As Int32 = RetanguloGrade.Width - Grade.MarginAxisLeft - Grade.MarginAxisRight
        Dim LimiteYGrade As Int32 = RetanguloGrade.Height - Grade.MarginAxisTop - Grade.MarginAxisBottom

        Dim RetanguloPixel As New Rectangle(PosMinXGrade, PosMinYGrade, LimiteXGrade, LimiteYGrade)

        Dim pinta As New SolidBrush(Color.Blue)

        Dim grafic As System.Drawing.Graphics = System.Drawing.Graphics.FromHwnd(Me.Handle)

        grafic.FillRectangle(pinta, RetanguloPixel)
        pinta.Dispose()
    End Sub

    Private Sub VbChartWin1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles VbChartWin1.Load

    End Sub

    ''' <summary>
    ''' On first show the chart is exported to the clipboard as an image, the form is closed, and
    ''' frmMirrorIsolinha_2 is shown at the same size with that bitmap as its background.
    ''' </summary>
    Private Sub frmGraficoIsolinhas_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        With VbChartWin1.Chart
            ' Export the chart to the clipboard as an image.
            .ExportToClipboard()
            Me.Close()
            ' The clipboard is read after Close, so the image is the one ExportToClipboard placed
            ' there; GetData with the Bitmap format supplies the background image.
            Dim data As System.Windows.Forms.IDataObject = Clipboard.GetDataObject()

            frmMirrorIsolinha_2.Size = Me.Size
            frmMirrorIsolinha_2.BackgroundImage = CType(data.GetData(System.Windows.Forms.DataFormats.Bitmap), Image)

            frmMirrorIsolinha_2.Show()
        End With

    End Sub

    ''' <summary>
    ''' Only writes a trace line to the debug output.
    ''' </summary>
    Private Sub VbChartWin1_Resize(sender As Object, e As System.EventArgs) Handles VbChartWin1.Resize
        Dim vteste As Int16 = 0

        Debug.Print("****** Resize")

    End Sub

    Private Sub VbChartWin1_SizeChanged(sender As Object, e As System.EventArgs) Handles VbChartWin1.SizeChanged

    End Sub
#End Region


End Class
