' Stand-in for Nevron Chart (NChartControl, mesh surface), a renderer that can't be had here.
Namespace Global.Nevron.Chart.WinForm
    Public Class NChartControl
        Inherits System.Windows.Forms.UserControl
    End Class
    Public Class NChartCommandBarsManager
        Inherits System.Windows.Forms.UserControl
    End Class
End Namespace
Namespace Global.Nevron.Chart
    Public Class NMeshSurfaceSeries
    End Class
    Public Class NHitTestResult
    End Class
End Namespace
