Public Class EstatisticaTests

    ''' <summary>
    ''' Two samples of five readings 10 mm apart, as the upload writes them (depths 0, -10 .. -40);
    ''' the reading at depth 0 holds 50 and the other eight 2, 4, 4, 4 and 5, 5, 7, 9. The band is
    ''' reset to the whole depth and the file state set as the end of the upload sets it.
    ''' </summary>
    Private Shared Sub GravaAmostras()
        Dim valores()() As Integer = {New Integer() {50, 2, 4, 4, 4}, New Integer() {50, 5, 5, 7, 9}}
        gdbTrab.Execute("DELETE * FROM Aquisicoes;")
        gdbTrab.Execute("DELETE * FROM Amostragens;")
        Dim rsAmostra As DAO.Recordset = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)
        Dim rsAqc As DAO.Recordset = gdbTrab.OpenRecordset("Aquisicoes", DAO.RecordsetTypeEnum.dbOpenDynaset)
        For intAmostra As Integer = 1 To 2
            rsAmostra.AddNew()
            rsAmostra.Fields("Index_Amostra").Value = intAmostra
            rsAmostra.Fields("QtdeRegistros").Value = 5
            rsAmostra.Fields("IntervaloAquisicao").Value = 10
            rsAmostra.Update()
            For intReg As Integer = 1 To 5
                rsAqc.AddNew()
                rsAqc.Fields("Index_Amostra").Value = intAmostra
                rsAqc.Fields("Index_Registro").Value = intReg
                rsAqc.Fields("Profundidade").Value = -10 * (intReg - 1)
                rsAqc.Fields("RP_N").Value = valores(intAmostra - 1)(intReg - 1)
                rsAqc.Fields("RP_Pa").Value = valores(intAmostra - 1)(intReg - 1)
                rsAqc.Fields("RP_Kg").Value = valores(intAmostra - 1)(intReg - 1) * 10.2
                rsAqc.Update()
            Next
        Next
        rsAmostra.Close()
        rsAqc.Close()
        Dim frmMain = EvdaVia.My.MyProject.Forms.frmMain
        frmMain.AtualizaTabelaEscolha_IC(0, 0, 0, 0, 0)
        frmMain.InsereDadosTabelaEscolha_IC()
        frmMain.Sub_EnableMenusStart(True)
        gobjFileStatus.FileOpened = True
        gobjFileStatus.FileSaved = False
        gobjFileStatus.Modified = False
        frmMain.Sub_IndicarMudanca(True)
    End Sub

    ''' <summary>The counts of the histogram series the chart shows.</summary>
    Private Shared Function Contagens(ByVal frm As frmStatistic) As Double()
        Dim serie = frm.gsNetWinChart1.Chart.SeriesDrawingList(0).GetSeries
        Return Enumerable.Range(0, serie.DataPointCount(GraphicsServer.GSNet.SeriesData.SeriesComponent.Value)) _
            .Select(Function(i) CDbl(serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Value, i))).ToArray()
    End Function

    <Fact>
    Public Sub StatButtonShowsBandStatisticsHistogramAndData()
        Executa(Sub()
                    Mensagens.Clear()
                    GravaAmostras()
                    Dim principal = EvdaVia.My.MyProject.Forms.frmMain
                    principal._tbToolBar_Stat.PerformClick()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmStatistic
                    Assert.True(frm.Visible)
                    Assert.False(principal._tbToolBar_Stat.Enabled)
                    ' Depth 0 (the 50s) lies outside the band: 8 readings from -10 to -40 mm.
                    Assert.Equal("Intervalo: 0 a 40 mm", frm.lblIntervalo.Text)
                    Dim linhas() As String = frm.TextBox1.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                    Assert.Equal({"Qtde: 8", "Valor Mínimo: 2", "Valor Máximo: 9", "Intervalo: 7", "Soma: 40", "Média: 5",
                                  "Mediana: " & 4.5, "Variância: " & 4.571, "Desvio padrão: " & 2.138,
                                  "Assimetria: " & 0.818, "Curtose: " & 0.941}, linhas)
                    ' Ten intervals 1.15 wide from 2 to 13.5 (1.5 x the maximum).
                    Assert.Equal({1.0, 3, 2, 0, 1, 0, 1, 0, 0, 0}, Contagens(frm))
                    frm.numIntervals.Value = 5
                    Assert.Equal({4.0, 2, 1, 1, 0}, Contagens(frm))
                    frm.cmdVizualizarDados.PerformClick()
                    Dim dados = EvdaVia.My.MyProject.Forms.FrmVerDadosStatistic
                    Assert.True(dados.Visible)
                    Assert.Equal(8, CType(dados.dgDados.DataSource, DataTable).Rows.Count)
                    dados.Close()
                    frm.cmdFechar.PerformClick()
                    Assert.True(principal._tbToolBar_Stat.Enabled)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub BandExcludesItsStartDepthAndKeepsItsEnd()
        Executa(Sub()
                    GravaAmostras()
                    Dim frmMain = EvdaVia.My.MyProject.Forms.frmMain
                    ' Depth indexes 1 to 3 of 10 mm: -30 <= Profundidade < -10, readings 3 and 4 of each sample.
                    frmMain.AtualizaTabelaEscolha_IC(4, 0, 1, 3, 10)
                    Dim frm As New frmStatistic
                    Assert.Equal("Intervalo: 10 a 30 mm", frm.lblIntervalo.Text)
                    Assert.StartsWith("Qtde: 4" & vbCrLf & "Valor Mínimo: 4" & vbCrLf & "Valor Máximo: 7" & vbCrLf & "Intervalo: 3" & vbCrLf & "Soma: 20", frm.TextBox1.Text)
                    frm.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub HistogramCountsHalfOpenEqualIntervals()
        Dim ds As New DataSet
        Dim tab As DataTable = ds.Tables.Add("Valores")
        tab.Columns.Add("RP_Pa", GetType(Double))
        For Each v As Double In {0, 24.99, 25, 60, 99.99, 100, -1}
            tab.Rows.Add(v)
        Next
        Dim serie = New HistogramGenerator(ds, "Valores", "RP_Pa").GenerateIntervals(4, 0, 100)
        Dim contagens = Enumerable.Range(0, 4).Select(Function(i) CDbl(serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Value, i)))
        ' 100 (the maximum) and -1 fall outside [0, 100).
        Assert.Equal({2.0, 1, 1, 1}, contagens)
        Assert.Equal("0 - " & 24.99, serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Description, 0))
        Assert.Equal(75 & " - " & 99.99, serie.GetValue(GraphicsServer.GSNet.SeriesData.SeriesComponent.Description, 3))
    End Sub

End Class
