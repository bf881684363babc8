Public Class crpAquisicoes
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
