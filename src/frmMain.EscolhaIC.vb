' Keeps the Escolha_IC table in the working Jet database EvdaVia_Trab.mdb in step with the
' Amostragens table, and sets up the main form. SelecionaQtdeProfIntervalo reads the largest
' record count and an acquisition interval from Amostragens. InsereDadosTabelaEscolha_IC uses them
' to insert or update the Escolha_IC row, keeping any nonzero start and end depths already stored.
' PegarDadosTabelaEscolha_IC reads that row back with the same defaults, and
' AtualizaTabelaEscolha_IC overwrites it with caller values. Every method opens its own OleDb
' connection under gstrAppPath, which frmMain_Load assigns before any of them can run.
Imports FoundaStatFree22
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Imports System.Drawing.Printing
Imports GpsToolsNET

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Status-strip progress bar, hidden by frmMain_Load.
    ''' </summary>
    Public WithEvents sbStatusBar_Panel3 As System.Windows.Forms.ToolStripProgressBar

    ''' <summary>
    ''' Scans every Amostragens row and returns the largest QtdeRegistros through pintQtdeReg. For
    ''' example, counts of 120, 300 and 250 give 300. With no rows, pintQtdeReg becomes 0 and
    ''' pintIntervalo keeps the caller's value. A null column or a value outside the Short range
    ''' makes the implicit conversion throw.
    ''' </summary>
    Public Sub SelecionaQtdeProfIntervalo(ByRef pintQtdeReg As Short, ByRef pintIntervalo As Short)

        Dim cnAmostra As New OleDb.OleDbConnection
        Dim cmdAmostra As New OleDb.OleDbCommand
        Dim rdrAmostra As OleDb.OleDbDataReader
        ' The running maximum starts at 0, so an empty table yields 0 and negative counts never
        ' replace it.
        Dim sintQtdeRegDB As Short = 0
        Dim sintQtdeReg As Short = 0

        cnAmostra.ConnectionString = _
            "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmdAmostra.Connection = cnAmostra

        cnAmostra.Open()

        cmdAmostra.CommandText = "SELECT * FROM Amostragens ; "

        rdrAmostra = cmdAmostra.ExecuteReader()
        Do While rdrAmostra.Read()
            sintQtdeRegDB = rdrAmostra("QtdeRegistros")
            ' This is reassigned on every row, so the interval returned is the last row's, not
            ' necessarily the one paired with the maximum count.
            pintIntervalo = rdrAmostra("IntervaloAquisicao")
            If sintQtdeRegDB > sintQtdeReg Then
                sintQtdeReg = sintQtdeRegDB
            End If
        Loop

        ' The reader is closed before its connection, and both are closed before disposal.
        rdrAmostra.Close()
        cnAmostra.Close()

        cnAmostra.Dispose()
        cmdAmostra.Dispose()

        pintQtdeReg = sintQtdeReg  'Imagina um arquivo com N registros, com diferentes tamanhos.

    End Sub

    ''' <summary>
    ''' Derives the last depth index and the interval from Amostragens, then either inserts the
    ''' first Escolha_IC row or updates every existing row. A stored start or end depth that is
    ''' nonzero is kept. One that is null or 0 resets to 0 for the start and to the last index for
    ''' the end.
    ''' </summary>
    Public Sub InsereDadosTabelaEscolha_IC()

        Dim sintQtdeProf As Short = 0
        Dim sintIntervalo As Short = 0
        Dim sintIntervaloTemp As Short = 0
        Dim strIntervalo As String = ""


        Dim intProfEscolhida As Integer
        Dim intProfEscolhidaFinal As Integer


        SelecionaQtdeProfIntervalo(sintQtdeProf, sintIntervaloTemp)

        ' The record count becomes a zero-based last index: 300 records give Profun_Total 299, and
        ' an empty Amostragens gives -1.
        sintQtdeProf = sintQtdeProf - 1
        sintIntervalo = sintIntervaloTemp

        Dim cnProfun As New OleDb.OleDbConnection
        Dim cmdProfun As New OleDb.OleDbCommand
        Dim rdrProfun As OleDb.OleDbDataReader
        Dim sintqtdeRegistros As Short

        cnProfun.ConnectionString = _
            "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmdProfun.Connection = cnProfun

        cnProfun.Open()
        sintqtdeRegistros = 0

        cmdProfun.CommandText = "SELECT * FROM Escolha_IC ;"


        rdrProfun = cmdProfun.ExecuteReader()

        intProfEscolhida = 0
        intProfEscolhidaFinal = 0

        ' Only the first row is examined. The UPDATE built below has no WHERE clause, so it writes
        ' the same values to every row.
        If rdrProfun.HasRows Then
            rdrProfun.Read()

            ' ToString of a DBNull field is an empty string, which equals vbNullString, so a null
            ' start depth takes the default branch instead of failing the conversion.
            If rdrProfun("Profun_Escolhida").ToString() <> vbNullString Then
                intProfEscolhida = rdrProfun("Profun_Escolhida")
                If intProfEscolhida = 0 Then
                    ' The subtraction always yields 0, so a stored 0 and a null both mean starting
                    ' at the first depth.
                    intProfEscolhida = sintQtdeProf - sintQtdeProf
                End If
            Else
                intProfEscolhida = sintQtdeProf - sintQtdeProf
            End If


            ' The end depth follows the same rule as the start: null or 0 defaults to the last
            ' index, such as 299. A stored 150 is kept even when the new total is smaller.
            If rdrProfun("Profun_Escolhida_Final").ToString() <> vbNullString Then
                intProfEscolhidaFinal = rdrProfun("Profun_Escolhida_Final")
                If intProfEscolhidaFinal = 0 Then
                    intProfEscolhidaFinal = sintQtdeProf
                End If
            Else
                intProfEscolhidaFinal = sintQtdeProf
            End If

            ' The open reader holds the connection, so it must be closed before ExecuteNonQuery
            ' runs on that same connection.
            rdrProfun.Close()
            ' Tipo_IC is not in the SET list, so a type chosen earlier survives this refresh.
            cmdProfun.CommandText = "UPDATE Escolha_IC SET Profun_Total = '" & sintQtdeProf & _
                "', IntervaloAquisicao = '" & sintIntervalo & _
                 "', Profun_Escolhida = '" & intProfEscolhida & _
                  "', Profun_Escolhida_Final = '" & intProfEscolhidaFinal & "' ;"
        Else
            rdrProfun.Close()

            ' With an empty table the range spans all depths, from 0 to the last index. Tipo_IC is
            ' not supplied and takes whatever the table gives new rows.
            intProfEscolhida = sintQtdeProf - sintQtdeProf
            intProfEscolhidaFinal = sintQtdeProf
            cmdProfun.CommandText = "INSERT INTO Escolha_IC " & _
               "(Profun_Total, IntervaloAquisicao, Profun_Escolhida, Profun_Escolhida_Final) VALUES " & _
               "( '" & sintQtdeProf & "' ,'" & sintIntervalo & "', '" & intProfEscolhida & "', '" & intProfEscolhidaFinal & "');"
        End If

        sintqtdeRegistros = cmdProfun.ExecuteNonQuery()

        cnProfun.Close()
        cnProfun.Dispose()
        cmdProfun.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the first Escolha_IC row into the ByRef arguments. An argument is left unchanged when
    ''' its column is null or when the table is empty. Afterwards, a start depth of 0 stays 0 and an
    ''' end depth of 0 becomes Profun_Total, matching the defaults InsereDadosTabelaEscolha_IC
    ''' stores.
    ''' </summary>
    Public Sub PegarDadosTabelaEscolha_IC(ByRef pintProfun_Total As Integer, ByRef pintTipo_IC As Integer, _
                                          ByRef pintProfun_Escolhida As Integer, ByRef sintProfun_Escolhida_Final As Integer, _
                                          ByRef pintIntervaloAquisicao As Integer)

        Dim cnProfun As New OleDb.OleDbConnection
        Dim cmdProfun As New OleDb.OleDbCommand
        Dim rdrProfun As OleDb.OleDbDataReader
        Dim sintqtdeRegistros As Short

        cnProfun.ConnectionString = _
            "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmdProfun.Connection = cnProfun

        cnProfun.Open()
        sintqtdeRegistros = 0

        cmdProfun.CommandText = "SELECT * FROM Escolha_IC ;"

        rdrProfun = cmdProfun.ExecuteReader()

        If rdrProfun.HasRows Then
            rdrProfun.Read()

            ' ToString of a DBNull is empty, so the length test skips null columns rather than
            ' letting the implicit Integer conversion throw.
            If rdrProfun("Profun_Total").ToString().Length > 0 Then
                pintProfun_Total = rdrProfun("Profun_Total")
            End If

            If rdrProfun("Tipo_IC").ToString().Length > 0 Then
                pintTipo_IC = rdrProfun("Tipo_IC")
            End If

            If rdrProfun("Profun_Escolhida").ToString().Length > 0 Then
                pintProfun_Escolhida = rdrProfun("Profun_Escolhida")
            End If

            If rdrProfun("Profun_Escolhida_Final").ToString().Length > 0 Then
                sintProfun_Escolhida_Final = rdrProfun("Profun_Escolhida_Final")
            End If

            If rdrProfun("IntervaloAquisicao").ToString().Length > 0 Then
                pintIntervaloAquisicao = rdrProfun("IntervaloAquisicao")
            End If

        Else 'no row
        End If

        ' These defaults run even when no row was found, so they then work on the caller's
        ' incoming values. For example, a caller total of 40 with an end of 0 returns an end of
        ' 40.
        If pintProfun_Escolhida = 0 Then
            pintProfun_Escolhida = pintProfun_Total - pintProfun_Total
        End If

        If sintProfun_Escolhida_Final = 0 Then
            sintProfun_Escolhida_Final = pintProfun_Total
        End If

        rdrProfun.Close()
        cnProfun.Close()
        cnProfun.Dispose()
        cmdProfun.Dispose()

    End Sub

    ''' <summary>
    ''' Overwrites all five columns of every Escolha_IC row with the given values. If the table is
    ''' empty nothing changes, so a row must already exist, as InsereDadosTabelaEscolha_IC ensures.
    ''' </summary>
    Public Sub AtualizaTabelaEscolha_IC(ByVal pintProfun_Total As Integer, ByVal pintTipo_IC As Integer, ByVal pintProfun_Escolhida As Integer, _
                                         ByVal pintProfun_Escolhida_Final As Integer, ByVal pintIntervaloAquisicao As Integer)

        Dim sintProfEscolhida As Short = 0

        Dim cnProfun As New OleDb.OleDbConnection
        Dim cmdProfun As New OleDb.OleDbCommand
        Dim sintRet As Short
        sintProfEscolhida = 0

        cnProfun.ConnectionString = _
            "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmdProfun.Connection = cnProfun

        cnProfun.Open()
        cmdProfun.CommandText = "UPDATE Escolha_IC SET Profun_Total = '" & pintProfun_Total & _
                "', Tipo_IC = '" & pintTipo_IC & _
                "', Profun_Escolhida = '" & pintProfun_Escolhida & _
                "', Profun_Escolhida_Final = '" & pintProfun_Escolhida_Final & _
                "', IntervaloAquisicao = '" & pintIntervaloAquisicao & "' ;"

        sintRet = cmdProfun.ExecuteNonQuery()

        cnProfun.Close()
        cnProfun.Dispose()
    End Sub

    ''' <summary>
    ''' Registers component licenses, loads the language data and the working database, assigns
    ''' communication defaults, then shows the form in its offline state with file menus disabled.
    ''' Sub_INISetup runs after the defaults, so any values it sets take precedence. Any exception
    ''' stops the remaining setup and is shown in a critical message box.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Const cstrSegurancaKey As String = "YOUR-GPSTOOLS-LICENSE-KEY"
            Dim objLicense1 As New GpsToolsNET.License()
            objLicense1.LicenseKey = cstrSegurancaKey

            Dim licTextInfog As New Nevron.NLicense("YOUR-NEVRON-LICENSE-KEY")
            Nevron.NLicenseManager.Instance.SetLicense(licTextInfog)
            Nevron.NLicenseManager.Instance.LockLicense = True

            Dim MyCultureSystem As System.Globalization.CultureInfo
            MyCultureSystem = System.Globalization.CultureInfo.CreateSpecificCulture( _
                    System.Globalization.CultureInfo.CurrentUICulture.Name)

            ' Every database and INI path in this form is built by appending a file name, so the
            ' trailing backslash is required.
            gstrAppPath = My.Application.Info.DirectoryPath & "\"
            Call Sub_GetLanguage()
            Call Sub_GetDBLinguagemUsingADO()
            Call sub_UpdateLanguageMDI()

            gbytTipoConexao = 1 'Alterado colocando default 232 por opção pois não existia a opção no MDI.
            gbytNumRetrans = 3

            Call sub_CriaDBTrab()

            gdbConst = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Const.mdb")

            ' An upper bound of 4 gives five elements, indexes 0 to 4. Sub_INISave reads only
            ' indexes 0 to 3.
            ReDim gstrFileHistoryName(4)
            ReDim gstrFileHistoryPath(4)

            gstrNumPortaCom = CStr(1)
            gstrParidade = "None"
            gstrBaudRate = "19200"
            gbytID = 1

            Call Sub_INISetup()

            ' An empty port left after Sub_INISetup falls back to port 1.
            If gstrNumPortaCom = String.Empty Then
                gstrNumPortaCom = "1"
            End If

            sbStatusBar_Panel3.Visible = False
            stBarTitle.Text = Nothing
            stBarTitle.ToolTipText = Nothing
            stBarLblEquip.Text = Nothing
            stBarLblOnOff.Text = "Offline"
            stBarLblStatusFileModify.Text = Nothing

            ' Connection types below 2, including the default 1 set above, show RS-232. Values of
            ' 2 or more show ETHERNET.
            If gbytTipoConexao < 2 Then
                stBarLblStatusTypeComm.Text = "RS-232"
            Else
                stBarLblStatusTypeComm.Text = "ETHERNET"
            End If

            sbarLbl_Rx.Visible = False
            sbarLbl_Tx.Visible = False

            stBarLblStatusBetaVersion.Visible = False

            Call Sub_EnableMenusStart(False)

            Call sub_AjustaMenuToolBar(mnuFileSave, Nothing, False, Nothing, _tbToolBar_Save, Nothing, False, Nothing)
            Call sub_AjustaMenuToolBar(mnuFileSaveAs, Nothing, False, Nothing, Nothing, Nothing, Nothing, Nothing)

            Call Sub_AtualizaVariaveis()

            ' Element 0 of the original points starts enabled and is drawn in dark magenta.
            gStrucPontosOriginais(0).Habilitado = True
            gStrucPontosOriginais(0).Cor = Color.DarkMagenta

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts an additional Escolha_IC row with the fixed values 1, 2, 3 and 4 for total, type,
    ''' start depth and interval, leaving Profun_Escolhida_Final unset. The readers above look only
    ''' at the first row, and the updates rewrite all rows, so this row's values change on the next
    ''' update.
    ''' </summary>
    Public Sub Sub_FillUpTableEscolhaIC()

        Dim cnProfun As New OleDb.OleDbConnection
        Dim cmdProfun As New OleDb.OleDbCommand
        Dim sintRet As Short

        cnProfun.ConnectionString = _
            "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmdProfun.Connection = cnProfun

        cnProfun.Open()
        cmdProfun.CommandText = "INSERT INTO Escolha_IC (Profun_Total, Tipo_IC,Profun_Escolhida,IntervaloAquisicao) VALUES (1, 2,3,4);"

        sintRet = cmdProfun.ExecuteNonQuery()

        cnProfun.Close()
        cnProfun.Dispose()
        cmdProfun.Dispose()

    End Sub

    ''' <summary>
    ''' Each caption is the string at a fixed base index plus the gintLanguage offset, so switching
    ''' language only needs gintLanguage changed and this method run again. Toolbar buttons use one
    ''' string for both text and tooltip.
    ''' </summary>
    Public Sub sub_UpdateLanguageMDI()

        FileMenu.Text = GetStrings(11 + gintLanguage)
        mnuFileOpen.Text = GetStrings(34 + gintLanguage)
        mnuFileSave.Text = GetStrings(36 + gintLanguage)
        mnuFileSaveAs.Text = GetStrings(37 + gintLanguage)
        mnuFilePrint.Text = GetStrings(35 + gintLanguage)
        mnuFileClose.Text = GetStrings(3 + gintLanguage)
        mnuFileExit.Text = GetStrings(9 + gintLanguage)

        ViewMenu.Text = GetStrings(29 + gintLanguage)
        ToolBarToolStripMenuItem.Text = GetStrings(42 + gintLanguage)
        StatusBarToolStripMenuItem.Text = GetStrings(39 + gintLanguage)

        ToolsMenu.Text = GetStrings(28 + gintLanguage)
        mnuSearch.Text = GetStrings(389 + gintLanguage)
        mnuTestComm.Text = GetStrings(6 + gintLanguage)
        mnuGrafico.Text = GetStrings(120 + gintLanguage)
        mnuExportData.Text = GetStrings(10 + gintLanguage)
        mnuEquipamento.Text = GetStrings(284 + gintLanguage)
        mnuPreferencia.Text = GetStrings(297 + gintLanguage)

        WindowsMenu.Text = GetStrings(30 + gintLanguage)
        CascadeToolStripMenuItem.Text = GetStrings(2 + gintLanguage)
        TileVerticalToolStripMenuItem.Text = GetStrings(41 + gintLanguage)
        TileHorizontalToolStripMenuItem.Text = GetStrings(40 + gintLanguage)
        CloseAllToolStripMenuItem.Text = GetStrings(4 + gintLanguage)

        HelpMenu.Text = GetStrings(26 + gintLanguage)
        ContentsToolStripMenuItem.Text = GetStrings(8 + gintLanguage)
        AboutToolStripMenuItem.Text = GetStrings(1 + gintLanguage)

        _tbToolBar_Open.Text = GetStrings(45 + gintLanguage)
        _tbToolBar_Open.ToolTipText = GetStrings(45 + gintLanguage)
        _tbToolBar_Save.Text = GetStrings(47 + gintLanguage)
        _tbToolBar_Save.ToolTipText = GetStrings(47 + gintLanguage)
        _tbToolBar_Print.Text = GetStrings(46 + gintLanguage)
        _tbToolBar_Print.ToolTipText = GetStrings(46 + gintLanguage)
        _tbToolBar_Search.Text = GetStrings(389 + gintLanguage)
        _tbToolBar_Search.ToolTipText = GetStrings(389 + gintLanguage)
        _tbToolBar_Web.Text = GetStrings(391 + gintLanguage)
        _tbToolBar_Web.ToolTipText = GetStrings(391 + gintLanguage)
        _tbToolBar_Help.Text = GetStrings(43 + gintLanguage)
        _tbToolBar_Help.ToolTipText = GetStrings(43 + gintLanguage)
        _tbToolBar_Grafico.Text = GetStrings(120 + gintLanguage)
        _tbToolBar_Grafico.ToolTipText = GetStrings(120 + gintLanguage)
        _tbToolBar_Exportar.Text = GetStrings(10 + gintLanguage)
        _tbToolBar_Exportar.ToolTipText = GetStrings(10 + gintLanguage)
        _tbToolBar_Isolinhas.Text = GetStrings(429 + gintLanguage)
        _tbToolBar_Isolinhas.ToolTipText = GetStrings(429 + gintLanguage)

        mnuLangPortuguese.Text = GetStrings(27 + gintLanguage)
        stBarLblStatusBetaVersion.Text = GetStrings(356 + gintLanguage)
        stBarLblStatusFileModify.Text = GetStrings(191 + gintLanguage)

        ' For a String, comparing with Nothing also matches an empty string. So a null or empty
        ' path both give the plain title, and only a real path adds the bracketed suffix.
        If gobjFileStatus.FilePath <> Nothing Then
            If gobjFileStatus.FilePath.Length > 0 Then
                Me.Text = "EvdaVia [" & gobjFileStatus.FilePath & "]"
            Else
                Me.Text = "EvdaVia"
            End If
        Else
            Me.Text = "EvdaVia"
        End If

        ' Refreshes the menu strip and the form so the new captions show at once.
        MenuStrip.Refresh()
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Recreates the INI file from scratch in Output mode, writing one "Key = value" line per
    ''' setting. When pblnInitSetting is True, all four history slots are written with empty values.
    ''' </summary>
    Public Sub Sub_INISave(ByVal pblnInitSetting As Boolean)

        Dim intI As Integer = 0
        Dim intQtdeHistory As Integer = 4
        ' FreeFile supplies an unused file number for the FileOpen and PrintLine calls; FileClose
        ' at the end releases it.
        Dim intFile As Short = FreeFile()

        FileOpen(intFile, gstrAppPath & gcstINIAppName & ".INI", OpenMode.Output)

        PrintLine(intFile, "Connection Type = " & gbytTipoConexao)
        PrintLine(intFile, "Port = " & gstrNumPortaCom)
        ' RS232 is always written as 1, whatever the connection type.
        PrintLine(intFile, "RS232 = " & 1)
        PrintLine(intFile, "Time Out User = " & glngTimeOutUser)
        PrintLine(intFile, "Times of Retry = " & gbytNumRetrans)
        ' Trim applies to the whole line, so an empty IP address writes "EN IP =" without a
        ' trailing space.
        PrintLine(intFile, Trim("EN IP = " & gstrENIP))
        PrintLine(intFile, "Monitor Period = " & gsngMonitorPeriod)
        PrintLine(intFile, "Type Coord = " & gStructPreferencia.TipoCoordenadas)

        If pblnInitSetting Then
            For intI = 0 To intQtdeHistory - 1
                PrintLine(intFile, "File History Path " & intI & " = " & vbNullString)
                PrintLine(intFile, "File History Name " & intI & " = " & vbNullString)
            Next
        Else
            For intI = 0 To intQtdeHistory - 1
                ' On a normal save, the history lines of each slot are written while its menu caption
                ' is non-empty. An empty mnuHistoryFilePath0 writes no history lines at all.
                If Len(New ToolStripMenuItem() {mnuHistoryFilePath0, mnuHistoryFilePath1, mnuHistoryFilePath2, mnuHistoryFilePath3}(intI).Text) > 0 Then
                    PrintLine(intFile, "File History Path " & intI & " = " & gstrFileHistoryPath(intI))
                    PrintLine(intFile, "File History Name " & intI & " = " & gstrFileHistoryName(intI))
                Else
                    ' Stops at the first empty slot, so slots after a gap are not saved. If slots
                    ' 0 and 2 are filled but slot 1 is empty, only slot 0 is written.
                    Exit For
                End If
            Next
        End If

        FileClose(intFile)

    End Sub

End Class
