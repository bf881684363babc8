' Fills the preferences form with saved settings when it loads, and lets the user save edits to
' the sample coordinates. If no file is open, the tab control is disabled and nothing is read.
' Otherwise the Load handler runs in a fixed order. It reads the global preference structures,
' then the enabled isoline colour ranges and the markers from the working Access database, then
' the depth choices in Escolha_IC, then the grid and neighbour settings. Colours are stored as
' comma-separated text and turned into Color values. The form-level conn, cmd, daCoord and dsCoord
' are shared: Sub_AlterarCoordPontos fills them and binds the coordinate grid, and
' cmdAtualizar_Click later uses them to write grid edits back to Amostragens.
#Region " Imports "

Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports GpsToolsNET
#End Region
Partial Public Class frmPreference
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When no file is open, tabGeral is disabled and the handler returns at once, so no global or
    ''' table below is read. Otherwise every section runs in order, and a failure in one stops the
    ''' ones after it.
    ''' </summary>
    Private Sub frmPreference_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
         'Verifica se o arquivo PBD tinha sido aberto no módulo de menu
        If gobjFileStatus.FileOpened = False Then
            Me.tabGeral.Enabled = False
            Exit Sub
        Else
            Me.tabGeral.Enabled = True
            ' TipoCoordenadas 1 checks optGraus and 2 checks optMetros. Any other value, including
            ' an unset 0, checks optUTM.
            If gStructPreferencia.TipoCoordenadas = 1 Then 'Verifica qual foi o último tipo de coordenada escolhida
                Me.optGraus.Checked = True
            ElseIf gStructPreferencia.TipoCoordenadas = 2 Then
                Me.optMetros.Checked = True
            Else
                Me.optUTM.Checked = True
            End If
            ' The flag is set to True before the pressure options and the later controls are
            ' changed, and this method never resets it, so any handler that reads it during this
            ' load sees True.
            fblnComeFromLoad = True 'variável utilizada em vários lugares

            ' Only UnPressao = 2 selects kgf/cm2. Both 1 and any other value, such as 0, select
            ' MPa and set the same label.
            If gStructPreferencia.UnPressao = 1 Then
                optUnMPa.Checked = True
                lblUnidadePressao.Text = "Unidade: [MPa]"
            ElseIf gStructPreferencia.UnPressao = 2 Then
                optUnKg.Checked = True
                lblUnidadePressao.Text = "Unidade: [kgf/cm2]"
            Else
                optUnMPa.Checked = True
                lblUnidadePressao.Text = "Unidade: [MPa]"
            End If
            '******************************************************************************
            ' Configuração das propriedades dos Ranges.                                   *
            '******************************************************************************
            ' Criação dos Object e armazenamento dos valores ja guardados no banco de    *
            ' dados.                                                                      *
            '******************************************************************************

            Dim objConn As New OleDbConnection
            Dim cmd As New OleDbCommand
            Dim objDataAdapter As New OleDbDataAdapter

            ' gstrAppPath is joined directly to the file name, so it must end with a path
            ' separator for the Jet provider to find EvdaVia_Trab.mdb.
            objConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
            cmd.Connection = objConn
            objConn.Open()
            ' Only enabled ranges are read, sorted by Range. Row 0 fills the first group box, row
            ' 1 the second, and so on, so this sort decides which picture box gets which colour.
            cmd.CommandText = "SELECT * FROM RangesGraficoIsolinhas WHERE Habilitado = TRUE ORDER BY Range ASC; "

            Dim objDataTable As New DataTable        'Cria um objeto tabela temporária
            objDataAdapter.SelectCommand = cmd
            objDataAdapter.Fill(objDataTable)  'Preenche a tabela com as informações do banco

            'Obtenção do total de RangesDefinidos
            gStructPreferencia.TotalDeRangesDefinidos = objDataTable.Rows.Count

            Dim r As Integer
            Dim CorR As Short = 0
            Dim CorG As Short = 0
            Dim CorB As Short = 0
            Dim CorA As Short = 0
            Dim DefinirCor As Color
            r = 0
            Dim RenderS As String = ""
            Dim SepararString() As String
            Dim gintUbound As Short = 0

            ' This Try has only a Finally block. A malformed colour string, or a Min/Max outside a
            ' NumericUpDown's Minimum..Maximum, raises out of Load, but the connection, adapter,
            ' table and command are still closed and disposed first.
            Try
            Select Case gStructPreferencia.TotalDeRangesDefinidos
                ' With no ranges, all four group boxes are hidden and only Add is enabled, since
                ' there is nothing to remove.
                Case 0                      'Nenhum range foi definido através da tela de RANGE
                    Me.gbRange1.Visible = False
                    Me.gbRange2.Visible = False
                    Me.gbRange3.Visible = False
                    Me.gbRange4.Visible = False
                    Me.cmdAdd.Enabled = True
                    Me.cmdRetirar.Enabled = False

                Case 1                      'Potencial espaço para inserção sem implicações
                    Me.gbRange1.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange2.Visible = False
                    Me.gbRange3.Visible = False
                    Me.gbRange4.Visible = False
                    Me.cmdAdd.Enabled = True    'Habilita o botão de range acima
                    Me.cmdRetirar.Enabled = True    'Habilita o botão de range abaixo
                    Me.nUDRange1Min.Value = objDataTable.Rows(0)("Min")
                    Me.nUDRange1Max.Value = objDataTable.Rows(0)("Max")
                    ' Cor holds comma-separated numbers. Split gives strings that are converted
                    ' implicitly to Short. For example "255,255,255,0" gives 255, 255, 255 and 0,
                    ' passed in that order to Color.FromArgb. Fewer than four parts throws
                    ' IndexOutOfRangeException, and a non-numeric part throws
                    ' InvalidCastException.
                    RenderS = objDataTable.Rows(0)("Cor")   'Retorna o valor: 255,255,255,0

                    SepararString = RenderS.Split(",")
                    gintUbound = UBound(SepararString)
                    CorR = SepararString(0)
                    CorG = SepararString(1)
                    CorB = SepararString(2)
                    CorA = SepararString(3)
                    DefinirCor = Color.FromArgb(CorR, CorG, CorB, CorA)
                    Me.picColorRange1.BackColor = DefinirCor
                    ' The colour shown is also copied into gStrucGraficoIsolinhas, so after load
                    ' the global matches picColorRange1.
                    gStrucGraficoIsolinhas.CorFundoRange1 = picColorRange1.BackColor

                Case 2                      'Potencial espaço para inserção sem implicações
                    Me.gbRange1.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange2.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange3.Visible = False
                    Me.gbRange4.Visible = False
                    Me.cmdAdd.Enabled = True    'Habilita o botão de range acima
                    Me.cmdRetirar.Enabled = True    'Habilita o botão de range abaixo

                    ' r picks both the data row and, through the If, which set of Min/Max/colour
                    ' controls it fills. Cases 3 and 4 repeat this with one more branch per extra
                    ' range.
                    For r = 0 To 1

                        RenderS = objDataTable.Rows(r)("Cor")
                        SepararString = RenderS.Split(",")
                        gintUbound = UBound(SepararString)
                        CorR = SepararString(0)
                        CorG = SepararString(1)
                        CorB = SepararString(2)
                        CorA = SepararString(3)
                        DefinirCor = Color.FromArgb(CorR, CorG, CorB, CorA)

                        If r = 0 Then
                            Me.nUDRange1Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange1Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange1.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange1 = picColorRange1.BackColor
                        Else
                            Me.nUDRange2Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange2Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange2.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange2 = picColorRange2.BackColor
                        End If
                    Next

                Case 3                      'Potencial espaço para inserção sem implicações
                    Me.gbRange1.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange2.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange3.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange4.Visible = False
                    Me.cmdAdd.Enabled = True    'Habilita o botão de range acima
                    Me.cmdRetirar.Enabled = True    'Habilita o botão de range abaixo

                    For r = 0 To 2

                        RenderS = objDataTable.Rows(r)("Cor")
                        SepararString = RenderS.Split(",")
                        gintUbound = UBound(SepararString)
                        CorR = SepararString(0)
                        CorG = SepararString(1)
                        CorB = SepararString(2)
                        CorA = SepararString(3)
                        DefinirCor = Color.FromArgb(CorR, CorG, CorB, CorA)

                        If r = 0 Then
                            Me.nUDRange1Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange1Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange1.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange1 = picColorRange1.BackColor
                        ElseIf r = 1 Then
                            Me.nUDRange2Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange2Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange2.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange2 = picColorRange2.BackColor
                        Else
                            Me.nUDRange3Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange3Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange3.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange3 = picColorRange3.BackColor
                        End If
                    Next

                ' Four is the number of range group boxes, so Add is disabled once all four are in
                ' use.
                Case 4                      'Valor limite esgotado, nenhuma opção definida poderá ser inserida
                    Me.gbRange1.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange2.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange3.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.gbRange4.Visible = True 'Torna visíveis as opções Personalizadas
                    Me.cmdAdd.Enabled = False   'Desabilita o botão de range acima
                    Me.cmdRetirar.Enabled = True    'Habilita o botão de range abaixo

                    For r = 0 To 3

                        RenderS = objDataTable.Rows(r)("Cor")
                        SepararString = RenderS.Split(",")
                        gintUbound = UBound(SepararString)
                        CorR = SepararString(0)
                        CorG = SepararString(1)
                        CorB = SepararString(2)
                        CorA = SepararString(3)
                        DefinirCor = Color.FromArgb(CorR, CorG, CorB, CorA)

                        If r = 0 Then
                            Me.nUDRange1Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange1Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange1.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange1 = picColorRange1.BackColor
                        ElseIf r = 1 Then
                            Me.nUDRange2Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange2Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange2.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange2 = picColorRange2.BackColor
                        ElseIf r = 2 Then
                            Me.nUDRange3Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange3Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange3.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange3 = picColorRange3.BackColor
                        ElseIf r = 3 Then
                            Me.nUDRange4Min.Value = objDataTable.Rows(r)("Min")
                            Me.nUDRange4Max.Value = objDataTable.Rows(r)("Max")
                            Me.picColorRange4.BackColor = DefinirCor
                            gStrucGraficoIsolinhas.CorFundoRange4 = picColorRange4.BackColor
                        End If
                    Next

            End Select

            Finally
            objConn.Close() 'Fecha a conexão com o banco de dados.
            objDataAdapter.Dispose()
            objDataTable.Dispose()
            cmd.Dispose()
            objConn.Dispose()
            End Try

            '******************************************************************************
            ' Criação dos objetos e carregamento dos marcadores.                          *
            '******************************************************************************

            Dim objPosicao As New GpsToolsNET.Position
            ' Markers are read through the typed MarcadorTableAdapter into pdstMarcador, not
            ' through the OLE DB objects used above.
            Dim pdstMarcador As New dsRanges.MarcadorDataTable
            Dim padptMarcadorAdapter As New dsRangesTableAdapters.MarcadorTableAdapter
            padptMarcadorAdapter.Fill_Load(pdstMarcador, True)
            Dim pdrowRowMarcador As DataRow
            Dim intCont As Integer
            If pdstMarcador.Rows.Count > 0 Then 'Se existir pelo menos 1 Marcador
                intCont = 0 'Contador
                ' Each row is copied into gStrucMarcadores(intCont) and also into the single set
                ' of marker-1 controls. After the loop, the controls, the group caption and
                ' lblIndex therefore show the last marker. gStrucMarcadores must have a slot for
                ' every row returned.
                For Each pdrowRowMarcador In pdstMarcador.Rows 'Inicializa a nova classe gStrucMarcadores

                    gStrucMarcadores(intCont).Forma = CType(pdrowRowMarcador("TipoMarcador"), Short)
                    Me.cmbTipoMarc1.SelectedIndex = gStrucMarcadores(intCont).Forma
                    gStrucMarcadores(intCont).Texto = CType(pdrowRowMarcador("Texto"), String)
                    Me.txtStringMarc1.Text = gStrucMarcadores(intCont).Texto
                    gStrucMarcadores(intCont).Lat_Grau = CType(pdrowRowMarcador("Lat_Grau"), Integer)
                    Me.nUDM1LatGrau.Value = gStrucMarcadores(intCont).Lat_Grau
                    gStrucMarcadores(intCont).Lat_Min = CType(pdrowRowMarcador("Lat_Min"), Integer)
                    Me.nUDM1LatMinuto.Value = gStrucMarcadores(intCont).Lat_Min
                    gStrucMarcadores(intCont).Lat_Seg = CType(pdrowRowMarcador("Lat_Seg"), Double)
                    Me.nUDM1LatSegundo.Value = gStrucMarcadores(intCont).Lat_Seg
                    gStrucMarcadores(intCont).Lat_Dir = CType(pdrowRowMarcador("Lat_Dir"), String)
                    Me.cmbLat1Dir.SelectedItem = gStrucMarcadores(intCont).Lat_Dir
                    gStrucMarcadores(intCont).Lat_DMS = CType(pdrowRowMarcador("Lat_DMS"), String)
                    ' LatDM is computed from the three NumericUpDown values just assigned, so
                    ' degrees, minutes and seconds must be set before this line. The same order
                    ' holds for LonDM.
                    gStrucMarcadores(intCont).LatDM = ConverteDMS_To_DM(Me.nUDM1LatGrau.Value, Me.nUDM1LatMinuto.Value, Me.nUDM1LatSegundo.Value)
                    gStrucMarcadores(intCont).Long_Grau = CType(pdrowRowMarcador("Long_Grau"), Integer)
                    Me.nUDM1LongGrau.Value = gStrucMarcadores(intCont).Long_Grau
                    gStrucMarcadores(intCont).Long_Min = CType(pdrowRowMarcador("Long_Min"), Integer)
                    Me.nUDM1LongMinuto.Value = gStrucMarcadores(intCont).Long_Min
                    gStrucMarcadores(intCont).Long_Seg = CType(pdrowRowMarcador("Long_Seg"), Double)
                    Me.nUDM1LongSegundo.Value = gStrucMarcadores(intCont).Long_Seg
                    gStrucMarcadores(intCont).LonDM = ConverteDMS_To_DM(Me.nUDM1LongGrau.Value, Me.nUDM1LongMinuto.Value, Me.nUDM1LongSegundo.Value)
                    gStrucMarcadores(intCont).Long_DMS = CType(pdrowRowMarcador("Long_DMS"), String)
                    gStrucMarcadores(intCont).Long_Dir = CType(pdrowRowMarcador("Long_Dir"), String)
                    Me.cmbLon1Dir.SelectedItem = gStrucMarcadores(intCont).Long_Dir

                    'Importa dados para a String Render
                    RenderS = CType(pdrowRowMarcador("Cor"), String) 'Retorna o valor: 255,255,255,0

                    'Separar os dados
                    SepararString = RenderS.Split(",")
                    gintUbound = UBound(SepararString)
                    CorR = SepararString(0)
                    CorG = SepararString(1)
                    CorB = SepararString(2)
                    CorA = SepararString(3)
                    'Define a Cor
                    DefinirCor = Color.FromArgb(CorR, CorG, CorB, CorA)
                    Me.picMar1Color.BackColor = DefinirCor
                    gStrucMarcadores(intCont).CorFundo = Me.picMar1Color.BackColor
                    ' The caption is the text GetStrings returns for 252 + gintLanguage, then a
                    ' space, then the zero-based marker index. For example, the third marker ends
                    ' in " 2".
                    Me.gbMarc1.Text = GetStrings(252 + gintLanguage) & " " & intCont


                    Me.lblIndex.Text = CStr(intCont)

                    intCont += 1
                Next

                ' With exactly one marker, Remove is disabled, so the only marker cannot be
                ' removed from this form. With two or more it is enabled.
                If intCont = 1 Then Me.cmdRetirarMarc.Enabled = False Else Me.cmdRetirarMarc.Enabled = True
            Else
                Me.lblIndex.Text = "0"
                ' With no markers, the index shows 0, the marker controls are cleared, and only
                ' Add is enabled.
                Call LimparControlesMarcador()
                Me.cmdAdicionarMarc.Enabled = True
                Me.cmdRetirarMarc.Enabled = False
            End If

            ' Disposing the table leaves gStrucMarcadores holding the copied values.
            pdstMarcador.Dispose()
            padptMarcadorAdapter.Dispose()

            '******************************************************************************
            '   Criação do dataset e pegar as informações das abas Interpolação e gráfico *
            '******************************************************************************
            Dim TipoIC As Short = 0
            Dim TrackX As Short = 0
            Dim TrackY As Short = 0
            Dim TrackX2 As Short
            Dim TrackY2 As Short
            Dim IntervaloAquis As Short = 0
            Dim ProfunTotal As Short = 0
            Dim ProfunEscolhida As Short = 0
            Dim ProfunEscolhidaFinal As Short = 0
            ' This must run before Escolha_IC is read. If the table were empty, the loop below
            ' would not run and ProfunTotal would stay 0, giving both sliders the range 0..0.
            frmMain.InsereDadosTabelaEscolha_IC() 'Garante que ao Abrir a tela de propriedades, serão introduzidos dados na tabela Escolha, com valores padrões.
            '******************************************************************************
            ' Recolhimento das informações de profundidade baixa.                         *
            '******************************************************************************
            ' Criação dos Object e armazenamento dos valores ja guardados no banco de    *
            ' dados.                                                                      *
            '******************************************************************************
            Dim objConnProfun As New OleDbConnection
            Dim cmdProfun As New OleDbCommand
            Dim DataReaderProfun As OleDbDataReader
            objConnProfun.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
            cmdProfun.Connection = objConnProfun
            objConnProfun.Open()
            cmdProfun.CommandText = "SELECT * FROM Escolha_IC ; "
            DataReaderProfun = cmdProfun.ExecuteReader()
            ' If there are several rows, each one overwrites the variables, so the last row wins.
            ' Tipo_IC, Profun_Escolhida and Profun_Escolhida_Final are skipped when DBNull,
            ' because DBNull.ToString is empty, and keep their earlier value or 0. Profun_Total
            ' and IntervaloAquisicao are converted with no such check, so a null in either throws.
            While DataReaderProfun.Read 'Loop que realizada a leitura de todos os registros.

                'Todas as verificação para impedir que Strings nullas sejam passadas para a váriável.
                ProfunTotal = CType(DataReaderProfun("Profun_Total"), Short)

                If DataReaderProfun("Tipo_IC").ToString <> "" Then
                    TipoIC = CType(DataReaderProfun("Tipo_IC"), Short)
                End If
                If DataReaderProfun("Profun_Escolhida").ToString <> "" Then
                    ProfunEscolhida = CType(DataReaderProfun("Profun_Escolhida"), Short)
                End If

                If DataReaderProfun("Profun_Escolhida_Final").ToString <> "" Then
                    ProfunEscolhidaFinal = CType(DataReaderProfun("Profun_Escolhida_Final"), Short)

                    ' Example: Profun_Total 50 and a stored final depth of 70 gives 50.
                    If ProfunEscolhidaFinal > ProfunTotal Then ProfunEscolhidaFinal = ProfunTotal

                End If

                IntervaloAquis = CType(DataReaderProfun("IntervaloAquisicao"), Short)
            End While

            DataReaderProfun.Close()
            objConnProfun.Close()
            objConnProfun.Dispose()
            cmdProfun.Dispose()

            '###################################################################################

            Me.trbICProfundidade1.Maximum = 0
            ' Slider values are depths with the sign flipped. For example, ProfunTotal 40 gives
            ' Minimum -40 and Maximum 0. Maximum is set before Minimum.
            Me.trbICProfundidade1.Minimum = -1 * ProfunTotal

            'Redefinir Valor.
            ' Define se terá o slider default o maximo ou uma posição no meio termo do terminar

            If ProfunEscolhida = 0 Then
                ' ProfunTotal - ProfunTotal is always 0, so with no stored start depth slider 1
                ' sits at 0, its Maximum. A stored ProfunEscolhida above ProfunTotal would set a
                ' Value below Minimum, which the TrackBar rejects with an exception.
                Me.trbICProfundidade1.Value = -1 * (ProfunTotal - ProfunTotal)
            Else
                Me.trbICProfundidade1.Value = -1 * ProfunEscolhida
            End If

            'Redefinir Intervalo
            If IntervaloAquis = 0 Then
                IntervaloAquis = 1  ' Seta como 1 para não dar fora de Cast.
            End If

            ' Seta o Tick de acordo com o slider.
            Me.trbICProfundidade1.TickFrequency = ProfunTotal / IntervaloAquis
            ' The label shows the slider value times the interval. For example, Value -8 with
            ' interval 5 gives "-40 mm". ProfunTotal 40 with interval 5 gives TickFrequency 8.
            Me.lblValorProfundidade1.Text = CType(Me.trbICProfundidade1.Value * IntervaloAquis, String) + " mm"

            Me.trbICProfundidade2.Maximum = 0
            Me.trbICProfundidade2.Minimum = -1 * ProfunTotal

            'Redefinir Valor.
            ' Define se terá o slider default o maximo ou uma posição no meio termo do terminar
            If ProfunEscolhidaFinal = 0 Then

                ' With no stored end depth, slider 2 starts halfway down. ProfunTotal 40 gives
                ' -20. ProfunTotal 41 gives -20.5, which CInt rounds to the even -20.
                Me.trbICProfundidade2.Value = CInt(-1 * ProfunTotal / 2)
            Else
                Me.trbICProfundidade2.Value = -1 * ProfunEscolhidaFinal

            End If
            Me.trbICProfundidade2.TickFrequency = ProfunTotal / IntervaloAquis
            Me.lblValorProfundidade2.Text = CType(Me.trbICProfundidade2.Value * IntervaloAquis, String) + " mm"

            Me.lblIntervalo.Text = CType(IntervaloAquis, String)

            ' TipoIC 0 checks optMedia, 1 checks optMaximo and 2 checks optMinimo. Any other value
            ' checks none and leaves the designer state.
            Select Case TipoIC
                Case 0
                    Me.optMedia.Checked = True
                Case 1
                    Me.optMaximo.Checked = True
                Case 2
                    Me.optMinimo.Checked = True

            End Select

            ' The global grid settings go straight into NumericUpDown controls, so a value outside
            ' a control's Minimum..Maximum throws here.
            Me.nUDNumDivX.Value = gintQtdeDivX
            Me.nUDNumDivY.Value = gintQtdeDivY
            Me.nUDDivVisualX.Value = gintDivVisualX
            Me.nUDDivVisualY.Value = gintDivVisualY
            Me.chkHabPAmostrados.Checked = gStrucPontosOriginais(0).Habilitado
            Me.picPontosAmostrados.BackColor = gStrucPontosOriginais(0).Cor

            Dim dblMinX As Double
            Dim dblMaxX As Double
            Dim dblMinY As Double
            Dim dblMaxY As Double
            Dim blnMaxMinXY As Boolean

            dblMaxX = 0
            dblMinX = 0
            dblMaxY = 0
            dblMinY = 0
            ' The labels below print whatever the four variables hold after this call, max first.
            ' For example, 120 and 0 print "120 - 0".
            blnMaxMinXY = FunBlnCalMaxXeMaxY(dblMaxX, dblMinX, dblMaxY, dblMinY)

            Me.lblRangesXValue.Text = dblMaxX & " - " & dblMinX
            ' The interval labels divide fsngMaxX and fsngMaxY, not the values just returned, by
            ' the division counts. For example, fsngMaxX 120 with 4 divisions shows 30.
            Me.lblInterValueX.Text = fsngMaxX / Me.nUDNumDivX.Value

            Me.lblRangesYValue.Text = dblMaxY & " - " & dblMinY
            Me.lblInterValueY.Text = fsngMaxY / Me.nUDNumDivY.Value

            Dim shtTotalAmostras As Short
            ' FunBlnCalcTotalAmostras returns -1 on any error, and also for an empty Amostragens
            ' table, so those cases fall into the fewer-than-two branch below.
            shtTotalAmostras = FunBlnCalcTotalAmostras()

            ' With fewer than two samples, the user is warned and the neighbour control is
            ' disabled, turned red and set to the sample count as both Maximum and Value.
            If shtTotalAmostras < 2 Then

                MsgBox("Não é possível realizar a interpolação pois a quantidade de pontos vizinhos é menor que 2.", MsgBoxStyle.Critical)
                Me.nUDMaxVizinhos.Enabled = False
                Me.nUDMaxVizinhos.Maximum = shtTotalAmostras
                Me.nUDMaxVizinhos.Value = shtTotalAmostras
                Me.nUDMaxVizinhos.BackColor = Color.Red
            Else
                Me.nUDMaxVizinhos.Enabled = True
                Me.nUDMaxVizinhos.BackColor = Color.White
                ' The neighbour limit is one less than the sample count. For example, 10 samples
                ' allow at most 9.
                Me.nUDMaxVizinhos.Maximum = shtTotalAmostras - 1

                ' A stored count above the limit is lowered and written back to the global. For
                ' example, 15 stored with 10 samples becomes 9.
                If Me.nUDMaxVizinhos.Maximum < gintNumVizihos Then
                    gintNumVizihos = Me.nUDMaxVizinhos.Maximum
                    Me.nUDMaxVizinhos.Value = gintNumVizihos
                Else
                    ' A count left below the control's minimum by a file of one or two samples
                    ' starts at the minimum.
                    Me.nUDMaxVizinhos.Value = Math.Max(CDec(gintNumVizihos), Me.nUDMaxVizinhos.Minimum)
                End If
            End If
            ' Copying the control back means the global always equals what the control shows after
            ' load, including the fewer-than-two case, where it becomes the sample count.
            gintNumVizihos = Me.nUDMaxVizinhos.Value
            ' Loads the coordinate grid, which sets up dsCoord and daCoord before
            ' cmdAtualizar_Click can use them.
            Call Sub_AlterarCoordPontos()

            ' The three pages are removed only after their controls are filled, so they keep the
            ' loaded data and the bound dgVCoord but are not shown in tabGeral.
            Me.tabGeral.TabPages.Remove(tabCoord)
            Me.tabGeral.TabPages.Remove(tabPontosOriginais)
            Me.tabGeral.TabPages.Remove(tabMarcadores) 'Remove temporiamente para evitar sobreposição de código.
        End If
    End Sub

    ''' <summary>
    ''' Drops Amostragens_Aux through the DAO database gdbTrab, then loads Amostragens into dsCoord
    ''' under the table name "Amostragens", with columns renamed for display, and binds it to
    ''' dgVCoord.
    ''' </summary>
    Private Sub Sub_AlterarCoordPontos()
        '*************************************************************************************
        ' Papel geral: Exclui a antiga tabela que continha os pontos Líquidos.               *
        '*************************************************************************************
        ' Entrada: Não há                                                                    *
        '                                                                                    *
        ' Retorno: Não há                                                                    *
        '*************************************************************************************
        ' Maiores detalhes/Observações:                                                      *
        '  Continuação da rotina de inclusão dos Pontos Válidos. A exclusão da tabela        *
        ' Amostragens_Aux só é realizada após detectada pontos inválidos, caso a leitura     *
        ' salva no banco esteja toda válida, a tabela com os dados inválidos não é criada.  *
        '*************************************************************************************
        Call ModSub_DeletaTabela(gdbTrab, "Amostragens_Aux")

        ' These are the form-level conn and cmd, which cmdAtualizar_Click closes and disposes
        ' later.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmd.Connection = conn

        conn.Open()

        ' Rows are sorted by Index_Amostra, so the grid lists samples in index order, and the
        ' first column holds that index.
        cmd.CommandText = "SELECT Index_Amostra as [Indice], NomePonto as [Nome do Ponto] , Latitude_Decimal as [Latitude DM], Longitude_Decimal as [Longitude DM] FROM Amostragens ORDER BY Index_Amostra ASC; "

        daCoord.SelectCommand = cmd
        ' This OleDbCommandBuilder can derive update and delete statements only if the selected
        ' columns include a primary key or unique column of Amostragens.
        Dim cb1 As New System.Data.OleDb.OleDbCommandBuilder(daCoord)
        ' Fill adds rows to the existing "Amostragens" table in dsCoord. Loading again into the
        ' same dataset appends rows unless that table has a primary key, in which case matching
        ' rows are merged.
        daCoord.Fill(dsCoord, "Amostragens")

        Dim table1 As DataTable
        table1 = dsCoord.Tables(0)
        dgVCoord.DataSource = table1
        ' The index column is read-only, so the value that identifies each row when it is written
        ' back cannot be edited in the grid.
        dgVCoord.Columns(0).ReadOnly = True
        conn.Close()
        conn.Dispose()
    End Sub


    ''' <summary>
    ''' Validate runs first so a cell still being edited is committed to the bound table before
    ''' GetChanges looks for changes.
    ''' </summary>
    Private Sub cmdAtualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAtualizar.Click

        Me.Validate()

        ' Criar um data table com todas alterações comitadas.
        Dim edited As DataTable
        ' GetChanges returns Nothing when no row changed, and then the Update below is skipped.
        edited = dsCoord.Tables(0).GetChanges()

        ' Relacionar a tabela do dataset com a tabela Amostragens
        daCoord.TableMappings.Add("Amostragens", dsCoord.Tables(0).TableName)

        ' Constuir o command

        Dim cmdBuilder As New System.Data.OleDb.OleDbCommandBuilder(daCoord)

        ' Realizar o update do banco de dados.
        Try
            If Not IsNothing(edited) Then
                ' Update runs the builder's statements for each added, changed or deleted row in
                ' edited. Because edited is a copy from GetChanges, the rows in dsCoord itself
                ' stay marked as changed.
                daCoord.Update(edited)

            End If

        Catch ex As Exception
            ' Any error during the update, such as a value the column type rejects, shows this
            ' single message. The grid keeps the user's edits.
            MsgBox("Erro na atualização dos parmetros. Certifique que os valores alterados estão corretos", MsgBoxStyle.Critical)


        End Try
        ' conn is closed, and cmd and daCoord disposed, after every click, whether the update
        ' succeeded or failed.
        conn.Close()
        cmd.Dispose()
        daCoord.Dispose()


    End Sub
    ''' <summary>
    ''' Counts Amostragens through a DAO dynaset. MoveLast is needed because a dynaset's RecordCount
    ''' only reflects records reached so far. On an empty table MoveLast raises an error, so the
    ''' result is -1 rather than 0, and a count above Short.MaxValue also ends in -1 when CShort
    ''' overflows.
    ''' </summary>
    Private Function FunBlnCalcTotalAmostras() As Short
        '*************************************************************************************
        ' Papel geral: Retorna o total de amostras (-1 em caso de erro).                    *
        '*************************************************************************************
        ' Entrada: Não há.                                                                  *
        '*************************************************************************************
        Dim rstAmostras As DAO.Recordset = Nothing
        Try

            Dim intTotal As Integer
            rstAmostras = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)
            rstAmostras.MoveLast()
            intTotal = rstAmostras.RecordCount
            rstAmostras.Close()
            rstAmostras = Nothing
            Return CShort(intTotal)
        Catch ex As Exception
            ' The recordset is closed here only if the error came before the normal close.
            If rstAmostras IsNot Nothing Then rstAmostras.Close()
            Return -1
        End Try
    End Function
End Class
