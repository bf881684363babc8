' Reads the application's INI file into global connection, timing and preference variables and
' rebuilds the four recent-file entries of the File menu from it. It also switches menu and
' toolbar items on or off, and shows the document's modified state. Sub_INISetup first makes sure
' the INI file exists by calling Sub_INISave. It then parses each "key = value" line, and finally
' compacts the history slots so entries whose files are gone drop out and later ones move up.
' Sub_IndicarMudanca keeps the save menu item, save toolbar button and status label in step with
' the modified flag held by gobjFileStatus.
#Region "Imports's"
Imports System.Windows.Forms
Imports System
Imports VB = Microsoft.VisualBasic
Imports Nevron.Chart
Imports Nevron.Chart.WinForm

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in two passes over the same global arrays. The read loop fills
    ''' gstrFileHistoryPath/gstrFileHistoryName and builds raw menu labels. The For loop then checks
    ''' each slot against the disk, numbers the survivors and closes gaps.
    ''' </summary>
    Public Sub Sub_INISetup()
        Dim lngTemp As Integer, lngTemp2 As Integer
        Dim intAux As Boolean
        Dim iINIFile As Short = 0
        Dim iINITemp As Short = 0
        Dim strINILine, strINIEXE As String
        Dim values() As Integer

        iINITemp = 0
        strINILine = ""
        strINIEXE = ""

        'Verifica se Ficheiro existe
        strINIEXE = Dir(gstrAppPath & gcstINIAppName & ".INI")

        ' Dir returns the bare file name when the file exists and an empty string when it does
        ' not, so a mismatch means the file is absent. Sub_INISave(True) then writes one, so the
        ' FileOpen below has a file to read.
        If StrComp(strINIEXE, gcstINIAppName & ".INI", CompareMethod.Text) <> 0 Then
            'Cria um FICHEIRO debaixo do PATH da Aplicacao
            Sub_INISave(True)
        End If

        ' The number comes from FreeFile and is released by the FileClose at the end of the
        ' method.
        iINIFile = FreeFile()

        'Abre o Ficheiro
        FileOpen(iINIFile, gstrAppPath & gcstINIAppName & ".INI", OpenMode.Input)

        Do While Not EOF(iINIFile)
            strINILine = LineInput(iINIFile)
            ' InStr gives the 1-based position of the first "=" or 0, so lines without "=" are
            ' skipped. The key is the trimmed text before the first "=" and the value is
            ' everything after it, so a value may itself contain "=".
            iINITemp = InStr(1, strINILine, "=")
            If iINITemp Then
                'obtem o tipo de parametro
                Select Case Trim(VB.Left(strINILine, iINITemp - 1))
                    Case "Connection Type"
                        Dim lngIniAux
                        lngIniAux = Val(Trim(Mid(strINILine, iINITemp + 1)))
                        ' Only 1 or 2 are kept; anything else falls back to 1. Val reads leading
                        ' digits, so "2x" gives 2 and text with no digits gives 0, which also
                        ' falls back to 1.
                        If lngIniAux > 0 And lngIniAux < 3 Then
                            gbytTipoConexao = lngIniAux
                        Else
                            gbytTipoConexao = 1 'COM PORT
                        End If
                    Case "Port"
                        'obtem o numero da porta
                        Dim lngIniAux
                        lngIniAux = Val(Trim(Mid(strINILine, iINITemp + 1)))
                        ' Only 1 to 3 are accepted; any other value leaves gstrNumPortaCom as it
                        ' was before the line was read.
                        If lngIniAux > 0 And lngIniAux < 4 Then
                            gstrNumPortaCom = lngIniAux
                        End If
                    Case "Time Out User"
                        Dim lngIniAux
                        lngIniAux = Val(Trim(Mid(strINILine, iINITemp + 1)))
                        ' No range check is made here; a blank or non-numeric value gives 0
                        ' through Val.
                        glngTimeOutUser = lngIniAux
                    Case "Times of Retry"
                        Dim lngIniAux
                        lngIniAux = Val(Trim(Mid(strINILine, iINITemp + 1)))
                        gbytNumRetrans = lngIniAux
                    Case "EN IP"
                        ' A blank address is ignored and the socket keeps its previous host. The
                        ' remote port is always set to 502, whatever the file says.
                        If Len(Trim(Mid(strINILine, iINITemp + 1))) <> 0 Then
                            gstrENIP = Mid(strINILine, iINITemp + 1)
                            gstrENIP = Trim(gstrENIP)
                            WskLANNETOR.RemoteHost = gstrENIP
                            gintENPort = 502
                            WskLANNETOR.RemotePort = gintENPort
                        End If

                    Case "RTS CTS TimeOut"
                        ' The trimmed text is assigned without Val, so it relies on VB's implicit
                        ' string-to-number conversion.
                        glngRTSCTSTimerOut = Trim(Mid(strINILine, iINITemp + 1))
                    Case "Type Coord"
                        gStructPreferencia.TipoCoordenadas = Trim(Mid(strINILine, iINITemp + 1))
                    Case "Monitor Period"
                    ' The key is recognised but its value is not used.
                    Case "File History Path 0"
                        ' A blank value leaves the slot's previous path in place.
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then gstrFileHistoryPath(0) = Trim(Mid(strINILine, iINITemp + 1))
                    Case "File History Name 0"
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then
                            gstrFileHistoryName(0) = Trim(Mid(strINILine, iINITemp + 1))

                            ' The label is only built when the name line is read, and only if the
                            ' path was already set by an earlier line. Example:
                            ' "C:\Data\Projects\" plus "survey01.dat" is 29 characters, over 23.
                            ' It becomes "C:\" & "..." & "rojects\survey01.dat", the last 20
                            ' characters.
                            If Len(gstrFileHistoryPath(0)) <> 0 And Len(gstrFileHistoryName(0)) <> 0 Then
                                If Len(gstrFileHistoryPath(0) & gstrFileHistoryName(0)) <= 23 Then
                                    mnuHistoryFilePath0.Text = gstrFileHistoryPath(0) & gstrFileHistoryName(0)
                                Else
                                    mnuHistoryFilePath0.Text = VB.Left(gstrFileHistoryPath(0), 3) & "..." & VB.Right(gstrFileHistoryPath(0) & gstrFileHistoryName(0), 20)
                                End If
                                mnuHistoryFilePath0.Visible = True
                            End If
                        End If
                    Case "File History Path 1"
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then gstrFileHistoryPath(1) = Trim(Mid(strINILine, iINITemp + 1))
                    Case "File History Name 1"
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then
                            gstrFileHistoryName(1) = Trim(Mid(strINILine, iINITemp + 1))

                            If Len(gstrFileHistoryPath(1)) <> 0 And Len(gstrFileHistoryName(1)) <> 0 Then
                                If Len(gstrFileHistoryPath(1) & gstrFileHistoryName(1)) <= 23 Then
                                    mnuHistoryFilePath1.Text = gstrFileHistoryPath(1) & gstrFileHistoryName(1)
                                Else
                                    mnuHistoryFilePath1.Text = VB.Left(gstrFileHistoryPath(1), 3) & "..." & VB.Right(gstrFileHistoryPath(1) & gstrFileHistoryName(1), 20)
                                End If
                                mnuHistoryFilePath1.Visible = True
                            End If
                        End If
                    Case "File History Path 2"
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then gstrFileHistoryPath(2) = Trim(Mid(strINILine, iINITemp + 1))
                    Case "File History Name 2"
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then
                            gstrFileHistoryName(2) = Trim(Mid(strINILine, iINITemp + 1))

                            If Len(gstrFileHistoryPath(2)) <> 0 And Len(gstrFileHistoryName(2)) <> 0 Then
                                If Len(gstrFileHistoryPath(2) & gstrFileHistoryName(2)) <= 23 Then
                                    mnuHistoryFilePath2.Text = gstrFileHistoryPath(2) & gstrFileHistoryName(2)
                                Else
                                    mnuHistoryFilePath2.Text = VB.Left(gstrFileHistoryPath(2), 3) & "..." & VB.Right(gstrFileHistoryPath(2) & gstrFileHistoryName(2), 20)
                                End If
                                mnuHistoryFilePath2.Visible = True
                            End If
                        End If
                    Case "File History Path 3"
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then gstrFileHistoryPath(3) = Trim(Mid(strINILine, iINITemp + 1))
                    Case "File History Name 3"
                        If Len(Trim((Mid(strINILine, iINITemp + 1)))) Then
                            gstrFileHistoryName(3) = Trim(Mid(strINILine, iINITemp + 1))

                            If Len(gstrFileHistoryPath(3)) <> 0 And Len(gstrFileHistoryName(3)) <> 0 Then
                                If Len(gstrFileHistoryPath(3) & gstrFileHistoryName(3)) <= 23 Then
                                    mnuHistoryFilePath3.Text = gstrFileHistoryPath(3) & gstrFileHistoryName(3)
                                Else
                                    mnuHistoryFilePath3.Text = VB.Left(gstrFileHistoryPath(3), 3) & "..." & VB.Right(gstrFileHistoryPath(3) & gstrFileHistoryName(3), 20)
                                End If
                                mnuHistoryFilePath3.Visible = True
                            End If
                        End If


                End Select
            End If
        Loop

        ' Second pass: a slot is kept only if its path plus name is non-empty and Dir finds the
        ' file. Otherwise its menu item is hidden and cleared, and later entries are shifted up
        ' into it.
        For lngTemp = 0 To 3
            If Len(gstrFileHistoryPath(lngTemp) & gstrFileHistoryName(lngTemp)) > 0 And _
                Dir(gstrFileHistoryPath(lngTemp) & gstrFileHistoryName(lngTemp)) <> "" Then

                Select Case lngTemp
                    Case 0
                        ' Prefixes the 1-based slot number, giving labels like "1.
                        ' C:\...rojects\survey01.dat".
                        mnuHistoryFilePath0.Text = lngTemp + 1 & ". " & mnuHistoryFilePath0.Text
                        mnuHistoryFilePath0.ToolTipText = gstrFileHistoryPath(lngTemp) & gstrFileHistoryName(lngTemp)
                        mnuHistoryFilePath0.Visible = True
                        ' The separator is shown as soon as any slot survives; it is not hidden
                        ' again in this method.
                        SepHistoryFilePath3.Visible = True
                    Case 1
                        mnuHistoryFilePath1.Text = lngTemp + 1 & ". " & mnuHistoryFilePath1.Text
                        mnuHistoryFilePath1.ToolTipText = gstrFileHistoryPath(lngTemp) & gstrFileHistoryName(lngTemp)
                        mnuHistoryFilePath1.Visible = True
                        SepHistoryFilePath3.Visible = True
                    Case 2
                        mnuHistoryFilePath2.Text = lngTemp + 1 & ". " & mnuHistoryFilePath2.Text
                        mnuHistoryFilePath2.ToolTipText = gstrFileHistoryPath(lngTemp) & gstrFileHistoryName(lngTemp)
                        mnuHistoryFilePath2.Visible = True
                        SepHistoryFilePath3.Visible = True
                    Case 3
                        mnuHistoryFilePath3.Text = lngTemp + 1 & ". " & mnuHistoryFilePath3.Text
                        mnuHistoryFilePath3.ToolTipText = gstrFileHistoryPath(lngTemp) & gstrFileHistoryName(lngTemp)
                        mnuHistoryFilePath3.Visible = True
                        SepHistoryFilePath3.Visible = True
                End Select
            Else
                Select Case lngTemp
                    Case 0
                        mnuHistoryFilePath0.Visible = False
                        mnuHistoryFilePath0.ToolTipText = ""
                        mnuHistoryFilePath0.Text = ""
                    Case 1
                        mnuHistoryFilePath1.Visible = False
                        mnuHistoryFilePath1.ToolTipText = ""
                        mnuHistoryFilePath1.Text = ""
                    Case 2
                        mnuHistoryFilePath2.Visible = False
                        mnuHistoryFilePath2.ToolTipText = ""
                        mnuHistoryFilePath2.Text = ""
                    Case 3
                        mnuHistoryFilePath3.Visible = False
                        mnuHistoryFilePath3.ToolTipText = ""
                        mnuHistoryFilePath3.Text = ""
                End Select

                ' Slot 3 has nothing after it to move up, so it is only cleared.
                If lngTemp < 3 Then
                    intAux = False
                    ' intAux ends True only if every slot from lngTemp through 2 is empty. In that
                    ' case nothing is shifted; a single non-empty slot stops the scan with intAux
                    ' False.
                    For lngTemp2 = lngTemp To 2
                        If Len(gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2)) = 0 Then
                            intAux = True
                        Else
                            intAux = False
                            Exit For
                        End If
                    Next lngTemp2

                    If Not intAux Then
                        ' Each later slot is copied one place up and its source set to Nothing, so
                        ' after the loop the last slot is empty. Labels for the moved entries are
                        ' rebuilt with the same 23-character rule but without the number prefix.
                        For lngTemp2 = lngTemp To 2
                            gstrFileHistoryPath(lngTemp2) = gstrFileHistoryPath(lngTemp2 + 1)
                            gstrFileHistoryName(lngTemp2) = gstrFileHistoryName(lngTemp2 + 1)
                            gstrFileHistoryPath(lngTemp2 + 1) = Nothing
                            gstrFileHistoryName(lngTemp2 + 1) = Nothing


                            If Len(gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2)) <= 23 Then
                                Select Case lngTemp2
                                    Case 0
                                        mnuHistoryFilePath0.Text = gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2)
                                    Case 1
                                        mnuHistoryFilePath1.Text = gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2)
                                    Case 2
                                        mnuHistoryFilePath2.Text = gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2)
                                    Case 3
                                        mnuHistoryFilePath3.Text = gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2)
                                End Select
                            Else
                                Select Case lngTemp2
                                    Case 0
                                        mnuHistoryFilePath0.Text = VB.Left(gstrFileHistoryPath(lngTemp2), 3) & "..." & VB.Right(gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2), 20)
                                    Case 1
                                        mnuHistoryFilePath1.Text = VB.Left(gstrFileHistoryPath(lngTemp2), 3) & "..." & VB.Right(gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2), 20)
                                    Case 2
                                        mnuHistoryFilePath2.Text = VB.Left(gstrFileHistoryPath(lngTemp2), 3) & "..." & VB.Right(gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2), 20)
                                    Case 3
                                        mnuHistoryFilePath3.Text = VB.Left(gstrFileHistoryPath(lngTemp2), 3) & "..." & VB.Right(gstrFileHistoryPath(lngTemp2) & gstrFileHistoryName(lngTemp2), 20)
                                End Select
                            End If
                        Next lngTemp2
                        ' Steps back one so the Next revisits the same index. That slot now holds
                        ' the entry that moved up, and it gets its existence check and number.
                        ' Example: slot 0 is missing and slot 1 exists. Slot 1 moves to 0, lngTemp
                        ' becomes -1, Next makes it 0, and that entry is shown as "1. ...".
                        If lngTemp < 3 Then lngTemp = lngTemp - 1
                    End If
                End If
            End If
        Next

        ' FileClose takes a parameter array of file numbers; a one-element array closes only the
        ' INI file opened above.
        ReDim values(0)
        values(0) = iINIFile
        FileClose(values)

    End Sub

    ''' <summary>
    ''' Passes pblnEnable for each listed menu item and toolbar button, and leaves the other
    ''' optional arguments at their defaults. The Isolinhas, IC_3D, RecortePoligono and Stat calls
    ''' name only a toolbar button.
    ''' </summary>
    Public Sub Sub_EnableMenusStart(ByVal pblnEnable As Boolean)
        sub_AjustaMenuToolBar(mnuFileClose, , pblnEnable)
        sub_AjustaMenuToolBar(mnuFilePrint, , pblnEnable, , _tbToolBar_Print, , pblnEnable)
        sub_AjustaMenuToolBar(mnuGrafico, , pblnEnable, , _tbToolBar_Grafico, , pblnEnable)
        sub_AjustaMenuToolBar(, , , , _tbToolBar_Isolinhas, , pblnEnable)
        sub_AjustaMenuToolBar(, , , , _tbToolBar_IC_3D, , pblnEnable)
        sub_AjustaMenuToolBar(, , , , _tbToolBar_RecortePoligono, , pblnEnable)
        sub_AjustaMenuToolBar(, , , , _tbToolBar_Stat, , pblnEnable)
        sub_AjustaMenuToolBar(mnuExportData, , pblnEnable, , _tbToolBar_Exportar, , pblnEnable)
        sub_AjustaMenuToolBar(mnuEquipamento, , pblnEnable)
    End Sub

    ''' <summary>
    ''' The save menu item, save button and status text are touched only when the flag actually
    ''' changes. Repeated calls with the same value skip that block. The status text is looked up at
    ''' 191 plus the gintLanguage offset.
    ''' </summary>
    Public Sub Sub_IndicarMudanca(Optional ByVal pblnFileChanged As Boolean = True)
        If gobjFileStatus.Modified <> pblnFileChanged Then
            gobjFileStatus.SetModifyFlag(pblnFileChanged, mnuFileSave, _tbToolBar_Save)
            If gobjFileStatus.Modified Then
                stBarLblStatusFileModify.Text = GetStrings(191 + gintLanguage)
            Else
                stBarLblStatusFileModify.Text = ""
            End If
        End If
        If gobjFileStatus.Modified Then
            ' A change made after a configuration download is recorded separately, and only while
            ' the document is modified.
            If gobjFileStatus.ConfigIsDownloaded Then gobjFileStatus.SetModifyAfterDwlFlag(True)
        Else

        End If
        ' Runs on every call, whatever value was passed, so each change indication clears the
        ' upload-modified flag.
        gobjFileStatus.SetUploadModifyFlag(False)
    End Sub

    Private Sub _tbToolBar_Online_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

End Class
