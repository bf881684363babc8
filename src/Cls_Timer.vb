''' <summary>
''' Cronômetro em milissegundos usado nas esperas da comunicação.
''' </summary>
Public Class Cls_Timer

    Private mobjRelogio As New Stopwatch

    Public Sub StartTimer()
        mobjRelogio.Reset()
        mobjRelogio.Start()
    End Sub

    ''' <summary>
    ''' Milissegundos desde StartTimer.
    ''' </summary>
    Public ReadOnly Property ElapsedTime() As Integer
        Get
            Return CInt(mobjRelogio.ElapsedMilliseconds)
        End Get
    End Property

    Public Sub StopTimer(ByRef plngResult As Integer)
        mobjRelogio.Stop()
        plngResult = ElapsedTime
    End Sub

End Class
