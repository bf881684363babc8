''' <summary>
''' Drives frmStatistic as a user would and checks its figures against the seed samples loaded by
''' AmostrasTeste.Carrega. The depth band it summarises comes from the Escolha_IC table, either as
''' the seed leaves it or as frmMain.AtualizaTabelaEscolha_IC sets it before the form is created.
''' Contagens reads back the counts the chart draws, so the histogram is checked as shown on screen.
''' The last test calls HistogramGenerator directly on a seven-row table to pin down how values at
''' interval edges are counted.
''' </summary>
Public Class EstatisticaTests

    ''' <summary>The counts of the histogram series the chart shows.</summary>
    Private Shared Function Contagens(ByVal frm As frmStatistic) As Double()
        ' Series 0 of the chart's drawing list is the histogram, and its Value component holds one
        ' count per interval.
        Dim serie = frm.gsNetWinChart1.Chart.SeriesDrawingList(0).GetSeries
        ' DataPointCount of the Value component is the number of intervals, so the array's length
        ' follows numIntervals: ten by default, five once it is set to 5.
        Return Enumerable.Range(0, serie.DataPointCount(GraphicsServer.GSNet.SeriesData.SeriesComponent.Value)) _
            .Select(Function(i) CDbl(serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Value, i))).ToArray()
    End Function

    <Fact>
    Public Sub StatButtonShowsBandStatisticsHistogramAndData()
        ' The seed: three samples at 25, 25 and 20 mm; Escolha_IC with depth indexes 0 to 19 of 20 mm.
        AmostrasTeste.Carrega()
        Executa(Sub()
                    Mensagens.Clear()
                    Dim principal = EvdaVia.My.MyProject.Forms.frmMain
                    ' The toolbar's Stat button opens frmStatistic and stays disabled while it is
                    ' open. Closing the window enables it again, as the end of this test checks.
                    principal._tbToolBar_Stat.PerformClick()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmStatistic
                    Assert.True(frm.Visible)
                    Assert.False(principal._tbToolBar_Stat.Enabled)
                    ' -380 <= Profundidade < 0: 15 + 15 + 19 readings; depth 0 and sample 2's -400 and -425 stay out.
                    Assert.Equal("Intervalo: 0 a 380 mm", frm.lblIntervalo.Text)
                    Dim linhas() As String = frm.TextBox1.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                    ' The numbers are joined with &, so the expected lines carry the current
                    ' culture's decimal separator, as the form's text must to match.
                    Assert.Equal({"Qtde: 49", "Valor Mínimo: " & 0.814, "Valor Máximo: " & 3.721, "Intervalo: " & 2.907,
                                  "Soma: " & 130.969, "Média: " & 2.673, "Mediana: " & 2.791, "Variância: " & 0.57,
                                  "Desvio padrão: " & 0.755, "Assimetria: " & -1.004, "Curtose: " & 0.373}, linhas)
                    ' Ten intervals from 0.814 to 5.5815 (1.5 x the maximum).
                    Assert.Equal({5.0, 2, 3, 12, 15, 11, 1, 0, 0, 0}, Contagens(frm))
                    ' Setting numIntervals redraws the histogram at once. The same 49 readings
                    ' regroup into pairs of the ten counts: 5+2=7, 3+12=15, 15+11=26, 1+0=1,
                    ' 0+0=0.
                    frm.numIntervals.Value = 5
                    Assert.Equal({7.0, 15, 26, 1, 0}, Contagens(frm))
                    ' The grid of FrmVerDadosStatistic is bound to a DataTable holding one row per
                    ' reading in the band, 49 here.
                    frm.cmdVizualizarDados.PerformClick()
                    Dim dados = EvdaVia.My.MyProject.Forms.FrmVerDadosStatistic
                    Assert.True(dados.Visible)
                    Assert.Equal(49, CType(dados.dgDados.DataSource, DataTable).Rows.Count)
                    dados.Close()
                    frm.cmdFechar.PerformClick()
                    Assert.True(principal._tbToolBar_Stat.Enabled)
                End Sub)
        ' Checked after Executa returns, so any message box raised during the clicks shows up
        ' here.
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub BandExcludesItsStartDepthAndKeepsItsEnd()
        AmostrasTeste.Carrega()
        Executa(Sub()
                    ' Depth indexes 1 to 3 of 25 mm: -75 <= Profundidade < -25, i.e. -50 and -75
                    ' (samples 1, 2) and -40 and -60 (sample 3).
                    EvdaVia.My.MyProject.Forms.frmMain.AtualizaTabelaEscolha_IC(19, 0, 1, 3, 25)
                    ' A new instance is built after the band changes, so its label and text
                    ' reflect indexes 1 to 3 at 25 mm.
                    Dim frm As New frmStatistic
                    Assert.Equal("Intervalo: 25 a 75 mm", frm.lblIntervalo.Text)
                    ' Only the first five lines are compared: six readings, with range 1.899 -
                    ' 1.163 = 0.736.
                    Assert.StartsWith("Qtde: 6" & vbCrLf & "Valor Mínimo: " & 1.163 & vbCrLf & "Valor Máximo: " & 1.899 & vbCrLf &
                                      "Intervalo: " & 0.736 & vbCrLf & "Soma: " & 9.108, frm.TextBox1.Text)
                    frm.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub HistogramCountsHalfOpenEqualIntervals()
        Dim ds As New DataSet
        Dim tab As DataTable = ds.Tables.Add("Valores")
        tab.Columns.Add("RP_Pa", GetType(Double))
        ' 24.99 and 99.99 sit just below interval edges, 25 sits exactly on one, and 100 and -1
        ' lie beyond the given limits.
        For Each v As Double In {0, 24.99, 25, 60, 99.99, 100, -1}
            tab.Rows.Add(v)
        Next
        ' Four equal intervals of (100 - 0) / 4 = 25 each: [0,25), [25,50), [50,75), [75,100).
        Dim serie = New HistogramGenerator(ds, "Valores", "RP_Pa").GenerateIntervals(4, 0, 100)
        Dim contagens = Enumerable.Range(0, 4).Select(Function(i) CDbl(serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Value, i)))
        ' 100 (the maximum) and -1 fall outside [0, 100).
        Assert.Equal({2.0, 1, 1, 1}, contagens)
        ' The Description labels end at 24.99 and 99.99 rather than at the next interval's start
        ' of 25 or 100.
        Assert.Equal("0 - " & 24.99, serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Description, 0))
        Assert.Equal(75 & " - " & 99.99, serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Description, 3))
    End Sub

End Class
