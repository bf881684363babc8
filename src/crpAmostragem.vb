''' <summary>
''' Relatório das amostragens (o crpAmostragem.rpt original falta): no cabeçalho o arquivo, o
''' equipamento e a sua versão, que frmRelatorio preenche; abaixo uma linha por amostragem da
''' tabela Amostragens.
''' </summary>
Public Class crpAmostragem
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
        DefineTexto("txtTitulo", "Relatório das Amostragens", 0)
        DefineTexto("lblArquivo", "Arquivo:", 1)
        DefineTexto("txtArquivo", "", 1)
        DefineTexto("lblEquipamento", "Equipamento:", 2)
        DefineTexto("txtEquipamento", "", 2)
        DefineTexto("lblVersao", "Versão:", 2)
        DefineTexto("txtVersao", "", 2)
        DefineTabela("Amostragens", "Index_Amostra", "NomePonto", "Data_Time", "Latitude_String", "Longitude_String", _
                     "Tipo_Cone", "TipoAmostragem", "IntervaloAquisicao", "QtdeRegistros", "RP_MaxPa", "RP_MaxKg", "Prof_RPMax")
    End Sub
End Class
