' Stand-in for the FoundaStat statistics library and Stats.RegressInfo.
Namespace Global.FoundaStat
    Public Class FoundaStatFreeMainWin
        Inherits System.Windows.Forms.UserControl
    End Class
End Namespace
