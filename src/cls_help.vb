''' <summary>
''' Abre o arquivo de ajuda do programa.
''' </summary>
Public Class cls_help

    ''' <summary>
    ''' Mostra o arquivo de ajuda no tópico pedido (ou no início, se o tópico estiver vazio).
    ''' </summary>
    Public Sub Show(ByVal pstrArquivo As String, ByVal pstrTopico As String, ByVal pctlPai As Control)
        If pstrTopico = "" Then
            Help.ShowHelp(pctlPai, pstrArquivo)
        Else
            Help.ShowHelp(pctlPai, pstrArquivo, pstrTopico)
        End If
    End Sub

End Class
