' Stand-in for GraphicsServer.GSNet (VBChartWin charting control), a renderer that can't be had here.
Namespace Global.GraphicsServer.GSNet.Charting
    Public Class VBChartWin
        Inherits System.Windows.Forms.UserControl
        Public Event MouseClickChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs)
        Public Event MouseMoveChartEvent(ByVal sender As Object, ByVal e As ChartMouseEventArgs)
    End Class
    Public Class ChartMouseEventArgs
        Inherits System.EventArgs
    End Class
    Public Class MarkerMouseEventArgs
        Inherits System.EventArgs
    End Class
    Public Class Annotation
    End Class
End Namespace
Namespace Global.GraphicsServer.GSNet.SeriesData
    Public Class Series
    End Class
End Namespace
