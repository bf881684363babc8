
''' <summary>
''' Transfer from the device (frmOnline: scan, upload, erase), the RP worker, the communication test
''' and the equipment window, against the device stand-in stubs/DeviceSim started for each test on a
''' copy of its example memory.
''' </summary>
Public Class TransferenciaTests
    Implements IDisposable

    Private mobjSimulador As Process
    Private ReadOnly mstrMemoria As String = IO.Path.Combine(IO.Path.GetTempPath(), "memoria_" & Guid.NewGuid().ToString("N") & ".txt")

    Public Sub New()
        IO.File.Copy(Raiz("stubs/DeviceSim/memoria_exemplo.txt"), mstrMemoria)
        IniciaSimulador()
        Mensagens.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Programa.Resposta = DialogResult.OK
        ' The windows these tests open are closed, and the modal one (hidden by Close) disposed:
        ' Mono's finalizers of undisposed windows can hang the runner at its end.
        Executa(Sub()
                    For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If {"frmOnline", "frmTestComm", "frmEquipamento", "frmAmostra"}.Contains(frm.Name) Then frm.Close()
                    Next
                End Sub)
        Executa(Sub() EvdaVia.My.MyProject.Forms.frmOnline = Nothing)
        ParaSimulador()
        IO.File.Delete(mstrMemoria)
    End Sub

    ' A path under the repository, found upwards from the test assembly.
    Private Shared Function Raiz(ByVal strCaminho As String) As String
        Dim strPasta As String = IO.Path.GetDirectoryName(GetType(TransferenciaTests).Assembly.Location)
        Do Until IO.Directory.Exists(IO.Path.Combine(strPasta, "stubs/DeviceSim"))
            strPasta = IO.Path.GetDirectoryName(strPasta)
        Loop
        Return IO.Path.Combine(strPasta, strCaminho)
    End Function

    ' DeviceSim on a free loopback port; the program's port Com1 reaches it (EVDAVIA_COM1).
    Private Sub IniciaSimulador()
        Dim objLivre As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        objLivre.Start()
        Dim intPorta As Integer = CType(objLivre.LocalEndpoint, Net.IPEndPoint).Port
        objLivre.Stop()
        Dim objInicio As New ProcessStartInfo("mono", """" & Raiz("stubs/DeviceSim/bin/Debug/net48/DeviceSim.exe") & """ " & intPorta & " """ & mstrMemoria & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        mobjSimulador = Process.Start(objInicio)
        Assert.Contains("listening", mobjSimulador.StandardOutput.ReadLine())
        mobjSimulador.StandardOutput.BaseStream.CopyToAsync(IO.Stream.Null)
        Environment.SetEnvironmentVariable("EVDAVIA_COM1", "127.0.0.1:" & intPorta)
    End Sub

    ' The device stand-in again, on its memory file with one line changed.
    Private Sub Reinicia(ByVal strLinha As String, ByVal strNova As String)
        ParaSimulador()
        IO.File.WriteAllText(mstrMemoria, IO.File.ReadAllText(mstrMemoria).Replace(strLinha, strNova))
        IniciaSimulador()
    End Sub

    Private Sub ParaSimulador()
        If Not mobjSimulador.HasExited Then mobjSimulador.Kill()
        mobjSimulador.WaitForExit()
    End Sub

    Private Shared ReadOnly Property Principal As frmMain
        Get
            Return EvdaVia.My.MyProject.Forms.frmMain
        End Get
    End Property

    Private Shared ReadOnly Property Online As frmOnline
        Get
            Return EvdaVia.My.MyProject.Forms.frmOnline
        End Get
    End Property

    Private Shared Function Texto(ByVal intId As Integer) As String
        Return Le(Function() GetStrings(intId + gintLanguage))
    End Function

    ' Ferramentas > Teste de comunicação: sends the hex bytes and returns what the window shows.
    Private Shared Function TestaComunicacao(ByVal strBytes As String) As String
        Return Le(Function()
                      Principal.mnuTestComm.PerformClick()
                      Dim frm As frmTestComm = EvdaVia.My.MyProject.Forms.frmTestComm
                      frm.txtSend.Text = strBytes
                      frm.cmdSend.PerformClick()
                      Return frm.txtRec.Text
                  End Function)
    End Function

    Private Shared Sub Espera(ByVal pCondicao As Func(Of Boolean))
        Dim datFim As Date = Now.AddSeconds(60)
        Do Until Le(pCondicao)
            Assert.True(Now < datFim, "timed out")
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    Private Shared Function Aberto(ByVal strNome As String) As Boolean
        Return Application.OpenForms.Cast(Of Form).Any(Function(f) f.Name = strNome AndAlso f.Visible)
    End Function

    ' Ferramentas > Transferir para PC: a modal window, so the menu is clicked without waiting.
    Private Shared Sub AbreTransferencia()
        Executa(Sub() Principal.BeginInvoke(New MethodInvoker(Sub() Principal.mnuSearch.PerformClick())))
        Espera(Function() Aberto("frmOnline"))
    End Sub

    Private Shared Sub Procura()
        AbreTransferencia()
        Executa(Sub() Online.cmdProcurar.PerformClick())
    End Sub

    ' Scan and upload; returns once the RP calculation has ended.
    Private Shared Sub Transfere()
        Procura()
        Executa(Sub() Online.cmdUpl.PerformClick())
        Espera(Function() Aberto("frmAmostra") AndAlso Not Principal.bgwThread_CalcRP.IsBusy AndAlso Not Aberto("frmPrgProcessImage"))
    End Sub


    ' The readings of stored test n of the example memory.
    Private Function Leituras(ByVal n As Integer) As Integer()
        Dim strTeste As String = IO.File.ReadAllLines(Raiz("stubs/DeviceSim/memoria_exemplo.txt")).Where(Function(l) l.StartsWith("Test =")).ElementAt(n - 1)
        Return strTeste.Split(";"c)(7).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) CInt(s)).ToArray()
    End Function

    <Fact>
    Public Sub ProcurarListaODataloggerComSeusEnsaios()
        Procura()
        Executa(Sub()
                    Dim celulas As DataGridViewCellCollection = Online.dgViewScan.Rows(0).Cells
                    Assert.Equal(1, Online.dgViewScan.Rows.Count)
                    Assert.Equal("PD-7/V1", celulas("TipoEquip").Value)
                    Assert.Equal("02.01.03", celulas("FirmwareVersion").Value)
                    Assert.Equal("20417", celulas("NumSerie").Value)
                    Assert.Equal("3", celulas("Tot_Ensaio").Value)
                    Assert.Equal(GetStrings(291 + gintLanguage), Online.lblInformation.Text)
                    Assert.True(Online.cmdUpl.Enabled)
                    Assert.True(Online.cmdEraseMemory.Enabled)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub UploadGravaAmostrasELeiturasECalculaRP()
        Transfere()
        Assert.DoesNotContain(Mensagens, Function(m) m <> Texto(180))

        Dim amostras As DataTable = AmostrasTeste.Consulta("SELECT * FROM Amostragens ORDER BY Index_Amostra")
        Assert.Equal(3, amostras.Rows.Count)
        For n As Integer = 1 To 3
            Dim intLeituras() As Integer = Leituras(n)
            Dim leiturasDb As DataTable = AmostrasTeste.Consulta("SELECT * FROM Aquisicoes WHERE Index_Amostra = " & n & " ORDER BY Index_Registro")
            Assert.Equal(intLeituras.Length, leiturasDb.Rows.Count)
            Assert.Equal(intLeituras.Length, CInt(amostras.Rows(n - 1)("QtdeRegistros")))
            Assert.Equal(intLeituras.Max(), CDbl(amostras.Rows(n - 1)("RP_MaxN")))
            ' RP = N / cone area (type 1: 129 mm2), in MPa to 3 places; Kg = that x 10.2.
            For i As Integer = 0 To intLeituras.Length - 1
                Assert.Equal(CDbl(intLeituras(i)), CDbl(leiturasDb.Rows(i)("RP_N")))
                Assert.Equal(Math.Round(intLeituras(i) / 0.000129 / 1000000.0, 3), CDbl(leiturasDb.Rows(i)("RP_Pa")), 6)
                Assert.Equal(Math.Round(CDbl(leiturasDb.Rows(i)("RP_Pa")) * 10.2, 4), CDbl(leiturasDb.Rows(i)("RP_Kg")), 3)
            Next
        Next

        With amostras.Rows(0)
            Assert.Equal(New Date(2024, 3, 14), CDate(.Item("Data_Time")))
            Assert.Equal(-25, CInt(AmostrasTeste.Consulta("SELECT Profundidade FROM Aquisicoes WHERE Index_Amostra = 1 AND Index_Registro = 2").Rows(0)(0)))
            Assert.Equal(-(22 + 42.531 / 60), CDbl(.Item("Latitude_Decimal")), 6)
            Assert.Equal(-(47 + 38.112 / 60), CDbl(.Item("Longitude_Decimal")), 6)
            ' UTM on the southern grid (PROJ: 229297.501 E, 7486305.479 N, zone 23 south).
            Assert.Equal("23K", .Item("UTM_Zone"))
            Assert.Equal(229297.5, CDbl(.Item("UTM_Easting")), 2)
            Assert.Equal(7486305.48, CDbl(.Item("UTM_Northing")), 2)
            Assert.Equal(7 * 25, CInt(.Item("Prof_RPMax")))
        End With

        ' RP_Calc: the mean RP over the depth window of Escolha_IC (indexes x the interval, mm).
        Dim escolha As DataRow = AmostrasTeste.Consulta("SELECT * FROM Escolha_IC").Rows(0)
        Dim intFim As Integer = -CInt(escolha("Profun_Escolhida_Final")) * CInt(escolha("IntervaloAquisicao"))
        Dim dblMedia As Double = CDbl(AmostrasTeste.Consulta("SELECT AVG(RP_Pa) FROM Aquisicoes WHERE Index_Amostra = 1 AND Profundidade < 0 AND Profundidade >= " & intFim).Rows(0)(0))
        Assert.Equal(Math.Round(dblMedia, 5), CDbl(amostras.Rows(0)("RP_Calc")), 5)
        Assert.DoesNotContain(amostras.Rows.Cast(Of DataRow), Function(r) IsDBNull(r("RP_Calc")))
    End Sub

    <Fact>
    Public Sub ApagarMemoriaEsvaziaOEquipamento()
        Procura()
        Programa.Resposta = DialogResult.Yes
        Executa(Sub() Online.cmdEraseMemory.PerformClick())
        Programa.Resposta = DialogResult.OK
        Assert.Equal({Texto(448), Texto(449)}, Mensagens)
        Assert.DoesNotContain(IO.File.ReadAllLines(mstrMemoria), Function(l) l.StartsWith("Test"))

        ' The next scan lists no stored test, and Upload says so.
        Mensagens.Clear()
        Executa(Sub()
                    Online.cmdProcurar.PerformClick()
                    Assert.Equal("0", Online.dgViewScan.Rows(0).Cells("Tot_Ensaio").Value)
                    Online.cmdUpl.PerformClick()
                End Sub)
        Assert.Contains(Texto(444), Mensagens)
    End Sub

    <Fact>
    Public Sub TesteDeComunicacaoMostraARespostaEmHexa()
        Dim strResposta As String = TestaComunicacao("01 11")
        ' Scan reply: 0B DE, type 1, Id 7, firmware 2.1, serial 20417 (4F C1), revision 3, 3 tests, CRC.
        Assert.StartsWith("01  11  0B  DE  01  00  07  02  01  4F  C1  03  00  03  ", strResposta)
        Assert.Equal(16 * 4 + 2, strResposta.Length)
        Assert.Empty(Mensagens)
        ' Enter in the command box sends the command and puts no line break in it.
        Executa(Sub()
                    Dim frm As frmTestComm = EvdaVia.My.MyProject.Forms.frmTestComm
                    frm.txtRec.Text = ""
                    Dim tecla = Message.Create(frm.txtSend.Handle, &H102, New IntPtr(13), IntPtr.Zero)
                    GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.txtSend, {tecla})
                    Assert.Equal("01 11 ", frm.txtSend.Text)
                    Assert.Equal(strResposta, frm.txtRec.Text)
                End Sub)
        ' A token outside 00-FF ("FFFF": Val gives -1) is refused before anything is sent.
        Assert.Equal("", TestaComunicacao("01 FFFF"))
        Assert.Equal({Texto(185)}, Mensagens)
    End Sub

    <Fact>
    Public Sub EquipamentoMostraODoArquivoNaLinguaAtual()
        Transfere()
        Executa(Sub()
                    Principal.mnuEquipamento.PerformClick()
                    Dim grade As DataGridView = EvdaVia.My.MyProject.Forms.frmEquipamento.DataGridView1
                    Assert.Equal("PD-7", grade.Rows(0).Cells(GetStrings(60 + gintLanguage)).Value)
                    Assert.Equal("Datalogger de penetrômetro PD-7", grade.Rows(0).Cells(GetStrings(156 + gintLanguage)).Value)
                    Principal.mnuLangEnglish.PerformClick()
                    grade = EvdaVia.My.MyProject.Forms.frmEquipamento.DataGridView1
                    Assert.Equal("Penetrometer datalogger PD-7", grade.Rows(0).Cells(GetStrings(10156)).Value)
                    Principal.mnuLangPortuguese.PerformClick()
                End Sub)
    End Sub

    <Fact>
    Public Sub SemNadaNaPortaProcurarETesteDizemQueAPortaFalhou()
        ParaSimulador()
        Procura()
        Executa(Sub() Online.cmdSair.PerformClick())
        TestaComunicacao("01 11")
        Assert.Equal({Texto(488), Texto(488)}, Mensagens)
    End Sub

    <Fact>
    Public Sub EquipamentoQueNaoRespondeNaoEListado()
        Reinicia("Address = 1", "Address = 2")
        Procura()
        Assert.Equal({Texto(292)}, Mensagens)
        Executa(Sub() Online.cmdSair.PerformClick())
        Assert.Equal(Texto(99), TestaComunicacao("01 11"))
    End Sub

    <Fact>
    Public Sub EquipamentoQueNaoEDataloggerEListadoComSuaConfiguracaoMasNaoTransfere()
        Reinicia("Id = 7", "Id = 1")
        Procura()
        Executa(Sub()
                    Dim celulas As DataGridViewCellCollection = Online.dgViewScan.Rows(0).Cells
                    Assert.Equal("PN-1/V1", celulas("TipoEquip").Value)
                    Assert.Equal("Intervalo 25mm Cone 1", celulas("Configuration").Value)
                    Assert.False(Online.dgViewScan.Columns("Tot_Ensaio").Visible)
                    Online.cmdUpl.PerformClick()
                End Sub)
        Assert.Contains(Texto(443), Mensagens)
    End Sub

    ' Frame fields and their conversions (frmOnline's upload).
    <Fact>
    Public Sub RegrasDoQuadroDeEnsaio()
        Executa(Sub()
                    ' RP = N / (area mm2 x 10^-6) in MPa, 3 places: 200 N on 130 mm2 = 1.538.
                    Assert.Equal(1.538F, Online.FunSngTransformaNPa(200, 130))
                    Assert.Equal(0.659F, Online.FunSngTransformaNPa(85, CSng(FunDbl_GetAreaCone_mm2(1))))
                    Dim sngArea As Single
                    FunBln_Convert_4BytesToFloat(BitConverter.GetBytes(129.3F), sngArea)
                    Assert.Equal(129.3F, sngArea)
                    ' Positions arrive as space-padded text, DDMM.mmmm and DDDMM.mmmm.
                    Assert.Equal(2242.531, MOG_FuncConvertStringToSingle("2242.5310      "), 6)
                    Assert.Equal(12.0, MOG_FuncConvertStringToSingle("12"), 6)
                    Assert.True(FunBlnCheckGPSstringIsOk("2242.5310      ", "04738.1120     "))
                    Assert.False(FunBlnCheckGPSstringIsOk("2242.5310      ", "19038.1120     "))
                    Assert.False(FunBlnCheckGPSstringIsOk("               ", "04738.1120     "))
                    ' The device's name and version come back from the scan row "Nome/Vn".
                    Assert.Equal(7, MDB_FunIntGetIDDevice("PD-7", 1))
                    Assert.Equal(0, MDB_FunIntGetIDDevice("PD-9", 1))
                    ' A reply counts only with its CRC (low byte first) right.
                    Dim strQuadro As String = Chr(1) & Chr(&H22)
                    Assert.True(MCO_funbool_ComparaCRC(strQuadro & MCO_Fun0GeraCRC(strQuadro)))
                    Assert.False(MCO_funbool_ComparaCRC(strQuadro & StrReverse(MCO_Fun0GeraCRC(strQuadro))))
                    Assert.Equal("41  0A  ", MCO_Fun0MostraResp("A" & Chr(10)))
                End Sub)
    End Sub

End Class
