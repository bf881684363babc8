' Handles the main window's recent-file menu entries, the help command, MDI window arrangement and
' the Open command. Each of the four history handlers checks that its slot is filled and compares
' the slot with the open file. When they differ, it prompts to save if the current document has
' unsaved changes, clears the title and status bar, closes every MDI child, records the slot in
' gobjFileStatus and calls Funbln_OpenRecentFile. That function reads the slot number back from
' gobjFileStatus, so the handlers must set it before the call. The slots live in the shared arrays
' gstrFileHistoryPath and gstrFileHistoryName, indexed 0 to 3 here, and the open document is the
' single working database gdbTrab.
Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens history slot 0. When the slot is empty, it instead walks slots 0 to 3 while the menu
    ''' text is non-empty. For each slot it copies the next slot (index plus one, so up to slot 4)
    ''' down into the current one and prefixes the menu text with a number. It then leaves without
    ''' opening anything.
    ''' </summary>
    Private Sub mnuHistoryFilePath0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistoryFilePath0.Click
        Dim lintIndex As Integer
        Dim frmChildForm As Form
        Dim lblnFechar As Boolean
        Dim liS4_i As Integer
        Dim liS4_From As Integer
        Dim lintReturn As Integer

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Err_mnuHistoryFilePath0_Click

        ' Folder and name are concatenated, so the slot counts as empty only when both parts are
        ' empty.
        If Len(gstrFileHistoryPath(0) & gstrFileHistoryName(0)) = 0 Then
            For lintIndex = 0 To 3
                If Len(mnuHistoryFilePath0.Text) > 0 Then
                    gstrFileHistoryPath(lintIndex) = gstrFileHistoryPath(lintIndex + 1)
                    gstrFileHistoryName(lintIndex) = gstrFileHistoryName(lintIndex + 1)
                    mnuHistoryFilePath0.Text = CStr(lintIndex + 1) & ". " & mnuHistoryFilePath0.Text
                    mnuHistoryFilePath0.Visible = True
                End If
            Next
            Exit Sub
        End If

        '----------
        gobjFileStatus.RecentFileNo = 0
        ' The slot is marked here before the same-file comparison. It is set again below, after
        ' the child forms close and just before Funbln_OpenRecentFile reads it.
        gobjFileStatus.SetFileFromRecentFileList(True, 0)
        '----------

        If gobjFileStatus.FilePath <> (gstrFileHistoryPath(0) & gstrFileHistoryName(0)) Then
            ' Prompts only when a document is open and either was never saved or was saved and
            ' then modified. Choosing slot 0 while its file is already the open one skips all of
            ' this and only restores the cursor.
            If ((gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = False) Or _
                (gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = True And gobjFileStatus.Modified = True)) Then
                ' AbortRetryIgnore (2) plus OkCancel (1) adds up to YesNoCancel (3). Subtracting 2
                ' from the result maps Yes (6) to 4, No (7) to 5 and Cancel (2) to 0. So Yes saves
                ' first, Cancel abandons the switch, and No proceeds without saving.
                lintReturn = MsgBox(GetStrings(187 + gintLanguage), MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question) - 2
                Select Case lintReturn
                    Case 4
                        mnuFileSave_Click(mnuFileSave, New System.EventArgs())
                    Case 0
                        Exit Sub
                End Select
            End If

            ' The current document's UI is torn down before the new file is opened: menus are
            ' disabled, the change marker is cleared, the title returns to the bare application
            ' name and the status fields are emptied.
            Sub_EnableMenusStart(False)
            Sub_IndicarMudanca(False)
            Me.Text = "EvdaVia"
            stBarTitle.Text = Nothing
            stBarTitle.ToolTipText = Nothing
            stBarLblEquip.Text = Nothing
            stBarLblOnOff.Text = Nothing


            'Fecha todos os Forms
            For Each frmChildForm In Me.MdiChildren
                ' MdiChildren returns an array snapshot, so closing forms while enumerating it
                ' does not disturb the loop.
                frmChildForm.Close()
            Next


            gobjFileStatus.RecentFileNo = 0
            gobjFileStatus.SetFileFromRecentFileList(True, 0)

            ' When the slot's file no longer exists, the window is left in the cleared state set
            ' above, with no children open.
            lblnFechar = Funbln_OpenRecentFile()
        End If
        '--------------

        Cursor.Current = Cursors.Default
        Exit Sub

' Any error in the handler lands here and is shown to the user, and the open is abandoned part-way.
Err_mnuHistoryFilePath0_Click:
        Cursor.Current = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Opens the history slot named by gobjFileStatus.RecentFileNo. The chosen file is compacted
    ''' into EvdaVia_Trab.mdb in the application folder, and only that copy is opened and written.
    ''' No path assigns a result, so the function always returns False. A missing file changes
    ''' nothing here.
    ''' </summary>
    Function Funbln_OpenRecentFile() As Boolean
        Dim lintPos As Integer
        Dim lintGuardaPath As String
        Dim lconA As String
        Dim lconB As String
        Dim lintIndex As Integer
        Dim lbldbconsTemp As String
        Dim lstrFilePath As String
        Dim lbooFileFromRecentFileList As Boolean
        Dim lintRecentFileNo As Integer
        Dim lstrFileName As String
        Dim lintContaPoint As Integer
        Dim larrSplitPath() As String
        Dim lintLastPoint As Short
        Dim lstrPath As String
        Dim lstrNome As String
        Dim lstrNomeFinal As String
        Dim lrdsInfo As DAO.Recordset

        Cursor.Current = Cursors.WaitCursor

        ' Both values come from gobjFileStatus, so the caller sets them first through RecentFileNo
        ' and SetFileFromRecentFileList. When the flag is False nothing is opened and only the
        ' cursor is reset.
        lbooFileFromRecentFileList = gobjFileStatus.FileFromRecentFileList
        lintRecentFileNo = gobjFileStatus.RecentFileNo

        If lbooFileFromRecentFileList = True Then

            lstrFileName = gstrFileHistoryPath(lintRecentFileNo) & gstrFileHistoryName(lintRecentFileNo)

            If My.Computer.FileSystem.FileExists(gstrFileHistoryPath(lintRecentFileNo) & gstrFileHistoryName(lintRecentFileNo)) = True Then

                ' The path is recorded as the current file before any step that can fail, so the
                ' window title built below shows it.
                lstrFilePath = lstrFileName
                gobjFileStatus.FilePath = lstrFilePath

                lbldbconsTemp = gstrAppPath & "EvdaVia_Trab.mdb"
                ' Dir returns the bare file name when the working copy already exists and an empty
                ' string otherwise. That result decides the delete further down.
                lconA = Dir(gstrAppPath & "EvdaVia_Trab.mdb")

                ' The last piece after splitting on both slash kinds is the display name. For
                ' C:\Data\road.pnt the pieces are C:, Data and road.pnt, so the status bar shows
                ' road.pnt.
                larrSplitPath = lstrFileName.Split("\"c, "/"c)
                lintLastPoint = larrSplitPath.GetUpperBound(0)
                lstrNome = larrSplitPath(lintLastPoint)
                stBarTitle.Text = lstrNome
                stBarTitle.ToolTipText = lstrNome
                Me.Text = "EvdaVia [" & gobjFileStatus.FilePath & "]"

                lstrPath = ""
                ' Every piece but the last is rejoined with backslashes, giving the folder with a
                ' trailing separator. In the example that is C:\Data\, the form Sub_AddFileHistory
                ' receives below.
                For lintContaPoint = 0 To larrSplitPath.GetUpperBound(0) - 1
                    lstrPath = lstrPath & larrSplitPath(lintContaPoint) & "\"
                Next lintContaPoint

                larrSplitPath = lstrNome.Split(".")
                lstrNomeFinal = larrSplitPath(0)

                ' When this check fails, the function returns before gdbTrab is closed. The
                ' previous working database stays open, while the UI reset done by the caller
                ' remains.
                If FunBln_CorrigeArquivoAberto(lstrFileName) = False Then
                    Cursor.Current = Cursors.Default
                    Exit Function
                End If

                'Fecha a base de dados da aplicação
                gdbTrab.Close()

                ' The old working copy has to be removed before compacting, because DAO's
                ' CompactDatabase fails when the destination file already exists. Closing gdbTrab
                ' just above releases its lock on that file.
                If StrComp(lconA, "EvdaVia_Trab.mdb", vbTextCompare) = 0 Then
                    Kill(gstrAppPath & "EvdaVia_Trab.mdb")
                End If

                'Cria uma Copia do Ficheiro para Base de Trabalho do EvdaVia
                DAODBEngine_definst.CompactDatabase(lstrFilePath, lbldbconsTemp)
                lbldbconsTemp = gstrAppPath & "EvdaVia_Trab.mdb"
                ' The shared gdbTrab handle, read by the rest of the program, now points at the
                ' new copy, and every write below goes through it.
                gdbTrab = DAODBEngine_definst.OpenDatabase(lbldbconsTemp)

                ' The opened and saved flags, together with the cleared change marker, mark the
                ' fresh copy as matching the file it came from.
                gobjFileStatus.FileOpened = True
                Sub_EnableMenusStart(True)

                gobjFileStatus.FileSaved = True
                Sub_IndicarMudanca(False)

                'Inicialização dos Indices
                Try
                    ' Any error here is swallowed, for example when the table already has a
                    ' primary key, so opening continues either way.
                    gdbTrab.Execute("ALTER TABLE Amostragens ADD PRIMARY KEY (Index_Amostra)")
                Catch excError As Exception
                End Try

                'Actualização Versão Executável Corrente
                lrdsInfo = gdbTrab.OpenRecordset("Information", DAO.RecordsetTypeEnum.dbOpenDynaset)
                ' AddNew appends a row on every open rather than updating an existing one. The
                ' table gains one row per open, holding the running executable's version and the
                ' current time.
                lrdsInfo.AddNew()
                lrdsInfo.Fields("VersionMajor").Value = My.Application.Info.Version.Major
                lrdsInfo.Fields("VersionMinor").Value = My.Application.Info.Version.Minor
                lrdsInfo.Fields("VersionBuild").Value = My.Application.Info.Version.Build
                lrdsInfo.Fields("Revision").Value = My.Application.Info.Version.Revision
                lrdsInfo.Fields("Data").Value = Date.Now
                lrdsInfo.Update()
                lrdsInfo.Close()

                ' The untitled placeholder file in the application folder is kept out of the
                ' history. Any other file is passed as folder plus name.
                If (lstrFileName <> gstrAppPath & gcstDNUntitled & ".pnt") Then
                    Sub_AddFileHistory(lstrPath, lstrNome)
                End If

                sub_AjustaMenuToolBar(Me.mnuFileSaveAs, , True, , , , , )

                gobjFileStatus.FileOpened = True
                gobjFileStatus.FileSaved = True

                ' Modified is not reset in this function, so the status label reflects whatever
                ' the flag held before the open.
                If gobjFileStatus.Modified Then
                    stBarLblStatusFileModify.Text = GetStrings(191 + gintLanguage)
                Else
                    stBarLblStatusFileModify.Text = ""
                End If

                ' These calls run only after gdbTrab points at the new copy, so they read the
                ' opened file's data.
                MDB_FunIntGetDataBDPoligono()
                Sub_AtualizaVariaveis()

                sub_AjustaMenuToolBar(Me.mnuGrafico, , False, , Me._tbToolBar_Grafico, , False, )

                'Carregar a Janela Amostras 
                frmAmostra.Show()
                frmAmostra.WindowState = FormWindowState.Normal

            End If

        End If

        Cursor.Current = Cursors.Default

    End Function

    ''' <summary>
    ''' Compares folder and name against slots 0 to 3 and returns True at the first slot where both
    ''' match exactly. Returns False when no slot matches.
    ''' </summary>
    Private Function Funbln_FileinRecentList(ByVal pintRecentFileNo As Integer, ByVal pstrFilePath As String, ByVal pstrFileName As String) As Boolean
        Dim lintIndex As Integer

        For lintIndex = 0 To 3
            If pstrFilePath = gstrFileHistoryPath(lintIndex) And pstrFileName = gstrFileHistoryName(lintIndex) Then
                pintRecentFileNo = lintIndex
                Return True
            End If
        Next
        pintRecentFileNo = -1
        Return False
    End Function

    ''' <summary>
    ''' Same flow as slot 0, shifted to slot 1. Its empty-slot loop runs over slots 1 to 3 and reads
    ''' up to slot 4.
    ''' </summary>
    Private Sub mnuHistoryFilePath1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistoryFilePath1.Click
        Dim lintIndex As Integer
        Dim frmChildForm As Form
        Dim lblnFechar As Boolean
        Dim liS4_i As Integer
        Dim liS4_From As Integer
        Dim lintReturn As Integer

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Err_mnuHistoryFilePath1_Click

        lintIndex = 0
        If Len(gstrFileHistoryPath(1) & gstrFileHistoryName(1)) = 0 Then
            For lintIndex = 1 To 3
                If Len(mnuHistoryFilePath1.Text) > 0 Then
                    gstrFileHistoryPath(lintIndex) = gstrFileHistoryPath(lintIndex + 1)
                    gstrFileHistoryName(lintIndex) = gstrFileHistoryName(lintIndex + 1)
                    mnuHistoryFilePath1.Text = CStr(lintIndex + 1) & ". " & mnuHistoryFilePath1.Text
                    mnuHistoryFilePath1.Visible = True
                End If
            Next
            Exit Sub
        End If

        '----------
        gobjFileStatus.RecentFileNo = 1
        gobjFileStatus.SetFileFromRecentFileList(True, 1)
        '----------

        If gobjFileStatus.FilePath <> (gstrFileHistoryPath(1) & gstrFileHistoryName(1)) Then
            If ((gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = False) Or _
                (gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = True And gobjFileStatus.Modified = True)) Then
                lintReturn = MsgBox(GetStrings(187 + gintLanguage), MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question) - 2
                Select Case lintReturn
                    Case 4
                        mnuFileSave_Click(mnuFileSave, New System.EventArgs())
                    Case 0
                        Exit Sub
                End Select
            End If
            Sub_EnableMenusStart(False)
            Sub_IndicarMudanca(False)
            Me.Text = "EvdaVia"
            stBarTitle.Text = Nothing
            stBarTitle.ToolTipText = Nothing
            stBarLblEquip.Text = Nothing
            stBarLblOnOff.Text = Nothing
            'Fecha todos os Forms
            For Each frmChildForm In Me.MdiChildren
                frmChildForm.Close()
            Next


            gobjFileStatus.RecentFileNo = 1
            gobjFileStatus.SetFileFromRecentFileList(True, 1)

            lblnFechar = Funbln_OpenRecentFile()
        End If
        Cursor.Current = Cursors.Default
        Exit Sub

' Errors end this handler without any message, unlike slot 0's handler.
Err_mnuHistoryFilePath1_Click:
        Exit Sub

    End Sub

    ''' <summary>
    ''' Slot 2 variant. Unlike the other handlers, it sets RecentFileNo only just before the open,
    ''' not before the same-file comparison.
    ''' </summary>
    Private Sub mnuHistoryFilePath2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistoryFilePath2.Click
        Dim lintIndex As Integer
        Dim frmChildForm As Form
        Dim lblnFechar As Boolean
        Dim liS4_i As Integer
        Dim liS4_From As Integer
        Dim lintReturn As Integer

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Err_mnuHistoryFilePath2_Click

        If Len(gstrFileHistoryPath(2) & gstrFileHistoryName(2)) = 0 Then
            For lintIndex = 2 To 3
                If Len(mnuHistoryFilePath2.Text) > 0 Then
                    gstrFileHistoryPath(lintIndex) = gstrFileHistoryPath(lintIndex + 1)
                    gstrFileHistoryName(lintIndex) = gstrFileHistoryName(lintIndex + 1)
                    mnuHistoryFilePath2.Text = CStr(lintIndex + 1) & ". " & mnuHistoryFilePath2.Text
                    mnuHistoryFilePath2.Visible = True
                End If
            Next
            Exit Sub
        End If

        If gobjFileStatus.FilePath <> (gstrFileHistoryPath(2) & gstrFileHistoryName(2)) Then
            If ((gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = False) Or _
                (gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = True And gobjFileStatus.Modified = True)) Then
                lintReturn = MsgBox(GetStrings(187 + gintLanguage), MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question) - 2
                Select Case lintReturn
                    Case 4
                        mnuFileSave_Click(mnuFileSave, New System.EventArgs())
                    Case 0
                        Exit Sub
                End Select
            End If

            Sub_EnableMenusStart(False)
            Sub_IndicarMudanca(False)
            Me.Text = "EvdaVia"
            stBarTitle.Text = Nothing
            stBarTitle.ToolTipText = Nothing
            stBarLblEquip.Text = Nothing
            stBarLblOnOff.Text = Nothing


            'Fecha todos os Forms
            For Each frmChildForm In Me.MdiChildren
                frmChildForm.Close()
            Next


            gobjFileStatus.RecentFileNo = 2
            gobjFileStatus.SetFileFromRecentFileList(True, 2)

            lblnFechar = Funbln_OpenRecentFile()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub

' Errors fall through to End Sub with no message.
Err_mnuHistoryFilePath2_Click:
    End Sub

    ''' <summary>
    ''' Slot 3 variant. Its empty-slot loop covers only slot 3, copying slot 4 into it.
    ''' </summary>
    Private Sub mnuHistoryFilePath3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHistoryFilePath3.Click
        Dim lintIndex As Integer
        Dim frmChildForm As Form
        Dim lblnFechar As Boolean
        Dim liS4_i As Integer
        Dim liS4_From As Integer
        Dim lintReturn As Integer

        Cursor.Current = Cursors.WaitCursor
        On Error GoTo Err_mnuHistoryFilePath3_Click

        If Len(gstrFileHistoryPath(3) & gstrFileHistoryName(3)) = 0 Then
            For lintIndex = 3 To 3
                If Len(mnuHistoryFilePath3.Text) > 0 Then
                    gstrFileHistoryPath(lintIndex) = gstrFileHistoryPath(lintIndex + 1)
                    gstrFileHistoryName(lintIndex) = gstrFileHistoryName(lintIndex + 1)
                    mnuHistoryFilePath3.Text = CStr(lintIndex + 1) & ". " & mnuHistoryFilePath3.Text
                    mnuHistoryFilePath3.Visible = True
                End If
            Next
            ' Only this handler also shows the separator next to its menu entry, and only once
            ' that entry is visible.
            If mnuHistoryFilePath3.Visible Then
                SepHistoryFilePath3.Visible = True
            End If
            Exit Sub
        End If

        gobjFileStatus.RecentFileNo = 3
        gobjFileStatus.SetFileFromRecentFileList(True, 3)

        If gobjFileStatus.FilePath <> (gstrFileHistoryPath(3) & gstrFileHistoryName(3)) Then
            If ((gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = False) Or _
                (gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = True And gobjFileStatus.Modified = True)) Then
                lintReturn = MsgBox(GetStrings(187 + gintLanguage), MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question) - 2
                Select Case lintReturn
                    Case 4
                        mnuFileSave_Click(mnuFileSave, New System.EventArgs())
                    Case 0
                        Exit Sub
                End Select
            End If

            Sub_EnableMenusStart(False)
            Sub_IndicarMudanca(False)
            Me.Text = "EvdaVia"
            stBarTitle.Text = Nothing
            stBarTitle.ToolTipText = Nothing
            stBarLblEquip.Text = Nothing
            stBarLblOnOff.Text = Nothing


            'Fecha todos os Forms
            For Each frmChildForm In Me.MdiChildren
                frmChildForm.Close()
            Next


            gobjFileStatus.RecentFileNo = 3
            gobjFileStatus.SetFileFromRecentFileList(True, 3)

            lblnFechar = Funbln_OpenRecentFile()
        End If


        Cursor.Current = Cursors.Default
        Exit Sub

Err_mnuHistoryFilePath3_Click:
        Exit Sub

    End Sub

    ''' <summary>
    ''' Serves both the Contents menu item and the Help toolbar button. It passes the help file from
    ''' the application folder to cls_help.Show, with an empty second argument.
    ''' </summary>
    Private Sub _tbToolBar_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click, _tbToolBar_Help.Click

        Const clng_NullWinHidden = 0&
        Const MAX_PATH = 260&
        Const Qt = """"
        Const HH_DISPLAY_TOPIC = &H0

        Dim lclsHelp As New cls_help

        lclsHelp.Show(My.Application.Info.DirectoryPath & "\EvdaVia_Help.chm", "", Nothing)
        lclsHelp = Nothing

    End Sub

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        Me.Close()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Dim ChildForm As Form

        ' Each Close raises that child's closing events, which can cancel it, so a child that
        ' refuses to close stays open.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next

    End Sub




    ''' <summary>
    ''' Serves both the Open menu item and the Open toolbar button.
    ''' </summary>
    Private Sub mnuFileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileOpen.Click, _tbToolBar_Open.Click

        ' Refuses to open while the background worker bgwThreadFillGraficoIso is still running,
        ' showing a warning instead.
        If bgwThreadFillGraficoIso.IsBusy Then
            MsgBox(GetStrings(432 + gintLanguage), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If (gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = False) Or _
                (gobjFileStatus.FileOpened = True And gobjFileStatus.FileSaved = True And gobjFileStatus.Modified = True) Then
            ' Uses the same prompt and answer mapping as the history handlers. Yes saves first,
            ' Cancel yields 0 and stops, and No (5) continues to Sub_OpenFile without saving.
            Select Case MsgBox(GetStrings(187 + gintLanguage), MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question) - 2
                Case 4 ' User chose Yes.
                    mnuFileSave_Click(mnuFileSave, New System.EventArgs())
                Case 0 ' User chose No.
                    Exit Sub
            End Select
        End If

        Sub_OpenFile()

    End Sub
End Class
