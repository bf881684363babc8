' Device stand-in for EvdaVia: a soil penetrometer datalogger answering, over TCP loopback, the serial
' protocol that src/Mod_Comm.vb and src/frmOnline.vb speak (stubs/SerialPort.vb connects here).
'
' Start:   mono DeviceSim.exe <tcp port> <memory file>
'          e.g. mono stubs/DeviceSim/bin/Debug/net48/DeviceSim.exe 5001 /tmp/memoria.txt
' EvdaVia: EVDAVIA_COM1=127.0.0.1:5001 (port Com1 in the transfer window; COMn reads EVDAVIA_COMn).
'
' Memory file: text, one "Key = value" per line, '#' starts a comment line, keys in any case.
'   Address  = bus address the device answers (the program always asks address 1)
'   Id       = Equipamento Id (7 or 8 = datalogger; the program asks 'Q' of the others)
'   Type     = device type byte
'   Firmware = major.minor.revision
'   Serial   = serial number, 0-65535
'   Config   = configuration text, up to 32 ASCII characters (the answer to 'Q')
'   Test     = one stored test per line, test 1 first, fields split by ';':
'              date DD/MM/YY ; latitude hemisphere and DDMM.mmmm ; longitude hemisphere and DDDMM.mmmm ;
'              interval between readings in mm ; cone type digit ; cone area in mm2 ;
'              sampling type digit ; readings in N (0-32767, at most 255) split by spaces
'              e.g. Test = 14/03/24 ; S 2242.5310 ; W 04738.1120 ; 25 ; 1 ; 129.3 ; 1 ; 85 120 165
'              A latitude hemisphere E with no number is a test without GPS position.
' Erase (01 22) deletes the Test lines from the memory file: start it on a copy of the example.
'
' Protocol (byte positions 1-based; every frame ends with its CRC-16/Modbus, low byte first):
'   A request ends when the line has been quiet for 20 ms. A bad CRC or another address gets no
'   answer; each answer goes out in one write.
'   01 11        scan:   addr 11 0B DE type IdHi IdLo major minor serialHi serialLo revision testsHi testsLo
'   01 51 ('Q')  config: addr 51 29 DE IdHi IdLo config(32 bytes, NUL padded) YY MM DD hh mm ss (clock)
'   01 20 nH nL  test n: addr 20 nH nL N cone(digit) area(float32 mm2, BitConverter order as the program
'                        reads it) "DDMMYY" latHem lat(15, space padded) lonHem lon(15) interval
'                        RPmaxHi RPmaxLo depthHi depthLo sampling(digit) N readings (Hi Lo).
'                        RP max is the largest reading, depth its depth in mm: (reading no. - 1) x interval.
'   01 22        erase:  addr 22, after emptying the stored tests.
'   other        error:  addr (function + 80h) code, code 01 unknown function, 02 no such test.
Module DeviceSim

    Private Class clsEnsaio
        Public Data As String
        Public LatHem As String
        Public LatNum As String
        Public LonHem As String
        Public LonNum As String
        Public Intervalo As Integer
        Public TipoCone As String
        Public AreaCone As Single
        Public TipoAmostragem As String
        Public Leituras As New List(Of Integer)
    End Class

    Private mstrArquivo As String
    Private mintEndereco As Integer = 1
    Private mintId As Integer
    Private mintTipo As Integer
    Private mintMaior As Integer
    Private mintMenor As Integer
    Private mintRevisao As Integer
    Private mintSerie As Integer
    Private mstrConfig As String = ""
    Private ReadOnly mlstEnsaios As New List(Of clsEnsaio)
    Private ReadOnly mobjTrava As New Object

    Sub Main(ByVal args As String())
        If args.Length < 2 Then
            Console.WriteLine("Usage: mono DeviceSim.exe <tcp port> <memory file>")
            Environment.Exit(1)
        End If
        mstrArquivo = args(1)
        Sub_CarregaMemoria()

        Dim objEscuta As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, CInt(args(0)))
        objEscuta.Start()
        Console.WriteLine("DeviceSim: Id {0}, {1} stored tests, listening on 127.0.0.1:{2}", mintId, mlstEnsaios.Count, args(0))
        Do
            Dim objCliente As Net.Sockets.TcpClient = objEscuta.AcceptTcpClient()
            Dim objThread As New Threading.Thread(Sub() Sub_Atende(objCliente))
            objThread.IsBackground = True
            objThread.Start()
        Loop
    End Sub

    ' Key of a "Key = value" line in upper case; "" for comments and other lines.
    Private Function FunChave(ByVal strLinha As String) As String
        Dim intIgual As Integer = strLinha.IndexOf("="c)
        If intIgual < 0 OrElse strLinha.Trim().StartsWith("#") Then Return ""
        Return strLinha.Substring(0, intIgual).Trim().ToUpperInvariant()
    End Function

    Private Sub Sub_CarregaMemoria()
        For Each strLinha As String In IO.File.ReadAllLines(mstrArquivo)
            Dim strChave As String = FunChave(strLinha)
            If strChave = "" Then Continue For
            Dim strValor As String = strLinha.Substring(strLinha.IndexOf("="c) + 1).Trim()
            Select Case strChave
                Case "ADDRESS" : mintEndereco = CInt(Val(strValor))
                Case "ID" : mintId = CInt(Val(strValor))
                Case "TYPE" : mintTipo = CInt(Val(strValor))
                Case "FIRMWARE"
                    Dim strPartes() As String = strValor.Split("."c)
                    mintMaior = CInt(Val(strPartes(0)))
                    mintMenor = CInt(Val(strPartes(1)))
                    mintRevisao = CInt(Val(strPartes(2)))
                Case "SERIAL" : mintSerie = CInt(Val(strValor))
                Case "CONFIG" : mstrConfig = strValor
                Case "TEST" : mlstEnsaios.Add(FunLeEnsaio(strValor))
            End Select
        Next
    End Sub

    Private Function FunLeEnsaio(ByVal strValor As String) As clsEnsaio
        Dim strCampos() As String = strValor.Split(";"c)
        Dim objEnsaio As New clsEnsaio
        With objEnsaio
            .Data = strCampos(0).Trim().Replace("/", "")
            .LatHem = Left(strCampos(1).Trim(), 1)
            .LatNum = Mid(strCampos(1).Trim(), 2).Trim()
            .LonHem = Left(strCampos(2).Trim(), 1)
            .LonNum = Mid(strCampos(2).Trim(), 2).Trim()
            .Intervalo = CInt(Val(strCampos(3)))
            .TipoCone = strCampos(4).Trim()
            .AreaCone = CSng(Val(strCampos(5)))
            .TipoAmostragem = strCampos(6).Trim()
            For Each strLeitura As String In strCampos(7).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                .Leituras.Add(CInt(Val(strLeitura)))
            Next
        End With
        Return objEnsaio
    End Function

    ' Erase: the memory file keeps every line but the stored tests.
    Private Sub Sub_ApagaEnsaiosArquivo()
        Dim lstLinhas As New List(Of String)
        For Each strLinha As String In IO.File.ReadAllLines(mstrArquivo)
            If FunChave(strLinha) <> "TEST" Then lstLinhas.Add(strLinha)
        Next
        IO.File.WriteAllLines(mstrArquivo, lstLinhas)
    End Sub

    Private Sub Sub_Atende(ByVal objCliente As Net.Sockets.TcpClient)
        Dim objSocket As Net.Sockets.Socket = objCliente.Client
        Dim bytBuffer(1023) As Byte
        Try
            objSocket.NoDelay = True
            Do
                Dim lstPedido As New List(Of Byte)
                Dim intLidos As Integer = objSocket.Receive(bytBuffer)
                ' The request ends when the line has been quiet for 20 ms (the frame gap of Modbus RTU).
                Do While intLidos > 0
                    For intI As Integer = 0 To intLidos - 1
                        lstPedido.Add(bytBuffer(intI))
                    Next
                    intLidos = If(objSocket.Poll(20000, Net.Sockets.SelectMode.SelectRead), objSocket.Receive(bytBuffer), 0)
                Loop
                If lstPedido.Count = 0 Then Exit Do

                Console.WriteLine("<- " & BitConverter.ToString(lstPedido.ToArray()).Replace("-", " "))
                Dim bytResposta() As Byte = FunResponde(lstPedido.ToArray())
                If bytResposta IsNot Nothing Then
                    objSocket.Send(bytResposta)
                    Console.WriteLine("-> " & BitConverter.ToString(bytResposta).Replace("-", " "))
                End If
            Loop
        Catch ex As Net.Sockets.SocketException
        End Try
        objCliente.Close()
    End Sub

    Private Function FunResponde(ByVal bytPedido() As Byte) As Byte()
        Dim intTam As Integer = bytPedido.Length
        If intTam < 4 OrElse bytPedido(0) <> mintEndereco Then Return Nothing
        Dim intCrc As Integer = FunCRC(bytPedido, intTam - 2)
        If bytPedido(intTam - 2) <> (intCrc And &HFF) OrElse bytPedido(intTam - 1) <> (intCrc >> 8) Then Return Nothing

        Dim lstResp As New List(Of Byte) From {bytPedido(0), bytPedido(1)}
        SyncLock mobjTrava
            Select Case bytPedido(1)
                Case &H11
                    lstResp.AddRange(New Byte() {11, &HDE, CByte(mintTipo), CByte(mintId >> 8), CByte(mintId And &HFF),
                                                 CByte(mintMaior), CByte(mintMenor), CByte(mintSerie >> 8), CByte(mintSerie And &HFF),
                                                 CByte(mintRevisao), CByte(mlstEnsaios.Count >> 8), CByte(mlstEnsaios.Count And &HFF)})
                Case &H51
                    Dim datAgora As Date = Now
                    lstResp.AddRange(New Byte() {41, &HDE, CByte(mintId >> 8), CByte(mintId And &HFF)})
                    lstResp.AddRange(FunTexto(mstrConfig, 32, 0))
                    lstResp.AddRange(New Byte() {CByte(datAgora.Year Mod 100), CByte(datAgora.Month), CByte(datAgora.Day),
                                                 CByte(datAgora.Hour), CByte(datAgora.Minute), CByte(datAgora.Second)})
                Case &H20
                    Dim intN As Integer = If(intTam = 6, bytPedido(2) * 256 + bytPedido(3), 0)
                    If intN < 1 OrElse intN > mlstEnsaios.Count Then
                        lstResp(1) = CByte(bytPedido(1) Or &H80)
                        lstResp.Add(2)
                    Else
                        Sub_MontaEnsaio(lstResp, intN)
                    End If
                Case &H22
                    mlstEnsaios.Clear()
                    Sub_ApagaEnsaiosArquivo()
                Case Else
                    lstResp(1) = CByte(bytPedido(1) Or &H80)
                    lstResp.Add(1)
            End Select
        End SyncLock

        intCrc = FunCRC(lstResp.ToArray(), lstResp.Count)
        lstResp.Add(CByte(intCrc And &HFF))
        lstResp.Add(CByte(intCrc >> 8))
        Return lstResp.ToArray()
    End Function

    Private Sub Sub_MontaEnsaio(ByVal lstResp As List(Of Byte), ByVal intN As Integer)
        With mlstEnsaios(intN - 1)
            Dim intMax As Integer = 0
            Dim intProf As Integer = 0
            For intI As Integer = 0 To .Leituras.Count - 1
                If .Leituras(intI) > intMax Then
                    intMax = .Leituras(intI)
                    intProf = intI * .Intervalo
                End If
            Next

            lstResp.AddRange(New Byte() {CByte(intN >> 8), CByte(intN And &HFF), CByte(.Leituras.Count)})
            lstResp.AddRange(FunTexto(.TipoCone, 1, 32))
            lstResp.AddRange(BitConverter.GetBytes(.AreaCone))
            lstResp.AddRange(FunTexto(.Data, 6, 32))
            lstResp.AddRange(FunTexto(.LatHem, 1, 32))
            lstResp.AddRange(FunTexto(.LatNum, 15, 32))
            lstResp.AddRange(FunTexto(.LonHem, 1, 32))
            lstResp.AddRange(FunTexto(.LonNum, 15, 32))
            lstResp.AddRange(New Byte() {CByte(.Intervalo), CByte(intMax >> 8), CByte(intMax And &HFF), CByte(intProf >> 8), CByte(intProf And &HFF)})
            lstResp.AddRange(FunTexto(.TipoAmostragem, 1, 32))
            For Each intLeitura As Integer In .Leituras
                lstResp.Add(CByte(intLeitura >> 8))
                lstResp.Add(CByte(intLeitura And &HFF))
            Next
        End With
    End Sub

    ' ASCII text cut or padded with bytEnche to intTam bytes.
    Private Function FunTexto(ByVal strTexto As String, ByVal intTam As Integer, ByVal bytEnche As Byte) As Byte()
        Return Text.Encoding.ASCII.GetBytes(strTexto.PadRight(intTam, ChrW(bytEnche)).Substring(0, intTam))
    End Function

    ' CRC-16/Modbus: init FFFFh, reflected polynomial A001h.
    Private Function FunCRC(ByVal bytDados() As Byte, ByVal intQtde As Integer) As Integer
        Dim intCrc As Integer = &HFFFF
        For intI As Integer = 0 To intQtde - 1
            intCrc = intCrc Xor bytDados(intI)
            For intB As Integer = 1 To 8
                If (intCrc And 1) = 1 Then
                    intCrc = (intCrc >> 1) Xor &HA001
                Else
                    intCrc = intCrc >> 1
                End If
            Next
        Next
        Return intCrc
    End Function

End Module
