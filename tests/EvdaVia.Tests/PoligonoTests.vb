''' <summary>
''' Polygon cut (frmMontaPoligono), opened by the toolbar's Recorte Polígono button over the work file
''' with the seed's three samples, with clicks raised on its chart as a real click raises them.
''' </summary>
Public Class PoligonoTests
    Implements IDisposable

    ' The seed's samples (tests/Data/amostras.sql): latitude, longitude, UTM easting and northing (zone 23K, by cs2cs).
    Private Shared ReadOnly Amostras As Double(,) = {
        {-22.70885, -47.6352, 229297.501, 7486305.479},
        {-22.7089416667, -47.6350866667, 229309.33, 7486295.531},
        {-22.709035, -47.6353116667, 229286.389, 7486284.781}}

    Private ReadOnly mintTipoCoord As Integer = Le(Function() CInt(gStructPreferencia.TipoCoordenadas))

    Public Sub Dispose() Implements IDisposable.Dispose
        Executa(Sub()
                    If EvdaVia.My.MyProject.Forms.frmMain.MGE_CheckIsFormOpened("frmMontaPoligono") Then EvdaVia.My.MyProject.Forms.frmMontaPoligono.Close()
                    gStrDefPolingono = Nothing
                    gStructPreferencia.TipoCoordenadas = mintTipoCoord
                End Sub)
    End Sub

    ''' <summary>
    ''' Puts the samples in the work file as an upload leaves them (then saved: no change pending),
    ''' sets the coordinate setting and opens the polygon window through its toolbar button.
    ''' </summary>
    Private Shared Function AbrePoligono(ByVal pintTipoCoord As Integer) As frmMontaPoligono
        Mensagens.Clear()
        Carrega()
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    If frm.MGE_CheckIsFormOpened("frmMontaPoligono") Then EvdaVia.My.MyProject.Forms.frmMontaPoligono.Close()
                    gStrDefPolingono = Nothing
                    gStructPreferencia.TipoCoordenadas = pintTipoCoord
                    frm.Sub_IndicarMudanca(False)
                    frm._tbToolBar_RecortePoligono.PerformClick()
                End Sub)
        Return Le(Function() EvdaVia.My.MyProject.Forms.frmMontaPoligono)
    End Function

    ' Raises the chart's mouse handling at a pixel: button down and up for a click, else a move.
    Private Shared Sub Mouse(ByVal frm As frmMontaPoligono, ByVal p As Point, Optional ByVal pblnClique As Boolean = True)
        Executa(Sub()
                    Dim e As New MouseEventArgs(If(pblnClique, MouseButtons.Left, MouseButtons.None), 1, p.X, p.Y, 0)
                    For Each strMetodo As String In If(pblnClique, {"OnMouseDown", "OnMouseUp"}, {"OnMouseMove"})
                        GetType(Control).GetMethod(strMetodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.VbChartWin1, {e})
                    Next
                End Sub)
    End Sub

    ' The pixel of sample i on the chart (degrees or UTM as set), or (pintAmostra -1) of a point at fractions of the plot area.
    Private Shared Function Ponto(ByVal frm As frmMontaPoligono, ByVal pintAmostra As Integer, Optional ByVal fx As Double = 0, Optional ByVal fy As Double = 0) As Point
        Return Le(Function()
                      Dim g As Grid = frm.VbChartWin1.Chart.Grid
                      If pintAmostra >= 0 Then
                          Dim intUtm As Integer = If(gStructPreferencia.TipoCoordenadas = 3, 1, 0)
                          Return New Point(CInt(g.Location.X + g.AxisX.TransformPoint(Amostras(pintAmostra, 1 + intUtm))),
                                           CInt(g.Location.Y + g.AxisY.TransformPoint(Amostras(pintAmostra, 0 + 3 * intUtm))))
                      End If
                      Return New Point(CInt(g.Location.X + g.MarginAxisLeft + fx * (g.Size.Width - g.MarginAxisLeft - g.MarginAxisRight)),
                                       CInt(g.Location.Y + g.MarginAxisTop + fy * (g.Size.Height - g.MarginAxisTop - g.MarginAxisBottom)))
                  End Function)
    End Function

    ' Montar polígono on, then a click on each point.
    Private Shared Sub Monta(ByVal frm As frmMontaPoligono, ByVal ParamArray pontos As Point())
        Executa(Sub() frm.chkMontarPoligono.Checked = True)
        For Each p As Point In pontos
            Mouse(frm, p)
        Next
    End Sub

    Private Shared Sub Perto(ByVal esperado As Double, ByVal valor As Double, ByVal tolerancia As Double)
        Assert.InRange(valor, esperado - tolerancia, esperado + tolerancia)
    End Sub

    ' The Poligono table's rows, by Indice: CoordX, CoordY, CoordXDD, CoordYDD, CoordXUTM, CoordYUTM.
    Private Shared Function Tabela() As List(Of Double())
        Return Le(Function()
                      Dim lista As New List(Of Double())
                      Dim rs As DAO.Recordset = gdbTrab.OpenRecordset("SELECT * FROM Poligono ORDER BY Indice", DAO.RecordsetTypeEnum.dbOpenDynaset)
                      Do While Not rs.EOF
                          lista.Add((From c In {"CoordX", "CoordY", "CoordXDD", "CoordYDD", "CoordXUTM", "CoordYUTM"} Select CDbl(rs.Fields(c).Value)).ToArray())
                          rs.MoveNext()
                      Loop
                      rs.Close()
                      Return lista
                  End Function)
    End Function

    <Fact>
    Public Sub MontarPoligonoEmGrausFecharGravaGrausEUtm()
        Dim frm = AbrePoligono(1)
        Assert.Equal(3, Le(Function() frm.VbChartWin1.Chart.GetSeriesDrawing(0).GetSeries.DataPointCount(GraphicsServer.GSNet.SeriesData.SeriesComponent.Y_COMPONENT)))
        ' Samples 1 and 2 lie inside the plot area (sample 3 sits on its corner).
        Monta(frm, Ponto(frm, 0), Ponto(frm, 1), Ponto(frm, -1, 0.8, 0.9), Ponto(frm, -1, 0.1, 0.8))
        Assert.Equal(4, Le(Function() gStrDefPolingono.Length))
        Assert.Equal(Ponto(frm, 1).X, Le(Function() CInt(gStrDefPolingono(1).XAbsoluto)))
        Executa(Sub() frm.cmdFecharPoli.PerformClick())

        Dim linhas = Tabela()
        Assert.Equal(4, linhas.Count)
        For i As Integer = 0 To 1
            Perto(Amostras(i, 1), linhas(i)(2), 0.000003)
            Perto(Amostras(i, 0), linhas(i)(3), 0.000003)
            Perto(Amostras(i, 2), linhas(i)(4), 1)
            Perto(Amostras(i, 3), linhas(i)(5), 1)
        Next
        Assert.True(Le(Function() gobjFileStatus.Modified))
        Assert.False(Le(Function() frm.cmdFecharPoli.Enabled))
        ' The closed outline is the one the contour view and areas cut by: a point inside it is in.
        Assert.True(Le(Function() PointInPolygon_Coord(gStrDefPolingono, CSng(-47.63515), CSng(-22.70895))))
        Assert.False(Le(Function() PointInPolygon_Coord(gStrDefPolingono, CSng(Amostras(2, 1)), CSng(Amostras(2, 0)))))
        ' Reopened, the window shows the polygon closed.
        Executa(Sub()
                    frm.Close()
                    EvdaVia.My.MyProject.Forms.frmMain._tbToolBar_RecortePoligono.PerformClick()
                End Sub)
        frm = Le(Function() EvdaVia.My.MyProject.Forms.frmMontaPoligono)
        Assert.True(Le(Function() frm.chkMontarPoligono.Checked AndAlso Not frm.cmdFecharPoli.Enabled))
        Assert.Equal(4, Tabela().Count)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub PoligonoEmUtmGravaTambemGraus()
        Dim frm = AbrePoligono(3)
        ' Sample 1 is the northernmost, on the plot area's top edge.
        Monta(frm, Ponto(frm, 0), Ponto(frm, -1, 0.9, 0.2), Ponto(frm, -1, 0.8, 0.9), Ponto(frm, -1, 0.1, 0.8))
        Executa(Sub() frm.cmdFecharPoli.PerformClick())
        Dim linhas = Tabela()
        Assert.Equal(4, linhas.Count)
        Perto(Amostras(0, 2), linhas(0)(0), 0.1)
        Perto(Amostras(0, 3), linhas(0)(1), 0.1)
        Perto(Amostras(0, 1), linhas(0)(2), 0.000003)
        Perto(Amostras(0, 0), linhas(0)(3), 0.000003)
        For Each linha As Double() In linhas
            Assert.Equal(linha(0), linha(4))
            Assert.Equal(linha(1), linha(5))
        Next
        Assert.True(Le(Function() gobjFileStatus.Modified))
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub FecharComDoisVerticesDaAMensagemENaoGrava()
        Dim frm = AbrePoligono(1)
        Monta(frm, Ponto(frm, 0), Ponto(frm, 1))
        Executa(Sub() frm.cmdFecharPoli.PerformClick())
        Assert.Equal("São necessários pelos menos 3 pontos para formar um polígono!", Assert.Single(Mensagens))
        Assert.Empty(Tabela())
        Assert.True(Le(Function() gStrDefPolingono Is Nothing AndAlso frm.cmdFecharPoli.Enabled))
    End Sub

    <Fact>
    Public Sub DesmarcarMontarPoligonoApagaATabela()
        Dim frm = AbrePoligono(1)
        Monta(frm, Ponto(frm, 0), Ponto(frm, 1), Ponto(frm, -1, 0.8, 0.9))
        Executa(Sub() frm.cmdFecharPoli.PerformClick())
        Assert.Equal(3, Tabela().Count)
        Executa(Sub() frm.chkMontarPoligono.Checked = False)
        Assert.Empty(Tabela())
        Assert.True(Le(Function() gStrDefPolingono Is Nothing))
        ' A click with the box unchecked adds no vertex.
        Mouse(frm, Ponto(frm, 0))
        Assert.True(Le(Function() gStrDefPolingono Is Nothing))
    End Sub

    <Fact>
    Public Sub CalcularDistanciaEntreDoisCliques()
        Dim frm = AbrePoligono(1)
        Executa(Sub() frm.chkCalcDist.Checked = True)
        Mouse(frm, Ponto(frm, 0))
        Assert.Equal("", Le(Function() frm.lblComp.Text))
        Mouse(frm, Ponto(frm, 1))
        ' Samples 1 and 2 lie 15.456 m apart (cs2cs); a pixel and the Single fields give under a metre.
        Dim strTexto As String = Le(Function() frm.lblComp.Text)
        Assert.EndsWith(" m", strTexto)
        Assert.InRange(CDbl(strTexto.Replace(" m", "")), 14.5, 16.5)
        ' A third click drops the pair and its button-up starts the next one: the plot's centre to
        ' sample 1 is about 7 m.
        Mouse(frm, Ponto(frm, -1, 0.5, 0.5))
        Mouse(frm, Ponto(frm, 0))
        Assert.InRange(CDbl(Le(Function() frm.lblComp.Text).Replace(" m", "")), 6, 8)
    End Sub

    <Fact>
    Public Sub LeituraDoMouseMostraAsCoordenadas()
        Dim frm = AbrePoligono(1)
        Dim p As Point = Ponto(frm, 1)
        ' Read in the same turn of the UI thread, before a move of the real pointer can come in.
        Dim textos As String() = Le(Function()
                                        Mouse(frm, p, False)
                                        Return {frm.Text, frm.lblLat.Text, frm.lblLong.Text}
                                    End Function)
        Assert.Equal("Coordenadas X: -47.6351  Y: -22.7089", textos(0))
        ' 22°42.5365'S and 47°38.1052'W: seconds 32.19 and 6.31, within a pixel.
        Assert.StartsWith("22°42'", textos(1))
        Assert.EndsWith("""S", textos(1))
        Assert.InRange(Val(textos(1).Substring(6)), 32.1, 32.3)
        Assert.StartsWith("47°38'", textos(2))
        Assert.EndsWith("""W", textos(2))
        Assert.InRange(Val(textos(2).Substring(6)), 6.2, 6.4)
    End Sub

End Class
