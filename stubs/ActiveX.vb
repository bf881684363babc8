' Stand-in for the ActiveX wrappers AxMSCommLib.AxMSComm and AxMSWinsockLib.AxWinsock.
Namespace Global.AxMSCommLib
    Public Class AxMSComm
        Inherits System.Windows.Forms.AxHost
        Public Sub New()
            MyBase.New("648a5600-2c6e-101b-82b6-000000000014")
        End Sub
    End Class
End Namespace
Namespace Global.AxMSWinsockLib
    Public Class AxWinsock
        Inherits System.Windows.Forms.AxHost
        Public Sub New()
            MyBase.New("248dd896-bb45-11cf-9abc-0080c7e7b78d")
        End Sub
    End Class
End Namespace
