' Shows the sample points of the Amostragens table as a 2D point chart, and lets the user click
' over it either to build a polygon or to measure the distance between two points. Clicks on the
' chart grid reach VbChartWin1_MouseClickChartEvent, which adds vertices to the shared array
' gStrDefPolingono or measurement points to sArray and draws each mark straight onto the chart.
' The chart does not keep these marks, because they are drawn with CreateGraphics, so activation,
' focus, click, timer and paint events all call ShowPoligono and then ShowReta to draw them again.
' Closing the polygon converts its vertices between decimal degrees and UTM and stores them with
' MDB_FunIntAtualizaBDPoligono. Unticking the polygon box clears the array and empties the
' Poligono table.
Imports GraphicsServer.GSNet.Charting
Imports GraphicsServer.GSNet.SeriesData
Imports DAO
Imports System.Math
Imports System.Collections.Specialized

Public Class frmMontaPoligono
    ''' <summary>
    ''' One measurement click. X and Y hold the coordinates used for the distance (axis values, or
    ''' UTM values when TipoCoordenadas is 1). XMaq and YMaq hold the pixel on the chart control
    ''' where the mark is drawn.
    ''' </summary>
    Structure Coord
        Dim X As Single
        Dim Y As Single
        Dim XMaq As Single
        Dim YMaq As Single
    End Structure
    ''' <summary>
    ''' Becomes True when the first vertex is placed. While it is False, the next polygon click
    ''' starts a new array instead of appending to the current one.
    ''' </summary>
    Private m_Drawing As Boolean
    ''' <summary>
    ''' Pixel of the first vertex of the polygon being built, set only when a polygon is started. A
    ''' later click on exactly this pixel is ignored.
    ''' </summary>
    Private m_LastX As Integer
    Private m_LastY As Integer
    ''' <summary>
    ''' Pixel of the last measurement click. A second click on the same pixel is ignored, so the
    ''' same point is never stored twice in a row.
    ''' </summary>
    Private m_LastRetaX As Integer
    Private m_LastRetaY As Integer

    ''' <summary>
    ''' Full-scale values read from Plot_MaxMin. Sub_Transf_Coord_Marcadores maps 0..max onto the
    ''' plot area's width and height.
    ''' </summary>
    Dim fsngValorMaxX As Single
    Dim fsngValorMaxY As Single
    Dim fPontoCoordGraf As Point()
    ''' <summary>
    ''' Once True, clicks stop adding vertices and ShowPoligono draws the edge from the last vertex
    ''' back to the first.
    ''' </summary>
    Dim fblnPoliFechado As Boolean
    Private fPoligono() As PointF
    ''' <summary>
    ''' Measurement points, holding at most two. fintIndex is both the count stored so far and the
    ''' next slot; when it reaches 2, the next click clears the pair instead of adding to it.
    ''' </summary>
    Private sArray() As Coord
    Private fintIndex As Integer
    Private hoverAnnotation As Annotation
    Private prevHoverSeries As Integer
    Private prevHoverDataPoint As Integer
    Private curHoverSeries As Integer
    Private curHoverDataPoint As Integer
    ''' <summary>
    ''' Element 0 receives one "lat; long" text for each sample, in chart order; element 1 is
    ''' allocated but left empty.
    ''' </summary>
    Private toolTips As StringCollection()
    Private MouseStartPos As Point
    Private CurrMousePos As Point
    Private ZoomStartClick As Boolean
    Private DataRangeStart As PointF
    Private CurrDataPos As PointF
    Private DataRangeEnd As PointF
    ''' <summary>
    ''' Padded limits of the first series, set by FindMinMaxSeriesValues. They become the manual
    ''' axis range in FormatChart and the clamp bounds in CheckDataValue.
    ''' </summary>
    Private seriesMinX As Double
    Private seriesMinY As Double
    Private seriesMaxX As Double
    Private seriesMaxY As Double

#Region "Formlets"

    ''' <summary>
    ''' The marks are not kept by the chart, so every activation repaints them over whatever the
    ''' chart has drawn.
    ''' </summary>
    Private Sub frmMontaPoligono_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Call ShowPoligono()
        Call ShowReta()
    End Sub
    Private Sub frmMontaPoligono_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Call ShowPoligono()
        Call ShowReta()
    End Sub
    ''' <summary>
    ''' Passes the main form its polygon-cut toolbar button so it can update the menu and toolbar
    ''' state when this window closes.
    ''' </summary>
    Private Sub frmAmostra_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call frmMain.sub_AjustaMenuToolBar(Nothing, Nothing, True, Nothing, frmMain._tbToolBar_RecortePoligono, Nothing, True, Nothing)
    End Sub
    Private Sub frmMontaPoligono_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        Call ShowPoligono()
        Call ShowReta()
    End Sub
    ''' <summary>
    ''' The form is made an MDI child of frmMain, and frmMain is shown so that the child has a
    ''' visible container.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MdiParent = frmMain
        frmMain.Show()

    End Sub

    ''' <summary>
    ''' Chart setup runs first, because FindMinMaxSeriesValues reads series 0, FormatChart uses the
    ''' limits that call finds, and the marks need a grid that has been laid out.
    ''' </summary>
    Private Sub frmAmostra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        VbChartWin1.MouseHoverReFire = True
        lblComp.Text = ""
        ' Under Mono the emptied label has no size and is unmapped, which leaves the labels before it
        ' under the chart; putting it on top restacks them.
        lblComp.BringToFront()
        ' An existing polygon counts as already closed: it is drawn with its closing edge and
        ' clicks do not extend it. Setting Checked may raise chkMontarPoligono_CheckedChanged,
        ' which enables the close button when checking and clears the polygon and the Poligono
        ' table when unchecking. The Enabled assignment after it is the one that stands.
        If gStrDefPolingono Is Nothing = False Then
            chkMontarPoligono.Checked = True
            fblnPoliFechado = True
            cmdFecharPoli.Enabled = False
        Else
            chkMontarPoligono.Checked = False
            fblnPoliFechado = False
            cmdFecharPoli.Enabled = False
        End If
        ' Binds the sample series and sets up the axes. FormatChart then overrides the axis scale
        ' and range.
        Call Sub_InicializaFormAmostra()
        Call FindMinMaxSeriesValues()
        Call FormatChart()
        VbChartWin1.Chart.RecalcLayout()
        ' Runs after RecalcLayout so the maxima are in place before any mark is converted to
        ' pixels.
        Call CalcularMaxXY()
        Call ShowPoligono()
        Call ShowReta()
    End Sub
#End Region
#Region "Procedimento Cálculo Máximo X e Y Linha de Poligono"
    'PROCEDIMENTO QUE CALCULA OS VALORES MÁXIMOS NO GRÁFICO PARA X E Y
    Private Sub CalcularMaxXY()
        Dim rsPloq As DAO.Recordset
        ' MoveNext runs before the fields are read, so the maxima come from the second record.
        ' With an empty recordset, both maxima keep their earlier values.
        rsPloq = gdbTrab.OpenRecordset("Plot_MaxMin", RecordsetTypeEnum.dbOpenDynaset)
        If rsPloq.EOF = False Then
            rsPloq.MoveNext()
            fsngValorMaxX = rsPloq.Fields("Xm").Value
            fsngValorMaxY = rsPloq.Fields("Ym").Value
        End If
        rsPloq.Close()
    End Sub

#End Region
#Region "Procedimento da Transformação de Coordenadas para Marcadores"
    'PROCEDIMENTO PARA TRANSFORMAR COORDENADAS NATURAIS EM COORDENADAS PARA OS MARCADORES
    Public Sub Sub_Transf_Coord_Marcadores(ByVal pdblX As Double, ByVal pdblY As Double, ByRef pPosX As Long, ByRef pPosY As Long)


        Dim sinPosicaoX As Long
        Dim sinPosicaoY As Long
        'Definir tamanho em pixels da area do graficos
        Dim lGrid As Grid
        Dim RectAux As Rectangle
        Dim sinMinXAxisValue As Integer
        Dim sinMinYAxisValue As Integer
        Dim sinWidth As Integer
        Dim sinHeight As Integer
        ' The plot area is the grid rectangle minus its four axis margins. Both pixel offsets
        ' below are measured inside it.
        lGrid = VbChartWin1.Chart.Grid
        RectAux = lGrid.Rectangle
        sinMinXAxisValue = RectAux.X + lGrid.MarginAxisLeft
        sinMinYAxisValue = RectAux.Y + lGrid.MarginAxisTop

        sinWidth = RectAux.Width - lGrid.MarginAxisLeft - lGrid.MarginAxisRight
        sinHeight = RectAux.Height - lGrid.MarginAxisTop - lGrid.MarginAxisBottom

        'CALUCULAR POSIÇÃO

        '***** EIXO X
        sinPosicaoX = 0
        If fsngValorMaxX > 0 Then
            ' Scales X linearly from 0..fsngValorMaxX onto the plot width. For example, with max
            ' 100, width 400 and pdblX 25, the offset is 100, so pPosX is the left edge plus 100.
            ' A max of zero or less leaves the offset at 0, which is the left edge.
            sinPosicaoX = CLng((pdblX * sinWidth) / fsngValorMaxX)
        End If

        pPosX = sinMinXAxisValue + sinPosicaoX

        'EIXO Y
        sinPosicaoY = 0
        ' The Y offset is scaled the same way. It is measured upward from the bottom of the plot
        ' area.
        If fsngValorMaxY > 0 Then
            sinPosicaoY = CLng((pdblY * sinHeight) / fsngValorMaxY)
        End If

        ' Screen Y grows downward, so the offset is subtracted from the bottom edge. With max 100,
        ' height 300 and pdblY 25, the offset is 75, so pPosY is the top plus 225. A zero maximum
        ' puts the point on the bottom edge.
        pPosY = sinMinYAxisValue + sinHeight - sinPosicaoY
    End Sub
#End Region

#Region "Procedimento Desenho Linha Poligono"
    ''' <summary>
    ''' Redesenha os vértices de gStrDefPolingono e suas arestas e, com o polígono fechado, a
    ''' aresta que volta ao primeiro vértice. Sem polígono não desenha nada.
    ''' </summary>
    Private Sub ShowPoligono()
        If gStrDefPolingono Is Nothing Then Exit Sub

        ' New GDI objects are made on each call and disposed at the end, because this runs on
        ' every paint, click and timer tick.
        Dim g As Graphics = VbChartWin1.CreateGraphics()
        Dim pen As Pen = New Pen(Color.Navy, 1)
        Dim ponto As SolidBrush = New SolidBrush(Color.Navy)
        Dim c As Font = New Font("Arial", 9, Drawing.FontStyle.Regular)
        Dim sinItem As Integer
        Dim sinUltimo As Integer = gStrDefPolingono.GetUpperBound(0)

        For sinItem = 0 To sinUltimo
            With gStrDefPolingono(sinItem)
                ' The "X" glyph is shifted 9 pixels up and left so that it sits roughly over the
                ' vertex pixel rather than below and to the right of it.
                g.DrawString("X", c, ponto, CSng(.XAbsoluto - 9), CSng(.YAbsoluto - 9))
                If sinItem > 0 Then
                    g.DrawLine(pen, CSng(gStrDefPolingono(sinItem - 1).XAbsoluto), CSng(gStrDefPolingono(sinItem - 1).YAbsoluto), CSng(.XAbsoluto), CSng(.YAbsoluto))
                End If
            End With
        Next
        ' The closing edge is drawn only when the polygon is closed and has at least two vertices
        ' (sinUltimo > 0).
        If fblnPoliFechado And sinUltimo > 0 Then
            g.DrawLine(pen, CSng(gStrDefPolingono(sinUltimo).XAbsoluto), CSng(gStrDefPolingono(sinUltimo).YAbsoluto), _
                       CSng(gStrDefPolingono(0).XAbsoluto), CSng(gStrDefPolingono(0).YAbsoluto))
        End If

        c.Dispose()
        ponto.Dispose()
        pen.Dispose()
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the measurement pair from sArray again: both squares, the line between them, their 0
    ''' and 1 labels, and the distance text. It draws only while measuring is ticked and exactly two
    ''' points are stored, so a single first point is not redrawn after a repaint.
    ''' </summary>
    Private Sub ShowReta()
        '      PROCEDIMENTO DESENHO LINHA POLIGONO
        Dim lGrid As Grid
        Dim RectAux As Rectangle
        Dim sinMinXAxisValue As Integer
        Dim sinMinYAxisValue As Integer
        Dim sinWidth As Integer
        Dim sinHeight As Integer

        'COORDENADAS DA ÁREA DE DESENHO
        lGrid = VbChartWin1.Chart.Grid
        RectAux = lGrid.Rectangle
        sinMinXAxisValue = RectAux.X + lGrid.MarginAxisLeft
        sinMinYAxisValue = RectAux.Y + lGrid.MarginAxisTop

        sinWidth = RectAux.Width - lGrid.MarginAxisLeft - lGrid.MarginAxisRight
        sinHeight = RectAux.Height - lGrid.MarginAxisTop - lGrid.MarginAxisBottom

        Dim lSeries4 As Series
        Dim pen As Pen
        Dim sinItem As Short
        Dim sinPontoZero As Short


        lSeries4 = VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries
        pen = New Pen(Color.Green, 1)

        sinItem = 0
        sinPontoZero = 0


        ' No measurement has been started, or it was cleared by a reset click or a checkbox
        ' toggle.
        If IsNothing(sArray) = True Then Exit Sub

        If chkCalcDist.Checked = True Then
            If sArray.Length = 2 Then


                Dim ponto As SolidBrush = New SolidBrush(Color.Green)
                ' 3x3 squares whose top-left corner is the clicked pixel.
                Dim R As Rectangle = New Rectangle(sArray(0).XMaq, sArray(0).YMaq, 3, 3)
                Dim R1 As Rectangle = New Rectangle(sArray(1).XMaq, sArray(1).YMaq, 3, 3)
                Dim c As Font = New Font("Arial", 12, Drawing.FontStyle.Bold)
                Dim g As Graphics = VbChartWin1.CreateGraphics()

                g.FillRectangle(ponto, R)
                ' The pen is used only for this line and is disposed right after it.
                g.DrawLine(pen, sArray(0).XMaq, sArray(0).YMaq, sArray(1).XMaq, sArray(1).YMaq)
                pen.Dispose()
                g.FillRectangle(ponto, R1)
                If fintIndex = 2 Then fintIndex = 2
                ' The labels are drawn at the points' own pixels, matching the labels the click
                ' handler drew when the points were placed.
                g.DrawString(0, c, ponto, sArray(0).XMaq, sArray(0).YMaq)
                g.DrawString(1, c, ponto, sArray(1).XMaq, sArray(1).YMaq)
                g.Dispose()
                c.Dispose()



                ponto.Dispose()
                ' Euclidean distance between the stored coordinates. For example, (0,0) to (3,4)
                ' gives 5 and shows "5 m". The " m" suffix is added whatever units the coordinates
                ' are in.
                If fintIndex > 0 Then
                    Dim dist As Single
                    dist = Sqrt((sArray(1).X - sArray(0).X) ^ 2 + (sArray(1).Y - sArray(0).Y) ^ 2)
                    lblComp.Text = dist & " m"
                End If

            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Single-shot tidy-up: the timer stops itself, removes the first annotation named
    ''' "HoverAnnotation", moves the current hover indices into the previous ones and sets the
    ''' current ones to -1.
    ''' </summary>
    Private Sub timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Remove the hover annotation
        Timer1.Stop()
        Dim i As Integer
        Dim FoundAnnotation As Boolean = False
        Dim AnnotationIndex As Integer = (-1)

        With VbChartWin1.Chart
            ' Only the first annotation with that name is found and removed. If none is found, the
            ' list is left unchanged.
            For i = 0 To (.AnnotationList.Count - 1)
                Dim ann As Annotation = .AnnotationList(i)
                If ann.Name = "HoverAnnotation" Then
                    FoundAnnotation = True
                    AnnotationIndex = i
                    Exit For
                End If
            Next
            If FoundAnnotation Then
                .AnnotationList.RemoveAnnotation(AnnotationIndex)
            End If
            prevHoverSeries = curHoverSeries
            prevHoverDataPoint = curHoverDataPoint
            curHoverSeries = (-1)
            curHoverDataPoint = (-1)
            ' The refresh repaints the chart and erases the hand-drawn marks, so they are drawn
            ' again just after it.
            .RecalcLayout()
            Me.VbChartWin1.Refresh()
        End With
        Call ShowPoligono()
        Call ShowReta()

    End Sub

    ''' <summary>
    ''' Replaces every chart series with two series of 100 random points each, at indices 1 to 100.
    ''' Random.Next(-1000, 1000) returns values from -1000 to 999. It also clears the zoom-start
    ''' flag.
    ''' </summary>
    Private Sub LoadChartSeries()
        Dim i As Integer
        VbChartWin1.Chart.RemoveAllSeries()
        Dim r As New Random
        Dim s As New Series

        Dim seriesx As New Series
        For i = 1 To 100

            s.SetValue(SeriesComponent.Y_COMPONENT, i, r.Next(-1000, 1000))
            s.SetValue(SeriesComponent.X_COMPONENT, i, r.Next(-1000, 1000))

            seriesx.SetValue(SeriesComponent.Y_COMPONENT, i, r.Next(-1000, 1000))
            seriesx.SetValue(SeriesComponent.X_COMPONENT, i, r.Next(-1000, 1000))

        Next i

        Dim ser1 As Integer = VbChartWin1.Chart.AddSeries(s)
        Dim ser2 As Integer = VbChartWin1.Chart.AddSeries(seriesx)
        VbChartWin1.Chart.GetSeriesDrawing(ser1).Symbol.Size = 6
        VbChartWin1.Chart.GetSeriesDrawing(ser2).Symbol.Size = 6
        'Zoom stuff
        ZoomStartClick = False

    End Sub

    ''' <summary>
    ''' Finds the data range of series 0 and pads it so that the extreme points do not sit on the
    ''' axis edges. Sub_InicializaFormAmostra must already have added that series.
    ''' </summary>
    Private Sub FindMinMaxSeriesValues()
        Dim FirstSeries As Series = VbChartWin1.Chart.SeriesDrawingList.GetSeriesDrawing(0).GetSeries
        Dim minValX, maxValX, minValY, maxValY As Double
        ' Every point of the first series is scanned.
        FirstSeries.FindMinMaxValues(SeriesComponent.X_COMPONENT, 0, FirstSeries.DataPointCount(SeriesComponent.X_COMPONENT) - 1, minValX, maxValX)
        FirstSeries.FindMinMaxValues(SeriesComponent.Y_COMPONENT, 0, FirstSeries.DataPointCount(SeriesComponent.Y_COMPONENT) - 1, minValY, maxValY)
        ' The minimum is moved down only when it is positive and above the threshold; for Y the
        ' test is against 0.001 while the step is still 0.0001. For example, minX 47.59668 becomes
        ' 47.59658, while a negative minimum such as -21.0785 is left as it is. The maxima are
        ' always raised by 0.0001.
        If minValX > 0.0001 Then minValX = minValX - 0.0001
        maxValX = maxValX + 0.0001
        If minValY > 0.001 Then minValY = minValY - 0.0001
        maxValY = maxValY + 0.0001
        ' Rounded to five decimals, which matches the precision of the padding.
        seriesMinX = Round(minValX, 5)
        seriesMaxX = Round(maxValX, 5)
        seriesMinY = Round(minValY, 5)
        seriesMaxY = Round(maxValY, 5)
    End Sub

    ''' <summary>
    ''' Sets the axis and event options that the click and mouse-move handlers depend on. It runs
    ''' after Sub_InicializaFormAmostra, so its REVERSE scale and manual range replace the DATA
    ''' scale set there.
    ''' </summary>
    Private Sub FormatChart()


        ' Set the chart type
        VbChartWin1.Chart.ChartType = ChartType.USER_INPUT_POINTS_2D


        ' Without these two flags the chart raises no MouseClickChartEvent or MouseMoveChartEvent,
        ' and neither polygon drawing nor the coordinate readout would work.
        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseClickEvent = True
        VbChartWin1.Chart.ChartEventsToEnable.EnableChartMouseMoveEvent = True
        VbChartWin1.Chart.Grid.IsSelectable = False

        VbChartWin1.Chart.Grid.AxisX.AxisScale = AxisScaleType.REVERSE
        VbChartWin1.Chart.Grid.AxisY.AxisScale = AxisScaleType.REVERSE

        'Configure your axis for scrolling
        VbChartWin1.Chart.Grid.AxisX.MinAxisValueUser = seriesMinX
        VbChartWin1.Chart.Grid.AxisX.MaxAxisValueUser = seriesMaxX
        VbChartWin1.Chart.Grid.AxisY.MinAxisValueUser = seriesMinY
        VbChartWin1.Chart.Grid.AxisY.MaxAxisValueUser = seriesMaxY
        ' With manual scales, the axes keep the padded series limits instead of resizing to the
        ' data on each layout.
        VbChartWin1.Chart.Grid.AxisX.AxisMode = AxisMode.MANUAL_SCALES
        VbChartWin1.Chart.Grid.AxisY.AxisMode = AxisMode.MANUAL_SCALES

        'Set tick mode to manual 
        VbChartWin1.Chart.Grid.AxisX.TickMode = TickMode.MANUAL
        VbChartWin1.Chart.Grid.AxisY.TickMode = TickMode.MANUAL


        ' The X axis is drawn on the side opposite its fixed position, and the Y axis passes
        ' through the axis origin.
        VbChartWin1.Chart.Grid.AxisX.AxisPosition = AxisPositionType.FIXED_COORD_OPPOSITE
        VbChartWin1.Chart.Grid.AxisY.AxisPosition = AxisPositionType.AXIS_ORIGIN

        'Set Origin line to true 
        VbChartWin1.Chart.Grid.AxisX.DisplayOriginLine = True
        VbChartWin1.Chart.Grid.AxisY.DisplayOriginLine = True

        'Set the origin line color and dash pattern as you like
        VbChartWin1.Chart.Grid.AxisX.OriginLine.Color = Color.Gray
        VbChartWin1.Chart.Grid.AxisX.OriginLine.DashStyle = Drawing.Drawing2D.DashStyle.Dot

        VbChartWin1.Chart.Grid.AxisY.OriginLine.Color = Color.Gray
        VbChartWin1.Chart.Grid.AxisY.OriginLine.DashStyle = Drawing.Drawing2D.DashStyle.Dot

        VbChartWin1.Chart.RecalcLayout()

    End Sub

    ''' <summary>
    ''' Clamps a requested range to the padded series limits. For example, a minX below seriesMinX
    ''' is replaced by seriesMinX, and values already inside the limits are left alone.
    ''' </summary>
    Private Sub CheckDataValue(ByRef minX As Decimal, ByRef minY As Decimal, ByRef maxX As Decimal, ByRef maxY As Decimal)
        If Convert.ToDouble(minX) < seriesMinX Then minX = seriesMinX
        If Convert.ToDouble(minY) < seriesMinY Then minY = seriesMinY
        If Convert.ToDouble(maxX) > seriesMaxX Then maxX = seriesMaxX
        If Convert.ToDouble(maxY) > seriesMaxY Then maxY = seriesMaxY
    End Sub

    ''' <summary>
    ''' Draws a dashed rubber-band frame between two points on the chart. Drawing the same frame
    ''' again reverses it, which erases it.
    ''' </summary>
    Private Sub DrawReversibleRectangle(ByVal p1 As Point, ByVal p2 As Point)
        ' DrawReversibleFrame works in screen coordinates, so both control-relative points are
        ' converted first.
        p1 = VbChartWin1.PointToScreen(p1)
        p2 = VbChartWin1.PointToScreen(p2)
        Dim rect As Rectangle
        ' Puts the corners in order so that width and height are never negative, whichever way the
        ' drag went.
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
    ''' Handles clicks in one of three modes: measuring when chkCalcDist is ticked, adding polygon
    ''' vertices while chkMontarPoligono is ticked and the polygon is open, or discarding the
    ''' polygon when the polygon box is unticked.
    ''' </summary>
    Private Sub VbChartWin1_MouseClickChartEvent(ByVal sender As Object, ByVal e As GraphicsServer.GSNet.Charting.ChartMouseEventArgs) Handles VbChartWin1.MouseClickChartEvent
        ' Only clicks inside the plotting grid are handled; clicks on titles, axes or other chart
        ' parts only trigger a relayout.
        If e.SenderType.ToString = "GraphicsServer.GSNet.Charting.Grid" Then
            If chkCalcDist.Checked = True Then
                ' A repeated click on the pixel of the previous measurement point is ignored, so a
                ' double click does not store the same point twice.
                If m_LastRetaX = e.ChartPoint.X And m_LastRetaY = e.ChartPoint.Y Then
                    Exit Sub
                End If
                ' A click after a complete pair starts over. It clears sArray and refreshes, which
                ' erases the marks because ShowReta finds no array. This click does not itself
                ' store a point.
                If fintIndex = 2 Then
                    sArray = Nothing
                    fintIndex = 0
                    Refresh()
                    Exit Sub
                End If
                Dim lblX As Single = 0
                Dim lbly As Single = 0

                Dim lint_Zone As Short = 0
                ' With TipoCoordenadas 1, the degree values are converted to UTM (axis Y passed
                ' first) so the distance comes out in UTM units. Otherwise the axis values are
                ' used as they are.
                If gStructPreferencia.TipoCoordenadas = 1 Then

                    ConverterDDtoUTM(e.AxisValues.YValue, e.AxisValues.XValue, lblX, lbly, lint_Zone)
                Else
                    lbly = e.AxisValues.XValue
                    lblX = e.AxisValues.YValue

                End If
                ' Grows the array to fintIndex + 1 entries and keeps the first point. For
                ' TipoCoordenadas 1, X receives the fourth output of the conversion and Y the
                ' third. For the other types, X is the axis X value and Y is the axis Y value.
                ReDim Preserve sArray(fintIndex)
                sArray(fintIndex).X = lbly
                sArray(fintIndex).Y = lblX
                sArray(fintIndex).XMaq = e.ChartPoint.X
                sArray(fintIndex).YMaq = e.ChartPoint.Y


                m_LastRetaX = e.ChartPoint.X
                m_LastRetaY = e.ChartPoint.Y

                Dim ponto As SolidBrush = New SolidBrush(Color.Green)
                Dim R As Rectangle = New Rectangle(e.ChartPoint.X, e.ChartPoint.Y, 3, 3)

                Dim c As Font = New Font("Arial", 12, Drawing.FontStyle.Bold)
                Dim g As Graphics = VbChartWin1.CreateGraphics()

                ' The second point also draws a line back to the first, so the pair appears joined
                ' as soon as it is complete.
                If fintIndex > 0 Then
                    Dim pen As Pen
                    pen = New Pen(Color.Green, 1)
                    g.FillRectangle(ponto, R)
                    g.DrawLine(pen, sArray(fintIndex - 1).XMaq, sArray(fintIndex - 1).YMaq, sArray(fintIndex).XMaq, sArray(fintIndex).YMaq)
                    pen.Dispose()
                End If
                If fintIndex = 2 Then fintIndex = 2
                g.FillRectangle(ponto, R)
                ' The label is the point's index, 0 or 1, drawn at its pixel.
                g.DrawString(fintIndex, c, ponto, sArray(fintIndex).XMaq, sArray(fintIndex).YMaq)
                g.Dispose()
                c.Dispose()


                ponto.Dispose()
                ' Same distance formula as in ShowReta, applied to the two most recent points.
                If fintIndex > 0 Then
                    Dim dist As Single
                    dist = Sqrt((sArray(fintIndex).X - sArray(fintIndex - 1).X) ^ 2 + (sArray(fintIndex).Y - sArray(fintIndex - 1).Y) ^ 2)
                    lblComp.Text = dist & " m"
                End If
                ' After the second point fintIndex is 2, so the next grid click resets the
                ' measurement.
                fintIndex = fintIndex + 1
                Exit Sub

            Else

                ' Vertices are added only while the box is ticked and the polygon is still open. A
                ' closed polygon ignores grid clicks apart from the redraw at the end.
                If chkMontarPoligono.Checked = True And fblnPoliFechado = False Then
                    'COORDENADAS DA ÁREA DE DESENHO
                    Dim lGrid As Grid
                    Dim RectAux As Rectangle
                    Dim sinMinXAxisValue As Integer
                    Dim sinMinYAxisValue As Integer
                    Dim sinWidth As Integer
                    Dim sinHeight As Integer

                    lGrid = VbChartWin1.Chart.Grid
                    RectAux = lGrid.Rectangle
                    sinMinXAxisValue = RectAux.X + lGrid.MarginAxisLeft
                    sinMinYAxisValue = RectAux.Y + lGrid.MarginAxisTop

                    sinWidth = RectAux.Width - lGrid.MarginAxisLeft - lGrid.MarginAxisRight
                    sinHeight = RectAux.Height - lGrid.MarginAxisTop - lGrid.MarginAxisBottom

                    ' DESENHA A LINHA DO POLIGONO
                    If m_Drawing = True Then
                        ' m_LastX and m_LastY hold the first vertex's pixel, so a click on exactly
                        ' that pixel is dropped instead of adding a copy of the starting point.
                        If m_LastX = e.ChartPoint.X And m_LastY = e.ChartPoint.Y Then
                            Exit Sub
                        Else
                            ' A new vertex is kept when its X or its Y differs from the last
                            ' stored vertex, so only an exact repeat is dropped.
                            If gStrDefPolingono(gStrDefPolingono.GetUpperBound(0)).XCoord <> e.AxisValues.XValue Or gStrDefPolingono(gStrDefPolingono.GetUpperBound(0)).YCoord <> e.AxisValues.YValue Then
                                Dim ponto As SolidBrush = New SolidBrush(Color.Navy)
                                Dim c As Font = New Font("Arial", 9, Drawing.FontStyle.Regular)
                                Dim g As Graphics = VbChartWin1.CreateGraphics()
                                g.DrawString("X", c, ponto, (e.ChartPoint.X - 9), (e.ChartPoint.Y - 9))
                                g.Dispose()
                                c.Dispose()
                                ponto.Dispose()
                                Dim sinItem As Short
                                ' Appends one entry. XCoord and YCoord keep the axis values that
                                ' are converted and stored on closing, and XAbsoluto and YAbsoluto
                                ' keep the pixel that ShowPoligono draws at.
                                sinItem = gStrDefPolingono.GetUpperBound(0) + 1
                                ReDim Preserve gStrDefPolingono(sinItem)
                                gStrDefPolingono(sinItem).XCoord = e.AxisValues.XValue
                                gStrDefPolingono(sinItem).YCoord = e.AxisValues.YValue
                                gStrDefPolingono(sinItem).XAbsoluto = e.ChartPoint.X
                                gStrDefPolingono(sinItem).YAbsoluto = e.ChartPoint.Y
                            End If

                        End If
                    Else
                        ' The first click of a polygon replaces any earlier contents of
                        ' gStrDefPolingono with a single-vertex array.
                        m_Drawing = True
                        ReDim gStrDefPolingono(0)
                        gStrDefPolingono(0).XCoord = e.AxisValues.XValue
                        gStrDefPolingono(0).YCoord = e.AxisValues.YValue
                        gStrDefPolingono(0).XAbsoluto = e.ChartPoint.X
                        gStrDefPolingono(0).YAbsoluto = e.ChartPoint.Y

                        m_LastX = e.ChartPoint.X
                        m_LastY = e.ChartPoint.Y

                        Dim ponto As SolidBrush = New SolidBrush(Color.Navy)
                        Dim c As Font = New Font("Arial", 9, Drawing.FontStyle.Regular)
                        Dim g As Graphics = VbChartWin1.CreateGraphics()
                        g.DrawString("X", c, ponto, (e.ChartPoint.X - 9), (e.ChartPoint.Y - 9))
                        g.Dispose()
                        c.Dispose()
                        ponto.Dispose()
                    End If
                Else
                    ' With the box unticked, a click discards the polygon in memory and the next
                    ' polygon starts from scratch. The Poligono table is emptied only by the
                    ' checkbox handler.
                    If chkMontarPoligono.Checked = False Then
                        gStrDefPolingono = Nothing
                        fblnPoliFechado = False
                        m_Drawing = False
                    End If

                End If
            End If
        Else
            ' Clicks outside the grid only force a relayout; the marks are still drawn again
            ' below.
            VbChartWin1.Chart.RecalcLayout()
        End If


        ' Every click ends by drawing both overlays again over the chart.
        Call ShowPoligono()
        Call ShowReta()

    End Sub

    ''' <summary>
    ''' Resets the three grid titles for the current coordinate type. Degree types use GetStrings
    ''' texts offset by gintLanguage. UTM uses fixed axis names and the zone text from
    ''' FunStrGetUTMZone.
    ''' </summary>
    Public Sub Sub_UpdateLanguage_frmAmostra()

        Select Case gStructPreferencia.TipoCoordenadas
            Case 1, 2 'LAT LONG
                VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle(GetStrings(403 + gintLanguage))
                VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle(GetStrings(404 + gintLanguage))
                VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " DD (Graus Decimais)")

            Case 3 'UTM
                VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle("UTM_Easting")
                VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle("UTM_Northing")
                VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " UTM Zone: " & FunStrGetUTMZone())
        End Select

    End Sub

    ''' <summary>
    ''' Builds a fixed 12-point series and applies an axis layout similar to
    ''' Sub_InicializaFormAmostra's. The series is added, removed by RemoveAllSeries and then added
    ''' again, so it ends up as the only series.
    ''' </summary>
    Private Sub testeplot()

        Dim xseries As New Series
        Dim serie3 As New Series
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 0, 21.78424)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 0, 47.59668)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 1, 21.78424)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 1, 47.59668)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 2, 21.78465)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 2, 47.596677)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 3, 21.078485)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 3, 47.596685)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 4, 21.078461)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 4, 47.596673)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 5, 21.078467)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 5, 47.596756)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 6, 21.078485)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 6, 47.59668)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 7, 21.78503)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 7, 47.59681)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 8, 21.078513)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 8, 47.59668)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 9, 21.078528)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 9, 47.596766)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 10, 21.078538)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 10, 47.596779)
        xseries.SetValue(SeriesComponent.Y_COMPONENT, 11, 21.07854)
        xseries.SetValue(SeriesComponent.X_COMPONENT, 11, 47.596786)
        VbChartWin1.Chart.AddSeries(xseries)
        VbChartWin1.Chart.ChartType = ChartType.USER_INPUT_POINTS_2D
        With VbChartWin1.Chart
            Dim xSerieIndex As Integer

            .RemoveAllSeries()
            VbChartWin1.Chart.Grid.AxisX.AxisMode = AxisMode.MANUAL_SCALES
            VbChartWin1.Chart.Grid.AxisX.AxisScale = AxisScaleType.DATA
            VbChartWin1.Chart.Grid.AxisX.AxisPosition = AxisPositionType.FIXED_COORD_OPPOSITE
            VbChartWin1.Chart.Grid.AxisY.AxisMode = AxisMode.MANUAL_SCALES
            VbChartWin1.Chart.Grid.AxisY.AxisScale = AxisScaleType.DATA
            VbChartWin1.Chart.Grid.AxisY.MajorTickCount = (10)
            VbChartWin1.Chart.Grid.AxisX.MajorTickCount = (20)
            VbChartWin1.Chart.Grid.AxisX.LabelFormatMask = "#0.#####"
            VbChartWin1.Chart.Grid.AxisY.LabelFormatMask = "#0.#####"


            ' Add a dummy series
            xSerieIndex = .AddSeries(xseries)
            ' Use the second dummy series to provide labels for the first
            .Grid.AxisX.LabelSeries = xseries
            VbChartWin1.Chart.Grid.MarginAxisBottom = 100
            VbChartWin1.Chart.Grid.MarginAxisLeft = 80
            VbChartWin1.Chart.Grid.AxisX.LabelProperties.RotateAngle = 270.0
            VbChartWin1.Chart.Grid.MarginAxisRight = 20
            ' Make the grid lines slightly transparent for better looks
            VbChartWin1.Chart.Grid.AxisX.GridLineProperties.Transparency = 50
            VbChartWin1.Chart.Grid.AxisY.GridLinesOn = True
            VbChartWin1.Chart.Grid.AxisY.GridLineProperties.Transparency = 50
            ' This assignment replaces the label series set a few lines above with serie3, which
            ' holds no values.
            .Grid.AxisX.LabelSeries = serie3
            .Grid.AxisX.Color = Color.Black
            .Grid.AxisY.Color = Color.Black
            .Grid.AxisX.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot
            .Grid.AxisY.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot
            ' Disable the symbol for the first series
            .GetSeriesDrawing(xSerieIndex).MarkerLine.Thickness = 1.0
            .GetSeriesDrawing(xSerieIndex).SymbolsOn = False


            With .Legend
                .Border.BorderType = BorderType.NONE
                .Background.Color = Color.Transparent
                .Background.Transparency = 100
                .IsVisible = False
            End With

            .RecalcLayout()

            ' Done with chart data
        End With
    End Sub

    ''' <summary>
    ''' Binds the Amostragens rows to a single chart series, sets up axes, titles and tooltips for
    ''' the current coordinate type, and then reopens the shared DAO database.
    ''' </summary>
    Private Sub Sub_InicializaFormAmostra()
        Dim sinID_Equip As Integer = 0
        Dim strNome As String = ""
        Dim StrText As String = ""
        Dim IntPontos As Integer = 0

        Try
            Call Sub_GetIDandNomeEqui(sinID_Equip, strNome)



            Dim sinValor As Integer = 0

            Dim seriesLAT As New Series
            Dim seriesLong As New Series
            Dim MyDataSAmos As OleDBDataProvider


            MyDataSAmos = New OleDBDataProvider
            ' Assign connection string

            ' Close connection
            gdbTrab.Close()
            ' The DAO database gdbTrab is closed just before this OleDb connection to the same mdb
            ' file is opened. The line after the Try block reopens it, so gdbTrab is valid again
            ' even if chart setup throws.
            MyDataSAmos.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
            ' Assign select SQL query
            MyDataSAmos.SelectString = "Select * From Amostragens ORDER BY Index_Amostra ASC ;"
            ' Open database connection
            MyDataSAmos.OpenConnection()
            Dim sinItem As Integer = 0

            Dim strCoordLatItem As String = ""
            Dim strCoordLongItem As String = ""
            Dim strDefault As String = String.Empty


            Select Case gStructPreferencia.TipoCoordenadas
                Case 1, 2 'LAT LONG
                    strCoordLatItem = "LatxLong"
                    strCoordLongItem = "Longitude_Decimal"
                    strDefault = "Latitude_Decimal"

                    VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle(GetStrings(403 + gintLanguage))
                    VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle(GetStrings(404 + gintLanguage))
                    VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " DD (Graus Decimais)")

                Case 3 'UTM
                    strCoordLatItem = "UTM"
                    strCoordLongItem = "UTM_Easting"
                    strDefault = "UTM_Northing"
                    VbChartWin1.Chart.GridTitles.Chart.SetGridBottomTitle("UTM_Easting")
                    VbChartWin1.Chart.GridTitles.Chart.SetGridLeftTitle("UTM_Northing")
                    ' The zone shown in the title comes from the UTM_Zone column at provider index
                    ' 1.
                    VbChartWin1.Chart.GridTitles.Chart.SetGridTopTitle(GetStrings(405 + gintLanguage) & " UTM Zone: " & MyDataSAmos.GetLabel("UTM_Zone", 1))


            End Select

            seriesLAT.SeriesName = strCoordLatItem
            ' Y is bound to Latitude_Decimal or UTM_Northing, X to Longitude_Decimal or
            ' UTM_Easting, and the label to the X column.
            seriesLAT.BindComponent(SeriesComponent.Y_COMPONENT, MyDataSAmos, strDefault)
            seriesLAT.BindComponent(SeriesComponent.X_COMPONENT, MyDataSAmos, strCoordLongItem)
            seriesLAT.BindComponent(SeriesComponent.LABEL_COMPONENT, MyDataSAmos, strCoordLongItem)


            VbChartWin1.Chart.ChartType = ChartType.USER_INPUT_POINTS_2D

            With VbChartWin1.Chart

                .RemoveAllSeries()
                VbChartWin1.Chart.Grid.AxisX.AxisMode = AxisMode.MANUAL_SCALES
                VbChartWin1.Chart.Grid.AxisX.AxisScale = AxisScaleType.DATA
                VbChartWin1.Chart.Grid.AxisX.AxisPosition = AxisPositionType.FIXED_COORD_OPPOSITE
                VbChartWin1.Chart.Grid.AxisY.AxisMode = AxisMode.MANUAL_SCALES
                VbChartWin1.Chart.Grid.AxisY.AxisScale = AxisScaleType.DATA
                VbChartWin1.Chart.Grid.AxisY.MajorTickCount = (5)
                VbChartWin1.Chart.Grid.AxisX.MajorTickCount = (5)
                Select Case gStructPreferencia.TipoCoordenadas
                    Case 1 'LAT LONG
                        VbChartWin1.Chart.Grid.AxisX.LabelFormatMask = "#0.####"
                        VbChartWin1.Chart.Grid.AxisY.LabelFormatMask = "#0.####"
                    Case 2 'LAT LONG
                        VbChartWin1.Chart.Grid.AxisX.LabelFormatMask = "#0.####"
                        VbChartWin1.Chart.Grid.AxisY.LabelFormatMask = "#0.####"
                    Case 3 'UTM
                        VbChartWin1.Chart.Grid.AxisX.LabelFormatMask = "#0.##"
                        VbChartWin1.Chart.Grid.AxisY.LabelFormatMask = "#0.##"

                End Select
                ' The series is added after the axis settings. Its index is then used to turn off
                ' point symbols and set the marker line thickness.
                Dim xSerieIndex As Integer = .AddSeries(seriesLAT)
                .Grid.AxisX.LabelSeries = seriesLAT
                VbChartWin1.Chart.Grid.MarginAxisBottom = 120
                VbChartWin1.Chart.Grid.MarginAxisLeft = 100
                VbChartWin1.Chart.Grid.AxisX.LabelProperties.RotateAngle = 270.0
                VbChartWin1.Chart.Grid.MarginAxisRight = 20
                ' Make the grid lines slightly transparent for better looks
                VbChartWin1.Chart.Grid.AxisX.GridLineProperties.Transparency = 50
                VbChartWin1.Chart.Grid.AxisY.GridLinesOn = True
                VbChartWin1.Chart.Grid.AxisY.GridLineProperties.Transparency = 50

                .Grid.AxisX.Color = Color.Black
                .Grid.AxisY.Color = Color.Black
                .Grid.AxisX.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot
                .Grid.AxisY.GridLineProperties.DashStyle = Drawing2D.DashStyle.DashDot
                ' Disable the symbol for the first series
                .GetSeriesDrawing(xSerieIndex).MarkerLine.Thickness = 1.0
                .GetSeriesDrawing(xSerieIndex).SymbolsOn = False

                ' The point count is always taken from Latitude_Decimal, for UTM data as well.
                Dim numAmostras = MyDataSAmos.DataPointCount("Latitude_Decimal")
                ReDim toolTips(1)
                toolTips(0) = New StringCollection()
                Dim Coord_long As String = ""
                Dim Coord_lat As String = ""
                If gStructPreferencia.TipoCoordenadas = 1 Then

                    Coord_long = "Long"
                    Coord_lat = "Lat"
                Else
                    If gStructPreferencia.TipoCoordenadas = 2 Then

                        Coord_long = "Long"
                        Coord_lat = "Lat"

                    Else
                        Coord_long = "UTM_East"
                        Coord_lat = "UTM_North"

                    End If

                End If

                ' Builds one text per point from the bound series values, for example "Lat: y;
                ' Long: x" for degree types or "UTM_North: y; UTM_East: x" for UTM.
                For sinItem = 0 To numAmostras - 1
                    toolTips(0).Add(Coord_lat & ": " & seriesLAT.GetValue(SeriesComponent.Y_COMPONENT, sinItem).ToString & "; " & Coord_long & ": " & seriesLAT.GetValue(SeriesComponent.X_COMPONENT, sinItem).ToString)

                Next
                With .Legend
                    .Border.BorderType = BorderType.NONE
                    .Background.Color = Color.Transparent
                    .Background.Transparency = 100
                    .IsVisible = False
                End With

                .RecalcLayout()

                ' Draws the overlays once the layout is done, so an existing polygon appears at
                ' its stored pixels.
                ShowPoligono()
                ShowReta()

                ' Done with chart data
            End With

            MyDataSAmos.CloseConnection()
            ZoomStartClick = False


        Catch EX As Exception
            MsgBox(EX.Message, MsgBoxStyle.Critical)
        End Try

        ' Runs outside the Try block, so the DAO database closed above is reopened whether or not
        ' chart setup succeeded.
        gdbTrab = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Trab.mdb")

    End Sub

    ''' <summary>
    ''' Empty handler: losing focus does nothing, and the overlays are redrawn when focus returns.
    ''' </summary>
    Private Sub frmMontaPoligono_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus


    End Sub


    Private Sub frmAmostra_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint


    End Sub

    Private Sub frmAmostra_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' Shows the coordinates under the cursor: degree-minute-second text in the two labels and
    ''' rounded axis values in the title bar. Any exception is swallowed, so a failed conversion or
    ''' query leaves the previous readout in place.
    ''' </summary>
    Private Sub VbChartWin1_MouseMoveChartEvent(ByVal sender As Object, ByVal e As GraphicsServer.GSNet.Charting.ChartMouseEventArgs) Handles VbChartWin1.MouseMoveChartEvent
        Dim pos As Point
        Try
            pos = New Point(e.ChartPoint.X, e.ChartPoint.Y)
            pos.X = e.ChartPoint.X
            pos.Y = e.ChartPoint.Y
            If e.SenderType.ToString = "GraphicsServer.GSNet.Charting.Grid" Then
                Dim Coord As Boolean
                Select Case gStructPreferencia.TipoCoordenadas
                    Case 1, 2

                        Dim grau_lat As String = ""
                        Dim grau_long As String = ""

                        ' Degree types send axis Y then axis X to ConverterDDtoDMS. The title
                        ' rounds to four decimals here and to two in the UTM case.
                        Coord = ConverterDDtoDMS(e.AxisValues.YValue, e.AxisValues.XValue, grau_lat, grau_long)
                        lblLat.Text = grau_lat
                        lblLong.Text = grau_long
                        Me.Text = ("Coordenadas X: " & Round(e.AxisValues.XValue, 4) & _
                                                       "  Y: " & Round(e.AxisValues.YValue, 4))
                    Case 3
                        Dim latu As String = ""
                        Dim logi As String = ""
                        Dim strSQL As String = String.Empty
                        Dim intIndex As Integer
                        Dim rs As Recordset
                        Dim llcode As Short
                        Dim strutmzone As String = String.Empty
                        Dim strTemp As String = ""
                        Dim strChar As String
                        Dim i1 As Short


                        ' The UTM zone is read for the sample currently selected in
                        ' frmGraficoAquisicao.cmbNumPonto, with a fresh query on every mouse move.
                        intIndex = CInt(frmGraficoAquisicao.cmbNumPonto.SelectedItem)
                        llcode = 0

                        'LER INFORMACAO UTM ZONE

                        strutmzone = ""
                        strTemp = ""
                        strSQL = "Select * From Amostragens Where Index_Amostra = " & intIndex & ";"
                        rs = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

                        If rs.EOF = False Then

                            strutmzone = rs.Fields("UTM_Zone").Value

                            ' Keeps only the leading digits of UTM_Zone. For example, "23K"
                            ' becomes "23" and then 23. A value that starts with a letter gives an
                            ' empty string, which Val turns into 0.
                            For i1 = 1 To strutmzone.Length
                                strChar = Mid(strutmzone, i1, 1)
                                If IsNumeric(strChar) Then
                                    strTemp = strTemp & strChar
                                Else
                                    Exit For
                                End If

                            Next
                            llcode = CShort(Val(strTemp))

                        End If
                        rs.Close()

                        Call ConverterUTMtoDMS(e.AxisValues.YValue, e.AxisValues.XValue, llcode, latu, logi)
                        lblLat.Text = latu
                        lblLong.Text = logi
                        Me.Text = ("Coordenadas X: " & Round(e.AxisValues.XValue, 2) & _
                            "  Y: " & Round(e.AxisValues.YValue, 2))

                End Select

            End If


        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' The chart's own paint erases the hand-drawn marks, so they are drawn again after each paint.
    ''' </summary>
    Private Sub VbChartWin1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles VbChartWin1.Paint
        Call ShowPoligono()
        Call ShowReta()

    End Sub

    ''' <summary>
    ''' Ticking enables the close button. Unticking discards the polygon in memory and empties the
    ''' Poligono table at once, so a stored polygon is lost as soon as the box is cleared.
    ''' </summary>
    Private Sub chkMontarPoligono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMontarPoligono.CheckedChanged
        If chkMontarPoligono.Checked = True Then
            cmdFecharPoli.Enabled = True

        Else
            cmdFecharPoli.Enabled = False
            fblnPoliFechado = False
            gStrDefPolingono = Nothing

            ' Relayout happens before the redraw so the chart no longer shows the discarded marks;
            ' ShowPoligono then returns at once because there is no array.
            VbChartWin1.Chart.RecalcLayout()

            m_Drawing = False
            cmdFecharPoli.Enabled = False
            Dim sSQL As String
            ' Removes every stored polygon row, not just the current polygon's.
            sSQL = "DELETE * From Poligono ;"
            gdbTrab.Execute(sSQL)

        End If
        Call ShowPoligono()
        Call ShowReta()


    End Sub

    ''' <summary>
    ''' Closes the current polygon, fills in both the decimal-degree and UTM fields of each vertex,
    ''' saves it and marks the project as changed.
    ''' </summary>
    Private Sub cmdFecharPoli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFecharPoli.Click
        'FECHAR POLIGONO

        If gStrDefPolingono Is Nothing = True Then
            ' With no vertices there is nothing to close.
            Exit Sub
        End If

        ' Fewer than three vertices cannot form an area. The vertices are discarded and drawing
        ' starts again from the next click, with the close button left enabled.
        If gStrDefPolingono.Length <= 2 Then

            gStrDefPolingono = Nothing
            m_Drawing = False
            MsgBox("São necessários pelos menos 3 pontos para formar um polígono!", MsgBoxStyle.Exclamation)
            cmdFecharPoli.Enabled = True
            Call ShowPoligono()
            Exit Sub
        End If

        ' Set before conversion and saving, so from now on grid clicks no longer add vertices.
        fblnPoliFechado = True
        With gStructPreferencia
            ' UTM vertices are converted to degrees using the zone from FunblnGetZone, and the raw
            ' values are copied into the UTM fields. For type 2 neither branch runs, so the DD and
            ' UTM fields keep whatever they held before.
            If .TipoCoordenadas = 3 Then
                If gStrDefPolingono Is Nothing = False Then
                    Dim intZona As Integer = 0
                    Call FunblnGetZone(intZona)
                    For n As Short = 0 To gStrDefPolingono.Length - 1
                        ConverterUTMtoDD(gStrDefPolingono(n).YCoord, gStrDefPolingono(n).XCoord, CShort(intZona), gStrDefPolingono(n).YCoordDD, gStrDefPolingono(n).XCoordDD)
                        gStrDefPolingono(n).XCoordUTM = gStrDefPolingono(n).XCoord
                        gStrDefPolingono(n).YCoordUTM = gStrDefPolingono(n).YCoord
                    Next
                End If

            ' Degree vertices are converted to UTM, and the raw values are copied into the DD
            ' fields. The zone found by the conversion is not used afterwards.
            ElseIf .TipoCoordenadas = 1 Then

                If gStrDefPolingono Is Nothing = False Then
                    'CONVERSAO PARA UTM
                    Dim lint_Zone As Integer = 0
                    For n As Short = 0 To gStrDefPolingono.Length - 1
                        Call ConverterDDtoUTM(gStrDefPolingono(n).YCoord, gStrDefPolingono(n).XCoord, gStrDefPolingono(n).YCoordUTM, gStrDefPolingono(n).XCoordUTM, lint_Zone)
                        gStrDefPolingono(n).XCoordDD = gStrDefPolingono(n).XCoord
                        gStrDefPolingono(n).YCoordDD = gStrDefPolingono(n).YCoord
                    Next
                End If
            End If
        End With
        cmdFecharPoli.Enabled = False

        ' Stores the closed polygon and tells the main form that there are unsaved changes.
        MDB_FunIntAtualizaBDPoligono()
        frmMain.Sub_IndicarMudanca(True)
        Call ShowPoligono()
        Call ShowReta()
    End Sub

    ''' <summary>
    ''' Empty handler shared by the chart's Load and the form's Load; the real setup is in
    ''' frmAmostra_Load.
    ''' </summary>
    Private Sub VbChartWin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VbChartWin1.Load, MyBase.Load

    End Sub


    Private Sub frmMontaPoligono_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub frmMontaPoligono_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseClick

    End Sub

    Private Sub frmMontaPoligono_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

    End Sub

    Private Sub frmMontaPoligono_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Validated

    End Sub

    Private Sub VbChartWin1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VbChartWin1.ParentChanged

    End Sub

    ''' <summary>
    ''' Toggling measurement either way discards both points. Refresh erases their marks because
    ''' ShowReta then finds no array, and the distance text is cleared.
    ''' </summary>
    Private Sub chkCalcDist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCalcDist.CheckedChanged
        sArray = Nothing
        fintIndex = 0
        Refresh()
        lblComp.Text = ""
    End Sub
End Class
