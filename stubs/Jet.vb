' Stand-in for the Jet database engine (DAO and System.Data.OleDb), handing on to SQLite.
Namespace Global.DAO
    Public Class DBEngine
    End Class
    Public Class Database
    End Class
    Public Class Recordset
    End Class
End Namespace
