''' <summary>
''' Checks that the CRC of the frame bytes 01 11 is C0 2C.
''' </summary>
Public Class CommTests

    <Fact>
    Public Sub Crc16ModbusOfScanFrame()
        Assert.Equal(Chr(&HC0) & Chr(&H2C), Mod_Comm.MCO_Fun0GeraCRC(Chr(1) & Chr(&H11)))
    End Sub

End Class
