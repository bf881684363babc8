#Region "IMPORT"
Imports DataManipulation
Imports GpsToolsNET
Imports GPS
Imports System.Windows.Forms
Imports System.Drawing
Imports DAO

Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine

Imports VBChart.VBChart
Imports VBChart.ChartGrid
Imports VBChart.BaseChartArea
Imports GraphicsServer
Imports GraphicsServer.GSNet
Imports GraphicsServer.GSNet.Charting
Imports GraphicsServer.GSNet.SeriesData

Imports Nevron.Chart
Imports System.Text
Imports System.Data.SqlClient

#End Region

Module Mod_Geral

#Region "Variaveis globais"

    Public gdbTrab As DAO.Database                      'Base de trabalho

    Public gdbConst As DAO.Database                     'Base de construções
    Public gdbBranco As DAO.Database                    'Base de brancos

    Friend DAODBEngine_definst As New DAO.DBEngine

#End Region

#Region "Grafico de aquisição"
    Public gblnComesFromMarker As Boolean = False
    'Tipo de grafico de aquisição
    Public Structure GraficoAquisicao
        Dim TipoGrafico As Short
    End Structure
#End Region

#Region "Marcadores"

    Public Structure Marcadores

        Dim CorFundo As Color                           'Cor do ponto
        Dim Forma As Short                              'Forma do ponto - PontosDispersao
        Dim Texto As String                             'Nome do ponto
        Dim Lat_Grau As Integer                         'Grau da latitude - PontosDispersao
        Dim Lat_Min As Integer
        Dim Lat_Seg As Double
        Dim LatDM As Double
        Dim Lat_DMS As String
        Dim Lat_Dir As String                           'Direção da Latitude - PontosDispersao
        Dim Lat_M As Double
        Dim Long_Grau As Integer                        'Grau da longitude - PontosDispersao
        Dim Long_Min As Integer
        Dim Long_Seg As Double
        Dim LonDM As Double
        Dim Long_DMS As String
        Dim Long_Dir As String                          'Direção da Longitude - PontosDispersao
        Dim Long_M As Double

    End Structure

#End Region

#Region "Poligono"

    Public Structure CoordPoligono
        Dim XCoord As Double
        Dim YCoord As Double

        'kd coordenada em lat long 
        Dim XCoordDD As Double
        Dim YCoordDD As Double
        Dim XCoordUTM As Double
        Dim YCoordUTM As Double

        Dim XAbsoluto As Double
        Dim YAbsoluto As Double

        Dim XAbsolutoIso As Double
        Dim YAbsolutoIso As Double
    End Structure

#End Region

#Region "Calculo da area"
    'Area calculada
    Structure DadosGrafIsoLinha
        Dim XMinG As Double
        Dim XMaxG As Double
        Dim YMinG As Double
        Dim YmaxG As Double
    End Structure
#End Region

#Region "Pontos Originais"

    Structure PontosOriginais
        Dim Lat_M As Double
        Dim Lon_M As Double
        Dim Cor As Color
        Dim Habilitado As Boolean
    End Structure
#End Region

#Region "Pos_amostra"

    Public Structure PosAmostra
        Dim DataPoint As Short
        Dim Latitude As Decimal
        Dim Longitude As Decimal
        Dim ChartPoint_X As Double
        Dim chartpoint_Y As Double
    End Structure

#End Region

#Region "Preferencia"

    Public Structure Preferencia
        Dim TipoCoordenadas As Short
        Dim TotalDeRangesDefinidos As Short
        Dim UnPressao As Short
    End Structure
#End Region

#Region "Cores das Isolinhas"

    Public Structure CorIsolinhas
        Dim CorFundoRange1 As Color
        Dim CorFundoRange2 As Color
        Dim CorFundoRange3 As Color
        Dim CorFundoRange4 As Color
    End Structure

#End Region

#Region "Rangers InfCoord. - Isolinha"

    'Menor valor da coordenada Y do grafico
    Public Structure RangesIC
        'Range mínimo 1
        Dim Range1Min As Double
        'Range máximo 1
        Dim Range1Max As Double
        'Total de area contida no range R1
        Dim Range1TotalArea As Double

        'Range mínimo 2
        Dim Range2Min As Double
        Dim Range2Max As Double
        'Total de area contida no range R2
        Dim Range2TotalArea As Double

        'Range mínimo 3
        Dim Range3Min As Double
        Dim Range3Max As Double
        'Total de area contida no range R3
        Dim Range3TotalArea As Double

        'Range mínimo 4
        Dim Range4Min As Double
        Dim Range4Max As Double
        'Total de area contida no range R4
        Dim Range4TotalArea As Double
    End Structure

#End Region

    'Variaveis valendo para todo o módulo
    Public gStructPosAmostra As PosAmostra
    Public gStructPreferencia As Preferencia           'Preferencias do usuário
    Public gStrucCalcArea As DadosGrafIsoLinha
    Public gStrucGraficoIsolinhas As CorIsolinhas
    Public gStrucGraficoAquisicao As GraficoAquisicao   'Tipo de grafico de aquisição
    Public gStrucUserRangesIC As RangesIC

    'Variavel para o Cross Validation
    Public gCrossValidation_IC() As Double
    Public gCrossValidation_IC_I() As Double

    'Armazena o indexador dos pontos  que foram usados na criação do poligono 
    'para manipular a seleção do miolo para o calculo da area Usado em
    'frmGrafIsoLinha - cmdMarcadores    ->  shpPtSelect_Click
    '                - sub_Desenha_MarkerArea()
    Public gIndexPontosPoligono() As Short

    Public gStrDefPolingono() As CoordPoligono

    'Usado na exportação do poligono
    Public gPontosPoligono(-1) As PointF

    '----------Variaveis usadas no programa

    Public gstrAppPath As String = String.Empty             'Caminho aonde está o programa
    Public gblnCancel As Boolean = False

    Public gstrEquip As String = String.Empty               'Externo para equipamento
    Public gintLanguage As Integer = 0                      'Variavel de linguagem externa
    ''' <summary>
    ''' Filled by Sub_GetDBLinguagemUsingADO and read by GetStrings.
    ''' </summary>
    Public gdtLinguagem As DataTable = New DataTable 'Tabela de linguagem

    Public gstrArquivoConfigAtual As String = String.Empty
    Public gstrEquipConfigAtual As String = String.Empty

    'Pontos originais da area
    Public gStrucMarcadores(0) As Marcadores                'Vetor de marcadores 
    ''' <summary>
    ''' A bound of 0 means one element exists from the start; this is not an empty array.
    ''' </summary>
    Public gStrucPontosOriginais(0) As PontosOriginais

    'Quantidade de vizinhos máximo
    Public gintNumVizihos As Short = 4

    'Para acertar os números das legendas da grid 
    Public gblnEscolhaIC As Boolean = False
    Public gdblDeltaR_Y As Double = 0
    Public gdblDeltaR_X As Double = 0
    Public gintQtdeDivX As Integer = 0
    Public gintQtdeDivY As Integer = 0
    Public gintDivVisualX As Integer = 8
    Public gintDivVisualY As Integer = 8

    'Hora que o programa foi iniciado
    Public gdblTempoGasto As Double = 0
    Public gblnIsChanged As Boolean = False

#Region "Rotinas de conversao"

    'Rotina necessária para comunicação com o PocketPC
    Public Function FunBln_Convert_FloatTo4Bytes(ByVal psngValue As Single, ByRef pByte As Byte()) As Boolean

        ' BitConverter follows the machine byte order (little-endian on x86), so the other side
        ' must read the same order.
        pByte = BitConverter.GetBytes(psngValue)

    End Function

    Public Function FunBln_Convert_4BytesToFloat(ByVal bytes As Byte(), ByRef psngValue As Single) As Boolean

        ' Bytes 0 to 3 are read, so an array shorter than four bytes throws.
        psngValue = BitConverter.ToSingle(bytes, 0)

    End Function

    'converte de formato lat lon para decimal
    Public Function ConverteDMS_To_DM(ByVal Grau As Integer, ByVal Min As Integer, ByVal Seg As Double) As Double

        Dim dbAux As Double
        Dim dbAux2 As Double
        Dim dbAux4 As Double

        dbAux = Seg / 60
        dbAux2 = Min + dbAux
        dbAux4 = Grau * 100

        ' The result is degrees plus minutes/100, not decimal degrees. Example: 23, 30, 30 gives
        ' 30/60 = 0.5, then (2300 + 30.5) / 100 = 23.305, which is 23 degrees 30.5 minutes.
        ConverteDMS_To_DM = Math.Round((dbAux4 + dbAux2) / 100, 6)

    End Function

    'Rotina de Conversao de Coordenada
    Public Sub Sub_Transf_Coord_UserToGrid(ByVal ssngUx As Single, ByVal ssngUy As Single, ByVal sintPosX As Integer, ByVal sintPosY As Integer, ByRef sintX As Integer, ByRef sintY As Integer)
        
        ' gintQtdeDivX and gintQtdeDivY must be above zero before this is called, since they
        ' divide the grid width and height.
        Dim w As frmGraficoIsolinhas = frmGraficoIsolinhas
        Dim chartGrid As GraphicsServer.GSNet.Charting.Grid = w.VbChartWin1.Chart.Grid

        Dim rect As Rectangle = chartGrid.Rectangle

        Dim Ax, Ay As Single
        Dim rx, ry As Single
        Dim l_left As Integer
        Dim l_top As Integer
        Dim l_w_grid As Integer
        Dim l_h_grid As Integer

        'Margem do eixo
        l_left = rect.X + chartGrid.MarginAxisLeft
        l_top = rect.Y + chartGrid.MarginAxisTop

        'Largura total
        l_w_grid = rect.Width - chartGrid.MarginAxisLeft - chartGrid.MarginAxisRight
        l_h_grid = rect.Height - chartGrid.MarginAxisTop - chartGrid.MarginAxisBottom

        'Armazena a diferença entre os valores de X
        Ax = gdblDeltaR_X
        rx = 0

        ' Example: grid X 10, left margin 40, width 500 and right margin 20 give l_left 50 and
        ' l_w_grid 440. With 8 divisions, position 2 maps to 50 + 55 * 2 = 160.
        rx = w.seriesMaxX - w.seriesMinX

        'Coordenada X
        sintX = l_left + (l_w_grid / gintQtdeDivX * sintPosX)

        'Armazena a diferença entre os valores de Y
        Ay = gdblDeltaR_Y
        ' Y divisions count up from the bottom edge because screen Y grows downward. Position 0
        ' lands at l_top + l_h_grid and gintQtdeDivY lands at l_top.
        ry = 0

        ry = w.seriesMaxY - w.seriesMinY

        'Coordenda Y
        sintY = l_top + (l_h_grid / gintQtdeDivY * (gintQtdeDivY - sintPosY))

        w = Nothing
    End Sub

    ''' <summary>
    ''' Parsing uses no culture settings, so '.' is always the decimal point whatever the system
    ''' separator is.
    ''' </summary>
    Public Function MOG_FuncConvertStringToSingle(ByVal pstrPrm As String) As Double
        'Funcao que converte texto para valor numérico, independentemente da configuracao de decimais

        'Inicializa variavel de retorno
        MOG_FuncConvertStringToSingle = 0

        'Se o terceiro caracter for "S", retorna 0
        If StrComp(Mid(pstrPrm, 3, 1), "S", CompareMethod.Text) = 0 Then
            ' The comparison is textual, so a lowercase 's' in the third position also gives 0.
            MOG_FuncConvertStringToSingle = 0
            Exit Function
        End If

        On Error GoTo ErrProc
        Dim lngAux As Integer
        Dim intQtdeDec As Short
        Dim sngAux As Single
        Dim strAux As String
        Dim strAux01 As String
        Dim strAux02 As String
        Dim iAux01 As Short
        Dim iAux02 As Short
        Dim strRetorno As String
        Dim strAux_Naux As String = String.Empty

        strRetorno = ""

        iAux01 = 0

        'Percorre a string carcter a caracter
        For iAux01 = 1 To Len(pstrPrm)

            'Variaveis de apoio
            strAux = Mid(pstrPrm, iAux01, 1)
            iAux02 = Asc(Mid(pstrPrm, iAux01, 1))

            ' 46 is '.' and 48 to 57 are '0' to '9'. The scan stops at the first other character,
            ' so a sign, comma or space ends it and "12.5mm" keeps "12.5".
            If iAux02 = 46 Or (iAux02 >= 48 And iAux02 <= 57) Then
                strAux_Naux = strAux_Naux & strAux
            Else
                Exit For
            End If

        Next iAux01

        'Sinaliza que a funcao executou sem problemas
        MOG_FuncConvertStringToSingle = True


        'Realiza operacoes para conversao de valores
        Dim strNum() As String
        strNum = strAux_Naux.Split(".")

        strAux01 = strNum(strNum.GetLowerBound(0))     'Parte inteira
        strAux02 = String.Empty                        'Parte decimal
        If strNum.GetUpperBound(0) > strNum.GetLowerBound(0) Then strAux02 = strNum(strNum.GetUpperBound(0))

        intQtdeDec = strAux02.Length  'Numero de casas decimais


        'Transforma parte inteira em valor long
        strAux = strAux01 & strAux02
        ' Example: "12.345" joins to 12345 and is divided by 10^3 to give 12.345. An empty scan,
        ' or more digits than an Integer holds, raises an error and the function returns 0.
        lngAux = CInt(strAux)

        Dim qtdeDec As Integer = 1
        Dim index As Integer = 0

        For index = 1 To intQtdeDec
            qtdeDec = qtdeDec * 10
        Next index

        MOG_FuncConvertStringToSingle = 0
        sngAux = lngAux / qtdeDec
        MOG_FuncConvertStringToSingle = (lngAux / qtdeDec)
        Exit Function

ErrProc:
        MOG_FuncConvertStringToSingle = 0
    End Function
       
#End Region

    '--------------------------------Para sistemas Métricos-------------------------------------
    ' conversao DD(GPS) -> UTM   -> lat long

    Public Function FunStrGetUTMZone() As String

        Dim lobjSeriesData As New OleDBDataProvider

        'String de conexao
        lobjSeriesData.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & gcstTrab & ".mdb"
        ' Rows are ordered by Index_Amostra so that the label read at position 1 always comes from
        ' the same sample.
        lobjSeriesData.SelectString = "Select * From Amostragens ORDER BY Index_Amostra ASC ;"

        lobjSeriesData.OpenConnection()

        ' An empty Amostragens table gives an empty string rather than an error.
        If lobjSeriesData.DataPointCount("UTM_Zone") > 0 Then
            FunStrGetUTMZone = lobjSeriesData.GetLabel("UTM_Zone", 1)
        Else
            FunStrGetUTMZone = ""
        End If

        lobjSeriesData.CloseConnection()

    End Function

    ' Checa se as coordenadaS estão (dentro do padrão 00 00.000)
    Public Function FunBlnCheckGPSstringIsOk(ByVal latitude, ByVal Longitude) As Boolean

        Dim intCoord As Integer
        Dim strLatitude As String
        Dim strLongitude As String

        FunBlnCheckGPSstringIsOk = True

        intCoord = 0

        strLatitude = Mid(latitude, 1, 1)

        If StrComp(strLatitude, " ", CompareMethod.Text) = 0 Then 'Se o primeiro caractere for espaco
            FunBlnCheckGPSstringIsOk = False
            Exit Function

        ElseIf IsNumeric(strLatitude) Then
            ' The first two characters are read as degrees; "2330.500" gives 23, which must lie
            ' from 0 to 90. A leading space or letter fails the check before this point.
            intCoord = Left(latitude, 2)
            If intCoord >= 0 And intCoord <= 90 Then
            Else
                FunBlnCheckGPSstringIsOk = False
                Exit Function
            End If

        Else
            FunBlnCheckGPSstringIsOk = False
            Exit Function
        End If

        strLongitude = Mid(Longitude, 1, 3)

        If strLongitude = " " Then 'Se o primeiro caractere for espaco
            FunBlnCheckGPSstringIsOk = False

        ElseIf IsNumeric(strLongitude) Then
            intCoord = Left(Longitude, 3)
            If intCoord >= 0 And intCoord <= 180 Then
            Else
                FunBlnCheckGPSstringIsOk = False
            End If

        Else
            FunBlnCheckGPSstringIsOk = False
        End If

    End Function

#Region "Rotinas para Converter ddd mm ss"
    '----------------------------------------------------------------------------------------------------

    'Converte de ddd mm ss para ddd.dddd
    Public Function ParseNmea(ByVal latitude As String, ByVal dirLat As String, ByVal longitude As String, ByVal dirLong As String) As Position

        Dim intCoord As Integer
        Dim lat As Double = 0.0
        Dim lon As Double = 0.0

        intCoord = 0
        Dim vldMinutes As Double = 0.0

        Dim strAuxile As String = String.Empty

        ' Latitude is DDMM.mmmm, with two degree characters followed by minutes. Example:
        ' "2330.500" gives 23 + 30.5 / 60 = 23.508333 degrees, about 0.41030 rad.
        intCoord = Left(latitude, 2)
        ' Val reads '.' as the decimal point whatever the locale, and it stops at the first
        ' character it cannot read.
        vldMinutes = Val(Mid(latitude, 3))
        lat = (intCoord + vldMinutes / 60) / 180 * Math.PI
        ' Only "S" here, and "W" below, negates. Any other direction value leaves the coordinate
        ' positive.
        If dirLat = "S" Then lat = -lat

        ' Longitude has three degree characters, as in DDDMM.mmmm.
        intCoord = Left(longitude, 3)
        vldMinutes = Val(Mid(longitude, 4))
        lon = (intCoord + vldMinutes / 60) / 180 * Math.PI
        If dirLong = "W" Then lon = -lon

        Dim retOut As Position
        retOut = New Position
        retOut.LatitudeRads = lat
        retOut.LongitudeRads = lon

        ParseNmea = retOut

    End Function

    'Rotina nova, criada para converter as coordenadas do EN1000 e a mim restando determinar casas decimais, em AP, dos seconds >> MINUTOS (´1) (´´1) 
    'Atual é 4 casas decimais.
    Public Function FormatarCoordMarcador(ByVal latitude As String, ByVal dirLat As String, ByVal longitude As String, ByVal dirLong As String) As Position

        ' Input uses ',' as the decimal mark, as in DDMM,mmmm. A string already using '.' passes
        ' through unsplit.
        On Error GoTo ErrProc

        Dim intCoord As Integer
        Dim lat As Double = 0.0
        Dim lon As Double = 0.0

        intCoord = 0
        Dim vldMinutes As Double = 0.0

        Dim strAuxile As String = String.Empty

        'Tratamento para Latitude
        Dim latitude_splt() As String = latitude.Split(",")

        'Inserindo mais um zero a esquerda da coordenadas se necessário
        While latitude_splt(0).Length < 4
            latitude_splt(0) = "0" & latitude_splt(0)
        End While

        ' Padding to four integer digits keeps the degrees in the first two characters. Example:
        ' "530,25" becomes "0530.25", read as 5 degrees 30.25 minutes. The comma is replaced by
        ' '.' because Val reads only '.' as a decimal point.
        If latitude_splt.GetUpperBound(0) > 0 Then
            'Juntando a string com o caracter "."
            latitude = latitude_splt(0) & "." & latitude_splt(1)
        Else
            latitude = latitude_splt(0)
        End If

        intCoord = Left(latitude, 2)
        vldMinutes = Val(Mid(latitude, 3))
        lat = (intCoord + vldMinutes / 60) / 180 * Math.PI

        If dirLat = "S" Then lat = -lat

        'Tratamento para Longitude
        Dim longitude_splt() As String = longitude.Split(",")
        'Inserindo mais um zero a esquerda da coordenada se necessário
        While longitude_splt(0).Length < 5
            ' Longitude is padded to five digits so the degrees fill three characters. Example:
            ' "4510,5" becomes "04510.5", read as 45 degrees 10.5 minutes.
            longitude_splt(0) = "0" & longitude_splt(0)
        End While
        If longitude_splt.GetUpperBound(0) > 0 Then
            'Juntando a string com o caracter "."
            longitude = longitude_splt(0) & "." & longitude_splt(1)
        Else
            longitude = longitude_splt(0)
        End If
        intCoord = Left(longitude, 3)
        vldMinutes = Val(Mid(longitude, 4))
        lon = (intCoord + vldMinutes / 60) / 180 * Math.PI
        If dirLong = "W" Then lon = -lon

        Dim retOut As Position
        retOut = New Position
        retOut.LatitudeRads = lat
        retOut.LongitudeRads = lon

        FormatarCoordMarcador = retOut
        Exit Function

' Any error lands here, and the function returns without assigning a Position.
ErrProc:

        'Impede a Dup. aparição de marcador envolvido no loop de Gravação..
        latitude_splt = Nothing
        longitude_splt = Nothing

        latitude = ""

    End Function

#End Region

    'Trecho de codigo para atualizar a barra de progresso da importação de sinais 
    Public Sub sub_UpdatePrgProcessImage(ByVal plngIndexDwlFrame As Integer, Optional ByVal pblnfinish As Boolean = False)

        With frmPrgProcessImage.prgProcessImage
            ' Value must lie between the bar's Minimum and Maximum, which
            ' sub_SettingPrgProcessImage sets. Outside that range ProgressBar throws.
            .Value = plngIndexDwlFrame
            .Visible = True
            .Refresh()
        End With
        ' Refresh repaints at once instead of waiting for queued paint messages.
        frmPrgProcessImage.Refresh()

    End Sub

    Public Sub sub_SettingPrgProcessImage(Optional ByVal plngTotal As Long = 0, Optional ByVal pstrMsgCaption As String = Nothing, Optional ByVal pstrMsgLabel As String = Nothing, Optional ByVal pblnPrgVisible As Boolean = False, Optional ByVal pblnCmdCancelar As Boolean = False)

        With frmPrgProcessImage

            ' Each setup call restarts the bar at 0.
            .prgProcessImage.Value = 0

            If Not IsNothing(pstrMsgCaption) Then
                .Text = pstrMsgCaption
            End If

            If Not IsNothing(pstrMsgLabel) Then
                .lblMsg.Text = pstrMsgLabel
            End If

            ' IsNothing is never True for Long or Boolean arguments. So Maximum, bar visibility
            ' and the cancel button are set on every call, and omitted values give 0, hidden and
            ' hidden.
            If Not IsNothing(plngTotal) Then
                .prgProcessImage.Maximum = plngTotal
            End If

            If Not IsNothing(pblnPrgVisible) Then
                .prgProcessImage.Visible = pblnPrgVisible
            End If

            If Not IsNothing(pblnCmdCancelar) Then
                .cmdCancelar.Visible = pblnCmdCancelar
            End If

        End With

    End Sub

    Public Sub Sub_GetLanguage()

        'Verifica se existe a entrada "Language" na base de registros do Windows
        Dim intLanguage As Integer

        ' CreateSubKey opens the key for writing and creates it when missing, so this needs write
        ' access to HKEY_LOCAL_MACHINE. A missing value reads back as 0.
        intLanguage = My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia").GetValue("linguagem")

        ' On a first run the value 1 is stored, so later reads find it.
        If intLanguage = 0 Then
            'Se não existir a entrada colocar linguagem padrão (Inglês).
            My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia").SetValue("linguagem", "1")
        End If

        ' The value is read again so the one just written is the one used.
        intLanguage = My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia").GetValue("linguagem")

        ' Only 1 and 2 are handled; any other stored value is treated like 1.
        Select Case intLanguage
            Case Is = 1                                     'Linguagem português
                gintLanguage = 0
                'sub_AjustaMenuToolBar(OBJECT,BUTTON, MENU_CHECK,TEXTO_MENU,TOOLTIP,NOVA_IMG, PARAMETRO NOVA_IMG)
                frmMain.sub_AjustaMenuToolBar(frmMain.mnuLangEnglish, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)
                frmMain.sub_AjustaMenuToolBar(frmMain.mnuLangPortuguese, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing)

            Case Is = 2                                     'Linguagem Inglês
                gintLanguage = 10000
                frmMain.sub_AjustaMenuToolBar(frmMain.mnuLangEnglish, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing)
                frmMain.sub_AjustaMenuToolBar(frmMain.mnuLangPortuguese, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)
            Case Else
                gintLanguage = 0
                frmMain.sub_AjustaMenuToolBar(frmMain.mnuLangEnglish, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)
                frmMain.sub_AjustaMenuToolBar(frmMain.mnuLangPortuguese, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing)
        End Select

    End Sub

    'Carrega valores da tabela de linguagem - Por ADO
    Public Sub Sub_GetDBLinguagemUsingADO()

        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim da As New OleDb.OleDbDataAdapter

        'Limpa DataTable
        gdtLinguagem.Clear()

        'Abre Conexão
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "Linguagem" & ".mdb"

        cmd.Connection = cn
        cmd.CommandText = "Select * From Linguagem ORDER BY ID ASC ;"

        da.SelectCommand = cmd
        ' Fill opens and closes the closed connection itself. The table was cleared first so that
        ' a reload does not append a second copy of every row.
        da.Fill(gdtLinguagem)
        cn.Close()
        cn.Dispose()
        cmd.Dispose()

    End Sub

    'Recupera as Strings da DataTable
    Public Function GetStrings(ByVal pintIndex As Integer) As String

        On Error GoTo Err

        Dim sfind As String
        Dim cust() As DataRow

        ' The filter is built from an Integer, so it is always a plain numeric comparison on ID.
        sfind = "ID = " & pintIndex & ""

        cust = gdtLinguagem.Select(sfind)

        ' An ID with no row makes cust(0) fail. The handler then shows a message box and the
        ' function returns Nothing. gdtLinguagem must be filled by Sub_GetDBLinguagemUsingADO
        ' before any lookup.
        GetStrings = cust(0).Item("String")

        Exit Function

Err:

        MsgBox("Error: " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)

        Exit Function

    End Function

    'Trás o "print" do tipo de amostragem
    Public Function GetTipoAmostragem(ByVal pintTipoAmostragem As Integer) As String
        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim dr As OleDb.OleDbDataReader

        'Abre Conexão
        cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & gcstConst & ".mdb"
        cn.Open()
        Try
            cmd.Connection = cn
            cmd.CommandText = "Select * From TipoAmostragem Where TipoAmostragem = ?  ;"
            ' OleDb binds '?' by position, and the name given here is not used for matching.
            cmd.Parameters.AddWithValue("?", pintTipoAmostragem)

            dr = cmd.ExecuteReader

            If dr.HasRows Then
                dr.Read()
                Return dr("Amostragem")
            Else
                ' An unknown sampling type gives an empty string.
                Return ""
            End If
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
            cn.Dispose()
            cmd.Dispose()
        End Try

    End Function

#Region "Funções para conversão de coordenadas"


    ''' <summary>
    ''' Any exception from the GPS conversion becomes a False return. The ByRef outputs may then be
    ''' unset or only partly set.
    ''' </summary>
    Public Function ConverterDDtoDMS(ByVal psngLatitude As Single, ByVal psngLongitude As Single, ByRef pstrLatitude As String, ByRef pstrLongitude As String) As Boolean
        Try


            Dim latitude As New GPS.Coordinate(psngLatitude, GPS.CoordinateType.Latitude)
            Dim longitude As New GPS.Coordinate(psngLongitude, GPS.CoordinateType.Longitude)
            Dim utm As New GPS.UTM(latitude, longitude)
            pstrLatitude = utm.Latitude.ToString
            pstrLongitude = utm.Longitude.ToString
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ConverterDDtoUTM(ByVal pdblLatitude As Double, ByVal pdblLongitude As Double, ByRef pdblNorthing As Double, ByRef pdblEasting As Double, ByRef pintZone As Integer) As Boolean
        Try


            Dim latitude As New GPS.Coordinate(pdblLatitude, GPS.CoordinateType.Latitude)
            Dim longitude As New GPS.Coordinate(pdblLongitude, GPS.CoordinateType.Longitude)
            Dim utm As New GPS.UTM(latitude, longitude)
            pdblNorthing = utm.Northing
            pdblEasting = utm.Easting
            pintZone = utm.Zone
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ConverterUTMtoDMS(ByVal pdblUTMEasting As Double, ByVal pdblUTMNorthing As Double, ByVal pintZone As Short, ByRef pstrLatitude As String, ByRef pstrLongitude As String) As Boolean
        Try


            Dim utm As New GPS.UTM(pdblUTMEasting, pdblUTMNorthing, pintZone)
            ' The hemisphere is always set to South, so every UTM input is read as a
            ' southern-hemisphere position.
            utm.UTMLatitudeHemisphere = GPS.UTMLat.South
            pstrLatitude = utm.Latitude.ToString
            pstrLongitude = utm.Longitude.ToString
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function ConverterUTMtoDD(ByVal pdblUTMEasting As Double, ByVal pdblUTMNorthing As Double, ByVal pintZone As Short, ByRef pdblLatitude As Double, ByRef pdblLongitude As Double) As Boolean
        Try


            Dim utm As New GPS.UTM(pdblUTMEasting, pdblUTMNorthing, pintZone)
            ' This uses the same fixed South hemisphere as ConverterUTMtoDMS.
            utm.UTMLatitudeHemisphere = GPS.UTMLat.South
            pdblLatitude = CDbl(utm.Latitude.GetDecimalCoordinate)
            pdblLongitude = CDbl(utm.Longitude.GetDecimalCoordinate)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


    Public Function FunblnGetZone(ByRef pintZone As Integer) As Boolean

        Dim strStr As String = ""
        Dim rstFields As Recordset
        Dim strSQL As String
        Dim strTmp As String = ""
        Dim intCharIndex As Short
        Dim strAux As String

        ' Only the sample with Index_Amostra = 1 is read, and gdbTrab must already be open.
        strSQL = "Select * From Amostragens Where Index_Amostra = 1 ;"

        rstFields = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Not rstFields.EOF Then

            strStr = rstFields.Fields("UTM_Zone").Value

            'Percorre a string, retornando apenas os numeros
            For intCharIndex = 1 To strStr.Length
                ' Only leading digits are kept, so "23K" gives 23. A value starting with a letter
                ' gives Val("") = 0. With no matching row, pintZone keeps whatever value it had.
                strAux = Mid(strStr, intCharIndex, 1)
                If IsNumeric(strAux) Then
                    strTmp = strTmp & strAux
                Else
                    Exit For
                End If
            Next intCharIndex

            'Retorna o Valor do Zone do GPS calibrado.
            pintZone = Val(strTmp)
            FunblnGetZone = True
        End If

        rstFields.Close()
    End Function
  
#End Region

#Region "Constantes"
    Public gcstINIAppName As String = My.Application.Info.ProductName       'Nome da chave do arquivo .INI
    Public gcstINIDeviceID As String = String.Empty
    Public gcstINIBaudRate As String = String.Empty
    Public gcstINIParity As String = String.Empty
    Public gcstDNUntitled As String = "Untitled"                           'Nome do documento não salvo
    'Para ser utilizado pelo gridPosAmostra
    Public Const gcsWorking As String = "Working"                           'Nome do documento não salvo

#End Region

#Region "Carrega Cadastro"
    Public Const gcstINIRS232 As String = "RS232"
    Public Const gcstINIRS485 As String = "RS485"
    Public Const gcstINIPort As String = "Port"
    Public Const gcstINITimeOutUser As String = "Time Out User"
    Public Const gcstINIConnecttype As String = "Connection Type"
    Public Const gcstINITimesOfRetry As String = "Times of Retry"

    'Configurações de Ethernet EN1000
    Public Const gcstINIENAdd As String = "EN Address"
    Public Const gcstINIENIP As String = "EN IP"
    Public Const gcstINIENPort As String = "EN Port"

    'TimeOut
    Public Const gcstRTS_CTS_TimeOut As String = "RTS CTS TimeOut"

    'Monitor
    Public Const gcstINIMonitorPeriod As String = "Monitor Period"

    'Tipo de coord. padrao do sistema (DD-DMS-UTM)
    Public Const gcstINITypeCoord As String = "Type Coord"

    'Arquivos de historicos
    Public Const gcstINIFileHistoryPath As String = "File History Path"
    Public Const gcstINIFileHistoryName As String = "File History Name"
    Public gstrFileHistoryName() As String
    Public gstrFileHistoryPath() As String

    Public Const gstrEmptyDescr As String = "..."

#End Region

#Region "TNInformation"
    Public Const gcstTNInformation As String = "Information"            'Nome do cadastro Informativo..
#End Region

#Region "Constantes"
    Public Const gcstMaxLength As Byte = 23                             'Tamanho máximo de string do Recente
    Public Const gcstDrive As Byte = 3                                  'Tamanha do string do Drive para Recentes
    Public Const gcstAbbr As Byte = 3                                   'Tamanho do string da abreviação dos Recentes
    Public Const gcstTotalRecentFile As Byte = 4                        'Numero máximo de arquivos recentes
#End Region

#Region "Constantes de Controle do Banco de Dados"
    ''' <summary>
    ''' Database file names are built as gstrAppPath &amp; name &amp; ".mdb".
    ''' </summary>
    Public Const gcstTrab As String = "EvdaVia_Trab"             'Nome da base de Trabalho
    Public Const gcstConst As String = "EvdaVia_Const"         'Base de Constantes
    Public Const gcstBranco As String = "EvdaVia_Branco"         'Base Branca
    Public Const gcstExtMDB As String = ".mdb"                          'Extensão das bases
    Public Const gcstExtINI As String = ".INI"                          'Arquivo de configuracao    


#End Region

End Module
