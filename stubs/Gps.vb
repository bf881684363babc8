' Stand-in for the GpsToolsNET and GPS coordinate libraries: WGS84 lat/long, UTM and DMS.
Namespace Global.GpsToolsNET
    Public Class Position
    End Class
End Namespace
