' Edits the map markers held in the global array gStrucMarcadores and the isoline range, color and
' unit settings of the preferences window. Every marker button first saves the marker on screen:
' ExisteMarcadorDB picks between FunblnEditaMarcador, which updates the Marcador row, and
' FunblnNovoMarcador, which inserts the row and then updates it. Only when that save succeeds does
' the handler move through, grow or shrink the array and reload the controls, with lblIndex
' holding the slot shown. Color buttons go through FunCorEscolhida, while the range buttons show
' or hide up to four range groups. Other handlers rescale ranges on a unit change, refresh depth
' and grid labels, and load cross-validation results into global arrays before opening another
' form.
Option Strict Off
Option Explicit On

Imports GpsToolsNET

Partial Public Class frmPreference
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the marker controls into gStrucMarcadores(sintIndex), then writes the same values to
    ''' the Marcador row keyed by sintIndex. Returns True only when UpdateQuery reports at least one
    ''' row changed. If no shape or no direction is selected, it shows a message and returns False
    ''' before anything is written. Fields copied before that check stay changed in the array.
    ''' </summary>
    Public Function FunblnEditaMarcador(ByVal sintIndex As Integer) As Boolean
        Dim objMarcador As dsRanges.MarcadorDataTable
        Dim intReg As Integer
        Dim blnResult As Boolean = False
        Dim vStrColor As String
        Dim vLat_DMS, vLongDMS As String
        Dim objMarcadorTA As dsRangesTableAdapters.MarcadorTableAdapter = New dsRangesTableAdapters.MarcadorTableAdapter
        Dim newPosicao As Position = New Position()
        objMarcador = New dsRanges.MarcadorDataTable

        ' Each field is compared with the stored value before it is overwritten. This method only
        ' sets fblnReloadFrmIsolinha to True and never clears it, so one changed field is enough
        ' to flag a reload.
        If gStrucMarcadores(sintIndex).CorFundo <> picMar1Color.BackColor Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).CorFundo = picMar1Color.BackColor
        ' The color is stored as decimal "A,R,G,B" text. For example, opaque red becomes
        ' "255,255,0,0".
        vStrColor = gStrucMarcadores(sintIndex).CorFundo.A & "," & gStrucMarcadores(sintIndex).CorFundo.R & "," & _
             gStrucMarcadores(sintIndex).CorFundo.G & "," & gStrucMarcadores(sintIndex).CorFundo.B

        ' SelectedIndex -1 means no shape is chosen. The message text is entry 480, offset by
        ' gintLanguage.
        If cmbTipoMarc1.SelectedIndex = -1 Then
            MsgBox(GetStrings((480 + gintLanguage)), MsgBoxStyle.Critical)
            Exit Function
        End If

        If gStrucMarcadores(sintIndex).Forma <> cmbTipoMarc1.SelectedIndex Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Forma = cmbTipoMarc1.SelectedIndex

        If gStrucMarcadores(sintIndex).Texto <> txtStringMarc1.Text Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Texto = txtStringMarc1.Text

        If gStrucMarcadores(sintIndex).Lat_Grau <> nUDM1LatGrau.Value Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Lat_Grau = CType(nUDM1LatGrau.Value, Integer)
        If gStrucMarcadores(sintIndex).Lat_Min <> nUDM1LatMinuto.Value Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Lat_Min = CType(nUDM1LatMinuto.Value, Integer)
        If gStrucMarcadores(sintIndex).Lat_Seg <> CType(nUDM1LatSegundo.Value, Double) Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Lat_Seg = CType(nUDM1LatSegundo.Value, Double)
        ' With Option Strict Off this comparison is late-bound. An empty selection ends the method
        ' here, and longitude is left unsaved.
        If cmbLat1Dir.SelectedItem = Nothing Then
            MsgBox(GetStrings((481 + gintLanguage)), MsgBoxStyle.Critical)
            Exit Function
        End If
        If gStrucMarcadores(sintIndex).Lat_Dir <> cmbLat1Dir.SelectedItem Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Lat_Dir = cmbLat1Dir.SelectedItem
        ' LatDM is built by ConverteDMS_To_DM from the same three values that go into Position, so
        ' the stored degree-minute form and the DMS text always describe one input.
        gStrucMarcadores(sintIndex).LatDM = ConverteDMS_To_DM(CType(nUDM1LatGrau.Value, Integer), _
        CType(nUDM1LatMinuto.Value, Integer), CType(nUDM1LatSegundo.Value, Double))
        ' GpsToolsNET's Position formats the latitude, with its direction, as text. That text is
        ' kept in the array and also passed to the database below.
        newPosicao.SetLatitudeDMS(CType(nUDM1LatGrau.Value, Double), CType(nUDM1LatMinuto.Value, Double), CType(nUDM1LatSegundo.Value, Double), cmbLat1Dir.SelectedItem)
        vLat_DMS = newPosicao.LatitudeString(0)
        gStrucMarcadores(sintIndex).Lat_DMS = vLat_DMS

        If gStrucMarcadores(sintIndex).Long_Grau <> nUDM1LongGrau.Value Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Long_Grau = CType(nUDM1LongGrau.Value, Integer)
        If gStrucMarcadores(sintIndex).Long_Min <> nUDM1LongMinuto.Value Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Long_Min = CType(nUDM1LongMinuto.Value, Integer)
        If gStrucMarcadores(sintIndex).Long_Seg <> CType(nUDM1LongSegundo.Value, Double) Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Long_Seg = CType(nUDM1LongSegundo.Value, Double)
        If cmbLon1Dir.SelectedItem = Nothing Then
            MsgBox(GetStrings((482 + gintLanguage)), MsgBoxStyle.Critical)
            Exit Function
        End If
        If gStrucMarcadores(sintIndex).Long_Dir <> cmbLon1Dir.SelectedItem Then fblnReloadFrmIsolinha = True
        gStrucMarcadores(sintIndex).Long_Dir = cmbLon1Dir.SelectedItem
        ' The longitude follows the same steps as the latitude: degree-minute value, then DMS text
        ' through the same Position object.
        gStrucMarcadores(sintIndex).LonDM = ConverteDMS_To_DM(CType(nUDM1LongGrau.Value, Integer), _
                                CType(nUDM1LongMinuto.Value, Integer), CType(nUDM1LongSegundo.Value, Double))
        newPosicao.SetLongitudeDMS(CType(nUDM1LongGrau.Value, Double), CType(nUDM1LongMinuto.Value, Double), CType(nUDM1LongSegundo.Value, Double), cmbLon1Dir.SelectedItem)
        vLongDMS = newPosicao.LongitudeString(0)
        gStrucMarcadores(sintIndex).Long_DMS = vLongDMS

        If newPosicao.LatitudeRads < 0 Then
            newPosicao.Grid = Grid.SireguaHemisferioSul
        Else
            newPosicao.Grid = Grid.SireguaHemisferioNorte
        End If

        ' Argument order: the latitude parts, DM value and text; the longitude parts, DM value and
        ' text; the shape index, color text, label text, the enabled flag True, both directions,
        ' and finally sintIndex as the row key. The seconds are passed as the raw Decimal control
        ' values.
        intReg = objMarcadorTA.UpdateQuery(CType(nUDM1LatGrau.Value, Integer), CType(nUDM1LatMinuto.Value, Integer), _
                                      nUDM1LatSegundo.Value, gStrucMarcadores(sintIndex).LatDM, vLat_DMS, _
                                      CType(nUDM1LongGrau.Value, Integer), CType(nUDM1LongMinuto.Value, Integer), _
                                      nUDM1LongSegundo.Value, gStrucMarcadores(sintIndex).LonDM, _
                                      vLongDMS, cmbTipoMarc1.SelectedIndex, vStrColor, txtStringMarc1.Text, True, _
                                      gStrucMarcadores(sintIndex).Lat_Dir, gStrucMarcadores(sintIndex).Long_Dir, _
                                      sintIndex)

        ' A zero count means no row has key sintIndex. The callers then show an error and neither
        ' move nor resize the array.
        If intReg = 0 Then
            Exit Function
        End If

        blnResult = True

        objMarcador.Dispose()
        objMarcadorTA.Dispose()
        FunblnEditaMarcador = blnResult
    End Function

    ''' <summary>
    ''' Removes the Marcador row keyed by pintIndex through Delete_Marcador. Returns True only when
    ''' a row was deleted. The in-memory array is left for the caller to shrink.
    ''' </summary>
    Private Function funBlnDeletaMarcador(ByVal pintIndex As Short) As Boolean
        Dim objMarcador As dsRanges.MarcadorDataTable
        Dim intReg As Integer
        Dim blnResult As Boolean = False
        Dim objMarcadorTA As dsRangesTableAdapters.MarcadorTableAdapter = New dsRangesTableAdapters.MarcadorTableAdapter
        objMarcador = New dsRanges.MarcadorDataTable

        intReg = objMarcadorTA.Delete_Marcador(pintIndex)

        If intReg = 0 Then Exit Function

        blnResult = True

        objMarcador.Dispose()
        objMarcadorTA.Dispose()

        funBlnDeletaMarcador = blnResult

    End Function

    ''' <summary>
    ''' Prepares the controls for a new, blank marker slot, taking its color from pictExemplo. Both
    ''' combos are set to index 0, so the next save passes FunblnEditaMarcador's selection checks;
    ''' this assumes each combo has at least one item.
    ''' </summary>
    Private Sub LimparControlesMarcador()

        picMar1Color.BackColor = pictExemplo.BackColor

        cmbTipoMarc1.SelectedIndex = 0
        txtStringMarc1.Text = ""
        nUDM1LatGrau.Value = New Decimal(0)
        nUDM1LatMinuto.Value = New Decimal(0)
        nUDM1LatSegundo.Value = New Decimal(0)
        cmbLat1Dir.SelectedIndex = 0

        nUDM1LongGrau.Value = New Decimal(0)
        nUDM1LongMinuto.Value = New Decimal(0)
        nUDM1LongSegundo.Value = New Decimal(0)
        cmbLon1Dir.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Saves the marker in the last slot, which is the array's upper bound, and then appends an
    ''' empty slot. Example: with bounds 0..2, slot 2 is saved, the array becomes 0..3, lblIndex
    ''' shows 3 and the controls are cleared.
    ''' </summary>
    Private Sub cmdAdicionarMarc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdicionarMarc.Click
        Dim sIndex As Short
        Dim blnIncluiMarc As Boolean

        sIndex = gStrucMarcadores.GetUpperBound(0)
        blnIncluiMarc = False

        ' The Marcador row may not exist yet for a slot created only in memory, so the method
        ' chooses between update and insert-then-update.
        If ExisteMarcadorDB(sIndex) Then
            blnIncluiMarc = FunblnEditaMarcador(sIndex)
        Else
            blnIncluiMarc = FunblnNovoMarcador(sIndex)
        End If

        If Not blnIncluiMarc Then
            MsgBox(GetStrings((483 + gintLanguage)), MsgBoxStyle.Critical)
            Exit Sub
        Else
            sIndex = sIndex + 1
            ' Preserve keeps the existing markers. The new element holds the structure's default
            ' values until it is first saved.
            ReDim Preserve gStrucMarcadores(sIndex)
            ' The caption is text entry 252 followed by the new upper bound, which is the new slot
            ' number.
            gbMarc1.Text = GetStrings((252 + gintLanguage)) & " " & gStrucMarcadores.GetUpperBound(0)
            cmdRetirarMarc.Enabled = True
            lblIndex.Text = CStr(sIndex)
            LimparControlesMarcador()

        End If

    End Sub

    ''' <summary>
    ''' Saves the last slot so that its row exists, deletes that row, shrinks the array by one and
    ''' shows the new last slot. Example: with bounds 0..3, row 3 is deleted, the array becomes 0..2
    ''' and the controls load slot 2. At bound 0 the row is deleted, but the array keeps one element
    ''' and the remove button is disabled.
    ''' </summary>
    Private Sub cmdRetirarMarc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRetirarMarc.Click
        Dim sIndex As Short
        Dim blnIncluiMarc As Boolean
        Dim blnDeletaMarc As Boolean

        sIndex = gStrucMarcadores.GetUpperBound(0)
        blnIncluiMarc = False

        If ExisteMarcadorDB(sIndex) Then
            blnIncluiMarc = FunblnEditaMarcador(sIndex)
        Else
            blnIncluiMarc = FunblnNovoMarcador(sIndex)
        End If

        If Not blnIncluiMarc Then
            MsgBox(GetStrings((484 + gintLanguage)), MsgBoxStyle.Critical)
            Exit Sub
        Else
            ' The delete runs only after the save succeeded, and it uses the same index that was
            ' just saved.
            blnDeletaMarc = funBlnDeletaMarcador(sIndex)
            If Not blnDeletaMarc Then
                MsgBox(GetStrings((484 + gintLanguage)), MsgBoxStyle.Critical)
                Exit Sub
            Else
                'Reconfigura na memória
                If sIndex > 0 Then
                    sIndex = sIndex - 1
                Else
                    sIndex = 0
                End If
                ' Preserve keeps slots 0..sIndex. The dropped element exists only in memory now,
                ' because its row was deleted above.
                ReDim Preserve gStrucMarcadores(sIndex)
                gbMarc1.Text = GetStrings((252 + gintLanguage)) & " " & gStrucMarcadores.GetUpperBound(0)
                'Não existe marcador para o índice passado distorção =>
                If sIndex = 0 Then
                    cmdRetirarMarc.Enabled = False
                End If
                gbMarc1.Text = GetStrings((252 + gintLanguage)) & " " & CStr(sIndex)
                ' From here the controls are loaded from the array. Assigning a NumericUpDown a
                ' value outside its Minimum and Maximum throws ArgumentOutOfRangeException, so the
                ' stored values must fit the controls' limits.
                cmbTipoMarc1.SelectedIndex = gStrucMarcadores(sIndex).Forma
                txtStringMarc1.Text = gStrucMarcadores(sIndex).Texto
                nUDM1LatGrau.Value = gStrucMarcadores(sIndex).Lat_Grau
                nUDM1LatMinuto.Value = gStrucMarcadores(sIndex).Lat_Min
                nUDM1LatSegundo.Value = gStrucMarcadores(sIndex).Lat_Seg
                cmbLat1Dir.SelectedItem = gStrucMarcadores(sIndex).Lat_Dir

                nUDM1LongGrau.Value = gStrucMarcadores(sIndex).Long_Grau
                nUDM1LongMinuto.Value = gStrucMarcadores(sIndex).Long_Min
                nUDM1LongSegundo.Value = gStrucMarcadores(sIndex).Long_Seg
                cmbLon1Dir.SelectedItem = gStrucMarcadores(sIndex).Long_Dir
                picMar1Color.BackColor = gStrucMarcadores(sIndex).CorFundo
                lblIndex.Text = CStr(sIndex)
            End If

        End If

    End Sub

    Private Sub nUDRange1Min_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUDRange1Min.ValueChanged

    End Sub

    Private Sub cmbTipoMarc1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoMarc1.SelectedIndexChanged

    End Sub

    Private Sub cmbLat1Dir_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLat1Dir.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Handles the first depth trackbar. The label shows the trackbar value times the interval in
    ''' lblIntervalo, and CInt throws if that text is not numeric. The second depth is kept no
    ''' larger than the first. Example: with interval 50, first at 4 and second at 6, the first
    ''' label shows "200 mm", the second drops to 4 and also shows "200 mm".
    ''' </summary>
    Private Sub trbTimesOfRetry_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbICProfundidade1.Scroll
        Dim vIntValueOfMeasure As Integer

        vIntValueOfMeasure = CInt(lblIntervalo.Text)
        lblValorProfundidade1.Text = CStr(trbICProfundidade1.Value * vIntValueOfMeasure) & " mm"

        If trbICProfundidade2.Value > trbICProfundidade1.Value Then
            trbICProfundidade2.Value = trbICProfundidade1.Value
            lblValorProfundidade2.Text = CStr(trbICProfundidade2.Value * vIntValueOfMeasure) & " mm"
        End If
    End Sub
    ''' <summary>
    ''' Saves the marker at lblIndex, then shows the previous slot, stopping at 0. Example: at slot
    ''' 2 it saves slot 2 and shows slot 1; at slot 0 it saves and shows slot 0 again.
    ''' </summary>
    Private Sub cmdVoltar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVoltar.Click
        Dim pIntIndex As Integer
        Dim blnIncluiMarc As Boolean

        pIntIndex = CInt(lblIndex.Text)
        blnIncluiMarc = False

        If ExisteMarcadorDB(pIntIndex) Then
            blnIncluiMarc = FunblnEditaMarcador(pIntIndex)
        Else
            blnIncluiMarc = FunblnNovoMarcador(pIntIndex)
        End If

        If Not blnIncluiMarc Then
            MsgBox(GetStrings((485 + gintLanguage)), MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' A failed save has already returned above, so the position moves only after the current
        ' slot is stored.
        If pIntIndex = 0 Then
            pIntIndex = 0
        Else
            pIntIndex = pIntIndex - 1
        End If

        gbMarc1.Text = GetStrings((252 + gintLanguage)) & " " & CStr(pIntIndex)
        cmbTipoMarc1.SelectedIndex = gStrucMarcadores(pIntIndex).Forma

        txtStringMarc1.Text = gStrucMarcadores(pIntIndex).Texto

        nUDM1LatGrau.Value = gStrucMarcadores(pIntIndex).Lat_Grau
        nUDM1LatMinuto.Value = gStrucMarcadores(pIntIndex).Lat_Min
        nUDM1LatSegundo.Value = gStrucMarcadores(pIntIndex).Lat_Seg
        cmbLat1Dir.SelectedItem = gStrucMarcadores(pIntIndex).Lat_Dir

        nUDM1LongGrau.Value = gStrucMarcadores(pIntIndex).Long_Grau
        nUDM1LongMinuto.Value = gStrucMarcadores(pIntIndex).Long_Min
        nUDM1LongSegundo.Value = gStrucMarcadores(pIntIndex).Long_Seg
        cmbLon1Dir.SelectedItem = gStrucMarcadores(pIntIndex).Long_Dir

        picMar1Color.BackColor = gStrucMarcadores(pIntIndex).CorFundo
        lblIndex.Text = CStr(pIntIndex)

    End Sub

    ''' <summary>
    ''' Saves the marker at lblIndex, then shows the next slot, clamped at the array's upper bound.
    ''' Example: with bounds 0..3, slot 3 is saved and shown again.
    ''' </summary>
    Private Sub cmdAvancar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAvancar.Click

        Dim svarIndex As Integer
        Dim blnIncluiMarc As Boolean

        svarIndex = CInt(lblIndex.Text)
        blnIncluiMarc = False

        If ExisteMarcadorDB(svarIndex) Then
            blnIncluiMarc = FunblnEditaMarcador(svarIndex)
        Else
            blnIncluiMarc = FunblnNovoMarcador(svarIndex)
        End If

        If Not blnIncluiMarc Then
            MsgBox(GetStrings((485 + gintLanguage)), MsgBoxStyle.Critical)
            Exit Sub
        End If

        If svarIndex = gStrucMarcadores.GetUpperBound(0) Then
            svarIndex = gStrucMarcadores.GetUpperBound(0)
        Else
            svarIndex = svarIndex + 1
        End If

        gbMarc1.Text = GetStrings((252 + gintLanguage)) & " " & CStr(svarIndex)
        cmbTipoMarc1.SelectedIndex = gStrucMarcadores(svarIndex).Forma

        txtStringMarc1.Text = gStrucMarcadores(svarIndex).Texto

        nUDM1LatGrau.Value = gStrucMarcadores(svarIndex).Lat_Grau
        nUDM1LatMinuto.Value = gStrucMarcadores(svarIndex).Lat_Min
        nUDM1LatSegundo.Value = gStrucMarcadores(svarIndex).Lat_Seg
        cmbLat1Dir.SelectedItem = gStrucMarcadores(svarIndex).Lat_Dir

        nUDM1LongGrau.Value = gStrucMarcadores(svarIndex).Long_Grau
        nUDM1LongMinuto.Value = gStrucMarcadores(svarIndex).Long_Min
        nUDM1LongSegundo.Value = gStrucMarcadores(svarIndex).Long_Seg
        cmbLon1Dir.SelectedItem = gStrucMarcadores(svarIndex).Long_Dir

        picMar1Color.BackColor = gStrucMarcadores(svarIndex).CorFundo
        lblIndex.Text = CStr(svarIndex)

    End Sub

    ''' <summary>
    ''' Opens a color dialog that starts at the current color. On OK the color is rebuilt from its
    ''' ARGB parts; on Cancel the picture box keeps its color. The window is refreshed in both
    ''' cases.
    ''' </summary>
    Private Sub cmdPAmostrados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPAmostrados.Click
        Dim vobjFrmDialog As ColorDialog
        vobjFrmDialog = New ColorDialog
        vobjFrmDialog.AllowFullOpen = True
        vobjFrmDialog.Color = picPontosAmostrados.BackColor

        If vobjFrmDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim vcorSelecionada As Color
            vcorSelecionada = Color.FromArgb(vobjFrmDialog.Color.A, vobjFrmDialog.Color.R, vobjFrmDialog.Color.G, vobjFrmDialog.Color.B)
            picPontosAmostrados.BackColor = vcorSelecionada
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Escolhe a cor de pPicture como cmdPAmostrados_Click e devolve a cor que ela mostra.
    ''' </summary>
    Private Function FunCorEscolhida(ByVal pPicture As PictureBox) As Color
        Dim vobjFrmDialog As New ColorDialog
        vobjFrmDialog.AllowFullOpen = True
        vobjFrmDialog.Color = pPicture.BackColor

        If vobjFrmDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            pPicture.BackColor = Color.FromArgb(vobjFrmDialog.Color.A, vobjFrmDialog.Color.R, vobjFrmDialog.Color.G, vobjFrmDialog.Color.B)
        End If
        ' Released here: under Mono a dialog left to the finalizer fails when the program ends.
        vobjFrmDialog.Dispose()
        Me.Refresh()
        ' The method returns the picture box's color rather than the dialog's color, so a Cancel
        ' gives back the color already shown and the callers store an unchanged value.
        Return pPicture.BackColor
    End Function

    ' As cores das faixas ficam em gStrucGraficoIsolinhas, de onde cmdOk_Click as grava.
    Private Sub cmdCorRange1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCorRange1.Click
        gStrucGraficoIsolinhas.CorFundoRange1 = FunCorEscolhida(picColorRange1)
    End Sub

    Private Sub cmdCorRange2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCorRange2.Click
        gStrucGraficoIsolinhas.CorFundoRange2 = FunCorEscolhida(picColorRange2)
    End Sub

    Private Sub cmdCorRange3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCorRange3.Click
        gStrucGraficoIsolinhas.CorFundoRange3 = FunCorEscolhida(picColorRange3)
    End Sub

    Private Sub cmdCorRange4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCorRange4.Click
        gStrucGraficoIsolinhas.CorFundoRange4 = FunCorEscolhida(picColorRange4)
    End Sub

    ' FunblnEditaMarcador lê a cor do marcador de picMar1Color.
    Private Sub cmdCorMarc1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCorMarc1.Click
        ' The returned color is not needed here, because picMar1Color itself holds the choice
        ' until the next save.
        FunCorEscolhida(picMar1Color)
    End Sub

    ''' <summary>
    ''' Mostra a próxima faixa escondida (no máximo 4), com as regras de botões de frmPreference_Load.
    ''' A cor da nova faixa é a que a tela mostra.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The Else branch is reached only when ranges 1 to 3 are visible. It shows range 4 and
        ' disables add, which keeps a further click from landing there again.
        If Not gbRange1.Visible Then
            gbRange1.Visible = True
            gStrucGraficoIsolinhas.CorFundoRange1 = picColorRange1.BackColor
        ElseIf Not gbRange2.Visible Then
            gbRange2.Visible = True
            gStrucGraficoIsolinhas.CorFundoRange2 = picColorRange2.BackColor
        ElseIf Not gbRange3.Visible Then
            gbRange3.Visible = True
            gStrucGraficoIsolinhas.CorFundoRange3 = picColorRange3.BackColor
        Else
            gbRange4.Visible = True
            gStrucGraficoIsolinhas.CorFundoRange4 = picColorRange4.BackColor
            cmdAdd.Enabled = False
        End If
        cmdRetirar.Enabled = True
    End Sub

    ''' <summary>
    ''' Esconde a última faixa mostrada; com nenhuma, só resta adicionar.
    ''' </summary>
    Private Sub cmdRetirar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRetirar.Click
        ' Ranges are hidden from the highest down. The Else branch hides range 1 and disables
        ' remove, which ends the sequence.
        If gbRange4.Visible Then
            gbRange4.Visible = False
        ElseIf gbRange3.Visible Then
            gbRange3.Visible = False
        ElseIf gbRange2.Visible Then
            gbRange2.Visible = False
        Else
            gbRange1.Visible = False
            cmdRetirar.Enabled = False
        End If
        cmdAdd.Enabled = True
    End Sub

    Private Sub gbMarkLatitude_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbMarkLatitude.Enter

    End Sub

    Private Sub gbRange3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbRange3.Enter

    End Sub

    Private Sub lblRange1Min_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRange1Min.Click

    End Sub

    Private Sub nUDRange3Max_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nUDRange3Max.ValueChanged

    End Sub

    ''' <summary>
    ''' Only a result of -1 produces a message, using text entry 224 and caption entry 441. Any
    ''' other result is ignored.
    ''' </summary>
    Private Sub cls_CalcRP_Concluido(ByVal Resultado As Short) Handles cls_CalcRP.Concluido
        If Resultado = -1 Then
            MessageBox.Show(GetStrings((224 + gintLanguage)), GetStrings((441 + gintLanguage)), _
            MessageBoxButtons.OK, MessageBoxIcon.Error, _
            MessageBoxDefaultButton.Button1)
        End If
    End Sub
    Private Sub optGraus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGraus.CheckedChanged

    End Sub

    ''' <summary>
    ''' Keeps the second depth strictly below the first. Any value equal to or above the first is
    ''' reset to the first. Example: with the first at 4, dragging the second to 7 sets it to 4, and
    ''' with interval 50 the label shows "200 mm".
    ''' </summary>
    Private Sub trbICProfundidade2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbICProfundidade2.Scroll
        Dim vIntValueOfMeasure As Integer

        vIntValueOfMeasure = CInt(lblIntervalo.Text)

        If trbICProfundidade2.Value < trbICProfundidade1.Value Then
        Else
            trbICProfundidade2.Value = trbICProfundidade1.Value
        End If

        lblValorProfundidade2.Text = CStr(trbICProfundidade2.Value * vIntValueOfMeasure) & " mm"

    End Sub

    ''' <summary>
    ''' The first option change after loading only clears fblnComeFromLoad, so the values loaded for
    ''' the current unit are not rescaled. The flag is shared with optUnMPa_CheckedChanged, and
    ''' whichever handler fires first consumes it.
    ''' </summary>
    Private Sub optUnKg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUnKg.CheckedChanged
        If fblnComeFromLoad = True Then
            fblnComeFromLoad = False
            Exit Sub
        End If

        ' Radio buttons raise CheckedChanged on both the button losing the check and the one
        ' gaining it. Checking Checked makes only the newly chosen unit convert.
        If optUnKg.Checked = True Then
            lblUnidadePressao.Text = "Unidade: [kgf/cm2]"
            'Converte as variaveis auxiliares.........
            nUDRange1Min.Value = New Decimal(CType((nUDRange1Min.Value * 10.2), Double))
            nUDRange1Max.Value = New Decimal(CType((nUDRange1Max.Value * 10.2), Double))
            nUDRange2Min.Value = New Decimal(CType((nUDRange2Min.Value * 10.2), Double))
            nUDRange2Max.Value = New Decimal(CType((nUDRange2Max.Value * 10.2), Double))
            nUDRange3Min.Value = New Decimal(CType((nUDRange3Min.Value * 10.2), Double))
            nUDRange3Max.Value = New Decimal(CType((nUDRange3Max.Value * 10.2), Double))
            nUDRange4Min.Value = New Decimal(CType((nUDRange4Min.Value * 10.2), Double))
            nUDRange4Max.Value = New Decimal(CType((nUDRange4Max.Value * 10.2), Double))
            'Variaveis Locais armazenadas e mandadas para tela frmIsolinha Load
            gStrucUserRangesIC.Range1Min = (gStrucUserRangesIC.Range1Min * 10.2)
            gStrucUserRangesIC.Range1Max = (gStrucUserRangesIC.Range1Max * 10.2)
            gStrucUserRangesIC.Range2Min = (gStrucUserRangesIC.Range2Min * 10.2)
            gStrucUserRangesIC.Range2Max = (gStrucUserRangesIC.Range2Max * 10.2)
            gStrucUserRangesIC.Range3Min = (gStrucUserRangesIC.Range3Min * 10.2)
            gStrucUserRangesIC.Range3Max = (gStrucUserRangesIC.Range3Max * 10.2)
            gStrucUserRangesIC.Range4Min = (gStrucUserRangesIC.Range4Min * 10.2)
            gStrucUserRangesIC.Range4Max = (gStrucUserRangesIC.Range4Max * 10.2)
        End If
    End Sub

    ''' <summary>
    ''' Reverses optUnKg_CheckedChanged by dividing by 10.2; for example, 20.4 becomes 2. It uses
    ''' the same load-flag rule and the same check on Checked.
    ''' </summary>
    Private Sub optUnMPa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optUnMPa.CheckedChanged
        If fblnComeFromLoad = True Then
            fblnComeFromLoad = False
            Exit Sub
        End If

        If optUnMPa.Checked = True Then
            lblUnidadePressao.Text = "Unidade: [Mpa]"
            'Converte as variaveis auxiliares.........
            nUDRange1Min.Value = New Decimal(CType((nUDRange1Min.Value / 10.2), Double))
            nUDRange1Max.Value = New Decimal(CType((nUDRange1Max.Value / 10.2), Double))
            nUDRange2Min.Value = New Decimal(CType((nUDRange2Min.Value / 10.2), Double))
            nUDRange2Max.Value = New Decimal(CType((nUDRange2Max.Value / 10.2), Double))
            nUDRange3Min.Value = New Decimal(CType((nUDRange3Min.Value / 10.2), Double))
            nUDRange3Max.Value = New Decimal(CType((nUDRange3Max.Value / 10.2), Double))
            nUDRange4Min.Value = New Decimal(CType((nUDRange4Min.Value / 10.2), Double))
            nUDRange4Max.Value = New Decimal(CType((nUDRange4Max.Value / 10.2), Double))
            'Variaveis Locais
            gStrucUserRangesIC.Range1Min = (gStrucUserRangesIC.Range1Min / 10.2)
            gStrucUserRangesIC.Range1Max = (gStrucUserRangesIC.Range1Max / 10.2)
            gStrucUserRangesIC.Range2Min = (gStrucUserRangesIC.Range2Min / 10.2)
            gStrucUserRangesIC.Range2Max = (gStrucUserRangesIC.Range2Max / 10.2)
            gStrucUserRangesIC.Range3Min = (gStrucUserRangesIC.Range3Min / 10.2)
            gStrucUserRangesIC.Range3Max = (gStrucUserRangesIC.Range3Max / 10.2)
            gStrucUserRangesIC.Range4Min = (gStrucUserRangesIC.Range4Min / 10.2)
            gStrucUserRangesIC.Range4Max = (gStrucUserRangesIC.Range4Max / 10.2)
        End If
    End Sub

    ''' <summary>
    ''' Shows the X range as 0 to fsngMaxX and the step as the maximum divided by the number of
    ''' divisions. Example: a maximum of 100 with 4 divisions shows "25". fsngMaxX is filled by
    ''' FunBlnCalMaxXeMaxY. Single division by zero gives infinity, not an exception.
    ''' </summary>
    Private Sub nUDNumDivX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUDNumDivX.ValueChanged
        lblRangesXValue.Text = "0" & " - " & CStr(fsngMaxX)
        lblInterValueX.Text = CType(fsngMaxX / CSng(nUDNumDivX.Value), String)
    End Sub

    ''' <summary>
    ''' Same as the X handler, using fsngMaxY and nUDNumDivY. Example: a maximum of 300 with 3
    ''' divisions shows "100".
    ''' </summary>
    Private Sub nUDNumDivY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nUDNumDivY.ValueChanged
        lblRangesYValue.Text = "0" & " - " & CStr(fsngMaxY)
        lblInterValueY.Text = CType(fsngMaxY / CSng(nUDNumDivY.Value), String)
    End Sub

    Private Sub dgVCoord_CellValidated(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgVCoord.CellValidated

    End Sub

    ''' <summary>
    ''' Shows a fixed message when a typed value does not fit the column's type. The failing cell is
    ''' then selected and the grid redrawn, so the user sees which cell rejected the input.
    ''' </summary>
    Private Sub dgVCoord_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgVCoord.DataError
        Dim strMsg As String = ""

        MessageBox.Show("Tipo de dado incorreto para este campo!", "Valor não permitido.", MessageBoxButtons.OK)

        dgVCoord.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dgVCoord.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        dgVCoord.Rows(e.RowIndex).Cells(e.ColumnIndex).Selected = True
        dgVCoord.Refresh()
    End Sub

    ''' <summary>
    ''' Saves the current preferences first so the calculation uses them, then runs the
    ''' cross-validation in frmMain. The CrossValidation rows, sorted by UTM_Easting, are read into
    ''' two parallel arrays whose index i is the row's position.
    ''' </summary>
    Private Sub cmdCrossValidation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCrossValidation.Click
        Dim rs As DAO.Recordset
        Dim sqlSelect As String
        Dim i As Integer

        UpdatePrmPreferences()
        'Efetua o cálculo de Cross-validation
        frmMain.CalculaValidacaoCruzada()

        i = 0
        sqlSelect = "Select * From CrossValidation Order by UTM_Easting ASC;"
        rs = gdbTrab.OpenRecordset(sqlSelect, DAO.RecordsetTypeEnum.dbOpenDynaset)

        ' Both arrays are reset, so an empty table leaves them Nothing rather than holding the
        ' previous results.
        gCrossValidation_IC = Nothing
        gCrossValidation_IC_I = Nothing

        Do While Not rs.EOF
            ' Each row grows both arrays by one, keeping gCrossValidation_IC and
            ' gCrossValidation_IC_I the same length.
            ReDim Preserve gCrossValidation_IC(i)
            ReDim Preserve gCrossValidation_IC_I(i)

            gCrossValidation_IC(i) = rs.Fields("IC").Value
            gCrossValidation_IC_I(i) = rs.Fields("IC_I").Value
            i = i + 1
            rs.MoveNext()
        Loop

        rs.Close()
        frmCrossValidation.Show()
    End Sub

    Private Sub cmdVerDados_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVerDados.Click
        ' The preferences are saved first so the statistics form opens with the values on screen.
        UpdatePrmPreferences()
        FrmVerDadosStatistic.Show()
    End Sub
    ''' <summary>
    ''' True quando a tabela Marcador já tem a linha do marcador pIndex.
    ''' </summary>
    Private Function ExisteMarcadorDB(ByVal pIndex As Integer) As Boolean
        ' Opens a separate Jet connection to EvdaVia_Trab.mdb, built by appending the file name
        ' directly to gstrAppPath. Errors from Open or ExecuteScalar reach the calling button
        ' handler.
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb")
        Dim cmdMarc As New OleDb.OleDbCommand("SELECT COUNT(*) FROM Marcador WHERE Marcador = ?;", cn)

        ' OleDb binds parameters by position, so the "?" name has no effect; pIndex fills the only
        ' placeholder.
        cmdMarc.Parameters.AddWithValue("?", pIndex)
        cn.Open()
        ExisteMarcadorDB = CInt(cmdMarc.ExecuteScalar()) > 0
        cn.Close()
    End Function

    ''' <summary>
    ''' Cria a linha do marcador pIndex e grava nela os valores da tela, como FunblnEditaMarcador.
    ''' </summary>
    Private Function FunblnNovoMarcador(ByVal pIndex As Integer) As Boolean
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb")
        ' The insert sets only the key and Habilitado. FunblnEditaMarcador then fills every other
        ' column, so this method's result is the result of that update.
        Dim cmdMarc As New OleDb.OleDbCommand("INSERT INTO Marcador (Marcador, Habilitado) VALUES (?, True);", cn)

        cmdMarc.Parameters.AddWithValue("?", pIndex)
        cn.Open()
        cmdMarc.ExecuteNonQuery()
        cn.Close()
        ' If the update fails, the inserted row stays, so the next save of this slot takes the
        ' update path.
        FunblnNovoMarcador = FunblnEditaMarcador(pIndex)
    End Function

    ''' <summary>
    ''' Lê de Plot_MaxMin os limites da grade (1ª linha o mínimo, 2ª o máximo) e guarda os máximos
    ''' em fsngMaxX e fsngMaxY. False quando a grade ainda não foi calculada.
    ''' </summary>
    Private Function FunBlnCalMaxXeMaxY(ByRef pdblMaxX As Double, ByRef pdblMinX As Double, ByRef pdblMaxY As Double, ByRef pdblMinY As Double) As Boolean
        ' The function result stays False unless two rows are read. Example: a first row (0, 0)
        ' and a second row (500, 300) give minimums 0 and 0, fsngMaxX 500 and fsngMaxY 300. With
        ' fewer rows the maximum arguments keep their incoming values, and those values are copied
        ' to the fields.
        Dim rs As DAO.Recordset

        rs = gdbTrab.OpenRecordset("Plot_MaxMin", DAO.RecordsetTypeEnum.dbOpenDynaset)
        If Not rs.EOF Then
            pdblMinX = rs.Fields("Xm").Value
            pdblMinY = rs.Fields("Ym").Value
            rs.MoveNext()
            If Not rs.EOF Then
                pdblMaxX = rs.Fields("Xm").Value
                pdblMaxY = rs.Fields("Ym").Value
                FunBlnCalMaxXeMaxY = True
            End If
        End If
        rs.Close()
        fsngMaxX = CSng(pdblMaxX)
        fsngMaxY = CSng(pdblMaxY)
    End Function

    ''' <summary>
    ''' Atualiza os textos da janela que dependem do idioma.
    ''' </summary>
    Public Sub Sub_UpdateLanguage_frmPreference()
        ' Uses the same caption pattern as the navigation handlers, so the current slot number
        ' stays in the caption after a language change.
        Me.gbMarc1.Text = GetStrings(252 + gintLanguage) & " " & lblIndex.Text
    End Sub
End Class
