''' <summary>
''' Drives the preferences window and the cross-validation and data windows it opens, all on the
''' program's UI thread through Executa. Most tests reopen the seeded three-sample work file with
''' AbreAmostras, set the window's controls as a user would, press OK or close it, and then check
''' the shared globals, the message texts gathered in Mensagens and the rows written to the work
''' file. OK starts the RP recalculation on a background worker, so EsperaRP is called from the test
''' thread before the tables are read. It polls in 100 ms steps and leaves the UI thread free while
''' the worker runs. Each test that changes the file ends with RepoePreferencias, so the next test
''' starts from the blank template's preferences and a neighbour count of four.
''' </summary>
Public Class PreferenciasTests

    ''' <summary>
    ''' Both properties read the default instance on each use, so after a window has been closed the
    ''' next read can yield a new one. That is why the tests read Preferencias again after each menu
    ''' click instead of keeping an old reference.
    ''' </summary>
    Private Shared ReadOnly Property Principal As frmMain
        Get
            Return EvdaVia.My.MyProject.Forms.frmMain
        End Get
    End Property

    Private Shared ReadOnly Property Preferencias As frmPreference
        Get
            Return EvdaVia.My.MyProject.Forms.frmPreference
        End Get
    End Property

    ''' <summary>
    ''' Opens the seed work file tests/Data/amostras.sql (three samples, as the program's own upload
    ''' writes them) in a fresh copy of the blank template as the program makes it, with the file
    ''' state the upload sets, then unchanged (as after saving). Runs on the program's thread.
    ''' </summary>
    Private Shared Sub AbreAmostras()
        ' Closed before sub_CriaDBTrab runs so that the program holds no open handle on the work
        ' file while a fresh blank copy is made.
        gdbTrab.Close()
        Principal.sub_CriaDBTrab()
        ' Semeia uses its own SQLite connection and replaces only the sample tables. The
        ' preference tables keep the template's values, which the tests then expect, such as range
        ' 4 ending at 10.
        AmostrasTeste.Semeia(AmostrasTeste.Banco())
        ' Runs after the seed, so what it reads from the file already includes the seeded samples.
        Principal.Sub_AtualizaVariaveis()
        Principal.Sub_EnableMenusStart(True)
        gobjFileStatus.FileOpened = True
        gobjFileStatus.FileSaved = True
        ' Modified is set here but Sub_IndicarMudanca(False) below leaves it False, as the test
        ' without a file shows. So a True after OK proves that the OK itself marked the file
        ' changed.
        gobjFileStatus.Modified = True
        Principal.Sub_IndicarMudanca(False)
    End Sub

    ''' <summary>Waits for the RP worker that the OK started.</summary>
    Private Shared Sub EsperaRP()
        ' Le reads IsBusy on the UI thread while this loop sleeps on the test thread. There is no
        ' timeout, so a worker that never finishes keeps the test waiting.
        Do While Le(Function() Principal.bgwThread_CalcRP.IsBusy)
            Threading.Thread.Sleep(100)
        Loop
        ' Lets work already queued on the UI thread run before the test checks the results, for
        ' example the worker's completion.
        Executa(Sub() Application.DoEvents())
    End Sub

    ''' <summary>
    ''' The seed again with the blank file's preferences and the start's neighbour count, for the
    ''' tests that follow.
    ''' </summary>
    Private Shared Sub RepoePreferencias()
        Executa(Sub()
                    AbreAmostras()
                    ' The start's count is four. The first test shows the window lowering it to
                    ' two for three samples, and the few-samples test leaves one.
                    gintNumVizihos = 4
                End Sub)
    End Sub

    ''' <summary>
    ''' Answers the next colour dialog as a user picking pCor and pressing OK (run on the program's
    ''' thread before the click that opens it).
    ''' </summary>
    Private Shared Sub RespondeCor(ByVal pCor As Color)
        ' A forms timer ticks on the UI thread even while the modal dialog's loop runs. That is
        ' why it must be started before the click that opens the dialog.
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                     ' The dialog form is found through its private owner field,
                                     ' which holds the ColorDialog it serves.
                                     Dim campo = frm.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                     If campo IsNot Nothing AndAlso TypeOf campo.GetValue(frm) Is ColorDialog Then
                                         ' Stopped at the first match, so each call answers one
                                         ' dialog only.
                                         tmr.Stop()
                                         CType(campo.GetValue(frm), ColorDialog).Color = pCor
                                         ' Setting DialogResult closes the modal form and lets the
                                         ' click that opened it return.
                                         frm.DialogResult = DialogResult.OK
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub PreferencesOkSavesRangesGridCoordinatesDepthMethodAndRecalculatesRP()
        Mensagens.Clear()
        Executa(Sub()
                    AbreAmostras()
                    ' With a file open the window's tabs are enabled, as checked below; the test
                    ' without a file sees the opposite.
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    Assert.True(frm.tabGeral.Enabled)
                    frm.tabGeral.SelectTab(frm.tabRangesIC)
                    Assert.Equal(10D, frm.nUDRange4Max.Value)
                    ' Removing hides the last visible range. With all four shown this is range 4,
                    ' which leads to TotalDeRangesDefinidos 3 and a False enabled flag for range 4
                    ' in the table.
                    frm.cmdRetirar.PerformClick()
                    Assert.False(frm.gbRange4.Visible)
                    ' Range 1 ends where range 2 starts, keeping the bands contiguous. They are
                    ' stored as 0–1.5 and 1.5–2.
                    frm.nUDRange1Max.Value = 1.5D
                    frm.nUDRange2Min.Value = 1.5D
                    ' Armed before the click, because the click does not return until the modal
                    ' colour dialog is answered.
                    RespondeCor(Color.Blue)
                    frm.cmdCorRange2.PerformClick()
                    Assert.Equal(Color.Blue.ToArgb(), frm.picColorRange2.BackColor.ToArgb())
                    frm.tabGeral.SelectTab(frm.tabNumDivXY)
                    frm.nUDNumDivX.Value = 10
                    frm.nUDNumDivY.Value = 12
                    ' Three samples: at most two neighbours, the stored four is brought down to two.
                    Assert.Equal(2D, frm.nUDMaxVizinhos.Maximum)
                    Assert.Equal(2, gintNumVizihos)
                    frm.tabGeral.SelectTab(frm.tabPosition)
                    ' UTM is stored as coordinate type 3, both in the global and in
                    ' SettingsGraficoIsolinhas.
                    frm.optUTM.Checked = True
                    frm.tabGeral.SelectTab(frm.tabEscolhaIC)
                    ' The acquisition interval, 20 mm, turns track bar steps into depths.
                    Assert.Equal("20", frm.lblIntervalo.Text)
                    ' Steps -2 and -8 at 20 mm each give 40 mm and 160 mm. These are stored as 2
                    ' and 8 and bound the RP window checked below.
                    frm.trbICProfundidade1.Value = -2
                    frm.trbICProfundidade2.Value = -8
                    ' Maximum is stored as Tipo_IC 1 and makes RP the largest reading in the band.
                    frm.optMaximo.Checked = True
                    ' OK saves the preferences, hides the window and starts the RP worker.
                    frm.cmdOk.PerformClick()
                    Assert.False(frm.Visible)
                    Assert.True(gobjFileStatus.Modified)
                    Assert.Equal(GetStrings(191 + gintLanguage), Principal.stBarLblStatusFileModify.Text)
                    Assert.Equal({10, 12, 3, 3}, {gintQtdeDivX, gintQtdeDivY, CInt(gStructPreferencia.TipoCoordenadas), CInt(gStructPreferencia.TotalDeRangesDefinidos)})
                    Assert.Equal(1.5, gStrucUserRangesIC.Range1Max)
                    Assert.Equal(Color.Blue.ToArgb(), gStrucGraficoIsolinhas.CorFundoRange2.ToArgb())
                End Sub)
        ' Called outside Executa so that the polling does not sleep on the UI thread.
        EsperaRP()
        Assert.Equal({"Alguns parâmetros foram alterados. É necessário fechar o(s) gráfico(s) e abrí-lo(s) novamente."}, Mensagens)
        Mensagens.Clear()
        Dim ranges = AmostrasTeste.Consulta("SELECT * FROM RangesGraficoIsolinhas ORDER BY Range").Rows
        ' Each row reads Range, Min, Max, ARGB colour and enabled flag. Range 2 carries the picked
        ' blue, 255,0,0,255. The invariant culture keeps 1.5 written with a dot whatever the
        ' current culture is.
        Assert.Equal({"1 0 1.5 255,0,128,0 True", "2 1.5 2 255,0,0,255 True", "3 2 3 255,255,165,0 True", "4 3 10 255,255,0,0 False"},
                     ranges.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))))
        ' CLng compares the stored values as integers whatever type the column returns.
        Assert.Equal({10L, 12, 3}, AmostrasTeste.Consulta("SELECT QtdeDivX, QtdeDivY, TipoCoordenadas FROM SettingsGraficoIsolinhas").Rows(0).ItemArray.Select(Function(v) CLng(v)))
        Assert.Equal({1L, 2, 8, 20}, AmostrasTeste.Consulta("SELECT Tipo_IC, Profun_Escolhida, Profun_Escolhida_Final, IntervaloAquisicao FROM Escolha_IC").Rows(0).ItemArray.Select(Function(v) CLng(v)))
        ' RP recalculated: the maximum reading of each sample from 40 mm (excluded) to 160 mm.
        Dim esperado = AmostrasTeste.Consulta("SELECT MAX(RP_Pa) FROM Aquisicoes WHERE Profundidade < -40 AND Profundidade >= -160 GROUP BY Index_Amostra ORDER BY Index_Amostra").Rows
        Dim calculado = AmostrasTeste.Consulta("SELECT RP_Calc FROM Amostragens ORDER BY Index_Amostra").Rows
        ' The expected maxima are rounded to five decimals, so RP_Calc is stored rounded that way.
        Assert.Equal(esperado.Cast(Of DataRow).Select(Function(r) Math.Round(CDbl(r(0)), 5)), calculado.Cast(Of DataRow).Select(Function(r) CDbl(r(0))))

        ' Reopened to check that the window reloads every value OK saved.
        Executa(Sub()
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    frm.tabGeral.SelectTab(frm.tabRangesIC)
                    Assert.Equal({True, True, True, False}, {frm.gbRange1.Visible, frm.gbRange2.Visible, frm.gbRange3.Visible, frm.gbRange4.Visible})
                    Assert.Equal({0D, 1.5D, 1.5D, 2D}, {frm.nUDRange1Min.Value, frm.nUDRange1Max.Value, frm.nUDRange2Min.Value, frm.nUDRange2Max.Value})
                    Assert.Equal(Color.Blue.ToArgb(), frm.picColorRange2.BackColor.ToArgb())
                    Assert.Equal({10D, 12D}, {frm.nUDNumDivX.Value, frm.nUDNumDivY.Value})
                    Assert.True(frm.optUTM.Checked)
                    Assert.True(frm.optMaximo.Checked)
                    Assert.Equal({-2, -8}, {frm.trbICProfundidade1.Value, frm.trbICProfundidade2.Value})
                    ' -8 steps times the 20 mm interval.
                    Assert.Equal("-160 mm", frm.lblValorProfundidade2.Text)
                    frm.Close()
                End Sub)
        RepoePreferencias()
    End Sub

    <Fact>
    Public Sub PressureUnitKgMpaConvertsRangesAndOkSavesKg()
        Mensagens.Clear()
        Executa(Sub()
                    AbreAmostras()
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    frm.tabGeral.SelectTab(frm.tabUnPressao)
                    ' The template's unit is MPa.
                    Assert.True(frm.optUnMPa.Checked)
                    ' Switching to kgf/cm2 converts the shown limits with a factor of 10.2: 1
                    ' becomes 10.2, 2 becomes 20.4, 3 becomes 30.6 and 10 becomes 102.
                    frm.optUnKg.Checked = True
                    Assert.Equal("Unidade: [kgf/cm2]", frm.lblUnidadePressao.Text)
                    Assert.Equal({10.2D, 20.4D, 30.6D, 102D}, {frm.nUDRange2Min.Value, frm.nUDRange2Max.Value, frm.nUDRange3Max.Value, frm.nUDRange4Max.Value})
                    ' Switching back gives exactly 1, 2, 3 and 10, so a round trip leaves no
                    ' drift.
                    frm.optUnMPa.Checked = True
                    Assert.Equal({1D, 2D, 3D, 10D}, {frm.nUDRange2Min.Value, frm.nUDRange2Max.Value, frm.nUDRange3Max.Value, frm.nUDRange4Max.Value})
                    frm.optUnKg.Checked = True
                    frm.cmdOk.PerformClick()
                    ' kgf/cm2 is stored as unit 2.
                    Assert.Equal(2, CInt(gStructPreferencia.UnPressao))
                    Assert.Equal(102, gStrucUserRangesIC.Range4Max)
                End Sub)
        EsperaRP()
        Assert.Single(Mensagens)
        Mensagens.Clear()
        Assert.Equal(2L, CLng(AmostrasTeste.Consulta("SELECT UnPressao FROM UnidadePressao").Rows(0)(0)))
        Assert.Equal(102.0, CDbl(AmostrasTeste.Consulta("SELECT [Max] FROM RangesGraficoIsolinhas WHERE Range = 4").Rows(0)(0)), 6)
        ' RP recalculated in kgf/cm2: the mean of RP_Kg over the whole depth (0 excluded, down to 380 mm).
        Dim esperado = AmostrasTeste.Consulta("SELECT AVG(RP_Kg) FROM Aquisicoes WHERE Profundidade < 0 AND Profundidade >= -380 GROUP BY Index_Amostra ORDER BY Index_Amostra").Rows
        Dim calculado = AmostrasTeste.Consulta("SELECT RP_Calc FROM Amostragens ORDER BY Index_Amostra").Rows
        ' One comparison per seeded sample, to four decimals.
        For i As Integer = 0 To 2
            Assert.Equal(CDbl(esperado(i)(0)), CDbl(calculado(i)(0)), 4)
        Next
        ' Reopened in kgf/cm2, the stored values are shown as they are (not converted again).
        Executa(Sub()
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    Assert.True(frm.optUnKg.Checked)
                    Assert.Equal("Unidade: [kgf/cm2]", frm.lblUnidadePressao.Text)
                    ' Still 102, not multiplied by 10.2 again.
                    Assert.Equal(102D, frm.nUDRange4Max.Value)
                    frm.Close()
                End Sub)
        RepoePreferencias()
    End Sub

    <Fact>
    Public Sub AddAndRemoveShowHideRangesInOrderWithinOneToFour()
        Mensagens.Clear()
        Executa(Sub()
                    AbreAmostras()
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    frm.tabGeral.SelectTab(frm.tabRangesIC)
                    ' Counts the range groups shown at the moment.
                    Dim visiveis = Function() {frm.gbRange1, frm.gbRange2, frm.gbRange3, frm.gbRange4}.Count(Function(g) g.Visible)
                    ' Add is disabled while all four ranges are shown.
                    Assert.False(frm.cmdAdd.Enabled)
                    For i As Integer = 1 To 4
                        frm.cmdRetirar.PerformClick()
                    Next
                    Assert.Equal(0, visiveis())
                    ' With no range left, Retirar is disabled.
                    Assert.False(frm.cmdRetirar.Enabled)
                    ' Add shows the ranges in order, starting again from range 1.
                    frm.cmdAdd.PerformClick()
                    Assert.True(frm.gbRange1.Visible)
                    Assert.True(frm.cmdRetirar.Enabled)
                    frm.cmdAdd.PerformClick()
                    Assert.Equal({True, True, False, False}, {frm.gbRange1.Visible, frm.gbRange2.Visible, frm.gbRange3.Visible, frm.gbRange4.Visible})
                    frm.cmdOk.PerformClick()
                    Assert.Equal(2, CInt(gStructPreferencia.TotalDeRangesDefinidos))
                End Sub)
        EsperaRP()
        Assert.Single(Mensagens)
        Mensagens.Clear()
        ' The enabled flag is stored as -1 for true and 0 for false.
        Assert.Equal({-1L, -1, 0, 0}, AmostrasTeste.Consulta("SELECT Habilitado FROM RangesGraficoIsolinhas ORDER BY Range").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
        Executa(Sub()
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    frm.tabGeral.SelectTab(frm.tabRangesIC)
                    Assert.Equal({True, True, False, False}, {frm.gbRange1.Visible, frm.gbRange2.Visible, frm.gbRange3.Visible, frm.gbRange4.Visible})
                    ' Two more adds reach four, and Add is disabled again at the upper limit.
                    frm.cmdAdd.PerformClick()
                    frm.cmdAdd.PerformClick()
                    Assert.True(frm.gbRange4.Visible)
                    Assert.False(frm.cmdAdd.Enabled)
                    frm.Close()
                End Sub)
        RepoePreferencias()
    End Sub

    <Fact>
    Public Sub CrossValidationRegressesActualOnEstimatedIC()
        Mensagens.Clear()
        Executa(Sub()
                    AbreAmostras()
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    frm.tabGeral.SelectTab(frm.tabNumDivXY)
                    ' Opens the cross-validation window as an MDI child of the main window, which
                    ' the next lines check.
                    frm.cmdCrossValidation.PerformClick()
                    Dim cv = EvdaVia.My.MyProject.Forms.frmCrossValidation
                    Assert.True(cv.Visible)
                    Assert.Same(Principal, cv.MdiParent)
                    ' Two neighbours: the sample itself (distance 0, no weight) and the nearest other
                    ' one, so each estimate is the nearest other sample's IC.
                    Dim amostras = AmostrasTeste.Consulta("SELECT UTM_Easting, UTM_Northing, RP_Calc FROM Amostragens ORDER BY UTM_Easting").Rows.Cast(Of DataRow).ToList()
                    ' Plain Euclidean distance over UTM easting and northing.
                    Dim distancia = Function(a As DataRow, b As DataRow) Math.Sqrt((CDbl(a(0)) - CDbl(b(0))) ^ 2 + (CDbl(a(1)) - CDbl(b(1))) ^ 2)
                    ' The actual values follow the samples in easting order, the same order the
                    ' query uses.
                    Assert.Equal(amostras.Select(Function(a) CDbl(a(2))), gCrossValidation_IC)
                    For i As Integer = 0 To 2
                        Dim a = amostras(i)
                        ' The sample itself is left out by reference, and the nearest of the other
                        ' two is taken; its IC must match to nine decimals.
                        Dim vizinho = amostras.Where(Function(b) b IsNot a).OrderBy(Function(b) distancia(a, b)).First()
                        Assert.Equal(CDbl(vizinho(2)), gCrossValidation_IC_I(i), 9)
                    Next
                    Assert.StartsWith("IC_Atual = ", cv.lblEquation.Text)
                    Assert.StartsWith("Person_r = ", cv.lblCoeficientes.Text)
                    ' Series 1 of the chart holds the scatter points, one per sample.
                    Dim pontos = cv.VbChartWin1.Chart.SeriesDrawingList(1).GetSeries
                    Assert.Equal(3, pontos.DataPointCount(GraphicsServer.GSNet.SeriesData.SeriesComponent.x))
                    cv.Close()
                    frm.Close()
                End Sub)
        ' The cross-validation table gets one row per sample.
        Assert.Equal(3, AmostrasTeste.Consulta("SELECT * FROM CrossValidation").Rows.Count)
        Assert.Empty(Mensagens)
        RepoePreferencias()
    End Sub

    <Fact>
    Public Sub CrossValidationShowsLeastSquaresLinePearsonRAndResidualError()
        Executa(Sub()
                    ' Means are 2.5 and 3.75. The sums of products of deviations are Sxy 3.5, Sxx
                    ' 5 and Syy 4.75.
                    gCrossValidation_IC_I = {1.0, 2, 3, 4}
                    gCrossValidation_IC = {2.0, 4, 5, 4}
                    Dim cv = EvdaVia.My.MyProject.Forms.frmCrossValidation
                    cv.Show()
                    ' Slope 3.5 / 5, intercept 3.75 - 0.7 * 2.5, r = 3.5 / sqrt(5 * 4.75), residual
                    ' error sqrt((4.75 - 0.7 * 3.5) / (4 - 2)).
                    Assert.Equal("IC_Atual = " & CStr(2.0) & " + " & CStr(0.7) & "* IC_Estimado", cv.lblEquation.Text)
                    Assert.Equal("Person_r = " & CStr(0.718) & ",  Erro Residual = " & CStr(1.072), cv.lblCoeficientes.Text)
                    cv.Close()
                    ' The points lie exactly on y = 4 - x, so r is -1 and the residual is 0, with
                    ' 3 - 2 = 1 as the divisor.
                    gCrossValidation_IC = {3.0, 2, 1}
                    gCrossValidation_IC_I = {1.0, 2, 3}
                    ' Read again after Close so that a new instance computes the new data when
                    ' shown.
                    cv = EvdaVia.My.MyProject.Forms.frmCrossValidation
                    cv.Show()
                    ' With a negative slope the " + " gives way to a space, and the sign stays
                    ' with the number.
                    Assert.Equal("IC_Atual = " & CStr(4.0) & " " & CStr(-1.0) & "* IC_Estimado", cv.lblEquation.Text)
                    Assert.Equal("Person_r = " & CStr(-1.0) & ",  Erro Residual = " & CStr(0.0), cv.lblCoeficientes.Text)
                    cv.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub VerDadosShowsReadingsOfChosenDepthBand()
        Executa(Sub()
                    AbreAmostras()
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    frm.tabGeral.SelectTab(frm.tabEscolhaIC)
                    ' Steps -5 and -10 at 20 mm each give the 100–200 mm band that the title
                    ' shows.
                    frm.trbICProfundidade1.Value = -5
                    frm.trbICProfundidade2.Value = -10
                    frm.cmdVerDados.PerformClick()
                    Dim dados = EvdaVia.My.MyProject.Forms.FrmVerDadosStatistic
                    Assert.True(dados.Visible)
                    Assert.EndsWith(" 100 - 200 mm", dados.Text)
                    ' Below 100 mm down to 200 mm: four readings 25 mm apart in samples 1 and 2, five
                    ' 20 mm apart in sample 3.
                    Dim linhas = CType(dados.dgDados.DataSource, DataTable).Rows.Cast(Of DataRow)
                    Assert.Equal({4, 4, 5}, linhas.GroupBy(Function(r) CInt(r("Index_Amostra"))).Select(Function(g) g.Count()))
                    ' Depths are whole millimetres, so -101 as the bound means strictly below 100
                    ' mm, while 200 mm is included.
                    Assert.All(linhas, Sub(r) Assert.InRange(CInt(r("Profundidade")), -200, -101))
                    dados.Close()
                    frm.Close()
                End Sub)
        RepoePreferencias()
    End Sub

    <Fact>
    Public Sub PreferencesWithoutFileOrWithFewSamples()
        Mensagens.Clear()
        Executa(Sub()
                    AbreAmostras()
                    ' With no file open the tabs are disabled, and OK only closes the window
                    ' without marking the file changed.
                    gobjFileStatus.FileOpened = False
                    Principal.mnuPreferencia.PerformClick()
                    Assert.False(Preferencias.tabGeral.Enabled)
                    Preferencias.cmdOk.PerformClick()
                    Assert.False(Preferencias.Visible)
                    Assert.False(gobjFileStatus.Modified)
                    gobjFileStatus.FileOpened = True
                    ' Goes through the program's own connection and leaves only sample 1.
                    gdbTrab.Execute("DELETE * FROM Amostragens WHERE Index_Amostra > 1;")
                    Principal.mnuPreferencia.PerformClick()
                    Dim frm = Preferencias
                    ' With one sample there is no valid neighbour count, so the box is disabled
                    ' and shown in red.
                    Assert.False(frm.nUDMaxVizinhos.Enabled)
                    Assert.Equal(Color.Red, frm.nUDMaxVizinhos.BackColor)
                    frm.Close()
                    ' The count of one left by that file starts at the minimum, two, in a file of three.
                    Assert.Equal(1, gintNumVizihos)
                    AbreAmostras()
                    Principal.mnuPreferencia.PerformClick()
                    ' The neighbour count starts at its minimum, 2.
                    Assert.Equal(2D, Preferencias.nUDMaxVizinhos.Value)
                    Preferencias.Close()
                End Sub)
        ' The only message box in this test.
        Assert.Equal({"Não é possível realizar a interpolação pois a quantidade de pontos vizinhos é menor que 2."}, Mensagens)
        Mensagens.Clear()
        RepoePreferencias()
    End Sub

End Class
