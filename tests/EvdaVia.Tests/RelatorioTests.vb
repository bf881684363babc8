''' <summary>
''' Reports: Imprimir (_tbToolBar_Print, also mnuFilePrint) opens frmRelatorio, the hidden
''' ToolStripButton1 opens frmExportReport; what each report holds and its viewer shows.
''' </summary>
Public Class RelatorioTests

    ''' <summary>
    ''' Casts the source to a report class and reads the text of the report object with that name.
    ''' </summary>
    Private Shared Function Texto(ByVal pRelatorio As Object, ByVal pNome As String) As String
        Return CType(pRelatorio, CrystalDecisions.CrystalReports.Engine.ReportClass).ReportDefinition.ReportObjects(pNome).Text
    End Function

    ' The viewer's grids, one per table of the report from the top down, and its header text.
    Private Shared Function Grades(ByVal pViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As List(Of DataGridView)
        ' Ordered by Top, so index 0 is the table nearest the top.
        Return pViewer.Controls.OfType(Of DataGridView).OrderBy(Function(g) g.Top).ToList()
    End Function

    Private Shared Function Cabecalho(ByVal pViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer) As String
        ' Single fails if the viewer shows no label or more than one.
        Return pViewer.Controls.OfType(Of Label).Single().Text
    End Function

    <Fact>
    Public Sub ImprimirShowsSamplesReportThenTheChosenSampleReadings()
        ' Seeds with FileSaved and Modified both False, unlike AbreAmostras.
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        Executa(Sub()
                    ' Shown by the report as txtArquivo.
                    gobjFileStatus.filename = "campo.pnt"
                    EvdaVia.My.MyProject.Forms.frmMain._tbToolBar_Print.PerformClick()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmRelatorio
                    Try
                        ' The samples report comes first, then one entry for each sample.
                        Assert.Equal({"Amostragens", "Aquis: 1", "Aquis: 2", "Aquis: 3"}, frm.cmbSelect.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray())
                        Dim rel = frm.crpViewer.ReportSource
                        Assert.IsType(Of crpAmostragem)(rel)
                        Assert.Equal("campo.pnt", Texto(rel, "txtArquivo"))
                        Assert.Equal("PD-7", Texto(rel, "txtEquipamento"))
                        Assert.Equal("1", Texto(rel, "txtVersao"))
                        Assert.Contains("Equipamento: PD-7 Versão: 1", Cabecalho(frm.crpViewer))
                        Dim amostras As DataGridView = Grades(frm.crpViewer).Single()
                        Assert.Equal(3, amostras.Rows.Count)
                        Assert.Equal("Aquis: 2", amostras.Rows(1).Cells("NomePonto").Value)

                        ' Index 2 is "Aquis: 2", because index 0 is the samples report.
                        frm.cmbSelect.SelectedIndex = 2
                        rel = frm.crpViewer.ReportSource
                        Assert.IsType(Of crpAquisicoes)(rel)
                        Assert.Equal("Aquis: 2", Texto(rel, "txtNomeAmostra"))
                        Assert.Equal("2", Texto(rel, "txtNumAmostra"))
                        ' CStr formats the date in the current culture, as the report does.
                        Assert.Equal(CStr(New DateTime(2024, 3, 14)), Texto(rel, "txtDataHora"))
                        Assert.Equal("Automática", Texto(rel, "txtTipoAmostragem"))
                        Assert.Equal("22°42'32.19""S", Texto(rel, "txtLatitude"))
                        Assert.Equal("47°38'06.31""W", Texto(rel, "txtLongitude"))
                        Assert.Equal("1", Texto(rel, "txtTipoCone"))
                        ' 18 readings 25 mm apart run from 0 to -425, which matches the 425 mm
                        ' maximum depth and the 25 mm interval.
                        Assert.Equal("425[mm]", Texto(rel, "txtProfMax"))
                        Assert.Equal("25[mm]", Texto(rel, "txtIntervaloAqui"))
                        Assert.Equal("175[mm]", Texto(rel, "txtProfRPMax"))
                        Assert.Equal("3.411[MPa]", Texto(rel, "txtRPMax"))
                        Assert.Contains("Amostra: 2 Aquis: 2", Cabecalho(frm.crpViewer))
                        Dim leituras As DataGridView = Grades(frm.crpViewer).Single()
                        Assert.Equal(Enumerable.Range(0, 18).Select(Function(i) -25 * i).ToArray(), leituras.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells("Profundidade").Value)).ToArray())
                        ' The first reading's RP_Kg is compared to six decimals.
                        Assert.Equal(5.5386, CDbl(leituras.Rows(0).Cells("RP_Kg").Value), 6)
                    Finally
                        ' Closed even when a check fails, so the next test gets a new window.
                        frm.Close()
                    End Try
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub ExportReportShowsAllSamplesAndAcquisitions()
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        Executa(Sub()
                    EvdaVia.My.MyProject.Forms.frmMain.ToolStripButton1.PerformClick()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmExportReport
                    Try
                        Assert.IsType(Of crpExportAmostras)(frm.CrystalReportViewer1.ReportSource)
                        Dim tabelas As List(Of DataGridView) = Grades(frm.CrystalReportViewer1)
                        ' Samples in the upper grid, acquisitions in the lower one.
                        Assert.Equal(2, tabelas.Count)
                        Assert.Equal({"Aquis: 1", "Aquis: 2", "Aquis: 3"}, tabelas(0).Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NomePonto").Value)).ToArray())
                        ' Every acquisition row in the file appears in the grid.
                        Assert.Equal(AmostrasTeste.Coluna("SELECT RP_Pa FROM Aquisicoes").Count, tabelas(1).Rows.Count)
                        ' Readings per sample in index order, 54 in all. Sample 2's 18 matches the
                        ' 18 depths checked in the other test.
                        Assert.Equal({16, 18, 20}, tabelas(1).Rows.Cast(Of DataGridViewRow).GroupBy(Function(r) CInt(r.Cells("Index_Amostra").Value)).Select(Function(g) g.Count()).ToArray())
                    Finally
                        frm.Close()
                    End Try
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

End Class
