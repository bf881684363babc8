' Saves the working database to user-chosen .pnt files, rebuilds that working copy from the blank
' template, keeps a four-entry recent-files menu, logs errors and toggles menu and toolbar items.
' All edits live in EvdaVia_Trab.mdb in gstrAppPath, held open as gdbTrab. Save and Save As stamp
' Equipamento.DataFinal, close gdbTrab, copy the working file onto the target path and then reopen
' the working file, so gdbTrab is closed only during the copy. Save As then pushes the new path
' into the history arrays, which Sub_AddFileHistory mirrors into the menu. Message texts come from
' GetStrings(number + gintLanguage), with gintLanguage as the language offset.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VBChart
Imports System
Imports System.IO
Imports System.Data.Common
Imports System.Windows.Forms
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Save overwrites gobjFileStatus.FilePath with the working database. Until a first save has
    ''' set that path (FileSaved False), it hands over to Save As and stops.
    ''' </summary>
    Public Sub mnuFileSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileSave.Click, _tbToolBar_Save.Click
        Dim strFileNameUserFriendly As String
        Dim strFilePath As String
        Dim strResp As String
        Dim SaveFile1 As New SaveFileDialog()
        Dim strLastFilePath As String
        Dim fInfo As System.IO.FileInfo
        Dim i As Int16
        Dim rs As DAO.Recordset
        Dim arrFileName() As String
        Dim strFileTrab As String
        ' While bgwThreadFillGraficoIso is busy, message 432 is shown and nothing is touched.
        If Me.bgwThreadFillGraficoIso.IsBusy = True Then
            MsgBox(GetStrings(432 + gintLanguage), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        strLastFilePath = ""
        strFilePath = ""
        strFileNameUserFriendly = SaveFile1.FileName
        ' From here on, any failure jumps to tratarro, which reopens the working file and shows
        ' message 139. FileSaved, the title and the status bar keep their old values.
        On Error GoTo tratarro
        'se nao houver condicao de setar o filename e paths, executa o saveas
        If Not gobjFileStatus.FileSaved Then
            mnuFileSaveAs_Click(mnuFileSaveAs, New EventArgs)
            Exit Sub
        End If
        'nesta rotina faz-se um flush do dbengine
        rs = gdbTrab.OpenRecordset("Equipamento", DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' Only the current first record of Equipamento is stamped. An empty table skips the edit
        ' but still reaches Close.
        If Not rs.EOF Then
            rs.Edit()
            rs.Fields("DataFinal").Value = Now()
            rs.Update()
        End If
        rs.Close()
        'faz copia do arquivo de trabalho
        strFileNameUserFriendly = gobjFileStatus.FilePath
        fInfo = My.Computer.FileSystem.GetFileInfo(strFileNameUserFriendly)
        strFileTrab = gstrAppPath & "EvdaVia_Trab.mdb"
        strLastFilePath = gobjFileStatus.FilePath
        ' Splitting on both separators and taking the last piece yields the bare file name, e.g.
        ' "C:\Working\a.pnt" gives upper bound 2 and "a.pnt". A path with no separator is used
        ' whole.
        arrFileName = strFileNameUserFriendly.Split("\"c, "/"c)
        i = arrFileName.GetUpperBound(0)
        strFileNameUserFriendly = arrFileName(i)
        ' The working database is closed before CopyFile and reopened right after from the same
        ' working path, so later edits go to the working file, not to the saved copy.
        gdbTrab.Close()
        ' Overwrite is True, so the previously saved file at that path is replaced.
        My.Computer.FileSystem.CopyFile(strFileTrab, strLastFilePath, True)
        strLastFilePath = gstrAppPath & "EvdaVia_Trab.mdb"
        gdbTrab = DAODBEngine_definst.OpenDatabase(strLastFilePath)
        stBarTitle.Text = strFileNameUserFriendly
        stBarTitle.ToolTipText = strFileNameUserFriendly
        Me.Text = "EvdaVia [" & gobjFileStatus.FilePath & "]"
        gobjFileStatus.FileSaved = True
        ' Clears the unsaved-changes indication now that the target matches the working file.
        Sub_IndicarMudanca(False)
        Exit Sub
' Reopens the working file into gdbTrab so the application can keep working after a failed save.
tratarro:
        'caso o arquivo de trab mdb nao seja lockado como somente leitura
        strFilePath = gstrAppPath & "EvdaVia_Trab.mdb"
        gdbTrab = DAODBEngine_definst.OpenDatabase(strFilePath)
        MsgBox(GetStrings(139 + gintLanguage), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Appends one line to EvdaViaLogError.txt in the application folder, opening and closing the
    ''' file on each call. Each line starts with "[date][time] - ".
    ''' </summary>
    Public Sub Mod_SubRegistraLogError(ByVal pstrPrintTxt As String)
        Dim intFileLog As Int32
        Dim strLineBegin As String
        intFileLog = 0
        strLineBegin = ""
        strLineBegin = "[" & CStr(Today) & "][" & CStr(TimeOfDay) & "] - "
        ' FreeFile supplies an unused file number. Append mode creates the log file if it does not
        ' exist and always writes at its end.
        intFileLog = FreeFile()
        FileOpen(intFileLog, gstrAppPath & "EvdaViaLogError.txt", OpenMode.Append, _
        OpenAccess.Write, OpenShare.Shared)
        PrintLine(intFileLog, strLineBegin + pstrPrintTxt)
        FileClose(intFileLog)
    End Sub

    ''' <summary>
    ''' Closes every MDI child whose Name equals pstrForm, ignoring case. All matches are closed,
    ''' and no match does nothing.
    ''' </summary>
    Public Sub sub_CloseFormsAbertos(ByVal pstrForm As String)
        Dim childForm As Form
        For Each childForm In Me.MdiChildren
            If StrComp(childForm.Name, pstrForm, vbTextCompare) = 0 Then
                childForm.Close()
            End If
        Next childForm
    End Sub

    ''' <summary>
    ''' Builds a fresh working database: any existing EvdaVia_Trab.mdb is deleted,
    ''' EvdaVia_Branco.mdb is compacted into that name, and the result is opened as gdbTrab. Every
    ''' later save and query relies on gdbTrab being open from this call.
    ''' </summary>
    Public Sub sub_CriaDBTrab()
        Dim strFileTesteMDB As String
        Dim strOrigFile As String
        Dim strNovoFileCopia As String
        Dim strFilePath As String
        Dim strCriado As String
        Dim strItem As String
        Dim intPasso As Int32
        Dim strSqlCreate As String
        strFileTesteMDB = ""
        strOrigFile = ""
        strNovoFileCopia = ""
        strFilePath = ""
        strCriado = ""
        strItem = ""
        strSqlCreate = ""
        intPasso = 0
        On Error GoTo Tratarro
        intPasso = 1

        ' Dir returns the file name when the file exists and an empty string otherwise; the
        ' compare ignores case.
        strFileTesteMDB = Dir(gstrAppPath & "EvdaVia_Trab.mdb")
        intPasso = 2
        If StrComp(strFileTesteMDB, "EvdaVia_Trab.mdb", vbTextCompare) = 0 Then
            Kill(gstrAppPath & "EvdaVia_Trab.mdb")
        End If
        intPasso = 3
        'do work copy of base file
        strOrigFile = gstrAppPath & "EvdaVia_Branco.mdb"
        strNovoFileCopia = gstrAppPath & "EvdaVia_Trab.mdb"
        ' DAO CompactDatabase writes a new database at the destination and fails if that file
        ' already exists, which is why the old working file is deleted first.
        DAODBEngine_definst.CompactDatabase(strOrigFile, strNovoFileCopia)
        intPasso = 4
        gdbTrab = DAODBEngine_definst.OpenDatabase(strNovoFileCopia)
        Exit Sub
Tratarro:
        ' Error 55 (file already open) gets messages 402 and 403; any other error shows its
        ' description with 403. Either way, End then stops the whole application, since nothing
        ' can run without gdbTrab.
        If Err.Number = 55 Then
            MsgBox(GetStrings(402 + gintLanguage) + " " + GetStrings(403 + gintLanguage), MsgBoxStyle.Critical)
        Else
            MsgBox(Err.Description & " " & GetStrings(403 + gintLanguage), MsgBoxStyle.Critical)
        End If
        End
    End Sub
    ''' <summary>
    ''' Save As asks for a .pnt name in the Working folder under gstrAppPath. On OK it stamps
    ''' DataFinal, makes the chosen path the current file, writes the working database there,
    ''' updates the title and status bar and records the file in the history. Cancel changes
    ''' nothing.
    ''' </summary>
    Private Sub mnuFileSaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileSaveAs.Click
        Dim strFileNameUserFriendly As String
        Dim strFilePath As String
        Dim fdlg As New SaveFileDialog()
        Dim strResp As String
        Dim strLastFilePath As String
        Dim lngFileSize As Long
        Dim i As Int16
        Dim strFileTrab As String
        Dim strFresp As String
        Dim fInfo As System.IO.FileInfo
        Dim fExists As Boolean
        Dim rs As DAO.Recordset
        Dim strCmdStatment As String
        Dim lngNumRecords As Int32
        Dim arrFileName() As String
        Dim strSqlCreate As String
        Dim dateFim As Date
        Dim strToday As String
        Dim strAux As String
        Dim strFolder As String

        If Me.bgwThreadFillGraficoIso.IsBusy = True Then
            MsgBox(GetStrings(432 + gintLanguage), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        strFileNameUserFriendly = ""
        strFilePath = ""
        fdlg = New SaveFileDialog()
        strResp = ""
        strLastFilePath = ""
        lngFileSize = 0
        strFresp = ""
        lngNumRecords = 0
        On Error GoTo tratarro
        fdlg.InitialDirectory = gstrAppPath & "Working"
        fdlg.Filter = "Files (*.pnt)|*.pnt"
        fdlg.Title = GetStrings(192 + gintLanguage)
        If fdlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'nesta rotina faz-se um flush do dbengine
            rs = gdbTrab.OpenRecordset("Equipamento", DAO.RecordsetTypeEnum.dbOpenDynaset)
            If Not rs.EOF Then
                rs.Edit()
                dateFim = Now()
                strToday = Format(dateFim, "d/mm/yy hh:mm:ss")
                rs.Fields("DataFinal").Value = dateFim
                rs.Update()
            End If
            rs.Close()
            ' The chosen path becomes gobjFileStatus.FilePath, which later plain saves reuse
            ' without asking.
            gobjFileStatus.FilePath = fdlg.FileName
            strFileNameUserFriendly = gobjFileStatus.FilePath
            strLastFilePath = gstrAppPath & "EvdaVia_Trab.mdb"
            strFilePath = gobjFileStatus.FilePath
            strFresp = Dir(strFilePath, vbNormal)
            arrFileName = strFileNameUserFriendly.Split("\"c, "/"c)
            i = arrFileName.GetUpperBound(0)
            strAux = arrFileName(i)
            fExists = My.Computer.FileSystem.FileExists(strFileNameUserFriendly)
            ' An existing file at the chosen path is deleted before the copy.
            If fExists Then
                Kill(strFilePath)
            End If
            gdbTrab.Close()
            ' Setting gdbTrab to Nothing lets the error handler tell whether the database is still
            ' open before closing it.
            gdbTrab = Nothing
            My.Computer.FileSystem.CopyFile(strLastFilePath, strFilePath, True)
            strFilePath = gstrAppPath & "EvdaVia_Trab.mdb"
            gdbTrab = DAODBEngine_definst.OpenDatabase(strFilePath)
            stBarTitle.Text = strAux
            stBarTitle.ToolTipText = strAux
            Me.Text = "EvdaVia [" & gobjFileStatus.FilePath & "]"
            gobjFileStatus.FileSaved = True
            Sub_IndicarMudanca(False)
            strFolder = ""
            ' Joins every piece but the last with a trailing "\", so "C:\Working\a.pnt" gives
            ' folder "C:\Working\" and name "a.pnt". Forward slashes in the chosen path come out
            ' as backslashes.
            For i = 0 To arrFileName.GetUpperBound(0) - 1
                strFolder = strFolder & arrFileName(i) & "\"
            Next
            Sub_AddFileHistory(strFolder, strAux)
        End If
        Exit Sub
tratarro:
        ' On failure, message 193 is shown, gdbTrab is closed if still set and the working file is
        ' reopened.
        MsgBox(GetStrings(193 + gintLanguage), MsgBoxStyle.Information)
        If Not gdbTrab Is Nothing Then gdbTrab.Close()
        strFilePath = gstrAppPath & "EvdaVia_Trab.mdb"
        gdbTrab = DAODBEngine_definst.OpenDatabase(strFilePath)
    End Sub

    ''' <summary>
    ''' Keeps a most-recent-first list of four files in gstrFileHistoryPath and gstrFileHistoryName,
    ''' with slot 0 newest. It then redraws the four history menu items from those arrays.
    ''' </summary>
    Private Sub Sub_AddFileHistory(ByVal pstrFilePath As String, ByVal pstrFileName As String)
        Dim i As Int32
        Dim j As Int32
        Dim blnAchou As Boolean
        Dim intAux As Int32
        Dim strItem As String
        Dim strTexto As String
        Dim strPasso As String
        Dim strLinha As String = ""
        strPasso = ""
        strTexto = ""
        strItem = ""
        On Error GoTo Tratarro
        blnAchou = False
        i = 0
        j = 0
        intAux = 0
        Dim strNameAux As String = ""
        Dim strPathAux As String = ""
        blnAchou = False
        ' Matching compares path and name joined, ignoring case. When nothing matches, the loop
        ' leaves i at 4, but i is not used in that case.
        For i = 0 To 3
            If UCase(pstrFilePath & pstrFileName) = UCase(gstrFileHistoryPath(i) & gstrFileHistoryName(i)) Then
                blnAchou = True
                Exit For
            End If
        Next
        If blnAchou Then
            strPasso = "240"
            ' A match at slot i moves slots 0..i-1 down by one and puts the match in slot 0, e.g.
            ' [A,B,C,D] with C found at i=2 becomes [C,A,B,D]. A match already at slot 0 moves
            ' nothing.
            If i > 0 Then
                strPathAux = gstrFileHistoryPath(i)
                strNameAux = gstrFileHistoryName(i)
                For j = i To 1 Step -1
                    gstrFileHistoryPath(j) = gstrFileHistoryPath(j - 1)
                    gstrFileHistoryName(j) = gstrFileHistoryName(j - 1)
                Next
                gstrFileHistoryPath(0) = strPathAux
                gstrFileHistoryName(0) = strNameAux
            End If
        Else
            strPasso = "260"
            ' A new file shifts every slot down, dropping slot 3, e.g. [A,B,C,D] plus E becomes
            ' [E,A,B,C].
            For j = 3 To 1 Step -1
                gstrFileHistoryPath(j) = gstrFileHistoryPath(j - 1)
                gstrFileHistoryName(j) = gstrFileHistoryName(j - 1)
            Next
            gstrFileHistoryPath(0) = pstrFilePath
            gstrFileHistoryName(0) = pstrFileName
        End If
        ' Paths up to 23 characters are shown whole. Longer ones become the first three
        ' characters, "..." and the last 20, e.g. "C:\Working\Projetos\medicao1.pnt" (32 chars)
        ' shows as "C:\...rojetos\medicao1.pnt". Each filled entry is prefixed with its number,
        ' "1. " to "4. ", and keeps the full path as tooltip. An empty slot hides its item.
        For i = 0 To 3
            Select Case i
                Case 0
                    With mnuHistoryFilePath0
                        If Not (Len(gstrFileHistoryPath(i) & gstrFileHistoryName(i)) > 23) Then
                            .Text = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                        Else
                            .Text = VB.Left(gstrFileHistoryPath(i), 3) & "..." & VB.Right(gstrFileHistoryPath(i) & gstrFileHistoryName(i), 20)
                        End If
                        If Len(.Text) > 0 Then
                            .Visible = True
                            .Text = CStr(i + 1) & ". " & .Text
                            .ToolTipText = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                            ' The shared separator is hidden only when slot 0 is empty; any filled
                            ' slot shows it.
                            SepHistoryFilePath3.Visible = True
                        Else
                            .Visible = False
                            .Text = ""
                            SepHistoryFilePath3.Visible = False
                            .ToolTipText = ""
                        End If
                    End With
                Case 1
                    With mnuHistoryFilePath1
                        If Not (Len(gstrFileHistoryPath(i) & gstrFileHistoryName(i)) > 23) Then
                            .Text = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                        Else
                            .Text = VB.Left(gstrFileHistoryPath(i), 3) & "..." & VB.Right(gstrFileHistoryPath(i) & gstrFileHistoryName(i), 20)
                        End If
                        If Len(.Text) > 0 Then
                            .Visible = True
                            .ToolTipText = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                            .Text = CStr(i + 1) & ". " & .Text
                            SepHistoryFilePath3.Visible = True
                        Else
                            .Visible = False
                            .Text = ""
                            .ToolTipText = ""
                        End If
                    End With
                Case 2
                    With mnuHistoryFilePath2
                        If Not (Len(gstrFileHistoryPath(i) & gstrFileHistoryName(i)) > 23) Then
                            .Text = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                        Else
                            .Text = VB.Left(gstrFileHistoryPath(i), 3) & "..." & VB.Right(gstrFileHistoryPath(i) & gstrFileHistoryName(i), 20)
                        End If
                        If Len(.Text) > 0 Then
                            .Visible = True
                            .Text = CStr(i + 1) & ". " & .Text
                            .ToolTipText = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                            SepHistoryFilePath3.Visible = True
                        Else
                            .Visible = False
                            .Text = ""
                            .ToolTipText = ""
                        End If
                    End With
                Case 3
                    With mnuHistoryFilePath3
                        If Not (Len(gstrFileHistoryPath(i) & gstrFileHistoryName(i)) > 23) Then
                            .Text = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                        Else
                            .Text = VB.Left(gstrFileHistoryPath(i), 3) & "..." & VB.Right(gstrFileHistoryPath(i) & gstrFileHistoryName(i), 20)
                        End If
                        If Len(.Text) > 0 Then
                            .Visible = True
                            .Text = CStr(i + 1) & ". " & .Text
                            .ToolTipText = gstrFileHistoryPath(i) & gstrFileHistoryName(i)
                            SepHistoryFilePath3.Visible = True
                        Else
                            .Visible = False
                            .Text = ""
                            .ToolTipText = ""
                        End If
                    End With
            End Select
        Next
        Exit Sub
' Any error ends the routine without a message, leaving the menu items as far as they were
' updated.
Tratarro:
    End Sub

    ''' <summary>
    ''' Sets Visible, Enabled and Checked on a menu item and on a toolbar item, late-bound. Each
    ''' property is touched only when its argument is not Nothing, so callers name just the ones to
    ''' change. strCaption holds a step code that the Catch appends to message 188.
    ''' </summary>
    Public Sub sub_AjustaMenuToolBar(Optional ByRef pobjControl As Object = Nothing, _
                        Optional ByRef pvarmnuVisible As Object = Nothing, _
                        Optional ByRef pvarmnuEnabled As Object = Nothing, _
                        Optional ByRef pvarmnuChecked As Object = Nothing, _
                        Optional ByRef pvarToolBar As Object = Nothing, _
                        Optional ByRef pvarcmdVisible As Object = Nothing, Optional ByVal pvarcmdEnabled As Object = Nothing, Optional ByVal pvarcmdChecked As Object = Nothing)
        Dim strCaption As String
        Try
            If Not IsNothing(pobjControl) Then
                With pobjControl
                    strCaption = "120"
                    If Not IsNothing(pvarmnuVisible) Then .Visible = pvarmnuVisible
                    strCaption = "140"
                    If Not IsNothing(pvarmnuEnabled) Then .Enabled = pvarmnuEnabled
                    If Not IsNothing(pvarmnuChecked) Then .Checked = pvarmnuChecked
                End With
            End If
            strCaption = "20"
            If Not IsNothing(pvarToolBar) Then
                With pvarToolBar
                    strCaption = "220"
                    If Not IsNothing(pvarcmdVisible) Then .Visible = pvarcmdVisible
                    strCaption = "240"
                    If Not IsNothing(pvarcmdEnabled) Then .Enabled = pvarcmdEnabled
                    If Not IsNothing(pvarcmdChecked) Then .checked = pvarcmdChecked
                End With
            End If
        Catch ex As Exception
            MessageBox.Show(GetStrings(188 + gintLanguage) & " " & strCaption, GetStrings(103 + gintLanguage), MessageBoxButtons.OK)
        End Try
    End Sub

    Private Sub _tbToolBar_Grafico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrafico.Click, _tbToolBar_Grafico.Click
        ' Both entry points to the acquisition graph are disabled before the two forms are shown.
        ' Visible and Checked are left unchanged.
        sub_AjustaMenuToolBar(mnuGrafico, pvarmnuEnabled:=False, pvarToolBar:=_tbToolBar_Grafico, pvarcmdEnabled:=False)
        frmAmostra.Show()
        frmGraficoAquisicao.Show()
    End Sub

    Private Sub mnuTestComm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTestComm.Click
        ' The test-communication form is opened first, then its menu entry is disabled.
        frmTestComm.Visible = False
        frmTestComm.Show()
        sub_AjustaMenuToolBar(mnuTestComm, pvarmnuEnabled:=False)
    End Sub

    Private Sub mnuSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSearch.Click, _tbToolBar_Search.Click
        ' Search is marked checked on both menu and toolbar. frmOnline is closed and shown again
        ' modally, so this handler waits until that form is dismissed.
        sub_AjustaMenuToolBar(mnuSearch, pvarmnuChecked:=True, pvarToolBar:=_tbToolBar_Search, pvarcmdChecked:=True)
        frmOnline.Close()
        frmOnline.ShowDialog()
    End Sub
    Private Sub MnuGoOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub _tbToolBar_Web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbToolBar_Web.Click
        ' Opens the browser form at a fixed start address and mirrors it in the address box. The
        ' web menu item and toolbar button are then disabled and checked; the menu handler below
        ' does the same.
        frmWebBrowser.Show()
        frmWebBrowser.WebBrowser1.Navigate("http://www.automation.example")
        frmWebBrowser.Strip_txtURL.Text = "http://www.automation.example"
        sub_AjustaMenuToolBar(mnuWebBrowser, pvarmnuEnabled:=False, pvarmnuChecked:=True, pvarToolBar:=_tbToolBar_Web, pvarcmdEnabled:=False, pvarcmdChecked:=True)
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles AboutToolStripMenuItem.Click
        ' Shows the About form without blocking.
        frmAboutBox.Show()
    End Sub

    Private Sub mnuWebBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWebBrowser.Click
        frmWebBrowser.Show()
        frmWebBrowser.WebBrowser1.Navigate("http://www.automation.example")
        frmWebBrowser.Strip_txtURL.Text = "http://www.automation.example"
        sub_AjustaMenuToolBar(mnuWebBrowser, pvarmnuEnabled:=False, pvarmnuChecked:=True, pvarToolBar:=_tbToolBar_Web, pvarcmdEnabled:=False, pvarcmdChecked:=True)
    End Sub
End Class
