' Shows and edits the coordinates of one sampling record in the Amostragens table, chosen by the
' item selected in cmbNumPonto on frmGraficoAquisicao. On load, the stored decimal latitude and
' longitude go through GPS.UTM, which fills either the degrees/minutes/seconds panel or the UTM
' panel, depending on gStructPreferencia.TipoCoordenadas. On OK, the visible panel is read back
' into a GpsToolsNET.Position, and every coordinate column of the same record is rewritten from
' it. Both handlers look up the record from the combo selection, so that selection must not change
' between load and OK.
Imports GPS
Imports GpsToolsNET

Public Class frmChangeCoord

    Private Sub frmChangeCoord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim IndexPonto As Integer

        Dim latitude As Single

        Dim longitude As Single

        Dim rsAmostra As DAO.Recordset

        Dim strsSQL As String = String.Empty

        IndexPonto = frmGraficoAquisicao.cmbNumPonto.SelectedItem

        latitude = 0

        longitude = 0

        ' The index is concatenated as a number, and only the first matching row is read.
        strsSQL = "Select * From Amostragens Where " & "Index_Amostra = " & IndexPonto & ";"

        rsAmostra = gdbTrab.OpenRecordset(strsSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)


        ' When no record matches, both panels keep their designer values and no coordinate is
        ' shown.
        If Not rsAmostra.EOF Then

            latitude = rsAmostra.Fields("Latitude_Decimal").Value
            longitude = rsAmostra.Fields("Longitude_Decimal").Value


            Dim ptLat, ptLong As Coordinate
            ptLat = New Coordinate(CType(latitude, Decimal), CoordinateType.Latitude)
            ptLong = New Coordinate(CType(longitude, Decimal), CoordinateType.Longitude)

            ' One GPS.UTM object supplies both the degrees/minutes/seconds parts and the easting,
            ' northing and zone, so each panel is filled from the same conversion.
            Dim ponto As GPS.UTM = New GPS.UTM(ptLat, ptLong)

            ' The DMS and decimal-degree preferences both use the DMS panel. Whichever panel is
            ' shown is moved to (2,3), so both panels occupy the same spot.
            Select Case gStructPreferencia.TipoCoordenadas
                Case frmPreference.TipoCoordenada.DMS, _
                     frmPreference.TipoCoordenada.DecimalDegrees
                    Dim loc As Point
                    loc.X = 2
                    loc.Y = 3
                    panDMS.Visible = True
                    panUTM.Visible = False
                    panDMS.Location = loc
                    Me.nUDM1LatGrau.Value = ponto.Latitude.Degrees
                    Me.nUDM1LatMinuto.Value = ponto.Latitude.Minutes
                    Me.nUDM1LatSegundo.Value = ponto.Latitude.Seconds
                    ' Mid keeps only the first letter of the direction name, so South becomes "S",
                    ' in the single-letter form the direction combo uses.
                    Me.cmbLat1Dir.SelectedItem = Mid(ponto.Latitude.Direction.ToString, 1, 1)
                    Me.nUDM1LongGrau.Value = ponto.Longitude.Degrees
                    Me.nUDM1LongMinuto.Value = ponto.Longitude.Minutes
                    Me.nUDM1LongSegundo.Value = ponto.Longitude.Seconds
                    Me.cmbLon1Dir.SelectedItem = Mid(ponto.Longitude.Direction.ToString, 1, 1)

                Case frmPreference.TipoCoordenada.UTM
                    Dim loc As Point
                    loc.X = 2
                    loc.Y = 3
                    panUTM.Location = loc
                    panUTM.Visible = True
                    panDMS.Visible = False
                    ' Setting a NumericUpDown Value outside its Minimum..Maximum raises
                    ' ArgumentOutOfRangeException.
                    Me.nUDEasting.Value = ponto.Easting
                    Me.nUDNorthing.Value = ponto.Northing
                    Me.nUDZone.Value = ponto.Zone
            End Select
            rsAmostra.Close()
        End If
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim IndexPonto As Integer

        Dim latitude As Single

        Dim longitude As Single

        Dim pos As New GpsToolsNET.Position()

        Dim rsAmostra As DAO.Recordset

        Dim strsSQL As String = String.Empty

        ' The same selection as on load finds the record to overwrite.
        IndexPonto = frmGraficoAquisicao.cmbNumPonto.SelectedItem

        latitude = 0

        longitude = 0

        strsSQL = "Select * From Amostragens Where " & "Index_Amostra = " & IndexPonto & ";"

        rsAmostra = gdbTrab.OpenRecordset(strsSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

        If Not rsAmostra.EOF Then
            ' Edit opens the DAO record for changes. They are committed only by Update after the
            ' Select, so an error path that closes first leaves the record unchanged.
            rsAmostra.Edit()

            Select Case gStructPreferencia.TipoCoordenadas
                Case frmPreference.TipoCoordenada.DMS, _
                     frmPreference.TipoCoordenada.DecimalDegrees

                    Try
                        ' The combo letter ("N"/"S", "E"/"W") gives the hemisphere, and the
                        ' numeric fields give magnitudes.
                        pos.SetLatitudeDMS(CDbl(nUDM1LatGrau.Value), CDbl(nUDM1LatMinuto.Value), CDbl(nUDM1LatSegundo.Value), CStr(cmbLat1Dir.SelectedItem))
                        pos.SetLongitudeDMS(CDbl(nUDM1LongGrau.Value), CDbl(nUDM1LongMinuto.Value), CDbl(nUDM1LongSegundo.Value), CStr(cmbLon1Dir.SelectedItem))

                        Dim latString As String = pos.LatitudeString()
                        Dim longString As String = pos.LongitudeString()

                        ' The grid is set from the sign of the latitude before Easting, Northing
                        ' and Zone are read, so a southern point gets southern UTM values.
                        If pos.LatitudeRads < 0 Then
                            pos.Grid = Grid.UTMSouth
                        Else
                            pos.Grid = Grid.UTMNorth
                        End If

                        ' Letters follow the sign. For example, a latitude of -23.5 stores "S"
                        ' with Latitude_Decimal -23.5. Decimals are rounded to 6 places and UTM
                        ' metres to 2.
                        rsAmostra.Fields("Latitude_Orientacao").Value = IIf(pos.Latitude < 0, "S", "N")
                        rsAmostra.Fields("Latitude_Decimal").Value = Math.Round(pos.Latitude, 6)
                        rsAmostra.Fields("Latitude_String").Value = latString
                        rsAmostra.Fields("Longitude_Orientacao").Value = IIf(pos.Longitude < 0, "W", "E")
                        rsAmostra.Fields("Longitude_Decimal").Value = Math.Round(pos.Longitude, 6)
                        rsAmostra.Fields("Longitude_String").Value = longString
                        rsAmostra.Fields("UTM_Easting").Value = Math.Round(pos.Easting, 2)
                        rsAmostra.Fields("UTM_Northing").Value = Math.Round(pos.Northing, 2)
                        rsAmostra.Fields("UTM_Zone").Value = pos.Zone
                    Catch ex As Exception
                        MsgBox("Erro! Favor verificar se os valores das coordenadas estão corretas. ", MsgBoxStyle.Critical)

                        rsAmostra.Close()
                        Exit Sub
                    End Try
                Case frmPreference.TipoCoordenada.UTM

                    Try
                        ' GPS.UTM takes northing first, then easting, then the zone as an integer.
                        Dim utm As New GPS.UTM(CDbl(nUDNorthing.Value), CDbl(nUDEasting.Value), CType(nUDZone.Value, Integer))
                        ' The hemisphere is set to South for every entry, so the typed northing is
                        ' read as a southern-hemisphere value.
                        utm.UTMLatitudeHemisphere = UTMLat.South
                        ' The direction enum is turned back into the letter SetLatitudeDMS
                        ' expects, which gives the same Position path as the DMS branch.
                        pos.SetLatitudeDMS(utm.Latitude.Degrees, utm.Latitude.Minutes, CDbl(utm.Latitude.Seconds), CType(IIf(utm.Latitude.Direction = CardinalDirection.South, "S", "N"), System.String))
                        pos.SetLongitudeDMS(utm.Longitude.Degrees, utm.Longitude.Minutes, CDbl(utm.Longitude.Seconds), CType(IIf(utm.Longitude.Direction = CardinalDirection.West, "W", "E"), System.String))

                        Dim latString As String = pos.LatitudeString()
                        Dim longString As String = pos.LongitudeString()

                        If pos.LatitudeRads < 0 Then
                            pos.Grid = Grid.UTMSouth
                        Else
                            pos.Grid = Grid.UTMNorth
                        End If

                        ' The same columns as in the DMS branch are written, so both input modes
                        ' leave the record in one consistent form.
                        rsAmostra.Fields("Latitude_Orientacao").Value = IIf(pos.Latitude < 0, "S", "N")
                        rsAmostra.Fields("Latitude_Decimal").Value = Math.Round(pos.Latitude, 6)
                        rsAmostra.Fields("Latitude_String").Value = latString
                        rsAmostra.Fields("Longitude_Orientacao").Value = IIf(pos.Longitude < 0, "W", "E")
                        rsAmostra.Fields("Longitude_Decimal").Value = Math.Round(pos.Longitude, 6)
                        rsAmostra.Fields("Longitude_String").Value = longString
                        rsAmostra.Fields("UTM_Easting").Value = Math.Round(pos.Easting, 2)
                        rsAmostra.Fields("UTM_Northing").Value = Math.Round(pos.Northing, 2)
                        rsAmostra.Fields("UTM_Zone").Value = pos.Zone
                    Catch ex As Exception
                        MsgBox("Erro! Favor verificar se os valores das coordenadas estão corretas. ", MsgBoxStyle.Critical)
                        rsAmostra.Close()
                        Exit Sub
                    End Try

            End Select
            ' Update commits all the field assignments made in the chosen branch.
            rsAmostra.Update()
            rsAmostra.Close()
        End If
        ' The form closes after a save and also when no record matched.
        Me.Close()
        ' frmAmostra is closed and shown again only if it was already open.
        If frmMain.MGE_CheckIsFormOpened("frmAmostra") = True Then
            frmAmostra.Close()
            frmAmostra.Show()
        End If
    End Sub
End Class
