''' <summary>
''' Mod_Geral's coordinate conversions (degrees, UTM, DMS texts, NMEA fields) against known WGS84
''' positions; the UTM values are PROJ's (cs2cs +proj=utm +datum=WGS84).
''' </summary>
Public Class CoordenadasTests

    ' Sample 1 of stubs/DeviceSim/memoria_exemplo.txt: 22°42.5310'S 47°38.1120'W, zone 23 south.
    Private Const LatAmostra As Double = -22.70885
    Private Const LonAmostra As Double = -47.6352
    Private Const NorteAmostra As Double = 7486305.4785
    Private Const LesteAmostra As Double = 229297.5013

    Private Shared Sub Perto(ByVal dblEsperado As Double, ByVal dblValor As Double, ByVal dblTolerancia As Double)
        Assert.InRange(dblValor, dblEsperado - dblTolerancia, dblEsperado + dblTolerancia)
    End Sub

    <Fact>
    Public Sub GrausParaUtmEDeVoltaNoSulOeste()
        Executa(Sub()
                    Dim dblNorte, dblLeste, dblLat, dblLon As Double
                    Dim intZona As Integer
                    Assert.True(ConverterDDtoUTM(LatAmostra, LonAmostra, dblNorte, dblLeste, intZona))
                    Assert.Equal(23, intZona)
                    Perto(NorteAmostra, dblNorte, 0.05)
                    Perto(LesteAmostra, dblLeste, 0.05)

                    ' The callers hand the northing (the map's Y) first; the grid is read as southern.
                    Assert.True(ConverterUTMtoDD(dblNorte, dblLeste, 23, dblLat, dblLon))
                    Perto(LatAmostra, dblLat, 0.0000005)
                    Perto(LonAmostra, dblLon, 0.0000005)

                    Dim strLat As String = "", strLon As String = ""
                    Assert.True(ConverterUTMtoDMS(NorteAmostra, LesteAmostra, 23, strLat, strLon))
                    Assert.Equal("22°42'31.86""S", strLat)
                    Assert.Equal("47°38'06.72""W", strLon)
                End Sub)
    End Sub

    <Fact>
    Public Sub GrausParaUtmNosOutrosHemisferios()
        Executa(Sub()
                    Dim dblNorte, dblLeste, dblLat, dblLon As Double
                    Dim intZona As Integer
                    ' North and west: 40.689247 -74.044502 is 18T 580735.645 E 4504700.381 N.
                    Assert.True(ConverterDDtoUTM(40.689247, -74.044502, dblNorte, dblLeste, intZona))
                    Assert.Equal(18, intZona)
                    Perto(4504700.3807, dblNorte, 0.05)
                    Perto(580735.645, dblLeste, 0.05)

                    ' South and east: -33.8567844 151.213108 is 56H 334697.736 E 6252286.960 N.
                    Assert.True(ConverterDDtoUTM(-33.8567844, 151.213108, dblNorte, dblLeste, intZona))
                    Assert.Equal(56, intZona)
                    Perto(6252286.9602, dblNorte, 0.05)
                    Perto(334697.7364, dblLeste, 0.05)
                    Assert.True(ConverterUTMtoDD(dblNorte, dblLeste, 56, dblLat, dblLon))
                    Perto(-33.8567844, dblLat, 0.0000005)
                    Perto(151.213108, dblLon, 0.0000005)
                End Sub)
    End Sub

    <Fact>
    Public Sub TextosGmsECamposNmea()
        Executa(Sub()
                    ' The device's fields, DDMM.mmmm and DDDMM.mmmm with the hemisphere letters.
                    Dim objPosicao As GpsToolsNET.Position = ParseNmea("2242.5310      ", "S", "04738.1120     ", "W")
                    Perto(LatAmostra, objPosicao.Latitude, 0.0000000001)
                    Perto(LonAmostra, objPosicao.Longitude, 0.0000000001)
                    Assert.Equal("22°42'31.86""S", objPosicao.LatitudeString(0))
                    Assert.Equal("47°38'06.72""W", objPosicao.LongitudeString(0))
                    Assert.True(ParseNmea("2242.5310", "N", "04738.1120", "E").Latitude > 0)

                    Dim strLat As String = "", strLon As String = ""
                    Assert.True(ConverterDDtoDMS(CSng(LatAmostra), CSng(LonAmostra), strLat, strLon))
                    Assert.Equal("22°42'31.86""S", strLat)
                    Assert.Equal("47°38'06.72""W", strLon)

                    ' Degrees, minutes, seconds to degrees and minutes run together: 23°30'30" = 23.305.
                    Assert.Equal(23.305, ConverteDMS_To_DM(23, 30, 30))
                    Assert.Equal(22.42531, ConverteDMS_To_DM(22, 42, 31.86))
                End Sub)
    End Sub

End Class
