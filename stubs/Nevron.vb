' Stand-in for Nevron Chart (NChartControl, mesh surface, palette, labels, hit test, view-to-scale transform), a renderer that can't be had here: it keeps what the code sets and paints the mesh as cells coloured by the palette, from the top (top projection) or lifted by their values in an isometric box.
Namespace Global.Nevron
    Public Class NLicense
        Public ReadOnly Key As String
        Public Sub New(ByVal key As String)
            Me.Key = key
        End Sub
    End Class
    Public Class NLicenseManager
        Public Shared ReadOnly Instance As New NLicenseManager
        Public License As NLicense
        Public LockLicense As Boolean
        Public Sub SetLicense(ByVal license As NLicense)
            Me.License = license
        End Sub
    End Class
End Namespace

Namespace Global.Nevron.GraphicsCore
    Public Enum NRelativeUnit
        ParentPercentage
    End Enum
    Public Enum ShadowType
        GaussianBlur
    End Enum
    Public Enum RenderDevice
        OpenGL
    End Enum

    ' A length in pixels, or in percent of the parent when a unit is given
    Public Class NLength
        Public ReadOnly Value As Single
        Public ReadOnly Unit As NRelativeUnit
        Private ReadOnly relativa As Boolean
        Public Sub New(ByVal value As Single)
            Me.Value = value
        End Sub
        Public Sub New(ByVal value As Single, ByVal unit As NRelativeUnit)
            Me.Value = value
            Me.Unit = unit
            relativa = True
        End Sub
        Friend Function Pixels(ByVal tamanhoPai As Single) As Single
            If relativa Then Return Value * tamanhoPai / 100
            Return Value
        End Function
    End Class
    Public Class NPointL
        Public ReadOnly X, Y As NLength
        Public Sub New(ByVal x As NLength, ByVal y As NLength)
            Me.X = x
            Me.Y = y
        End Sub
    End Class
    Public Class NPointF
        Public X, Y As Single
        Public Sub New(ByVal x As Single, ByVal y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Class
    Public Class NVector3DD
        Public X, Y, Z As Double
    End Class
    Public Class NFontStyle
        Public ReadOnly Name As String
        Public ReadOnly EmSize As Single
        Public ReadOnly Style As System.Drawing.FontStyle
        Public Sub New(ByVal name As String, ByVal emSize As Single, ByVal style As System.Drawing.FontStyle)
            Me.Name = name
            Me.EmSize = emSize
            Me.Style = style
        End Sub
    End Class
    Public Class NColorFillStyle
        Public ReadOnly Color As System.Drawing.Color
        Public Sub New(ByVal color As System.Drawing.Color)
            Me.Color = color
        End Sub
    End Class
    Public Class NShadowStyle
        Public Type As ShadowType
        Public Color As System.Drawing.Color
        Public FadeLength As NLength
    End Class
    Public Class NTextStyle
        Public FontStyle As NFontStyle
        Public FillStyle As NColorFillStyle
        ''' <summary>
        ''' Text shadows are never drawn here: the style is kept, but Escreve paints plain text,
        ''' whereas Nevron draws the shadow that the text style describes.
        ''' </summary>
        Public ReadOnly ShadowStyle As New NShadowStyle
    End Class
End Namespace

Namespace Global.Nevron.Chart
    Public Enum StandardAxis
        PrimaryY
        PrimaryX
        Depth
    End Enum
    Public Enum ChartWallType
        Floor
        Back
        Left
    End Enum
    Public Enum SeriesType
        MeshSurface
    End Enum
    Public Enum SurfaceFrameMode
        None
        Mesh
        Contour
        MeshContour
        Dots
    End Enum
    Public Enum SurfaceFrameColorMode
        Uniform
        Zone
    End Enum
    Public Enum SurfaceFillMode
        None
        Uniform
        Zone
    End Enum
    Public Enum ShadingMode
        Flat
        Smooth
    End Enum
    Public Enum PredefinedProjection
        Top
        Isometric1
    End Enum
    Public Enum SeriesLegendMode
        SeriesLogic
    End Enum
    Public Enum SurfacePositionMode
        AxisBegin
        AxisEnd
        CustomValue
    End Enum
    Public Enum ChartElement
        None
        ControlBackground
        DataPoint
        SurfaceDataPoint
        Axis
        Wall
        Legend
        LegendDataItem
        LegendHeader
        LegendFooter
        AxisStripe
        Label
        Watermark
        Annotation
        RectangularCallout
        RoundedRectangularCallout
        CutEdgeRectangularCallout
        OvalCallout
        ArrowAnnotation
        Grid
    End Enum

    Public Class NLabel
        Public Text As String
        Public ReadOnly TextStyle As New Nevron.GraphicsCore.NTextStyle
        ''' <summary>
        ''' The alignment is kept but not used: Escreve always draws the text with its top-left
        ''' corner at Location (or at 0, 0 when there is none), while Nevron places the label
        ''' according to ContentAlignment.
        ''' </summary>
        Public ContentAlignment As System.Drawing.ContentAlignment
        Public Location As Nevron.GraphicsCore.NPointL
        Public Cache As Boolean
    End Class
    Public Class NLabelCollection
        Inherits List(Of NLabel)
        Public Function AddHeader(ByVal text As String) As NLabel
            Dim rotulo As New NLabel
            rotulo.Text = text
            Me.Add(rotulo)
            Return rotulo
        End Function
    End Class

    Public Class NStandardScaleConfigurator
        Public ReadOnly Title As New NLabel
    End Class
    Public Class NOrdinalScaleConfigurator
        Inherits NStandardScaleConfigurator
        ''' <summary>
        ''' The major grid style only records the walls in SetShowAtWall; no grid lines are ever
        ''' painted here, unlike Nevron, which draws gridlines on the walls that are switched on.
        ''' </summary>
        Public ReadOnly MajorGridStyle As New NScaleGridStyle
        ''' <summary>
        ''' This flag is stored but read nowhere. The top view centres each cell on its grid point,
        ''' and the box puts points on the cell corners, whatever this flag says.
        ''' </summary>
        Public DisplayDataPointsBetweenTicks As Boolean = True
    End Class
    Public Class NScaleGridStyle
        Private ReadOnly paredes As New Dictionary(Of ChartWallType, Boolean)
        Public Sub SetShowAtWall(ByVal parede As ChartWallType, ByVal mostra As Boolean)
            paredes(parede) = mostra
        End Sub
    End Class
    Public Class NRange1DD
        Public Begin, [End] As Double
        Public Sub New(ByVal inicio As Double, ByVal fim As Double)
            Begin = inicio
            [End] = fim
        End Sub
        Public Function GetValueInRange(ByVal valor As Double) As Double
            Return Math.Min(Math.Max(valor, Begin), [End])
        End Function
    End Class
    Public Class NScale
        Public ViewRange As NRange1DD
    End Class
    Public Class NAxis
        Public ScaleConfigurator As NStandardScaleConfigurator
        Private ReadOnly grafico As NChart
        Private ReadOnly eixo As StandardAxis
        Friend Sub New(ByVal grafico As NChart, ByVal eixo As StandardAxis)
            Me.grafico = grafico
            Me.eixo = eixo
            If eixo = StandardAxis.PrimaryY Then
                ScaleConfigurator = New NStandardScaleConfigurator
            Else
                ScaleConfigurator = New NOrdinalScaleConfigurator
            End If
        End Sub
        ' The axis shows the range of the data along it
        Public ReadOnly Property Scale() As NScale
            Get
                Dim escala As New NScale
                escala.ViewRange = grafico.Faixa(eixo)
                Return escala
            End Get
        End Property
    End Class
    Public Class NProjection
        Friend Tipo As PredefinedProjection
        Public Sub SetPredefinedProjection(ByVal projecao As PredefinedProjection)
            Tipo = projecao
        End Sub
    End Class

    Public Class NSeriesBase
        Public Name As String
    End Class
    Public Class NSeriesCollection
        Inherits List(Of NSeriesBase)
        Public Overloads Function Add(ByVal tipo As SeriesType) As NSeriesBase
            Dim serie As New NMeshSurfaceSeries
            Me.Add(serie)
            Return serie
        End Function
    End Class
    Public Class NValueFormatter
        Public FormatSpecifier As String
    End Class
    Public Class NSeriesLegend
        Public Mode As SeriesLegendMode
        Public Format As String
    End Class
    ' Colour stops in the order added: a value takes the colour of the last stop at or below it
    ' (blended with the next stop when the palette is smooth); below the first stop it is blank.
    Public Class NPalette
        Friend ReadOnly Valores As New List(Of Double)
        Friend ReadOnly Cores As New List(Of System.Drawing.Color)
        Public Sub Add(ByVal valor As Double, ByVal cor As System.Drawing.Color)
            Valores.Add(valor)
            Cores.Add(cor)
        End Sub
        Public Sub Clear()
            Valores.Clear()
            Cores.Clear()
        End Sub
    End Class
    ' Grid of nx by nz points: the value (Y) and the X and Z coordinates of each point
    Public Class NMeshSurfaceData
        Friend nx, nz As Integer
        Friend Y, X, Z As Double(,)
        Friend Definido As Boolean(,)
        Public Sub SetGridSize(ByVal tamanhoX As Integer, ByVal tamanhoZ As Integer)
            nx = tamanhoX
            nz = tamanhoZ
            ReDim Y(nx - 1, nz - 1), X(nx - 1, nz - 1), Z(nx - 1, nz - 1), Definido(nx - 1, nz - 1)
        End Sub
        Public Sub SetValue(ByVal indiceX As Integer, ByVal indiceZ As Integer, ByVal valor As Double, ByVal coordX As Double, ByVal coordZ As Double)
            Y(indiceX, indiceZ) = valor
            X(indiceX, indiceZ) = coordX
            Z(indiceX, indiceZ) = coordZ
            Definido(indiceX, indiceZ) = True
        End Sub
        ' The point nearest to (cx, cz)
        Friend Function MaisProximo(ByVal cx As Double, ByVal cz As Double, ByRef i As Integer, ByRef j As Integer) As Boolean
            Dim melhor As Double = Double.MaxValue
            For a As Integer = 0 To nx - 1
                For b As Integer = 0 To nz - 1
                    If Definido(a, b) Then
                        Dim d As Double = (X(a, b) - cx) ^ 2 + (Z(a, b) - cz) ^ 2
                        If d < melhor Then
                            melhor = d
                            i = a
                            j = b
                        End If
                    End If
                Next
            Next
            Return melhor < Double.MaxValue
        End Function
    End Class
    Public Class NMeshSurfaceSeries
        Inherits NSeriesBase
        Public FrameMode As SurfaceFrameMode
        Public FrameColorMode As SurfaceFrameColorMode
        Public FillMode As SurfaceFillMode = SurfaceFillMode.Zone
        ''' <summary>
        ''' The shading mode is kept but ignored: every cell is filled with a single colour from
        ''' CorDoValor, with no lighting. In Nevron, Flat and Smooth change how the surface is lit.
        ''' </summary>
        Public ShadingMode As ShadingMode
        Public SyncPaletteWithAxisScale As Boolean = True
        Public AutomaticPalette As Boolean = True
        Public SmoothPalette As Boolean
        Public DrawFlat As Boolean
        Public PositionMode As SurfacePositionMode
        Public PositionValue As Double
        Public ReadOnly ValueFormatter As New NValueFormatter
        Public ReadOnly Legend As New NSeriesLegend
        Public ReadOnly Palette As New NPalette
        Public ReadOnly Data As New NMeshSurfaceData

        ' Fill colour of a value; False leaves the cell blank
        Friend Function CorDoValor(ByVal valor As Double, ByRef cor As System.Drawing.Color) As Boolean
            Select Case FillMode
                Case SurfaceFillMode.None
                    Return False
                Case SurfaceFillMode.Uniform
                    cor = System.Drawing.Color.SteelBlue
                    Return True
            End Select
            Dim v As List(Of Double) = Palette.Valores
            Dim c As List(Of System.Drawing.Color) = Palette.Cores
            If v.Count = 0 Then
                ' No stops: blue to red over the data range
                Dim faixa As NRange1DD = FaixaDosValores()
                Dim t As Double = 0
                If faixa.End > faixa.Begin Then t = (valor - faixa.Begin) / (faixa.End - faixa.Begin)
                cor = System.Drawing.Color.FromArgb(CInt(255 * t), 0, CInt(255 * (1 - t)))
                Return True
            End If
            If valor < v(0) Then Return False
            Dim k As Integer = 0
            Do While k < v.Count - 1 AndAlso v(k + 1) <= valor
                k += 1
            Loop
            cor = c(k)
            If SmoothPalette AndAlso k < v.Count - 1 AndAlso v(k + 1) > v(k) Then
                Dim t As Double = (valor - v(k)) / (v(k + 1) - v(k))
                cor = System.Drawing.Color.FromArgb(CInt(c(k).R + (CInt(c(k + 1).R) - c(k).R) * t), _
                    CInt(c(k).G + (CInt(c(k + 1).G) - c(k).G) * t), CInt(c(k).B + (CInt(c(k + 1).B) - c(k).B) * t))
            End If
            Return True
        End Function

        Friend Function FaixaDosValores() As NRange1DD
            Return Faixa(Data.Y)
        End Function
        ' Range of the values drawn in colour (those below the first stop are left blank)
        Friend Function FaixaPintada() As NRange1DD
            If Palette.Valores.Count = 0 OrElse FillMode <> SurfaceFillMode.Zone Then Return FaixaDosValores()
            Dim faixaDados As New NRange1DD(Double.MaxValue, Double.MinValue)
            For a As Integer = 0 To Data.nx - 1
                For b As Integer = 0 To Data.nz - 1
                    If Data.Definido(a, b) AndAlso Data.Y(a, b) >= Palette.Valores(0) Then
                        faixaDados.Begin = Math.Min(faixaDados.Begin, Data.Y(a, b))
                        faixaDados.End = Math.Max(faixaDados.End, Data.Y(a, b))
                    End If
                Next
            Next
            If faixaDados.Begin > faixaDados.End Then Return FaixaDosValores()
            Return faixaDados
        End Function
        Friend Function Faixa(ByVal dados As Double(,)) As NRange1DD
            Dim faixaDados As New NRange1DD(Double.MaxValue, Double.MinValue)
            For a As Integer = 0 To Data.nx - 1
                For b As Integer = 0 To Data.nz - 1
                    If Data.Definido(a, b) Then
                        faixaDados.Begin = Math.Min(faixaDados.Begin, dados(a, b))
                        faixaDados.End = Math.Max(faixaDados.End, dados(a, b))
                    End If
                Next
            Next
            If faixaDados.Begin > faixaDados.End Then Return New NRange1DD(0, 0)
            Return faixaDados
        End Function

        ' Legend items: text by Legend.Format and colour of each palette zone
        Friend Function ItensDaLegenda() As List(Of KeyValuePair(Of String, System.Drawing.Color))
            Dim itens As New List(Of KeyValuePair(Of String, System.Drawing.Color))
            Dim v As List(Of Double) = Palette.Valores
            Dim formato As String = If(Legend.Format, "<zone_begin> - <zone_end>")
            For k As Integer = 0 To v.Count - 1
                If SmoothPalette Then
                    itens.Add(New KeyValuePair(Of String, System.Drawing.Color)(formato.Replace("<zone_value>", v(k).ToString(ValueFormatter.FormatSpecifier)), Palette.Cores(k)))
                ElseIf k < v.Count - 1 AndAlso v(k + 1) > v(k) Then
                    itens.Add(New KeyValuePair(Of String, System.Drawing.Color)(formato.Replace("<zone_begin>", v(k).ToString(ValueFormatter.FormatSpecifier)) _
                        .Replace("<zone_end>", v(k + 1).ToString(ValueFormatter.FormatSpecifier)), Palette.Cores(k)))
                End If
            Next
            Return itens
        End Function
    End Class

    Public Class NChart
        Public Width, Depth, Height As Single
        Public ReadOnly Series As New NSeriesCollection
        Public ReadOnly Projection As New NProjection
        Private ReadOnly eixos As New Dictionary(Of StandardAxis, NAxis)

        Public ReadOnly Property Axis(ByVal eixo As StandardAxis) As NAxis
            Get
                If Not eixos.ContainsKey(eixo) Then eixos(eixo) = New NAxis(Me, eixo)
                Return eixos(eixo)
            End Get
        End Property

        ' The first mesh surface holding data
        Friend Function Malha() As NMeshSurfaceSeries
            For Each serie As NSeriesBase In Series
                Dim m As NMeshSurfaceSeries = TryCast(serie, NMeshSurfaceSeries)
                If m IsNot Nothing AndAlso m.Data.Definido IsNot Nothing Then
                    For Each ok As Boolean In m.Data.Definido
                        If ok Then Return m
                    Next
                End If
            Next
            Return Nothing
        End Function

        ' Data range along an axis: X coordinates, Z coordinates (Depth) or values (PrimaryY)
        Friend Function Faixa(ByVal eixo As StandardAxis) As NRange1DD
            Dim m As NMeshSurfaceSeries = Malha()
            If m Is Nothing Then Return New NRange1DD(0, 0)
            Select Case eixo
                Case StandardAxis.PrimaryX
                    Return m.Faixa(m.Data.X)
                Case StandardAxis.Depth
                    Return m.Faixa(m.Data.Z)
                Case Else
                    Return m.Faixa(m.Data.Y)
            End Select
        End Function
    End Class

    Public Class NHitTestResult
        Public ChartElement As ChartElement
        Public DataPointIndex As Integer = -1
        Public ObjectIndex As Integer = -1
        Public [Object] As Object
        Public SurfaceDataPointX As Integer = -1
        Public SurfaceDataPointZ As Integer = -1
    End Class

    ' Maps a control pixel to the values along three axes (into the vector's X, Y and Z in the
    ' order the axes are given)
    Public Class NViewToScale3DTransformation
        Private ReadOnly controle As Nevron.Chart.WinForm.NChartControl
        Private ReadOnly grafico As NChart
        Private ReadOnly eixos() As Integer
        Public Sub New(ByVal context As Nevron.Chart.WinForm.NChartControl, ByVal chart As NChart, ByVal eixoX As Integer, ByVal eixoY As Integer, ByVal eixoZ As Integer, ByVal eixoExtra As Integer)
            controle = context
            grafico = chart
            eixos = New Integer() {eixoX, eixoY, eixoZ}
        End Sub
        Public Function Transform(ByVal ponto As Nevron.GraphicsCore.NPointF, ByVal resultado As Nevron.GraphicsCore.NVector3DD) As Boolean
            Dim cx, cz As Double
            Dim i, j As Integer
            If Not controle.ParaEscala(ponto.X, ponto.Y, cx, cz, i, j) Then Return False
            Dim valores(2) As Double
            For k As Integer = 0 To 2
                Select Case CType(eixos(k), StandardAxis)
                    Case StandardAxis.PrimaryX
                        valores(k) = cx
                    Case StandardAxis.Depth
                        valores(k) = cz
                    Case Else
                        valores(k) = grafico.Malha().Data.Y(i, j)
                End Select
            Next
            resultado.X = valores(0)
            resultado.Y = valores(1)
            resultado.Z = valores(2)
            Return True
        End Function
    End Class
End Namespace

Namespace Global.Nevron.Chart.WinForm
    <Serializable()> Public Class NState
    End Class
    Public Class NSettings
        ''' <summary>
        ''' The render device is only kept. OnPaint always draws with the GDI+ Graphics of the paint
        ''' event, where Nevron would switch to OpenGL rendering.
        ''' </summary>
        Public RenderDevice As Nevron.GraphicsCore.RenderDevice
    End Class
    Public Class NChartView
        Public ReadOnly Context As NChartControl
        Friend Sub New(ByVal controle As NChartControl)
            Context = controle
        End Sub
    End Class

    Public Class NChartControl
        Inherits System.Windows.Forms.UserControl
        Public AutoRefresh As Boolean
        Public InputKeys As System.Windows.Forms.Keys()
        Public State As NState
        Public ReadOnly Labels As New NLabelCollection
        Public ReadOnly Charts As New List(Of NChart)
        Public ReadOnly Settings As New NSettings
        Public ReadOnly View As NChartView

        ' Drawing. Top view: each grid point is a cell (data origin with half a cell around, size,
        ' pixels per unit, pixel of the origin). Isometric view: each four neighbouring points make a
        ' cell lifted by its values, in a box of the chart's Width and Depth (floor) and Height.
        Private gX0, gZ0, gLargX, gLargZ, gMeioX, gMeioZ, gK As Double
        Private gEsq, gBase As Double
        Private gIso As Boolean
        Private gW, gD, gH, gV0, gLargV, gSxMin, gSxMax As Double
        Private Shared ReadOnly Cos30 As Double = Math.Cos(Math.PI / 6)

        Public Sub New()
            Charts.Add(New NChart)
            View = New NChartView(Me)
            Me.ResizeRedraw = True
        End Sub

        ''' <summary>
        ''' Only three results come out here. A point off the control gives None. A point over a
        ''' surface cell gives SurfaceDataPoint with the nearest grid indexes. Any other point gives
        ''' ControlBackground. Nevron's hit test also reports the other kinds in ChartElement, such
        ''' as axes, walls, labels and legend items, and none of them is ever returned by this stub.
        ''' </summary>
        Public Function HitTest(ByVal x As Integer, ByVal y As Integer) As NHitTestResult
            Dim resultado As New NHitTestResult
            Dim cx, cz As Double
            Dim i, j As Integer
            If Not Me.ClientRectangle.Contains(x, y) Then
                resultado.ChartElement = ChartElement.None
            ElseIf ParaEscala(x, y, cx, cz, i, j) Then
                resultado.ChartElement = ChartElement.SurfaceDataPoint
                resultado.SurfaceDataPointX = i
                resultado.SurfaceDataPointZ = j
            Else
                resultado.ChartElement = ChartElement.ControlBackground
            End If
            Return resultado
        End Function

        ' Pixel to X and Z coordinates and the nearest grid point; False off the grid. In the
        ' isometric view the pixel is taken on the front-most cell under it, at that cell's height.
        Friend Function ParaEscala(ByVal px As Single, ByVal py As Single, ByRef cx As Double, ByRef cz As Double, ByRef i As Integer, ByRef j As Integer) As Boolean
            Dim malha As NMeshSurfaceSeries = Calcula()
            If malha Is Nothing Then Return False
            If gIso Then
                Dim ni, nj As Integer
                Celulas(malha.Data, ni, nj)
                For soma As Integer = 0 To ni + nj - 2
                    For a As Integer = Math.Max(0, soma - nj + 1) To Math.Min(soma, ni - 1)
                        Dim cantos() As System.Drawing.PointF = Nothing
                        Dim valor As Double
                        If Celula(malha, a, soma - a, cantos, valor) AndAlso Dentro(cantos, px, py) Then
                            Dim uw As Double = ((px - gEsq) / gK + gSxMin) / Cos30
                            Dim vd As Double = 2 * ((gBase - py) / gK - Altura(malha, valor) * gH)
                            cx = gX0 + (uw + vd) / (2 * gW) * gLargX
                            cz = gZ0 + (vd - uw) / (2 * gD) * gLargZ
                            Return malha.Data.MaisProximo(cx, cz, i, j)
                        End If
                    Next
                Next
                Return False
            End If
            cx = gX0 + (px - gEsq) / gK
            cz = gZ0 + (gBase - py) / gK
            If cx < gX0 OrElse cx > gX0 + gLargX OrElse cz < gZ0 OrElse cz > gZ0 + gLargZ Then Return False
            Return malha.Data.MaisProximo(cx, cz, i, j)
        End Function

        Private Function ParaTela(ByVal cx As Double, ByVal cz As Double) As System.Drawing.PointF
            Return New System.Drawing.PointF(CSng(gEsq + (cx - gX0) * gK), CSng(gBase - (cz - gZ0) * gK))
        End Function

        ' A point of the isometric box: u along Width, v along Depth, h up the Height (each 0 to 1)
        Private Function Projeta(ByVal u As Double, ByVal v As Double, ByVal h As Double) As System.Drawing.PointF
            Dim sx As Double = (u * gW - v * gD) * Cos30
            Dim sy As Double = (u * gW + v * gD) / 2 + h * gH
            Return New System.Drawing.PointF(CSng(gEsq + (sx - gSxMin) * gK), CSng(gBase - sy * gK))
        End Function

        ' Height of a value in the box: the coloured values span it; a flat surface lies at the
        ' axis begin, the axis end or the custom value
        Private Function Altura(ByVal malha As NMeshSurfaceSeries, ByVal valor As Double) As Double
            If malha.DrawFlat Then
                If malha.PositionMode = SurfacePositionMode.AxisBegin Then Return 0
                If malha.PositionMode = SurfacePositionMode.AxisEnd Then Return 1
                valor = malha.PositionValue
            End If
            If gLargV <= 0 Then Return 0
            Return Math.Min(Math.Max((valor - gV0) / gLargV, 0), 1)
        End Function

        ' Fits the data in the control, leaving room for titles and legend (top view: same scale on
        ' both axes)
        Private Function Calcula() As NMeshSurfaceSeries
            Dim malha As NMeshSurfaceSeries = Charts(0).Malha()
            If malha Is Nothing Then Return Nothing
            Dim fx As NRange1DD = Charts(0).Faixa(StandardAxis.PrimaryX)
            Dim fz As NRange1DD = Charts(0).Faixa(StandardAxis.Depth)
            Dim area As New System.Drawing.Rectangle(90, 50, Me.ClientSize.Width - 90 - 190, Me.ClientSize.Height - 50 - 60)
            If area.Width < 10 OrElse area.Height < 10 Then Return Nothing
            gIso = Charts(0).Projection.Tipo <> PredefinedProjection.Top
            If gIso Then
                gX0 = fx.Begin
                gZ0 = fz.Begin
                gLargX = Math.Max(fx.End - fx.Begin, 0.000001)
                gLargZ = Math.Max(fz.End - fz.Begin, 0.000001)
                Dim fv As NRange1DD = malha.FaixaPintada()
                gV0 = fv.Begin
                gLargV = fv.End - fv.Begin
                gW = If(Charts(0).Width > 0, Charts(0).Width, 50)
                gD = If(Charts(0).Depth > 0, Charts(0).Depth, 50)
                gH = If(Charts(0).Height > 0, Charts(0).Height, 25)
                gSxMin = -gD * Cos30
                gSxMax = gW * Cos30
                Dim altura As Double = (gW + gD) / 2 + gH
                gK = Math.Min(area.Width / (gSxMax - gSxMin), area.Height / altura)
                gEsq = area.X + (area.Width - (gSxMax - gSxMin) * gK) / 2
                gBase = area.Bottom - (area.Height - altura * gK) / 2
                Return malha
            End If
            gMeioX = 0.5
            gMeioZ = 0.5
            If malha.Data.nx > 1 AndAlso fx.End > fx.Begin Then gMeioX = (fx.End - fx.Begin) / (malha.Data.nx - 1) / 2
            If malha.Data.nz > 1 AndAlso fz.End > fz.Begin Then gMeioZ = (fz.End - fz.Begin) / (malha.Data.nz - 1) / 2
            gX0 = fx.Begin - gMeioX
            gZ0 = fz.Begin - gMeioZ
            gLargX = fx.End - fx.Begin + 2 * gMeioX
            gLargZ = fz.End - fz.Begin + 2 * gMeioZ
            gK = Math.Min(area.Width / gLargX, area.Height / gLargZ)
            gEsq = area.X + (area.Width - gLargX * gK) / 2
            gBase = area.Bottom - (area.Height - gLargZ * gK) / 2
            Return malha
        End Function

        ' Cells along X and Z: one per point from the top, one per four points in the box
        Private Sub Celulas(ByVal d As NMeshSurfaceData, ByRef ni As Integer, ByRef nj As Integer)
            ni = d.nx
            nj = d.nz
            If gIso Then
                ni -= 1
                nj -= 1
            End If
        End Sub

        ' Corners of cell (i, j) on screen, from its lower X and Z corner round by +X, and its value
        ' (in the box the mean of its points, or a point's value left blank); False where a point is
        ' missing
        Private Function Celula(ByVal malha As NMeshSurfaceSeries, ByVal i As Integer, ByVal j As Integer, ByRef cantos() As System.Drawing.PointF, ByRef valor As Double) As Boolean
            Dim d As NMeshSurfaceData = malha.Data
            If Not gIso Then
                If Not d.Definido(i, j) Then Return False
                valor = d.Y(i, j)
                cantos = New System.Drawing.PointF() {ParaTela(d.X(i, j) - gMeioX, d.Z(i, j) - gMeioZ), ParaTela(d.X(i, j) + gMeioX, d.Z(i, j) - gMeioZ), _
                    ParaTela(d.X(i, j) + gMeioX, d.Z(i, j) + gMeioZ), ParaTela(d.X(i, j) - gMeioX, d.Z(i, j) + gMeioZ)}
                Return True
            End If
            Dim ii() As Integer = {i, i + 1, i + 1, i}
            Dim jj() As Integer = {j, j, j + 1, j + 1}
            Dim branco As Boolean = False
            Dim cor As System.Drawing.Color
            ReDim cantos(3)
            valor = 0
            For k As Integer = 0 To 3
                If Not d.Definido(ii(k), jj(k)) Then Return False
                cantos(k) = Projeta((d.X(ii(k), jj(k)) - gX0) / gLargX, (d.Z(ii(k), jj(k)) - gZ0) / gLargZ, Altura(malha, d.Y(ii(k), jj(k))))
                If Not branco Then valor += d.Y(ii(k), jj(k)) / 4
                If Not branco AndAlso Not malha.CorDoValor(d.Y(ii(k), jj(k)), cor) Then
                    branco = True
                    valor = d.Y(ii(k), jj(k))
                End If
            Next
            Return True
        End Function

        Private Shared Function Dentro(ByVal p() As System.Drawing.PointF, ByVal x As Single, ByVal y As Single) As Boolean
            Dim dentroDe As Boolean = False
            Dim anterior As Integer = p.Length - 1
            For k As Integer = 0 To p.Length - 1
                If (p(k).Y > y) <> (p(anterior).Y > y) AndAlso x < (p(anterior).X - p(k).X) * (y - p(k).Y) / (p(anterior).Y - p(k).Y) + p(k).X Then dentroDe = Not dentroDe
                anterior = k
            Next
            Return dentroDe
        End Function

        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As System.Drawing.Graphics = e.Graphics
            Dim malha As NMeshSurfaceSeries = Calcula()
            If malha IsNot Nothing Then
                ' Cells, the far ones first; frame per cell (mesh, dots)
                Dim ni, nj As Integer
                Celulas(malha.Data, ni, nj)
                Dim ordem As New List(Of System.Drawing.Point)
                For i As Integer = 0 To ni - 1
                    For j As Integer = 0 To nj - 1
                        ordem.Add(New System.Drawing.Point(i, j))
                    Next
                Next
                ordem.Sort(Function(a, b) (b.X + b.Y).CompareTo(a.X + a.Y))
                Dim poligonos As New Dictionary(Of System.Drawing.Point, System.Drawing.PointF())
                Dim cores(Math.Max(ni, 1) - 1, Math.Max(nj, 1) - 1) As System.Drawing.Color
                For Each c As System.Drawing.Point In ordem
                    Dim cantos() As System.Drawing.PointF = Nothing
                    Dim valor As Double
                    If Celula(malha, c.X, c.Y, cantos, valor) Then
                        poligonos(c) = cantos
                        Dim cor As System.Drawing.Color = System.Drawing.Color.Black
                        Dim pintada As Boolean = malha.CorDoValor(valor, cor)
                        cores(c.X, c.Y) = If(pintada, cor, System.Drawing.Color.Empty)
                        If pintada Then
                            Using pincel As New System.Drawing.SolidBrush(cor)
                                g.FillPolygon(pincel, cantos)
                            End Using
                        End If
                        Dim corMoldura As System.Drawing.Color = System.Drawing.Color.Black
                        If malha.FrameColorMode = SurfaceFrameColorMode.Zone AndAlso pintada Then corMoldura = System.Windows.Forms.ControlPaint.Dark(cor)
                        Using caneta As New System.Drawing.Pen(corMoldura)
                            If malha.FrameMode = SurfaceFrameMode.Mesh OrElse malha.FrameMode = SurfaceFrameMode.MeshContour Then
                                g.DrawPolygon(caneta, cantos)
                            ElseIf malha.FrameMode = SurfaceFrameMode.Dots Then
                                Dim p As System.Drawing.PointF = cantos(0)
                                If Not gIso Then p = New System.Drawing.PointF((cantos(0).X + cantos(2).X) / 2, (cantos(0).Y + cantos(2).Y) / 2)
                                g.DrawEllipse(caneta, p.X - 1, p.Y - 1, 2, 2)
                            End If
                        End Using
                    End If
                Next
                ' Contour: the sides between neighbouring cells of different colours
                If malha.FrameMode = SurfaceFrameMode.Contour OrElse malha.FrameMode = SurfaceFrameMode.MeshContour Then
                    Using caneta As New System.Drawing.Pen(System.Drawing.Color.Black, 2)
                        For i As Integer = 0 To ni - 1
                            For j As Integer = 0 To nj - 1
                                Dim p() As System.Drawing.PointF = Nothing
                                If Not poligonos.TryGetValue(New System.Drawing.Point(i, j), p) Then Continue For
                                If poligonos.ContainsKey(New System.Drawing.Point(i + 1, j)) AndAlso cores(i, j) <> cores(i + 1, j) Then g.DrawLine(caneta, p(1), p(2))
                                If poligonos.ContainsKey(New System.Drawing.Point(i, j + 1)) AndAlso cores(i, j) <> cores(i, j + 1) Then g.DrawLine(caneta, p(3), p(2))
                            Next
                        Next
                    End Using
                End If

                ' Axes: frame or box, end values and titles
                Dim fx As NRange1DD = Charts(0).Faixa(StandardAxis.PrimaryX)
                Dim fz As NRange1DD = Charts(0).Faixa(StandardAxis.Depth)
                Dim direita, topo As Single
                If gIso Then
                    Dim p00 As System.Drawing.PointF = Projeta(0, 0, 0)
                    Dim p10 As System.Drawing.PointF = Projeta(1, 0, 0)
                    Dim p01 As System.Drawing.PointF = Projeta(0, 1, 0)
                    g.DrawPolygon(System.Drawing.Pens.Gray, New System.Drawing.PointF() {p00, p10, Projeta(1, 1, 0), p01})
                    g.DrawLine(System.Drawing.Pens.Gray, p10, Projeta(1, 0, 1))
                    g.DrawLine(System.Drawing.Pens.Gray, Projeta(1, 1, 0), Projeta(1, 1, 1))
                    g.DrawLine(System.Drawing.Pens.Gray, p01, Projeta(0, 1, 1))
                    Escreve(g, fx.Begin.ToString("0.##"), Nothing, p00.X + 8, p00.Y)
                    Escreve(g, fx.End.ToString("0.##"), Nothing, p10.X + 8, p10.Y)
                    Escreve(g, fz.Begin.ToString("0.##"), Nothing, p00.X - 75, p00.Y)
                    Escreve(g, fz.End.ToString("0.##"), Nothing, p01.X - 75, p01.Y)
                    Escreve(g, gV0.ToString("0.##"), Nothing, p01.X - 40, p01.Y - 16)
                    Escreve(g, (gV0 + gLargV).ToString("0.##"), Nothing, p01.X - 40, Projeta(0, 1, 1).Y - 8)
                    Escreve(g, Charts(0).Axis(StandardAxis.PrimaryX).ScaleConfigurator.Title, p00.X + 20, p00.Y + 22)
                    Escreve(g, Charts(0).Axis(StandardAxis.Depth).ScaleConfigurator.Title, Math.Max(2, p01.X - 40), p00.Y + 22)
                    direita = CSng(gEsq + (gSxMax - gSxMin) * gK)
                    topo = Projeta(1, 1, 1).Y
                Else
                    Dim canto As System.Drawing.PointF = ParaTela(gX0, gZ0 + gLargZ)
                    Dim largura As Single = CSng(gLargX * gK)
                    Dim altura As Single = CSng(gLargZ * gK)
                    g.DrawRectangle(System.Drawing.Pens.Gray, canto.X, canto.Y, largura, altura)
                    Escreve(g, fx.Begin.ToString("0.##"), Nothing, canto.X, canto.Y + altura + 2)
                    Escreve(g, fx.End.ToString("0.##"), Nothing, canto.X + largura - 60, canto.Y + altura + 2)
                    Escreve(g, fz.End.ToString("0.##"), Nothing, canto.X - 85, canto.Y)
                    Escreve(g, fz.Begin.ToString("0.##"), Nothing, canto.X - 85, canto.Y + altura - 14)
                    Escreve(g, Charts(0).Axis(StandardAxis.PrimaryX).ScaleConfigurator.Title, canto.X, canto.Y + altura + 20)
                    Dim estado As System.Drawing.Drawing2D.GraphicsState = g.Save()
                    g.TranslateTransform(canto.X - 85, canto.Y + altura - 20)
                    g.RotateTransform(-90)
                    Escreve(g, Charts(0).Axis(StandardAxis.Depth).ScaleConfigurator.Title, 0, 0)
                    g.Restore(estado)
                    direita = canto.X + largura
                    topo = canto.Y
                End If

                ' Legend: the value axis title and one item per palette zone
                Dim lx As Single = direita + 20
                Dim ly As Single = topo
                Escreve(g, Charts(0).Axis(StandardAxis.PrimaryY).ScaleConfigurator.Title, lx, ly)
                For Each item As KeyValuePair(Of String, System.Drawing.Color) In malha.ItensDaLegenda()
                    ly += 20
                    Using pincel As New System.Drawing.SolidBrush(item.Value)
                        g.FillRectangle(pincel, lx, ly, 14, 14)
                    End Using
                    Escreve(g, item.Key, Nothing, lx + 20, ly)
                Next
            End If
            For Each rotulo As NLabel In Labels
                If rotulo.Location Is Nothing Then
                    Escreve(g, rotulo, 0, 0)
                Else
                    Escreve(g, rotulo, rotulo.Location.X.Pixels(Me.ClientSize.Width), rotulo.Location.Y.Pixels(Me.ClientSize.Height))
                End If
            Next
        End Sub

        Private Sub Escreve(ByVal g As System.Drawing.Graphics, ByVal rotulo As NLabel, ByVal x As Single, ByVal y As Single)
            Escreve(g, rotulo.Text, rotulo.TextStyle, x, y)
        End Sub
        Private Sub Escreve(ByVal g As System.Drawing.Graphics, ByVal texto As String, ByVal estilo As Nevron.GraphicsCore.NTextStyle, ByVal x As Single, ByVal y As Single)
            If String.IsNullOrEmpty(texto) Then Exit Sub
            Dim fonte As System.Drawing.Font = Me.Font
            Dim cor As System.Drawing.Color = Me.ForeColor
            If estilo IsNot Nothing AndAlso estilo.FontStyle IsNot Nothing Then fonte = New System.Drawing.Font(estilo.FontStyle.Name, estilo.FontStyle.EmSize, estilo.FontStyle.Style)
            If estilo IsNot Nothing AndAlso estilo.FillStyle IsNot Nothing Then cor = estilo.FillStyle.Color
            Using pincel As New System.Drawing.SolidBrush(cor)
                g.DrawString(texto, fonte, pincel, x, y)
            End Using
            If fonte IsNot Me.Font Then fonte.Dispose()
        End Sub
    End Class

    ' Command bars around the chart: keeps what the code sets (no toolbar is drawn)
    Public Class NChartCommandBarsManager
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Public AutoRefresh As Boolean
        Public ChartControl As NChartControl
        Public Commander As NChartCommander
        Public ParentControl As System.Windows.Forms.Control
        Public RefreshInterval As Integer
        Public ToolbarsBuilder As NChartToolbarCommandBuilder
        Public ReadOnly Toolbars As New NCommandBarCollection
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
    Public Class NCommandBarCollection
        Private ReadOnly barras As New Dictionary(Of String, NCommandBar)
        Default Public ReadOnly Property Item(ByVal nome As String) As NCommandBar
            Get
                If Not barras.ContainsKey(nome) Then barras(nome) = New NCommandBar
                Return barras(nome)
            End Get
        End Property
    End Class
    Public Class NCommandBar
        Public ReadOnly Commands As New NCommandCollection
    End Class
    Public Class NCommandCollection
        Private ReadOnly comandos As New List(Of NCommand)
        Default Public ReadOnly Property Item(ByVal indice As Integer) As NCommand
            Get
                Do While comandos.Count <= indice
                    comandos.Add(New NCommand)
                Loop
                Return comandos(indice)
            End Get
        End Property
    End Class
    Public Class NCommand
        Public ReadOnly Properties As New NCommandProperties
    End Class
    Public Class NCommandProperties
        Public Visible As Boolean = True
    End Class
    Public Class NChartCommander
        Public ChartControl As NChartControl
        Public ChartSizeStep, ElevationStep, OffsetStep, RotationStep, ZoomStep As Single
        Public HorizontalMoveStep, VerticalMoveStep As Nevron.GraphicsCore.NLength
    End Class
    Public Class NChartToolbarCommandBuilder
    End Class
End Namespace
