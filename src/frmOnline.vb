' Finds a measuring device over a serial or Ethernet link and lists what it reports in a grid. It
' then either uploads the device's stored samples into the work database or erases its memory. A
' scan sends one identification request and decodes the reply's header bytes; for device ids other
' than 7 and 8 it also asks SubReadComd51 for the configuration and clock, and it adds one grid
' row. The upload and erase buttons copy the selected row into the shared gArrayScan array, which
' FunBol_SendCmdUpload reads for the record count. Both reopen the port from the combo boxes
' before talking to the device. Uploaded samples land in the Amostragens and Aquisicoes tables,
' and Sub_OrganizaIndex renumbers them afterwards.
Option Explicit On

Imports DAO
Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading
Imports GpsToolsNET

Public Class frmOnline

    ''' <summary>
    ''' Set by the stop button and polled by the scan loop after each attempt. The scan, the upload
    ''' and the erase each clear it before they start, and the scan clears it again when it acts on
    ''' it.
    ''' </summary>
    Private fblnStopScan As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so that its Concluido event reaches cls_CalcRP_Concluido below.
    ''' </summary>
    Private WithEvents cls_CalcRP As cls_Calcula_RP

#Region "Event Handling For The Form"
    Private Sub frmOnline_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    End Sub
    ''' <summary>
    ''' Runs on every close, including the Me.Close calls after an upload. It restores the search
    ''' menu and toolbar entry, sets gintOnLineStatus to 0, hides the status bar Rx/Tx indicators
    ''' and calls MCO_FunBool_AbrirConexao with both flags False.
    ''' </summary>
    Private Sub frmOnline_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        With frmMain
            .sub_AjustaMenuToolBar(.mnuSearch, Nothing, Nothing, False, ._tbToolBar_Search, Nothing, Nothing, False)
        End With

        gintOnLineStatus = 0
        frmMain.sbarLbl_Rx.Visible = False
        frmMain.sbarLbl_Tx.Visible = False

        Call MCO_FunBool_AbrirConexao(False, False)

    End Sub
    Private Sub frmLook_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub gbIDs_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Shows frmMain first, then fills the combos and sets every caption. The scan, upload and
    ''' erase code later read SelectedItem from these combos, so they have to be filled here, before
    ''' any button can be pressed.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        frmMain.Show()
        Call Sub_InicializeFrmOnline()
        Call Sub_UpdateLanguage_frmOnline()

    End Sub
    ''' <summary>
    ''' Every caption is a GetStrings lookup at a fixed base index plus gintLanguage, so switching
    ''' language only means changing that offset and calling this again. The header assignments
    ''' expect the grid to have at least eight columns, in the order of the cell arrays the scan
    ''' adds.
    ''' </summary>
    Public Sub Sub_UpdateLanguage_frmOnline()
        Me.Text = GetStrings(279 + gintLanguage)

        lblPortNumber.Text = GetStrings(69 + gintLanguage)
        lblBaudRate.Text = GetStrings(70 + gintLanguage)        '"Vel. Transmissão:"
        lblParity.Text = GetStrings(71 + gintLanguage)

        lblIdEqui.Text = GetStrings(500 + gintLanguage)

        ' The search button reuses the string index of the window title.
        cmdProcurar.Text = GetStrings(279 + gintLanguage)
        cmdParar.Text = GetStrings(127 + gintLanguage)
        cmdEraseMemory.Text = GetStrings(85 + gintLanguage)

        cmdUpl.Text = GetStrings(86 + gintLanguage)
        cmdSair.Text = GetStrings(9 + gintLanguage)

        dgViewScan.Columns(0).HeaderText = GetStrings(283 + gintLanguage)
        dgViewScan.Columns(1).HeaderText = GetStrings(284 + gintLanguage)
        dgViewScan.Columns(2).HeaderText = GetStrings(285 + gintLanguage)
        dgViewScan.Columns(3).HeaderText = GetStrings(286 + gintLanguage)
        dgViewScan.Columns(4).HeaderText = GetStrings(287 + gintLanguage)
        dgViewScan.Columns(5).HeaderText = GetStrings(7 + gintLanguage)
        dgViewScan.Columns(6).HeaderText = GetStrings(288 + gintLanguage)
        dgViewScan.Columns(7).HeaderText = GetStrings(499 + gintLanguage)
    End Sub
    ''' <summary>
    ''' Builds the connection panel: port names Com1 to Com10, baud rates from the BaudRate table
    ''' and parity names from the Paridade table of gdbConst. It then shows either the serial or the
    ''' Ethernet controls and finishes by applying the default settings.
    ''' </summary>
    Private Sub Sub_InicializeFrmOnline()
        Dim lintI As Integer = 0
        Dim lRset As Recordset
        Dim lstrSql As String = ""
        Dim objRec As Recordset

        lintI = 1
        ' A Do...Loop While runs its body before testing, which gives exactly ten entries. Index 0
        ' is Com1, and the scan later turns the selected index back into a port number by adding
        ' one.
        Do
            cmbPort.Items.Add("Com" & lintI)
            lintI = lintI + 1
        Loop While lintI <= 10
        cmbPort.SelectedIndex = 0

        lstrSql = "SELECT * FROM BaudRate ; "
        ' Each row's Taxa value is added as it is. If the table is empty the combo stays empty;
        ' with nothing selected, the later SelectedItem.ToString calls raise and the callers'
        ' error handling takes over.
        lRset = gdbConst.OpenRecordset(lstrSql)
        If Not lRset.EOF Then
            Do While Not lRset.EOF
                With lRset
                    cmbBaudRate.Items.Add(.Fields("Taxa").Value)
                    .MoveNext()
                End With
            Loop
        End If

        lRset.Close()

        ' Parity names come from the Paridade field. The scan and the upload map EVEN and ODD,
        ' compared without case, to E and O, and they treat any other name as no parity.
        lstrSql = "SELECT * FROM Paridade ; "
        objRec = gdbConst.OpenRecordset(lstrSql)
        If Not objRec.EOF Then
            Do While Not objRec.EOF
                With objRec
                    cmbParity.Items.Add(.Fields("Paridade").Value)
                    .MoveNext()
                End With
            Loop
        End If
        objRec.Close()
        lblIPAddress.Text = gstrENIP
        lblPortaE.Text = gintENPort.ToString

        ' Values below 2 show the serial controls. Any other value shows the Ethernet address and
        ' port from gstrENIP and gintENPort.
        If gbytTipoConexao < 2 Then
            cmbParity.Visible = True
            lblParity.Visible = True
            cmbPort.Visible = True
            lblPortNumber.Visible = True
            cmbBaudRate.Visible = True
            lblBaudRate.Visible = True

            lblIP.Visible = False
            lblIPAddress.Visible = False
            lblPorta.Visible = False
            lblPortaE.Visible = False
            gbSettPorta.Text = "Serial"
        Else
            cmbParity.Visible = False
            lblParity.Visible = False
            cmbPort.Visible = False
            lblPortNumber.Visible = False
            cmbBaudRate.Visible = False
            lblBaudRate.Visible = False

            lblIP.Visible = True
            lblIPAddress.Visible = True
            lblPorta.Visible = True
            lblPortaE.Visible = True
            gbSettPorta.Text = "Ethernet"
        End If

        ' Upload, erase and stop start disabled. Only a scan that leaves rows in the grid turns
        ' upload back on. Erase also needs an opened file, or a scanned device with id 7 or 8.
        cmdEraseMemory.Enabled = False
        cmdUpl.Enabled = False
        cmdParar.Enabled = False

        Call Sub_InicializaSettingsPadrao()

    End Sub
    ''' <summary>
    ''' Forces parity None and 57600 baud into both the globals and the combo texts each time the
    ''' window is built. This overrides whatever gstrParidade and gstrBaudRate held before.
    ''' </summary>
    Private Sub Sub_InicializaSettingsPadrao()
        gstrParidade = "None"
        cmbParity.Text = gstrParidade
        gstrBaudRate = "57600"
        cmbBaudRate.Text = gstrBaudRate
    End Sub
    ''' <summary>
    ''' Replaces each typed character with Chr(0), so the port can be changed only by picking from
    ''' the list.
    ''' </summary>
    Private Sub cmbPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbPort.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub cmbPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPort.SelectedIndexChanged

    End Sub
    Private Sub cmbBaudRate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBaudRate.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Same keyboard handling as the port combo, so parity is chosen only from the values loaded
    ''' from Paridade.
    ''' </summary>
    Private Sub cmbParity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbParity.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub cmbParity_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbParity.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Reacts only to Resultado = -1, by showing an error box; any other value from cls_CalcRP is
    ''' ignored here.
    ''' </summary>
    Private Sub cls_CalcRP_Concluido(ByVal Resultado As Short) Handles cls_CalcRP.Concluido
        Select Case Resultado
            Case Is = -1
                'Concluido com erro
                MessageBox.Show(GetStrings(224 + gintLanguage), GetStrings(441 + gintLanguage), MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Select
    End Sub

#End Region
    Private Sub cmdSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSair.Click
        ' Fecha janela
        Me.Close()
    End Sub
    ''' <summary>
    ''' Scans for a device. It locks the buttons, opens the serial port or the Ethernet link, sends
    ''' one identification request and, on a valid reply, adds one grid row describing the device.
    ''' Every Exit Sub inside the Try still runs the Finally block, so the search button is
    ''' re-enabled on every path. The other buttons are restored explicitly before each exit.
    ''' </summary>
    Private Sub cmdProcurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcurar.Click
        Dim lFunbool As Boolean
        Dim lblnError As Boolean = False    'Armazena o retorno da Função de Leitura de valores do eq.
        Dim lintCountId As Integer = 0

        Dim lintTipo As Integer
        Dim lintConta As Integer = 0
        Dim lint As Integer = 0
        Dim lstrCmnd As String = String.Empty
        Dim lstrResp As String = String.Empty


        ' Cleared so that a stop click left over from an earlier scan does not end this one at
        ' once.
        fblnStopScan = False 'Iniciliza variável

        ' Only the stop button stays usable while the exchange runs; Sair is disabled so the form
        ' cannot be closed mid-scan.
        cmdProcurar.Enabled = False
        cmdParar.Enabled = True
        cmdUpl.Enabled = False
        cmdEraseMemory.Enabled = False
        cmdSair.Enabled = False

        Try
            lblInformation.Text = ""   'Limpa janela de informações online

            gblnStopLooking = False

            ' 0 = Apenas Serial
            ' 1 = Serial e Ethernet
            ' 2 = Apenas Ethernet
            If gbytTipoConexao < 2 Then
                ' The combo texts are copied into the globals here, so the port opened for the
                ' scan reflects the combos at the moment of the click. For example, parity ODD
                ' gives O,8,1, and any name other than EVEN or ODD gives N,8,1.
                gstrParidade = cmbParity.SelectedItem.ToString
                If StrComp(gstrParidade, "EVEN", vbTextCompare) = 0 Then
                    gstrConfigPorta = "E,8,1"
                ElseIf StrComp(gstrParidade, "ODD", vbTextCompare) = 0 Then
                    gstrConfigPorta = "O,8,1"
                Else
                    gstrConfigPorta = "N,8,1"
                End If

                ' Port numbers are one-based while the combo index is zero-based: selecting Com3
                ' (index 2) yields "3".
                gstrNumPortaCom = (cmbPort.SelectedIndex + 1).ToString
                gstrBaudRate = cmbBaudRate.SelectedItem.ToString

                lFunbool = False
                lstrResp = Nothing
                ' lFunbool comes back True when the port check fails, and lstrResp then holds the
                ' text shown to the user. The scan stops without touching the grid.
                Call MCO_SubChecaPortaCom(lFunbool, lstrResp)
                If lFunbool Then
                    MsgBox(lstrResp, MsgBoxStyle.Critical, gcstPrgExcp)

                    ' Upload stays available when an earlier scan left rows in the grid, and erase
                    ' additionally needs gobjFileStatus.FileOpened. The same restore block is
                    ' repeated on the other failure exits.
                    If dgViewScan.Rows.Count > 0 Then
                        cmdUpl.Enabled = True
                        If gobjFileStatus.FileOpened Then
                            cmdEraseMemory.Enabled = True
                        End If
                    End If


                    cmdParar.Enabled = False
                    cmdSair.Enabled = True

                    Exit Sub
                End If

                ' Opens the port with the chosen baud rate, frame setting and numeric port number.
                ' Failure is reported through the global gblnErrorPortNumber rather than a return
                ' value, so it has to be checked straight after the call.
                Call MCO_AjustaPorta(gstrBaudRate, gstrConfigPorta, CShort(Val(gstrNumPortaCom)))
                If gblnErrorPortNumber = True Then
                    If dgViewScan.Rows.Count > 0 Then
                        cmdUpl.Enabled = True
                        If gobjFileStatus.FileOpened Then
                            cmdEraseMemory.Enabled = True
                        End If
                    End If

                    cmdParar.Enabled = False
                    cmdSair.Enabled = True

                    Exit Sub
                End If
            Else
                ' Only type 2 opens the Ethernet link here; a type above 2 carries on with no link
                ' set up by this method.
                If gbytTipoConexao = 2 Then
                    Call sub_ConnectEneth()
                End If
            End If

            Cursor.Current = Cursors.WaitCursor

            ' Limpa data-grid de informação Online
            dgViewScan.Rows.Clear()
            ' The grid was just emptied, so a scan that finds nothing also drops rows from earlier
            ' scans, and the Rows.Count check after the loop reflects only this scan.
            lstrCmnd = Nothing

            frmMain.sbarLbl_Rx.Visible = True
            frmMain.sbarLbl_Tx.Visible = True

            ' Monta comando a ser envidado para o equipamento. Solicita inf.
            lintConta = 1
            ' The request is the device address 1 followed by Chr(17), so lintConta also becomes
            ' the ID cell of the row that is added.
            lstrCmnd = Chr(lintConta) & Chr(17)

            ' Envia comando para os equipamentos e aguarda resposta
            For lint = 1 To gbytNumRetrans + 1
                ' Up to gbytNumRetrans + 1 attempts are made, with the attempt number passed as
                ' the first argument; with gbytNumRetrans = 2 that is three tries. Every reply
                ' longer than two characters ends the loop through one of the Exit For branches
                ' below. So further attempts happen only while replies are empty or shorter than
                ' three characters.
                lstrResp = Nothing
                ' A failed exchange is final: there is no further attempt, only a message, the
                ' usual button restore and a failure text in lblInformation.
                If Not MCO_FunboolEnvRecDado(CByte(lint), lstrCmnd, lstrResp, 12, False, 500) Then
                    Call MsgBox(GetStrings(102 + gintLanguage), MsgBoxStyle.Critical, GetStrings(103 + gintLanguage))

                    If dgViewScan.Rows.Count > 0 Then
                        cmdUpl.Enabled = True
                        If gobjFileStatus.FileOpened Then
                            cmdEraseMemory.Enabled = True
                        End If
                    End If


                    cmdParar.Enabled = False
                    cmdSair.Enabled = True

                    lblInformation.Text = GetStrings(289 + gintLanguage)
                    frmMain.sbarLbl_Rx.Visible = False
                    frmMain.sbarLbl_Tx.Visible = False

                    Exit Sub
                End If
                ' Pending window messages, including a click on the stop button, are processed
                ' here only on serial connections. The fblnStopScan test below sees a click only
                ' after such processing has run.
                If gbytTipoConexao < 2 Then
                    Windows.Forms.Application.DoEvents()
                End If

                ' Valida se foi acionado do botão cancelar varredura
                If fblnStopScan Then
                    fblnStopScan = False
                    Call MsgBox(GetStrings(168 + gintLanguage), MsgBoxStyle.Information, GetStrings(103 + gintLanguage))

                    If dgViewScan.Rows.Count > 0 Then
                        cmdUpl.Enabled = True
                        If gobjFileStatus.FileOpened Then
                            cmdEraseMemory.Enabled = True
                        End If
                    End If

                    cmdParar.Enabled = False
                    cmdSair.Enabled = True

                    lblInformation.Text = GetStrings(290 + gintLanguage)
                    frmMain.sbarLbl_Rx.Visible = False
                    frmMain.sbarLbl_Tx.Visible = False

                    Exit Sub
                End If

                Call MCO_Sub_GeraCRC_TCP_Com(lstrResp)

                ' The reply must be longer than two characters and pass the CRC check. A CRC
                ' mismatch, or any header byte that does not match, ends the loop without a row,
                ' and the empty grid then produces the not-found message.
                If Len(lstrResp) > 2 Then
                    If MCO_funbool_ComparaCRC(lstrResp) Then
                        ' Validações da estrutura dos dados retornados pelo equip.
                        '
                        'Resposta aceita para procura
                        'Desconsidera resposta 145 - Leitura Memória Todos Valores - próprio eco de comando
                        If Asc(Mid(lstrResp, 2, 1)) <> 145 Then
                            ' Byte 4 must be 222 and byte 3 at least 8 before any field is read.
                            ' Each field is a single character whose Asc value is the byte.
                            lintTipo = Asc(Mid(lstrResp, 4, 1))
                            If lintTipo = 222 Then
                                lintCountId = Asc(Mid(lstrResp, 3, 1))
                                If lintCountId >= 8 Then
                                    ' Reply layout used below, counted from one: byte 5 is the
                                    ' equipment type, and bytes 6-7 the device id, high byte
                                    ' first. Bytes 8-9 are the major and minor firmware version,
                                    ' bytes 10-11 the serial number and byte 12 the revision. For
                                    ' ids 7 and 8, bytes 13-14 hold the total shown in Tot_Ensaio.
                                    Dim lTipoEquip As Integer
                                    Dim lIdEquipamento As Integer
                                    Dim lstrNomeEquip As String
                                    Dim lintVersaoMaior As Integer
                                    Dim lintVersaoMenor As Integer
                                    Dim lintVersaoRev As Integer
                                    Dim lstrVersaoFirm As String
                                    Dim lRsetSerialNum As Integer
                                    Dim larrItemDtGrd() As String
                                    Dim larrConfiguration() As String
                                    Dim lobjRset As Recordset
                                    Dim lstrSql As String

                                    ' Carrega as informações do equipamento. Nome/Fab./Versão/etc..
                                    lTipoEquip = Asc(Mid(lstrResp, 5, 1))

                                    ' Verifica qual é o equipamento com base no "Tipo de Equipamento"
                                    lIdEquipamento = Asc(Mid(lstrResp, 6, 1)) * 256 + Asc(Mid(lstrResp, 7, 1))

                                    ' The device id is the high byte times 256 plus the low byte:
                                    ' bytes 0 and 7 give 7, and bytes 1 and 2 give 258. The name
                                    ' stays empty unless the Equipamento table has a row with that
                                    ' id.
                                    lstrNomeEquip = ""

                                    ' Versão do firmware
                                    lintVersaoMaior = Asc(Mid(lstrResp, 8, 1))
                                    lintVersaoMenor = Asc(Mid(lstrResp, 9, 1))
                                    ' The revision byte is read only when the major version is at
                                    ' least 2 and the minor at least 1, so versions 2.0 or 3.0 get
                                    ' no revision. The value -1 marks the revision as absent for
                                    ' the formatting below.
                                    lintVersaoRev = -1
                                    If lintVersaoMaior >= 2 And lintVersaoMenor >= 1 Then
                                        lintVersaoRev = Asc(Mid(lstrResp, 12, 1))
                                    End If

                                    ' Each part is padded to two digits: major 2, minor 1 and
                                    ' revision 5 give "02.01.05", while major 10 and minor 12 with
                                    ' no revision give "10.12".
                                    lstrVersaoFirm = ""
                                    If lintVersaoMaior < 10 Then
                                        lstrVersaoFirm = "0" & lintVersaoMaior.ToString
                                    Else
                                        lstrVersaoFirm = lintVersaoMaior.ToString
                                    End If
                                    If lintVersaoMenor < 10 Then
                                        lstrVersaoFirm = lstrVersaoFirm & ".0" & lintVersaoMenor.ToString
                                    Else
                                        lstrVersaoFirm = lstrVersaoFirm & "." & lintVersaoMenor.ToString
                                    End If
                                    If lintVersaoRev <> -1 Then
                                        If lintVersaoRev < 10 Then
                                            lstrVersaoFirm = lstrVersaoFirm & ".0" & lintVersaoRev.ToString
                                        Else
                                            lstrVersaoFirm = lstrVersaoFirm & "." & lintVersaoRev.ToString
                                        End If
                                    End If

                                    ' The id, at most 65535 because it comes from two bytes, is
                                    ' placed into the SQL text. A matching row gives a name of the
                                    ' form Nome/VVersao, whose last segment upload and erase later
                                    ' parse for the type digit.
                                    lstrSql = "SELECT * FROM Equipamento WHERE Id = " & lIdEquipamento & " ;"

                                    lobjRset = gdbConst.OpenRecordset(lstrSql)

                                    If Not lobjRset.EOF Then
                                        lstrNomeEquip = lobjRset.Fields("Nome").Value.ToString & "/V" & lobjRset.Fields("Versao").Value.ToString
                                    End If

                                    ' Serial number, high byte first: bytes 1 and 44 give 300.
                                    lRsetSerialNum = Asc(Mid(lstrResp, 10, 1)) * 256 + Asc(Mid(lstrResp, 11, 1))

                                    Dim lstrDescrConfig As String = ""
                                    Dim lstrDataHora As String = ""
                                    lblnError = False

                                    ' Ids 7 and 8 skip the second request. All other ids ask
                                    ' SubReadComd51 for the configuration text and the device
                                    ' clock, addressing the device with lintConta. If that call
                                    ' fails, the loop ends and no row is added.
                                    If lIdEquipamento <> 7 And lIdEquipamento <> 8 Then
                                        Call SubReadComd51(lintConta, lstrDescrConfig, lstrDataHora, lIdEquipamento, lblnError)
                                    End If

                                    If lblnError Then Exit For

                                    Dim lintTotEnsaio As Integer = 0

                                    ' For ids 7 and 8, the total from bytes 13-14 fills an eighth
                                    ' cell, and the grid switches to the Tot_Ensaio layout with
                                    ' configuration and clock hidden. Other ids get seven cells,
                                    ' with Tot_Ensaio hidden. Both arrays put DLG in the third
                                    ' cell.
                                    If lIdEquipamento = 7 Or lIdEquipamento = 8 Then
                                        lintTotEnsaio = Asc(Mid(lstrResp, 13, 1)) * 256 + Asc(Mid(lstrResp, 14, 1))
                                        'Coloca 'Configuração', pois é um Datalogger
                                        larrItemDtGrd = New String() {lintConta.ToString, lstrNomeEquip, "DLG", lstrVersaoFirm, lRsetSerialNum.ToString, lstrDescrConfig, lstrDataHora, lintTotEnsaio.ToString}
                                        larrConfiguration = larrItemDtGrd

                                        ' Columns are looked up by their designer names, spelled
                                        ' as there (Mono's lookup is case-sensitive).
                                        dgViewScan.Columns("Tot_Ensaio").Visible = True
                                        dgViewScan.Columns("Configuration").Visible = False
                                        dgViewScan.Columns("DataHora").Visible = False

                                        dgViewScan.Columns("ID").Width = 35
                                        dgViewScan.Columns("TipoEquip").Width = 100
                                        dgViewScan.Columns("Fabricante").Width = 90
                                        dgViewScan.Columns("FirmwareVersion").Width = 90
                                        dgViewScan.Columns("NumSerie").Width = 70
                                        dgViewScan.Columns("Tot_Ensaio").Width = 110
                                    Else
                                        larrItemDtGrd = New String() {lintConta.ToString, lstrNomeEquip, "DLG", lstrVersaoFirm, lRsetSerialNum.ToString, lstrDescrConfig, lstrDataHora}
                                        larrConfiguration = larrItemDtGrd
                                        dgViewScan.Columns("Tot_Ensaio").Visible = False
                                    End If

                                    ' Upload and erase later read cells by index from the current
                                    ' row, so the order of these arrays is the layout those
                                    ' handlers expect: index 0 is the address, 1 the name and 7
                                    ' the total count.
                                    dgViewScan.Rows.Add(larrConfiguration)

                                    ' Focaliza o último item exibido na grid.
                                    dgViewScan.FirstDisplayedScrollingRowIndex = dgViewScan.Rows.GetLastRow(DataGridViewElementStates.Visible)
                                    ' Selecting the new row and its name cell makes it the grid's
                                    ' CurrentRow, which is what the upload and erase handlers
                                    ' read.
                                    dgViewScan.Rows(dgViewScan.Rows.GetLastRow(DataGridViewElementStates.Visible)).Selected = True
                                    dgViewScan.Rows(dgViewScan.Rows.GetLastRow(DataGridViewElementStates.Visible)).Cells(1).Selected = True
                                    ' For these ids erase is enabled even when no file is open.
                                    If lIdEquipamento = 7 Or lIdEquipamento = 8 Then
                                        cmdEraseMemory.Enabled = True
                                    End If

                                    ' A row has been added, so no further attempt is made.
                                    Exit For
                                Else
                                    Exit For
                                End If
                            Else
                                Exit For
                            End If
                        Else
                            Exit For
                        End If
                    Else
                        Exit For
                    End If
                End If

                If lint > gbytNumRetrans Then
                End If
            Next lint

            ' After the loop, rows in the grid mean success: upload becomes available, the status
            ' bar is set to Offline and a result text is shown. An empty grid gives the not-found
            ' message instead.
            If dgViewScan.Rows.Count > 0 Then
                cmdUpl.Enabled = True
                If gobjFileStatus.FileOpened Then
                    cmdEraseMemory.Enabled = True
                End If
                cmdParar.Enabled = False
                cmdSair.Enabled = True
                Cursor.Current = Cursors.Default

                lblInformation.Text = GetStrings(291 + gintLanguage)
                frmMain.stBarLblOnOff.Text = "Offline"
                frmMain.sbarLbl_Rx.Visible = False
                frmMain.sbarLbl_Tx.Visible = False
            Else
                Call MsgBox(GetStrings(292 + gintLanguage), MsgBoxStyle.Critical)
                Cursor.Current = Cursors.Default
                cmdParar.Enabled = False
                cmdSair.Enabled = True

                lblInformation.Text = GetStrings(289 + gintLanguage)
                frmMain.sbarLbl_Rx.Visible = False
                frmMain.sbarLbl_Tx.Visible = False
            End If

        Catch excc As Exception
            ' Any exception in the scan ends here with a general message. Rows already in the grid
            ' keep upload available.
            Call MsgBox(GetStrings(99 + gintLanguage), 0)
            Cursor.Current = Cursors.Default

            If dgViewScan.Rows.Count > 0 Then
                cmdUpl.Enabled = True
                If gobjFileStatus.FileOpened Then
                    cmdEraseMemory.Enabled = True
                End If
            End If


            cmdParar.Enabled = False
            cmdSair.Enabled = True

            frmMain.sbarLbl_Rx.Visible = False
            frmMain.sbarLbl_Tx.Visible = False


            lblInformation.Text = GetStrings(292 + gintLanguage)
        Finally
            cmdProcurar.Enabled = True
        End Try


    End Sub
    ''' <summary>
    ''' Reads one device's configuration string and clock with a Q request. pblnError starts True
    ''' and is set False only when the loop leaves through Exit For after a matching reply, so every
    ''' Exit Sub path reports failure to the caller. pstrConfiguration and pstrDataHora are left
    ''' unchanged on those paths. The method also sets the status bar to Online and stores the
    ''' configuration in gstrEquipConfigAtual.
    ''' </summary>
    Public Sub SubReadComd51(ByVal pintID As Integer, ByRef pstrConfiguration As String, ByRef pstrDataHora As String, ByVal pintTipoEquip As Integer, ByRef pblnError As Boolean)
        Dim lFunbool As Boolean
        pblnError = True  'Armazena o retorno da Função de Leitura de valores do eq.
        Dim objRset As Object = Nothing

        Dim lint As Integer = 0
        Dim lintConta As Integer = 0
        Dim lshoCmnd As Short

        '*************************************************************************************
        'Conteúdo de: lintStatus
        '0 - Inativa
        '1 - Aguardando disparo
        '2 - Realizando Registros
        Dim lintStatus As Integer = 0
        Dim lintTipoAmost As Integer = 0
        Dim lintRegOk As Integer = 0
        Dim lblnOk As Boolean = False
        Dim lintTipoEncer As Integer = 0
        Dim lintTipoAlim As Integer = 0
        Dim lintAqTemp As Integer = 0
        Dim lintTotEnsaio As Integer = 0
        Dim lintProfLim As Integer = 0

        Dim lstrCmnd As String = String.Empty
        Dim lstrResp As String = String.Empty
        Dim lstrConfiguration As String = String.Empty
        Dim lstrConfigByte As String = String.Empty
        Dim lstrDataHora As String = String.Empty

        frmMain.stBarLblOnOff.Text = "Online"

        ' Parity is taken from gstrParidade, which the calling scan has just set from the combo,
        ' and goes through the same EVEN/ODD/none mapping.
        If StrComp(gstrParidade, "EVEN", vbTextCompare) = 0 Then
            gstrConfigPorta = "E,8,1"
        ElseIf StrComp(gstrParidade, "ODD", vbTextCompare) = 0 Then
            gstrConfigPorta = "O,8,1"
        Else
            gstrConfigPorta = "N,8,1"
        End If
        lFunbool = False
        lstrResp = Nothing
        ' The port check and the port opening repeat what the caller did. Either failure clears
        ' gblnIsCommPolling.IsCommPoll and leaves pblnError True.
        Call MCO_SubChecaPortaCom(lFunbool, lstrResp)
        If lFunbool Then
            MsgBox(lstrResp, MsgBoxStyle.Critical, objRset)
            Cursor.Current = Cursors.Default

            gblnIsCommPolling.IsCommPoll = False
            Exit Sub
        End If
        If gbytTipoConexao < 2 Then
            Call MCO_AjustaPorta(gstrBaudRate, gstrConfigPorta, CShort(Val(gstrNumPortaCom)))
            If gblnErrorPortNumber = True Then
                gblnIsCommPolling.IsCommPoll = False

                Exit Sub
            End If
        Else
            'Ethernet
            If gbytTipoConexao = 2 Then
                Call sub_ConnectEneth()
            End If
        End If

        Cursor.Current = Cursors.WaitCursor
        Windows.Forms.Application.DoEvents()

        Dim lintIntervalLeitura As Integer = 0
        Dim lstrDescDevice As String = ""

        Call Sub_GetIDandNomeEqui(lintIntervalLeitura, lstrDescDevice)

        'Monta a string para envio do comando ao equipamento ("Q"). Solicita inf.
        lstrCmnd = Nothing
        ' The request is the address character followed by the letter Q; for the first device that
        ' is Chr(1) & "Q".
        lstrCmnd = Chr(pintID) & "Q"
        lshoCmnd = 44

        For lint = 1 To gbytNumRetrans + 1
            lstrResp = Nothing

            ' A failed exchange leaves at once, with pblnError still True.
            If Not MCO_FunboolEnvRecDado(CByte(lint), lstrCmnd, lstrResp, lshoCmnd, False, 100) Then Exit Sub

            If gbytTipoConexao < 2 Then
                Windows.Forms.Application.DoEvents()
            End If

            Call MCO_Sub_GeraCRC_TCP_Com(lstrResp)

            If Len(lstrResp) > 2 Then
                If MCO_funbool_ComparaCRC(lstrResp) Then
                    ' Validações da estrutura dos dados retornados pelo equip.

                    If Asc(Mid(lstrResp, 2, 1)) <> 209 Then
                        ' A reply whose second byte is 209 ends the method as an error reply.
                        ' Otherwise byte 4 must be 222, and any other value falls through to the
                        ' next attempt.
                        lintTipoEncer = Asc(Mid(lstrResp, 4, 1))
                        If lintTipoEncer = 222 Then
                            'Tipo de equipamento (2 bytes)
                            lintTipoAlim = Asc(Mid(lstrResp, 5, 1)) * 256 + Asc(Mid(lstrResp, 6, 1))
                            ' Bytes 5-6 hold the device id, high byte first, and must equal
                            ' pintTipoEquip. A reply from another device ends the method with
                            ' pblnError still True.
                            If lintTipoAlim = pintTipoEquip Then

                                lintConta = Asc(Mid(lstrResp, 3, 1))

                                '32 bytes - Configuração do equipamento
                                lstrConfigByte = Mid(lstrResp, 7, 32)
                                ' The configuration is the 32 characters from byte 7, with the
                                ' trailing Chr(0) padding removed; "ABC" followed by 29 nulls
                                ' becomes "ABC". Mid returns fewer characters for a shorter reply,
                                ' and an empty result stores the not-defined text instead.
                                If lstrConfigByte.Length > 0 Then
                                    Dim lstrComma As String = Mid(lstrConfigByte, 1, 1)
                                    Dim lstrConfig As String = lstrConfigByte
                                    gstrEquipConfigAtual = lstrConfig.TrimEnd(CChar(Chr(0)))
                                    pstrConfiguration = gstrEquipConfigAtual
                                Else
                                    gstrEquipConfigAtual = GetStrings(293 + gintLanguage) ' Não Definida
                                    pstrConfiguration = gstrEquipConfigAtual
                                End If

                                'Data e Hora do equipamento
                                Dim lstrData As String = ""
                                Dim ldtmData As Date
                                Dim lintHora As Integer
                                Dim lintMinuto As Integer
                                Dim lintSegundo As Integer
                                Dim lintDia As Integer
                                Dim lintMes As Integer
                                Dim lintAno As Integer


                                '1 Byte - Valor do ANO
                                lintAno = Asc(Mid(lstrResp, 39, 1))

                                '1 Byte - Valor do MES
                                lintMes = Asc(Mid(lstrResp, 40, 1))

                                '1 Byte - Valor do DIA
                                lintDia = Asc(Mid(lstrResp, 41, 1))

                                '1 Byte - Valor da HORA
                                lintHora = Asc(Mid(lstrResp, 42, 1))

                                '1 Byte - Valor do MINUTO
                                lintMinuto = Asc(Mid(lstrResp, 43, 1))

                                '1 Byte - Valor do SEGUNDO
                                lintSegundo = Asc(Mid(lstrResp, 44, 1))

                                ' Six zero bytes in 39-44 mean the device clock holds no date, and
                                ' a fixed zero text is returned.
                                If lintAno = 0 And lintMes = 0 And lintDia = 0 And lintHora = 0 And lintMinuto = 0 And lintSegundo = 0 Then
                                    'Então a data não possui valor
                                    pstrDataHora = "00:00:00 00:00:00"
                                Else
                                    ' Two-digit years pivot at 90: 95 becomes 1995 and 24 becomes
                                    ' 2024.
                                    If lintAno >= 90 Then
                                        lintAno = lintAno + 1900
                                    Else
                                        lintAno = lintAno + 2000
                                    End If

                                    ' DateSerial and TimeSerial normalize out-of-range parts
                                    ' instead of failing; month 13, for example, rolls into
                                    ' January of the next year. The text is parsed back with CDate
                                    ' in the current culture, and a parse failure raises to the
                                    ' caller's Try.
                                    lstrData = CStr(DateSerial(lintAno, lintMes, lintDia)) & " " & CStr(TimeSerial(lintHora, lintMinuto, lintSegundo))

                                    ldtmData = CDate(lstrData)
                                    Format(ldtmData, "dd/mm/yy hh:mm:ss")
                                    If IsDate(ldtmData) Then
                                        pstrDataHora = CStr(ldtmData)
                                    Else
                                        pstrDataHora = ""
                                    End If
                                End If

                            Else
                                'Não é o ID selecionado
                                Exit Sub
                            End If

                            ' Exit For skips the retry check below, so the method reaches the line
                            ' that clears pblnError.
                            Exit For

                        End If
                    Else
                        If Asc(Mid(lstrResp, 2, 1)) = 209 Then
                            'Resposta de erro
                            Exit Sub
                        End If
                    End If
                Else
                    Exit Sub
                End If
            End If

            ' On the last attempt without a usable reply the method exits. The success line after
            ' the loop is therefore reached only through Exit For.
            If lint > gbytNumRetrans Then
                Exit Sub
            End If
        Next lint

        pblnError = False

    End Sub

    ''' <summary>
    ''' Sets the stop flag that the scan loop reads, and the shared gblnStopLooking. The upload loop
    ''' in this class checks gblnCancel rather than these flags.
    ''' </summary>
    Private Sub cmdParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParar.Click
        fblnStopScan = True
        gblnStopLooking = True

    End Sub
    ''' <summary>
    ''' Uploads from the device in the selected grid row. It copies the row into gArrayScan, checks
    ''' that the device type matches any open work file and is 7 or 8, then calls
    ''' FunBol_SendCmdUpload and opens frmAmostra with the background calculation. A runtime error
    ''' anywhere jumps to Erro_local, which restores the wait cursor, the indicators and the window
    ''' visibility.
    ''' </summary>
    Private Sub cmdUpl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpl.Click
        Dim lintId As Integer = 0
        Dim lboSetConfigClose As Boolean
        Dim lintIdEquip As Integer = 0
        Dim lintRow As Integer
        Dim lintTipoEquip As Integer
        Dim larrTemp() As String
        Dim lstrNomeEquip As String = ""
        Dim lstrTipoFirmw As String

        On Error GoTo Erro_local
        ' CurrentRow must exist. With an empty grid it is Nothing, the access raises, and control
        ' lands in Erro_local.
        lintRow = dgViewScan.CurrentRow.Index
        ' ReDim with the cell count as the upper bound gives one slot more than there are cells;
        ' that extra last slot receives the configuration-mode address.
        ReDim gArrayScan(dgViewScan.CurrentRow.Cells.Count)


        Windows.Forms.Application.UseWaitCursor = True

        For lintId = 0 To CInt(dgViewScan.CurrentRow.Cells.Count - 1)
            Windows.Forms.Application.DoEvents()
            If Len(CStr(dgViewScan.CurrentRow.Cells(lintId).Value)) > 0 Then
                gArrayScan(lintId) = dgViewScan.CurrentRow.Cells(lintId).Value.ToString
            Else
                gArrayScan(lintId) = ""
            End If
        Next

        gblnStopLooking = False

        gArrayScan(dgViewScan.CurrentRow.Cells.Count) = CStr(1)  'Como pré-definido, o endereço é 1 em modo config.
        ' gbytID comes from the ID cell, so that cell has to hold a number.
        gbytID = CInt(gArrayScan(0))
        gstrEquip = gArrayScan(1)

        ' The type digit is the second character of the last slash-separated part of the name:
        ' "Nome/V8" gives "V8" and then 8. A name without a slash uses its whole text, and an
        ' empty name makes Substring raise.
        larrTemp = gArrayScan(1).Split(CChar("/"))
        lstrTipoFirmw = CStr(larrTemp.GetValue(larrTemp.GetUpperBound(0)))

        lstrTipoFirmw = lstrTipoFirmw.Substring(1, 1)
        lintTipoEquip = CShort(lstrTipoFirmw)

        'Verifica se algum evento deverá ser feito no equipamento e durante a abertura do arquivo.
        'Se sim, espera a verificação deste e depois continua com o cód abaixo

        lboSetConfigClose = False
        ' Sub_VerificarSeConfigAberta can request through its ByRef flag that the upload be
        ' abandoned.
        Call Sub_VerificarSeConfigAberta(lboSetConfigClose)

        If lboSetConfigClose Then
            Windows.Forms.Application.UseWaitCursor = False
            Exit Sub
        End If

        frmMain.sbarLbl_Rx.Visible = True
        frmMain.sbarLbl_Tx.Visible = True

        ' Ajusta a config. da porta com base na configuração selecionada em Ferramentas/Config
        Call Sub_IniciaNovaConfiguracao()

        frmMain.Text = "EvdaVia [" & gstrEquip & "]"

        If gobjFileStatus.FileOpened = True Then
            Call Sub_GetIDandNomeEqui(lintIdEquip, lstrNomeEquip)
        End If


        ' MDB_FunIntGetIDDevice receives the full name with its version and the parsed digit. Its
        ' result replaces the digit as the device type used from here on.
        lintTipoEquip = MDB_FunIntGetIDDevice(gArrayScan(1), lintTipoEquip)

        'Compara se o equipamento selecionado é mesmo o mesmo que está com arquivo de Temp do mesmo aberto.
        'Isto é para evitar que equipamento de um tipo vá para outro tipo de equipamento.
        If lintIdEquip <> lintTipoEquip And gobjFileStatus.FileOpened Or lintTipoEquip <> 7 And lintTipoEquip <> 8 Then
            ' And binds tighter than Or. The upload therefore stops when an open work file belongs
            ' to another device type, or when the type is neither 7 nor 8, whether or not a file
            ' is open.
            MsgBox(GetStrings(443 + gintLanguage), MsgBoxStyle.Information)
            frmMain.sbarLbl_Rx.Visible = False
            frmMain.sbarLbl_Tx.Visible = False
            Me.Visible = True
            Windows.Forms.Application.UseWaitCursor = False
            Exit Sub
        End If

        ' gblnAjustePadrao is cleared here when the address, baud rate or parity differ from 1,
        ' 19200 and None; this method never sets it True.
        If gbytID <> 1 Or gstrBaudRate <> "19200" Or StrComp(gstrParidade, "None", vbTextCompare) <> 0 Then
            gblnAjustePadrao = False
        End If

        Select Case lintTipoEquip
            Case Is = 7, 8
                ' The eighth cell is the total count from the scan, and a count of 0 leaves
                ' nothing to transfer. The comparison relies on VB converting the cell text to a
                ' number.
                If gArrayScan(7) = 0 Then
                    MsgBox(GetStrings(444 + gintLanguage), MsgBoxStyle.Information)
                    Windows.Forms.Application.UseWaitCursor = False
                    Exit Sub
                End If

                ' The window is hidden during the transfer, but FunBol_SendCmdUpload still reads
                ' its combos and sets its buttons.
                Me.Visible = False
                Windows.Forms.Application.DoEvents()

                frmMain.Visible = True


                Call Sub_GetIDandNomeEqui(lintIdEquip, lstrNomeEquip)
                lintId = 0
                ' lintId receives the number of the last record transferred. The function returns
                ' True even when single records failed, and False on cancel, on a port failure or
                ' on a fatal error.
                If FunBol_SendCmdUpload(lintId) Then
                    ' Closing here runs FormClosing, which sets the link offline and resets the
                    ' search menu. After that, the work file is flagged as open, unsaved and
                    ' unmodified.
                    Me.Close()
                    Windows.Forms.Application.DoEvents()

                    gobjFileStatus.FileOpened = True
                    gobjFileStatus.FileSaved = False
                    gobjFileStatus.Modified = False

                    frmMain.Sub_IndicarMudanca(True)

                    frmMain.sub_AjustaMenuToolBar(frmMain.mnuFileSaveAs, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)

                    'O botão do gráfico será habilitado apenas dentro da janela de Amostras
                    frmMain.sub_AjustaMenuToolBar(frmMain.mnuGrafico, Nothing, False, Nothing, frmMain._tbToolBar_Grafico, Nothing, False, Nothing)

                    ' frmAmostra is shown first. The calculation worker is started only when it is
                    ' not already running, because RunWorkerAsync on a busy BackgroundWorker
                    ' raises.
                    frmAmostra.Show()

                    ' Inicia a thread para atualizar as diferentes janelas com informações sobre a amostragem
                    If frmMain.bgwThread_CalcRP.IsBusy() <> True Then
                        ' Inicia atividade assíncrona. 
                        frmMain.bgwThread_CalcRP.RunWorkerAsync()
                    End If


                Else
                    ' Failure path: the window comes back and shows the number of the record after
                    ' the last one transferred, e.g. 4 when three records arrived.
                    Me.Visible = True
                    Windows.Forms.Application.DoEvents()


                    lblInformation.Text = "Falha na transferência registro número: " & CStr(lintId + 1)

                    ' With at least one record transferred, the partial data is opened just like a
                    ' full upload. With none, the configuration upload is closed and the link set
                    ' Offline. The failure message follows in both cases.
                    If lintId >= 1 Then
                        gobjFileStatus.FileOpened = True
                        gobjFileStatus.FileSaved = False
                        gobjFileStatus.Modified = False

                        frmMain.Sub_IndicarMudanca(True)

                        frmMain.sub_AjustaMenuToolBar(frmMain.mnuFileSaveAs, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)

                        'O botão do gráfico será habilitado apenas dentro da janela de Amostras
                        frmMain.sub_AjustaMenuToolBar(frmMain.mnuGrafico, Nothing, False, Nothing, frmMain._tbToolBar_Grafico, Nothing, False, Nothing)

                        frmAmostra.Show()
                        Me.Close()

                        ' Inicia a thread para atualizar as diferentes janelas com informações sobre a amostragem
                        If frmMain.bgwThread_CalcRP.IsBusy() <> True Then
                            ' Inicia atividade assíncrona. 
                            frmMain.bgwThread_CalcRP.RunWorkerAsync()
                        End If
                    Else
                        gintOnLineStatus = 0
                        frmMain.sbarLbl_Rx.Visible = False
                        frmMain.sbarLbl_Tx.Visible = False

                        frmMain.stBarLblOnOff.Text = "Offline"
                        Call MCO_SubCloseConfigUpl()
                    End If
                    Call MsgBox(GetStrings(445 + gintLanguage), MsgBoxStyle.Critical)

                End If

                ' Stop is switched off and upload, erase and Sair switched back on, so that the
                ' upload can be tried again.
                cmdParar.Enabled = False

                cmdUpl.Enabled = True
                cmdEraseMemory.Enabled = True
                cmdSair.Enabled = True

            Case Else
                Call MsgBox(GetStrings(446 + gintLanguage) & " " & GetStrings(447 + gintLanguage), MsgBoxStyle.Information)
                Windows.Forms.Application.UseWaitCursor = False

                Exit Sub
        End Select

        frmMain.sbarLbl_Rx.Visible = False
        frmMain.sbarLbl_Tx.Visible = False

        Me.Visible = True
        Windows.Forms.Application.UseWaitCursor = False
        Exit Sub

Erro_local:
        ' Reached by any runtime error under On Error GoTo. Visibility is restored only if an
        ' earlier Close has not disposed the form.
        Windows.Forms.Application.UseWaitCursor = False

        frmMain.sbarLbl_Rx.Visible = False
        frmMain.sbarLbl_Tx.Visible = False
        If Not Me.IsDisposed Then Me.Visible = True

        ' For error 3420 the work database gdbTrab is opened again from the application path,
        ' before the error text is shown.
        If Err.Number = 3420 Then
            'Abre a tabela de Trabalho
            gdbTrab = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Trab.mdb")
        End If

        Call MsgBox(Err.Description, MsgBoxStyle.Critical, gcstPrgExcp)

    End Sub
    ''' <summary>
    ''' Erases the memory of the device in the selected row after a Yes/No confirmation. It uses the
    ''' same row copy and type parsing as the upload, but cuts the name at the slash before the type
    ''' lookup. Only types 7 and 8 are accepted. The result message is chosen from the Boolean that
    ''' FunBool_SendCmdEraseMemory returns, on the error path as well.
    ''' </summary>
    Private Sub cmdEraseMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEraseMemory.Click
        Dim lintId As Integer = 0
        Dim lintRow As Integer
        Dim lintTipoEquip As Integer
        Dim larrTemp() As String
        Dim lstrTipoFirmw As String

        On Error GoTo Erro_local
        lintRow = dgViewScan.CurrentRow.Index
        ReDim gArrayScan(dgViewScan.CurrentRow.Cells.Count)


        Windows.Forms.Application.UseWaitCursor = True

        For lintId = 0 To CInt(dgViewScan.CurrentRow.Cells.Count - 1)
            Windows.Forms.Application.DoEvents()
            If Len(CStr(dgViewScan.CurrentRow.Cells(lintId).Value)) > 0 Then
                gArrayScan(lintId) = dgViewScan.CurrentRow.Cells(lintId).Value.ToString
            Else
                gArrayScan(lintId) = ""
            End If
        Next

        gblnStopLooking = False

        gArrayScan(dgViewScan.CurrentRow.Cells.Count) = CStr(1)  'Como pré-definido, o endereço é 1 em modo config.
        gbytID = CInt(gArrayScan(0))
        gstrEquip = gArrayScan(1)

        larrTemp = gArrayScan(1).Split(CChar("/"))
        ' Unlike the upload, the name here goes to MDB_FunIntGetIDDevice without its /V suffix.
        gArrayScan(1) = larrTemp(0)
        lstrTipoFirmw = CStr(larrTemp.GetValue(larrTemp.GetUpperBound(0)))

        lstrTipoFirmw = lstrTipoFirmw.Substring(1, 1)
        lintTipoEquip = CShort(lstrTipoFirmw)

        gArrayScan(1) = larrTemp(0)

        lintTipoEquip = MDB_FunIntGetIDDevice(gArrayScan(1), lintTipoEquip)
        If gbytID <> 1 Or gstrBaudRate <> "19200" Or StrComp(gstrParidade, "None", vbTextCompare) <> 0 Then
            gblnAjustePadrao = False
        End If

        Dim CompletedOK As Boolean = False

        Select Case lintTipoEquip
            Case Is = 7, 8
                If MsgBox(GetStrings(448 + gintLanguage), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    CompletedOK = FunBool_SendCmdEraseMemory()
                    ' A 2000 pause follows the erase whatever its outcome, before the result
                    ' message is shown.
                    Call MCO_Sub_Pausa(2000, Nothing)
                Else
                    Windows.Forms.Application.UseWaitCursor = False
                    Exit Sub
                End If
            Case Else
                Call MsgBox(GetStrings(446 + gintLanguage) & " " & GetStrings(447 + gintLanguage), MsgBoxStyle.Information)
                Windows.Forms.Application.UseWaitCursor = False
                Exit Sub
        End Select

        Windows.Forms.Application.DoEvents()
        If CompletedOK Then
            MsgBox(GetStrings(449 + gintLanguage))
        Else
            MsgBox(GetStrings(450 + gintLanguage))
        End If

        frmMain.Enabled = True
        frmMain.sbarLbl_Rx.Visible = False
        frmMain.sbarLbl_Tx.Visible = False
        Me.Visible = True
        Windows.Forms.Application.UseWaitCursor = False
        Exit Sub

Erro_local:

        ' Any runtime error ends here. CompletedOK is False unless the erase had already returned
        ' True, so the message reflects the erase itself.
        If CompletedOK Then
            MsgBox(GetStrings(449 + gintLanguage))
        Else
            MsgBox(GetStrings(450 + gintLanguage))
        End If

        Windows.Forms.Application.UseWaitCursor = False


    End Sub
    ''' <summary>
    ''' Transfers the stored records numbered 1 to the count in gArrayScan(7), one request per
    ''' record. Each valid reply writes one Amostragens row and its readings into Aquisicoes. A
    ''' record that fails all attempts or holds bad data is logged and skipped, so True means the
    ''' loop finished, not that every record arrived. pintRegOk holds the number of the last record
    ''' written. Afterwards Sub_OrganizaIndex renumbers the samples.
    ''' </summary>
    Public Function FunBol_SendCmdUpload(ByRef pintRegOk As Integer) As Boolean

        Dim lobjPosition As GpsToolsNET.Position

        Dim lintTemp4Tst As Integer = 0
        Dim lintId As Integer = 0

        Dim lblnOk As Boolean = False
        Dim lFunbool As Boolean = False

        Dim larrByte(3) As Byte
        Dim lintContAqc As Integer = 0

        Dim lstrCmnd As String = String.Empty
        Dim lstrResp As String = String.Empty
        Dim lstrMsgError As String = String.Empty
        Dim lbolStringOK As Boolean
        Dim lstrDtHora As String


        'Configuração e estado da janela: Controle do Upload
        fblnStopScan = False
        ' Buttons are locked as in the scan; cmdUpl_Click sets them again after this function
        ' returns.
        cmdParar.Enabled = True
        cmdUpl.Enabled = False
        cmdEraseMemory.Enabled = False
        cmdSair.Enabled = False

        Try
            lblInformation.Text = ""   'Limpa janela de informações
            gblnStopLooking = False

            ' 0 = Apenas Serial
            ' 1 = Serial e Ethernet
            ' 2 = Apenas Ethernet
            If gbytTipoConexao < 2 Then
                ' Port settings are read from the combos again, so they can differ from those of
                ' the scan that produced the selected row.
                gstrParidade = cmbParity.SelectedItem.ToString
                If StrComp(gstrParidade, "EVEN", vbTextCompare) = 0 Then
                    gstrConfigPorta = "E,8,1"
                ElseIf StrComp(gstrParidade, "ODD", vbTextCompare) = 0 Then
                    gstrConfigPorta = "O,8,1"
                Else
                    gstrConfigPorta = "N,8,1"
                End If

                gstrNumPortaCom = (cmbPort.SelectedIndex + 1).ToString
                gstrBaudRate = cmbBaudRate.SelectedItem.ToString

                lFunbool = False
                lstrMsgError = Nothing
                Call MCO_SubChecaPortaCom(lFunbool, lstrMsgError)
                If lFunbool Then
                    MsgBox(lstrMsgError, MsgBoxStyle.Critical, gcstPrgExcp)

                    If dgViewScan.Rows.Count > 0 Then
                        cmdUpl.Enabled = True
                        If gobjFileStatus.FileOpened Then
                            cmdEraseMemory.Enabled = True
                        End If
                    End If


                    Exit Function
                End If

                Call MCO_AjustaPorta(gstrBaudRate, gstrConfigPorta, CShort(Val(gstrNumPortaCom)))
                If gblnErrorPortNumber = True Then
                    If dgViewScan.Rows.Count > 0 Then
                        cmdUpl.Enabled = True
                        If gobjFileStatus.FileOpened Then
                            cmdEraseMemory.Enabled = True
                        End If
                    End If

                    Exit Function
                End If
            Else
                If gbytTipoConexao = 2 Then
                    Call sub_ConnectEneth()
                End If
            End If


            Dim lintDtype As String = ""
            Dim lintTempId As Integer = 0
            Dim lintQtdeRegistros As Integer = 0
            Dim lintAux As Integer = 0
            Dim lintTipoEquip As Integer = 0

            Dim lConta As Long
            Dim lRsetAmost As Recordset
            Dim lRsetAqc As Recordset = Nothing

            Cursor.Current = Cursors.WaitCursor

            ' Set to False before the loop, so every exit before the final assignment returns
            ' False, including cancel and the outer Catch.
            FunBol_SendCmdUpload = False

            Dim lintVolume As Integer
            Dim lintDtTmDay As Integer
            Dim lintDtTmMonth As Integer
            Dim lintDtTmYear As Integer
            Dim lstrLatitude_Orientacao As String
            Dim lstrLatitude_NumString As String
            Dim lsngCaptaAlt As Double
            Dim lstrLongitude_NumString As String
            Dim lstrLongitude_Orientacao As String

            ' Inicializa o objeto que gerencia pulso de RX e TX
            Dim lblnStatusOK As Boolean

            ' frmPrgBar is shown with its cancel button visible, and its lblRegistrosOK label
            ' reports each record's outcome.
            frmPrgBar.Show()
            frmPrgBar.cmdCancelar.Visible = True

            Call sub_EnableImg(True)
            With frmPrgBar
                .imgRXOff.BringToFront()
            End With

            ' Inicializa parametros do Objeto da Barra de Progresso 
            lintVolume = CInt(CDbl(gArrayScan(7)) + 1)

            ' The progress range runs one past the record count: 10 records give a maximum of 11,
            ' and the value reaches 10 on the last record.
            Call sub_SettingPartProg(2, lintVolume)

            frmMain.sbStatusBar_Panel3.Minimum = 0
            frmMain.sbStatusBar_Panel3.Maximum = lintVolume
            frmMain.sbStatusBar_Panel3.Visible = True

            lConta = 0

            Dim ldblStart As Double

            ' The start time is kept in the global gdblStartSec and set back to 0 on both the
            ' success exit and the fatal-error exit.
            gdblStartSec = DateAndTime.Timer

            ' Faz a leitura de todos os registros armazenados
            For lintId = 1 To CInt(gArrayScan(7))
                ' Each record has its own Try, so an unexpected error in one record is logged as
                ' code (j) and the loop goes on with the next record.
                Try
                    ' gblnCancel is tested once per record, before its request is sent. On cancel,
                    ' the samples already written are still renumbered and the function returns
                    ' False.
                    If gblnCancel = True Then
                        Call MsgBox("Transferência cancelada...", MsgBoxStyle.Exclamation)
                        Cursor.Current = Cursors.Default
                        frmPrgBar.Close()
                        frmMain.sbStatusBar_Panel3.Visible = False
                        gblnCancel = False

                        'Organiza a sequência dos registros.
                        Call Sub_OrganizaIndex()


                        Exit Function

                    Else

                        ' UPLOAD
                        lblnOk = False 'Indica que ainda não foi criado registro no banco de dado Trab.

                        ' The request carries the record number in two bytes, high byte first:
                        ' record 300 gives Chr(1), Chr(&H20), Chr(1), Chr(44).
                        lstrCmnd = Chr(1) & Chr(&H20) & Chr(lintId \ 256) & Chr(lintId Mod 256)

                        sub_RxTxImg(False)

                        lConta = lConta + 1
                        ' lConta counts records attempted, so the bar advances even for records
                        ' that fail.
                        sub_UpdatePrgBar(CInt(lConta), False)

                        frmMain.sbStatusBar_Panel3.Value = CInt(lConta)

                        Dim lintTempByte1 As Short = 0
                        Dim lintTempByte2 As Integer = 0

                        lintTempByte1 = 158

                        lstrResp = ""

                        ' Sets the shared retry count to 4 for each record, which gives five
                        ' attempts. The global keeps this value for later scans and erases.
                        gbytNumRetrans = 4

                        Dim lintNumTentativas As Integer = 0
                        Dim lblnAmostGravada As Boolean = False
                        ' Success is judged only by the reply. An empty or short reply fails the
                        ' length test below, and the next attempt follows; a stored record ends
                        ' the attempts with Exit For.
                        For lintTemp4Tst = 1 To gbytNumRetrans + 1
                            Try
                                If lintTemp4Tst > 1 Then
                                    lintNumTentativas = lintNumTentativas + 1
                                    Debug.Print("Total of RETRIES: " & CStr(lintNumTentativas))
                                End If

                                ' Envia comando para equipamento, via serial, e aguarda resposta
                                ldblStart = DateAndTime.Timer
                                If Not MCO_FunboolEnvRecDado(CByte(lintTemp4Tst), lstrCmnd, lstrResp, lintTempByte1, False, 500) Then
                                End If
                                Debug.Print(CStr(DateAndTime.Timer - ldblStart))

                                If gbytTipoConexao < 2 Then
                                    Windows.Forms.Application.DoEvents()
                                End If
                                Call MCO_Sub_GeraCRC_TCP_Com(lstrResp)

                                ' Valida se chegou dados e se o CRC foi validado
                                If Len(lstrResp) > 2 Then
                                    If MCO_funbool_ComparaCRC(lstrResp) Then
                                        ' Any second byte other than 160 is treated as a record. A
                                        ' reply with 160 is not stored, and the next attempt
                                        ' follows.
                                        If Asc(Mid(lstrResp, 2, 1)) <> 160 Then

                                            ' The Amostragens row is started before its fields are
                                            ' decoded but written only at Update. lblnAmostGravada
                                            ' therefore marks whether the failure cleanup has
                                            ' anything to delete.
                                            lRsetAmost = gdbTrab.OpenRecordset("Amostragens", DAO.RecordsetTypeEnum.dbOpenDynaset)
                                            lblnOk = True
                                            lRsetAmost.AddNew()

                                            ' Record layout, counted from one: bytes 3-4 hold the
                                            ' sample index, 5 the reading count and 6 the cone
                                            ' type as a digit character. Bytes 7-10 hold a
                                            ' four-byte float, and 11-16 the day, month and year
                                            ' as text digit pairs. Byte 17 with 18-32 gives the
                                            ' latitude, and byte 33 with 34-48 the longitude. Byte
                                            ' 49 is the interval, 50-51 the maximum, 52-53 its
                                            ' depth and 54 the sample type digit; two-byte
                                            ' readings follow from 55.
                                            lintTempId = (Asc(Mid(lstrResp, 3, 1)) * 256) + Asc(Mid(lstrResp, 4, 1))
                                            lintQtdeRegistros = Asc(Mid(lstrResp, 5, 1))
                                            ' CInt on a one-character string needs a digit. A
                                            ' letter raises, and the attempt's Catch logs code
                                            ' (i).
                                            lintTipoEquip = CInt(Mid(lstrResp, 6, 1))

                                            Dim lsngAreaCone As Double = 0
                                            lsngAreaCone = FunDbl_GetAreaCone_mm2(lintTipoEquip)

                                            'Pega valor de KGF e calcula Pressão Pa
                                            Dim lsngParamKgf As Double = 0
                                            larrByte(0) = CByte(Asc(Mid(lstrResp, 7, 1)))
                                            larrByte(1) = CByte(Asc(Mid(lstrResp, 8, 1)))
                                            larrByte(2) = CByte(Asc(Mid(lstrResp, 9, 1)))
                                            larrByte(3) = CByte(Asc(Mid(lstrResp, 10, 1)))

                                            lblnStatusOK = FunBln_Convert_4BytesToFloat(larrByte, lsngParamKgf)

                                            Dim lsngKgf As Double = 0
                                            ' Either branch leaves the cone area from
                                            ' FunDbl_GetAreaCone_mm2 in lsngKgf, since the else
                                            ' branch runs only when both values are equal. That
                                            ' area is what the conversions below divide by.
                                            If lsngAreaCone <> lsngParamKgf Then
                                                lsngKgf = lsngAreaCone
                                            Else
                                                lsngKgf = lsngParamKgf
                                            End If

                                            lstrDtHora = ""
                                            lintDtTmDay = 0
                                            lintDtTmMonth = 0
                                            lintDtTmYear = 0

                                            ' Date digits come in text pairs: "150324" gives day
                                            ' 15, month 3 and year 24, which later becomes 2024. A
                                            ' non-numeric pair becomes 0, and all three at zero
                                            ' produce the fixed zero text.
                                            If Not IsNumeric(Mid(lstrResp, 11, 1) & Mid(lstrResp, 12, 1)) Then
                                                lintDtTmDay = 0
                                            Else
                                                lintDtTmDay = CInt(Mid(lstrResp, 11, 1) & Mid(lstrResp, 12, 1)) ' DIA
                                            End If


                                            If Not IsNumeric(Mid(lstrResp, 13, 1) & Mid(lstrResp, 14, 1)) Then
                                                lintDtTmMonth = 0
                                            Else
                                                lintDtTmMonth = CInt(Mid(lstrResp, 13, 1) & Mid(lstrResp, 14, 1)) ' MES
                                            End If

                                            If Not IsNumeric(Mid(lstrResp, 15, 1) & Mid(lstrResp, 16, 1)) Then
                                                lintDtTmYear = 0
                                            Else
                                                lintDtTmYear = CInt(Mid(lstrResp, 15, 1) & Mid(lstrResp, 16, 1)) ' ANO
                                            End If

                                            If lintDtTmYear = 0 And lintDtTmMonth = 0 And lintDtTmDay = 0 Then
                                                lstrDtHora = "00:00:00 00:00:00"
                                            Else
                                                If lintDtTmYear >= 90 Then
                                                    lintDtTmYear = lintDtTmYear + 1900
                                                Else
                                                    lintDtTmYear = lintDtTmYear + 2000
                                                End If

                                                ' DateSerial normalizes impossible values; month 0
                                                ' in year 2024, for example, rolls back to December
                                                ' 2023. The result is stored as text in the current
                                                ' culture's format.
                                                lstrDtHora = CStr(DateSerial(lintDtTmYear, lintDtTmMonth, lintDtTmDay))

                                                Dim ldtmValor As Date = CDate(lstrDtHora)
                                                Format(ldtmValor, "dd/mm/yy")
                                                If IsDate(ldtmValor) Then
                                                    lstrDtHora = CStr(ldtmValor)
                                                Else
                                                    lstrDtHora = ""
                                                End If
                                            End If

                                            lstrLatitude_Orientacao = Mid(lstrResp, 17, 1)
                                            ' An orientation of e, in either case, is cleared. An
                                            ' empty latitude orientation means the placeholder
                                            ' coordinates are stored.
                                            If StrComp("e", lstrLatitude_Orientacao, CompareMethod.Text) = 0 Then lstrLatitude_Orientacao = String.Empty

                                            lstrLatitude_NumString = Mid(lstrResp, 18, 15)

                                            ' MOG_FuncConvertStringToSingle turns the 15-character
                                            ' texts into numbers, which are stored later divided
                                            ' by 100.
                                            lsngCaptaAlt = MOG_FuncConvertStringToSingle(lstrLatitude_NumString)

                                            lstrLongitude_Orientacao = Mid(lstrResp, 33, 1)
                                            If StrComp("e", lstrLongitude_Orientacao, CompareMethod.Text) = 0 Then lstrLongitude_Orientacao = String.Empty

                                            lstrLongitude_NumString = Mid(lstrResp, 34, 15)

                                            Dim lsngCaptaLong As Double = MOG_FuncConvertStringToSingle(lstrLongitude_NumString)

                                            lbolStringOK = False

                                            ' ParseNmea runs only when FunBlnCheckGPSstringIsOk
                                            ' accepts both texts. Exceptions from either call are
                                            ' caught here, so a bad position does not fail the
                                            ' record.
                                            If Len(lstrLatitude_Orientacao) > 0 Then
                                                Try
                                                    If FunBlnCheckGPSstringIsOk(lstrLatitude_NumString, lstrLongitude_NumString) Then
                                                        lbolStringOK = True
                                                        lobjPosition = ParseNmea(lstrLatitude_NumString, lstrLatitude_Orientacao, lstrLongitude_NumString, lstrLongitude_Orientacao)
                                                    End If
                                                Catch ex As Exception
                                                End Try
                                            End If

                                            lintAux = Asc(Mid(lstrResp, 49, 1))
                                            ' A big-endian 16-bit value: bytes 3 and 232 give
                                            ' 1000.
                                            Dim lsngValorRegistro As Double = Asc(Mid(lstrResp, 50, 1)) * 256 + Asc(Mid(lstrResp, 51, 1))
                                            If lsngValorRegistro > 10000 Then
                                                lsngValorRegistro = lsngValorRegistro
                                            End If

                                            Dim lsngParamPa As Double = 0
                                            Dim lsngParamKg As Double = 0

                                            ' FunSngTransformaNPa divides by the area and rounds
                                            ' to three decimals. The kg column is that result
                                            ' times 10.2, so 5 becomes 51.
                                            lsngParamPa = FunSngTransformaNPa(CSng(lsngValorRegistro), CSng(lsngKgf))
                                            lsngParamKg = lsngParamPa * 10.2

                                            Dim ldblVlrRPmax As Double = Asc(Mid(lstrResp, 52, 1)) * 256 + Asc(Mid(lstrResp, 53, 1))

                                            Dim lintTipAmos As Integer = CInt(Mid(lstrResp, 54, 1))

                                            ' Index_Amostra is the index sent by the device, not
                                            ' the loop counter; Sub_OrganizaIndex later replaces
                                            ' it with a running sequence.
                                            lRsetAmost.Fields("Index_Amostra").Value = CInt(lintTempId)
                                            lRsetAmost.Fields("NomePonto").Value = "Aquis: " & CStr(lintTempId)
                                            lRsetAmost.Fields("QtdeRegistros").Value = lintQtdeRegistros
                                            lRsetAmost.Fields("Tipo_Cone").Value = CInt(lintTipoEquip)

                                            lRsetAmost.Fields("Data_Time").Value = CStr(lstrDtHora)

                                            ' Grava os dados de DTM quando o registro for OK
                                            If Len(lstrLatitude_Orientacao) > 0 And lbolStringOK = True Then
                                                lRsetAmost.Fields("Latitude_Orientacao").Value = lstrLatitude_Orientacao
                                                lRsetAmost.Fields("Latitude_NumString").Value = lstrLatitude_NumString
                                                ' Latitude_Num is the converted text divided by 100
                                                ' and rounded to 8 decimals: 2330.5 gives 23.305.
                                                lRsetAmost.Fields("Latitude_Num").Value = Math.Round(lsngCaptaAlt / 100, 8)
                                                Dim lstrCoordString As String = lobjPosition.LatitudeString(0)
                                                lRsetAmost.Fields("Latitude_Decimal").Value = Math.Round(lobjPosition.Latitude, 8)
                                                lRsetAmost.Fields("Latitude_String").Value = lstrCoordString


                                                ' Longitude
                                                Dim lstrCoordLong As String = lobjPosition.LongitudeString(0)
                                                lRsetAmost.Fields("Longitude_Orientacao").Value = lstrLongitude_Orientacao
                                                lRsetAmost.Fields("Longitude_Num").Value = Math.Round(lsngCaptaLong / 100, 8)
                                                lRsetAmost.Fields("Longitude_Decimal").Value = Math.Round(lobjPosition.Longitude, 8)
                                                lRsetAmost.Fields("Longitude_String").Value = lstrCoordLong
                                                lRsetAmost.Fields("Longitude_NumString").Value = lstrLongitude_NumString

                                                ' The grid value is chosen from the sign of the
                                                ' latitude in radians before Easting, Northing and
                                                ' Zone are read, so negative and positive latitudes
                                                ' use different grid values.
                                                If lobjPosition.LatitudeRads < 0 Then
                                                    lobjPosition.Grid = CType(2, GpsToolsNET.Grid)
                                                Else
                                                    lobjPosition.Grid = CType(1, GpsToolsNET.Grid)
                                                End If
                                                lRsetAmost.Fields("UTM_Easting").Value = Math.Round(lobjPosition.Easting, 2)
                                                lRsetAmost.Fields("UTM_Northing").Value = Math.Round(lobjPosition.Northing, 2)
                                                lRsetAmost.Fields("UTM_Zone").Value = lobjPosition.Zone
                                            Else
                                                lRsetAmost.Fields("Latitude_Orientacao").Value = "S"
                                                lRsetAmost.Fields("Latitude_NumString").Value = 0
                                                lRsetAmost.Fields("Latitude_Num").Value = 0
                                                Dim lstrCoordString As String = ""

                                                lRsetAmost.Fields("Latitude_Decimal").Value = 0
                                                lRsetAmost.Fields("Latitude_String").Value = "0"
                                                Dim lstrCoordLong As String = ""


                                                lRsetAmost.Fields("Longitude_Orientacao").Value = "W"
                                                lRsetAmost.Fields("Longitude_Num").Value = 0
                                                lRsetAmost.Fields("Longitude_Decimal").Value = 0
                                                lRsetAmost.Fields("Longitude_String").Value = "0"
                                                lRsetAmost.Fields("Longitude_NumString").Value = "0"


                                                lRsetAmost.Fields("UTM_Easting").Value = 0
                                                lRsetAmost.Fields("UTM_Northing").Value = 0
                                                lRsetAmost.Fields("UTM_Zone").Value = 0

                                            End If

                                            lRsetAmost.Fields("IntervaloAquisicao").Value = CInt(lintAux)

                                            lRsetAmost.Fields("RP_MaxN").Value = lsngValorRegistro
                                            lRsetAmost.Fields("RP_MaxPa").Value = Math.Round(lsngParamPa, 6)
                                            lRsetAmost.Fields("RP_MaxKg").Value = Math.Round(lsngParamKg, 6)

                                            lRsetAmost.Fields("Prof_RPMax").Value = ldblVlrRPmax

                                            lRsetAmost.Fields("TipoAmostragem").Value = lintTipAmos

                                            ' The sample is committed and marked as written before
                                            ' its readings. A later failure in this attempt
                                            ' therefore deletes both the readings and the sample
                                            ' by lintTempId.
                                            lRsetAmost.Update()
                                            lblnAmostGravada = True
                                            lRsetAmost.Close()
                                            lRsetAmost = Nothing

                                            ' Readings start right after the fixed header, at
                                            ' position 55, and take two bytes each, so a count of
                                            ' 3 reads positions 55-60.
                                            Dim lintPos As Integer = 55

                                            lRsetAqc = gdbTrab.OpenRecordset("Aquisicoes", DAO.RecordsetTypeEnum.dbOpenDynaset)

                                            For lintContAqc = 1 To lintQtdeRegistros
                                                Dim lsngValor As Double

                                                lsngValor = Asc(Mid(lstrResp, lintPos, 1)) * 256 + Asc(Mid(lstrResp, lintPos + 1, 1))
                                                ' A value with the top bit set, that is 32768 or
                                                ' more, is stored as 0.
                                                If (lsngValor And 32768) = 32768 Then lsngValor = 0

                                                lintPos = lintPos + 2

                                                lRsetAqc.AddNew()
                                                lRsetAqc.Fields("Index_Amostra").Value = lintTempId
                                                lRsetAqc.Fields("Index_Registro").Value = lintContAqc
                                                ' Depth is negative and grows by the interval per
                                                ' reading: interval 5 gives 0, -5 and -10 for the
                                                ' first three readings.
                                                lRsetAqc.Fields("Profundidade").Value = (-1) * (lintContAqc - 1) * lintAux
                                                lRsetAqc.Fields("RP_N").Value = lsngValor
                                                lRsetAqc.Fields("RP_Pa").Value = FunSngTransformaNPa(CSng(lsngValor), CSng(lsngKgf))
                                                lRsetAqc.Fields("RP_Kg").Value = Math.Round((FunSngTransformaNPa(CSng(lsngValor), CSng(lsngKgf)) * 10.2), 4)
                                                lRsetAqc.Update()
                                            Next lintContAqc

                                            lRsetAqc.Close()
                                            lRsetAqc = Nothing

                                            ' pintRegOk follows the loop counter of the last
                                            ' stored record; the caller uses it to decide whether
                                            ' partial data exists.
                                            pintRegOk = lintId

                                            frmPrgBar.lblRegistrosOK.Text = "Transferindo Registro " & CStr(lintId) & " do total de: " & gArrayScan(7)
                                            frmPrgBar.Refresh()

                                            lstrMsgError = "Registro " & lintId & ". Transferido com sucesso!"
                                            frmMain.Mod_SubRegistraLogError(lstrMsgError)

                                            Exit For
                                        End If
                                    End If
                                End If


                                ' When the last attempt for a record has failed, the failure is
                                ' shown and logged. The loop then moves on to the next record
                                ' after a 200 ms pause.
                                If lintTemp4Tst > gbytNumRetrans Then
                                    frmPrgBar.lblRegistrosOK.Text = "Falha ao transferir Registro " & CStr(lintId) & " do total de: " & gArrayScan(7)
                                    frmPrgBar.Refresh()

                                    lstrMsgError = "Falha ao transferir Registro " & lintId & ""
                                    frmMain.Mod_SubRegistraLogError(lstrMsgError)

                                    Threading.Thread.Sleep(200)
                                End If
                            Catch excTentativa As Exception
                                ' Cleanup after an attempt error: both recordsets are closed. If
                                ' the sample row had already been written, its readings and the
                                ' sample are deleted by index, so the next attempt can write them
                                ' again without duplicates.
                                If lRsetAmost IsNot Nothing Then
                                    lRsetAmost.Close()
                                    lRsetAmost = Nothing
                                End If
                                If lRsetAqc IsNot Nothing Then
                                    lRsetAqc.Close()
                                    lRsetAqc = Nothing
                                End If
                                If lblnAmostGravada Then
                                    gdbTrab.Execute("DELETE FROM Aquisicoes WHERE Index_Amostra = " & lintTempId & ";")
                                    gdbTrab.Execute("DELETE FROM Amostragens WHERE Index_Amostra = " & lintTempId & ";")
                                    lblnAmostGravada = False
                                End If
                                frmPrgBar.lblRegistrosOK.Text = "O Registro " & lintId & " possui dados não válidos. Código (i) "
                                frmPrgBar.Refresh()

                                lstrMsgError = "Falha ao transferir Registro " & lintId & ""
                                frmMain.Mod_SubRegistraLogError(lstrMsgError)

                                Threading.Thread.Sleep(200)
                            End Try
                        Next lintTemp4Tst
                    End If

                Catch exp As Exception
                    frmPrgBar.lblRegistrosOK.Text = "O Registro " & lintId & " possui dados não válidos. Código (j) "
                    frmPrgBar.Refresh()

                    lstrMsgError = "Falha ao transferir Registro " & lintId & ""
                    frmMain.Mod_SubRegistraLogError(lstrMsgError)

                    Threading.Thread.Sleep(200)
                End Try
            Next lintId

            'Organiza a sequência dos registros.
            Call Sub_OrganizaIndex()

            ' Sub_OrganizaIndex runs just before this call, so frmMain.InsereDadosTabelaEscolha_IC
            ' sees the samples already numbered from 1.
            frmMain.InsereDadosTabelaEscolha_IC()

            frmPrgBar.Close()
            frmMain.sbStatusBar_Panel3.Visible = False

            FunBol_SendCmdUpload = True
            gdblStartSec = 0

            Cursor.Current = Cursors.Default

        Catch exc As Exception
            ' A fatal error, such as a combo with no SelectedItem, ends here and returns False.
            Call MsgBox("Falha fatal, função não pode continuar.", MsgBoxStyle.Information)
            frmPrgBar.Close()
            frmMain.sbStatusBar_Panel3.Visible = False

            Cursor.Current = Cursors.Default
            gdblStartSec = 0
        End Try

    End Function
    ''' <summary>
    ''' Renumbers Index_Amostra as 1, 2, 3 in ascending order of the current values, updating each
    ''' sample's Aquisicoes rows before the sample itself; indexes 3, 7 and 12 become 1, 2 and 3.
    ''' Because the k-th smallest of distinct positive indexes is at least k, rows already
    ''' renumbered never match a later query for an old index. An error shows one message and leaves
    ''' the remaining samples unchanged.
    ''' </summary>
    Public Sub Sub_OrganizaIndex()
        'Ajusta na tabela Amostragens o valor do Index_Amostra para o mesmo na Tabela Aquisicoes.

        Dim lintCont As Integer
        Dim lintTempValue As Integer

        Dim lstrSql As String
        Dim objRec1 As Recordset
        Dim objRec2 As Recordset

        Try
            lintCont = 0
            lintTempValue = 0

            'Organiza os itens de Amostragens conforme sequência do Index_Amostra
            lstrSql = ""
            lstrSql = "SELECT * FROM Amostragens ORDER BY Index_Amostra ASC;"

            objRec1 = gdbTrab.OpenRecordset(lstrSql)

            If Not objRec1.EOF Then
                Do While Not objRec1.EOF
                    With objRec1
                        lintCont = lintCont + 1
                        lintTempValue = CInt(.Fields("Index_Amostra").Value)

                        ' The old index is placed into the SQL as a number read from the sample
                        ' row.
                        lstrSql = "SELECT * FROM Aquisicoes Where Index_Amostra = " & lintTempValue & ";"
                        objRec2 = gdbTrab.OpenRecordset(lstrSql)

                        If Not objRec2.EOF Then
                            Do While Not objRec2.EOF
                                With objRec2
                                    .Edit()
                                    .Fields("Index_Amostra").Value = lintCont
                                    .Update()
                                    .MoveNext()
                                End With
                            Loop
                        End If
                        objRec2.Close()
                        .Edit()
                        .Fields("Index_Amostra").Value = lintCont
                        .Update()
                        .MoveNext()
                    End With
                Loop
            End If
            objRec1.Close()

        Catch exRecordset As Exception
            Call MsgBox("Error: Atualizando Index.", MsgBoxStyle.Critical)
        End Try


    End Sub

    ''' <summary>
    ''' Converts a coordinate number into a GpsToolsNET position and returns the latitude or
    ''' longitude as a Single, writing the library's formatted text to pstrCoordString. N or S,
    ''' compared without case, selects the latitude branch; any other value, including E or W,
    ''' selects the longitude branch.
    ''' </summary>
    Public Function FunSngTransformaCoordParaDecimal(ByVal pdblCoord As Double, ByVal pstrPosicao As String, ByRef pstrCoordString As String) As Single
        Dim objPosition As New GpsToolsNET.Position
        'Deixa esta cultura para leitura, pois sempre retornará o número separador de decimais como '.'
        Dim objNumFormat As Globalization.NumberFormatInfo = New Globalization.CultureInfo("en-US", False).NumberFormat
        ' Fixing the decimal separator to a period makes the Split below behave the same under any
        ' current culture.
        objNumFormat.NumberGroupSeparator = " "
        objNumFormat.NumberDecimalSeparator = "." 'Set the . we desire

        Dim lsngGrausLat As Double
        Dim lsngMinLat As Double
        Dim lsgnSegLat As Double
        Dim larrCoord As String()
        Dim lstrCoordGraus As String
        Dim lstrCoordMin As String
        Dim lstrCoordSeg As String
        Dim lstrTemp As String
        If StrComp(pstrPosicao, "N", vbTextCompare) = 0 Or StrComp(pstrPosicao, "S", vbTextCompare) = 0 Then
            lstrTemp = Convert.ToString(pdblCoord, objNumFormat)
            larrCoord = lstrTemp.Split(CChar("."))
            lstrCoordGraus = larrCoord(larrCoord.GetLowerBound(0))
            lstrCoordSeg = larrCoord(larrCoord.GetUpperBound(0))

            ' Latitude digits: the integer part is padded to four characters. The first two become
            ' degrees, the next two minutes, and the fraction divided by 100 becomes seconds. So
            ' 2330.45 gives 23, 30 and 0.45, and 530.1 becomes "0530", giving 5, 30 and 0.01.
            While lstrCoordGraus.Length < 4
                lstrCoordGraus = "0" & lstrCoordGraus
            End While

            lstrCoordMin = lstrCoordGraus.Substring(0, 2)
            lstrCoordGraus = lstrCoordGraus.Substring(2, 2)

            lsngGrausLat = Convert.ToDouble(lstrCoordMin)  'Lat Graus inteiro de Grad. Decimais
            lsngMinLat = Convert.ToDouble(lstrCoordGraus)
            lsgnSegLat = Convert.ToDouble(lstrCoordSeg) / 100

            objPosition.Latitude = (-1 * pdblCoord) / 100  'Derivate the Latitude obtained in decimal format
            objPosition.SetLatitudeDMS(lsngGrausLat, lsngMinLat, lsgnSegLat, pstrPosicao)
            If objPosition.LatitudeRads < 0 Then
                objPosition.Grid = CType(2, GpsToolsNET.Grid)
            Else
                objPosition.Grid = CType(1, GpsToolsNET.Grid)
            End If

            pstrCoordString = objPosition.LatitudeString(0)
            FunSngTransformaCoordParaDecimal = CSng(objPosition.Latitude)

            pstrCoordString = objPosition.LatitudeString(0)
        Else
            Dim lstrCoordX As String
            Dim lstrCoordY As String

            Dim lsngGrausLong As Double
            Dim lsngMinLong As Double
            Dim lsgnSegLong As Double

            lstrTemp = Convert.ToString(pdblCoord, objNumFormat)
            larrCoord = lstrTemp.Split(CChar("."))
            lstrCoordX = larrCoord(larrCoord.GetLowerBound(0))
            lstrCoordY = larrCoord(larrCoord.GetUpperBound(0))

            ' Longitude digits: the integer part is padded to five characters. Characters 2-3
            ' become degrees and 4-5 minutes, and the fraction is used as seconds without scaling:
            ' 4630.5 becomes "04630", giving 46, 30 and 5.
            While lstrCoordX.Length < 5
                lstrCoordX = "0" & lstrCoordX
            End While

            lstrCoordMin = lstrCoordX.Substring(1, 2)
            lstrCoordGraus = lstrCoordX.Substring(3, 2)

            lsngGrausLong = Convert.ToDouble(lstrCoordMin)

            lsngMinLong = Convert.ToDouble(lstrCoordGraus)
            lsgnSegLong = Convert.ToDouble(lstrCoordY)

            objPosition.SetLongitudeDMS(lsngGrausLong, lsngMinLong, lsgnSegLong, pstrPosicao)
            If objPosition.LatitudeRads < 0 Then
                objPosition.Grid = CType(2, GpsToolsNET.Grid)
            Else
                objPosition.Grid = CType(1, GpsToolsNET.Grid)
            End If

            FunSngTransformaCoordParaDecimal = CSng(objPosition.Longitude)
            pstrCoordString = objPosition.LongitudeString(0)
        End If

    End Function
    ''' <summary>
    ''' Divides a reading by an area given in mm². The area is scaled by 10^-6 and the quotient by
    ''' 10^-6 again, so the factors cancel; 1000 over 200 gives 5, rounded to three decimals. Any
    ''' runtime error returns -1.
    ''' </summary>
    Public Function FunSngTransformaNPa(ByVal ssngValorReg As Single, ByVal psngAreaCone As Single) As Single
        On Error GoTo Erro_local
        psngAreaCone = psngAreaCone * (10 ^ -6)
        FunSngTransformaNPa = ssngValorReg / psngAreaCone

        FunSngTransformaNPa = FunSngTransformaNPa / (10 ^ 6)
        FunSngTransformaNPa = Math.Round(FunSngTransformaNPa, 3)
Saida_da_funcao:
        Exit Function
Erro_local:
        FunSngTransformaNPa = -1
    End Function

    ''' <summary>
    ''' Sends the erase command Chr(1) &amp; Chr(&amp;H22) over the link chosen in the combos. It
    ''' returns True only when a reply passes the CRC check and its second byte is not 162. A failed
    ''' send, a second byte of 162, a CRC mismatch (shown in a message) or no usable reply after all
    ''' attempts return False. Each exit after the progress form is shown closes it and hides the
    ''' status bar progress.
    ''' </summary>
    Public Function FunBool_SendCmdEraseMemory() As Boolean
        Dim lFunbool As Boolean
        Dim lintCount As Integer = 0
        Dim lshoCmnd As Short
        Dim lConta As Long

        Dim lstrCmnd As String = String.Empty
        Dim lstrResp As String = String.Empty
        Dim lstrMsgError As String = String.Empty

        'Controle da janela
        fblnStopScan = False

        cmdParar.Enabled = True
        cmdUpl.Enabled = False
        cmdEraseMemory.Enabled = False
        cmdSair.Enabled = False

        ' Errors from here on, such as a combo with no SelectedItem, jump to Erro_local, which
        ' leaves the result False.
        On Error GoTo Erro_local

        lblInformation.Text = ""   'Limpa janela de informações
        gblnStopLooking = False

        ' 0 = Apenas Serial
        ' 1 = Serial e Ethernet
        ' 2 = Apenas Ethernet
        If gbytTipoConexao < 2 Then
            gstrParidade = cmbParity.SelectedItem.ToString
            If StrComp(gstrParidade, "EVEN", vbTextCompare) = 0 Then
                gstrConfigPorta = "E,8,1"
            ElseIf StrComp(gstrParidade, "ODD", vbTextCompare) = 0 Then
                gstrConfigPorta = "O,8,1"
            Else
                gstrConfigPorta = "N,8,1"
            End If

            gstrNumPortaCom = (cmbPort.SelectedIndex + 1).ToString
            gstrBaudRate = cmbBaudRate.SelectedItem.ToString

            lFunbool = False
            lstrMsgError = Nothing
            Call MCO_SubChecaPortaCom(lFunbool, lstrMsgError)
            If lFunbool Then
                MsgBox(lstrMsgError, MsgBoxStyle.Critical, gcstPrgExcp)
                If dgViewScan.Rows.Count > 0 Then
                    cmdUpl.Enabled = True
                    If gobjFileStatus.FileOpened Then
                        cmdEraseMemory.Enabled = True
                    End If
                End If


                cmdParar.Enabled = False
                cmdSair.Enabled = True


                Exit Function
            End If

            Call MCO_AjustaPorta(gstrBaudRate, gstrConfigPorta, CShort(Val(gstrNumPortaCom)))
            If gblnErrorPortNumber = True Then
                If dgViewScan.Rows.Count > 0 Then
                    cmdUpl.Enabled = True
                    If gobjFileStatus.FileOpened Then
                        cmdEraseMemory.Enabled = True
                    End If
                End If

                cmdParar.Enabled = False
                cmdSair.Enabled = True

                Exit Function
            End If
        Else
            If gbytTipoConexao = 2 Then
                Call sub_ConnectEneth()
            End If
        End If


        Dim lintDtype As String = ""

        Cursor.Current = Cursors.WaitCursor

        FunBool_SendCmdEraseMemory = False

        frmPrgBar.Show()

        Call sub_EnableImg(True)
        With frmPrgBar
            .imgRXOff.BringToFront()
        End With

        ' Inicializa parametros do Objeto da Barra de Progresso 
        Call sub_SettingPartProg(1, 1)

        ' The progress covers a single step, because the erase is one request.
        frmMain.sbStatusBar_Panel3.Minimum = 0
        frmMain.sbStatusBar_Panel3.Maximum = 1

        lstrCmnd = Chr(&H1) & Chr(&H22)


        frmMain.sbStatusBar_Panel3.Visible = True

        lConta = 0

        sub_RxTxImg(False)

        lConta = lConta + 1
        sub_UpdatePrgBar(CInt(lConta), False)

        frmMain.sbStatusBar_Panel3.Value = CInt(lConta)

        lshoCmnd = 0
        lintCount = 0

        lshoCmnd = 4

        ' Up to gbytNumRetrans + 1 attempts are made, using whatever retry count was last set, for
        ' example 4 after an upload. A short reply leads to another attempt.
        lstrResp = ""

        For lintCount = 1 To gbytNumRetrans + 1
            ' Envia comando para equipamento, via serial, e aguarda resposta

            If Not MCO_FunboolEnvRecDado(CByte(lintCount), lstrCmnd, lstrResp, lshoCmnd, False, 2000) Then

                frmPrgBar.Close()
                Cursor.Current = Cursors.Default
                frmMain.sbStatusBar_Panel3.Visible = False

                Exit Function
            End If
            If gbytTipoConexao < 2 Then
                Windows.Forms.Application.DoEvents()
            End If
            Call MCO_Sub_GeraCRC_TCP_Com(lstrResp)

            If Len(lstrResp) > 2 Then
                ' Verifica se o conteúdo recebido é válido. Verif. CRC
                If MCO_funbool_ComparaCRC(lstrResp) Then

                    ' Any valid reply whose second byte is not 162 counts as done and leaves the
                    ' loop to return True; 162 returns False without a message.
                    If Asc(Mid(lstrResp, 2, 1)) <> 162 Then Exit For

                    If Asc(Mid(lstrResp, 2, 1)) = 162 Then

                        Cursor.Current = Cursors.Default

                        frmPrgBar.Close()
                        frmMain.sbStatusBar_Panel3.Visible = False

                        Exit Function

                    End If
                Else
                    Call MsgBox(GetStrings(106 + gintLanguage), MsgBoxStyle.Information)
                    Cursor.Current = Cursors.Default
                    frmPrgBar.Close()
                    frmMain.sbStatusBar_Panel3.Visible = False

                    Exit Function

                End If
            End If

            ' Reached only when the reply was empty or too short. After the last attempt a message
            ' is shown and False is returned.
            If lintCount > gbytNumRetrans Then
                Call MsgBox(GetStrings(99 + gintLanguage), MsgBoxStyle.Information)

                Cursor.Current = Cursors.Default
                frmPrgBar.Close()
                frmMain.sbStatusBar_Panel3.Visible = False

                Exit Function
            End If
        Next lintCount

        ' Desliga a barra de progresso
        frmPrgBar.Close()
        frmMain.sbStatusBar_Panel3.Visible = False

        FunBool_SendCmdEraseMemory = True
        Cursor.Current = Cursors.Default

        Exit Function
Erro_local:
        frmPrgBar.Close()
        frmMain.sbStatusBar_Panel3.Visible = False

        Cursor.Current = Cursors.Default
    End Function

End Class
