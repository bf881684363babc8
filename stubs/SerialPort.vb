' Stand-in for System.IO.Ports.SerialPort: carries the bytes over TCP loopback to the device stand-in (stubs/DeviceSim).
' The TCP endpoint of a port is the environment variable EVDAVIA_<port name>, e.g. EVDAVIA_COM1=127.0.0.1:5001.
' With no such variable, or nothing listening there, Open throws the IOException of a missing port.
Namespace Global.System.IO.Ports

    Public Class SerialPort

        Private mobjCliente As Net.Sockets.TcpClient
        ' Bytes received from the device and not read yet (the driver's input buffer).
        Private ReadOnly mlstEntrada As New Collections.Generic.List(Of Byte)

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property DataBits As Integer = 8
        Public Property StopBits As StopBits = StopBits.One
        Public Property RtsEnable As Boolean
        Public Property ReadTimeout As Integer = -1

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return mobjCliente IsNot Nothing
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            Dim strEndereco As String = Environment.GetEnvironmentVariable("EVDAVIA_" & PortName.ToUpperInvariant())
            Dim objCliente As New Net.Sockets.TcpClient
            Try
                Dim intSep As Integer = strEndereco.LastIndexOf(":"c)
                objCliente.Connect(strEndereco.Substring(0, intSep), CInt(Val(strEndereco.Substring(intSep + 1))))
            Catch ex As Exception
                objCliente.Close()
                Throw New IOException("The port '" & PortName & "' does not exist.", ex)
            End Try
            objCliente.NoDelay = True
            mlstEntrada.Clear()
            mobjCliente = objCliente
        End Sub

        Public Sub Close()
            If mobjCliente IsNot Nothing Then mobjCliente.Close()
            mobjCliente = Nothing
            mlstEntrada.Clear()
        End Sub

        Public ReadOnly Property BytesToRead As Integer
            Get
                Sub_Recebe()
                Return mlstEntrada.Count
            End Get
        End Property

        ' Write hands the bytes to the socket at once, so nothing waits in an output buffer.
        Public ReadOnly Property BytesToWrite As Integer
            Get
                FunSocket()
                Return 0
            End Get
        End Property

        Public Sub DiscardInBuffer()
            Sub_Recebe()
            mlstEntrada.Clear()
        End Sub

        Public Sub Write(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer)
            FunSocket().Send(buffer, offset, count, Net.Sockets.SocketFlags.None)
        End Sub

        ' Like the real port: returns what is in the input buffer (at most count bytes), waiting up
        ' to ReadTimeout ms (-1 = no limit) for the first byte, else TimeoutException.
        Public Function Read(ByVal buffer As Byte(), ByVal offset As Integer, ByVal count As Integer) As Integer
            Sub_Recebe()
            If mlstEntrada.Count = 0 Then
                Dim intEspera As Integer = If(ReadTimeout < 0, -1, ReadTimeout * 1000)
                If FunSocket().Poll(intEspera, Net.Sockets.SelectMode.SelectRead) Then Sub_Recebe()
                If mlstEntrada.Count = 0 Then Throw New TimeoutException("The operation has timed out.")
            End If
            Dim intQtde As Integer = Math.Min(count, mlstEntrada.Count)
            mlstEntrada.CopyTo(0, buffer, offset, intQtde)
            mlstEntrada.RemoveRange(0, intQtde)
            Return intQtde
        End Function

        Private Function FunSocket() As Net.Sockets.Socket
            If mobjCliente Is Nothing Then Throw New InvalidOperationException("The port is closed.")
            Return mobjCliente.Client
        End Function

        ' Moves the bytes that have arrived from the device into the input buffer.
        Private Sub Sub_Recebe()
            Dim objSocket As Net.Sockets.Socket = FunSocket()
            Dim intDisp As Integer = objSocket.Available
            If intDisp > 0 Then
                Dim bytDados(intDisp - 1) As Byte
                Dim intLidos As Integer = objSocket.Receive(bytDados)
                Array.Resize(bytDados, intLidos)
                mlstEntrada.AddRange(bytDados)
            End If
        End Sub

    End Class

End Namespace
