' Stand-in for the GpsToolsNET and GPS coordinate libraries: WGS84 lat/long, UTM and DMS.
Namespace Global.GpsToolsNET

    ''' <summary>
    ''' Which UTM grid a Position's Northing is given in: the southern grid adds the 10 000 000 m
    ''' false northing. The callers spell it several ways (and also use CType(1/2, Grid)).
    ''' </summary>
    Public Enum Grid
        North = 1
        NotherGrid = 1
        UtmNorth = 1
        SireguaHemisferioNorte = 1
        South = 2
        SouthGrid = 2
        UtmSouth = 2
        SireguaHemisferioSul = 2
    End Enum

    Public Enum DistanceMethod
        Pythagorean
    End Enum

    ''' <summary>The program hands its licence key to the library; kept as given, not checked.</summary>
    Public Class License
        Public Property LicenseKey As String
    End Class

    ''' <summary>A point in decimal degrees (south and west negative) with its UTM values.</summary>
    Public Class Position
        Public Property Latitude As Double
        Public Property Longitude As Double
        Public Property Grid As GpsToolsNET.Grid

        Public Property LatitudeRads As Double
            Get
                Return Latitude * Math.PI / 180
            End Get
            Set(ByVal value As Double)
                Latitude = value * 180 / Math.PI
            End Set
        End Property

        Public Property LongitudeRads As Double
            Get
                Return Longitude * Math.PI / 180
            End Get
            Set(ByVal value As Double)
                Longitude = value * 180 / Math.PI
            End Set
        End Property

        ''' <summary>Direction "S" (any case) makes the latitude negative.</summary>
        Public Sub SetLatitudeDMS(ByVal degrees As Double, ByVal minutes As Double, ByVal seconds As Double, ByVal direction As String)
            Latitude = GPS.Coordinate.FromDMS(degrees, minutes, seconds, direction, "S")
        End Sub

        ''' <summary>Direction "W" (any case) makes the longitude negative.</summary>
        Public Sub SetLongitudeDMS(ByVal degrees As Double, ByVal minutes As Double, ByVal seconds As Double, ByVal direction As String)
            Longitude = GPS.Coordinate.FromDMS(degrees, minutes, seconds, direction, "W")
        End Sub

        ''' <summary>Degrees, minutes and seconds, as 21°08'05.99"S (format 0, the only one asked for).</summary>
        Public Function LatitudeString(Optional ByVal format As Integer = 0) As String
            Return GPS.Coordinate.DmsText(Latitude, "N", "S")
        End Function

        Public Function LongitudeString(Optional ByVal format As Integer = 0) As String
            Return GPS.Coordinate.DmsText(Longitude, "E", "W")
        End Function

        Public ReadOnly Property Easting As Double
            Get
                Dim e, n As Double
                GPS.UTM.Forward(Latitude, Longitude, GPS.UTM.ZoneOf(Longitude), e, n)
                Return e
            End Get
        End Property

        ''' <summary>On the southern grid the false northing 10 000 000 m is added.</summary>
        Public ReadOnly Property Northing As Double
            Get
                Dim e, n As Double
                GPS.UTM.Forward(Latitude, Longitude, GPS.UTM.ZoneOf(Longitude), e, n)
                If Grid = GpsToolsNET.Grid.South Then n += GPS.UTM.FalseNorthingSouth
                Return n
            End Get
        End Property

        ''' <summary>Zone number and latitude band letter, as "23K".</summary>
        Public ReadOnly Property Zone As String
            Get
                Dim band As Integer = CInt(Math.Floor((Latitude + 80) / 8))
                band = Math.Max(0, Math.Min(19, band))
                Return GPS.UTM.ZoneOf(Longitude) & "CDEFGHJKLMNPQRSTUVWX".Chars(band)
            End Get
        End Property

        ''' <summary>
        ''' Metres to another position on the plane tangent to the WGS84 ellipsoid at the mean
        ''' latitude: Pythagoras on the north and east offsets, for short distances.
        ''' </summary>
        Public Function Distance(ByVal other As Position, ByVal method As DistanceMethod) As Double
            Dim phi As Double = (LatitudeRads + other.LatitudeRads) / 2
            Dim w As Double = 1 - GPS.UTM.E2 * Math.Sin(phi) ^ 2
            Dim dNorth As Double = (other.LatitudeRads - LatitudeRads) * GPS.UTM.A * (1 - GPS.UTM.E2) / w ^ 1.5
            Dim dEast As Double = (other.LongitudeRads - LongitudeRads) * GPS.UTM.A / Math.Sqrt(w) * Math.Cos(phi)
            Return Math.Sqrt(dNorth * dNorth + dEast * dEast)
        End Function
    End Class

End Namespace

Namespace Global.GPS

    Public Enum CoordinateType
        Latitude
        Longitude
    End Enum

    Public Enum CardinalDirection
        North
        South
        East
        West
    End Enum

    Public Enum UTMLat
        North
        South
    End Enum

    ''' <summary>One latitude or longitude in decimal degrees (south and west negative).</summary>
    Public Class Coordinate
        Private mdecValue As Decimal
        Private menmType As CoordinateType

        Public Sub New(ByVal value As Decimal, ByVal type As CoordinateType)
            mdecValue = value
            menmType = type
        End Sub

        Public Function GetDecimalCoordinate() As Decimal
            Return mdecValue
        End Function

        ''' <summary>Whole degrees of the absolute value; the sign is in Direction.</summary>
        Public ReadOnly Property Degrees As Integer
            Get
                Return CInt(Decimal.Truncate(Math.Abs(mdecValue)))
            End Get
        End Property

        Public ReadOnly Property Minutes As Integer
            Get
                Dim decAbs As Decimal = Math.Abs(mdecValue)
                Return CInt(Decimal.Truncate((decAbs - Decimal.Truncate(decAbs)) * 60))
            End Get
        End Property

        Public ReadOnly Property Seconds As Decimal
            Get
                Dim decMin As Decimal = (Math.Abs(mdecValue) - Degrees) * 60
                Return (decMin - Decimal.Truncate(decMin)) * 60
            End Get
        End Property

        Public ReadOnly Property Direction As CardinalDirection
            Get
                If menmType = CoordinateType.Latitude Then
                    Return If(mdecValue < 0, CardinalDirection.South, CardinalDirection.North)
                End If
                Return If(mdecValue < 0, CardinalDirection.West, CardinalDirection.East)
            End Get
        End Property

        Public Overrides Function ToString() As String
            If menmType = CoordinateType.Latitude Then Return DmsText(CDbl(mdecValue), "N", "S")
            Return DmsText(CDbl(mdecValue), "E", "W")
        End Function

        Friend Shared Function FromDMS(ByVal degrees As Double, ByVal minutes As Double, ByVal seconds As Double, ByVal direction As String, ByVal negative As String) As Double
            Dim value As Double = degrees + minutes / 60 + seconds / 3600
            If String.Equals(direction, negative, StringComparison.OrdinalIgnoreCase) Then value = -value
            Return value
        End Function

        ''' <summary>Degrees, 2-digit minutes and seconds to 0.01 with the hemisphere letter: 21°08'05.99"S.</summary>
        Friend Shared Function DmsText(ByVal value As Double, ByVal positive As String, ByVal negative As String) As String
            Dim hundredths As Double = Math.Round(Math.Abs(value) * 360000)
            Dim deg As Double = Math.Floor(hundredths / 360000)
            Dim min As Double = Math.Floor((hundredths - deg * 360000) / 6000)
            Dim sec As Double = (hundredths - deg * 360000 - min * 6000) / 100
            Return String.Format(Globalization.CultureInfo.InvariantCulture, "{0}°{1:00}'{2:00.00}""{3}", deg, min, sec, If(value < 0, negative, positive))
        End Function
    End Class

    ''' <summary>
    ''' A WGS84 UTM position: from latitude/longitude (zone and hemisphere follow from them), or
    ''' from northing, easting and zone (the hemisphere is then set by the caller; North unless set).
    ''' Transverse Mercator with the usual series (k0 0.9996, false easting 500 000 m, false
    ''' northing 10 000 000 m in the south).
    ''' </summary>
    Public Class UTM
        Friend Const A As Double = 6378137.0
        Friend Const F As Double = 1 / 298.257223563
        Friend Const E2 As Double = F * (2 - F)
        Private Const EP2 As Double = E2 / (1 - E2)
        Private Const K0 As Double = 0.9996
        Private Const FalseEasting As Double = 500000.0
        Friend Const FalseNorthingSouth As Double = 10000000.0

        Private mobjLatitude As Coordinate
        Private mobjLongitude As Coordinate
        Private mdblNorthing As Double
        Private mdblEasting As Double
        Private mintZone As Integer

        Public Property UTMLatitudeHemisphere As UTMLat

        Public Sub New(ByVal latitude As Coordinate, ByVal longitude As Coordinate)
            mobjLatitude = latitude
            mobjLongitude = longitude
            Dim lat As Double = CDbl(latitude.GetDecimalCoordinate)
            Dim lon As Double = CDbl(longitude.GetDecimalCoordinate)
            mintZone = ZoneOf(lon)
            Forward(lat, lon, mintZone, mdblEasting, mdblNorthing)
            If lat < 0 Then
                UTMLatitudeHemisphere = UTMLat.South
                mdblNorthing += FalseNorthingSouth
            End If
        End Sub

        Public Sub New(ByVal northing As Double, ByVal easting As Double, ByVal zone As Integer)
            mdblNorthing = northing
            mdblEasting = easting
            mintZone = zone
        End Sub

        Public ReadOnly Property Northing As Double
            Get
                Return mdblNorthing
            End Get
        End Property

        Public ReadOnly Property Easting As Double
            Get
                Return mdblEasting
            End Get
        End Property

        Public ReadOnly Property Zone As Integer
            Get
                Return mintZone
            End Get
        End Property

        Public ReadOnly Property Latitude As Coordinate
            Get
                If mobjLatitude IsNot Nothing Then Return mobjLatitude
                Dim lat, lon As Double
                Inverse(lat, lon)
                Return New Coordinate(CDec(lat), CoordinateType.Latitude)
            End Get
        End Property

        Public ReadOnly Property Longitude As Coordinate
            Get
                If mobjLongitude IsNot Nothing Then Return mobjLongitude
                Dim lat, lon As Double
                Inverse(lat, lon)
                Return New Coordinate(CDec(lon), CoordinateType.Longitude)
            End Get
        End Property

        Friend Shared Function ZoneOf(ByVal longitude As Double) As Integer
            Return CInt(Math.Floor((longitude + 180) / 6)) Mod 60 + 1
        End Function

        ' Meridian arc length from the equator to latitude phi (radians).
        Private Shared Function MeridianArc(ByVal phi As Double) As Double
            Dim e4 As Double = E2 * E2, e6 As Double = e4 * E2
            Return A * ((1 - E2 / 4 - 3 * e4 / 64 - 5 * e6 / 256) * phi _
                      - (3 * E2 / 8 + 3 * e4 / 32 + 45 * e6 / 1024) * Math.Sin(2 * phi) _
                      + (15 * e4 / 256 + 45 * e6 / 1024) * Math.Sin(4 * phi) _
                      - (35 * e6 / 3072) * Math.Sin(6 * phi))
        End Function

        ''' <summary>Degrees to easting and northing (no false northing) in the given zone.</summary>
        Friend Shared Sub Forward(ByVal latitude As Double, ByVal longitude As Double, ByVal zone As Integer, ByRef easting As Double, ByRef northing As Double)
            Dim phi As Double = latitude * Math.PI / 180
            Dim dLambda As Double = (longitude - (zone * 6 - 183)) * Math.PI / 180
            Dim sinPhi As Double = Math.Sin(phi), cosPhi As Double = Math.Cos(phi), tanPhi As Double = Math.Tan(phi)
            Dim n As Double = A / Math.Sqrt(1 - E2 * sinPhi * sinPhi)
            Dim t As Double = tanPhi * tanPhi
            Dim c As Double = EP2 * cosPhi * cosPhi
            Dim aa As Double = dLambda * cosPhi
            easting = FalseEasting + K0 * n * (aa + (1 - t + c) * aa ^ 3 / 6 _
                      + (5 - 18 * t + t * t + 72 * c - 58 * EP2) * aa ^ 5 / 120)
            northing = K0 * (MeridianArc(phi) + n * tanPhi * (aa ^ 2 / 2 _
                      + (5 - t + 9 * c + 4 * c * c) * aa ^ 4 / 24 _
                      + (61 - 58 * t + t * t + 600 * c - 330 * EP2) * aa ^ 6 / 720))
        End Sub

        ' Northing, easting, zone and hemisphere to degrees.
        Private Sub Inverse(ByRef latitude As Double, ByRef longitude As Double)
            Dim x As Double = mdblEasting - FalseEasting
            Dim y As Double = mdblNorthing
            If UTMLatitudeHemisphere = UTMLat.South Then y -= FalseNorthingSouth
            Dim e4 As Double = E2 * E2, e6 As Double = e4 * E2
            Dim mu As Double = y / K0 / (A * (1 - E2 / 4 - 3 * e4 / 64 - 5 * e6 / 256))
            Dim e1 As Double = (1 - Math.Sqrt(1 - E2)) / (1 + Math.Sqrt(1 - E2))
            Dim phi1 As Double = mu + (3 * e1 / 2 - 27 * e1 ^ 3 / 32) * Math.Sin(2 * mu) _
                               + (21 * e1 ^ 2 / 16 - 55 * e1 ^ 4 / 32) * Math.Sin(4 * mu) _
                               + (151 * e1 ^ 3 / 96) * Math.Sin(6 * mu) _
                               + (1097 * e1 ^ 4 / 512) * Math.Sin(8 * mu)
            Dim sinPhi1 As Double = Math.Sin(phi1), cosPhi1 As Double = Math.Cos(phi1), tanPhi1 As Double = Math.Tan(phi1)
            Dim c1 As Double = EP2 * cosPhi1 * cosPhi1
            Dim t1 As Double = tanPhi1 * tanPhi1
            Dim w As Double = 1 - E2 * sinPhi1 * sinPhi1
            Dim n1 As Double = A / Math.Sqrt(w)
            Dim r1 As Double = A * (1 - E2) / w ^ 1.5
            Dim d As Double = x / (n1 * K0)
            Dim phi As Double = phi1 - (n1 * tanPhi1 / r1) * (d ^ 2 / 2 _
                              - (5 + 3 * t1 + 10 * c1 - 4 * c1 * c1 - 9 * EP2) * d ^ 4 / 24 _
                              + (61 + 90 * t1 + 298 * c1 + 45 * t1 * t1 - 252 * EP2 - 3 * c1 * c1) * d ^ 6 / 720)
            Dim dLambda As Double = (d - (1 + 2 * t1 + c1) * d ^ 3 / 6 _
                              + (5 - 2 * c1 + 28 * t1 - 3 * c1 * c1 + 8 * EP2 + 24 * t1 * t1) * d ^ 5 / 120) / cosPhi1
            latitude = phi * 180 / Math.PI
            longitude = (mintZone * 6 - 183) + dLambda * 180 / Math.PI
        End Sub
    End Class

End Namespace
