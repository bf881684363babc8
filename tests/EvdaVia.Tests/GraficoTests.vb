''' <summary>
''' Sample map (frmAmostra), RP-by-depth graph (frmGraficoAquisicao) and coordinate change
''' (frmChangeCoord), on the samples of tests/Data/amostras.sql.
''' </summary>
Public Class GraficoTests
    Implements IDisposable

    ''' <summary>
    ''' Each Func fetches the default form instance at the moment of the call. A form the
    ''' application closes and reopens is therefore always read afresh, never through a disposed
    ''' reference.
    ''' </summary>
    Private Shared ReadOnly Principal As Func(Of frmMain) = Function() EvdaVia.My.MyProject.Forms.frmMain
    Private Shared ReadOnly Mapa As Func(Of frmAmostra) = Function() EvdaVia.My.MyProject.Forms.frmAmostra
    Private Shared ReadOnly Grafico As Func(Of frmGraficoAquisicao) = Function() EvdaVia.My.MyProject.Forms.frmGraficoAquisicao

    ''' <summary>
    ''' Closes the chart windows, puts the seed samples in the work file as after an upload, the file
    ''' not yet changed, and sets the given preferences.
    ''' </summary>
    Private Sub Amostras(Optional ByVal pTipoCoordenadas As Short = 1, Optional ByVal pUnPressao As Short = 1)
        ' Fecha runs first so no map or graph from an earlier test stays open over the reloaded
        ' samples.
        Executa(AddressOf Fecha)
        AmostrasTeste.Carrega()
        Executa(Sub()
                    ' Sub_IndicarMudanca(False) marks the file unmodified, so tests that check
                    ' gobjFileStatus.Modified start from False.
                    Principal().Sub_IndicarMudanca(False)
                    ' Only the first call in a test saves the preferences. A test that calls
                    ' Amostras twice still has the original values restored in Dispose, not those
                    ' set by its first call.
                    If mPreferencias Is Nothing Then mPreferencias = {Mod_Geral.gStructPreferencia.TipoCoordenadas, Mod_Geral.gStructPreferencia.UnPressao}
                    Mod_Geral.gStructPreferencia.TipoCoordenadas = pTipoCoordenadas
                    Mod_Geral.gStructPreferencia.UnPressao = pUnPressao
                    ' Graph type 0 undoes a line or scatter choice left by an earlier test.
                    Mod_Geral.gStrucGraficoAquisicao.TipoGrafico = 0
                End Sub)
        ' Cleared after loading, so only messages raised by the test's own actions are counted.
        Mensagens.Clear()
    End Sub

    ''' <summary>
    ''' Holds TipoCoordenadas then UnPressao as they were before the test. It is Nothing while
    ''' Amostras has not run, and Dispose then restores nothing.
    ''' </summary>
    Private mPreferencias As Short()

    ''' <summary>
    ''' Closes the chart windows after each test and puts the preferences and the answer back.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit creates one instance per test and disposes it afterwards. Resposta is set back to
        ' OK even when a test failed between setting Yes and resetting it.
        Programa.Resposta = DialogResult.OK
        Executa(Sub()
                    Fecha()
                    If mPreferencias IsNot Nothing Then
                        Mod_Geral.gStructPreferencia.TipoCoordenadas = mPreferencias(0)
                        Mod_Geral.gStructPreferencia.UnPressao = mPreferencias(1)
                    End If
                End Sub)
    End Sub

    Private Shared Sub Fecha()
        For Each nome In {"frmGraficoAquisicao", "frmAmostra"}
            ' The check comes first because Application.OpenForms returns Nothing for a name that
            ' is not open.
            If Principal().MGE_CheckIsFormOpened(nome) Then Application.OpenForms(nome).Close()
        Next
    End Sub

    Private Shared Function Valor(ByVal pSql As String) As Object
        ' Returns the first field of the first row, or Nothing when there is no row. The deletion
        ' tests rely on that Nothing.
        Dim rs = Mod_Geral.gdbTrab.OpenRecordset(pSql, DAO.RecordsetTypeEnum.dbOpenDynaset)
        Valor = If(rs.EOF, Nothing, rs.Fields(0).Value)
        rs.Close()
    End Function

    Private Shared Function Serie(ByVal pGrafico As VBChartWin) As Series
        ' Every chart in these tests is read through its first series drawing.
        Return pGrafico.Chart.GetSeriesDrawing(0).GetSeries()
    End Function

    ''' <summary>
    ''' The pixel of data point pPonto of the chart's first series.
    ''' </summary>
    Private Shared Function Pixel(ByVal pGrafico As VBChartWin, ByVal pPonto As Integer) As Point
        Dim s = Serie(pGrafico)
        ' Adding the grid's location to the axis transform turns data values into control pixels,
        ' so the synthetic mouse events land on the data point itself.
        Return New Point(CInt(pGrafico.Chart.Grid.Location.X + pGrafico.Chart.Grid.AxisX.TransformPoint(s.GetValue(SeriesComponent.X, pPonto))),
                         CInt(pGrafico.Chart.Grid.Location.Y + pGrafico.Chart.Grid.AxisY.TransformPoint(s.GetValue(SeriesComponent.Y, pPonto))))
    End Function

    ''' <summary>
    ''' Hands the chart control a mouse event as the window system does (OnMouseMove/Down/Up).
    ''' </summary>
    Private Shared Sub Rato(ByVal pGrafico As VBChartWin, ByVal pEvento As String, ByVal pBotao As MouseButtons, ByVal p As Point)
        ' OnMouseMove, OnMouseDown and OnMouseUp are protected members of Control, so reflection
        ' calls them on the chart directly. Move passes 0 clicks, Down and Up pass 1.
        GetType(Control).GetMethod("OnMouse" & pEvento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(pGrafico, {New MouseEventArgs(pBotao, If(pEvento = "Move", 0, 1), p.X, p.Y, 0)})
    End Sub

    Private Shared Function Dica(ByVal pGrafico As VBChartWin) As String
        ' The chart adds the annotation named HoverAnnotation while a tooltip is shown. Nothing
        ' means no tooltip is displayed.
        Dim a = pGrafico.Chart.AnnotationList.Find(Function(x) x.Name = "HoverAnnotation")
        Return If(a Is Nothing, Nothing, a.Text)
    End Function

    ' ---- The jobs ----

    <Fact>
    Public Sub GraficoButtonShowsMapOfSamplesAndGraphOfFirst()
        Amostras()
        Executa(Sub()
                    ' The toolbar button opens both the map and the graph of the first sample, and
                    ' disables mnuGrafico while the map is open.
                    Principal()._tbToolBar_Grafico.PerformClick()
                    Assert.False(Principal().mnuGrafico.Enabled)
                    Dim pontos = Serie(Mapa().VbChartWin1)
                    Assert.Equal(3, pontos.DataPointCount(SeriesComponent.Y))
                    ' In degrees mode (TipoCoordenadas 1), the map puts latitude on Y and
                    ' longitude on X, one point per sample in index order.
                    Assert.Equal(CDbl(Valor("SELECT Latitude_Decimal FROM Amostragens WHERE Index_Amostra = 3")), pontos.GetValue(SeriesComponent.Y, 2))
                    Assert.Equal(CDbl(Valor("SELECT Longitude_Decimal FROM Amostragens WHERE Index_Amostra = 3")), pontos.GetValue(SeriesComponent.X, 2))
                    Dim g = Grafico()
                    Assert.True(g.Visible)
                    Assert.Equal(3, g.cmbNumPonto.Items.Count)
                    Assert.Equal(0, g.cmbNumPonto.SelectedIndex)
                    Assert.Equal("Aquis: 1", g.cmbNomePonto.Text)
                    Dim rp = Serie(g.VbChartWin1)
                    ' Sample 1 has 16 readings every 25 mm, from depth 0 down to -375 = -25 × 15.
                    Assert.Equal(16, rp.DataPointCount(SeriesComponent.Y))
                    Assert.Equal(-375.0, rp.GetValue(SeriesComponent.Y, 15))
                    Assert.Equal(CDbl(Valor("SELECT RP_Pa FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 1")), rp.GetValue(SeriesComponent.X, 0))
                    ' The grid has one column per reading plus column 0 for row labels: 16 + 1 =
                    ' 17 here, and 18 + 1 = 19 for sample 2.
                    Assert.Equal(17, g.dgAquisicao.ColumnCount)
                    Assert.Equal("16", g.lblNumAqui.Text)
                    ' Closing the map enables the menu item and the toolbar button again.
                    Mapa().Close()
                    Assert.True(Principal().mnuGrafico.Enabled)
                    Assert.True(Principal()._tbToolBar_Grafico.Enabled)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub PickSampleByNumberOrByName()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim g = Grafico()
                    ' Index 2 selects sample 3, which has 20 readings spaced 20 mm apart.
                    g.cmbNumPonto.SelectedIndex = 2
                    Assert.Equal("Aquis: 3", g.cmbNomePonto.Text)
                    Assert.Equal("20", g.lblNumAqui.Text)
                    Assert.Equal("20[mm]", g.lblInterAquis.Text)
                    Assert.Equal(20, Serie(g.VbChartWin1).DataPointCount(SeriesComponent.Y))
                    ' Picking by name moves the number list to the same sample.
                    g.cmbNomePonto.SelectedIndex = 1
                    Assert.Equal(2, CInt(g.cmbNumPonto.SelectedItem))
                    Assert.Equal(18, Serie(g.VbChartWin1).DataPointCount(SeriesComponent.Y))
                    Assert.Equal(19, g.dgAquisicao.ColumnCount)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub HoverPointOfGraphShowsItsTooltipForTwoSeconds()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim c = Grafico().VbChartWin1
                    ' Point 2 of sample 1 lies at depth -50 = 2 × -25, which the tooltip shows
                    ' after the RP value.
                    Rato(c, "Move", MouseButtons.None, Pixel(c, 2))
                    Assert.Equal("RP: " & Serie(c).GetValue(SeriesComponent.X, 2).ToString & "; Prof: -50", Dica(c))
                End Sub)
        ' The wait runs outside Executa and exceeds the two seconds the tooltip lasts. Le then
        ' reads whether it is gone.
        Threading.Thread.Sleep(2500)
        Assert.Null(Le(Function() Dica(Grafico().VbChartWin1)))
    End Sub

    <Fact>
    Public Sub ClickPointOnMapOpensItsGraph()
        Amostras()
        Executa(Sub()
                    Mapa().Show()
                    Dim c = Mapa().VbChartWin1
                    Dim p = Pixel(c, 2)
                    Rato(c, "Move", MouseButtons.None, p)
                    ' Hovering stores the point's index in gStructPosAmostra.DataPoint. The click
                    ' then opens that point's sample: index 2 is sample 3.
                    Assert.Equal(2S, Mod_Geral.gStructPosAmostra.DataPoint)
                    Rato(c, "Down", MouseButtons.Left, p)
                    Rato(c, "Up", MouseButtons.Left, p)
                    Assert.True(Grafico().Visible)
                    Assert.Equal(3, CInt(Grafico().cmbNumPonto.SelectedItem))
                    Assert.Equal("20", Grafico().lblNumAqui.Text)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub RightDragZoomsMapAndZoomOutRestoresIt()
        Amostras()
        Executa(Sub()
                    Mapa().Show()
                    Dim c = Mapa().VbChartWin1
                    Dim x = c.Chart.Grid.AxisX, y = c.Chart.Grid.AxisY
                    Dim antes = {x.MinAxisValueUser, x.MaxAxisValueUser, y.MinAxisValueUser, y.MaxAxisValueUser}
                    ' a and b are the pixels of points 0 and 1, so a right drag between them
                    ' should zoom to the box they span.
                    Dim a = Pixel(c, 0), b = Pixel(c, 1)
                    Rato(c, "Down", MouseButtons.Right, a)
                    Rato(c, "Move", MouseButtons.Right, b)
                    Rato(c, "Up", MouseButtons.Right, b)
                    Dim s = Serie(c)
                    ' The box's limits come out ordered. X runs from point 0 to point 1, while Y
                    ' takes point 1's value as minimum and point 0's as maximum.
                    Assert.Equal(CDbl(s.GetValue(SeriesComponent.X, 0)), x.MinAxisValueUser, 5)
                    Assert.Equal(CDbl(s.GetValue(SeriesComponent.X, 1)), x.MaxAxisValueUser, 5)
                    Assert.Equal(CDbl(s.GetValue(SeriesComponent.Y, 1)), y.MinAxisValueUser, 5)
                    Assert.Equal(CDbl(s.GetValue(SeriesComponent.Y, 0)), y.MaxAxisValueUser, 5)
                    ' The zoomed width is less than half of the full width.
                    Assert.True(x.MaxAxisValueUser - x.MinAxisValueUser < (antes(1) - antes(0)) / 2)
                    Mapa().ZoomOut.PerformClick()
                    ' ZoomOut restores exactly the user limits the map had before the drag.
                    Assert.Equal(antes, {x.MinAxisValueUser, x.MaxAxisValueUser, y.MinAxisValueUser, y.MaxAxisValueUser})
                End Sub)
    End Sub

    <Fact>
    Public Sub ScatterAndLineOptionsSwitchTheGraph()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim g = Grafico()
                    ' The line chart is the default. The global graph type stores 1 for line and 2
                    ' for scatter.
                    Assert.True(g.optLinha2d.Checked)
                    Assert.Equal(ChartType.LineXY2D, g.VbChartWin1.Chart.ChartType)
                    g.optScatter.PerformClick()
                    Assert.Equal(ChartType.Scatter2D, g.VbChartWin1.Chart.ChartType)
                    Assert.Equal(2S, Mod_Geral.gStrucGraficoAquisicao.TipoGrafico)
                    g.optLinha2d.PerformClick()
                    Assert.Equal(ChartType.LineXY2D, g.VbChartWin1.Chart.ChartType)
                    Assert.Equal(1S, Mod_Geral.gStrucGraficoAquisicao.TipoGrafico)
                    ' Switching the chart type keeps all 16 points of the sample.
                    Assert.Equal(16, Serie(g.VbChartWin1).DataPointCount(SeriesComponent.Y))
                End Sub)
    End Sub

    <Fact>
    Public Sub EditUpdateSavesReadingsMarksFileChangedAndRecalculatesRP()
        Amostras()
        Dim rpAntes As Object = Nothing
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    ' RP_Calc is read before the edit, to compare with the recalculated value
                    ' afterwards.
                    rpAntes = Valor("SELECT RP_Calc FROM Amostragens WHERE Index_Amostra = 1")
                    Dim g = Grafico()
                    g.CmdEditar.PerformClick()
                    Assert.False(g.dgAquisicao.ReadOnly)
                    ' Grid column 3 is reading 3, because column 0 holds the row labels. The
                    ' queries below confirm this through Index_Registro = 3.
                    g.dgAquisicao.Rows(0).Cells(3).Value = "2.5"
                    g.txtNomePonto.Text = "Canto norte"
                    g.cmdAtualizar.PerformClick()
                    Assert.Equal(2.5, CDbl(Valor("SELECT RP_Pa FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 3")))
                    ' RP_Kg is saved as RP_Pa × 10.2 = 25.5. The test derives RP_N from RP_Pa ×
                    ' 0.000129 × 1,000,000, rounded to a whole number.
                    Assert.Equal(25.5, CDbl(Valor("SELECT RP_Kg FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 3")))
                    Assert.Equal(Math.Round(2.5 * 0.000129 * 1000000, 0), CDbl(Valor("SELECT RP_N FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 3")))
                    Assert.Equal("Canto norte", Valor("SELECT NomePonto FROM Amostragens WHERE Index_Amostra = 1"))
                    Assert.True(Mod_Comm.gobjFileStatus.Modified)
                    ' The status bar switches to the modified-file text GetStrings(191).
                    Assert.Equal(Mod_Geral.GetStrings(191), Principal().stBarLblStatusFileModify.Text)
                    Assert.True(g.CmdEditar.Enabled)
                    Assert.Equal(2.5, Serie(g.VbChartWin1).GetValue(SeriesComponent.X, 2))
                End Sub)
        ' The RP recalculation runs on bgwThread_CalcRP. IsBusy is polled through Le for up to 100
        ' × 100 ms = 10 s, sleeping outside Executa so the worker can finish.
        For i = 1 To 100
            If Not Le(Function() Principal().bgwThread_CalcRP.IsBusy) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Executa(Sub()
                    ' The mean over the depth window grows by the raise of the one reading in it.
                    Dim n = CInt(Valor("SELECT COUNT(*) FROM Aquisicoes WHERE Index_Amostra = 1 AND Profundidade <> 0"))
                    ' The expected mean is the old RP_Calc plus (2.5 - 1.279) / n, where n counts
                    ' the sample's readings not at depth 0. It is compared to three decimals.
                    Assert.Equal(CDbl(rpAntes) + (2.5 - 1.279) / n, CDbl(Valor("SELECT RP_Calc FROM Amostragens WHERE Index_Amostra = 1")), 3)
                    ' The main window's readings adapter saves an edited reading by its sample and register.
                    Dim tabela = Principal().DsTrabalho1.Aquisicoes
                    Principal().daAquisicao.Fill(tabela)
                    tabela.Rows(1)("RP_Pa") = 3.25
                    ' Update returning 1 means exactly one row was written. The count below
                    ' confirms no other reading received 3.25.
                    Assert.Equal(1, Principal().daAquisicao.Update(tabela))
                    Assert.Equal(3.25, CDbl(Valor("SELECT RP_Pa FROM Aquisicoes WHERE Index_Amostra = " & tabela.Rows(1)("Index_Amostra") & " AND Index_Registro = " & tabela.Rows(1)("Index_Registro"))))
                    Assert.Equal(1, CInt(Valor("SELECT COUNT(*) FROM Aquisicoes WHERE RP_Pa = 3.25")))
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub ExcluirRemovesSampleAndReadingsAndRenumbersTheRest()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Grafico().cmbNumPonto.SelectedIndex = 1
                    ' Yes confirms the deletion, and OK is restored right after so later dialogs
                    ' are not confirmed by accident.
                    Programa.Resposta = DialogResult.Yes
                    Grafico().cmdExcluirAmostra.PerformClick()
                    Programa.Resposta = DialogResult.OK
                    Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM Amostragens")))
                    Assert.Equal(2, CInt(Valor("SELECT MAX(Index_Amostra) FROM Amostragens")))
                    ' Sample 3 moves down to index 2 and keeps its 20 readings, leaving 16 + 20
                    ' readings in all.
                    Assert.Equal("Aquis: 3", Valor("SELECT NomePonto FROM Amostragens WHERE Index_Amostra = 2"))
                    Assert.Equal(20, CInt(Valor("SELECT COUNT(*) FROM Aquisicoes WHERE Index_Amostra = 2")))
                    Assert.Equal(16 + 20, CInt(Valor("SELECT COUNT(*) FROM Aquisicoes")))
                    Assert.Equal(2, Serie(Mapa().VbChartWin1).DataPointCount(SeriesComponent.Y))
                    Assert.Equal(2, Grafico().cmbNumPonto.Items.Count)
                    ' The selection stays at index 1, which now shows the former sample 3.
                    Assert.Equal(1, Grafico().cmbNumPonto.SelectedIndex)
                    Assert.Equal("20", Grafico().lblNumAqui.Text)
                    Assert.True(Mod_Comm.gobjFileStatus.Modified)
                    ' A sample without readings goes too, and the later ones still move down.
                    Mod_Geral.gdbTrab.Execute("DELETE FROM Aquisicoes WHERE Index_Amostra = 1;")
                    Grafico().cmbNumPonto.SelectedIndex = 0
                    Programa.Resposta = DialogResult.Yes
                    Grafico().cmdExcluirAmostra.PerformClick()
                    Programa.Resposta = DialogResult.OK
                    Assert.Equal("Aquis: 3", Valor("SELECT NomePonto FROM Amostragens WHERE Index_Amostra = 1"))
                    Assert.Equal(20, CInt(Valor("SELECT COUNT(*) FROM Aquisicoes WHERE Index_Amostra = 1")))
                End Sub)
        ' One message for each of the two deletions.
        Assert.Equal(2, Mensagens.Count)
    End Sub

    <Fact>
    Public Sub AlterarCoordenadasMovesThePointOnTheMap()
        Amostras()
        Dim erro As Exception = Nothing
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim g = Grafico()
                    g.CmdEditar.PerformClick()
                    ' cmdAlterarLong's click shows frmChangeCoord and returns only once it closes,
                    ' so the dialog's answers are queued first with BeginInvoke and run inside the
                    ' dialog's loop. A failing assert there would not reach the test, so it is
                    ' stored in erro.
                    Principal().BeginInvoke(New MethodInvoker(
                        Sub()
                            Try
                                Dim d = EvdaVia.My.MyProject.Forms.frmChangeCoord
                                Assert.True(d.panDMS.Visible)
                                Assert.Equal(22D, d.nUDM1LatGrau.Value)
                                Assert.Equal("S", d.cmbLat1Dir.SelectedItem)
                                d.nUDM1LatMinuto.Value = 43
                                d.nUDM1LongMinuto.Value = 37
                                d.cmdOk.PerformClick()
                            Catch ex As Exception
                                erro = ex
                            End Try
                        End Sub))
                    ' Returns after the queued code has pressed OK and the dialog has closed.
                    g.cmdAlterarLong.PerformClick()
                    Dim lat = CDbl(Valor("SELECT Latitude_Decimal FROM Amostragens WHERE Index_Amostra = 1"))
                    Dim lon = CDbl(Valor("SELECT Longitude_Decimal FROM Amostragens WHERE Index_Amostra = 1"))
                    ' Only the minutes change, 42 to 43 and 38 to 37. The seconds 31.86 and 6.72
                    ' keep the sample's DMS values, and the comparison uses four decimals.
                    Assert.Equal(-(22 + 43 / 60 + 31.86 / 3600), lat, 4)
                    Assert.Equal(-(47 + 37 / 60 + 6.72 / 3600), lon, 4)
                    Assert.Equal("S", Valor("SELECT Latitude_Orientacao FROM Amostragens WHERE Index_Amostra = 1"))
                    ' The zone is recomputed from the new position.
                    Assert.Equal("23K", Valor("SELECT UTM_Zone FROM Amostragens WHERE Index_Amostra = 1"))
                    Assert.Equal(lat, Serie(Mapa().VbChartWin1).GetValue(SeriesComponent.Y, 0))
                    Assert.Equal(lon, Serie(Mapa().VbChartWin1).GetValue(SeriesComponent.X, 0))
                End Sub)
        ' Rethrows, on the test's side, the failure caught inside the dialog.
        If erro IsNot Nothing Then Throw erro
        Assert.Empty(Mensagens)
    End Sub

    ' ---- The rules they rest on ----

    <Fact>
    Public Sub MapHoverKeepsThePointAndShowsTooltipOnlyOutsideDegreesMode()
        Amostras()
        Executa(Sub()
                    Mapa().Show()
                    Dim c = Mapa().VbChartWin1
                    Rato(c, "Move", MouseButtons.None, Pixel(c, 1))
                    Assert.Equal(1S, Mod_Geral.gStructPosAmostra.DataPoint)
                    ' The hovered point's latitude is stored as a Decimal, so the chart's value is
                    ' converted before comparing.
                    Assert.Equal(CDec(Serie(c).GetValue(SeriesComponent.Y, 1)), Mod_Geral.gStructPosAmostra.Latitude)
                    ' In degrees mode, hovering sets the point but shows no tooltip.
                    Assert.Null(Dica(c))
                End Sub)
        ' TipoCoordenadas 3 is UTM mode: Y holds northings, the top title ends with the zone, and
        ' the tooltip names the point.
        Amostras(pTipoCoordenadas:=3)
        Executa(Sub()
                    Mapa().Show()
                    Dim c = Mapa().VbChartWin1
                    Assert.Equal(CDbl(Valor("SELECT UTM_Northing FROM Amostragens WHERE Index_Amostra = 2")), Serie(c).GetValue(SeriesComponent.Y, 1))
                    Assert.EndsWith("UTM Zone: 23K", c.Chart.AnnotationList.Find(Function(a) a.Name = "GridTopTitle").Text)
                    Rato(c, "Move", MouseButtons.None, Pixel(c, 1))
                    ' The tooltip separates its lines with vbLf followed by vbCr, in that order.
                    Assert.StartsWith("Ponto 2" & vbLf & vbCr & "UTM_North: ", Dica(c))
                End Sub)
    End Sub

    <Fact>
    Public Sub GraphDragZoomsBothAxesAndZoomOutRestores()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim c = Grafico().VbChartWin1
                    Dim x = c.Chart.Grid.AxisX, y = c.Chart.Grid.AxisY
                    ' Before zooming, X starts at 0 and Y spans from the deepest reading, -375, up
                    ' to 0.
                    Assert.Equal(0.0, x.MinAxisValueUser)
                    Assert.Equal(-375.0, y.MinAxisValueUser)
                    Assert.Equal(0.0, y.MaxAxisValueUser)
                    ' A left drag on the graph zooms both axes to the box between points 2 and 6.
                    ' Y is checked only to within ±1 of point 6's depth.
                    Rato(c, "Down", MouseButtons.Left, Pixel(c, 2))
                    Rato(c, "Move", MouseButtons.Left, Pixel(c, 6))
                    Rato(c, "Up", MouseButtons.Left, Pixel(c, 6))
                    Assert.Equal(CDbl(Serie(c).GetValue(SeriesComponent.X, 2)), x.MinAxisValueUser, 2)
                    Assert.Equal(CDbl(Serie(c).GetValue(SeriesComponent.X, 6)), x.MaxAxisValueUser, 2)
                    Assert.InRange(y.MinAxisValueUser, CDbl(Serie(c).GetValue(SeriesComponent.Y, 6)) - 1, CDbl(Serie(c).GetValue(SeriesComponent.Y, 6)) + 1)
                    Grafico().ZoomOut.PerformClick()
                    Assert.Equal(0.0, x.MinAxisValueUser)
                    ' After ZoomOut, the X maximum is 3.643 × 1.03 = 3.75229, a 3% margin over
                    ' 3.643.
                    Assert.Equal(3.643 * 1.03, x.MaxAxisValueUser, 6)
                End Sub)
    End Sub

    <Fact>
    Public Sub EditInKgfPerCm2SavesPaFromIt()
        ' UnPressao 2 shows kgf/cm2. Row 0's label names the unit, and the cells show RP_Kg.
        Amostras(pUnPressao:=2)
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim g = Grafico()
                    Assert.Equal("RP [kgf/cm2]", g.dgAquisicao.Rows(0).Cells(0).Value)
                    Assert.Equal(CDbl(Valor("SELECT RP_Kg FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 2")), CDbl(g.dgAquisicao.Rows(0).Cells(2).Value))
                    g.CmdEditar.PerformClick()
                    g.dgAquisicao.Rows(0).Cells(2).Value = "20.4"
                    g.cmdAtualizar.PerformClick()
                    ' An entry of 20.4 kgf/cm2 is stored as given. RP_Pa becomes 20.4 / 10.2 =
                    ' 2.0, and RP_N becomes 2.0 × 0.000129 × 1,000,000 = 258.
                    Assert.Equal(20.4, CDbl(Valor("SELECT RP_Kg FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 2")))
                    Assert.Equal(2.0, CDbl(Valor("SELECT RP_Pa FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 2")))
                    Assert.Equal(258.0, CDbl(Valor("SELECT RP_N FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 2")))
                End Sub)
    End Sub

    <Fact>
    Public Sub InvalidReadingGetsMessageSavesNothingAndCancelRestoresGrid()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim g = Grafico()
                    g.CmdEditar.PerformClick()
                    g.dgAquisicao.Rows(0).Cells(1).Value = "2.2"
                    g.dgAquisicao.Rows(0).Cells(4).Value = "abc"
                    ' One invalid cell rejects the whole update with GetStrings(428). Even the
                    ' valid 2.2 in reading 1 is not saved, and the file stays unmodified.
                    g.cmdAtualizar.PerformClick()
                    Assert.Equal({Mod_Geral.GetStrings(428)}, Mensagens.ToArray())
                    ' Editar stays disabled because the grid is still being edited.
                    Assert.False(g.CmdEditar.Enabled)
                    Assert.Equal(0.659, CDbl(Valor("SELECT RP_Pa FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 1")))
                    Assert.False(Mod_Comm.gobjFileStatus.Modified)
                    ' Cancel reloads the stored values, ends editing and makes the grid read-only
                    ' again.
                    g.cmdCancel.PerformClick()
                    Assert.Equal(0.659, CDbl(g.dgAquisicao.Rows(0).Cells(1).Value))
                    Assert.True(g.CmdEditar.Enabled)
                    Assert.True(g.dgAquisicao.ReadOnly)
                End Sub)
    End Sub

    <Fact>
    Public Sub ClosingGraphWhileEditingAsksAndSavesOrStaysOnInvalidValue()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim g = Grafico()
                    g.CmdEditar.PerformClick()
                    g.dgAquisicao.Rows(0).Cells(1).Value = "x"
                    Programa.Resposta = DialogResult.Yes
                    ' With an edit pending, Sair asks whether to save, and Yes tries to save. The
                    ' invalid "x" raises GetStrings(428), and the window stays open.
                    g.cmdSair.PerformClick()
                    Assert.True(g.Visible)
                    g.dgAquisicao.Rows(0).Cells(1).Value = "0.7"
                    ' With a valid value, the same answer saves 0.7 and closes the window.
                    g.cmdSair.PerformClick()
                    Assert.False(Principal().MGE_CheckIsFormOpened("frmGraficoAquisicao"))
                    Assert.Equal(0.7, CDbl(Valor("SELECT RP_Pa FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 1")))
                End Sub)
        Assert.Equal(Mod_Geral.GetStrings(428), Mensagens(1))
        ' Three messages: the save question, the invalid-value message, then the question again.
        Assert.Equal(3, Mensagens.Count)
    End Sub

    <Fact>
    Public Sub ChangingSampleWhileEditingAsksAndSaves()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim g = Grafico()
                    g.CmdEditar.PerformClick()
                    g.dgAquisicao.Rows(0).Cells(1).Value = "0.7"
                    ' As the arrow keys or the mouse wheel change it, with the list closed.
                    Programa.Resposta = DialogResult.Yes
                    ' Setting SelectedIndex stands in for a keyboard or wheel change. With an edit
                    ' pending, it asks GetStrings(427), and Yes saves before switching samples.
                    g.cmbNumPonto.SelectedIndex = 1
                    Programa.Resposta = DialogResult.OK
                    Assert.Equal(0.7, CDbl(Valor("SELECT RP_Pa FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 1")))
                    Assert.True(g.CmdEditar.Enabled)
                End Sub)
        Assert.Equal({Mod_Geral.GetStrings(427)}, Mensagens.ToArray())
    End Sub

    <Fact>
    Public Sub ExcluirLastSampleSelectsTheNewLastAndNoKeepsAll()
        Amostras()
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Grafico().cmbNumPonto.SelectedIndex = 2
                    ' No keeps all three samples and their readings.
                    Programa.Resposta = DialogResult.No
                    Grafico().cmdExcluirAmostra.PerformClick()
                    Assert.Equal(3, CInt(Valor("SELECT COUNT(*) FROM Amostragens")))
                    Programa.Resposta = DialogResult.Yes
                    Grafico().cmdExcluirAmostra.PerformClick()
                    Programa.Resposta = DialogResult.OK
                    Assert.Equal(2, CInt(Valor("SELECT COUNT(*) FROM Amostragens")))
                    ' The last sample's readings go with it.
                    Assert.Null(Valor("SELECT Index_Amostra FROM Aquisicoes WHERE Index_Amostra = 3"))
                    ' The selection moves to the new last sample, sample 2, which has 18 readings.
                    Assert.Equal(1, Grafico().cmbNumPonto.SelectedIndex)
                    Assert.Equal("18", Grafico().lblNumAqui.Text)
                End Sub)
        Assert.Equal(2, Mensagens.Count)
    End Sub

    <Fact>
    Public Sub AlterarCoordenadasInUtmMovesNorthOnTheUtmMap()
        Amostras(pTipoCoordenadas:=3)
        Dim erro As Exception = Nothing
        Dim norte = 0D
        Executa(Sub()
                    Principal().mnuGrafico.PerformClick()
                    Dim latAntes = CDbl(Valor("SELECT Latitude_Decimal FROM Amostragens WHERE Index_Amostra = 1"))
                    Grafico().CmdEditar.PerformClick()
                    Principal().BeginInvoke(New MethodInvoker(
                        Sub()
                            Try
                                Dim d = EvdaVia.My.MyProject.Forms.frmChangeCoord
                                Assert.True(d.panUTM.Visible)
                                Assert.Equal(23D, d.nUDZone.Value)
                                ' The dialog opens on the sample's stored northing, compared to
                                ' whole metres.
                                Assert.Equal(CDbl(Valor("SELECT UTM_Northing FROM Amostragens WHERE Index_Amostra = 1")), CDbl(d.nUDNorthing.Value), 0)
                                ' The new northing lies 111 m further north, about 0.001 degrees
                                ' of latitude, which is checked after the change.
                                norte = d.nUDNorthing.Value + 111
                                ' Values the conversion can't take: the message, and the dialog stays open.
                                Dim leste = d.nUDEasting.Value
                                ' Zero easting and northing are rejected: one message is shown and
                                ' the dialog stays open.
                                d.nUDEasting.Value = 0
                                d.nUDNorthing.Value = 0
                                d.cmdOk.PerformClick()
                                Assert.True(d.Visible)
                                Assert.Single(Mensagens)
                                d.nUDEasting.Value = leste
                                d.nUDNorthing.Value = norte
                                d.cmdOk.PerformClick()
                            Catch ex As Exception
                                erro = ex
                            End Try
                        End Sub))
                    Grafico().cmdAlterarLong.PerformClick()
                    ' The stored northing, the recomputed latitude and the map's first Y value all
                    ' follow the new northing.
                    Assert.Equal(CDbl(norte), CDbl(Valor("SELECT UTM_Northing FROM Amostragens WHERE Index_Amostra = 1")), 0)
                    Assert.Equal(latAntes + 0.001, CDbl(Valor("SELECT Latitude_Decimal FROM Amostragens WHERE Index_Amostra = 1")), 4)
                    Assert.Equal(CDbl(Valor("SELECT UTM_Northing FROM Amostragens WHERE Index_Amostra = 1")), Serie(Mapa().VbChartWin1).GetValue(SeriesComponent.Y, 0))
                End Sub)
        ' Rethrows any failure caught inside the dialog.
        If erro IsNot Nothing Then Throw erro
    End Sub

End Class
