''' <summary>
''' Relatório de exportação das amostragens (o crpExportAmostras.rpt original falta): as tabelas
''' Amostragens e Aquisicoes que frmExportReport lhe passa num DataSet.
''' </summary>
Public Class crpExportAmostras
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
        DefineTexto("txtTitulo", "Amostragens e Aquisições", 0)
        DefineTabela("Amostragens", "Index_Amostra", "NomePonto", "Data_Time", "Latitude_String", "Longitude_String", _
                     "Tipo_Cone", "TipoAmostragem", "IntervaloAquisicao", "QtdeRegistros", "RP_MaxPa", "RP_MaxKg", "Prof_RPMax")
        DefineTabela("Aquisicoes", "Index_Amostra", "Index_Registro", "Profundidade", "RP_N", "RP_Pa", "RP_Kg")
    End Sub
End Class
