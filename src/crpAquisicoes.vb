''' <summary>
''' Relatório das aquisições de uma amostragem (o crpAquisicoes.rpt original falta): no cabeçalho
''' os dados da amostragem, que frmRelatorio preenche; abaixo uma linha por leitura da tabela
''' Aquisicoes.
''' </summary>
Public Class crpAquisicoes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
        DefineTexto("txtTitulo", "Relatório das Aquisições", 0)
        DefineTexto("lblNumAmostra", "Amostra:", 1)
        DefineTexto("txtNumAmostra", "", 1)
        DefineTexto("txtNomeAmostra", "", 1)
        DefineTexto("lblDataHora", "Data/Hora:", 2)
        DefineTexto("txtDataHora", "", 2)
        DefineTexto("lblTipoAmostragem", "Tipo de Amostragem:", 3)
        DefineTexto("txtTipoAmostragem", "", 3)
        DefineTexto("lblLatitude", "Latitude:", 4)
        DefineTexto("txtLatitude", "", 4)
        DefineTexto("lblLongitude", "Longitude:", 4)
        DefineTexto("txtLongitude", "", 4)
        DefineTexto("lblTipoCone", "Tipo de Cone:", 5)
        DefineTexto("txtTipoCone", "", 5)
        DefineTexto("lblIntervaloAqui", "Intervalo de Aquisição:", 5)
        DefineTexto("txtIntervaloAqui", "", 5)
        DefineTexto("lblProfMax", "Profundidade Máxima:", 6)
        DefineTexto("txtProfMax", "", 6)
        DefineTexto("lblRPMax", "RP Máxima:", 7)
        DefineTexto("txtRPMax", "", 7)
        DefineTexto("lblProfRPMax", "Profundidade da RP Máxima:", 7)
        DefineTexto("txtProfRPMax", "", 7)
        DefineTabela("Aquisicoes", "Index_Registro", "Profundidade", "RP_N", "RP_Pa", "RP_Kg")
    End Sub
End Class
