Public Class crpExportAquisicao
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
