Public Class FileStatus
End Class
