' Deletes a sample point and its acquisitions from the working Jet database and renumbers the
' rest. It also refreshes the language of every open form and tests whether a form is open by
' name. The form routines walk My.Application.OpenForms and use the default form instances,
' closing and reshowing some of them so they rebuild their content. Sample deletion runs four SQL
' statements in sequence on one connection, each gated on the row count of the one before. It then
' reopens the sample, polygon and acquisition-chart forms so they read the renumbered data.
Imports System.Data.OleDb
Imports FoundaStatFree22.Statistica2
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.Compatibility


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private mintAux As Integer

#Region "Subs Click do Toolbar e do menu  (arquivo e janela)"

    ''' <summary>
    ''' Dispatches on each open form's Name to that form's own language routine, followed by Refresh
    ''' or a data reload where the case calls for it. The about box and the isoline forms are only
    ''' flagged inside the loop and rebuilt after it, so no form is closed or opened while OpenForms
    ''' is being enumerated. Forms with no case, and frmWebBrowser, are left unchanged.
    ''' </summary>
    Public Sub Sub_UpdateLinguageForms()
        ' Esta sub atualiza o idioma de todos os forms abertos
        ' No caso dos formularios do Crystal Reports, o preview dos relatorios fica em branco
        Dim bln_FrmAbout, bln_Iso As Boolean
        Dim frmX As Form
        Dim strForm As String
        bln_FrmAbout = False
        bln_Iso = False
        For Each frmX In My.Application.OpenForms
            strForm = frmX.Name
            Select Case strForm
                Case "frmAboutBox"
                    frmAboutBox.sub_InicializaFrmAboutBox()
                    frmAboutBox.sub_UpdateLanguage_frmAbout()
                    frmAboutBox.Update()
                    bln_FrmAbout = True

                Case "frmAmostra"
                    frmAmostra.Sub_UpdateLanguage_frmAmostra()
                    frmAmostra.Refresh()

                Case "frmEquipamento"
                    frmEquipamento.Sub_UpdateLanguage_frmEquipamento()
                    frmEquipamento.Sub_LoadData()
                    frmEquipamento.Refresh()

                Case "frmGraficoAquisicao"
                    frmGraficoAquisicao.Sub_UpdateLanguage_frmGraficoAquisicao()
                    frmGraficoAquisicao.Refresh()

                Case "frmGraficoIsolinhas"
                    bln_Iso = True

                Case "frmMain" ' MDI

                    sub_UpdateLanguageMDI()

                Case "frmMirrorIsolinha"
                    bln_Iso = True

                Case "frmOnline"
                    frmOnline.Sub_UpdateLanguage_frmOnline()

                Case "frmPreference"

                    frmPreference.Sub_UpdateLanguage_frmPreference()
                    frmPreference.Refresh()

                Case "frmPrgBar"
                    frmPrgBar.sub_UpdateLanguage_frmPrgBar()
                    frmPrgBar.Refresh()

                Case "frmPrgProcessImage"
                    frmPrgProcessImage.sub_UpdateLanguage_frmPrgProcessImage()
                    frmPrgProcessImage.Refresh()

                Case "frmRelatorio"
                    frmRelatorio.sub_UpdateLanguage_frmRelatorio()
                    frmRelatorio.Refresh()

                Case "frmSplash"
                    frmSplash.sub_UpdateLanguage_frmSplash()
                    frmSplash.Refresh()

                Case "frmTestComm"
                    frmTestComm.sub_UpdateLanguage_frmTestComm()
                    frmTestComm.Refresh()

                Case "frmWebBrowser"

                Case "frmGraficoIC_3D"
                    frmGraficoIC_3D.Sub_UpdateLanguage_frmIC3D()
                    frmGraficoIC_3D.Refresh()
            End Select
        Next
        ' The about box is closed and shown again so it appears in the new language after its
        ' in-place update above.
        If bln_FrmAbout = True Then
            frmAboutBox.Close()
            frmAboutBox.Show()
            bln_FrmAbout = False
        End If

        ' Isoline windows get no in-place translation; the mirror form is closed and the isoline
        ' toolbar handler is called directly to build the charts again.
        If bln_Iso = True Then
            frmMirrorIsolinha.Close()
            _tbToolBar_Isolinhas_Click(_tbToolBar_Isolinhas, New System.EventArgs)
            bln_FrmAbout = False
        End If

    End Sub

#End Region

    Private Sub ToolsMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolsMenu.Click

    End Sub

    ''' <summary>
    ''' pintIndex is the one-based Index_Amostra of the point to remove, and pintTotalAmostras is
    ''' the count before removal; comparing them tells a final point from an intermediate one.
    ''' Example: with 5 samples, removing 3 deletes row 3 and its acquisitions, then rows 4 and 5
    ''' become 3 and 4 in both tables.
    ''' </summary>
    Public Sub Sub_ExcluiAmostra(ByVal pintIndex As Integer, ByVal pintTotalAmostras As Integer)
        ' Esta sub exclui a(s) amostragem(ns) referente(s) ao ponto escolhido, este pode ser intermedario ou final das amostragens
        Dim SQL As String = String.Empty
        Dim cnTeste As New OleDbConnection
        Dim cmdTemp As New OleDbCommand
        Dim int_RecordChanged As Integer = 0

        ' gstrAppPath is concatenated directly, so it must end with a path separator.
        cnTeste.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        cmdTemp.Connection = cnTeste

        cnTeste.Open()


        ' *** Deletando a amostragem selecionada
        cmdTemp.CommandText = "DELETE * FROM Amostragens Where Index_Amostra = " & pintIndex & ";"
        ' ExecuteNonQuery returns the affected row count; anything other than exactly one deleted
        ' sample, whether zero or a duplicated index, stops here with the error message.
        int_RecordChanged = cmdTemp.ExecuteNonQuery()

        If int_RecordChanged = 1 Then

            ' *** Deletando as aquisicoes
            cmdTemp.CommandText = "DELETE * FROM Aquisicoes Where Index_Amostra = " & pintIndex & ";"
            int_RecordChanged = cmdTemp.ExecuteNonQuery()

            ' A sample without acquisitions also goes on, so its successors are renumbered.
            If int_RecordChanged >= 0 Then

                ' *** Atualiza o indice das amostragens maiores que a deletada
                cmdTemp.CommandText = "UPDATE Amostragens SET Index_Amostra = Index_Amostra - 1 WHERE Index_Amostra >= " & pintIndex & ";"
                ' The deleted row is already gone, so >= pintIndex matches only later samples; a
                ' count of zero means the removed point was the last one.
                int_RecordChanged = cmdTemp.ExecuteNonQuery()


                If int_RecordChanged > 0 Then

                    ' *** Atualiza o indice das aquisicoes maiores que a deletada
                    cmdTemp.CommandText = "UPDATE Aquisicoes SET Index_Amostra = Index_Amostra - 1 WHERE Index_Amostra >= " & pintIndex & ";"
                    ' Acquisitions are renumbered only after at least one sample was, which keeps
                    ' Index_Amostra in step between the two tables.
                    int_RecordChanged = cmdTemp.ExecuteNonQuery()

                    If int_RecordChanged >= 0 Then

                        ' An open default instance is closed and shown again so it reloads the
                        ' renumbered samples.
                        If MGE_CheckIsFormOpened("frmAmostra") = True Then
                            frmAmostra.Close()
                            frmAmostra.Show()
                            frmMontaPoligono.Show()
                        Else
                            frmAmostra.Show()
                            frmMontaPoligono.Show()
                        End If

                        frmGraficoAquisicao.Close()
                        frmGraficoAquisicao.Show()
                        ' The combo is zero-based, so pintIndex - 1 selects the slot of the point
                        ' that took over the deleted number, e.g. position 2 after deleting point
                        ' 3.
                        frmGraficoAquisicao.cmbNumPonto.SelectedIndex = pintIndex - 1

                        Call Sub_IndicarMudanca(True)

                    Else
                        ' A zero count from the acquisitions is accepted above; this path is kept
                        ' for an unexpected count.
                        If pintTotalAmostras = pintIndex Then
                            If MGE_CheckIsFormOpened("frmAmostra") = True Then
                                frmAmostra.Close()
                                frmAmostra.Show()
                                frmMontaPoligono.Close()
                                frmMontaPoligono.Show()
                            Else
                                frmAmostra.Show()
                                frmMontaPoligono.Show()
                            End If

                            frmGraficoAquisicao.Close()
                            frmGraficoAquisicao.Show()
                            frmGraficoAquisicao.cmbNumPonto.SelectedIndex = pintIndex - 1

                            Call Sub_IndicarMudanca(True)
                        Else
                            MsgBox("Não foi possível excluir a amostra.", MsgBoxStyle.Critical)
                        End If
                    End If

                Else
                    ' Only the last point can leave no rows to renumber and still succeed;
                    ' deleting 5 of 5 passes here, while the same zero count for an intermediate
                    ' point is reported as a failure.
                    If pintTotalAmostras = pintIndex Then

                        If MGE_CheckIsFormOpened("frmAmostra") = True Then
                            frmAmostra.Close()
                            frmAmostra.Show()
                            frmMontaPoligono.Close()
                            frmMontaPoligono.Show()
                        Else
                            frmAmostra.Show()
                            frmMontaPoligono.Show()
                        End If

                        frmGraficoAquisicao.Close()
                        frmGraficoAquisicao.Show()
                        ' With the last point gone, the chart selects pintIndex - 2, the new final
                        ' point; e.g. position 3, point 4, after point 5 of 5 was deleted.
                        frmGraficoAquisicao.cmbNumPonto.SelectedIndex = pintIndex - 2

                        Call Sub_IndicarMudanca(True)
                    Else
                        MsgBox("Não foi possível excluir a amostra.", MsgBoxStyle.Critical)
                    End If
                End If
            Else
                MsgBox("Não foi possível excluir a amostra.", MsgBoxStyle.Critical)
            End If
        Else
            MsgBox("Não foi possível excluir a amostra.", MsgBoxStyle.Critical)
        End If

        ' Connection and command are released on every path that reaches the end of the sub.
        cnTeste.Close()
        cnTeste.Dispose()
        cmdTemp.Dispose()

    End Sub

    ''' <summary>
    ''' Scans the open forms for one whose Name equals pstrForm, returning True at the first match.
    ''' Otherwise it returns the False set up front, including when no form is open.
    ''' </summary>
    Public Function MGE_CheckIsFormOpened(ByVal pstrForm As String) As Boolean

        Dim theForm As Form

        MGE_CheckIsFormOpened = False

        For Each theForm In My.Application.OpenForms

            If theForm.Name = pstrForm Then
                Return True
            End If

        Next

    End Function

End Class
