' Runs a cross-validation pass over the sample points in the working Access database and drives
' the progress display of the isoline-chart background worker. CalculaValidacaoCruzada first
' rebuilds the CrossValidation, Calc_Aux and Plot_MaxMin work tables through the shared DAO
' database gdbTrab. It copies every Amostragens row into CrossValidation and records the
' coordinate extremes. It then switches to an OleDb connection on the same file, pairs every point
' with every point by distance, and writes a per-point IC_I value. It ends by storing the elapsed
' time, writing one SettingsGraficoIsolinhas row and reopening gdbTrab. The ProgressChanged
' handler treats a report of 0 as the start signal that sizes and shows the progress display, and
' any other value as the absolute position of the status-bar progress bar.
Imports System.ComponentModel
Imports System.Threading
Imports System.Security.Principal
Imports System.Globalization.CultureInfo
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic.Conversion
Imports Microsoft.VisualBasic.ErrObject
Imports Microsoft.Win32
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports VB = Microsoft.VisualBasic
Imports Nevron.Chart


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the cross-validation tables and fills CrossValidation.IC_I for each sample point from
    ''' its nearest pairs. It expects gdbTrab to be open on EvdaVia_Trab.mdb, with Amostragens
    ''' holding UTM_Easting, UTM_Northing and RP_Calc on each row. gdbTrab is closed midway and
    ''' reopened on both exit paths, so callers find it open again afterwards.
    ''' </summary>
    Public Sub CalculaValidacaoCruzada()

        Dim intMaxIndexNumber As Integer = 0
        Dim intNumVizihos As Integer = 0
        Dim intIclass As Integer = 0
        Dim intIclassMaxQtde As Integer = 0
        Dim intIclassQtdePtsValidos As Integer = 0
        Dim dblXm, dblYm As Double
        Dim strICI As String
        Dim I As Integer
        Dim inti As Integer

        ' The neighbour count used further down is the global gintNumVizihos, not the local
        ' intNumVizihos filled by this call.
        Call PegarDadosTabelaEscolha_IC(intMaxIndexNumber, intNumVizihos, intIclass, intIclassMaxQtde, intIclassQtdePtsValidos)


        Dim dtbAmostragem As DAO.Recordset
        Dim dtbPlotMaxMin As DAO.Recordset
        Dim dtbCrossValidation As DAO.Recordset

        Dim strQuery As String

        Dim dblMajorLong As Double
        Dim dblMajorLat As Double
        Dim dblMinorLong As Double
        Dim dblMinorLat As Double
        Dim dblHorSpacing As Double
        Dim dblVerSpacing As Double

        Dim dblDeltaNX As Double
        Dim dblDeltaNY As Double
        Dim dblENX As Double
        Dim dblENY As Double

        Dim strMajorX As String
        Dim strMajorY As String
        Dim strMajorT As String
        Dim strMinorX As String
        Dim strMinorY As String
        Dim strMinorT As String
        Dim strCampoX As String
        Dim strCampoY As String

        Dim dblMajor_Easting As Double
        Dim dblMajor_Northing As Double
        Dim dblMinor_Easting As Double
        Dim dblMinor_Northing As Double

        Dim dblXMajor As Double
        Dim dblYMajor As Double

        Dim dblENMinorX As Double
        Dim dblENMinorY As Double

        Dim ENX_Amostra As Double
        Dim varENY_Amostra As Double

        Dim intQtdeVizinho As Integer

        ' Timer counts seconds since midnight; the difference taken near the end becomes
        ' gdblTempoGasto.
        Dim dblStartTime As Double = DateAndTime.Timer

        strQuery = ""

        '================================
        ' DELETA TODAS AS TABELAS DE TRABALHO
        '================================
        gdbTrab.Execute("DELETE * From SettingsGraficoIsolinhas ;")
        '=================================================================
        ' ===== CRIA TABELA CrossValidation PARA OS CÁLCULOS da VALIDAÇÃO CRUZADA
        '=================================================================
        'Apaga Tabela se existir
        ModSub_DeletaTabela(gdbTrab, "CrossValidation")
        'Cria tabela
        gdbTrab.Execute("CREATE TABLE CrossValidation ;")
        ' Each work table is dropped and recreated on every run, so results of a previous
        ' cross-validation are discarded. The Index field defined here is the key that ties each
        ' CrossValidation point to its Calc_Aux pairs and to its IC_I update.
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "Index", DAO.DataTypeEnum.dbInteger, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "Longitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "Latitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "Xm", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "Ym", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "UTM_Easting", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "UTM_Northing", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "IC", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "Original", DAO.DataTypeEnum.dbBoolean, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "PosX", DAO.DataTypeEnum.dbInteger, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "PosY", DAO.DataTypeEnum.dbInteger, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "CrossValidation", "IC_I", DAO.DataTypeEnum.dbDouble, 20, False, False, False)

        '=================================================================
        ' ===== CRIA TABELA Calc_Aux
        '=================================================================
        'Apaga Tabela se existir
        ModSub_DeletaTabela(gdbTrab, "Calc_Aux")
        'Cria tabela
        gdbTrab.Execute("CREATE TABLE Calc_Aux ;")
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "Index", DAO.DataTypeEnum.dbInteger, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "Longitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "Latitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "X_Orig", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "Y_Orig", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "IC_Orig", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "D", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "UTM_Easting", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Calc_Aux", "UTM_Northing", DAO.DataTypeEnum.dbDouble, 20, False, False, False)

        '=================================================================
        ' ===== CRIA TABELA Plot_MaxMin PARA AS COORDENADAS c/máximos e mínimos
        '=================================================================
        'Apaga Tabela se existir
        ModSub_DeletaTabela(gdbTrab, "Plot_MaxMin")
        'Cria tabela
        gdbTrab.Execute("CREATE TABLE Plot_MaxMin ;")
        Mod_SubAdicionaCampo(gdbTrab, "Plot_MaxMin", "Longitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Plot_MaxMin", "Latitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Plot_MaxMin", "Xm", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Plot_MaxMin", "Ym", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Plot_MaxMin", "UTM_Easting", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_SubAdicionaCampo(gdbTrab, "Plot_MaxMin", "UTM_Northing", DAO.DataTypeEnum.dbDouble, 20, False, False, False)


        dblMajorLong = 0
        dblMinorLong = 0
        dblXMajor = 0
        dblENX = 0
        dblMinor_Easting = 0
        dblMajor_Easting = 0

        strMinorX = ""
        strMajorX = ""
        strMinorT = ""

        strQuery = "SELECT * FROM Amostragens ORDER BY Longitude_Num DESC;"
        dtbAmostragem = gdbTrab.OpenRecordset(strQuery, DAO.RecordsetTypeEnum.dbOpenDynaset)

        ' With longitude sorted descending, the first row holds the largest longitude and the last
        ' row the smallest. Their eastings are read crosswise and then swapped if needed. An empty
        ' Amostragens leaves every extreme at 0.
        If Not (dtbAmostragem.EOF) Then
            dblMajorLong = dtbAmostragem.Fields("Longitude_Num").Value
            strMajorX = dtbAmostragem.Fields("Longitude_NumString").Value
            dblMinor_Easting = dtbAmostragem.Fields("UTM_Easting").Value

            ' MoveLast jumps to the row with the smallest longitude without walking the ones in
            ' between.
            dtbAmostragem.MoveLast()
            dblMinorLong = dtbAmostragem.Fields("Longitude_Num").Value
            strMinorX = dtbAmostragem.Fields("Longitude_NumString").Value
            dblMajor_Easting = dtbAmostragem.Fields("UTM_Easting").Value
            strMinorT = dtbAmostragem.Fields("Longitude_Orientacao").Value

            ' If the eastings are read as dblMajor_Easting = 500400 and dblMinor_Easting = 500100,
            ' the swap leaves dblMinor_Easting = 500400 and dblMajor_Easting = 500100. From here
            ' on dblMinor_Easting is the larger easting; dblXm only serves as the swap temporary
            ' at this point.
            If dblMajor_Easting > dblMinor_Easting Then
                ' troca os valores
                dblXm = dblMinor_Easting
                dblMinor_Easting = dblMajor_Easting
                dblMajor_Easting = dblXm
            End If
        Else
        End If

        dtbAmostragem.Close()

        dblMajorLat = 0
        dblMinorLat = 0
        dblYMajor = 0
        dblENY = 0
        dblMajor_Northing = 0
        dblMinor_Northing = 0

        strMinorY = ""
        strMajorY = ""
        strMajorT = ""

        strQuery = "SELECT * FROM Amostragens ORDER BY Latitude_Num DESC;"
        dtbAmostragem = gdbTrab.OpenRecordset(strQuery, DAO.RecordsetTypeEnum.dbOpenDynaset)

        ' Same pattern for latitude, except that the swap here leaves dblMajor_Northing as the
        ' larger northing and dblMinor_Northing as the smaller.
        If Not (dtbAmostragem.EOF) Then
            dblMajorLat = dtbAmostragem.Fields("Latitude_Num").Value
            strMajorY = dtbAmostragem.Fields("Latitude_NumString").Value
            dblMajor_Northing = dtbAmostragem.Fields("UTM_Northing").Value

            dtbAmostragem.MoveLast()
            dblMinorLat = dtbAmostragem.Fields("Latitude_Num").Value
            strMinorY = dtbAmostragem.Fields("Latitude_NumString").Value
            dblMinor_Northing = dtbAmostragem.Fields("UTM_Northing").Value
            strMajorT = dtbAmostragem.Fields("Latitude_Orientacao").Value

            If dblMinor_Northing > dblMajor_Northing Then
                ' troca os valores
                dblYm = dblMajor_Northing
                dblMajor_Northing = dblMinor_Northing
                dblMinor_Northing = dblYm
            End If
        Else
        End If

        dtbAmostragem.Close()

        dtbPlotMaxMin = gdbTrab.OpenRecordset("Plot_MaxMin", DAO.RecordsetTypeEnum.dbOpenDynaset)

        ' The first Plot_MaxMin row is the lower-left corner, with smallest longitude, latitude,
        ' easting and northing and Xm = Ym = 0. The second row is the upper-right corner.
        dtbPlotMaxMin.AddNew()
        dtbPlotMaxMin.Fields("Longitude_Num").Value = dblMinorLong
        dtbPlotMaxMin.Fields("Latitude_Num").Value = dblMinorLat
        dtbPlotMaxMin.Fields("Xm").Value = 0
        dtbPlotMaxMin.Fields("Ym").Value = 0
        dtbPlotMaxMin.Fields("UTM_Easting").Value = dblMajor_Easting
        dtbPlotMaxMin.Fields("UTM_Northing").Value = dblMinor_Northing
        dtbPlotMaxMin.Update(1, False)

        dtbPlotMaxMin.AddNew()
        dtbPlotMaxMin.Fields("Longitude_Num").Value = dblMajorLong
        dtbPlotMaxMin.Fields("Latitude_Num").Value = dblMajorLat
        dtbPlotMaxMin.Fields("UTM_Easting").Value = dblMinor_Easting
        dtbPlotMaxMin.Fields("UTM_Northing").Value = dblMajor_Northing
        'CALCULA XM <=> DELTA X em X
        dblXm = Abs(dblMinor_Easting - dblMajor_Easting)
        dtbPlotMaxMin.Fields("Xm").Value = dblXm
        'CALCULA YM <=> DELTA X em Y
        dblYm = Abs(dblMajor_Northing - dblMinor_Northing)
        dtbPlotMaxMin.Fields("Ym").Value = dblYm

        dtbPlotMaxMin.Update(1, False)

        dtbPlotMaxMin.Close()


        '===========================================================================================================
        'calcula o delta de números reais para o grid
        dblHorSpacing = dblMajorLong - dblMinorLong
        ' gintQtdeDivX splits the longitude range into grid cells: a range of 0.5 degrees with 10
        ' divisions gives gdblDeltaR_X = 0.05; gdblDeltaR_Y is formed the same way from latitude.
        dblHorSpacing = dblHorSpacing / gintQtdeDivX
        gdblDeltaR_X = dblHorSpacing
        'Longitude == Linha X == valores reais
        dblXMajor = dblMinorLong

        dblVerSpacing = dblMajorLat - dblMinorLat
        dblVerSpacing = dblVerSpacing / gintQtdeDivY
        gdblDeltaR_Y = dblVerSpacing
        'Latitude == Coluna Y == valores reais
        dblYMajor = dblMinorLat


        '===========================================================================================================

        'Calcula o Delta de unidade UTM para o grid
        dblDeltaNX = dblXm - 0
        dblDeltaNX = dblDeltaNX / gintQtdeDivX

        dblENX = 0

        'calcula o Delta de unidade UTM para o grid
        dblDeltaNY = dblYm - 0
        dblDeltaNY = dblDeltaNY / gintQtdeDivY

        dblENY = 0

        '===========================================================================================================

        'Calcula o Delta para o grid somente dos valores centrais dos quadrades
        ENX_Amostra = dblMinor_Easting - dblMajor_Easting

        ' Dividing by one less than the division count spaces gintQtdeDivX positions across the
        ' easting span with both ends included. For example, 300 / (4 - 1) = 100.
        ENX_Amostra = ENX_Amostra / (gintQtdeDivX - 1)

        '===========================================================================================================

        dblENMinorX = 0
        dblENMinorX = dblMajor_Easting

        varENY_Amostra = dblMajor_Northing - dblMinor_Northing

        varENY_Amostra = varENY_Amostra / (gintQtdeDivY - 1)

        dblENMinorY = 0
        dblENMinorY = dblMinor_Northing

        '===========================================================================================================

        intQtdeVizinho = 1

        ' INICIA ASSIGNMENT das variáveis para trabalho com recordset <=====
        I = 0
        inti = 0


        ' OPEN previus CrossValidation
        dtbAmostragem = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)
        dtbCrossValidation = gdbTrab.OpenRecordset("CrossValidation", DAO.RecordsetTypeEnum.dbOpenDynaset)
        strCampoX = ""
        strCampoY = ""
        'UTM
        strCampoX = "UTM_Easting"
        strCampoY = "UTM_Northing"


        ' Every sample row becomes one CrossValidation row marked Original, numbered from 1 in the
        ' table's read order.
        Do Until dtbAmostragem.EOF = True
            '=======================

            With dtbCrossValidation

                .AddNew()
                .Fields(strCampoX).Value = dtbAmostragem.Fields(strCampoX).Value
                .Fields(strCampoY).Value = dtbAmostragem.Fields(strCampoY).Value
                ' IC starts as the sample's RP_Calc and is the value that each pair later carries
                ' as IC_Orig.
                .Fields("IC").Value = dtbAmostragem.Fields("RP_Calc").Value
                .Fields("Original").Value = True
                .Fields("Index").Value = intQtdeVizinho
                intQtdeVizinho = intQtdeVizinho + 1
                .Update(1, False)

            End With

            dtbAmostragem.MoveNext()

        Loop

        If Not dtbAmostragem.BOF Then
            dtbAmostragem.MoveFirst()
            dtbAmostragem.MoveLast()
        End If
        dtbAmostragem.Close()
        dtbCrossValidation.Close()

        'OPEN TABLE Coord_FAux
        ModSub_DeletaTabela(gdbTrab, "Coord_FAux")
        ' Coord_FAux is a snapshot of CrossValidation. The two DataTables below therefore load the
        ' same rows independently: one as the points being validated, one as the points they are
        ' compared with.
        gdbTrab.Execute("SELECT * INTO [Coord_FAux] FROM CrossValidation;")


        Dim SQLConnect As New System.Data.OleDb.OleDbConnection
        Dim TcmSQL As New System.Data.OleDb.OleDbCommand
        Dim daCrossValidationMajor As New System.Data.OleDb.OleDbDataAdapter
        Dim daCrossValidationMinor As New System.Data.OleDb.OleDbDataAdapter
        Dim rdCrossValidationMajor As System.Data.OleDb.OleDbDataReader
        Dim ds_Calc_Aux As New System.Data.DataSet
        Dim dtCrossValidation As System.Data.DataTable
        Dim dtCrossValidationFirstN As System.Data.DataTable

        ' The DAO handle is closed before the OleDb connection opens the same .mdb. Every exit
        ' from here on must reopen gdbTrab, as both the early exit and the end of the method do.
        gdbTrab.Close()

        SQLConnect.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"

        TcmSQL.Connection = SQLConnect

        SQLConnect.Open()

        ' Jet stores True as -1, so Original = -1 selects the copied sample rows. Both queries
        ' sort by easting then northing, so the two tables list the points in the same order.
        TcmSQL.CommandText = "SELECT * FROM Coord_FAux Where Original = -1 ORDER BY " & strCampoX & " ASC, " & strCampoY & " ASC;"
        dtCrossValidationFirstN = New System.Data.DataTable
        daCrossValidationMinor.SelectCommand = TcmSQL
        daCrossValidationMinor.Fill(dtCrossValidationFirstN)

        TcmSQL.CommandText = "SELECT * FROM CrossValidation Where Original = -1 ORDER BY " & strCampoX & " ASC, " & strCampoY & " ASC;"
        dtCrossValidation = New System.Data.DataTable
        daCrossValidationMajor.SelectCommand = TcmSQL
        daCrossValidationMajor.Fill(dtCrossValidation)

        ' exibe a mensagem 2 caso a quantidade de registros seja igual a zero
        'é necessário no mínimo 2 pontos para iniciar a interpolação
        If dtCrossValidation.Rows.Count = 0 Then
            MsgBox(GetStrings(431 + gintLanguage), MsgBoxStyle.Critical)
            SQLConnect.Dispose()
            gdbTrab = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Trab.mdb")
            Exit Sub
        End If

        Dim dtsCalc_Aux As New System.Data.DataSet
        ' fill do dataset dtsCalc_Aux com dados da tabela Calc_Aux
        daCalcAux.Fill(dtsCalc_Aux, "Calc_Aux")

        Dim drCalcAux As DataRow
        Dim drCrossValidation As DataRow
        Dim drCrossValidationFirstN As DataRow
        Dim Id_Acc As Double
        Dim dblXAcc As Double
        Dim dblYAcc As Double
        Dim Norm As Double
        Dim nDMinus, nD As Double


        dblXAcc = 0
        dblYAcc = 0
        Id_Acc = 0
        I = 0
        ' inicia loop para fazer a Cross Validation
        '================================================
        For Each drCrossValidation In dtCrossValidation.Rows

            'valores de controle da tabela Plot_MaxMin
            dblXAcc = drCrossValidation.Item(strCampoX)
            dblYAcc = drCrossValidation.Item(strCampoY)

            ' insert each point in the Calc_Aux table
            For Each drCrossValidationFirstN In dtCrossValidationFirstN.Rows

                drCalcAux = dtsCalc_Aux.Tables(0).NewRow()
                drCalcAux.Item(strCampoX) = dblXAcc
                drCalcAux.Item(strCampoY) = dblYAcc
                drCalcAux.Item("X_Orig") = drCrossValidationFirstN.Item(strCampoX)
                drCalcAux.Item("Y_Orig") = drCrossValidationFirstN.Item(strCampoY)
                'atribui valor do atributo - "RP_Calc"
                drCalcAux.Item("IC_Orig") = drCrossValidationFirstN.Item("IC") 'Atributo escolhido para cálculo da interpolação
                'atribui valor ao índice de controle
                drCalcAux.Item("Index") = drCrossValidation.Item("Index")
                'Calcula a distancia euclidiana
                Norm = Math.Sqrt((drCrossValidationFirstN.Item(strCampoX) - dblXAcc) ^ 2 + (drCrossValidationFirstN.Item(strCampoY) - dblYAcc) ^ 2)
                drCalcAux.Item("D") = Norm
                dtsCalc_Aux.Tables(0).Rows.Add(drCalcAux)
                I = I + 1
                Debug.Print(I)
            Next
            ' atualiza db com data from dtCrossValidationFirstN
            daCrossValidationMinor.Update(dtCrossValidationFirstN)
        Next

        daCrossValidationMajor.Update(dtCrossValidation)
        'close database
        daCrossValidationMajor.Dispose()
        daCrossValidationMinor.Dispose()
        dtCrossValidation.Dispose()
        dtCrossValidationFirstN.Dispose()


        nDMinus = 0
        nD = 0

        Dim cmSQLInsert As OleDbCommand
        cmSQLInsert = New OleDbCommand

        cmSQLInsert.Connection = SQLConnect
        cmSQLInsert.CommandText = "SELECT * FROM CrossValidation Where Original = -1 ORDER BY " & strCampoX & " ASC, " & strCampoY & " ASC;"

        ' The reader walks the same Original rows in the same order as before. UPDATE commands run
        ' on the same connection while it is open.
        rdCrossValidationMajor = cmSQLInsert.ExecuteReader
        'Calculate the local inclination coefficient
        '================================================
        While rdCrossValidationMajor.Read
            inti = 0
            nDMinus = 0
            nD = 0
            strQuery = "[Index] = " & rdCrossValidationMajor.Item("Index") & ""
            strICI = "D ASC"
            'seleciona as linhas para o cálculo do IC Inicial
            Dim drCalcAux_Query() As DataRow = dtsCalc_Aux.Tables(0).Select(strQuery, strICI)


            ' Only a run with more than two sample points gets IC_I values. The loop reads the
            ' first gintNumVizihos pairs and relies on at least that many existing for the Index.
            If drCalcAux_Query.Length > 2 Then
                ' With gintNumVizihos = 3 and pairs D = 0, 2, 3 carrying IC_Orig 5, 4, 6, nDMinus
                ' = 0 + 8 + 18 = 26 and nD = 5, so IC_I = 5.2.
                For inti = 0 To gintNumVizihos - 1
                    'Multiplica o Ic_original pela distancia e soma
                    nDMinus = nDMinus + (drCalcAux_Query(inti).Item("IC_Orig") * drCalcAux_Query(inti).Item("D"))
                    'soma apenas as distancias
                    nD = nD + drCalcAux_Query(inti).Item("D")
                    ' The step of 20 per neighbour matches the gintNumVizihos * 20 term of the
                    ' progress maximum in bgwThreadFillGraficoIso_ProgressChanged.
                    I = I + 20
                    Debug.Print(I)
                Next

                Dim cmSQLUpdate As OleDbCommand
                cmSQLUpdate = New OleDbCommand


                cmSQLUpdate.Connection = SQLConnect
                'calcula o Ic inicial dividindo a soma dos ponderados de distancia com a soma das distancias
                Dim nic1 As Double = nDMinus / nD
                ' 0 / 0 gives NaN when every chosen pair has D = 0, for example with one neighbour
                ' or coinciding points. That case is stored as 0.
                If Double.IsNaN(nic1) = True Then
                    nic1 = 0
                End If

                ' OleDb binds ? placeholders by position, not by name, so IC_I must be added
                ' before Index.
                cmSQLUpdate.CommandText = "UPDATE CrossValidation SET IC_I = ? WHERE [Index] = ?;"
                cmSQLUpdate.Parameters.AddWithValue("IC_I", nic1)
                cmSQLUpdate.Parameters.AddWithValue("Index", rdCrossValidationMajor.Item("Index"))

                Dim cntUpdate As Int16
                cntUpdate = cmSQLUpdate.ExecuteNonQuery()

                cmSQLUpdate.Dispose()

            End If

        End While

        'CloseDataBase Calc_Aux
        dtsCalc_Aux.Dispose()
        daCrossValidationMajor.Dispose()
        cmSQLInsert.Dispose()
        rdCrossValidationMajor.Close()

        Dim dblTextTime As Double

        dblTextTime = (DateAndTime.Timer - dblStartTime)

        ' Seconds spent from the start of the method to this point, kept in the global
        ' gdblTempoGasto.
        gdblTempoGasto = dblTextTime

        Dim dblICMed As Double
        Dim lngNumRegIns As Int16

        Dim cmSQL As OleDbCommand
        cmSQL = New OleDbCommand

        cmSQL.Connection = SQLConnect

        dblICMed = nDMinus / nD

        If Double.IsNaN(dblICMed) = True Then
            dblICMed = 0.0
        End If

        ' The settings table is emptied and then given a single row. That row holds the grid
        ' division counts and the coordinate type as text, with Concluido set to True.
        cmSQL.CommandText = "DELETE * From SettingsGraficoIsolinhas ;"
        lngNumRegIns = cmSQL.ExecuteNonQuery()
        cmSQL.CommandText = "INSERT INTO SettingsGraficoIsolinhas " & _
          "(QtdeDivX, QtdeDivY, TipoCoordenadas,Concluido) " & _
          "VALUES ( ? ,?, ?, True );"
        ' These three values fill the placeholders in the order QtdeDivX, QtdeDivY,
        ' TipoCoordenadas, matching the column list above.
        cmSQL.Parameters.AddWithValue("QtdeDivX", CStr(gintQtdeDivX))
        cmSQL.Parameters.AddWithValue("QtdeDivY", CStr(gintQtdeDivY))
        cmSQL.Parameters.AddWithValue("TipoCoordenadas", CStr(CInt(gStructPreferencia.TipoCoordenadas)))

        lngNumRegIns = cmSQL.ExecuteNonQuery()

        cmSQL.Dispose()

        SQLConnect.Close()
        SQLConnect.Dispose()

        ' gblnEscolhaIC is cleared and gdbTrab reopened so that DAO code running afterwards finds
        ' the shared database open again.
        gblnEscolhaIC = False
        gdbTrab = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Trab.mdb")

    End Sub

    ''' <summary>
    ''' ProgressPercentage is used as a signal rather than a percentage: 0 prepares the progress
    ''' display, and any other value is written straight into the status-bar bar as a count against
    ''' lngMaximum.
    ''' </summary>
    Private Sub bgwThreadFillGraficoIso_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwThreadFillGraficoIso.ProgressChanged

        Dim intConta As Integer
        Dim lngMaximum As Long
        Dim dtb As DAO.Recordset

        If e.ProgressPercentage = 0 Then

            dtb = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)
            ' MoveLast makes RecordCount cover every row of the dynaset; on an empty Amostragens
            ' it has no row to move to.
            dtb.MoveLast(0)
            intConta = dtb.RecordCount
            dtb.Close()

            My.Forms.frmPrgProcessImage.Show()

            ' One unit per grid node per sample, plus 20 per node per neighbour. With 10 × 10
            ' divisions, 50 samples and 5 neighbours this is 121 × 50 + 121 × 5 × 20 = 6050 +
            ' 12100 = 18150.
            lngMaximum = ((gintQtdeDivX + 1) * (gintQtdeDivY + 1) * intConta) + ((gintQtdeDivX + 1) * (gintQtdeDivY + 1) * gintNumVizihos * 20)

            ' The same maximum sizes both the separate progress form and the status-bar bar, so
            ' both track one count.
            Call sub_SettingPrgProcessImage(lngMaximum, GetStrings(435 + gintLanguage), GetStrings(436 + gintLanguage) & " " & GetStrings(437 + gintLanguage), False, True)

            sbStatusBar_Panel3.Visible = True

            sbStatusBar_Panel3.Maximum = lngMaximum

            ' fbytTipoGraficoIC picks which chart button is passed with False: 2 selects the
            ' isoline button, 3 the 3D IC button, and other values touch neither.
            If fbytTipoGraficoIC = 2 Then
                sub_AjustaMenuToolBar(Nothing, Nothing, Nothing, Nothing, _tbToolBar_Isolinhas, Nothing, False, Nothing)
            ElseIf fbytTipoGraficoIC = 3 Then
                sub_AjustaMenuToolBar(Nothing, Nothing, Nothing, Nothing, _tbToolBar_IC_3D, Nothing, False, Nothing)
            End If

            ' The chart and export menu items and their toolbar buttons are passed with False
            ' while the work is under way.
            sub_AjustaMenuToolBar(mnuGrafico, Nothing, False, Nothing, _tbToolBar_Grafico, Nothing, False, Nothing)
            sub_AjustaMenuToolBar(mnuExportData, Nothing, False, Nothing, _tbToolBar_Exportar, Nothing, False, Nothing)

        Else

            ' The value is assigned as is, so reports must stay between 0 and the lngMaximum set
            ' when the 0 report arrived.
            sbStatusBar_Panel3.Value = e.ProgressPercentage

        End If

    End Sub
End Class
