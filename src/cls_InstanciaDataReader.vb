''' <summary>
''' Abre uma conexão com um banco Jet e devolve o leitor de uma consulta; a conexão fica aberta
''' até CloseConnDataReader.
''' </summary>
Public Class cls_InstanciaDataReader

    Private mcnConexao As OleDb.OleDbConnection

    Public Function CreateDataReader(ByVal pstrBanco As String, ByVal pstrSql As String) As OleDb.OleDbDataReader
        Dim cmd As New OleDb.OleDbCommand

        mcnConexao = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & pstrBanco)
        mcnConexao.Open()
        cmd.Connection = mcnConexao
        cmd.CommandText = pstrSql
        Return cmd.ExecuteReader()
    End Function

    Public Sub CloseConnDataReader()
        mcnConexao.Close()
    End Sub

End Class
