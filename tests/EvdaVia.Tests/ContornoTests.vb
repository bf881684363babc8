''' <summary>
''' Contour view and IC 3D: the grid worker (frmMain.GradeIC), frmGraficoIC_3D and the areas per IC
''' range (frmTotalAreasRanges), run from the toolbar as the program runs them.
''' </summary>
Public Class ContornoTests
    Implements IDisposable

    ' Five samples in a 100 m square: easting, northing, RP_Calc (MPa); at no grid point of a 3 x 3
    ' grid do the 4th and 5th nearest lie at the same distance. West and south: the longitude and
    ' latitude numbers fall as easting and northing grow.
    Private Shared ReadOnly mAmostras As Double(,) = {{500000, 7490000, 0.5}, {500100, 7490020, 1.5},
                                                      {500020, 7490100, 2.5}, {500090, 7490080, 3.5},
                                                      {500030, 7490040, 2.2}}

    ' IC of the 3 x 3 grid (PosY outer, PosX inner; 50 m steps from 500000, 7490000) by the method of
    ' frmMain.GradeIC, worked by hand: the 4 nearest samples, IC = sum(IC * D) / sum(D). At the first
    ' point: 0.5 at D 0, 2.2 at 50, 1.5 and 2.5 at 101.98 give (0 + 110 + 152.97 + 254.95) / 253.96.
    Private Shared ReadOnly mGrade As Double() = {2.039376, 2.173024, 1.918428, 2.436536, 2.420533, 2.413574, 2.041928, 2.204735, 2.189324}

    ' The user's ranges as the program has them, put back after each test.
    Private ReadOnly mFaixas As RangesIC = Le(Function() gStrucUserRangesIC)
    Private ReadOnly mQtdeFaixas As Short = Le(Function() gStructPreferencia.TotalDeRangesDefinidos)

    ''' <summary>
    ''' Loads the seed as an upload leaves the file, adds copies of its samples 1 and 2 (readings
    ''' too) as 4 and 5 and puts the five at the known places with the known RP_Calc; a pDiv by pDiv
    ''' grid, 4 neighbours, no polygon and nothing calculated.
    ''' </summary>
    Friend Shared Sub GravaAmostras(ByVal pDiv As Integer)
        AmostrasTeste.Carrega()
        Executa(Sub()
                    For Each filho As Form In EvdaVia.My.MyProject.Forms.frmMain.MdiChildren
                        filho.Close()
                    Next
                    Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & gstrAppPath.Replace("\", "/") & "EvdaVia_Trab.mdb"), cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
                        cn.Open()
                        cmd.CommandText = "DELETE FROM SettingsGraficoIsolinhas;" &
                            "CREATE TEMP TABLE a AS SELECT * FROM Amostragens WHERE Index_Amostra < 3;" &
                            "UPDATE a SET Index_Amostra = Index_Amostra + 3, NomePonto = 'Aquis: ' || (Index_Amostra + 3); INSERT INTO Amostragens SELECT * FROM a;" &
                            "CREATE TEMP TABLE q AS SELECT * FROM Aquisicoes WHERE Index_Amostra < 3;" &
                            "UPDATE q SET Index_Amostra = Index_Amostra + 3; INSERT INTO Aquisicoes SELECT * FROM q;"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "UPDATE Amostragens SET UTM_Easting = @e, UTM_Northing = @n, RP_Calc = @rp," &
                            " Longitude_Num = 47.381 - (@e - 500000) / 250000.0, Latitude_Num = 22.4256 - (@n - 7490000) / 250000.0 WHERE Index_Amostra = @i"
                        For i As Integer = 0 To mAmostras.GetUpperBound(0)
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@e", mAmostras(i, 0))
                            cmd.Parameters.AddWithValue("@n", mAmostras(i, 1))
                            cmd.Parameters.AddWithValue("@rp", mAmostras(i, 2))
                            cmd.Parameters.AddWithValue("@i", i + 1)
                            cmd.ExecuteNonQuery()
                        Next
                    End Using
                    gintQtdeDivX = pDiv
                    gintQtdeDivY = pDiv
                    gintNumVizihos = 4
                    gStrDefPolingono = Nothing
                    gStructPreferencia.TipoCoordenadas = 1
                End Sub)
        Mensagens.Clear()
    End Sub

    ''' <summary>
    ''' Clicks a toolbar button and waits until the grid worker has finished.
    ''' </summary>
    Friend Shared Sub ClicaEEspera(ByVal pBotao As Func(Of ToolStripButton))
        Executa(Sub() pBotao().PerformClick())
        Espera()
    End Sub

    Private Shared Sub Espera()
        Dim limite As Date = Now.AddSeconds(120)
        Do While Le(Function() EvdaVia.My.MyProject.Forms.frmMain.bgwThreadFillGraficoIso.IsBusy)
            Assert.True(Now < limite, "worker still busy")
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    Private Shared Sub Perto(ByVal pEsperado As Double, ByVal pValor As Double)
        Assert.InRange(pValor, pEsperado - 0.000005, pEsperado + 0.000005)
    End Sub

    Private Shared Function Principal() As frmMain
        Return EvdaVia.My.MyProject.Forms.frmMain
    End Function

    Private Shared Function Grafico() As frmGraficoIC_3D
        Return EvdaVia.My.MyProject.Forms.frmGraficoIC_3D
    End Function

    Private Shared Function Superficie() As NMeshSurfaceSeries
        Return CType(Grafico().Chartcontrol.Charts(0).Series(0), NMeshSurfaceSeries)
    End Function

    ''' <summary>
    ''' A polygon in UTM (TipoCoordenadas 1) round the two western grid columns (x up to 60 m).
    ''' </summary>
    Private Shared Sub PoligonoOeste()
        Dim pol(3) As CoordPoligono
        pol(0).XCoordUTM = 499990 : pol(0).YCoordUTM = 7489990
        pol(1).XCoordUTM = 500060 : pol(1).YCoordUTM = 7489990
        pol(2).XCoordUTM = 500060 : pol(2).YCoordUTM = 7490110
        pol(3).XCoordUTM = 499990 : pol(3).YCoordUTM = 7490110
        gStrDefPolingono = pol
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Executa(Sub()
                    For Each filho As Form In Principal().MdiChildren
                        filho.Close()
                    Next
                    gStrucUserRangesIC = mFaixas
                    gStructPreferencia.TotalDeRangesDefinidos = mQtdeFaixas
                    gStrDefPolingono = Nothing
                    gintQtdeDivX = 20
                    gintQtdeDivY = 20
                End Sub)
        Resposta = DialogResult.OK
    End Sub

    <Fact>
    Public Sub IsolinhasComputesGridAndShowsItFromTheTop()
        GravaAmostras(3)
        ClicaEEspera(Function() Principal()._tbToolBar_Isolinhas)

        Dim grade = AmostrasTeste.Coluna("SELECT PosX || ',' || PosY || ',' || UTM_Easting || ',' || UTM_Northing || ',' || IC FROM Coord_Final WHERE Original = 0 ORDER BY [Index]")
        Assert.Equal(9, grade.Count)
        For k As Integer = 0 To 8
            Dim v As String() = CStr(grade(k)).Split(","c)
            Assert.Equal(New Double() {k Mod 3, k \ 3, 500000 + 50 * (k Mod 3), 7490000 + 50 * (k \ 3)}, New Double() {v(0), v(1), v(2), v(3)})
            Perto(mGrade(k), CDbl(v(4)))
        Next
        ' The samples follow as Original rows; the extent and the finished settings are kept.
        Assert.Equal(New Object() {0.5, 1.5, 2.5, 3.5, 2.2}, AmostrasTeste.Coluna("SELECT IC FROM Coord_Final WHERE Original = -1 ORDER BY [Index]").ToArray())
        Assert.Equal(New Object() {"0.0,0.0,500000.0,7490000.0", "100.0,100.0,500100.0,7490100.0"}, AmostrasTeste.Coluna("SELECT Xm || ',' || Ym || ',' || UTM_Easting || ',' || UTM_Northing FROM Plot_MaxMin").ToArray())
        Assert.Equal(New Object() {"3,3,-1"}, AmostrasTeste.Coluna("SELECT QtdeDivX || ',' || QtdeDivY || ',' || Concluido FROM SettingsGraficoIsolinhas").ToArray())

        Executa(Sub()
                    Assert.False(Principal().MGE_CheckIsFormOpened("frmPrgProcessImage"))
                    Assert.True(Grafico().Visible)
                    Assert.Equal(PredefinedProjection.Top, Grafico().Chartcontrol.Charts(0).Projection.Tipo)
                    Assert.True(Grafico().DrawFlatCheck.Checked)
                    Assert.False(Principal()._tbToolBar_Isolinhas.Enabled)
                    ' Each grid point is a cell of the surface, coloured by the user's ranges.
                    Perto(mGrade(5), Superficie().Data.Y(2, 1))
                    Assert.Equal(500100.0, Superficie().Data.X(2, 1))
                    Assert.Equal(7490050.0, Superficie().Data.Z(2, 1))
                    Assert.Equal(8, Superficie().Palette.Valores.Count)
                    Grafico().Close()
                    Assert.True(Principal()._tbToolBar_Isolinhas.Enabled)
                    ' With the grid done for these settings, the next click shows it without the worker.
                    Principal()._tbToolBar_Isolinhas.PerformClick()
                    Assert.False(Principal().bgwThreadFillGraficoIso.IsBusy)
                    Assert.True(Grafico().Visible)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub IsolinhasWithMoreNeighboursThanSamplesUsesThemAll()
        GravaAmostras(3)
        Executa(Sub() gintNumVizihos = 6)
        ClicaEEspera(Function() Principal()._tbToolBar_Isolinhas)
        ' The first grid point takes all five: 2.2 at D 50, 1.5 and 2.5 at 101.98, 3.5 at 120.42.
        Perto(2.509177, CDbl(AmostrasTeste.Coluna("SELECT IC FROM Coord_Final WHERE Original = 0 ORDER BY [Index]")(0)))
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub IsolinhasLeavesOutsideThePolygonBlank()
        GravaAmostras(3)
        Executa(Sub() PoligonoOeste())
        ClicaEEspera(Function() Principal()._tbToolBar_Isolinhas)

        Executa(Sub()
                    Dim cor As Color
                    For k As Integer = 0 To 8
                        Dim valor As Double = Superficie().Data.Y(k Mod 3, k \ 3)
                        If k Mod 3 = 2 Then
                            Assert.Equal(-2.0, valor)
                            Assert.False(Superficie().CorDoValor(valor, cor))
                        Else
                            Perto(mGrade(k), valor)
                            Assert.True(Superficie().CorDoValor(valor, cor))
                        End If
                    Next
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub DrawingModeFollowsTheFormsCombosAndChecks()
        GravaAmostras(3)
        ClicaEEspera(Function() Principal()._tbToolBar_Isolinhas)

        Executa(Sub()
                    Dim frm As frmGraficoIC_3D = Grafico()
                    ' As the form opens: zone fill, no frame, banded palette of the 4 ranges.
                    Assert.Equal(SurfaceFillMode.Zone, Superficie().FillMode)
                    Assert.Equal(SurfaceFrameMode.None, Superficie().FrameMode)
                    Assert.False(frm.frameColorModeCombo.Enabled)
                    frm.fillModeCombo.SelectedIndex = 0
                    Assert.Equal(SurfaceFillMode.None, Superficie().FillMode)
                    Assert.False(frm.smoothShadingCheck.Enabled)
                    frm.fillModeCombo.SelectedIndex = 1
                    Assert.Equal(SurfaceFillMode.Uniform, Superficie().FillMode)
                    frm.frameModeCombo.SelectedIndex = 2
                    Assert.Equal(SurfaceFrameMode.Contour, Superficie().FrameMode)
                    Assert.True(frm.frameColorModeCombo.Enabled)
                    frm.frameColorModeCombo.SelectedIndex = 1
                    Assert.Equal(SurfaceFrameColorMode.Uniform, Superficie().FrameColorMode)
                    frm.frameColorModeCombo.SelectedIndex = 2
                    Assert.Equal(SurfaceFrameColorMode.Zone, Superficie().FrameColorMode)
                    ' Smooth palette: one stop per range, blended; unchecked: two stops per range.
                    frm.SmoothPaletteCheck.Checked = True
                    Assert.True(Superficie().SmoothPalette)
                    Assert.Equal(4, Superficie().Palette.Valores.Count)
                    Assert.Equal("<zone_value>", Superficie().Legend.Format)
                    frm.SmoothPaletteCheck.Checked = False
                    Assert.Equal(8, Superficie().Palette.Valores.Count)
                    frm.DrawFlatCheck.Checked = False
                    Assert.False(Superficie().DrawFlat)
                    Assert.False(frm.positionModeCombo.Enabled)
                    frm.DrawFlatCheck.Checked = True
                    frm.positionModeCombo.SelectedIndex = 2
                    Assert.Equal(SurfacePositionMode.CustomValue, Superficie().PositionMode)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub IC3DShowsTheGridIn3DAndMouseMovesFillTheCoordinates()
        GravaAmostras(3)
        ClicaEEspera(Function() Principal()._tbToolBar_IC_3D)

        Executa(Sub()
                    Dim frm As frmGraficoIC_3D = Grafico()
                    Assert.Equal(PredefinedProjection.Isometric1, frm.Chartcontrol.Charts(0).Projection.Tipo)
                    Assert.False(frm.DrawFlatCheck.Checked)
                    Assert.False(Principal()._tbToolBar_IC_3D.Enabled)
                    Perto(mGrade(4), Superficie().Data.Y(1, 1))
                    ' The zone comes from the sample picked in the RP graph (sample 1, 23K, as it opens).
                    Principal()._tbToolBar_Grafico.PerformClick()
                    Dim centro As New MouseEventArgs(MouseButtons.None, 0, frm.Chartcontrol.Width \ 2, frm.Chartcontrol.Height \ 2, 0)
                    frm.OnChartMouseMove(frm.Chartcontrol, centro)
                    Assert.InRange(CDbl(frm.lblEast.Text), 500000.0, 500100.0)
                    Assert.InRange(CDbl(frm.lblNorth.Text), 7490000.0, 7490100.0)
                    Assert.Matches("^22°4[12]'.*S$", frm.lblLat.Text)
                    Assert.Matches("^(44°59'|45°00').*W$", frm.lblLong.Text)
                    Assert.Equal("23K", frm.lblZone.Text)
                    ' Off the surface the labels are cleared.
                    frm.OnChartMouseMove(frm.Chartcontrol, New MouseEventArgs(MouseButtons.None, 0, 2, 2, 0))
                    Assert.Equal("", frm.lblEast.Text & frm.lblNorth.Text & frm.lblLat.Text & frm.lblLong.Text & frm.lblZone.Text)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub CalcularAreaGivesAreaAndShareOfEachRange()
        GravaAmostras(3)
        Executa(Sub()
                    gStructPreferencia.TotalDeRangesDefinidos = 4
                    gStrucUserRangesIC.Range1Min = 0 : gStrucUserRangesIC.Range1Max = 2
                    gStrucUserRangesIC.Range2Min = 2 : gStrucUserRangesIC.Range2Max = 2.2
                    gStrucUserRangesIC.Range3Min = 2.2 : gStrucUserRangesIC.Range3Max = 2.4
                    gStrucUserRangesIC.Range4Min = 2.4 : gStrucUserRangesIC.Range4Max = 10
                End Sub)
        ClicaEEspera(Function() Principal()._tbToolBar_Isolinhas)

        ' Cell: 100 / 3 by 100 / 3 m = 1111.11 m2. Whole field: 1, 4, 1 and 3 cells per range.
        Dim areas = Function() Le(Function()
                                      Grafico().cmdCalcArea.PerformClick()
                                      Dim linhas = EvdaVia.My.MyProject.Forms.frmTotalAreasRanges.dgAreaTotalRanges.Rows
                                      Dim valores As New List(Of Double)
                                      For r As Integer = 0 To 3
                                          valores.Add(CDbl(linhas(r).Cells(4).Value))
                                          valores.Add(CDbl(linhas(r).Cells(5).Value))
                                      Next
                                      EvdaVia.My.MyProject.Forms.frmTotalAreasRanges.Close()
                                      Return valores.ToArray()
                                  End Function)
        Assert.Equal(New Double() {1111.11, 11.11, 4444.44, 44.44, 1111.11, 11.11, 3333.33, 33.33}, areas())
        ' Within the polygon only the two western columns count: 0, 3, 1 and 2 cells.
        Executa(Sub() PoligonoOeste())
        Assert.Equal(New Double() {0, 0, 3333.33, 50, 1111.11, 16.67, 2222.22, 33.33}, areas())
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub SecondRunWhileBusyIsRefusedAndCancelStopsTheWorker()
        GravaAmostras(100)
        Executa(Sub() Principal()._tbToolBar_Isolinhas.PerformClick())
        Executa(Sub()
                    Assert.True(Principal().bgwThreadFillGraficoIso.IsBusy)
                    Principal()._tbToolBar_IC_3D.PerformClick()
                    Assert.Equal(2, Principal().fbytTipoGraficoIC)
                End Sub)
        Assert.Equal(New String() {GetStrings(432)}, Mensagens.ToArray())
        Executa(Sub() EvdaVia.My.MyProject.Forms.frmPrgProcessImage.cmdCancelar.PerformClick())
        Espera()

        Executa(Sub()
                    Assert.False(Principal().MGE_CheckIsFormOpened("frmGraficoIC_3D"))
                    Assert.False(Principal().MGE_CheckIsFormOpened("frmPrgProcessImage"))
                    Assert.True(Principal()._tbToolBar_Isolinhas.Enabled)
                    Assert.True(Principal().mnuGrafico.Enabled)
                End Sub)
        ' Nothing is marked finished, so the next run computes the grid again.
        Assert.Empty(AmostrasTeste.Coluna("SELECT * FROM SettingsGraficoIsolinhas"))
        Assert.Empty(AmostrasTeste.Coluna("SELECT IC FROM Coord_Final WHERE Original = 0 AND IC IS NOT NULL"))
    End Sub

    <Fact>
    Public Sub IsolinhasNeedsFourSamples()
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        Executa(Sub() Principal()._tbToolBar_Isolinhas.PerformClick())
        Assert.False(Le(Function() Principal().bgwThreadFillGraficoIso.IsBusy))
        Assert.Equal(New String() {GetStrings(501)}, Mensagens.ToArray())
    End Sub

End Class
