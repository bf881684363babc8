' Saves the preference form's settings into application globals and the working database, and sets
' flags that tell the rest of the program what must be redrawn or recalculated.
' UpdatePrmPreferences runs top to bottom. It first writes the up to four visible interval ranges
' and their colours through a typed table adapter. It then handles grid divisions, coordinate
' type, the marker, depth-calculation choices, the pressure unit and the sample-point display,
' comparing each with its stored global before overwriting it. Each comparison has to come before
' its assignment, because a difference is what sets fblnReloadFrmIsolinha (only ever set to True
' here) or gblnEscolhaIC. When the form closes, its conn connection is closed.
Imports System.Data.OleDb
Partial Public Class frmPreference
    Inherits System.Windows.Forms.Form

    '******************************************************************************************************************
    'Purpose: Update Parameters Preference
    '******************************************************************************************************************
    Private Sub UpdatePrmPreferences()
        'ÚÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ¿
        '³                                       DECLARAÇÃO DE VARIÁVEIS & OBJETOS                                ³
        'ÀÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÙ
        'Strings
        Dim iStrSQL As String
        Dim strCorFundo As String

        Dim i As dsRanges.RangesGraficoIsolinhasDataTable
        Dim adp As dsRangesTableAdapters.RangesGraficoIsolinhasTableAdapter
        Dim iCommand As OleDbCommand
        Dim jConn As OleDbConnection

        'Boolean
        Dim iFlagExisteFiguraNoBD As Boolean
        Dim jblnRangeMudouWarning As Boolean

        'integer
        Dim jUnPressao As Integer
        Dim tmpIntIndex As Integer
        Dim iIntervalo As Integer
        Dim tmpIntX As Integer
        Dim tmpIntY As Integer
        Dim tmpIntMetodo As Integer
        Dim tmpOpcaoCalculoIC As Integer
        Dim tmpIntZona As Integer
        Dim tmpRegs As Integer
        Dim tmpIntPercent As Integer
        Dim iProfundidadeMinima As Integer
        Dim iOpcaoProfundidade As Integer
        Dim jOpcaoProfundidadePercent As Integer

        'Short 
        Dim tmpShortEncontrou As Short
        Dim ihh As Short

        ' With no file open nothing is saved; the form just closes and every global stays as it
        ' was.
        If Not gobjFileStatus.FileOpened Then
            Me.Close()
        Else
            'ÚÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ¿
            '³                                     INICIALIZAÇÃO DE VARIÁVEIS & OBJETOS                               ³
            'ÀÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÙ
            If frmMain.MGE_CheckIsFormOpened("frmCrossValidation") Then
                ' The cross-validation window is closed before any setting is changed.
                frmCrossValidation.Close()
            End If

            ' A fresh table and adapter are used for each save; both are closed and disposed once
            ' the range section ends.
            i = New dsRanges.RangesGraficoIsolinhasDataTable
            adp = New dsRangesTableAdapters.RangesGraficoIsolinhasTableAdapter

            'Preenche o DataSet com os Ranges
            adp.Fill(i)

            'Inicializa todos os registros para habilitado
            adp.Update_Hab_False(4)

            'Zera a string que ira armazenar a cor de fundo do Range
            strCorFundo = ""

            'Seleciona a aba
            tabGeral.SelectTab(tabRangesIC)

            'Verifica se foi alterado algum dos Ranges
            tmpShortEncontrou = 0
            ' Each visible group box counts as one defined range. For example, with groups 1 and 2
            ' visible and 3 and 4 hidden, the count ends at 2. Hidden ranges keep their old global
            ' values and database rows, apart from whatever Update_Hab_False did to them.
            If gbRange1.Visible Then
                tmpShortEncontrou = tmpShortEncontrou + 1
                'Se o ultimo valor deste Range nao e igual ao usuario quis, quer dizer que foi alterado
                If gStrucUserRangesIC.Range1Min <> nUDRange1Min.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                ' The old value has just been compared, so it can now be overwritten; swapping the
                ' two steps would stop the reload flag from ever seeing this change.
                gStrucUserRangesIC.Range1Min = nUDRange1Min.Value

                If gStrucUserRangesIC.Range1Max <> nUDRange1Max.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                gStrucUserRangesIC.Range1Max = nUDRange1Max.Value

                ' The colour is stored as the text "A,R,G,B". Opaque red, for example, becomes
                ' "255,255,0,0", and that text is compared as a string with the row's Cor column.
                strCorFundo = gStrucGraficoIsolinhas.CorFundoRange1.A & "," & gStrucGraficoIsolinhas.CorFundoRange1.R & "," & gStrucGraficoIsolinhas.CorFundoRange1.G & "," & gStrucGraficoIsolinhas.CorFundoRange1.B

                ' Rows are matched by position, so row 0 must be range 1. Rows(n) throws if the
                ' filled table holds fewer rows than the range number being saved.
                Dim jStrCorBD As String = i.Rows(0)("Cor")

                If jStrCorBD <> strCorFundo Then
                    fblnReloadFrmIsolinha = True
                End If

                'Update
                adp.UpdateQuery(1, gStrucUserRangesIC.Range1Min, gStrucUserRangesIC.Range1Max, strCorFundo, True, 1)
            End If

            If gbRange2.Visible Then
                tmpShortEncontrou = tmpShortEncontrou + 1
                'Se o ultimo valor deste Range nao e igual ao usuario quis, quer dizer que foi alterado
                If gStrucUserRangesIC.Range2Min <> nUDRange2Min.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                gStrucUserRangesIC.Range2Min = nUDRange2Min.Value

                If gStrucUserRangesIC.Range2Max <> nUDRange2Max.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                gStrucUserRangesIC.Range2Max = nUDRange2Max.Value

                strCorFundo = gStrucGraficoIsolinhas.CorFundoRange2.A & "," & gStrucGraficoIsolinhas.CorFundoRange2.R & "," & gStrucGraficoIsolinhas.CorFundoRange2.G & "," & gStrucGraficoIsolinhas.CorFundoRange2.B

                ' Same positional rule: row 1 belongs to range 2.
                Dim jStrCorBD As String = i.Rows(1)("Cor")

                If jStrCorBD <> strCorFundo Then
                    fblnReloadFrmIsolinha = True
                End If

                'Update
                adp.UpdateQuery(2, gStrucUserRangesIC.Range2Min, gStrucUserRangesIC.Range2Max, strCorFundo, True, 2)
            End If

            If gbRange3.Visible Then
                tmpShortEncontrou = tmpShortEncontrou + 1
                'Se o ultimo valor deste Range nao e igual ao usuario quis, quer dizer que foi alterado
                If gStrucUserRangesIC.Range3Min <> nUDRange3Min.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                gStrucUserRangesIC.Range3Min = nUDRange3Min.Value

                If gStrucUserRangesIC.Range3Max <> nUDRange3Max.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                gStrucUserRangesIC.Range3Max = nUDRange3Max.Value

                strCorFundo = gStrucGraficoIsolinhas.CorFundoRange3.A & "," & gStrucGraficoIsolinhas.CorFundoRange3.R & "," & gStrucGraficoIsolinhas.CorFundoRange3.G & "," & gStrucGraficoIsolinhas.CorFundoRange3.B

                ' Row 2 belongs to range 3.
                Dim jStrCorBD As String = i.Rows(2)("Cor")

                If jStrCorBD <> strCorFundo Then
                    fblnReloadFrmIsolinha = True
                End If
                'Update

                adp.UpdateQuery(3, gStrucUserRangesIC.Range3Min, gStrucUserRangesIC.Range3Max, strCorFundo, True, 3)
            End If

            If gbRange4.Visible Then
                tmpShortEncontrou = tmpShortEncontrou + 1
                'Se o ultimo valor deste Range nao e igual ao usuario quis, quer dizer que foi alterado
                If gStrucUserRangesIC.Range4Min <> nUDRange4Min.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                gStrucUserRangesIC.Range4Min = nUDRange4Min.Value

                If gStrucUserRangesIC.Range4Max <> nUDRange4Max.Value Then
                    fblnReloadFrmIsolinha = True
                End If

                gStrucUserRangesIC.Range4Max = nUDRange4Max.Value

                strCorFundo = gStrucGraficoIsolinhas.CorFundoRange4.A & "," & gStrucGraficoIsolinhas.CorFundoRange4.R & "," & gStrucGraficoIsolinhas.CorFundoRange4.G & "," & gStrucGraficoIsolinhas.CorFundoRange4.B

                ' Row 3 belongs to range 4, so a visible fourth range needs at least four rows in
                ' the table.
                Dim jStrCorBD As String = i.Rows(3)("Cor")

                If jStrCorBD <> strCorFundo Then
                    fblnReloadFrmIsolinha = True
                End If

                'Update
                adp.UpdateQuery(4, gStrucUserRangesIC.Range4Min, gStrucUserRangesIC.Range4Max, strCorFundo, True, 4)
            End If

            ' Showing or hiding a range counts as a change even when every visible value is the
            ' same.
            If gStructPreferencia.TotalDeRangesDefinidos <> tmpShortEncontrou Then
                fblnReloadFrmIsolinha = True
            End If

            gStructPreferencia.TotalDeRangesDefinidos = tmpShortEncontrou

            'ÚÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ¿
            '³                      PEGANDO OS NÚMEROS DAS DIVISÕES PARA A PLOTAGEM DOS GRÁFICOS (PNT/ISO/CURVAS)        ³
            'ÀÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÙ
            jblnRangeMudouWarning = False
            If gintQtdeDivX <> nUDNumDivX.Value Or gintQtdeDivY <> nUDNumDivY.Value Then
                jblnRangeMudouWarning = True
            End If
            ' The calculation grid divisions are stored whether or not they changed, and they do
            ' not set the isoline reload flag.
            gintQtdeDivX = nUDNumDivX.Value
            gintQtdeDivY = nUDNumDivY.Value

            'Incio relacionado ao numero de divisoes visuais do grafico.
            If gintDivVisualX <> nUDDivVisualX.Value Or gintDivVisualY <> nUDDivVisualY.Value Then
                fblnReloadFrmIsolinha = True
            End If

            ' The visual divisions are a separate pair from the calculation divisions; only these
            ' two force the isoline view to reload.
            gintDivVisualX = nUDDivVisualX.Value
            gintDivVisualY = nUDDivVisualY.Value
            'Fim relacionado ao numero de divisoes visuais do grafico.
            adp.Update(i)
            ' The adapter's connection is closed explicitly before the adapter is disposed.
            adp.Connection.Close()
            adp.Dispose()
            i.Dispose()

            ' The coordinate type from before this save is kept so the calculation-choice check
            ' further down can compare it with the new one.
            tmpOpcaoCalculoIC = gStructPreferencia.TipoCoordenadas
            ' The options map to codes 1 for degrees and 2 for metres, and anything else gives 3.
            ' Both branches store the code; only a change also sets the reload flag.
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

            'ÚÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ¿
            '³                          ACERTANDO/CRIANDO/VERIFICANDO MARCADORES PARA OBSERVSSI³
            'ÀÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÙ
            tmpIntIndex = lblIndex.Text
            ' tmpIntIndex comes from the label text through implicit conversion. If the marker
            ' exists it is edited, otherwise one is created and the isoline view is flagged for
            ' reload.
            iFlagExisteFiguraNoBD = False
            If ExisteMarcadorDB(tmpIntIndex) Then
                iFlagExisteFiguraNoBD = FunblnEditaMarcador(tmpIntIndex)
            Else
                fblnReloadFrmIsolinha = True
                iFlagExisteFiguraNoBD = FunblnNovoMarcador(tmpIntIndex)
            End If

            ' If the marker could not be stored, an error is shown and the method leaves here.
            ' Depth, pressure, sample points, area totals and the neighbour count are then left
            ' unsaved, and gblnEscolhaIC keeps its previous value.
            If Not iFlagExisteFiguraNoBD Then
                MsgBox(GetStrings(485 + gintLanguage), MsgBoxStyle.Critical)
                Exit Sub
            End If

            'ÚÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ¿
            '³         ACERTANDO A PROFUNDIDADE PARA CALCULOS                                                           ³
            'ÀÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÙ
            iProfundidadeMinima = trbICProfundidade1.Minimum * -1
            ' The depth track bars run over negative values, so the negation turns them into
            ' positive depths. A minimum of -100 and a value of -30, for example, give 100 and 30.
            iOpcaoProfundidade = trbICProfundidade1.Value * -1
            jOpcaoProfundidadePercent = trbICProfundidade2.Value * -1
            iIntervalo = lblIntervalo.Text
            tmpIntMetodo = 0

            ' Method codes: 0 for average, 1 for maximum, 2 for the remaining option.
            If optMedia.Checked = True Then
                tmpIntMetodo = 0
            Else
                If optMaximo.Checked = True Then
                    tmpIntMetodo = 1
                Else
                    tmpIntMetodo = 2
                End If
            End If

            ' These are zeroed before being handed to PegarDadosTabelaEscolha_IC. That read
            ' happens before AtualizaTabelaEscolha_IC writes the new choices, so the test below
            ' compares against what was stored before this save.
            tmpIntZona = 0
            tmpIntX = 0
            tmpIntY = 0
            tmpIntPercent = 0
            tmpRegs = 0
            Call frmMain.PegarDadosTabelaEscolha_IC(tmpIntZona, tmpIntX, tmpIntY, tmpIntPercent, tmpRegs)
            Call frmMain.AtualizaTabelaEscolha_IC(iProfundidadeMinima, tmpIntMetodo, iOpcaoProfundidade, jOpcaoProfundidadePercent, iIntervalo)

            ' tmpIntX is compared with the method and tmpIntY with the depth option.
            ' gintNumVizihos still holds the old neighbour count here because it is only assigned
            ' near the end, so moving that assignment above this test would hide a neighbour
            ' change.
            If (tmpOpcaoCalculoIC <> gStructPreferencia.TipoCoordenadas Or tmpIntX <> tmpIntMetodo Or iOpcaoProfundidade <> tmpIntY Or jOpcaoProfundidadePercent <> tmpIntPercent Or gintNumVizihos <> nUDMaxVizinhos.Value) Then
                gblnEscolhaIC = True
            Else
                gblnEscolhaIC = False
            End If
            'ÚÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄ¿
            '³                            ACERTANDO A PRESSÃO PADRÃO PARA CALCULO                                          ³
            'ÀÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÄÙ
            jUnPressao = 0
            ' Pressure unit codes: 1 for MPa, 2 for the kg option, and 1 when neither is checked.
            If optUnMPa.Checked Then
                jUnPressao = 1
            Else
                If optUnKg.Checked Then
                    jUnPressao = 2
                Else
                    jUnPressao = 1
                End If
            End If
            jblnRangeMudouWarning = False
            ' A unit change can only set gblnEscolhaIC to True; it never clears a True set by the
            ' test above.
            If gStructPreferencia.UnPressao <> jUnPressao Then
                gblnEscolhaIC = True
                gStructPreferencia.UnPressao = jUnPressao
                jblnRangeMudouWarning = True
            End If

            'Gravando a unidade de pressao
            jConn = New OleDb.OleDbConnection
            ' The working database file is opened directly through the Jet OLE DB provider using
            ' the application path, separately from the typed adapter used above.
            jConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
            jConn.Open()
            iCommand = New OleDbCommand
            iCommand.Connection = jConn

            ' The UPDATE has no WHERE clause, so it writes the unit code as quoted text into every
            ' row of UnidadePressao.
            iStrSQL = "UPDATE UnidadePressao" & _
                     " SET UnPressao = " & "'" & jUnPressao & "' ;"

            iCommand.CommandText = iStrSQL
            ihh = iCommand.ExecuteNonQuery
            iCommand.Dispose()
            ' ExecuteNonQuery returns the number of rows affected, so 0 means the table had no row
            ' to update. That case gets an error message, but the global unit has already been
            ' changed.
            If ihh = 0 Then
                MessageBox.Show(GetStrings(434 + gintLanguage), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            jConn.Close()
            jConn.Dispose()

            ' Only the first entry of gStrucPontosOriginais holds the enabled state and colour for
            ' the sample points.
            If gStrucPontosOriginais(0).Habilitado <> chkHabPAmostrados.Checked Then
                fblnReloadFrmIsolinha = True
            End If

            gStrucPontosOriginais(0).Habilitado = chkHabPAmostrados.Checked
            If gStrucPontosOriginais(0).Cor <> picPontosAmostrados.BackColor Then
                fblnReloadFrmIsolinha = True
            End If
            gStrucPontosOriginais(0).Cor = picPontosAmostrados.BackColor

            ' The four per-range area totals are set back to zero on every successful save.
            gStrucUserRangesIC.Range1TotalArea = 0
            gStrucUserRangesIC.Range2TotalArea = 0
            gStrucUserRangesIC.Range3TotalArea = 0
            gStrucUserRangesIC.Range4TotalArea = 0

            ' The neighbour count is stored only now, after the comparison above has used the old
            ' value.
            gintNumVizihos = nUDMaxVizinhos.Value

            ' The form ends on the division tab; the range tab was only selected while the ranges
            ' were being saved.
            tabGeral.SelectTab(tabNumDivXY)

        End If
    End Sub

    ''' <summary>
    ''' Closes the form-level conn connection when the form closes, whether or not a save happened.
    ''' </summary>
    Private Sub frmPreference_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        conn.Close()
    End Sub
End Class
