' Stand-in for the ActiveX wrappers AxMSCommLib.AxMSComm and AxMSWinsockLib.AxWinsock.
' Plain hidden controls (Mono's AxHost throws when its handle is made), with the designer's
' BeginInit/EndInit and OcxState and the members the program calls.
Namespace Global.AxMSCommLib
    Public Class AxMSComm
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            Visible = False
        End Sub

        Public Property OcxState As System.Windows.Forms.AxHost.State

        ''' <summary>Kept as set: the program talks to the device through SerialPort, not this control.</summary>
        Public Property PortOpen As Boolean

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Global.AxMSWinsockLib
    Public Class AxWinsock
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            Visible = False
        End Sub

        Public Property OcxState As System.Windows.Forms.AxHost.State
        Public Property RemoteHost As String
        Public Property RemotePort As Integer

        ''' <summary>0, closed: the program never connects the socket.</summary>
        Public ReadOnly Property CtlState As Short
            Get
                Return 0
            End Get
        End Property

        Public Sub Close()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
