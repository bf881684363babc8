' Loads the isoline chart ranges, coordinate and grid settings, the pressure unit and the two map
' markers from the working Jet database into shared global structures, and supplies the checks run
' before processing. Sub_AtualizaVariaveis is the central loader: it reads RangesGraficoIsolinhas,
' SettingsGraficoIsolinhas, UnidadePressao and the marker table in that order, writing
' gStructPreferencia, gStrucUserRangesIC, gStrucGraficoIsolinhas, gintQtdeDivX, gintQtdeDivY and
' gStrucMarcadores. The Boolean functions only inspect tables (Coord_Final columns, saved
' settings, sample count) and change nothing, except that one of them shows a message. The
' remaining members compute a distance between two coordinates and handle the preference and
' language menus.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Nevron.Chart
Imports System.Data.OleDb

Imports GpsToolsNET

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the first non-original row of Coord_Final, in longitude then latitude
    ''' order, has a non-null XM; an empty result or a null XM gives False. Only that one row is
    ''' inspected, so the other rows are assumed to be filled the same way.
    ''' </summary>
    Private Function FunBln_IsHaveNewFieldsYmAndXm() As Boolean

        Dim strSql As String
        Dim rs As DAO.Recordset


        strSql = "SELECT * FROM Coord_Final Where Original = 0 ORDER BY Longitude_Num ASC, Latitude_Num ASC;"


        ' A dynaset recordset on the shared gdbTrab database; there is no error handling, so a
        ' missing XM field or a failed query raises to the caller before rs.Close runs.
        rs = Mod_Geral.gdbTrab.OpenRecordset(strSql, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If rs.EOF = False Then

            If IsDBNull(rs.Fields("XM").Value) = True Then

                FunBln_IsHaveNewFieldsYmAndXm = False

            Else

                FunBln_IsHaveNewFieldsYmAndXm = True

            End If


        Else
            FunBln_IsHaveNewFieldsYmAndXm = False
        End If

        rs.Close()

    End Function


    ''' <summary>
    ''' Tests whether Coord_Final has a UTM_Northing column; any exception from the column check is
    ''' turned into False, so a missing table and a missing column look the same.
    ''' </summary>
    Private Function FunBln_IsHaveNewFieldsUTM() As Boolean

        Try


            If MOD_FunBool_CampoExistente(Mod_Geral.gdbTrab, "Coord_Final", "UTM_Northing") = True Then

                FunBln_IsHaveNewFieldsUTM = True
            Else

                FunBln_IsHaveNewFieldsUTM = False

            End If

        Catch ex As Exception
            FunBln_IsHaveNewFieldsUTM = False
        End Try

    End Function


    ''' <summary>
    ''' Must be called before the chart reads its ranges, colours, division counts or markers,
    ''' because all of them are refreshed here from the database. Colour columns hold four
    ''' comma-separated integers that are passed in that order to Color.FromArgb(alpha, red, green,
    ''' blue), so the first value becomes alpha; for example "255,0,128,64" gives alpha 255, red 0,
    ''' green 128, blue 64. Fewer than four parts raises IndexOutOfRangeException, and a value
    ''' outside 0 to 255 makes FromArgb throw.
    ''' </summary>
    Public Sub Sub_AtualizaVariaveis()

        Dim objConn As New OleDbConnection
        Dim sqlCommand As New OleDbCommand
        Dim daRanges As New OleDbDataAdapter
        Dim strRangeComplete As String = ""
        Dim dtAllRanges As DataTable
        Dim arrayRange() As String
        Dim UpperBoundArray As Int16 = CShort(0)
        Dim i As Integer = 0
        Dim gwrColor As Color
        Dim vintRed, VintBlue, VintGreen, VintAlpha As Int16
        vintRed = 0
        VintBlue = 0
        VintGreen = 0
        VintAlpha = 0

        ' The database path is built by plain concatenation, so gstrAppPath must already end with
        ' a path separator.
        objConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & Mod_Geral.gstrAppPath & "EvdaVia_Trab.mdb"
        sqlCommand.Connection = objConn
        objConn.Open()

        '----------------------------------------------------------------------------------
        'Atualiza global estrutura que controla os ranges do grafico de isolinhas
        sqlCommand.CommandText = "SELECT * FROM RangesGraficoIsolinhas WHERE Habilitado = TRUE ORDER BY Range ASC; "

        dtAllRanges = New DataTable

        daRanges.SelectCommand = sqlCommand
        daRanges.Fill(dtAllRanges)

        ' The count is stored even when no case below matches; with five or more enabled rows
        ' TotalDeRangesDefinidos holds that count while every range slot keeps its previous value.
        gStructPreferencia.TotalDeRangesDefinidos = CType(dtAllRanges.Rows.Count, Int16)

        Select Case gStructPreferencia.TotalDeRangesDefinidos

            ' With no enabled ranges the range and colour globals are left untouched, so values
            ' from an earlier load stay in place.
            Case 0

            ' Rows arrive sorted by Range, so row 0 always fills slot 1, row 1 slot 2, and so on.
            Case 1
                With dtAllRanges.Rows(0)

                    gStrucUserRangesIC.Range1Min = CDbl(.Item("Min"))
                    gStrucUserRangesIC.Range1Max = CDbl(.Item("Max"))


                    strRangeComplete = CStr(.Item("Cor"))

                    arrayRange = strRangeComplete.Split(",")

                    UpperBoundArray = UBound(arrayRange)

                    vintRed = CShort(arrayRange(0))
                    VintBlue = CShort(arrayRange(1))
                    VintGreen = CShort(arrayRange(2))
                    VintAlpha = CShort(arrayRange(3))
                    gwrColor = Color.FromArgb(vintRed, VintBlue, VintGreen, VintAlpha)

                    gStrucGraficoIsolinhas.CorFundoRange1 = gwrColor


                End With

            Case 2
                ' Each case loops over exactly as many rows as it matched, so Rows(i) never runs
                ' past the table.
                For i = 0 To 2 - 1

                    strRangeComplete = CStr(dtAllRanges.Rows(i).Item("Cor"))

                    arrayRange = strRangeComplete.Split(",")

                    UpperBoundArray = UBound(arrayRange)

                    vintRed = CShort(arrayRange(0))
                    VintBlue = CShort(arrayRange(1))
                    VintGreen = CShort(arrayRange(2))
                    VintAlpha = CShort(arrayRange(3))
                    gwrColor = Color.FromArgb(vintRed, VintBlue, VintGreen, VintAlpha)

                    If i = 0 Then

                        gStrucUserRangesIC.Range1Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range1Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange1 = gwrColor


                    Else


                        gStrucUserRangesIC.Range2Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range2Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange2 = gwrColor

                    End If

                Next i

            Case 3


                For i = 0 To 3 - 1

                    strRangeComplete = CStr(dtAllRanges.Rows(i).Item("Cor"))

                    arrayRange = strRangeComplete.Split(",")

                    UpperBoundArray = UBound(arrayRange)

                    vintRed = CShort(arrayRange(0))
                    VintBlue = CShort(arrayRange(1))
                    VintGreen = CShort(arrayRange(2))
                    VintAlpha = CShort(arrayRange(3))
                    gwrColor = Color.FromArgb(vintRed, VintBlue, VintGreen, VintAlpha)

                    If i = 0 Then

                        gStrucUserRangesIC.Range1Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range1Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange1 = gwrColor

                    ElseIf i = 1 Then

                        gStrucUserRangesIC.Range2Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range2Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange2 = gwrColor

                    Else

                        gStrucUserRangesIC.Range3Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range3Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange3 = gwrColor

                    End If

                Next i


            Case 4

                For i = 0 To 4 - 1

                    strRangeComplete = CStr(dtAllRanges.Rows(i).Item("Cor"))

                    arrayRange = strRangeComplete.Split(",")

                    UpperBoundArray = UBound(arrayRange)

                    vintRed = CShort(arrayRange(0))
                    VintBlue = CShort(arrayRange(1))
                    VintGreen = CShort(arrayRange(2))
                    VintAlpha = CShort(arrayRange(3))
                    gwrColor = Color.FromArgb(vintRed, VintBlue, VintGreen, VintAlpha)

                    If i = 0 Then

                        gStrucUserRangesIC.Range1Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range1Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange1 = gwrColor

                    ElseIf i = 1 Then

                        gStrucUserRangesIC.Range2Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range2Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange2 = gwrColor

                    ElseIf i = 2 Then

                        gStrucUserRangesIC.Range3Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range3Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange3 = gwrColor

                    ElseIf i = 3 Then

                        gStrucUserRangesIC.Range4Min = CType(dtAllRanges.Rows(i).Item("Min"), Double)
                        gStrucUserRangesIC.Range4Max = CType(dtAllRanges.Rows(i).Item("Max"), Double)

                        gStrucGraficoIsolinhas.CorFundoRange4 = gwrColor

                    End If

                Next i

        End Select


        daRanges.Dispose()
        dtAllRanges.Dispose()

        '-----------------------------------------------------------------------------------

        '----------------------------------------------------------------------
        'Sub que carrega as variaveis gStructPreferencia.TipoCoordenadas, gintQtdeDivX e gintQtdeDivY
        Dim daAux As New OleDbDataAdapter
        Dim dtPref As New DataTable

        ' Only the first settings row is used; extra rows are ignored.
        sqlCommand.CommandText = "SELECT * FROM SettingsGraficoIsolinhas ; "

        daAux.SelectCommand = sqlCommand
        daAux.Fill(dtPref)

        If dtPref.Rows.Count > 0 Then
            gStructPreferencia.TipoCoordenadas = CShort(dtPref.Rows(0).Item("TipoCoordenadas"))

            ' A stored coordinate type of 2 is read as 1, so after this block TipoCoordenadas is
            ' never 2; other stored values pass through unchanged.
            If gStructPreferencia.TipoCoordenadas = 2 Then
                gStructPreferencia.TipoCoordenadas = 1
            End If

            gintQtdeDivX = CInt(dtPref.Rows(0).Item("QtdeDivX"))
            gintQtdeDivY = CInt(dtPref.Rows(0).Item("QtdeDivY"))
        Else
            ' Defaults used when the settings table is empty: coordinate type 1 and a 20 by 20
            ' division grid.
            gStructPreferencia.TipoCoordenadas = 1
            gintQtdeDivX = 20
            gintQtdeDivY = 20

        End If

        daAux.Dispose()
        dtPref.Dispose()

        '-----------------------------------------------------------

        '----------------------------------------------------------

        Dim blnAddUnidadePressao As Boolean = False
        Dim daUnPressao As New OleDbDataAdapter
        Dim dtUnPressao As New DataTable
        sqlCommand.CommandText = "SELECT * FROM UnidadePressao ; "

        daUnPressao.SelectCommand = sqlCommand
        daUnPressao.Fill(dtUnPressao)

        ' The first UnidadePressao row wins; when the table is empty the unit falls back to 1 and
        ' a row is inserted below so the next load finds it.
        If dtUnPressao.Rows.Count > 0 Then
            blnAddUnidadePressao = False
            gStructPreferencia.UnPressao = CType(dtUnPressao.Rows(0).Item("UnPressao"), Int16)

        Else
            gStructPreferencia.UnPressao = 1
            blnAddUnidadePressao = True

        End If

        daUnPressao.Dispose()
        dtUnPressao.Dispose()

        If blnAddUnidadePressao = True Then
            Dim sqlComm As New OleDbCommand
            sqlComm.Connection = objConn
            ' The value is built from a Short, so the concatenated SQL can only contain digits.
            sqlComm.CommandText = "INSERT INTO UnidadePressao (UnPressao) VALUES ('" & CStr(gStructPreferencia.UnPressao) & "') ;"

            Dim resAddPreferencia As Int16
            resAddPreferencia = sqlComm.ExecuteNonQuery
            sqlComm.Dispose()

            ' ExecuteNonQuery returns the number of inserted rows; zero means the default was not
            ' saved, reported through GetStrings offset by gintLanguage.
            If resAddPreferencia = 0 Then
                MessageBox.Show(GetStrings(434 + gintLanguage), "", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End If


        ' The connection is closed before the markers are read, since that step goes through its
        ' own table adapter and does not use objConn.
        objConn.Close()
        objConn.Dispose()
        sqlCommand.Dispose()

        '------------------------------------------------------------------------------------
        'Atualiza estrutura gStrucMarcadores
        'O primeiro marcador ,marcador de origem do grafico, não é controlado pelo usuario.Apenas permite setar ou nao

        Dim objMarcador1 As New Position
        Dim tbMarcadores As New dsRanges.MarcadorDataTable
        Dim tblMarcadoresAdapter As New EvdaVia.dsRangesTableAdapters.MarcadorTableAdapter


        ' The True argument is passed straight to the adapter's Fill_Load query; which rows it
        ' selects is decided there.
        tblMarcadoresAdapter.Fill_Load(tbMarcadores, True)


        ' With no marker rows gStrucMarcadores is not resized or cleared, so any earlier contents
        ' remain.
        If tbMarcadores.Rows.Count > 0 Then

            For Each objRow As DataRow In tbMarcadores.Rows

                ' A row whose Marcador is 1 fills slot 0 and every other row fills slot 1, so with
                ' several non-1 rows the last one processed wins. Rows are handled in the order
                ' the adapter returns them; if a Marcador 1 row comes after another row, ReDim
                ' Preserve to index 0 shrinks the array and drops slot 1.
                If objRow.Item("Marcador") = 1 Then

                    ReDim Preserve gStrucMarcadores(0)

                    gStrucMarcadores(0).Forma = CType(objRow.Item("TipoMarcador"), Int16)

                    ' Assigned without a conversion, which Option Strict Off allows; a null Texto
                    ' fails when it is converted to the field's type.
                    gStrucMarcadores(0).Texto = objRow.Item("Texto")


                    gStrucMarcadores(0).Lat_Grau = CType(objRow.Item("Lat_Grau"), Integer)
                    gStrucMarcadores(0).Lat_Min = CType(objRow.Item("Lat_Min"), Integer)
                    gStrucMarcadores(0).Lat_Seg = CType(objRow.Item("Lat_Seg"), Double)
                    gStrucMarcadores(0).Lat_Dir = CType(objRow.Item("Lat_Dir"), String)
                    gStrucMarcadores(0).Lat_DMS = CType(objRow.Item("Lat_DMS"), String)

                    gStrucMarcadores(0).LatDM = CType(objRow.Item("Lat_DM"), Double)


                    gStrucMarcadores(0).Long_Grau = CType(objRow.Item("Long_Grau"), Integer)
                    gStrucMarcadores(0).Long_Min = CType(objRow.Item("Long_Min"), Integer)
                    gStrucMarcadores(0).Long_Seg = CType(objRow.Item("Long_Seg"), Double)
                    gStrucMarcadores(0).LonDM = CType(objRow.Item("Long_DM"), Double)
                    gStrucMarcadores(0).Long_DMS = CType(objRow.Item("Long_DMS"), String)
                    gStrucMarcadores(0).Long_Dir = CType(objRow.Item("Long_Dir"), String)

                    strRangeComplete = CStr(objRow.Item("Cor"))

                    arrayRange = strRangeComplete.Split(",")

                    UpperBoundArray = UBound(arrayRange)


                    vintRed = CShort(arrayRange(0))
                    VintBlue = CShort(arrayRange(1))
                    VintGreen = CShort(arrayRange(2))
                    VintAlpha = CShort(arrayRange(3))
                    gwrColor = Color.FromArgb(vintRed, VintBlue, VintGreen, VintAlpha)
                    gStrucMarcadores(0).CorFundo = gwrColor

                Else

                    ReDim Preserve gStrucMarcadores(1)

                    gStrucMarcadores(1).Forma = CType(objRow.Item("TipoMarcador"), Int16)

                    gStrucMarcadores(1).Texto = objRow.Item("Texto")

                    gStrucMarcadores(1).Lat_Grau = CType(objRow.Item("Lat_Grau"), Integer)
                    gStrucMarcadores(1).Lat_Min = CType(objRow.Item("Lat_Min"), Integer)
                    gStrucMarcadores(1).Lat_Seg = CType(objRow.Item("Lat_Seg"), Double)
                    gStrucMarcadores(1).Lat_Dir = CType(objRow.Item("Lat_Dir"), String)
                    gStrucMarcadores(1).LatDM = CType(objRow.Item("Lat_DM"), Double)
                    gStrucMarcadores(1).Lat_DMS = CType(objRow.Item("Lat_DMS"), String)

                    gStrucMarcadores(1).Long_Grau = CType(objRow.Item("Long_Grau"), Integer)
                    gStrucMarcadores(1).Long_Min = CType(objRow.Item("Long_Min"), Integer)
                    gStrucMarcadores(1).Long_Seg = CType(objRow.Item("Long_Seg"), Double)
                    gStrucMarcadores(1).LonDM = CType(objRow.Item("Long_DM"), Double)
                    gStrucMarcadores(1).Long_DMS = CType(objRow.Item("Long_DMS"), String)
                    gStrucMarcadores(1).Long_Dir = CType(objRow.Item("Long_Dir"), String)

                    strRangeComplete = CStr(objRow.Item("Cor"))

                    arrayRange = strRangeComplete.Split(",")

                    UpperBoundArray = UBound(arrayRange)

                    vintRed = CShort(arrayRange(0))
                    VintBlue = CShort(arrayRange(1))
                    VintGreen = CShort(arrayRange(2))
                    VintAlpha = CShort(arrayRange(3))
                    gwrColor = Color.FromArgb(vintRed, VintBlue, VintGreen, VintAlpha)
                    gStrucMarcadores(1).CorFundo = gwrColor


                End If

            Next


        End If


        tbMarcadores.Dispose()
        tblMarcadoresAdapter.Dispose()


    End Sub

    ''' <summary>
    ''' Returns True only when SettingsGraficoIsolinhas exists, has a row whose Concluido is true,
    ''' its stored QtdeDivX and QtdeDivY equal the current Mod_Geral values, and gblnEscolhaIC is
    ''' False; every other path, including a missing table, leaves the default False.
    ''' </summary>
    Private Function Fun_CheckIsHaveDados() As Boolean

        Dim strConnex As String = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & Mod_Geral.gstrAppPath & "EvdaVia_Trab.mdb"
        Dim DataReader As cls_InstanciaDataReader
        Dim RSet As System.Data.OleDb.OleDbDataReader

        If Mod_DataBase.Mod_FunBool_TabelaExiste(strConnex, "SettingsGraficoIsolinhas") = True Then


            DataReader = New cls_InstanciaDataReader

            ' The reader is opened only after the table check, so a missing table never reaches
            ' the query.
            RSet = DataReader.CreateDataReader(Mod_Geral.gstrAppPath & "EvdaVia_Trab.mdb", "SELECT * FROM SettingsGraficoIsolinhas;")

            If RSet.HasRows = True Then
                RSet.Read()

                ' The conditions are joined with And rather than AndAlso, so all three comparisons
                ' are evaluated, and with Option Strict Off they are late-bound against the column
                ' values.
                If RSet.Item("Concluido") = True Then
                    'Fecha o Form

                    If RSet.Item("QtdeDivX") = Mod_Geral.gintQtdeDivX _
                        And RSet.Item("QtdeDivY") = Mod_Geral.gintQtdeDivY _
                        And Mod_Geral.gblnEscolhaIC = False Then

                        Fun_CheckIsHaveDados = True


                    Else
                        Fun_CheckIsHaveDados = False

                    End If

                Else

                    Fun_CheckIsHaveDados = False

                End If

            Else

                Fun_CheckIsHaveDados = False

            End If

            RSet.Close()
            ' The reader is closed before its owning connection, which is opened and closed by the
            ' helper class.
            DataReader.CloseConnDataReader()
        End If


    End Function

    ''' <summary>
    ''' Requires at least four rows in Amostragens; for example three rows show an information
    ''' message and return False, while four or more return True silently. Every row is loaded only
    ''' to be counted.
    ''' </summary>
    Public Function FunBlnCheckSizeOfTableAmostragem() As Boolean

        Dim objConn As New OleDbConnection
        Dim sqlComm As New OleDbCommand

        objConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & Mod_Geral.gstrAppPath & "EvdaVia_Trab.mdb"
        sqlComm.Connection = objConn
        objConn.Open()

        sqlComm.CommandText = "Select * From Amostragens ORDER BY Index_Amostra ASC;"

        Dim daAmostra As OleDbDataAdapter = New OleDbDataAdapter

        Dim dtAmostra As DataTable = New DataTable

        daAmostra.SelectCommand = sqlComm

        daAmostra.Fill(dtAmostra)

        If dtAmostra.Rows.Count < 4 Then
            MsgBox(GetStrings(501 + gintLanguage), MsgBoxStyle.Information)
            FunBlnCheckSizeOfTableAmostragem = False
        Else

            FunBlnCheckSizeOfTableAmostragem = True
        End If


        objConn.Close()
        objConn.Dispose()
        sqlComm.Dispose()
        daAmostra.Dispose()

        dtAmostra.Dispose()


    End Function

    ''' <summary>
    ''' X values are treated as longitudes and Y values as latitudes, so the result is the distance
    ''' between the (Xmin, Ymin) and (Xmax, Ymax) corners, written to distance_in_meters by
    ''' reference. The function returns True whenever the calculation completes; an exception from
    ''' the Position class propagates instead of returning False.
    ''' </summary>
    Public Function FuncBlnCalcDist(ByVal psngXmin As Single, ByVal psngYmin As Single, ByVal psngXmax As Single, ByVal psngYmax As Single, ByRef distance_in_meters As Single) As Boolean

        FuncBlnCalcDist = False

        'Calcula distancia novamente.

        Dim Pos1 As New Position
        Dim Pos2 As New Position

        'definicao da primeira posição com q a ultima vai ser comparada encontrando a distancia.
        With Pos1
            ' Latitude is set before LatitudeRads is read, so the hemisphere test sees the new
            ' value; the grid is chosen from the sign of that value.
            .Longitude = psngXmin
            .Latitude = psngYmin

            'A classe position não aceita coordenadas positivas para hemisfério Sul
            If .LatitudeRads < 0 Then
                .Grid = Grid.South
            Else
                .Grid = Grid.North
            End If

        End With


        'defini a segunda posição da qual a partir dessa vai ser encontrada a distancia

        With Pos2
            .Latitude = psngYmax
            .Longitude = psngXmax

            'A classe position não aceita coordenadas positivas para hemisfério Sul
            If .LatitudeRads < 0 Then
                .Grid = Grid.South

            Else

                .Grid = Grid.North
            End If


        End With

        'Calculo padrão da classe Position para encontrar a distancia
        distance_in_meters = CSng(Pos1.Distance(Pos2, DistanceMethod.Pythagorean))


        ' Distance uses the Pythagorean method of Position and is narrowed to Single before being
        ' stored.
        FuncBlnCalcDist = True


    End Function


    Private Sub daCalcAux_RowUpdated(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)

    End Sub

    Private Sub OleDbConnection1_InfoMessage(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbInfoMessageEventArgs)

    End Sub



    ''' <summary>
    ''' Opens the preferences form without waiting for it to close.
    ''' </summary>
    Private Sub mnuPreferencia_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPreferencia.Click

        frmPreference.Show()

    End Sub

    ''' <summary>
    ''' Stores "2" as the language value, reloads the language and refreshes the open forms and
    ''' menus. CreateSubKey opens the key or creates it, and writing under LocalMachine raises an
    ''' exception when the process lacks write access; nothing here catches it.
    ''' </summary>
    Private Sub mnuLangEnglish_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangEnglish.Click
        Dim Teste As String

        'grava no registro
        My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia").SetValue("linguagem", "2")
        'carrega a linguagem
        Teste = My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia").GetValue("linguagem")

        ' The language must be reloaded from the registry before the forms and strings are
        ' refreshed, since they read the new language setting.
        Sub_GetLanguage()

        'SI - 5.2 - sinaliza flag campos alterados
        gblnIsChanged = True

        'SI - 5.2 - Atualiza os Forms
        Sub_UpdateLinguageForms()


        ' The two menu items always receive opposite values for the third argument, so the English
        ' and Portuguese items are toggled as a pair.
        sub_AjustaMenuToolBar(mnuLangEnglish, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing)
        sub_AjustaMenuToolBar(mnuLangPortuguese, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)


        '  Project Graphic - 5.2 - Inicializa toolTips
        gcstDNUntitled = GetStrings(172 + gintLanguage)

        'SI - 5.2 - Sinaliza flag campos alterados
        gblnIsChanged = False



    End Sub

    ''' <summary>
    ''' Mirrors the English handler with the value "1" and the opposite menu values; here the forms
    ''' are refreshed after gblnIsChanged is set back to False, while the English handler refreshes
    ''' them while the flag is still True.
    ''' </summary>
    Private Sub mnuLangPortuguese_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLangPortuguese.Click
        Dim Teste As String


        'grava no registro
        My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia").SetValue("linguagem", "1")
        'carrega a linguagem
        Teste = My.Computer.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia").GetValue("linguagem")
        Sub_GetLanguage()

        'SI - 5.2 - sinaliza flag campos alterados
        gblnIsChanged = True

        sub_AjustaMenuToolBar(mnuLangEnglish, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)
        sub_AjustaMenuToolBar(mnuLangPortuguese, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing)

        'SI - 5.2 - Inicializa toolTips
        gcstDNUntitled = GetStrings(172 + gintLanguage)

        'SI - 5.2 - Sinaliza flag campos alterados
        gblnIsChanged = False


        'SI - 5.2 - Atualiza os Forms
        Sub_UpdateLinguageForms()


    End Sub


End Class
