''' <summary>
''' Relatório de exportação das aquisições (o crpExportAquisicao.rpt original falta): as leituras
''' da tabela Aquisicoes.
''' </summary>
Public Class crpExportAquisicao
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
        DefineTexto("txtTitulo", "Aquisições", 0)
        DefineTabela("Aquisicoes", "Index_Amostra", "Index_Registro", "Profundidade", "RP_N", "RP_Pa", "RP_Kg")
    End Sub
End Class
