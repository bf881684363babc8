''' <summary>
''' Indica se a comunicação com o equipamento está em andamento.
''' </summary>
Public Class cls_CommStatus
    Public IsCommPoll As Boolean
End Class
