''' <summary>
''' Declares a single event, Concluido, that hands its listeners a Short result.
''' </summary>
Public Class cls_Calcula_RP
    Public Event Concluido(ByVal Resultado As Short)
End Class
