' Runs the serial and TCP communication layer and keeps the Jet working file EvdaVia_Trab.mdb in
' step with the main form. A request goes through MCO_FunboolEnvRecDado. It calls
' MCO_FunboolEnviaDado, which adds a CRC for serial links or a six-byte header for TCP and writes
' through MCO_FunBool_BufferSaida. It then calls MCO_FunboolRecebeDado, which waits on the shared
' SerialPort, or on glngNumDataRec and gstrDataReceived, until enough bytes arrive or the timeout
' ends. gbytTipoConexao picks the path in every routine: values below 2 use the serial port and
' other values use TCP. The wait loops poll the shared flags gblnGetout and gblnStopLooking so
' that work can be abandoned early.
#Region "Imports"

Option Strict Off
Option Explicit On

Imports System
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Reflection

#End Region

Module Mod_Comm

#Region "Declarações"

    ' Definição de contantes

    Public Const gintTypeOfCompilation As Integer = 2

#End Region

#Region "COMM - Constantes usadas no código geral"
    ' As constantes são usadas no decorrer do software.

    Public Const gcstMonPerSecMin As Single = 0.1
    ''' <summary>
    ''' Upper bound of the monitoring rate range that starts at gcstMonPerSecMin.
    ''' </summary>
    Public Const gcstMonPerSecMax As Single = 5
    ''' <summary>
    ''' MCO_AjustaPorta compares gstrParidade with this value and gcstImpar without regard to case;
    ''' any other text gives no parity.
    ''' </summary>
    Public Const gcstPar As String = "EVEN"
    Public Const gcstImpar As String = "ODD"
    Public gArrayScan() As String

#End Region

#Region "COMM - Constantes layer 2 TCP/IP"

    ''' <summary>
    ''' Default baud rate; the serial routines read the baud rate from their pstrBR argument, not
    ''' from this constant.
    ''' </summary>
    Public Const gcstDefaultBR As Integer = 9600
    Public Const gcstTimeOutSocket As Integer = 10000
    ''' <summary>
    ''' Longest wait, as counted by Cls_Timer, that sub_ConnectEneth allows for the socket control
    ''' to reach state 0 after Close.
    ''' </summary>
    Public Const gcstTimeCloseSocket As Integer = 30000
    Public Const gcstReconnectWaitTime = 2000 ' milisegundos
    ''' <summary>
    ''' Matches the six header characters that MCO_FunboolEnviaDado puts in front of TCP frames and
    ''' that MCO_FunboolRecebeDado strips from TCP replies.
    ''' </summary>
    Public Const gcstModbusTCPHeaderSize As Byte = 6

#End Region

#Region "Comunicação - Declarações"

    ''' <summary>
    ''' With Option Strict Off, the 0 on these String fields is converted to the text "0", so they
    ''' start out non-empty.
    ''' </summary>
    Public gstrNumPortaCom As String = 0
    Public gstrParidade As String = 0
    Public gintENPort As Short = 0                       ' It hold the remote host port number
    Public gstrENIP As String = String.Empty             ' It hold the remote host ip address
    Public gblnErrorPortNumber As Boolean = False
    Public gstrConfigPorta As String = 0
    Public gstrBaudRate As String = 0

    ''' <summary>
    ''' Base receive timeout. MCO_FunboolRecebeDado adds the per-call extra time to it, and the wait
    ''' loops raise the total to at least 60.
    ''' </summary>
    Public glngTimeOutUser As Integer = 0


    ''' <summary>
    ''' When set, the send and receive wait loops stop early and the TCP wait restores the default
    ''' cursor.
    ''' </summary>
    Public gblnGetout As Boolean = False
    ''' <summary>
    ''' When set, MCO_FunboolEnviaDado reports failure and the serial receive wait returns Nothing
    ''' at once.
    ''' </summary>
    Public gblnStopLooking As Boolean = False
    Public gblnSendCompleted As Boolean = False

    ''' <summary>
    ''' Byte count and text of the last TCP reply; MCO_fun0PegaDadoTCP only reads them and polls the
    ''' count against the minimum it needs.
    ''' </summary>
    Public glngNumDataRec As Integer = 0
    Public gstrDataReceived As String = 0
    Public gintOnLineStatus As Integer = 0

    ''' <summary>
    ''' Connection type: values below 2 go through SerialPort, and 2 or above go through the TCP
    ''' path.
    ''' </summary>
    Public gbytTipoConexao As Byte = 0
    Public gbytID As Integer = 0
    Public gblnAjustePadrao As Boolean = False

    Public gsngMonitorPeriod As Single = 0
    Public gbytNumRetrans As Integer = 0

    Public gcstPrgExcp As String = String.Empty
    Public gblnIsCommPolling As New cls_CommStatus
    Public gobjFileStatus As New FileStatus
    Public gdblStartSec As Double = 0

    ''' <summary>
    ''' The single port object shared by every serial routine here; each routine closes it before
    ''' changing its settings.
    ''' </summary>
    Public SerialPort As New SerialPort

    Public gintCounterRegUpOk As Integer = 0

#End Region

#Region "COMM - RTS by time for RS485 to RS232"

    ' Time-out das 2 interrupções mais o tempo de delay do RTS/CTS
    'Para Serial Port Conventer RIC1017B
    Public glngRTSCTSTimerOut As Integer = 0

#End Region

#Region "COMM - Cuidados ao Bufferisar Comando de Scan"

    ''' <summary>
    ''' Reads the first Equipamento row of the working file. When the table is empty, pintID and
    ''' pstrNome keep whatever the caller passed in.
    ''' </summary>
    Public Sub Sub_GetIDandNomeEqui(ByRef pintID As Integer, ByRef pstrNome As String)
        Dim ADOCon As New OleDb.OleDbConnection
        Dim ADOCmd As New OleDb.OleDbCommand
        Dim ADODaAp As New OleDb.OleDbDataAdapter
        Dim ADODaTb As New DataTable

        Dim intId As Integer = 0
        Dim strNome As String = ""
        ADOCon.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; " & _
                                  "Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"

        ADOCmd.Connection = ADOCon
        ADOCmd.CommandText = "Select * From Equipamento;"
        ADODaAp.SelectCommand = ADOCmd
        ' Fill opens the closed connection itself and closes it again once the rows are loaded.
        ADODaAp.Fill(ADODaTb)
        If ADODaTb.Rows.Count > 0 Then
            pintID = ADODaTb.Rows(0).Item("EqId")
            pstrNome = ADODaTb.Rows(0).Item("Nome")
        End If

        ADODaAp.Dispose()
        ADOCmd.Dispose()
        ADOCon.Close()
        ADOCon.Dispose()
        ADODaTb.Dispose()

    End Sub

    ' Retorna o ID do equipamento do formato PNT

    Public Sub Sub_GetIDandNomeEqui(ByRef pintID As Integer, ByRef pstrNome As String, ByRef pintVersao As Integer)

        Dim objDR As cls_InstanciaDataReader
        Dim ADODaReader As OleDb.OleDbDataReader
        Dim intId As Integer = 0
        Dim strNome As String = ""
        objDR = New cls_InstanciaDataReader

        ' Every row is read in turn and each one overwrites the outputs, so the last row's EqId,
        ' Nome and Versao are the ones returned.
        ADODaReader = objDR.CreateDataReader(gstrAppPath & "EvdaVia_Trab.mdb", "SELECT * FROM Equipamento;")
        With ADODaReader
            Do While .Read
                pintID = .Item("EqId")
                pstrNome = .Item("Nome")
                pintVersao = .Item("Versao")
            Loop
        End With

        objDR.CloseConnDataReader()
        ADODaReader.Close()

    End Sub

#End Region

#Region "COMM - Byte String to Hex String"

    ' Converte de bytes para formato legível
    Public Function MCO_Fun0MostraResp(ByVal pstrResponse As String) As String
        ' Turns each character into two upper-case hex digits followed by two spaces and adds a
        ' CRLF after every 16 bytes; for example "A" & Chr(5) gives "41  05  ". An empty input
        ' returns Nothing.
        Dim intNumBytes As Short
        Dim shtB As Short
        Dim shtCount As Short
        Dim strHex As String
        Dim strBytes As String
        intNumBytes = Len(pstrResponse)
        shtB = 1
        shtCount = 0

        If intNumBytes > 0 Then
            Do
                shtCount = shtCount + 1
                ' Hex$ drops leading zeros, so a single-digit value such as 5 is padded to "05" to
                ' keep the columns aligned.
                If Len(Hex$(Asc(Mid(pstrResponse, shtB, 1)))) = 1 Then
                    strHex = "0" & Hex$(Asc(Mid(pstrResponse, shtB, 1)))
                Else
                    strHex = Hex$(Asc(Mid(pstrResponse, shtB, 1)))
                End If
                strBytes = strBytes & strHex & "  "
                shtB = shtB + 1
                If shtCount >= 16 Then
                    shtCount = 0
                    strBytes = strBytes & vbCrLf
                End If
            Loop Until shtB > intNumBytes
        End If
        Return strBytes
    End Function

#End Region

#Region "COMM - Depuração Bin para Hex"
    ' Transforma ASCII em Hexa, porem usado para facilitar o debug, se precisar tirar estes coments em stbars.

    Public Function DebugB(ByVal pstrByteString As String) As String
        ' Uses the same hex-dump layout as MCO_Fun0MostraResp: two digits and two spaces per byte,
        ' and a line break after each 16.
        Dim shtB As Integer
        Dim shtCount As Integer
        Dim strHex, strBytes As String
        shtB = 1
        shtCount = 0
        Do
            shtCount = shtCount + 1
            If Len(Hex$(Asc(Mid(pstrByteString, shtB, 1)))) = 1 Then
                strHex = "0" & Hex$(Asc(Mid(pstrByteString, shtB, 1)))
            Else
                strHex = Hex$(Asc(Mid(pstrByteString, shtB, 1)))
            End If
            strBytes = strBytes & strHex & "  "
            shtB = shtB + 1
            If shtCount = 16 Then
                shtCount = 0
                strBytes = strBytes & vbCrLf
            End If
        Loop Until shtB > Len(pstrByteString)
        Return strBytes
    End Function

#End Region

#Region "COMM - Atualiza barra de Progresso"

    ' Sub atualiza o progressbar
    Public Sub sub_UpdatePrgBar(ByVal plngIndexDwlFrame As Integer, Optional ByVal pblnfinish As Boolean = False)
        ' The value must lie between the bar's Minimum and Maximum, which sub_SettingPartProg
        ' sets, or the ProgressBar throws.
        With frmPrgBar.prgDwlUpBar
            .Value = plngIndexDwlFrame
            .Visible = True
            .Refresh()
        End With
        frmPrgBar.Refresh()
    End Sub

#End Region

#Region "COMM - TX & RX Image Control function"

    ''' <summary>
    ''' True raises the RX-off image and False raises the RX-on image; BringToFront puts the chosen
    ''' image above the other in z-order.
    ''' </summary>
    Public Sub sub_RxTxImg(ByVal pblnImgRXTx As Boolean)
        If pblnImgRXTx Then
            With frmPrgBar
                .imgRXOff.Visible = True
                .imgRXOff.BringToFront()
            End With
        Else
            With frmPrgBar
                .imgRXOn.Visible = True
                .imgRXOn.BringToFront()
            End With
        End If
    End Sub

#End Region

#Region "COMM - Set Progress bar Parameters function"

    ''' <summary>
    ''' Sets the value to 0 before changing Maximum so each new transfer starts from an empty bar.
    ''' The caption is a string-table entry shifted by gintLanguage, and pintDwlUp = 1 chooses the
    ''' first of the two entries.
    ''' </summary>
    Public Sub sub_SettingPartProg(ByVal pintDwlUp As Short, ByVal plngMax As Integer)
        With frmPrgBar
            .prgDwlUpBar.Value = 0
            If pintDwlUp = 1 Then
                .Text = GetStrings(85 + gintLanguage)
            Else
                .Text = GetStrings(86 + gintLanguage)
            End If
            .prgDwlUpBar.Maximum = plngMax
        End With
    End Sub

#End Region

#Region "COMM - Enable TX & RX Images for next download process"

    Public Sub sub_EnableImg(ByVal pblnEnable As Boolean)
        With frmPrgBar
            If pblnEnable Then
                .lblRX.Visible = True
                .imgRXOff.Visible = True
                .imgRXOn.Visible = True
            Else
                .lblRX.Visible = True
                .imgRXOff.Visible = True
                .imgRXOn.Visible = True
            End If
        End With
    End Sub

#End Region

#Region "COMM - Depuração de Bin para Hex"
    ' Transforma ASCII em Hex, usado para facilitar o debug e identificar a resposta do RIC1017B.

    Public Function DebugBin(ByVal pstrByteString As String) As String
        ' Uses the same dump format as MCO_Fun0MostraResp, but an empty input returns a fixed
        ' message instead of Nothing.
        Dim shtByte As Short
        Dim shtCount As Short
        Dim strSimBytes, strBytes As String
        Dim shtMsgCharLen As Short

        shtMsgCharLen = Len(pstrByteString)

        If shtMsgCharLen > 0 Then
            shtByte = 1
            shtCount = 0
            Do
                shtCount = shtCount + 1
                strSimBytes = Hex$(Asc(Mid(pstrByteString, shtByte, 1)))
                If Len(strSimBytes) = 1 Then strSimBytes = "0" & strSimBytes
                strBytes = strBytes & strSimBytes & "  "
                shtByte = shtByte + 1
                If shtCount >= 16 Then
                    shtCount = 0
                    strBytes = strBytes & vbCrLf
                End If
            Loop Until shtByte > shtMsgCharLen
        Else
            strBytes = "- Null String !!!" & vbCrLf & "  Try again..."
        End If
        Return strBytes
    End Function

#End Region

#Region "COMM - Verifica se config confere com arquivos abertos"

    ''' <summary>
    ''' Offers to save when a file is open and unsaved, or saved but modified. Yes saves through the
    ''' main menu handler. Cancel sets pblnCancel and leaves everything untouched. Any other answer
    ''' goes on without saving, and the working file is then replaced by the blank template.
    ''' </summary>
    Public Sub Sub_VerificarSeConfigAberta(ByRef pblnCancel As Boolean)
        Dim strFileOrigin, strFileDestiny As String
        Dim varMsg As MsgBoxResult
        Dim blnFileExist As Boolean
        Dim strArqTrab As String
        Dim H As Integer
        Dim ChildForm() As Form

        If gobjFileStatus.FileOpened And (Not gobjFileStatus.FileSaved) _
         Or (gobjFileStatus.FileOpened And gobjFileStatus.FileSaved And gobjFileStatus.Modified) Then
            varMsg = MsgBox(GetStrings(180 + gintLanguage), MsgBoxStyle.Question Or vbOKCancel Or vbAbortRetryIgnore, GetStrings(195 + gintLanguage))

            Select Case varMsg
                Case MsgBoxResult.Yes
                    frmMain.mnuFileSave_Click(frmMain.mnuFileSave, New System.EventArgs)
                Case MsgBoxResult.Cancel
                    pblnCancel = True
                    Exit Sub
            End Select

        End If

        ' Inicializa em branco
        strFileOrigin = String.Empty
        strArqTrab = String.Empty
        strFileDestiny = String.Empty
        ' The working database is closed first so the file is no longer held open when it is
        ' deleted and overwritten below.
        gdbTrab.Close()

        ' Copia o arquivo em branco sobre o arquivo de trabalho
        strArqTrab = gstrAppPath & "EvdaVia_Branco.mdb"
        strFileDestiny = gstrAppPath & "EvdaVia_Trab.mdb"

        blnFileExist = My.Computer.FileSystem.FileExists(strFileDestiny)
        If blnFileExist = True Then Kill(strFileDestiny)

        My.Computer.FileSystem.CopyFile(strArqTrab, strFileDestiny, True)

        ' Reopens the freshly copied blank file so that gdbTrab again points to a valid database.
        gdbTrab = DAODBEngine_definst.OpenDatabase(strFileDestiny, Missing.Value, Missing.Value, Missing.Value)

        ' Desabilita os itens sempre que iniciar nova configuracao
        frmMain.Sub_EnableMenusStart(False)
        frmMain.Sub_IndicarMudanca(False)
        gobjFileStatus.FileOpened = False

        frmMain.Text = "EvdaVia"
        frmMain.stBarTitle.Text = Nothing
        frmMain.stBarLblEquip.Text = Nothing
        frmMain.stBarLblOnOff.Text = Nothing

        '... must close all child forms
        ChildForm = frmMain.MdiChildren
        ' MdiChildren returns an array snapshot, so closing forms inside the loop does not disturb
        ' the iteration.
        For H = 0 To ChildForm.Length - 1
            ChildForm(H).Close()
        Next H

    End Sub

#End Region

#Region "COMM - Inicia nova configuração"

    ' Inicio das varibáveis de configuração
    Public Sub Sub_IniciaNovaConfiguracao()
        Dim varID, intCapacity As Integer
        Dim strEquip, strTemp As String
        Dim rsEquip, rsTempEquip As DAO.Recordset
        Dim strSQLCommand As String
        Dim strPrefix As String
        Dim shtPort As Int16 = 0
        Dim strSplit() As String
        Dim shtEqId As Short

        strEquip = String.Empty
        strPrefix = ""
        strSQLCommand = ""

        ' Le o reg do arquivo template para copiar o registro do equipamento
        varID = 0

        ' gArrayScan(1) is expected to hold text like "ABC/V2". The part before the first slash is
        ' the equipment name, and the second character of the last part is the version, which here
        ' gives name "ABC" and version 2.
        If gArrayScan(1).Length > 0 Then
            ' The full original text is kept in gstrEquip, because gArrayScan(1) is overwritten
            ' with the name alone just below.
            gstrEquip = gArrayScan(1)
            strTemp = gArrayScan(1)
            strSplit = strTemp.Split("/"c)
            gArrayScan(1) = strSplit(0)
            strTemp = strSplit(strSplit.GetUpperBound(0))
            strTemp = strTemp.Substring(1, 1)
            varID = CShort(strTemp)

            ' Single quotes in the name are doubled so that the name stays inside the SQL string
            ' literal.
            strSQLCommand = "SELECT * FROM Equipamento WHERE Nome = '" & Replace(gArrayScan(1).ToString, "'", "''") & _
                            "' AND Versao = " & varID & " ; "
            rsTempEquip = gdbConst.OpenRecordset(strSQLCommand, CType(DAO.RecordsetTypeEnum.dbOpenDynaset, Object))

            strEquip = rsTempEquip.Fields("Nome").Value
            strTemp = rsTempEquip.Fields("Descricao").Value

            ' Copy reg to new database
            rsEquip = gdbTrab.OpenRecordset("Equipamento", CType(DAO.RecordsetTypeEnum.dbOpenDynaset, Object))
            ' Deleta o template inserido anteriormente
            If Not rsEquip.EOF Then rsEquip.Delete()
            ' Adiciona o novo template da versao escolhida pelo usuario
            rsEquip.AddNew()
            ' The new row always gets EqIndex 1; its Id, name, description and version are copied
            ' from the template database.
            rsEquip.Fields("EqIndex").Value = 1
            rsEquip.Fields("EqId").Value = rsTempEquip.Fields("Id").Value
            rsEquip.Fields("Nome").Value = rsTempEquip.Fields("Nome").Value
            rsEquip.Fields("Descricao").Value = rsTempEquip.Fields("Descricao").Value
            rsEquip.Fields("Versao").Value = rsTempEquip.Fields("Versao").Value

            rsEquip.Update(DAO.UpdateTypeEnum.dbUpdateRegular, False)
            rsEquip.Close()
            rsTempEquip.Close()

            ' Le o equipamento gravado no arquivo de trabalho
            intCapacity = 0
            shtEqId = 0
            strEquip = Nothing
            ' The record is read back from the working file, so the captions show what was
            ' actually stored.
            rsEquip = gdbTrab.OpenRecordset("Equipamento", CType(DAO.RecordsetTypeEnum.dbOpenDynaset, Object))
            If Not rsEquip.EOF Then
                shtEqId = CShort(rsEquip.Fields("EqId").Value)
                strEquip = rsEquip.Fields("Nome").Value.ToString()
            End If
            rsEquip.Close()

            ' Preenche labels do form principal e atualiza juntamente com seus Menus
            frmMain.Text = GetStrings(60 + gintLanguage) & " - [" & strEquip & "]"
            frmMain.stBarLblEquip.Text = strEquip
            frmMain.stBarTitle.Text = gcstDNUntitled
            frmMain.Sub_EnableMenusStart(True)
            gobjFileStatus.FileOpened = True
            Call frmMain.Sub_AtualizaVariaveis()
            ' Mostra forms principal e programação
            frmMain.Show()

        End If

    End Sub

#End Region

#Region "COMM - Fechar um arquivo de configuração"

    ' Fecha arquivos e configurações abertas
    Public Sub MCO_SubCloseConfigUpl()
        Dim strArqTrab, strFileDestiny As String
        Dim strFile As String = ""

        ' Remove o arquivo de trabalho
        strFile = Dir(gstrAppPath & "EvdaVia_Trab.mdb")

        ' The database is closed before the Kill so that the file is not in use when it is
        ' deleted.
        gdbTrab.Close()

        If StrComp(strFile, "EvdaVia_Trab.mdb", CompareMethod.Text) = 0 Then
            Kill(gstrAppPath & "EvdaVia_Trab.mdb")
        End If

        strArqTrab = gstrAppPath & "EvdaVia_Branco.mdb"
        strFileDestiny = gstrAppPath & "EvdaVia_Trab.mdb"

        ' Compact file
        DAODBEngine_definst.CompactDatabase(strArqTrab, strFileDestiny)
        gdbTrab = DAODBEngine_definst.OpenDatabase(strFileDestiny, Missing.Value, Missing.Value, Missing.Value)

        ' Desabilita a view 
        frmMain.Sub_EnableMenusStart(False)
        frmMain.Sub_IndicarMudanca(False)
        frmMain.Text = "EvdaVia"
        frmMain.stBarTitle.Text = Nothing
        frmMain.stBarLblEquip.Text = Nothing
        frmMain.stBarLblOnOff.Text = Nothing
        gobjFileStatus.FileOpened = False

    End Sub

#End Region

#Region "COMMPORT - Inicia nova configuração"

    ''' <summary>
    ''' Opens COM&lt;pintComPort&gt; with 8 data bits, one stop bit, the given baud rate and the
    ''' parity named in gstrParidade. On error number 5 it waits 500 ms and tries once more. Because
    ''' the handler is still active, a second failure passes to the caller, and other errors return
    ''' without rethrowing.
    ''' </summary>
    Public Sub MCO_AjustaPorta(ByVal pstrBR As String, ByVal pstrSetting As String, ByVal pintComPort As Short)
        Dim blnError As Boolean
        Dim errMessage As String = String.Empty
        blnError = False
        On Error GoTo Sub_Err0

        With SerialPort
            If .IsOpen Then .Close()
            .BaudRate = CInt(pstrBR)
            .PortName = "COM" & pintComPort
            If StrComp(gstrParidade, gcstPar, CompareMethod.Text) = 0 Then
                .Parity = IO.Ports.Parity.Even
            ElseIf StrComp(gstrParidade, gcstImpar, CompareMethod.Text) = 0 Then
                .Parity = IO.Ports.Parity.Odd
            Else
                .Parity = IO.Ports.Parity.None
            End If
            .DataBits = 8
            .StopBits = IO.Ports.StopBits.One
            .Open()
        End With

        Exit Sub
Sub_Err0:

        If Err.Number = 5 Then
            Thread.Sleep(500)
            With SerialPort
                If .IsOpen Then .Close()
                .BaudRate = CInt(pstrBR)
                .PortName = "COM" & pintComPort
                If StrComp(gstrParidade, gcstPar, CompareMethod.Text) = 0 Then
                    .Parity = IO.Ports.Parity.Even
                ElseIf StrComp(gstrParidade, gcstImpar, CompareMethod.Text) = 0 Then
                    .Parity = IO.Ports.Parity.Odd
                Else
                    .Parity = IO.Ports.Parity.None
                End If
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .Open()
            End With
        Else
            errMessage = Err.Description
        End If

    End Sub

#End Region

#Region "COMM - Adiciona CRC no buffer TCP"

    ''' <summary>
    ''' Appends the two-byte CRC only for connection type 2 and only to a non-empty buffer;
    ''' otherwise the buffer is left unchanged.
    ''' </summary>
    Public Sub MCO_Sub_GeraCRC_TCP_Com(ByRef pstrBufferIn As String)
        Dim strCRC As String = String.Empty
        If gbytTipoConexao = 2 Then
            If Len(pstrBufferIn) > 0 Then
                strCRC = MCO_Fun0GeraCRC(pstrBufferIn)
                pstrBufferIn = pstrBufferIn & strCRC
            End If
        End If
    End Sub

#End Region

#Region "COMM - Sub faz conexão das interfaces de comunicação"

    ''' <summary>
    ''' Returns True when the port's state ends up matching the request. For example, asking to open
    ''' a port that stays closed, or to close one that stays open, gives False, and so does any
    ''' raised error. For connection types 2 and above, nothing is touched and the result is True.
    ''' </summary>
    Public Function MCO_FunBool_AbrirConexao(ByVal pblnOpenConnect As Boolean, Optional ByVal pblnShowMessage As Boolean = False) As Boolean
        On Error GoTo Sub_MCO_FunBool_AbrirConexao_Err
        Dim blnIsOpen As Boolean
        Dim objTimer As New Cls_Timer
        blnIsOpen = pblnOpenConnect

        ' For Serial Interface
        If gbytTipoConexao < 2 Then
            With SerialPort
                If pblnOpenConnect Then
                    If Not .IsOpen Then
                        .Open()
                    End If
                    blnIsOpen = .IsOpen
                Else
                    .Close()
                    blnIsOpen = .IsOpen
                End If
            End With
        End If

        If blnIsOpen = True Then
            If Not pblnOpenConnect Then GoTo Sub_MCO_FunBool_AbrirConexao_Err
        Else
            If pblnOpenConnect Then GoTo Sub_MCO_FunBool_AbrirConexao_Err
        End If

        MCO_FunBool_AbrirConexao = True
        Exit Function

Sub_MCO_FunBool_AbrirConexao_Err:

        MCO_FunBool_AbrirConexao = False

    End Function

    ' For Ethernet Interface
    Public Sub sub_ConnectEneth()
        ' Closes the socket control and busy-waits until CtlState is 0, until gcstTimeCloseSocket
        ' has elapsed, or until gblnGetout is set. It then stores the remote host and port but
        ' does not connect.
        Dim objTimer As New Cls_Timer

        With frmMain.WskLANNETOR
            .Close()

            ' Inicia o Timer
            objTimer.StartTimer()

            Do Until .CtlState = 0 Or objTimer.ElapsedTime > gcstTimeCloseSocket
                If gblnGetout Then
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Exit Do
                End If
            Loop

            .RemoteHost = gstrENIP
            .RemotePort = gintENPort
        End With
    End Sub

#End Region

#Region "COMM - Criador do CRC function"

    ' Para o calculo do CRC
    Public Function MCO_Fun0GeraCRC(ByVal pstrOutBuf As String) As String
        ' Computes a CRC-16 over the string in two byte-sized halves, starting from 0xFFFF. For
        ' each bit it shifts the 16-bit pair right and XORs in 0x01 low and 0xA0 high, that is
        ' 0xA001, when the bit shifted out was 1, which is the Modbus RTU CRC. The low byte is
        ' returned first.
        Dim CRC_Array_High As Short
        Dim CRC_Low As Short
        Dim CRC_High As Short
        Dim count As Short
        Dim B As Short

        CRC_Low = 255
        CRC_High = 255
        For count = 1 To Len(pstrOutBuf)
            CRC_Low = CRC_Low Xor Asc(Mid(pstrOutBuf, count, 1))
            B = 1
            Do                                    ' Create new high and low
                CRC_Array_High = CRC_Low Mod 2
                CRC_Low = CRC_Low \ 2
                ' The bit that falls off the high byte moves into the top of the low byte, so the
                ' two Shorts behave as one 16-bit register.
                If CRC_High Mod 2 = 1 Then CRC_Low = CRC_Low + 128
                CRC_High = CRC_High \ 2
                Select Case CRC_Array_High
                    Case 0
                    Case 1
                        CRC_Low = CRC_Low Xor 1
                        CRC_High = CRC_High Xor 160
                End Select
                B = B + 1
            Loop Until B > 8

        Next count
        Return Chr(CRC_Low) & Chr(CRC_High)
    End Function

#End Region

#Region "COMMPORT - Cehca se a porta está ocupada"

    ' Utility to check if the serial port is being used by other application.
    Public Sub MCO_SubChecaPortaCom(Optional ByRef pblnErrorPort As Boolean = False, Optional ByRef pstrMsgError As String = "")
        ' Opens and closes the port only to test that no other program holds it; Val turns text
        ' such as "3" into the name "COM3". An empty port number skips the test.
        On Error GoTo Sub_Err0

        If gbytTipoConexao < 2 Then
            If Len(gstrNumPortaCom) <> 0 Then
                With SerialPort
                    If .IsOpen Then .Close()
                    .PortName = "COM" & Val(gstrNumPortaCom)
                    .Open()   ' This ensures that the port is not currently being used
                End With
                SerialPort.Close()
            End If
        End If

        Exit Sub
Sub_Err0:

        If Err.Number = 5 Then
            Thread.Sleep(500)
            If Len(gstrNumPortaCom) <> 0 Then
                ' GoTo -1 clears the active error so that a failure in the retry reaches Sub_Err1
                ' instead of passing to the caller.
                On Error GoTo -1
                On Error GoTo Sub_Err1
                With SerialPort
                    If .IsOpen Then .Close()
                    .PortName = "COM" & Val(gstrNumPortaCom)
                    .Open()
                End With
                SerialPort.Close()
            End If
        Else
            pblnErrorPort = True
            pstrMsgError = GetStrings(488 + gintLanguage)
        End If

        Exit Sub
Sub_Err1:

        pblnErrorPort = True
        pstrMsgError = GetStrings(488 + gintLanguage)

    End Sub

#End Region

#Region "COMM - Sends, receives and compares data function"

    ''' <summary>
    ''' Sends a frame and waits for a reply, with a wait interval of 50 ms per iteration plus 50, so
    ''' iteration 2 gives 150. The status-bar lights show TX on while sending, both off on failure,
    ''' and RX on after a reply. pstrBufferIn is cleared first so a failed send leaves it Nothing.
    ''' </summary>
    Public Function MCO_FunboolEnvRecDado(ByVal pbytIteration As Byte, ByVal pstrBufferOut As String, _
                                            ByRef pstrBufferIn As String, ByVal pintMinlen As Short, _
                                            Optional ByVal pblnCheckOnline As Boolean = False, _
                                            Optional ByRef plngAditionalTimeOut As Integer = 0) As Boolean

        pstrBufferIn = Nothing

        frmMain.sbarLbl_Rx.Image = My.Resources.CommLightOff
        frmMain.sbarLbl_Tx.Image = My.Resources.CommLightOn

        If Not MCO_FunboolEnviaDado(pstrBufferOut) Then
            frmMain.sbarLbl_Rx.Image = My.Resources.CommLightOff
            frmMain.sbarLbl_Tx.Image = My.Resources.CommLightOff
            Return False
        Else
            ' A minimum length of zero or less makes the receive wait for 256 bytes instead, so it
            ' usually runs until the timeout.
            If pintMinlen > 0 Then
                pstrBufferIn = Nothing

                If Not MCO_FunboolRecebeDado(pstrBufferIn, CShort(pintMinlen), (pbytIteration * 50) + 50, plngAditionalTimeOut) Then
                    frmMain.sbarLbl_Rx.Image = My.Resources.CommLightOff
                    frmMain.sbarLbl_Tx.Image = My.Resources.CommLightOff
                    Return False
                End If
            Else
                If Not MCO_FunboolRecebeDado(pstrBufferIn, CShort(256), (pbytIteration * 50) + 50, plngAditionalTimeOut) Then
                    frmMain.sbarLbl_Rx.Image = My.Resources.CommLightOff
                    frmMain.sbarLbl_Tx.Image = My.Resources.CommLightOff
                    Return False
                End If
            End If

            ' Lets queued UI messages run after a serial exchange; the TCP wait already pumps them
            ' inside its loop.
            If gbytTipoConexao < 2 Then System.Windows.Forms.Application.DoEvents()

            frmMain.sbarLbl_Rx.Image = My.Resources.CommLightOn
            frmMain.sbarLbl_Tx.Image = My.Resources.CommLightOff
            Return True

        End If

    End Function

#End Region

#Region "COMM - Envio Dado Scan para layer 1 funcao final de transmissão de dados - Bin"

    ' Está função só envia dados para o rádio.
    Public Function MCO_FunboolEnviaDado(ByVal pstrBufferOut As String) As Boolean
        ' For serial links the CRC is appended. For TCP, five zero bytes and a one-byte length are
        ' put in front, so the length field only holds buffers of up to 255 characters.
        Dim blnResult As Boolean
        Dim CrcBreaTrans As String

        If gblnStopLooking Then
            blnResult = False
        Else
            ' Adiciona Crc nos dados de saida
            If gbytTipoConexao < 2 Then
                CrcBreaTrans = MCO_Fun0GeraCRC(pstrBufferOut)  ' Calculate CRC an add it to the output string
                pstrBufferOut = pstrBufferOut & CrcBreaTrans
            Else
                pstrBufferOut = Chr(0) & Chr(0) & Chr(0) & Chr(0) & Chr(0) & Chr(Len(pstrBufferOut)) & pstrBufferOut
            End If

            gblnStopLooking = False

            ' Envia os dados
            blnResult = MCO_FunBool_BufferSaida(pstrBufferOut)
            ' The flag is checked again after the write, so a stop raised during the send still
            ' turns the result False.
            If gblnStopLooking Then blnResult = False
        End If
        Return blnResult

    End Function

#End Region

#Region "COMM - Buffer Saida"

    ''' <summary>
    ''' On serial links it converts each character to a byte through Asc, clears stale input so it
    ''' cannot mix with the reply, raises RTS and writes. It then spins until the output buffer is
    ''' empty, gblnGetout is set (result False) or the port closes. On Error Resume Next skips any
    ''' error, and types 2 and above write nothing and return True.
    ''' </summary>
    Public Function MCO_FunBool_BufferSaida(ByRef pstrOutput As String) As Boolean
        On Error Resume Next

        If gbytTipoConexao < 2 Then
            Dim dataBytes() As Byte
            ReDim dataBytes(Len(pstrOutput) - 1)

            Dim x As Integer

            For x = 0 To Len(pstrOutput) - 1
                dataBytes(x) = CByte(Asc(Mid(pstrOutput, x + 1, 1)))
            Next

            With SerialPort
                .DiscardInBuffer()
                .RtsEnable = True
                SerialPort.Write(dataBytes, 0, dataBytes.Length)

                System.Diagnostics.Debug.Print("Sent: {0}")

                While .BytesToWrite <> 0
                    ' This is highly inefficient - much better to register a write complete
                    ' event but it illustrates the point that you want about the time taken
                    ' for data to be sent from the buffer
                    If gblnGetout Then
                        MCO_FunBool_BufferSaida = False
                        Exit Function
                    End If

                    If Not SerialPort.IsOpen Then
                        Exit While
                    End If
                End While
            End With
            MCO_FunBool_BufferSaida = True
        End If

        MCO_FunBool_BufferSaida = True

    End Function

#End Region

#Region "COMM - Recebe dados pela COMM layer1 funcao final de transmissão de dados"

    ''' <summary>
    ''' Both paths return True, so a missing reply shows up only as an empty or Nothing buffer. The
    ''' total timeout is glngTimeOutUser plus plngAddTimeOut.
    ''' </summary>
    Public Function MCO_FunboolRecebeDado(ByRef pstrBufferIn As String, ByVal pintMinlen As Short, _
                                ByVal plngElapse As Integer, ByVal plngAddTimeOut As Integer) As Boolean
        Dim lngTamanho As Integer
        Dim lngTotTime As Integer
        Dim strBufferInEth As String

        lngTotTime = glngTimeOutUser + plngAddTimeOut

        If gbytTipoConexao < 2 Then

            pstrBufferIn = MCO_FunStrBufferEntrada(pintMinlen, plngElapse, lngTotTime)

            Return True
        Else
            ' For TCP it pauses 60 first and then drops the six header characters; for example, an
            ' 11-character reply yields its last 5, and a reply of 6 or fewer yields Nothing.
            MCO_Sub_Pausa(60)
            strBufferInEth = MCO_fun0PegaDadoTCP(pintMinlen, plngElapse, lngTotTime, plngAddTimeOut)
            lngTamanho = Len(strBufferInEth)
            If lngTamanho > 6 Then
                pstrBufferIn = Right(strBufferInEth, lngTamanho - 6)
            Else
                pstrBufferIn = Nothing
            End If
            Return True
        End If

    End Function

#End Region

#Region "COMM - Comparação do CRC"

    ''' <summary>
    ''' Recomputes the CRC over everything but the last two characters and compares it with them.
    ''' The string needs at least two characters, or Left gets a negative length.
    ''' </summary>
    Public Function MCO_funbool_ComparaCRC(ByVal pstrString As String) As Boolean
        Dim strCRC As String = MCO_Fun0GeraCRC(Left(pstrString, Len(pstrString) - 2))

        If Right(pstrString, 2) = strCRC Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region

#Region "COMM - Pegando dados TCP"

    ''' <summary>
    ''' Polls glngNumDataRec until it reaches the minimum or the timeout, at least 60 ms, runs out.
    ''' An additional timeout of -1 sets the limit to a flat 200 ms. Timer counts seconds, hence the
    ''' division by 1000, and exiting through gblnGetout returns Nothing.
    ''' </summary>
    Private Function MCO_fun0PegaDadoTCP(ByVal pintMinInBufferCount As Short, ByVal plngElapse As Integer, _
                                            ByVal plngTimeOut As Integer, ByVal plngAddTimeOut As Integer) As String
        Dim plngStartTime As Single
        Dim plngTimeLapse As Integer

        ' Inicializa valores
        If glngNumDataRec < pintMinInBufferCount Then
            If plngTimeOut < 60 Then plngTimeOut = 60
            If plngAddTimeOut = -1 Then
                plngTimeOut = 200
                plngAddTimeOut = 0
            End If

            plngStartTime = Microsoft.VisualBasic.DateAndTime.Timer

            Do Until glngNumDataRec >= pintMinInBufferCount Or _
                     Microsoft.VisualBasic.DateAndTime.Timer - plngStartTime > (plngTimeOut + plngAddTimeOut) / 1000
                System.Windows.Forms.Application.DoEvents()

                ' Get out if gblnGetout = true.
                If gblnGetout Then
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                    Exit Function
                End If
            Loop
        Else
            MCO_Sub_Pausa(plngTimeLapse)
        End If

        ' Recebeu dados
        If glngNumDataRec > 0 Then
            Return gstrDataReceived
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region "COMM - LayerOSI FisicaII -  Recebe os dados Bin"

    ' Usado para Desbufferear Dados e Retorna dados desbufferizado
    Private Function MCO_FunStrBufferEntrada(ByVal pintMinInBufferCount As Short _
                                                , ByVal plngElapse As Integer _
                                                , ByVal plngTimeOut As Integer) As String

        ' Waits until the port holds at least the minimum byte count or the timeout, raised to at
        ' least 60 ms, has passed. It then makes one read of up to 1025 bytes and decodes them
        ' with the system default code page. A stop request returns Nothing, and a failed read
        ' returns an empty string.
        Dim ReadBuffer() As Byte
        Dim strDataReceived As String = Nothing
        Dim sngStartSec As Single
        Dim intBytesRead As Integer
        Dim strData As String
        Dim dtmStartTime As Date
        Dim intStartSecond As Integer

        With SerialPort
            ' Espera chegar os dados no buffer
            If .BytesToRead < pintMinInBufferCount Then

                ' Cria um delay de x segundos
                If plngTimeOut < 60 Then
                    plngTimeOut = 60
                End If
                ' Inicia  timers de estouro
                sngStartSec = Microsoft.VisualBasic.DateAndTime.Timer
                dtmStartTime = TimeOfDay
                intStartSecond = Second(Now)

                Do Until .BytesToRead >= pintMinInBufferCount Or _
                         Microsoft.VisualBasic.DateAndTime.Timer - sngStartSec > (plngTimeOut / 1000)

                    If gblnStopLooking Then Return strDataReceived

                    ' While the progress form is visible, its label shows the whole seconds
                    ' elapsed since gdblStartSec, so the user sees the wait advance.
                    If frmPrgBar.Visible Then
                        frmPrgBar.lblTimer.Text = GetStrings(489 + gintLanguage) & " " & _
                            Math.Round(Microsoft.VisualBasic.DateAndTime.Timer - gdblStartSec, 0) & " s"
                        frmPrgBar.Refresh()
                    End If
                Loop
            End If

            ReadBuffer = New Byte(1024) {}
            strData = String.Empty

            ' Lê o que esta no buffer
            System.Threading.Thread.Sleep(10)
            intBytesRead = 0
            ' A 600 ms read timeout keeps the single Read call from blocking indefinitely when
            ' fewer bytes than expected arrived.
            SerialPort.ReadTimeout = 600
            Try
                intBytesRead = SerialPort.Read(ReadBuffer, 0, ReadBuffer.Length)
            Catch ex As Exception
                ' Nothing arrived: no bytes, so the callers see no answer (not a bad CRC).
                intBytesRead = 0
                System.Diagnostics.Debug.Print("Host no response")
            End Try

            strData = System.Text.Encoding.Default.GetString(ReadBuffer, 0, intBytesRead)
            strDataReceived = strData
        End With

        Return strDataReceived

    End Function

#End Region

#Region "COMM - Aguarda um tempo determinado."

    ''' <summary>
    ''' Busy-waits until Cls_Timer's ElapsedTime exceeds plngDelayMS. The loop neither sleeps nor
    ''' pumps UI messages, so the thread stays occupied for the whole delay. The measured time is
    ''' written to pvarTotalTime only when the caller passes a non-Nothing variable.
    ''' </summary>
    Public Sub MCO_Sub_Pausa(ByVal plngDelayMS As Integer, Optional ByRef pvarTotalTime As Object = Nothing)
        Dim lngResult As Integer
        Dim objTimer As New Cls_Timer

        With objTimer
            .StartTimer()

            Do While .ElapsedTime <= plngDelayMS
            Loop

            ' Pára o timer
            .StopTimer(lngResult)

            If Not IsNothing(pvarTotalTime) Then
                pvarTotalTime = lngResult
            End If
        End With

        objTimer = Nothing
    End Sub

#End Region

End Module
