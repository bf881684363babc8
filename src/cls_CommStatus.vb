Public Class cls_CommStatus
End Class
