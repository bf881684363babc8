' Handles the main form's menu and toolbar clicks and the progress and completion events of its
' background workers. The RP worker copies the Aquisicoes table into temporary AquisicoesAux_N
' tables of 100 samples each. It then walks every row of Amostragens and writes a mean, maximum or
' minimum RP into RP_Calc, reporting the sample index as progress. Each ProgressChanged handler
' treats the value 0 as the cue to count records and open the progress form, and any other value
' as the bar position. The IC-3D button either starts the grid worker or shows the 3D chart
' directly, and fbytTipoGraficoIC tells the grid worker's completion handler which toolbar button
' to restore.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports EvdaVia.Interfaces
Imports EvdaVia.Classes
Imports System.Windows.Forms
Imports System.Reflection.Assembly
Imports System.Reflection.Missing
Imports VB6 = Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32
Imports GpsToolsNET

''' <summary>
''' Form principal da aplicação.
''' </summary>
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private fstrPathName As String = String.Empty

#Region " Métodos do objeto (eventos) "


    ''' <summary>
    ''' Runs on the UI thread when the grid worker ends. fbytTipoGraficoIC picks the button to act
    ''' on: 2 for the isoline button, 3 for the IC-3D button, and any other value skips both. That
    ''' button stays disabled only when the worker returns result 3 with no error and no cancel; any
    ''' other outcome re-enables it so the user can run again.
    ''' </summary>
    Private Sub bgwThreadFillGraficoIso_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwThreadFillGraficoIso.RunWorkerCompleted

        'desailita menu e coloca cursor de programa ocupado
        If Me.fbytTipoGraficoIC = 2 Then
            sub_AjustaMenuToolBar(, , , , Me._tbToolBar_Isolinhas, , False)
        ElseIf Me.fbytTipoGraficoIC = 3 Then
            sub_AjustaMenuToolBar(, , , , Me._tbToolBar_IC_3D, , False)
        End If

        'Este é usado para imprimir resultados
        Dim strResult As String = ""

        ' e.Result is read only after checking Error and Cancelled, because reading Result after a
        ' failed or cancelled worker raises an exception.
        If e.Error Is Nothing AndAlso Not e.Cancelled Then
            ' Results 1 to 3 read consecutive message entries past the language offset; for
            ' example, result 2 reads entry 404 + gintLanguage + 35. Any other result leaves
            ' strResult empty.
            Select Case e.Result

                Case 1
                    strResult = GetStrings(404 + gintLanguage + 34)
                Case 2
                    strResult = GetStrings(404 + gintLanguage + 35)
                Case 3
                    strResult = GetStrings(404 + gintLanguage + 36)

            End Select

            Debug.Print(strResult)
            sub_SettingPrgProcessImage(0, Nothing, strResult, False, False)
        End If

        frmPrgProcessImage.Close()
        Me.sbStatusBar_Panel3.Visible = False
        ' gdbTrab is reopened on every completion, including errors and cancels, so later DAO code
        ' on the UI thread finds the work database open again.
        gdbTrab = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Trab.mdb")

        If e.Error Is Nothing AndAlso Not e.Cancelled AndAlso e.Result = 3 Then
            'Bem sucedido 
            If Me.fbytTipoGraficoIC = 2 Then
                ' Both chart types open the same 3D chart form on success.
                frmGraficoIC_3D.Show()
            ElseIf Me.fbytTipoGraficoIC = 3 Then
                frmGraficoIC_3D.Show()
            End If

        Else
            'Cancelado
            If Me.fbytTipoGraficoIC = 2 Then
                sub_AjustaMenuToolBar(, , , , Me._tbToolBar_Isolinhas, , True)
            ElseIf Me.fbytTipoGraficoIC = 3 Then
                sub_AjustaMenuToolBar(, , , , Me._tbToolBar_IC_3D, , True)
            End If
        End If


        'habilitam menu e coloca cursor de programa desocupado
        sub_AjustaMenuToolBar(Me.mnuGrafico, , True, , Me._tbToolBar_Grafico, , True)
        ' Whatever the outcome, the chart and export entries are left enabled.
        sub_AjustaMenuToolBar(Me.mnuExportData, , True, , Me._tbToolBar_Exportar, , True)


    End Sub

    Private Sub mnuEquipamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEquipamento.Click
        frmEquipamento.Show()
        sub_AjustaMenuToolBar(Me.mnuEquipamento, , False)
    End Sub

    ''' <summary>
    ''' Set by the toolbar handlers before the grid worker starts and read back when it completes.
    ''' Only the values 2 and 3 change behaviour in the handlers here.
    ''' </summary>
    Public fbytTipoGraficoIC As Byte = 0 '1 = AnaliasGraficoLinha 2= Isolinha 3= IC-3D

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only a Resultado of -1 produces a message; any other value is silent.
    ''' </summary>
    Private Sub cls_CalcRP_Concluido(ByVal Resultado As Int16)

        If Resultado = -1 Then
            MessageBox.Show(GetStrings(224 + gintLanguage), GetStrings(441 + gintLanguage), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    Private Sub bgwThreadGeraArquivoHTML_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim Progresso As Integer = 0

        ' Reporting 0 first makes the ProgressChanged handler count the records and open the
        ' progress form on the UI thread before anything else.
        Me.bgwThreadGeraArquivoHTML.ReportProgress(Progresso)

        Dim cnSource As OleDbConnection = New OleDbConnection()
        Dim cmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim dtOperationAmostragens As New DataTable()
        Dim dtResultAmostragens As New DataTable()

        '-----------------------------------------------------------------------------
        ' Comando com a especificação de campos a abrir
        cnSource.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmd.Connection = cnSource

        cnSource.Open()

        cmd.CommandText = "SELECT Index_Amostra, QtdeRegistros, NomePonto, Tipo_Cone, " & _
              "Data_Time,Latitude_Num, Latitude_Orientacao, Latitude_String, " & _
              "Longitude_Num, Longitude_Orientacao, Longitude_String, " & _
              "IntervaloAquisicao, RP_MaxN, RP_MaxPa, Prof_RPMax, TipoAmostragem, RP_Calc " & _
              "FROM " & "Amostragens" & " " & _
              ";"

        cmd.Dispose()
        cnSource.Close()
        cnSource.Dispose()

    End Sub

    ''' <summary>
    ''' A value of 0 means setup. Any other value is written directly as the bar position, so it
    ''' must use the same scale as the Maximum set here (record counts, not percentages).
    ''' </summary>
    Private Sub bgwThreadGeraArquivoHTML_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)

        'Do Procedures in start process
        If e.ProgressPercentage = 0 Then

            Dim TotalAmostragens As Long = 0

            Dim rs As DAO.Recordset = Nothing
            Dim rs2 As DAO.Recordset = Nothing
            Dim strSQL As String

            strSQL = "SELECT * FROM " & "Amostragens" & " " & _
                             ";"
            rs = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
            If rs.EOF = False Then
                ' A DAO dynaset's RecordCount counts only the rows visited so far, so moving to
                ' the last row gives the full count. An empty table skips this step and adds 0.
                rs.MoveLast(0)
                TotalAmostragens = rs.RecordCount
            End If
            rs.Close()

            strSQL = "SELECT * FROM " & "Aquisicoes" & " " & _
                             ";"

            rs2 = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
            If rs2.EOF = False Then
                rs2.MoveLast(0)
                TotalAmostragens += rs2.RecordCount
            End If
            rs2.Close()

            frmPrgProcessImage.Show()
            ' The bar maximum is the sum of the Amostragens and Aquisicoes row counts, e.g. 40
            ' samples and 3000 acquisitions give 3040.
            sub_SettingPrgProcessImage(TotalAmostragens, GetStrings(435 + gintLanguage), GetStrings(436 + gintLanguage) & " " & GetStrings(437 + gintLanguage), False, False)
            Me.sbStatusBar_Panel3.Visible = True
            Me.sbStatusBar_Panel3.Maximum = TotalAmostragens

        Else
            Me.sbStatusBar_Panel3.Value = e.ProgressPercentage

        End If

    End Sub

    Private Sub bgwThreadGeraArquivoHTML_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        ' The progress form and status bar are cleared whether the worker succeeded or failed.
        If e.Error Is Nothing Then
            Debug.Print(e.Result)
        Else

            MsgBox(GetStrings(433 + gintLanguage), MsgBoxStyle.Information)

        End If

        frmPrgProcessImage.Close()
        Me.sbStatusBar_Panel3.Visible = False

        Debug.Print("CONCLUÍDO EXPORTAR CONFIGURAÇÃO")

    End Sub


    Private Sub Process1_Exited(ByVal sender As Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click


        frmExportReport.Show()


    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click


    End Sub

    ''' <summary>
    ''' Refuses to start while either worker is busy, with the RP calculation checked first. Only
    ''' then does it record that the IC-3D chart is the one being prepared.
    ''' </summary>
    Private Sub _tbToolBar_IC_3D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbToolBar_IC_3D.Click

        If bgwThread_CalcRP.IsBusy Then

            MsgBox("Por favor aguarde até que seja concluído o processo de cálculo do RP.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The grid worker has the work file closed until it ends: a second run is refused.
        If bgwThreadFillGraficoIso.IsBusy Then
            MsgBox(GetStrings(432 + gintLanguage), MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        Me.fbytTipoGraficoIC = 3

        ' Stops without changing any toolbar state when the table size check fails.
        If FunBlnCheckSizeOfTableAmostragem() = False Then
            Exit Sub
        End If


        ' Or evaluates all three checks even after one returns False; the grid worker runs if any
        ' of them returns False.
        If Fun_CheckIsHaveDados() = False Or FunBln_IsHaveNewFieldsYmAndXm() = False Or FunBln_IsHaveNewFieldsUTM() = False Then
            'Verificar se foi realizado cálculo prévio da Isolinha
            ' se não foi é chamada a tela do calculo

            Me.fbytTipoGraficoIC = 3

            If bgwThreadFillGraficoIso.IsBusy = False Then

                ' Any open mirror isoline or 3D chart form is closed before the worker starts.
                If MGE_CheckIsFormOpened("frmMirrorIsolinha") = True Then
                    frmMirrorIsolinha.Close()
                End If

                If MGE_CheckIsFormOpened("frmGraficoIC_3D") = True Then
                    frmGraficoIC_3D.Close()
                End If

                bgwThreadFillGraficoIso.RunWorkerAsync()
            End If

            ' The project is flagged as changed only when a file is currently opened or saved.
            If gobjFileStatus.FileOpened Or gobjFileStatus.FileSaved Then
                Sub_IndicarMudanca(True)
            End If

        Else
            'Verificar se existe o formulário frmgráficoIC_3D aberto e fechá-lo

            If MGE_CheckIsFormOpened("frmGraficoIC_3D") = True Then
                frmGraficoIC_3D.Close()
            End If

            ' The IC-3D button stays disabled while the freshly shown chart is displayed.
            sub_AjustaMenuToolBar(, , , , Me._tbToolBar_IC_3D, , False)
            frmGraficoIC_3D.Show()
        End If

    End Sub



    ''' <summary>
    ''' Runs off the UI thread. It splits Aquisicoes into blocks of 100 samples, computes one RP per
    ''' sample in Amostragens from the rows inside the chosen depth interval, and deletes the blocks
    ''' afterwards. DAO (gdbTrab) creates and drops the block tables, while a separate OleDb
    ''' connection reads them and writes RP_Calc.
    ''' </summary>
    Private Sub bgwThread_CalcRP_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwThread_CalcRP.DoWork

        Dim TotalAmostragens As Integer
        Dim rs As DAO.Recordset
        Dim II As Integer
        Dim Z As Integer

        rs = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)
        rs.MoveLast(0)
        TotalAmostragens = rs.RecordCount
        rs.Close()

        'Limpar todos os dados que já possam ter sido escritos na tabela
        'para recebimento de valores calculados
        For II = 1 To Math.Max(21, TotalAmostragens \ 100 + 1)
            ModSub_DeletaTabela(gdbTrab, "AquisicoesAux_" & II)
        Next

        Dim Contador As Integer
        ' Contador is the block count. For 250 samples it is 3 with a remainder of 50; for 300 the
        ' remainder is 0, so 4 drops to 3; for 100 it drops to 1.
        Contador = TotalAmostragens \ 100 + 1
        Dim varDivisao As Integer
        varDivisao = TotalAmostragens Mod 100
        If varDivisao = 0 And Contador <> 1 Then
            Contador = Contador - 1
        End If

        Dim lngInicio As Integer
        lngInicio = 0
        Dim intFim As Integer = 0
        Dim Sql As String
        Sql = ""

        ' Full blocks cover (X-1)*100+1 to X*100. For 250 samples, blocks 1 and 2 hold indexes
        ' 1–100 and 101–200.
        For X As Integer = 1 To Contador

            If X <= Contador - 1 Then

                lngInicio = (X - 1) * 100 + 1
                intFim = X * 100
                Sql = "SELECT * INTO AquisicoesAux_" & X & " FROM Aquisicoes WHERE Index_Amostra >= " & lngInicio & " AND Index_Amostra <= " & intFim & " ORDER BY Index_Amostra ASC;"

                gdbTrab.Execute(Sql)

            Else

                ' With a single block and a remainder, the range is 1 to the remainder, e.g. 1–50
                ' for 50 samples.
                If Contador = 1 And varDivisao <> 0 Then

                    lngInicio = (X - 1) * 100 + 1
                    intFim = varDivisao

                Else

                    lngInicio = (X - 1) * 100 + 1
                    ' For 250 samples, the last block is 201 to 350, which still contains 201–250.
                    ' For 300 samples it is 201 to 300.
                    intFim = X * 100 + varDivisao

                End If

                Sql = "SELECT * INTO AquisicoesAux_" & X & " FROM Aquisicoes WHERE Index_Amostra >= " & lngInicio & " AND Index_Amostra <= " & intFim & " ORDER BY Index_Amostra ASC;"

                gdbTrab.Execute(Sql)

            End If

        Next

        ' The 0 report makes the ProgressChanged handler set up the progress form. The timer
        ' reading, in seconds since midnight, is the start point for the elapsed times shown
        ' later.
        Me.bgwThread_CalcRP.ReportProgress(0)
        flngTimeInitial = Microsoft.VisualBasic.Timer
        System.Threading.Thread.Sleep(200)

        Dim lngPosTrabInicial As Integer 'Para retornar orientação origianal
        Dim bytCalcRPBasedOn As Integer
        Dim intUtilizar As Integer
        Dim lngTrabPInicial As Integer
        Dim lngTrabPFinal As Integer
        Dim strAuxCalcRPBasedField As String

        'Obter os dados da tabela
        Call PegarDadosTabelaEscolha_IC(intUtilizar, bytCalcRPBasedOn, lngTrabPInicial, lngTrabPFinal, lngPosTrabInicial)

        ' The limits are negated and scaled by lngPosTrabInicial. With lngPosTrabInicial = 1 and
        ' limits 10 and 40, they become -10 and -40, and the filter below keeps -40 <=
        ' Profundidade < -10.
        lngTrabPInicial = (-1 * lngPosTrabInicial) * lngTrabPInicial
        lngTrabPFinal = (-1 * lngPosTrabInicial) * lngTrabPFinal


        'Limpar Campo de RP de todas as amostragens já calculadas
        Dim daCalc As Data.OleDb.OleDbCommand
        Dim cnCalc As System.Data.OleDb.OleDbConnection
        Dim strSqlcalc As String

        cnCalc = New System.Data.OleDb.OleDbConnection
        daCalc = New System.Data.OleDb.OleDbCommand

        cnCalc.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        daCalc.Connection = cnCalc
        cnCalc.Open()

        rs = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)

        Do While rs.EOF = False

            II = rs.Fields("Index_Amostra").Value

            ' Finds the block table with the same rule used to build the blocks. Index 200 gives Z
            ' = 3, and a remainder of 0 lowers it to 2 (block 101–200); index 201 gives Z = 3.
            Z = II \ 100 + 1
            varDivisao = II Mod 100
            If varDivisao = 0 And Z <> 1 Then
                Z = Z - 1
            End If
            strSqlcalc = "SELECT * FROM AquisicoesAux_" & Z & " WHERE Index_Amostra = " & II & " AND (Profundidade < " & lngTrabPInicial & " AND Profundidade >= " & lngTrabPFinal & ") ORDER BY Index_Amostra, Index_Registro ASC;"
            daCalc.CommandText = strSqlcalc
            Dim oDataReader As OleDbDataReader = daCalc.ExecuteReader

            Dim ContadorCalc As Integer = 0
            Dim SomaIntervalo As Double = 0
            Dim blnRp_Medio As Double = 0
            Dim RP As Double = 0

            ' Reports the sample index, not a count, as the bar position.
            Me.bgwThread_CalcRP.ReportProgress(II)

            ' Starting values: 0 for the mean (0) and maximum (1) methods, and 1000000000 for the
            ' minimum (2) method. A sample with no rows in the interval keeps this value.
            Select Case bytCalcRPBasedOn
                Case 0
                    RP = 0
                Case 1
                    RP = 0
                Case 2
                    RP = 1000000000
            End Select


            ' The reading comes from RP_Kg when the pressure unit preference is 2, and from RP_Pa
            ' otherwise.
            If gStructPreferencia.UnPressao = 1 Then
                strAuxCalcRPBasedField = "RP_Pa"
            ElseIf gStructPreferencia.UnPressao = 2 Then
                strAuxCalcRPBasedField = "RP_Kg"
            Else
                strAuxCalcRPBasedField = "RP_Pa"
            End If

            System.Diagnostics.Debug.Print(II)

            Do While oDataReader.Read

                ContadorCalc = ContadorCalc + 1
                blnRp_Medio = oDataReader.Item(strAuxCalcRPBasedField)

                ' Method 0 keeps a running mean, e.g. readings 2, 4 and 9 give 15 / 3 = 5. Method
                ' 1 keeps the largest reading and method 2 the smallest.
                Select Case bytCalcRPBasedOn
                    Case 0
                        SomaIntervalo = SomaIntervalo + oDataReader(strAuxCalcRPBasedField)
                        RP = SomaIntervalo / ContadorCalc
                    Case 1
                        If blnRp_Medio > RP Then
                            RP = blnRp_Medio
                        End If
                    Case 2
                        If blnRp_Medio < RP Then
                            RP = blnRp_Medio
                        End If
                End Select

            Loop

            ' Rounded to 5 decimals before it is stored.
            RP = Math.Round(RP, 5)
            oDataReader.Close()

            'Executar comando e guardar valores calculados
            Dim cmd As New OleDb.OleDbCommand
            Dim LinhasGravadas As Int16

            cmd.Connection = cnCalc

            cmd.CommandText = "UPDATE Amostragens" & _
                              " SET RP_Calc = ? " & _
                              "WHERE Index_Amostra = ?;"
            ' OleDb binds ? parameters by position, so the value must be added before the index.
            cmd.Parameters.AddWithValue("?", CStr(RP))
            cmd.Parameters.AddWithValue("?", II)

            LinhasGravadas = cmd.ExecuteNonQuery
            cmd.Dispose()

            ' An update that matches no row in Amostragens produces an error message, and the loop
            ' continues.
            If LinhasGravadas = 0 Then
                MessageBox.Show(GetStrings(498 + gintLanguage), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If


            rs.MoveNext()
        Loop
        rs.Close()

        daCalc.Dispose()
        cnCalc.Close()
        cnCalc.Dispose()


        ' Drops the block tables, at least 21 of them, so none remain after the run.
        For II = 1 To Math.Max(21, Contador)
            ModSub_DeletaTabela(gdbTrab, "AquisicoesAux_" & II)
        Next

    End Sub


    Private Sub bgwThread_CalcRP_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwThread_CalcRP.ProgressChanged

        ' Static keeps the total from the setup call of 0, so later calls can show "n of total".
        Static intCalcToDo As Integer


        If e.ProgressPercentage = 0 Then
            Dim rs As DAO.Recordset

            rs = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)

            rs.MoveLast(0)
            intCalcToDo = rs.RecordCount


            rs.Close()

            frmPrgProcessImage.Show()

            sub_SettingPrgProcessImage(intCalcToDo, GetStrings(435 + gintLanguage), "Este aplicativo está executando o cálculo do RP. " & GetStrings(437 + gintLanguage), False, False)
            Me.sbStatusBar_Panel3.Visible = True
            Me.sbStatusBar_Panel3.Maximum = intCalcToDo

        Else
            Me.sbStatusBar_Panel3.Value = e.ProgressPercentage
            ' The title shows the last sample index reported, the total, and the whole seconds
            ' elapsed since the timer reading taken in DoWork.
            frmPrgProcessImage.Text = "Total de amostras calculadas: " & e.ProgressPercentage & " de " & intCalcToDo & ". Tempo: " & Math.Round(Microsoft.VisualBasic.Timer - flngTimeInitial)

        End If


    End Sub

    ''' <summary>
    ''' Runs on the UI thread. A message box appears only on error. Both outcomes print the elapsed
    ''' time and close the progress form.
    ''' </summary>
    Private Sub bgwThread_CalcRP_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwThread_CalcRP.RunWorkerCompleted

        Dim strResult As String = ""
        If e.Error Is Nothing Then
            strResult = GetStrings(440 + gintLanguage)

        Else
            strResult = GetStrings(439 + gintLanguage)
            MsgBox(strResult, MsgBoxStyle.Information)

        End If

        Debug.Print(strResult & " Tempo: " & Math.Round(Microsoft.VisualBasic.Timer - flngTimeInitial))

        sub_SettingPrgProcessImage(0, Nothing, strResult, False, False)

        frmPrgProcessImage.Close()

        Me.sbStatusBar_Panel3.Visible = False

        'Mostrar o Grafico caso o mesmo esteja ativo
        If MGE_CheckIsFormOpened("frmGraficoAquisicao") Then
            Dim intCmbPontoIndex As Int16 = 0
            intCmbPontoIndex = frmGraficoAquisicao.cmbNumPonto.SelectedIndex

            ' Assigning the same index again would raise no selection change, so passing through
            ' -1 first makes any handler on the combo's selection run again for the same point.
            frmGraficoAquisicao.cmbNumPonto.SelectedIndex = -1
            frmGraficoAquisicao.cmbNumPonto.SelectedIndex = intCmbPontoIndex

            frmGraficoAquisicao.Refresh()

        End If

    End Sub

    Private Sub _tbToolBar_RecortePoligono_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbToolBar_RecortePoligono.Click


        ' Disables the polygon button while the polygon form is shown.
        Me.sub_AjustaMenuToolBar(, , False, , Me._tbToolBar_RecortePoligono, , False)
        frmMontaPoligono.Show()


    End Sub

    Private Sub daCalc_Aux_RowUpdated(ByVal sender As System.Object, ByVal e As System.Data.Odbc.OdbcRowUpdatedEventArgs)

    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim p As New Position
        p.Latitude = -21.134997
        p.Longitude = -47.968068
        ' A negative latitude puts the position on the southern UTM grid; zero or positive
        ' latitude uses the northern grid.
        If p.LatitudeRads < 0 Then
            p.Grid = Grid.UtmSouth
        Else
            p.Grid = Grid.UtmNorth
        End If

    End Sub

    Private Sub _tbToolBar_Stat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbToolBar_Stat.Click

        ' Disables the statistics button while the statistics form is shown.
        Me.sub_AjustaMenuToolBar(, , False, , Me._tbToolBar_Stat, , False)
        frmStatistic.Show()


    End Sub

    Private Sub ToolStripButton1_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim lat As New GPS.Coordinate(-21.315647D, GPS.CoordinateType.Latitude)
        Dim lon As New GPS.Coordinate(-48.154137D, GPS.CoordinateType.Longitude)
        Dim t As New GPS.UTM(lat, lon)

    End Sub
#End Region


#Region " Tipos de Dados "

    ''' <summary>
    ''' Kinds of table changes: field size, new field, updated field, or new table.
    ''' </summary>
    Public Enum fenmChangesTypes
        chgFieldSize = 1
        chgAddNewField = 2
        chgAddUpDateField = 3
        chgAddNewTable = 4
    End Enum

    ''' <summary>
    ''' Describes one table change: the table and field it applies to, the field's type and size,
    ''' the kind of change, and whether the field gets an index and under which name.
    ''' </summary>
    Public Structure flstTabFieldList
        Public TabName As String
        Public FieldName As String
        Public Type As Object
        Public SIZE As Integer
        Public TypeOfChange As fenmChangesTypes
        Public HasIndex As Boolean
        Public IndexName As String
    End Structure

#End Region

#Region " Métodos/Funções/Propriedades auxiliares "
#End Region


End Class
