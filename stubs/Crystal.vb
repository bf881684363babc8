' Stand-in for Crystal Reports (report engine and viewer), a report renderer that can't be had here.
Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl
    End Class
End Namespace
Namespace Global.CrystalDecisions.Shared
    Public Class ExportOptions
    End Class
    Public Class DiskFileDestinationOptions
    End Class
End Namespace
Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class ReportClass
        Inherits System.ComponentModel.Component
        Public Event InitReport As System.EventHandler
    End Class
End Namespace
