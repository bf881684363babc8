' Builds a regular grid over the area covered by the Amostragens samples and gives each grid point
' an IC value interpolated from the samples' RP_Calc values, running as the DoWork handler of a
' BackgroundWorker. The work tables Coord_Final, Calc_Aux and Plot_MaxMin are rebuilt through the
' shared DAO database gdbTrab. The grid rows and then the sample rows are written to Coord_Final,
' and a copy of it is taken as Coord_FAux. gdbTrab is then closed and an OleDb connection to the
' same EvdaVia_Trab.mdb file takes over: every grid point is paired in memory with every sample by
' UTM distance, and each grid point's IC is written back from its nearest pairs. Grid size and
' neighbour count come from the globals gintQtdeDivX, gintQtdeDivY and gintNumVizihos, and
' e.Result ends as 1 when cancellation stops the run and 3 when it finishes.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancellation is polled after each grid–sample pair in the distance phase and after each grid
    ''' point in the interpolation phase. Either poll sets e.Result to 1, closes the OleDb
    ''' connection and returns without writing the settings row.
    ''' </summary>
    Private Sub bgwThreadFillGraficoIso_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwThreadFillGraficoIso.DoWork
        ' Progress values are not percentages. They are 0 here and 1 after the tables are filled,
        ' then a running count that rises by 1 per grid–sample pair and by 20 per neighbour used.
        bgwThreadFillGraficoIso.ReportProgress(0)
        Dim deltar_x, Xm_Aux, deltar_y, Ym_Aux As Double
        Dim num1, num2 As Integer
        Dim yCMD As OleDb.OleDbCommand
        Dim conn As OleDb.OleDbConnection
        Dim da, dbAux As OleDb.OleDbDataAdapter
        Dim NumArquivo_Aux As Integer
        Dim ds_Calc_Aux, dsCoord_FAux As DataSet
        Dim rowPnt As DataRow
        Dim D As Double
        Dim gintNumVizinhosAux As Integer = 0
        Dim Coord_U1 As Integer = 0
        Dim Coord_U2 As Integer

        Dim Longi_20GK, Lat_20GK As Double
        Dim dbCoord, rsCoord, rsAmostragens, rsMaxMin As DAO.Recordset

        Dim ICTotal, renderX, renderY As Double
        Dim strCmd, strCampoEasting, strCampoNorthing As String
        Dim UTM_Easting_Min, UTM_Northing_Min, UTM_Easting_Max, UTM_Northing_Max As Double
        Dim strLongNumStringAux, UTM_Northing_MinString, Orientacao_UTM_X_String, Orientacao_UTM_Y_String, strLongNumMin, strLatNumMin As String
        Dim dblLongNumMin, dblLatNumMin, dblLongNumMax, dblLatNumMax, Xc_Aux, Yc_Aux, UTM_Easting_Min_Aux, UTM_Northing_Min_Aux, ResultadoLongMax, ResultadoLatMax As Double

        Coord_U2 = 0
        num1 = 0
        num2 = 0
        ' num1 and num2 are set to 0 again before the grid loop, and the neighbour limit used
        ' further down is the global gintNumVizihos rather than gintNumVizinhosAux.
        Call PegarDadosTabelaEscolha_IC(gintNumVizinhosAux, Coord_U1, Coord_U2, num1, num2)
        Dim dblTempoGasto, TempoInicio As Double
        ' Timer counts seconds since midnight; the difference taken after the interpolation loop
        ' is stored in gdblTempoGasto.
        TempoInicio = DateAndTime.Timer

        strCmd = ""

        ' The settings rows are cleared first, and a new row with Concluido is inserted only at
        ' the very end, so a cancelled run leaves this table empty.
        gdbTrab.Execute("DELETE * From SettingsGraficoIsolinhas ;")

        'LIMPEZA tabela Coord_Final 
        Mod_DataBase.ModSub_DeletaTabela(Mod_Geral.gdbTrab, "Coord_Final") 'Obs.:Esta tabela é usada tb na seção abaixo.
        ' Coord_Final holds the generated grid points followed by the original samples, which
        ' Original tells apart; PosX and PosY give a grid point's column and row counted from 0.
        gdbTrab.Execute("CREATE TABLE Coord_Final ;")
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "Index", DAO.DataTypeEnum.dbLong, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "Longitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "Latitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "Xm", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "Ym", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "UTM_Easting", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "UTM_Northing", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "IC", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "Original", DAO.DataTypeEnum.dbBoolean, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "PosX", DAO.DataTypeEnum.dbLong, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Coord_Final", "PosY", DAO.DataTypeEnum.dbLong, 20, False, False, False)

        'LIMPEZA tabela Calc_Aux
        Mod_DataBase.ModSub_DeletaTabela(Mod_Geral.gdbTrab, "Calc_Aux")
        ' Calc_Aux gets its columns here, but its pair rows are built only in the in-memory
        ' ds_Calc_Aux further down, filled through the daCalcAux adapter.
        gdbTrab.Execute("CREATE TABLE Calc_Aux ;")
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "Index", DAO.DataTypeEnum.dbLong, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "Longitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "Latitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "X_Orig", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "Y_Orig", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "IC_Orig", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "D", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "UTM_Easting", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Calc_Aux", "UTM_Northing", DAO.DataTypeEnum.dbDouble, 20, False, False, False)


        'LIMPEZA tabela Plot_MaxMin
        Mod_DataBase.ModSub_DeletaTabela(Mod_Geral.gdbTrab, "Plot_MaxMin") 'Obs.:Esta tabela é usada tb na seção abaixo.
        ' Plot_MaxMin receives exactly two rows: one corner with Xm and Ym set to 0, and the
        ' opposite corner with Xm and Ym set to the UTM width and height of the area.
        gdbTrab.Execute("CREATE TABLE Plot_MaxMin ;")
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Plot_MaxMin", "Longitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Plot_MaxMin", "Latitude_Num", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Plot_MaxMin", "Xm", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Plot_MaxMin", "Ym", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Plot_MaxMin", "UTM_Easting", DAO.DataTypeEnum.dbDouble, 20, False, False, False)
        Mod_DataBase.Mod_SubAdicionaCampo(Mod_Geral.gdbTrab, "Plot_MaxMin", "UTM_Northing", DAO.DataTypeEnum.dbDouble, 20, False, False, False)

        dblLongNumMin = 0
        dblLongNumMax = 0
        Longi_20GK = 0
        ResultadoLongMax = 0
        UTM_Easting_Min = 0
        UTM_Easting_Max = 0


        strLongNumMin = ""
        strLongNumStringAux = ""
        Orientacao_UTM_X_String = ""
        ' Sorted descending, the first record holds the largest Longitude_Num (kept in
        ' dblLongNumMin) and the last record holds the smallest (kept in dblLongNumMax). The
        ' UTM_Easting values come from those same two records, not from a separate search over
        ' UTM_Easting.
        strCmd = "SELECT * FROM Amostragens ORDER BY Longitude_Num DESC;" ' Para pegar o maior e menor valor para plotar
        dbCoord = Mod_Geral.gdbTrab.OpenRecordset(strCmd, DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' With no samples, both longitude values and both easting values stay 0, so every grid
        ' column below gets the same coordinates.
        If Not dbCoord.EOF Then
            dblLongNumMin = CDbl(dbCoord.Fields("Longitude_Num").Value)
            strLongNumStringAux = dbCoord.Fields("Longitude_NumString").Value
            UTM_Easting_Min = dbCoord.Fields("UTM_Easting").Value
            dbCoord.MoveLast()
            dblLongNumMax = CDbl(dbCoord.Fields("Longitude_Num").Value)
            strLongNumMin = dbCoord.Fields("Longitude_NumString").Value
            UTM_Easting_Max = dbCoord.Fields("UTM_Easting").Value
            Orientacao_UTM_X_String = dbCoord.Fields("Longitude_Orientacao").Value

            ' After this swap UTM_Easting_Min is never smaller than UTM_Easting_Max; eastings 1400
            ' and 1000, read in either order, end as Min 1400 and Max 1000.
            If UTM_Easting_Max > UTM_Easting_Min Then
                Dim UTM_Easting_Aux As Double = UTM_Easting_Min
                UTM_Easting_Min = UTM_Easting_Max
                UTM_Easting_Max = UTM_Easting_Aux
            End If
        End If
        dbCoord.Close()

        dblLatNumMin = 0
        dblLatNumMax = 0
        Lat_20GK = 0
        ResultadoLatMax = 0
        UTM_Northing_Min = 0
        UTM_Northing_Max = 0
        strLatNumMin = ""
        UTM_Northing_MinString = ""
        Orientacao_UTM_Y_String = ""
        ' Same extraction for latitude: the first record (largest Latitude_Num) fills dblLatNumMin
        ' and the Min-named northing, and the last record fills the Max-named values. The swap
        ' below leaves UTM_Northing_Min as the larger northing.
        strCmd = "SELECT * FROM Amostragens ORDER BY Latitude_Num DESC;" ' Para pegar o maior e menor valor para plotar
        dbCoord = Mod_Geral.gdbTrab.OpenRecordset(strCmd, DAO.RecordsetTypeEnum.dbOpenDynaset)
        If Not dbCoord.EOF Then
            dblLatNumMin = CDbl(dbCoord.Fields("Latitude_Num").Value)
            UTM_Northing_MinString = dbCoord.Fields("Latitude_NumString").Value
            UTM_Northing_Min = dbCoord.Fields("UTM_Northing").Value
            dbCoord.MoveLast()
            dblLatNumMax = CDbl(dbCoord.Fields("Latitude_Num").Value)
            strLatNumMin = dbCoord.Fields("Latitude_NumString").Value
            UTM_Northing_Max = dbCoord.Fields("UTM_Northing").Value
            Orientacao_UTM_Y_String = dbCoord.Fields("Latitude_Orientacao").Value
            If UTM_Northing_Max > UTM_Northing_Min Then
                Dim UTM_Northing_Aux As Double = UTM_Northing_Min
                UTM_Northing_Min = UTM_Northing_Max
                UTM_Northing_Max = UTM_Northing_Aux
            End If
        End If
        dbCoord.Close()

        rsMaxMin = Mod_Geral.gdbTrab.OpenRecordset("Plot_MaxMin", DAO.RecordsetTypeEnum.dbOpenDynaset)
        rsMaxMin.AddNew()
        rsMaxMin.Fields("Longitude_Num").Value = dblLongNumMax
        rsMaxMin.Fields("Latitude_Num").Value = dblLatNumMax
        rsMaxMin.Fields("Xm").Value = 0
        rsMaxMin.Fields("Ym").Value = 0
        rsMaxMin.Fields("UTM_Easting").Value = UTM_Easting_Max
        rsMaxMin.Fields("UTM_Northing").Value = UTM_Northing_Max
        rsMaxMin.Update()
        rsMaxMin.AddNew()
        rsMaxMin.Fields("Longitude_Num").Value = dblLongNumMin
        rsMaxMin.Fields("Latitude_Num").Value = dblLatNumMin
        rsMaxMin.Fields("UTM_Easting").Value = UTM_Easting_Min
        rsMaxMin.Fields("UTM_Northing").Value = UTM_Northing_Min
        ' Xc_Aux and Yc_Aux are the non-negative UTM width and height of the area; they are reused
        ' below to space the Xm and Ym columns.
        Xc_Aux = Math.Abs(UTM_Easting_Min - UTM_Easting_Max)
        rsMaxMin.Fields("Xm").Value = Xc_Aux
        Yc_Aux = Math.Abs(UTM_Northing_Min - UTM_Northing_Max)
        rsMaxMin.Fields("Ym").Value = Yc_Aux
        rsMaxMin.Update()
        rsMaxMin.Close()
        '
        deltar_x = dblLongNumMin - dblLongNumMax
        ' Longitude_Num step per column, shared through gdblDeltaR_X. A range from 20 down to 10
        ' with 10 divisions gives (20 - 10) / 10 = 1, so the columns run 10, 11, ... 19.
        deltar_x = deltar_x / gintQtdeDivX
        gdblDeltaR_X = deltar_x
        Longi_20GK = dblLongNumMax
        '
        deltar_y = dblLatNumMin - dblLatNumMax
        deltar_y = deltar_y / gintQtdeDivY
        gdblDeltaR_Y = deltar_y
        Lat_20GK = dblLatNumMax

        '
        Xm_Aux = Xc_Aux - 0
        ' Xm steps divide the width by the number of columns, so a width of 400 with 5 columns
        ' gives Xm values 0, 80, 160, 240 and 320.
        Xm_Aux = Xm_Aux / gintQtdeDivX
        ResultadoLongMax = 0
        Ym_Aux = Yc_Aux - 0
        Ym_Aux = Ym_Aux / gintQtdeDivY
        ResultadoLatMax = 0

        ' UTM steps divide by one less than the number of columns, so eastings 1000 and 1400 with
        ' 5 columns give steps of 100 and columns from 1000 to 1400. With a single column the
        ' divisor is 0, but the step is added only after that one column is written, so no such
        ' value is stored.
        renderX = UTM_Easting_Min - UTM_Easting_Max
        renderX = renderX / (gintQtdeDivX - 1)
        UTM_Easting_Min_Aux = 0
        UTM_Easting_Min_Aux = UTM_Easting_Max
        renderY = UTM_Northing_Min - UTM_Northing_Max
        renderY = renderY / (gintQtdeDivY - 1)
        UTM_Northing_Min_Aux = 0
        UTM_Northing_Min_Aux = UTM_Northing_Max
        ' Index starts at 1 and keeps counting through the sample rows appended later, so every
        ' Coord_Final row gets a distinct Index that the distance pairs refer back to.
        NumArquivo_Aux = 1
        num1 = 0
        num2 = 0
        '
        rsCoord = Mod_Geral.gdbTrab.OpenRecordset("Coord_Final", DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' Points are written row by row: a grid of 3 columns and 2 rows gives Index 1 to 3 with
        ' PosY 0 and Index 4 to 6 with PosY 1.
        For num1 = 1 To gintQtdeDivY
            For num2 = 1 To gintQtdeDivX
                rsCoord.AddNew()
                ' The first-row and first-column branches write the starting values directly. The
                ' accumulators hold those same starting values at that point, so both branches
                ' give the same result there.
                If num1 = 1 Then
                    rsCoord.Fields("Latitude_Num").Value = dblLatNumMax
                    rsCoord.Fields("PosY").Value = num1 - 1
                    rsCoord.Fields("Ym").Value = 0
                    rsCoord.Fields("UTM_Northing").Value = UTM_Northing_Max
                Else
                    rsCoord.Fields("Latitude_Num").Value = Lat_20GK
                    rsCoord.Fields("PosY").Value = num1 - 1
                    rsCoord.Fields("Ym").Value = ResultadoLatMax
                    rsCoord.Fields("UTM_Northing").Value = UTM_Northing_Min_Aux
                End If
                If num2 = 1 Then
                    rsCoord.Fields("Longitude_Num").Value = dblLongNumMax
                    rsCoord.Fields("PosX").Value = num2 - 1
                    rsCoord.Fields("Xm").Value = 0
                    rsCoord.Fields("UTM_Easting").Value = UTM_Easting_Max
                Else
                    rsCoord.Fields("Longitude_Num").Value = Longi_20GK
                    rsCoord.Fields("PosX").Value = num2 - 1
                    rsCoord.Fields("Xm").Value = ResultadoLongMax
                    rsCoord.Fields("UTM_Easting").Value = UTM_Easting_Min_Aux
                End If
                rsCoord.Fields("Index").Value = NumArquivo_Aux
                NumArquivo_Aux = NumArquivo_Aux + 1
                rsCoord.Update()
                ' The column accumulators advance after each point and are reset to their starting
                ' values at the end of every row, while the row accumulators advance once per row.
                Longi_20GK = Longi_20GK + deltar_x
                ResultadoLongMax = ResultadoLongMax + Xm_Aux
                UTM_Easting_Min_Aux = UTM_Easting_Min_Aux + renderX
            Next
            Longi_20GK = dblLongNumMax
            Lat_20GK = Lat_20GK + deltar_y
            ResultadoLongMax = 0
            ResultadoLatMax = ResultadoLatMax + Ym_Aux
            UTM_Easting_Min_Aux = UTM_Easting_Max
            UTM_Northing_Min_Aux = UTM_Northing_Min_Aux + renderY
        Next
        rsCoord.Close()
        ' Each sample is appended as a Coord_Final row with only its UTM position, its RP_Calc
        ' value as IC, Original set to True and the next Index. Its Longitude_Num, Latitude_Num,
        ' Xm, Ym, PosX and PosY are not set.
        rsAmostragens = Mod_Geral.gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)
        rsCoord = Mod_Geral.gdbTrab.OpenRecordset("Coord_Final", DAO.RecordsetTypeEnum.dbOpenDynaset)
        strCampoEasting = ""
        strCampoNorthing = ""

        ' Every distance and sort order below uses UTM values, not Longitude_Num or Latitude_Num.
        strCampoEasting = "UTM_Easting"
        strCampoNorthing = "UTM_Northing"
        Do While Not rsAmostragens.EOF
            rsCoord.AddNew()
            rsCoord.Fields(strCampoEasting).Value = rsAmostragens.Fields(strCampoEasting).Value
            rsCoord.Fields(strCampoNorthing).Value = rsAmostragens.Fields(strCampoNorthing).Value
            rsCoord.Fields("IC").Value = rsAmostragens.Fields("RP_Calc").Value
            rsCoord.Fields("Original").Value = True
            rsCoord.Fields("Index").Value = NumArquivo_Aux
            NumArquivo_Aux = NumArquivo_Aux + 1
            rsCoord.Update()
            rsAmostragens.MoveNext()
        Loop
        If Not rsAmostragens.BOF Then
            rsAmostragens.MoveFirst()
            rsAmostragens.MoveLast()
        End If
        rsAmostragens.Close()
        rsCoord.Close()
        '
        Me.bgwThreadFillGraficoIso.ReportProgress(1)
        '
        Mod_DataBase.ModSub_DeletaTabela(Mod_Geral.gdbTrab, "Coord_FAux")
        '
        gdbTrab.Execute("SELECT * INTO [Coord_FAux] FROM Coord_Final;")

        'Coordenada principal
        conn = New OleDb.OleDbConnection
        yCMD = New OleDb.OleDbCommand
        da = New OleDb.OleDbDataAdapter
        dbAux = New OleDb.OleDbDataAdapter
        dsCoord_FAux = New DataSet
        ' gdbTrab is closed before the OleDb connection opens on the same file and is not reopened
        ' here, so the rest of the method works only through conn. The sample rows are read from
        ' the Coord_FAux copy taken just above, while the grid rows come from Coord_Final itself.
        gdbTrab.Close()
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        yCMD.Connection = conn
        conn.Open()
        ' Jet stores True as -1, so this query picks the sample rows; the grid rows are picked by
        ' the Original = 0 query that follows.
        yCMD.CommandText = "SELECT * FROM Coord_FAux Where Original = -1 ORDER BY " & strCampoNorthing & " ASC, " & strCampoEasting & " ASC;"
        Dim dt2 As New DataTable
        dbAux.SelectCommand = yCMD
        dbAux.Fill(dt2)

        yCMD.CommandText = "SELECT * FROM Coord_Final Where Original = 0 ORDER BY " & strCampoNorthing & " ASC, " & strCampoEasting & " ASC;"
        Dim Dt As New DataTable
        da.SelectCommand = yCMD
        da.Fill(Dt)
        ' With no grid rows, only a message is shown: e.Result stays unset and no IC value or
        ' settings row is written.
        If Dt.Rows.Count = 0 Then
            MsgBox(GetStrings(431 + gintLanguage), MsgBoxStyle.Critical)
        Else
            ds_Calc_Aux = New DataSet()
            ' The first table of ds_Calc_Aux must carry the Calc_Aux columns, since the pair rows
            ' below are created from Tables(0).
            daCalcAux.Fill(ds_Calc_Aux, "Calc_Aux")

            Dim renderR_X As Double = 0
            Dim renderR_Y As Double = 0
            Dim D_Aux As Double = 0
            Dim ctRegistros As Int32 = 0
            ' Every grid point is paired with every sample, so the in-memory table grows to grid
            ' rows times sample rows. A 10 by 10 grid with 50 samples gives 5000 rows.
            For Each OrigRow As DataRow In Dt.Rows
                renderR_X = OrigRow.Item(strCampoEasting)
                renderR_Y = OrigRow.Item(strCampoNorthing)

                For Each linha As DataRow In dt2.Rows
                    rowPnt = ds_Calc_Aux.Tables(0).NewRow()
                    rowPnt.Item(strCampoEasting) = renderR_X
                    rowPnt.Item(strCampoNorthing) = renderR_Y
                    rowPnt.Item("X_Orig") = linha.Item(strCampoEasting)
                    rowPnt.Item("Y_Orig") = linha.Item(strCampoNorthing)
                    rowPnt.Item("IC_Orig") = linha.Item("IC")
                    ' Index ties each pair to its grid point, which is how the interpolation loop
                    ' below finds that point's pairs.
                    rowPnt.Item("Index") = OrigRow.Item("Index")
                    'Calcula a distancia D = raiz((X0-RX)^2 +(Y0-RY)^2)
                    D = Math.Sqrt((((linha.Item(strCampoEasting)) - (renderR_X)) ^ 2) + (((linha.Item(strCampoNorthing)) - (renderR_Y)) ^ 2))
                    ' D is the straight-line UTM distance: grid point (1000, 2000) and sample
                    ' (1300, 2400) give sqrt(300^2 + 400^2) = 500.
                    rowPnt.Item("D") = D
                    ds_Calc_Aux.Tables(0).Rows.Add(rowPnt)
                    ' Checking after every pair lets a cancellation stop within one pair, before
                    ' any IC value has been written to Coord_Final.
                    If bgwThreadFillGraficoIso.CancellationPending = True Then
                        e.Result = 1
                        conn.Close()
                        conn.Dispose()
                        da.Dispose()
                        dbAux.Dispose()
                        Dt.Dispose()
                        dt2.Dispose()
                        Return
                    Else
                        ctRegistros = ctRegistros + 1
                        Me.bgwThreadFillGraficoIso.ReportProgress(ctRegistros)
                        Debug.Print(ctRegistros)
                    End If
                Next
                dbAux.Update(dt2)
            Next
            da.Update(Dt)
            da.Dispose()
            dbAux.Dispose()
            Dt.Dispose()
            dt2.Dispose()

            Dim NumNNalc As Double = 0
            Dim DenomNNalc As Double = 0
            Dim rsCalcIsoPV_pos As OleDb.OleDbCommand
            Dim rsCoordSelec As OleDb.OleDbDataReader


            rsCalcIsoPV_pos = New OleDb.OleDbCommand()
            rsCalcIsoPV_pos.Connection = conn
            ' The same grid query runs again, now as a forward-only reader on conn, to drive one
            ' IC update per grid point.
            rsCalcIsoPV_pos.CommandText = "SELECT * FROM Coord_Final Where Original = 0 ORDER BY " & strCampoNorthing & " ASC, " & strCampoEasting & " ASC;"
            rsCoordSelec = rsCalcIsoPV_pos.ExecuteReader

            Do While rsCoordSelec.Read()
                num2 = 0
                NumNNalc = 0
                DenomNNalc = 0
                ' Sorting the matching pairs by D puts the nearest samples first, and the
                ' neighbour loop below takes its rows from the front of that list.
                Dim strquery As String = "[Index] = " & rsCoordSelec("Index") & ""
                Dim strquerySort As String = "D ASC"
                Dim strquerySelect() As DataRow = ds_Calc_Aux.Tables(0).Select(strquery, strquerySort)

                ' Grid points with two or fewer paired samples keep IC unset. Otherwise the
                ' first gintNumVizihos rows (or all of them, if fewer), the nearest ones, give
                ' IC = sum(IC_Orig * D) / sum(D). For example, IC 10 at D 100 and IC 20 at D 300
                ' give (1000 + 6000) / 400 = 17.5.
                If strquerySelect.Length > 2 Then
                    For num2 = 0 To Math.Min(gintNumVizihos, strquerySelect.Length) - 1
                        NumNNalc = NumNNalc + (strquerySelect(num2).Item("IC_Orig") * strquerySelect(num2).Item("D"))
                        DenomNNalc = DenomNNalc + strquerySelect(num2).Item("D")
                        ctRegistros = ctRegistros + 20
                        Me.bgwThreadFillGraficoIso.ReportProgress(ctRegistros)
                        Debug.Print(ctRegistros)
                    Next num2
                    Dim updt As New OleDb.OleDbCommand
                    updt.Connection = conn
                    ' When every D in the selected rows is 0, both sums are 0 and 0/0 gives NaN,
                    ' which is stored as 0 instead.
                    Dim renderIC As Double = NumNNalc / DenomNNalc
                    If Double.IsNaN(renderIC) Then
                        renderIC = 0
                    End If
                    ' The value is concatenated into the SQL text as a quoted string, and Jet
                    ' converts it to the Double IC column.
                    updt.CommandText = ("UPDATE Coord_Final SET IC = '" & renderIC & "' WHERE [Index] = " & rsCoordSelec("Index") & ";")
                    Dim lngReturn As Short = updt.ExecuteNonQuery()
                    ' A result of 2 flags a grid Index that matched no row; the assignment of 3
                    ' after the loop replaces it on any run that is not cancelled.
                    If lngReturn = 0 Then
                        e.Result = 2
                    End If

                    updt.Dispose()
                End If

                ' This check runs once per grid point in this phase. IC values already written
                ' stay in Coord_Final, and the settings row cleared at the start is not restored.
                If bgwThreadFillGraficoIso.CancellationPending = True Then
                    e.Result = 1
                    conn.Close()
                    conn.Dispose()
                    ds_Calc_Aux.Dispose()
                    da.Dispose()
                    rsCalcIsoPV_pos.Dispose()
                    rsCoordSelec.Close()
                    Return
                End If
            Loop

            ds_Calc_Aux.Dispose()
            da.Dispose()
            rsCalcIsoPV_pos.Dispose()
            rsCoordSelec.Close()
            ' The elapsed time covers everything from just after PegarDadosTabelaEscolha_IC
            ' through the interpolation, but not the settings write that follows.
            dblTempoGasto = DateAndTime.Timer - TempoInicio
            gdblTempoGasto = dblTempoGasto
            Dim ICTotalCommand As New OleDb.OleDbCommand
            ICTotalCommand.Connection = conn
            ICTotal = NumNNalc / DenomNNalc
            If Double.IsNaN(ICTotal) Then
                ICTotal = 0
            End If
            ' The settings table ends with a single row holding the grid size, the coordinate-type
            ' preference and Concluido = True. That row is written only when the whole
            ' interpolation loop has run.
            ICTotalCommand.CommandText = ("DELETE * From SettingsGraficoIsolinhas ;")
            Dim lngReturn2 As Short = ICTotalCommand.ExecuteNonQuery()
            ' Salva no banco em qual ponto o cálculo foi deixado
            ICTotalCommand.CommandText = ("INSERT INTO SettingsGraficoIsolinhas " &
                                          "(QtdeDivX, QtdeDivY, TipoCoordenadas,Concluido) " &
                                          "VALUES ( '" & gintQtdeDivX & "' ," &
                                          "'" & gintQtdeDivY & "', '" & CInt(gStructPreferencia.TipoCoordenadas) & "', True );")
            lngReturn2 = ICTotalCommand.ExecuteNonQuery()
            ICTotalCommand.Dispose()
            conn.Close()
            conn.Dispose()
            ' A result of 3 marks a completed run for the worker's completion handler, and
            ' gblnEscolhaIC is cleared alongside it.
            e.Result = 3
            gblnEscolhaIC = False

        End If
    End Sub
End Class
