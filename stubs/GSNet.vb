' Stand-in for GraphicsServer.GSNet (VBChartWin charting control): keeps what the forms set, paints plain 2D axes, points, lines, bars and texts, maps data <-> pixels and raises the chart mouse events.
Namespace Global.GraphicsServer.GSNet.Charting

    Public Class VBChartWin
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public Event MouseClickChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs)
        Public Event MouseMoveChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs)
        Public Event MouseHoverMarkerEvent(ByVal sender As Object, ByVal e As MarkerMouseEventArgs)

        Public ReadOnly Property Chart As Chart
        Public Property AlternateContextMenu As System.Windows.Forms.ContextMenu
        Public Property EnableDesignTimeDragResize As Boolean
        Public Property LockChartObjects As Boolean
        ' True: the hover event fires on every move over a marker, not only when the marker changes.
        Public Property MouseHoverReFire As Boolean

        Private fUltimoMarcador As String = ""

        Public Sub New()
            Chart = New Chart(Me)
            ResizeRedraw = True
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            Chart.Size = ClientSize
            MyBase.OnResize(e)
        End Sub

        ' The Paint event comes after the chart is drawn, on the screen itself (no double buffer), so
        ' what its handlers draw with CreateGraphics stays on top.
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            Chart.Desenhar(e.Graphics)
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Chart.ChartEventsToEnable.EnableChartMouseClickEvent Then
                RaiseEvent MouseClickChartEvent(Me, New ChartMouseEventArgs(Chart, e, ButtonState.ButtonIsDown))
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Chart.ChartEventsToEnable.EnableChartMouseClickEvent Then
                RaiseEvent MouseClickChartEvent(Me, New ChartMouseEventArgs(Chart, e, ButtonState.ButtonIsUp))
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
            MyBase.OnMouseMove(e)
            If Chart.ChartEventsToEnable.EnableChartMouseMoveEvent Then
                RaiseEvent MouseMoveChartEvent(Me, New ChartMouseEventArgs(Chart, e, ButtonState.ButtonIsUp))
            End If
            If Chart.ChartEventsToEnable.EnableMarkerMouseHoverEvent Then
                Dim marcador As MarkerMouseEventArgs = Chart.MarcadorEm(e.Location)
                Dim chave As String = ""
                If marcador IsNot Nothing Then chave = Chart.SeriesDrawingList.IndexOf(marcador.SeriesDrawing) & ":" & marcador.DataPoint
                If marcador IsNot Nothing AndAlso (MouseHoverReFire OrElse chave <> fUltimoMarcador) Then
                    RaiseEvent MouseHoverMarkerEvent(Me, marcador)
                End If
                fUltimoMarcador = chave
            End If
        End Sub
    End Class

    Public Class ChartMouseEventArgs
        Inherits System.EventArgs

        ' GetType(Grid) over the plot area, GetType(Chart) elsewhere.
        Public ReadOnly Property SenderType As Type
        Public ReadOnly Property MouseButtons As System.Windows.Forms.MouseButtons
        Public ReadOnly Property ButtonState As ButtonState
        ' The mouse position in the control's pixels.
        Public ReadOnly Property ChartPoint As System.Drawing.Point
        ' The mouse position in the values of AxisX and AxisY.
        Public ReadOnly Property AxisValues As AxisValues

        Friend Sub New(ByVal grafico As Chart, ByVal e As System.Windows.Forms.MouseEventArgs, ByVal estado As ButtonState)
            MouseButtons = e.Button
            ButtonState = estado
            ChartPoint = e.Location
            SenderType = If(grafico.Grid.NaAreaDados(e.Location), GetType(Grid), GetType(Chart))
            AxisValues = New AxisValues With {
                .XValue = grafico.Grid.AxisX.ValorDoPixel(e.X),
                .YValue = grafico.Grid.AxisY.ValorDoPixel(e.Y)}
        End Sub
    End Class

    Public Class AxisValues
        Public Property XValue As Double
        Public Property YValue As Double
    End Class

    Public Class MarkerMouseEventArgs
        Inherits System.EventArgs

        Public ReadOnly Property SeriesDrawing As SeriesDrawing
        Public ReadOnly Property DataPoint As Integer
        Public ReadOnly Property ChartPoint As System.Drawing.Point

        Friend Sub New(ByVal desenho As SeriesDrawing, ByVal ponto As Integer, ByVal posicao As System.Drawing.Point)
            SeriesDrawing = desenho
            DataPoint = ponto
            ChartPoint = posicao
        End Sub
    End Class

    Public Class Chart
        Private ReadOnly fControle As VBChartWin
        Private fTamanho As System.Drawing.Size

        Public ReadOnly Property AnnotationList As New AnnotationList
        Public ReadOnly Property Background As New Background
        Public ReadOnly Property Border As New Border
        Public ReadOnly Property ChartEventsToEnable As New ChartEventsToEnable
        Public ReadOnly Property ChartTitle As New Annotation
        ' A new chart draws lines: FrmGraficoAquisicao opens with its line option checked and the type unset.
        Public Property ChartType As ChartType = ChartType.LineXY2D
        Public ReadOnly Property Grid As Grid
        Public ReadOnly Property GridTitles As GridTitles
        Public ReadOnly Property Legend As New Legend
        Public ReadOnly Property OleDBConnect As New OleDBConnect
        Public ReadOnly Property RunTimeProperties As New RunTimeProperties
        Public ReadOnly Property SeriesDefaults As New SeriesDefaults
        Public ReadOnly Property SeriesDrawingList As New SeriesDrawingList

        Friend Sub New(ByVal controle As VBChartWin)
            fControle = controle
            Grid = New Grid(Me)
            GridTitles = New GridTitles(Me)
        End Sub

        ' The grid keeps its distance to the chart's edges when the chart is resized.
        Public Property Size As System.Drawing.Size
            Get
                Return fTamanho
            End Get
            Set(ByVal value As System.Drawing.Size)
                If Not fTamanho.IsEmpty Then
                    Grid.Size = New System.Drawing.Size(Grid.Size.Width + value.Width - fTamanho.Width,
                                                        Grid.Size.Height + value.Height - fTamanho.Height)
                End If
                fTamanho = value
            End Set
        End Property

        Public Sub RecalcLayout()
            fControle.Refresh()
        End Sub

        Public Sub ReconcileDataAndRecalcForCodeGen()
            RecalcLayout()
        End Sub

        ' Returns the index of the new series drawing.
        Public Function AddSeries(ByVal serie As GraphicsServer.GSNet.SeriesData.Series) As Integer
            Dim desenho As New SeriesDrawing(serie)
            Dim indice As Integer = SeriesDrawingList.Count
            Dim cores As List(Of System.Drawing.Color) = SeriesDefaults.MarkerColorList
            desenho.MarkerLine.Color = If(cores.Count > 0, cores(indice Mod cores.Count), System.Drawing.Color.Blue)
            desenho.SymbolsOn = SeriesDefaults.SymbolsOn
            SeriesDrawingList.Add(desenho)
            Return indice
        End Function

        Public Sub RemoveAllSeries()
            SeriesDrawingList.Clear()
        End Sub

        Public Function GetSeriesDrawing(ByVal indice As Integer) As SeriesDrawing
            Return SeriesDrawingList(indice)
        End Function

        Public Sub SetGridTopTitle(ByVal texto As String)
            Titulo("GridTopTitle").Text = texto
        End Sub

        Public Sub SetGridLeftTitle(ByVal texto As String)
            Titulo("GridLeftTitle").Text = texto
        End Sub

        Public Sub SetGridBottomTitle(ByVal texto As String)
            Titulo("GridBottomTitle").Text = texto
        End Sub

        ' Puts a picture of the chart on the clipboard.
        Public Sub ExportToClipboard()
            Using imagem As New System.Drawing.Bitmap(Math.Max(1, fControle.Width), Math.Max(1, fControle.Height))
                fControle.DrawToBitmap(imagem, New System.Drawing.Rectangle(0, 0, imagem.Width, imagem.Height))
                System.Windows.Forms.Clipboard.SetImage(imagem)
            End Using
        End Sub

        Private Function Titulo(ByVal nome As String) As Annotation
            For Each a As Annotation In AnnotationList
                If a.Name = nome Then Return a
            Next
            Dim novo As New Annotation With {.Name = nome}
            novo.Background.Transparency = 100
            novo.TextFormat.HorizontalAlignment = System.Drawing.StringAlignment.Center
            novo.TextFormat.VerticalAlignment = System.Drawing.StringAlignment.Center
            If nome = "GridLeftTitle" Then novo.TextFormat.RotateAngle = 270
            AnnotationList.Add(novo)
            Return novo
        End Function

        ' Data points that have numbers, as {index, x, y}: X from the X values, or the point index when the series has none.
        Friend Iterator Function PontosDados(ByVal desenho As SeriesDrawing) As IEnumerable(Of Double())
            Dim serie As GraphicsServer.GSNet.SeriesData.Series = desenho.GetSeries
            Dim temX As Boolean = serie.DataPointCount(GraphicsServer.GSNet.SeriesData.SeriesComponent.X) > 0
            For i As Integer = 0 To serie.DataPointCount(GraphicsServer.GSNet.SeriesData.SeriesComponent.Y) - 1
                Dim x As Double = If(temX, serie.Numero(GraphicsServer.GSNet.SeriesData.SeriesComponent.X, i), i)
                Dim y As Double = serie.Numero(GraphicsServer.GSNet.SeriesData.SeriesComponent.Y, i)
                If Not Double.IsNaN(x) AndAlso Not Double.IsNaN(y) AndAlso Not desenho.Escondidos.Contains(i) Then
                    Yield {i, x, y}
                End If
            Next
        End Function

        ' The same points in the control's pixels, as {index, x, y}.
        Friend Iterator Function Pontos(ByVal desenho As SeriesDrawing) As IEnumerable(Of Single())
            Dim x0 As Double = Grid.AxisX.Minimo, x1 As Double = Grid.AxisX.Maximo
            Dim y0 As Double = Grid.AxisY.Minimo, y1 As Double = Grid.AxisY.Maximo
            For Each d As Double() In PontosDados(desenho)
                Yield {CSng(d(0)), Grid.Location.X + Grid.AxisX.Pixel(d(1), x0, x1), Grid.Location.Y + Grid.AxisY.Pixel(d(2), y0, y1)}
            Next
        End Function

        ' The marker under the mouse, within 5 pixels, or Nothing.
        Friend Function MarcadorEm(ByVal p As System.Drawing.Point) As MarkerMouseEventArgs
            If Not Grid.NaAreaDados(p) Then Return Nothing
            For Each desenho As SeriesDrawing In SeriesDrawingList
                For Each ponto As Single() In Pontos(desenho)
                    If Math.Abs(ponto(1) - p.X) <= 5 AndAlso Math.Abs(ponto(2) - p.Y) <= 5 Then
                        Return New MarkerMouseEventArgs(desenho, CInt(ponto(0)), p)
                    End If
                Next
            Next
            Return Nothing
        End Function

        Friend Sub Desenhar(ByVal g As System.Drawing.Graphics)
            g.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            If Background.Transparency < 100 AndAlso Background.Color.A > 0 Then
                Using b As New System.Drawing.SolidBrush(Background.Color)
                    g.FillRectangle(b, 0, 0, fControle.Width, fControle.Height)
                End Using
            End If
            Dim area As System.Drawing.Rectangle = Grid.AreaDados
            If area.Width <= 0 OrElse area.Height <= 0 Then Return
            Grid.AxisX.Desenhar(g, area, If(ChartType = ChartType.Histogram, Grid.AxisX.LabelSeries, Nothing))
            Grid.AxisY.Desenhar(g, area, Nothing)
            g.DrawRectangle(System.Drawing.Pens.Gray, area)

            ' Markers centred on the plot area's edge stay whole.
            g.SetClip(System.Drawing.Rectangle.Inflate(area, 6, 6))
            Dim larguraBarra As Single = CSng(area.Width / (Grid.AxisX.Maximo - Grid.AxisX.Minimo) * (100 - Grid.AxisX.BarGap) / 100)
            Dim base As Single = Grid.Location.Y + Grid.AxisY.TransformPoint(Math.Max(0, Grid.AxisY.Minimo))
            For Each desenho As SeriesDrawing In SeriesDrawingList
                Dim cor As System.Drawing.Color = desenho.MarkerLine.Color
                Dim tela As New List(Of System.Drawing.PointF)
                For Each ponto As Single() In Pontos(desenho)
                    tela.Add(New System.Drawing.PointF(ponto(1), ponto(2)))
                Next
                Using caneta As New System.Drawing.Pen(cor, Math.Max(1, desenho.MarkerLine.Thickness)),
                      pincel As New System.Drawing.SolidBrush(cor)
                    caneta.DashStyle = desenho.MarkerLine.DashStyle
                    If ChartType = ChartType.Histogram Then
                        For Each p As System.Drawing.PointF In tela
                            g.FillRectangle(pincel, p.X - larguraBarra / 2, Math.Min(p.Y, base), larguraBarra, Math.Abs(base - p.Y))
                            g.DrawRectangle(System.Drawing.Pens.Black, p.X - larguraBarra / 2, Math.Min(p.Y, base), larguraBarra, Math.Abs(base - p.Y))
                        Next
                    ElseIf (ChartType = ChartType.LineXY2D AndAlso desenho.MarkerType <> MarkerType.Dot) OrElse desenho.LinesOn Then
                        If tela.Count > 1 Then g.DrawLines(caneta, tela.ToArray())
                    Else
                        For Each p As System.Drawing.PointF In tela
                            g.FillEllipse(pincel, p.X - 3, p.Y - 3, 6, 6)
                        Next
                    End If
                    If desenho.SymbolsOn AndAlso ChartType <> ChartType.Histogram Then
                        Dim t As Single = If(desenho.Symbol.Size > 0, desenho.Symbol.Size, 6)
                        For Each p As System.Drawing.PointF In tela
                            Dim r As New System.Drawing.RectangleF(p.X - t / 2, p.Y - t / 2, t, t)
                            Select Case desenho.Symbol.Shape
                                Case SymbolShape.Circle, SymbolShape.Ellipse, SymbolShape.cone
                                    g.FillEllipse(pincel, r)
                                Case Else
                                    g.FillRectangle(pincel, r)
                            End Select
                        Next
                    End If
                End Using
            Next
            g.ResetClip()

            For Each a As Annotation In AnnotationList
                Dim fonteAltura As Integer = a.TextFormat.Font.Height + 4
                Select Case a.Name
                    Case "GridTopTitle"
                        a.Desenhar(g, New System.Drawing.Rectangle(area.X, Grid.Location.Y + 2, area.Width, fonteAltura), False)
                    Case "GridBottomTitle"
                        a.Desenhar(g, New System.Drawing.Rectangle(area.X, Grid.Rectangle.Bottom - fonteAltura - 2, area.Width, fonteAltura), False)
                    Case "GridLeftTitle"
                        a.Desenhar(g, New System.Drawing.Rectangle(Grid.Location.X + 2, area.Y, fonteAltura, area.Height), False)
                    Case Else
                        a.Desenhar(g, New System.Drawing.Rectangle(a.Location, a.Size), True)
                End Select
            Next
            If Not String.IsNullOrEmpty(ChartTitle.Text) Then
                ChartTitle.Desenhar(g, New System.Drawing.Rectangle(ChartTitle.Location, ChartTitle.Size), True)
            End If
        End Sub
    End Class

    Public Class GridTitles
        Public ReadOnly Property Chart As Chart

        Friend Sub New(ByVal grafico As Chart)
            Chart = grafico
        End Sub
    End Class

    Public Class Grid
        Private ReadOnly fGrafico As Chart
        Private fAxisX As AxisX
        Private fAxisY As AxisY

        Public Property Anchor As GSAnchorStyles
        Public Property Location As System.Drawing.Point
        Public Property Size As System.Drawing.Size
        Public Property MarginAxisLeft As Integer = 70
        Public Property MarginAxisTop As Integer = 40
        Public Property MarginAxisRight As Integer = 20
        Public Property MarginAxisBottom As Integer = 50
        Public Property IsSelectable As Boolean
        Public Property AxisXPrime As New AxisXPrime
        Public Property AxisYPrime As New AxisYPrime
        Public ReadOnly Property Axis3DX As New AxisLinear
        Public ReadOnly Property Axis3DY As New AxisLinear
        Public ReadOnly Property Axis3DZ As New AxisLinear
        Public ReadOnly Property AxisAngular As New AxisLinear
        Public ReadOnly Property AxisFunnel As New AxisLinear
        Public ReadOnly Property AxisPie As New AxisLinear
        Public ReadOnly Property AxisRadar As New AxisLinear
        Public ReadOnly Property AxisRadial As New AxisLinear
        Public ReadOnly Property AxisBackground As New Background
        Public Property AxisBackgroundEnabled As Boolean
        Public ReadOnly Property Background As New Background
        Public ReadOnly Property Cage As New Cage
        Public ReadOnly Property SurfaceChart As New SurfaceChart

        Friend Sub New(ByVal grafico As Chart)
            fGrafico = grafico
            AxisX = New AxisX
            AxisY = New AxisY
        End Sub

        Public Property AxisX As AxisX
            Get
                Return fAxisX
            End Get
            Set(ByVal value As AxisX)
                fAxisX = value
                value.Grafico = fGrafico
            End Set
        End Property

        Public Property AxisY As AxisY
            Get
                Return fAxisY
            End Get
            Set(ByVal value As AxisY)
                fAxisY = value
                value.Grafico = fGrafico
            End Set
        End Property

        Public ReadOnly Property Rectangle As System.Drawing.Rectangle
            Get
                Return New System.Drawing.Rectangle(Location, Size)
            End Get
        End Property

        ' Over the plot area or its edge lines, where markers of extreme values sit.
        Friend Function NaAreaDados(ByVal p As System.Drawing.Point) As Boolean
            Return System.Drawing.Rectangle.Inflate(AreaDados, 1, 1).Contains(p)
        End Function

        ' The plot area: the grid rectangle less the axis margins, in the control's pixels.
        Friend ReadOnly Property AreaDados As System.Drawing.Rectangle
            Get
                Return New System.Drawing.Rectangle(Location.X + MarginAxisLeft, Location.Y + MarginAxisTop,
                                                    Size.Width - MarginAxisLeft - MarginAxisRight, Size.Height - MarginAxisTop - MarginAxisBottom)
            End Get
        End Property
    End Class

    ' A linear axis. The range is MinAxisValueUser..MaxAxisValueUser once set, else (or when the user range is empty or reversed) the series' data range.
    Public Class AxisLinear
        Private fMinUser As Double = Double.NaN
        Private fMaxUser As Double = Double.NaN

        Friend Grafico As Chart

        Public Property AxisMode As AxisMode
        Public Property AxisScale As AxisScaleType
        Public Property TickMode As TickMode
        Public Property Color As System.Drawing.Color = System.Drawing.Color.Black
        Public Property LineWidth As Integer = 1
        Public ReadOnly Property GridLineProperties As New LineProperties
        Public Property GridLinesOn As Boolean
        Public Property GridLineStartRadius As Integer
        Public Property GridLineEndRadius As Integer
        Public Property LabelFormatMask As String = ""
        Public ReadOnly Property LabelProperties As New TextFormat
        Public Property LabelSeries As GraphicsServer.GSNet.SeriesData.Series
        Public Property MajorTickCount As Integer = 5
        Public Property MajorTickInterval As Double
        Public Property IsGapAligned As Boolean
        ' Percent of a bar's slot left empty.
        Public Property BarGap As Integer = 20

        Public Property MinAxisValueUser As Double
            Get
                Return Minimo
            End Get
            Set(ByVal value As Double)
                fMinUser = value
            End Set
        End Property

        Public Property MaxAxisValueUser As Double
            Get
                Return Maximo
            End Get
            Set(ByVal value As Double)
                fMaxUser = value
            End Set
        End Property

        Friend Overridable ReadOnly Property Vertical As Boolean
            Get
                Return False
            End Get
        End Property

        Friend ReadOnly Property Minimo As Double
            Get
                If Not Double.IsNaN(fMinUser) AndAlso Not (fMaxUser <= fMinUser) Then Return fMinUser
                Dim minimoDados, maximoDados As Double
                FaixaDados(minimoDados, maximoDados)
                Return minimoDados
            End Get
        End Property

        Friend ReadOnly Property Maximo As Double
            Get
                If Not Double.IsNaN(fMaxUser) AndAlso Not (fMaxUser <= fMinUser) Then Return fMaxUser
                Dim minimoDados, maximoDados As Double
                FaixaDados(minimoDados, maximoDados)
                Return maximoDados
            End Get
        End Property

        ' Pixel of a value, from the grid's top-left corner.
        Public Function TransformPoint(ByVal valor As Double) As Single
            Return Pixel(valor, Minimo, Maximo)
        End Function

        ' TransformPoint for a range already known.
        Friend Function Pixel(ByVal valor As Double, ByVal minimo As Double, ByVal maximo As Double) As Single
            Dim area As System.Drawing.Rectangle = Grafico.Grid.AreaDados
            Dim fracao As Double = (valor - minimo) / If(maximo = minimo, 1, maximo - minimo)
            If Vertical Then Return CSng(area.Bottom - Grafico.Grid.Location.Y - fracao * area.Height)
            Return CSng(area.Left - Grafico.Grid.Location.X + fracao * area.Width)
        End Function

        ' Value at a pixel of the control (its X for a horizontal axis, its Y for a vertical one).
        Friend Function ValorDoPixel(ByVal pixel As Integer) As Double
            Dim area As System.Drawing.Rectangle = Grafico.Grid.AreaDados
            Dim minimo As Double = Me.Minimo, maximo As Double = Me.Maximo
            Dim intervalo As Double = If(maximo = minimo, 1, maximo - minimo)
            If Vertical Then Return minimo + (area.Bottom - pixel) / area.Height * intervalo
            Return minimo + (pixel - area.Left) / area.Width * intervalo
        End Function

        ' Smallest and largest value of this axis's component over the chart's series (histogram bars: slots around 0..n-1, heights from 0).
        Private Sub FaixaDados(ByRef minimo As Double, ByRef maximo As Double)
            Dim achou As Boolean = False
            Dim histograma As Boolean = Grafico.ChartType = ChartType.Histogram
            For Each desenho As SeriesDrawing In Grafico.SeriesDrawingList
                For Each ponto As Double() In Grafico.PontosDados(desenho)
                    Dim v As Double = If(Vertical, ponto(2), ponto(1))
                    If Not achou OrElse v < minimo Then minimo = v
                    If Not achou OrElse v > maximo Then maximo = v
                    achou = True
                Next
            Next
            If Not achou Then
                minimo = 0
                maximo = 1
            ElseIf histograma AndAlso Not Vertical Then
                minimo -= 0.5
                maximo += 0.5
            ElseIf histograma Then
                minimo = Math.Min(0, minimo)
            End If
            If minimo = maximo Then
                minimo -= 1
                maximo += 1
            End If
        End Sub

        ' Axis line, grid lines, origin line and tick labels (from rotulos' label texts when given).
        Friend Sub Desenhar(ByVal g As System.Drawing.Graphics, ByVal area As System.Drawing.Rectangle, ByVal rotulos As GraphicsServer.GSNet.SeriesData.Series)
            If AxisMode = AxisMode.Off Then Return
            Dim longe As Boolean = TypeOf Me Is Axis2DLinear AndAlso CType(Me, Axis2DLinear).AxisPosition = AxisPositionType.Far
            Dim fonte As System.Drawing.Font = LabelProperties.Font
            Using canetaGrade As System.Drawing.Pen = GridLineProperties.Caneta(), canetaEixo As New System.Drawing.Pen(Color, LineWidth)
                Dim valores As New List(Of KeyValuePair(Of Double, String))
                If rotulos IsNot Nothing Then
                    For i As Integer = 0 To rotulos.DataPointCount(GraphicsServer.GSNet.SeriesData.SeriesComponent.AxisLabel) - 1
                        valores.Add(New KeyValuePair(Of Double, String)(i, Convert.ToString(rotulos.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.AxisLabel, i))))
                    Next
                Else
                    Dim n As Integer = If(MajorTickCount > 0, MajorTickCount, 5)
                    Dim passo As Double = (Maximo - Minimo) / n
                    ' A mask with no decimals ("#0.") steps by whole numbers, so no two labels read the same.
                    If LabelFormatMask <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(LabelFormatMask, "\.[0#]") Then passo = Math.Ceiling(passo)
                    For i As Integer = 0 To n
                        Dim v As Double = Minimo + i * passo
                        If v > Maximo + passo / 1000 Then Exit For
                        valores.Add(New KeyValuePair(Of Double, String)(v, v.ToString(If(LabelFormatMask = "", "G6", LabelFormatMask))))
                    Next
                End If
                For Each par As KeyValuePair(Of Double, String) In valores
                    Dim t As Single = TransformPoint(par.Key)
                    Dim tamanho As System.Drawing.SizeF = g.MeasureString(par.Value, fonte)
                    If Vertical Then
                        t += Grafico.Grid.Location.Y
                        If GridLinesOn Then g.DrawLine(canetaGrade, area.Left, t, area.Right, t)
                        Dim x As Single = If(longe, area.Right + 4, area.Left - 4 - tamanho.Width)
                        g.DrawString(par.Value, fonte, System.Drawing.Brushes.Black, x, t - tamanho.Height / 2)
                    Else
                        t += Grafico.Grid.Location.X
                        If GridLinesOn Then g.DrawLine(canetaGrade, t, area.Top, t, area.Bottom)
                        Dim y As Single = If(longe, area.Top - 4 - tamanho.Height, area.Bottom + 4)
                        If LabelProperties.RotateAngle <> 0 Then
                            ' A turned label hangs from its tick: clockwise turns (30) start there, the others (270) end there;
                            ' above a top (Far) axis the other way round, so it rises from the axis.
                            Dim estado As System.Drawing.Drawing2D.GraphicsState = g.Save()
                            g.TranslateTransform(t, If(longe, area.Top - 4, y))
                            g.RotateTransform(LabelProperties.RotateAngle)
                            Dim inicio As Single = If((LabelProperties.RotateAngle + 360) Mod 360 < 180 Xor longe, 0, -tamanho.Width)
                            g.DrawString(par.Value, fonte, System.Drawing.Brushes.Black, inicio, -tamanho.Height / 2)
                            g.Restore(estado)
                        Else
                            g.DrawString(par.Value, fonte, System.Drawing.Brushes.Black, t - tamanho.Width / 2, y)
                        End If
                    End If
                Next
                If TypeOf Me Is Axis2DLinear AndAlso CType(Me, Axis2DLinear).DisplayOriginLine AndAlso Minimo < 0 AndAlso Maximo > 0 Then
                    Using canetaOrigem As System.Drawing.Pen = CType(Me, Axis2DLinear).OriginLine.Caneta()
                        Dim o As Single = TransformPoint(0)
                        If Vertical Then
                            g.DrawLine(canetaOrigem, area.Left, o + Grafico.Grid.Location.Y, area.Right, o + Grafico.Grid.Location.Y)
                        Else
                            g.DrawLine(canetaOrigem, o + Grafico.Grid.Location.X, area.Top, o + Grafico.Grid.Location.X, area.Bottom)
                        End If
                    End Using
                End If
                If Vertical Then
                    Dim x As Integer = If(longe, area.Right, area.Left)
                    g.DrawLine(canetaEixo, x, area.Top, x, area.Bottom)
                Else
                    Dim y As Integer = If(longe, area.Top, area.Bottom)
                    g.DrawLine(canetaEixo, area.Left, y, area.Right, y)
                End If
            End Using
        End Sub
    End Class

    Public Class Axis2DLinear
        Inherits AxisLinear
        Public Property AxisPosition As AxisPositionType
        Public Property DisplayOriginLine As Boolean
        Public ReadOnly Property OriginLine As New LineProperties
    End Class

    Public Class AxisX
        Inherits Axis2DLinear
    End Class

    Public Class AxisY
        Inherits Axis2DLinear
        Friend Overrides ReadOnly Property Vertical As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    Public Class AxisXPrime
        Inherits Axis2DLinear
    End Class

    Public Class AxisYPrime
        Inherits Axis2DLinear
    End Class

    Public Class SeriesDrawing
        Private fSerie As GraphicsServer.GSNet.SeriesData.Series
        Friend ReadOnly Escondidos As New HashSet(Of Integer)

        Public Property LinesOn As Boolean
        Public Property SymbolsOn As Boolean
        Public ReadOnly Property MarkerFill As New Background
        Public ReadOnly Property MarkerLine As New LineProperties
        Public Property MarkerOutlineEnabled As Boolean
        Public Property MarkerType As MarkerType
        Public Property PieLabelLineLength As Integer
        Public Property SeriesName As String
        Public ReadOnly Property Symbol As New Symbol

        Public Sub New()
            fSerie = New GraphicsServer.GSNet.SeriesData.Series
        End Sub

        Friend Sub New(ByVal serie As GraphicsServer.GSNet.SeriesData.Series)
            fSerie = serie
            SeriesName = serie.SeriesName
        End Sub

        Public Function GetSeries() As GraphicsServer.GSNet.SeriesData.Series
            Return fSerie
        End Function

        Public Sub HideDataPoint(ByVal indice As Integer)
            Escondidos.Add(indice)
        End Sub
    End Class

    Public Class SeriesDrawingList
        Inherits List(Of SeriesDrawing)

        Public Function GetSeriesDrawing(ByVal indice As Integer) As SeriesDrawing
            Return Me(indice)
        End Function
    End Class

    Public Class AnnotationList
        Inherits List(Of Annotation)

        Public Sub RemoveAnnotation(ByVal indice As Integer)
            RemoveAt(indice)
        End Sub
    End Class

    ' A text box: annotations, the chart title and the legend.
    Public Class Annotation
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property Location As System.Drawing.Point
        Public Property Size As System.Drawing.Size
        Public Property Anchor As GSAnchorStyles
        Public Property CoupleToEdge As CoupleToEdge
        Public Property CoupleToObject As CoupleToObject
        Public ReadOnly Property Background As New Background
        Public ReadOnly Property Border As New Border
        Public ReadOnly Property TextFormat As New TextFormat

        ' livre: a free box grows to fit its text and leaves it unclipped.
        Friend Sub Desenhar(ByVal g As System.Drawing.Graphics, ByVal r As System.Drawing.Rectangle, ByVal livre As Boolean)
            If String.IsNullOrEmpty(Text) Then Return
            Dim fonte As System.Drawing.Font = TextFormat.Font
            If livre Then
                Dim medida As System.Drawing.SizeF = g.MeasureString(Text, fonte)
                r.Width = Math.Max(r.Width, CInt(medida.Width) + 2)
                r.Height = Math.Max(r.Height, CInt(medida.Height) + 2)
            End If
            If Background.BackgroundType <> BackgroundType.None AndAlso Background.Transparency < 100 Then
                Using b As New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(CInt(Background.Color.A * (100 - Background.Transparency) / 100), Background.Color))
                    g.FillRectangle(b, r)
                End Using
            End If
            If Border.BorderType <> BorderType.None Then
                Using p As New System.Drawing.Pen(Border.SimpleColor, Math.Max(1, Border.SimpleWidth))
                    g.DrawRectangle(p, r)
                End Using
            End If
            Using formato As New System.Drawing.StringFormat
                formato.Alignment = TextFormat.HorizontalAlignment
                formato.LineAlignment = TextFormat.VerticalAlignment
                Dim estado As System.Drawing.Drawing2D.GraphicsState = g.Save()
                If TextFormat.RotateAngle <> 0 Then
                    g.TranslateTransform(r.X + r.Width / 2.0F, r.Y + r.Height / 2.0F)
                    g.RotateTransform(TextFormat.RotateAngle)
                    r = New System.Drawing.Rectangle(-r.Height \ 2, -r.Width \ 2, r.Height, r.Width)
                End If
                g.DrawString(Text, fonte, System.Drawing.Brushes.Black, r, formato)
                g.Restore(estado)
            End Using
        End Sub
    End Class

    Public Class Legend
        Inherits Annotation
        Public Property AutoTextColor As Boolean
        Public Property BoxMode As LegendBoxMode
        Public Property BoxSize As System.Drawing.Size
        Public Property IsVisible As Boolean
        Public Property MarginLeft As Integer
    End Class

    Public Class Background
        Public Property BackgroundType As BackgroundType
        Public Property Color As System.Drawing.Color = System.Drawing.Color.White
        Public Property GradientStartColor As System.Drawing.Color
        Public Property GradientEndColor As System.Drawing.Color
        Public Property GradientStyle As GradientType
        Public Property PatternBackgroundColor As System.Drawing.Color
        Public Property PatternForegroundColor As System.Drawing.Color
        ' 0 (opaque) to 100 (invisible).
        Public Property Transparency As Integer
    End Class

    Public Class Border
        Public Property BorderType As BorderType
        Public Property EdgeEffectType As EdgeEffectType
        Public Property SimpleColor As System.Drawing.Color = System.Drawing.Color.Black
        Public Property SimpleWidth As Integer = 1
    End Class

    Public Class LineProperties
        Public Property Color As System.Drawing.Color = System.Drawing.Color.Gray
        Public Property DashStyle As System.Drawing.Drawing2D.DashStyle
        Public Property Thickness As Single = 1
        Public Property Transparency As Integer

        Friend Function Caneta() As System.Drawing.Pen
            Return New System.Drawing.Pen(System.Drawing.Color.FromArgb(CInt(Color.A * (100 - Transparency) / 100), Color), Math.Max(1, Thickness)) With {.DashStyle = DashStyle}
        End Function
    End Class

    Public Class TextFormat
        Public Property Font As New System.Drawing.Font("Arial", 9)
        Public Property HorizontalAlignment As System.Drawing.StringAlignment
        Public Property VerticalAlignment As System.Drawing.StringAlignment
        ' Degrees clockwise.
        Public Property RotateAngle As Single
        Public Property TextRenderingMode As System.Drawing.Text.TextRenderingHint
    End Class

    Public Class Symbol
        Public ReadOnly Property Background As New Background
        Public Property PatternColor As System.Drawing.Color
        Public Property Shape As SymbolShape
        Public Property Size As Integer = 6
    End Class

    Public Class Cage
        Public ReadOnly Property Outline As New LineProperties
        Public Property WallThickness As Integer
        Public ReadOnly Property WallBack As New Wall
        Public ReadOnly Property WallBottom As New Wall
        Public ReadOnly Property WallFront As New Wall
        Public ReadOnly Property WallLeft As New Wall
        Public ReadOnly Property WallRight As New Wall
        Public ReadOnly Property WallTop As New Wall
    End Class

    Public Class Wall
        Public ReadOnly Property ExteriorBackground As New Background
        Public ReadOnly Property InteriorBackground As New Background
        Public Property IsVisible As Boolean
    End Class

    Public Class SurfaceChart
        Public ReadOnly Property SideWallsFill As New Background
    End Class

    Public Class ChartEventsToEnable
        Public Property EnableChartMouseClickEvent As Boolean
        Public Property EnableChartMouseMoveEvent As Boolean
        Public Property EnableMarkerMouseHoverEvent As Boolean
    End Class

    Public Class RunTimeProperties
        Public Property ContextMenuItems As ContextMenuItem
    End Class

    Public Class SeriesDefaults
        Public ReadOnly Property MarkerColorList As New List(Of System.Drawing.Color)
        Public Property MarkerFillType As MarkerFillType
        Public Property MarkerLineThickness As Single
        Public Property MarkerOutlineEnabled As Boolean
        Public Property PaletteType As PaletteType
        Public Property SymbolsOn As Boolean
    End Class

    ' The designer's data connection: a provider never opened, so it gives no rows.
    Public Class OleDBConnect
        Public Property ConnectString As String
        Public Property SelectString As String
        Public ReadOnly Property OleDBDataProvider As New GraphicsServer.GSNet.SeriesData.OleDBDataProvider
    End Class

End Namespace
