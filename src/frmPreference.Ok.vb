' Handles the OK button of the preferences form, copying edited values from the form's controls
' into shared global settings and saving the isoline ranges, pressure unit and grid settings to
' the working Access database. Each change is found by comparing a control with the global it
' replaces before overwriting it, which sets fblnReloadFrmIsolinha, blnPrefChanged,
' blnPrefChanged_IC or gblnEscolhaIC. If any of these flags is set, the user is told, the settings
' table is rewritten, polygon coordinates may be switched and every MDI child of frmMain is
' closed. An open acquisition chart is then refreshed, and when gblnEscolhaIC is set the
' background worker on frmMain is started before the form closes.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.Odbc

Partial Public Class frmPreference
    Inherits System.Windows.Forms.Form

#Region "Global Variablesd"

#End Region

    ''' <summary>
    ''' Order matters here: every comparison reads a global before it is overwritten, and the reload
    ''' flags must all be settled before the combined check that closes the charts.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim conDatabase As OleDb.OleDbConnection, cmdPressao As OleDb.OleDbCommand
        Dim dtsRangesIC As EvdaVia.dsRanges.RangesGraficoIsolinhasDataTable
        Dim dtaRangesIC As EvdaVia.dsRangesTableAdapters.RangesGraficoIsolinhasTableAdapter
        Dim strCorPreference As String, strCorSelecionada As String, strCorSelecionada1 As String, strCorSelecionada2 As String, strCorSelecionada3 As String
        Dim cmdtmp As OleDb.OleDbCommand
        Dim shtRangesDefinidos As Short, shtReturn As Short
        Dim frms() As Form
        Dim frm As Form
        Dim shtIndex As Short
        Dim shtResultado As Short, shtArrumaCoordenadas As Short
        Dim ex As Exception, strMsgErro As String
        Dim shtIndexPoligono As Short
        Dim blnPrefChanged As Boolean, blnPrefChanged_IC As Boolean
        Dim intPrefUnPressao As Integer

        Dim ProfundidadeZero As Integer, Profundidade1 As Integer, Profundidade2 As Integer, IntervaloIsolinhas As Integer, IntervaloIC As Integer, Tipo_IC As Integer
        Dim intProfundidade1Tab As Integer, intProfundidade2Tab As Integer
        Dim intNPonto As Integer, intTipo_Coor_Geo As Integer
        Dim blnReturn As Boolean

        Dim blnMudouDivAxis As Boolean
        Dim intTipoCoordenadas As Integer


        ' Without an open file nothing is saved and the form just closes.
        If Not gobjFileStatus.FileOpened Then
            Me.Close()
            Exit Sub
        End If

        ' A new table and adapter are made on each click. Fill loads the stored range rows, and
        ' Rows(n) is later read by position, so range 1 maps to row 0 through range 4 to row 3.
        dtsRangesIC = New dsRanges.RangesGraficoIsolinhasDataTable
        dtaRangesIC = New dsRangesTableAdapters.RangesGraficoIsolinhasTableAdapter

        '/*** Filling data adapter of Range table ***/
        dtaRangesIC.Fill(dtsRangesIC)
        ' This runs before the per-range UpdateQuery calls, so those calls, which pass True in
        ' their flag argument, are written last for the visible ranges.
        dtaRangesIC.Update_Hab_False(4)

        'Ranges Ic
        strCorPreference = ""

        tabGeral.SelectTab(tabRangesIC)
        shtRangesDefinidos = 0

        ' Each visible group box counts as one defined range. The stored color is rebuilt as an
        ' "A,R,G,B" string from gStrucGraficoIsolinhas and compared with the Cor column, so opaque
        ' red gives "255,255,0,0". Any min, max or color difference marks the isoline chart for
        ' reload.
        If gbRange1.Visible Then
            shtRangesDefinidos = shtRangesDefinidos + 1
            If gStrucUserRangesIC.Range1Min <> nUDRange1Min.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range1Min = CDbl(nUDRange1Min.Value)
            If gStrucUserRangesIC.Range1Max <> nUDRange1Max.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range1Max = CDbl(nUDRange1Max.Value)

            strCorPreference = gStrucGraficoIsolinhas.CorFundoRange1.A & "," & gStrucGraficoIsolinhas.CorFundoRange1.R & "," & gStrucGraficoIsolinhas.CorFundoRange1.G & "," & gStrucGraficoIsolinhas.CorFundoRange1.B
            strCorSelecionada1 = CStr(dtsRangesIC.Rows(0).Item("Cor"))
            If strCorSelecionada1 <> strCorPreference Then fblnReloadFrmIsolinha = True


            ' The range number is passed as both the first and last argument, along with the new
            ' min, max and color string.
            dtaRangesIC.UpdateQuery(1, gStrucUserRangesIC.Range1Min, gStrucUserRangesIC.Range1Max, strCorPreference, True, 1)
        End If
        If gbRange2.Visible Then
            shtRangesDefinidos = shtRangesDefinidos + 1
            If gStrucUserRangesIC.Range2Min <> nUDRange2Min.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range2Min = CDbl(nUDRange2Min.Value)
            If gStrucUserRangesIC.Range2Max <> nUDRange2Max.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range2Max = CDbl(nUDRange2Max.Value)

            strCorPreference = gStrucGraficoIsolinhas.CorFundoRange2.A & "," & gStrucGraficoIsolinhas.CorFundoRange2.R & "," & gStrucGraficoIsolinhas.CorFundoRange2.G & "," & gStrucGraficoIsolinhas.CorFundoRange2.B
            strCorSelecionada2 = CStr(dtsRangesIC.Rows(1).Item("Cor"))
            If strCorSelecionada2 <> strCorPreference Then fblnReloadFrmIsolinha = True

            dtaRangesIC.UpdateQuery(2, gStrucUserRangesIC.Range2Min, gStrucUserRangesIC.Range2Max, strCorPreference, True, 2)
        End If
        If gbRange3.Visible Then
            shtRangesDefinidos = shtRangesDefinidos + 1
            If gStrucUserRangesIC.Range3Min <> nUDRange3Min.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range3Min = CDbl(nUDRange3Min.Value)
            If gStrucUserRangesIC.Range3Max <> nUDRange3Max.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range3Max = CDbl(nUDRange3Max.Value)

            strCorPreference = gStrucGraficoIsolinhas.CorFundoRange3.A & "," & gStrucGraficoIsolinhas.CorFundoRange3.R & "," & gStrucGraficoIsolinhas.CorFundoRange3.G & "," & gStrucGraficoIsolinhas.CorFundoRange3.B
            strCorSelecionada3 = CStr(dtsRangesIC.Rows(2).Item("Cor"))
            If strCorSelecionada3 <> strCorPreference Then fblnReloadFrmIsolinha = True

            dtaRangesIC.UpdateQuery(3, gStrucUserRangesIC.Range3Min, gStrucUserRangesIC.Range3Max, strCorPreference, True, 3)
        End If
        If gbRange4.Visible Then
            shtRangesDefinidos = shtRangesDefinidos + 1
            If gStrucUserRangesIC.Range4Min <> nUDRange4Min.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range4Min = CDbl(nUDRange4Min.Value)
            If gStrucUserRangesIC.Range4Max <> nUDRange4Max.Value Then fblnReloadFrmIsolinha = True
            gStrucUserRangesIC.Range4Max = CDbl(nUDRange4Max.Value)

            strCorPreference = gStrucGraficoIsolinhas.CorFundoRange4.A & "," & gStrucGraficoIsolinhas.CorFundoRange4.R & "," & gStrucGraficoIsolinhas.CorFundoRange4.G & "," & gStrucGraficoIsolinhas.CorFundoRange4.B
            strCorSelecionada = CStr(dtsRangesIC.Rows(3).Item("Cor"))
            If strCorSelecionada <> strCorPreference Then fblnReloadFrmIsolinha = True

            dtaRangesIC.UpdateQuery(4, gStrucUserRangesIC.Range4Min, gStrucUserRangesIC.Range4Max, strCorPreference, True, 4)
        End If
        ' The count of visible ranges is compared with the stored total. For example, if ranges 1
        ' and 2 are visible the count is 2, and if the stored total was 3 the chart reloads.
        If gStructPreferencia.TotalDeRangesDefinidos <> shtRangesDefinidos Then fblnReloadFrmIsolinha = True
        gStructPreferencia.TotalDeRangesDefinidos = shtRangesDefinidos

        'Verifica se houve alteração na Quantidade de divisões em X e Y da grade
        blnPrefChanged = False
        blnMudouDivAxis = False
        ' A change in grid divisions sets both blnPrefChanged and blnMudouDivAxis, and the latter
        ' also forces recalculation further down. A change in the visual divisions below only
        ' reloads the chart.
        If gintQtdeDivX <> nUDNumDivX.Value Or gintQtdeDivY <> nUDNumDivY.Value Then
            blnPrefChanged = True
            blnMudouDivAxis = True
        End If
        gintQtdeDivX = CInt(nUDNumDivX.Value)
        gintQtdeDivY = CInt(nUDNumDivY.Value)

        If gintDivVisualX <> nUDDivVisualX.Value Or gintDivVisualY <> nUDDivVisualY.Value Then
            fblnReloadFrmIsolinha = True
        End If
        gintDivVisualX = CInt(nUDDivVisualX.Value)
        gintDivVisualY = CInt(nUDDivVisualY.Value)

        ' Pending row changes are pushed, then the connection is closed and both objects are
        ' disposed, so the range table cannot be read after this point.
        dtaRangesIC.Update(dtsRangesIC)
        dtaRangesIC.Connection.Close()
        dtaRangesIC.Dispose()
        dtsRangesIC.Dispose()

        ' The old coordinate type is kept because it is needed later to decide on recalculation
        ' and on swapping polygon coordinates.
        intTipoCoordenadas = gStructPreferencia.TipoCoordenadas

        ' optGraus maps to 1, optMetros to 2, and anything else to 3. Both branches assign the
        ' same value; the only difference is whether the reload flag is set.
        If optGraus.Checked Then
            If gStructPreferencia.TipoCoordenadas <> 1 Then
                fblnReloadFrmIsolinha = True
                gStructPreferencia.TipoCoordenadas = 1
            Else
                gStructPreferencia.TipoCoordenadas = 1
            End If
        ElseIf optMetros.Checked Then
            If gStructPreferencia.TipoCoordenadas <> 2 Then
                fblnReloadFrmIsolinha = True
                gStructPreferencia.TipoCoordenadas = 2
            Else
                gStructPreferencia.TipoCoordenadas = 2
            End If
        Else
            If gStructPreferencia.TipoCoordenadas <> 3 Then
                fblnReloadFrmIsolinha = True
                gStructPreferencia.TipoCoordenadas = 3
            Else
                gStructPreferencia.TipoCoordenadas = 3
            End If
        End If


        ' lblIndex holds the marker number. An existing marker is edited; otherwise a new one is
        ' created and the chart reloads. On failure a localized error is shown and the method
        ' exits early, so the range, grid and coordinate changes already made stay in place and
        ' the form stays open.
        intNPonto = CInt(lblIndex.Text)
        blnReturn = False

        If ExisteMarcadorDB(intNPonto) Then
            blnReturn = FunblnEditaMarcador(intNPonto)
        Else
            fblnReloadFrmIsolinha = True
            blnReturn = FunblnNovoMarcador(intNPonto)
        End If

        If Not blnReturn Then
            MsgBox(GetStrings(485 + gintLanguage), MsgBoxStyle.Critical)
            Exit Sub
        End If

        'Atualiza Tabela Isolinhas
        ProfundidadeZero = trbICProfundidade1.Minimum * -1

        Profundidade1 = trbICProfundidade1.Value * -1
        Profundidade2 = trbICProfundidade2.Value * -1

        ' The interval is parsed from the label's text with CInt, so text that is not numeric
        ' throws here.
        IntervaloIC = CInt(lblIntervalo.Text)

        ' Media maps to 0, Maximo to 1, and any other choice to 2.
        Tipo_IC = 0
        If optMedia.Checked Then
            Tipo_IC = 0
        ElseIf optMaximo.Checked Then
            Tipo_IC = 1
        Else
            Tipo_IC = 2
        End If

        ' These are zeroed and passed to PegarDadosTabelaEscolha_IC before
        ' AtualizaTabelaEscolha_IC writes the new values, so the comparison below sees the values
        ' the table held before this save.
        intNPonto = 0
        intTipo_Coor_Geo = 0
        intProfundidade1Tab = 0
        intProfundidade2Tab = 0
        IntervaloIsolinhas = 0

        Call frmMain.PegarDadosTabelaEscolha_IC(intNPonto, intTipo_Coor_Geo, intProfundidade1Tab, intProfundidade2Tab, IntervaloIsolinhas)

        Call frmMain.AtualizaTabelaEscolha_IC(ProfundidadeZero, Tipo_IC, Profundidade1, Profundidade2, IntervaloIC)

        'Muda o Thread caso as coordenas preference tenham mudado.
        If (intTipoCoordenadas <> gStructPreferencia.TipoCoordenadas) Or (intTipo_Coor_Geo <> Tipo_IC) Or (Profundidade1 <> intProfundidade1Tab) Or (Profundidade2 <> intProfundidade2Tab) Or (nUDMaxVizinhos.Value <> gintNumVizihos) Or blnMudouDivAxis Then
            ' Recalculation is requested if the coordinate type, IC type, either depth, the
            ' neighbour count or the grid divisions changed. gintNumVizihos is only overwritten
            ' near the end, so it still holds the old count here.
            gblnEscolhaIC = True
        Else
            gblnEscolhaIC = False
        End If

        'Pressão
        intPrefUnPressao = 0
        ' MPa maps to 1 and Kg to 2. When neither option is checked the unit falls back to 1.
        If optUnMPa.Checked Then
            intPrefUnPressao = 1
        ElseIf optUnKg.Checked Then
            intPrefUnPressao = 2
        Else
            intPrefUnPressao = 1
        End If

        blnPrefChanged_IC = False
        ' A pressure unit change forces recalculation. It also sets blnPrefChanged_IC, which makes
        ' an open acquisition chart close and reopen.
        If gStructPreferencia.UnPressao <> intPrefUnPressao Then
            gblnEscolhaIC = True
            gStructPreferencia.UnPressao = CShort(intPrefUnPressao)
            blnPrefChanged_IC = True
        End If

        'Update unidade pressao
        conDatabase = New OleDb.OleDbConnection
        conDatabase.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        conDatabase.Open()
        cmdPressao = New OleDb.OleDbCommand
        cmdPressao.Connection = conDatabase
        ' The UPDATE has no WHERE clause, so every row of UnidadePressao gets the unit. If no row
        ' is affected, a localized error is shown but the save continues.
        cmdPressao.CommandText = "UPDATE UnidadePressao SET UnPressao = '" & intPrefUnPressao & "' ;"
        shtReturn = CShort(cmdPressao.ExecuteNonQuery())
        cmdPressao.Dispose()

        If shtReturn = 0 Then
            MessageBox.Show(GetStrings(434 + gintLanguage), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        conDatabase.Close()
        conDatabase.Dispose()

        '//*** Pontos Amostrados ***//
        If gStrucPontosOriginais(0).Habilitado <> chkHabPAmostrados.Checked Then fblnReloadFrmIsolinha = True
        gStrucPontosOriginais(0).Habilitado = chkHabPAmostrados.Checked

        ' Element 0 of gStrucPontosOriginais holds the sampled-point visibility and color. Each is
        ' compared before it is overwritten, so a change in either reloads the chart.
        If gStrucPontosOriginais(0).Cor <> picPontosAmostrados.BackColor Then fblnReloadFrmIsolinha = True

        gStrucPontosOriginais(0).Cor = picPontosAmostrados.BackColor

        ' Any of the four flags triggers the notice that charts must be closed and reopened. It
        ' also marks the change on frmMain and rewrites the graph settings.
        If blnPrefChanged Or gblnEscolhaIC Or fblnReloadFrmIsolinha Or blnPrefChanged_IC Then
            MsgBox("Alguns parâmetros foram alterados. É necessário fechar o(s) gráfico(s) e abrí-lo(s) novamente.", MsgBoxStyle.Information)
            Call frmMain.Sub_IndicarMudanca(True)

            conDatabase.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"

            cmd.Connection = conDatabase
            conDatabase.Open()

            cmdtmp = New OleDb.OleDbCommand
            cmdtmp.Connection = conDatabase

            ' All rows are deleted before a single insert, so SettingsGraficoIsolinhas ends up
            ' with one row holding the current divisions and coordinate type, marked Concluido.
            cmdtmp.CommandText = "DELETE * From SettingsGraficoIsolinhas ;"
            shtResultado = CShort(cmdtmp.ExecuteNonQuery())

            cmdtmp.CommandText = "INSERT INTO SettingsGraficoIsolinhas (QtdeDivX, QtdeDivY, TipoCoordenadas," & _
            "Concluido) VALUES ( '" & gintQtdeDivX & "' ,'" & gintQtdeDivY & "', '" & gStructPreferencia.TipoCoordenadas & "', True );"

            shtResultado = CShort(cmdtmp.ExecuteNonQuery())
            cmdtmp.Dispose()
            conDatabase.Close()
            conDatabase.Dispose()

            If (intTipoCoordenadas <> gStructPreferencia.TipoCoordenadas) Or (intTipo_Coor_Geo <> Tipo_IC) Then

                shtArrumaCoordenadas = 0
                ' Polygon coordinates are swapped only between types 1 and 3. Going from 1 to 3
                ' copies the UTM fields into XCoord and YCoord, and going from 3 to 1 copies the
                ' DD fields. Any change involving type 2 leaves the polygon as it is, and so does
                ' a Nothing array.
                If intTipoCoordenadas = 1 And gStructPreferencia.TipoCoordenadas = 3 Then
                    If Not gStrDefPolingono Is Nothing Then
                        For shtIndexPoligono = 0 To gStrDefPolingono.Length - 1
                            gStrDefPolingono(shtIndexPoligono).YCoord = gStrDefPolingono(shtIndexPoligono).YCoordUTM
                            gStrDefPolingono(shtIndexPoligono).XCoord = gStrDefPolingono(shtIndexPoligono).XCoordUTM
                        Next
                    End If

                ElseIf intTipoCoordenadas = 3 And gStructPreferencia.TipoCoordenadas = 1 Then
                    If Not gStrDefPolingono Is Nothing Then
                        For shtIndexPoligono = 0 To gStrDefPolingono.Length - 1
                            gStrDefPolingono(shtIndexPoligono).YCoord = gStrDefPolingono(shtIndexPoligono).YCoordDD
                            gStrDefPolingono(shtIndexPoligono).XCoord = gStrDefPolingono(shtIndexPoligono).XCoordDD
                        Next
                    End If
                End If
            End If

            '//*** Fecha todos os forms ***//
            frms = frmMain.MdiChildren
            ' Every MDI child is closed. An exception from one Close is caught, so the loop still
            ' reaches the remaining forms.
            shtIndex = 0
            For Each frm In frms
                Try
                    frm.Close()
                Catch ex
                    strMsgErro = ""
                End Try
                shtIndex = shtIndex + 1
            Next
        End If

        ' The reload flags are cleared once they have been acted on, so the next save starts
        ' clean.
        fblnReloadFrmIsolinha = False
        blnPrefChanged = False

        ' If only other settings changed, the acquisition chart stays open and is refreshed below
        ' through its point selector.
        If frmMain.MGE_CheckIsFormOpened("frmGraficoAquisicao") = True Then
            If blnPrefChanged_IC = True Then
                frmGraficoAquisicao.Close()
                frmGraficoAquisicao.Show()
            End If

            Dim shtTemp As Short
            shtTemp = 0
            ' Setting the index to 0 and then back forces SelectedIndexChanged to fire, so the
            ' acquisition chart redraws with the new settings. When the saved index is already 0,
            ' index 1 is used instead, if the list has a second item.
            shtTemp = CShort(frmGraficoAquisicao.cmbNumPonto.SelectedIndex)
            If shtTemp = 0 And frmGraficoAquisicao.cmbNumPonto.Items.Count > 1 Then
                frmGraficoAquisicao.cmbNumPonto.SelectedIndex = 1
            Else
                frmGraficoAquisicao.cmbNumPonto.SelectedIndex = 0
            End If
            frmGraficoAquisicao.cmbNumPonto.SelectedIndex = shtTemp

            ' Types 1 and 2 get localized latitude and longitude labels, while type 3 uses
            ' Northing and Easting.
            Select Case gStructPreferencia.TipoCoordenadas

                Case 1, 2
                    frmGraficoAquisicao.lblLabelLatitude.Text = GetStrings(404 + gintLanguage)
                    frmGraficoAquisicao.lblLabelLongitude.Text = GetStrings(403 + gintLanguage)


                Case 3
                    frmGraficoAquisicao.lblLabelLatitude.Text = "Northing"
                    frmGraficoAquisicao.lblLabelLongitude.Text = "Easting"
            End Select
        End If

        blnPrefChanged_IC = False

        '#Sempre terá que calcular novamente as areas#'
        gStrucUserRangesIC.Range1TotalArea = 0
        gStrucUserRangesIC.Range2TotalArea = 0
        gStrucUserRangesIC.Range3TotalArea = 0
        gStrucUserRangesIC.Range4TotalArea = 0

        ' The neighbour count is stored only after the comparison that used the old value. The
        ' worker starts only when it is not already busy, so a save made during a run does not
        ' start a second run here.
        gintNumVizihos = CType(nUDMaxVizinhos.Value, Int16)
        If gblnEscolhaIC Then
            If Not frmMain.bgwThread_CalcRP.IsBusy Then frmMain.bgwThread_CalcRP.RunWorkerAsync()
        End If

        ' The form closes only when the marker save succeeded; the earlier exit skips this line.
        Me.Close()

    End Sub


End Class
