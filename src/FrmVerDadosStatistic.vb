''' <summary>
''' Mostra as leituras (Aquisicoes) da faixa de profundidade escolhida para o cálculo do IC.
''' </summary>
Public Class FrmVerDadosStatistic

    Public Sub New()
        Dim intProfTotal, intTipoIC, intProfIni, intProfFim, intIntervalo As Integer
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb")
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM Aquisicoes WHERE Profundidade < ? And Profundidade >= ? ORDER BY Index_Amostra, Index_Registro ASC;", cn)
        Dim tab As New DataTable

        InitializeComponent()
        MdiParent = frmMain

        ' Mesma faixa de frmStatistic: profundidades gravadas negativas.
        frmMain.PegarDadosTabelaEscolha_IC(intProfTotal, intTipoIC, intProfIni, intProfFim, intIntervalo)
        cmd.Parameters.AddWithValue("?", -1 * intIntervalo * intProfIni)
        cmd.Parameters.AddWithValue("?", -1 * intIntervalo * intProfFim)
        Dim da As New OleDb.OleDbDataAdapter
        da.SelectCommand = cmd
        da.Fill(tab)
        dgDados.DataSource = tab
        Me.Text = Me.Text & " " & intIntervalo * intProfIni & " - " & intIntervalo * intProfFim & " mm"
    End Sub

End Class
