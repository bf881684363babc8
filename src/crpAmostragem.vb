Public Class crpAmostragem
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
