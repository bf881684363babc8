Public Class crpExportAmostras
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
End Class
