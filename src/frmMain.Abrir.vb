' Opens a .pnt file chosen by the user and makes a compacted copy of it the application's working
' database. Sub_OpenFile resets the main window, then calls FunBln_CorrigeArquivoAberto to bring
' the chosen file's schema up to date in place. Only after that does it compact the file into
' EvdaVia_Trab.mdb under gstrAppPath and reopen that copy as gdbTrab. The schema pass checks a
' fixed list of fourteen tables and fields, backs the file up before its first change, adds what
' is absent (new tables come from EvdaVia_Branco.mdb), and calls the three FunBlnUp helpers to
' fill the added RP and UTM columns from existing data. Shared state lives in globals such as
' gobjFileStatus, gdbTrab, gstrAppPath and gintLanguage, which is added to each GetStrings index
' to pick localized text.
Option Strict Off
Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing unless the dialog returns OK. On OK it replaces the working database with a
    ''' compacted copy of the chosen file. On any exception the Catch rebuilds an empty working copy
    ''' from the blank template.
    ''' </summary>
    Public Sub Sub_OpenFile()
        ' Holds the chosen path on the success path; the Catch reuses it for the template path.
        Dim strPntJaAberto As String = String.Empty
        Dim pdbFileCopyWork As String = String.Empty
        Dim pdlgOpen As OpenFileDialog = New OpenFileDialog()
        ' Step counter shown in the failure message. It stays 1 through the dialog, the window
        ' reset and the schema check, then rises step by step. For example, an exception thrown
        ' inside CompactDatabase reports 4, and one thrown while writing the Information row
        ' reports 7.
        Dim pintRetValfunc As Integer = 1

        Try

            ' An empty FilePath means nothing has been opened yet, so the dialog starts in the
            ' Working folder. gstrAppPath is joined directly to names here and below, so it must
            ' already end with a separator.
            If Len(gobjFileStatus.FilePath) = 0 Then
                pdlgOpen.InitialDirectory = gstrAppPath & "Working"
            Else
                pdlgOpen.InitialDirectory = System.IO.Path.GetDirectoryName(gobjFileStatus.FilePath)
            End If

            pdlgOpen.Filter = "Files (*.pnt)|*.pnt"
            pdlgOpen.FilterIndex = 2
            ' Restores the process's current directory after the dialog closes, so relative paths
            ' elsewhere are unaffected by browsing.
            pdlgOpen.RestoreDirectory = True
            pdlgOpen.Title = GetStrings(189 + gintLanguage)

            If pdlgOpen.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

                Dim strDirName As String = pdlgOpen.FileName
                Dim pfilefound As String = ""

                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                ' Menus are disabled and the change flag cleared before any risky step, so a
                ' failure further on leaves the same state the Catch sets.
                Call Sub_EnableMenusStart(False)
                Call Sub_IndicarMudanca(False)

                Me.Text = "EvdaVia"
                stBarTitle.Text = vbNullString
                stBarTitle.ToolTipText = vbNullString
                stBarLblEquip.Text = vbNullString
                stBarLblOnOff.Text = vbNullString

                Dim pintLoop As Integer
                ' Takes a snapshot array of the MDI children, so closing each form does not
                ' disturb the loop.
                Dim pfrmChildren() As Form = Me.MdiChildren

                For pintLoop = 0 To pfrmChildren.Length - 1
                    pfrmChildren(pintLoop).Close()
                Next pintLoop

                Dim pstrFileNameWOExt As String
                Dim pstrDirWOExt As String

                strPntJaAberto = strDirName
                ' FilePath is set before the schema check. If the check fails, it still points at
                ' the chosen file while gdbTrab stays on the previous working copy.
                gobjFileStatus.FilePath = strPntJaAberto


                'Verifica se Ja abriu o arquivo analizado na gstrAppPath
                'seja o arquivo que esta aberto
                pdbFileCopyWork = gstrAppPath & "EvdaVia_Trab.mdb"
                ' Dir returns the bare name when the working copy exists and an empty string
                ' otherwise. The result is tested before Kill, because CompactDatabase needs a
                ' destination file that does not exist yet.
                pfilefound = Dir(gstrAppPath & "EvdaVia_Trab.mdb", FileAttribute.Normal)

                Dim pintUpperBoundArray As Short = 0
                Dim pstrFileTestExt() As String
                Dim pstrFileName As String = String.Empty

                ' Accepts either separator; the last piece is the file name. For example,
                ' C:\Data\obra.pnt splits into C:, Data, obra.pnt; the upper bound is 2 and the
                ' name is obra.pnt.
                pstrFileTestExt = strDirName.Split("\"c, "/"c)
                pintUpperBoundArray = pstrFileTestExt.GetUpperBound(0)
                pstrFileName = pstrFileTestExt(pintUpperBoundArray)

                stBarTitle.Text = pstrFileName
                stBarTitle.ToolTipText = pstrFileName

                gobjFileStatus.filename = pstrFileName
                Me.Text = "EvdaVia" & " [" & gobjFileStatus.FilePath & "]"

                Dim pintLoopLoc2 As Integer

                pstrDirWOExt = ""
                ' Rebuilds the folder from every piece but the last, always ending with a
                ' backslash. The example above gives C:\Data\ even if the input used forward
                ' slashes.
                For pintLoopLoc2 = 0 To pstrFileTestExt.GetUpperBound(0) - 1
                    pstrDirWOExt = pstrDirWOExt & pstrFileTestExt(pintLoopLoc2) & "\"
                Next pintLoopLoc2

                ' Keeps the text before the first dot, so obra.v2.pnt gives obra.
                pstrFileTestExt = pstrFileName.Split("."c)
                pstrFileNameWOExt = pstrFileTestExt(0)


                ' The schema upgrade changes the chosen file itself, before any copy is made. On
                ' False it has already shown its own message, so only the cursor is reset here.
                ' Menus stay disabled and child windows closed.
                If FunBln_CorrigeArquivoAberto(strDirName) = False Then
                    Cursor.Current = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

                'copia o arquivo para o diretporio de trabalho
                gdbTrab.Close()
                pintRetValfunc = 2

                ' Menus are enabled before the copy; if a later step throws, the Catch disables
                ' them again.
                Call Sub_EnableMenusStart(True)
                pintRetValfunc = 3
                ' The previous working database was closed just above. The file has to be closed
                ' before Kill can delete it.
                If StrComp(pfilefound, "EvdaVia_Trab.mdb", vbTextCompare) = 0 Then
                    Kill(gstrAppPath & "EvdaVia_Trab.mdb")
                End If

                pintRetValfunc = 4
                ' Compacting from the opened file into EvdaVia_Trab.mdb both copies and compacts
                ' it. From here on every edit goes to the copy, not to the opened file.
                DAODBEngine_definst.CompactDatabase(strPntJaAberto, pdbFileCopyWork)
                pintRetValfunc = 5
                pdbFileCopyWork = gstrAppPath & "EvdaVia_Trab.mdb"

                pintRetValfunc = 6
                ' From here gdbTrab refers to the fresh working copy. Everything below reads and
                ' writes through it.
                gdbTrab = DAODBEngine_definst.OpenDatabase(pdbFileCopyWork)


                Dim pdbreComp As DAO.Recordset

                pintRetValfunc = 7
                ' Appends one row per open to the working copy's Information table, stamped with
                ' the running application's version parts and the current time.
                pdbreComp = gdbTrab.OpenRecordset("Information", DAO.RecordsetTypeEnum.dbOpenDynaset)
                pdbreComp.AddNew()
                pdbreComp.Fields("VersionMajor").Value = My.Application.Info.Version.Major
                pdbreComp.Fields("VersionMinor").Value = My.Application.Info.Version.Minor
                pdbreComp.Fields("VersionBuild").Value = My.Application.Info.Version.Build
                pdbreComp.Fields("Revision").Value = My.Application.Info.Version.Revision
                pdbreComp.Fields("Data").Value = Now
                pdbreComp.Update()
                pdbreComp.Close()
                Try
                    ' Throws when the table already has a primary key. The empty Catch lets the
                    ' open continue in both cases.
                    gdbTrab.Execute("ALTER TABLE Amostragens ADD PRIMARY KEY (Index_Amostra)")
                Catch ex As Exception
                    'setencia feita para evitar erro com base antiga
                    'q foi feita para adicionar index quando accidente
                    'gravava 'nada entre parentes'
                End Try
                ' The untitled file kept in gstrAppPath is left out of the recent-file history.
                If Not strDirName = gstrAppPath & gcstDNUntitled & ".pnt" Then
                    Call Sub_AddFileHistory(pstrDirWOExt, pstrFileName)

                End If

                Call sub_AjustaMenuToolBar(mnuFileSaveAs, , True)

                gobjFileStatus.FileOpened = True
                gobjFileStatus.FileSaved = True

                ' The status text for a modified file appears only when Modified is set. An
                ' upgraded schema called Sub_IndicarMudanca(True) during the check above.
                If gobjFileStatus.Modified Then
                    stBarLblStatusFileModify.Text = GetStrings(191 + gintLanguage)
                Else
                    stBarLblStatusFileModify.Text = ""
                End If

                'ATUALIZAS AS VARIAVEIS GLOBAL
                Call MDB_FunIntGetDataBDPoligono()
                ' Refreshes the global values from the new gdbTrab, so both calls must follow
                ' OpenDatabase.
                Call Sub_AtualizaVariaveis()

                Call sub_AjustaMenuToolBar(mnuGrafico, , False, , _tbToolBar_Grafico, , False)

                ' Shows the sample form in normal state as the first child window of the newly
                ' opened file.
                frmAmostra.Show()

                frmAmostra.WindowState = System.Windows.Forms.FormWindowState.Normal
            End If

        Catch ex As Exception
            ' Recovery: the working copy is replaced with a compacted copy of EvdaVia_Branco.mdb,
            ' so the program always has a usable empty working file. Menus stay disabled and the
            ' title is cleared.
            MsgBox("O arquivo não pode ser aberto! Favor reiniciar o aplicativo EvdaVia.  Número do Erro: " & pintRetValfunc, MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)


            Call Sub_EnableMenusStart(False)
            Call Sub_IndicarMudanca(False)

            Me.Text = "EvdaVia"
            stBarTitle.Text = vbNullString
            stBarTitle.ToolTipText = vbNullString
            stBarLblEquip.Text = vbNullString
            stBarLblOnOff.Text = vbNullString


            Dim pintLoop As Integer
            Dim pfrmChildren() As Form = Me.MdiChildren

            For pintLoop = 0 To pfrmChildren.Length - 1
                pfrmChildren(pintLoop).Close()
            Next pintLoop

            Dim pstrFileNameTrab As String = ""
            Dim pstrErrorOpenned As String = ""

            ' Depending on which step failed, gdbTrab may already be closed, so Close is guarded.
            ' It is then set to Nothing so no stale handle is reused.
            Try
                gdbTrab.Close()
            Catch
            End Try
            gdbTrab = Nothing
            ' Applies the same Dir and Kill check as the success path, because CompactDatabase
            ' cannot overwrite an existing file.
            pstrFileNameTrab = Dir(gstrAppPath & "EvdaVia_Trab.mdb", FileAttribute.Normal)

            If StrComp(pstrFileNameTrab, "EvdaVia_Trab.mdb", vbTextCompare) = 0 Then
                Kill(gstrAppPath & "EvdaVia_Trab.mdb")
            End If

            pstrErrorOpenned = 3

            'copia o arquivo para o diretporio de trabalho
            strPntJaAberto = gstrAppPath & "EvdaVia_Branco.mdb"
            pdbFileCopyWork = gstrAppPath & "EvdaVia_Trab.mdb"

            ' This runs inside the Catch, so an exception thrown while compacting or opening the
            ' template escapes Sub_OpenFile.
            DAODBEngine_definst.CompactDatabase(strPntJaAberto, pdbFileCopyWork)


            gdbTrab = DAODBEngine_definst.OpenDatabase(pdbFileCopyWork)
            Cursor.Current = System.Windows.Forms.Cursors.Default


        End Try

    End Sub

    ''' <summary>
    ''' Returns True once pstrFileName matches the current schema, or False after showing message
    ''' 369. It works in two passes. The first opens the file once, records in pblnFieldMissing
    ''' which listed tables or fields are absent, and closes it; any rejection there happens before
    ''' the file is changed. The second pass applies each missing change in list order. The file is
    ''' changed in place, so ByRef only passes the path.
    ''' </summary>
    Private Function FunBln_CorrigeArquivoAberto(ByRef pstrFileName As String) As Boolean
        Dim pbolMainUnitTestModified As Boolean = False
        Dim pintFieldListCounter As Integer
        Dim pintSimMudRealized As Integer
        ' This array and pblnFieldMissing hold entries 0 to 13. Both loops below also count to 13,
        ' so adding an entry means changing all four places.
        Dim plstTabFieldList(13) As flstTabFieldList
        ' Reopened and closed for each missing entry in the second pass. The error handler closes
        ' it under Resume Next, so a handle that is already closed does no harm.
        Dim pdbCurrentFileHist As DAO.Database
        Dim pstrFileOpened As String = ""
        Dim pintLetraMsg As Integer = 0
        Dim pbolExit As Boolean = False
        Dim pblnFieldMissing(13) As Boolean
        Dim pblnNeededUpdateDB As Boolean = False
        Dim pblnRetCalcRpMax_Kg As Boolean
        Dim pblnRetCalcRp_Kg As Boolean
        Dim pblnRetCalcUTM As Boolean
        Dim pintContError As Integer = 0
        Dim pstrLogError As String = ""

        ' Any runtime error, and every explicit GoTo below, lands on the label at the end, which
        ' shows a generic message and returns False.
        On Error GoTo error_FunBln_CorrigeArquivoAberto

        pdbCurrentFileHist = DAODBEngine_definst.OpenDatabase(pstrFileName)

        Dim pintEqId As Integer = 0
        Dim prsEquipamento As DAO.Recordset
        Dim pstrNome As String = ""

        ' The file must have at least one Equipamento row; an empty table rejects it. EqId and
        ' Nome are read from the first row.
        prsEquipamento = pdbCurrentFileHist.OpenRecordset("Equipamento", DAO.RecordsetTypeEnum.dbOpenDynaset)
        If prsEquipamento.EOF = False Then
            pintEqId = CInt(prsEquipamento.Fields("EqId").Value)
            pstrNome = prsEquipamento.Fields("Nome").Value.ToString
        Else
            GoTo error_FunBln_CorrigeArquivoAberto
        End If
        prsEquipamento.Close()


        pbolMainUnitTestModified = False
        pbolExit = False

        ' The index of each entry matters: the second pass uses indices 3, 4 and 8 to choose which
        ' fill helper runs after a column is added. Reordering entries changes which helper runs.
        plstTabFieldList(0).TabName = "Escolha_IC"
        plstTabFieldList(0).FieldName = "Profun_Escolhida_Final"
        plstTabFieldList(0).Type = DAO.DataTypeEnum.dbInteger
        plstTabFieldList(0).SIZE = 2
        plstTabFieldList(0).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(0).HasIndex = False


        plstTabFieldList(1).TabName = "Coord_Final"
        plstTabFieldList(1).FieldName = "Xm"
        plstTabFieldList(1).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(1).SIZE = 2
        plstTabFieldList(1).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(1).HasIndex = False

        plstTabFieldList(2).TabName = "Coord_Final"
        plstTabFieldList(2).FieldName = "Ym"
        plstTabFieldList(2).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(2).SIZE = 2
        plstTabFieldList(2).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(2).HasIndex = False

        plstTabFieldList(3).TabName = "Amostragens"
        plstTabFieldList(3).FieldName = "RP_MaxKg"
        plstTabFieldList(3).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(3).SIZE = 2
        plstTabFieldList(3).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(3).HasIndex = False

        plstTabFieldList(4).TabName = "Aquisicoes"
        plstTabFieldList(4).FieldName = "RP_Kg"
        plstTabFieldList(4).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(4).SIZE = 2
        plstTabFieldList(4).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(4).HasIndex = False

        ' For a new table only TabName is used. The table is copied from EvdaVia_Branco.mdb.
        plstTabFieldList(5).TabName = "UnidadePressao"
        plstTabFieldList(5).TypeOfChange = fenmChangesTypes.chgAddNewTable

        plstTabFieldList(6).TabName = "Amostragens"
        plstTabFieldList(6).FieldName = "UTM_Easting"
        plstTabFieldList(6).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(6).SIZE = 2
        plstTabFieldList(6).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(6).HasIndex = False

        plstTabFieldList(7).TabName = "Amostragens"
        plstTabFieldList(7).FieldName = "UTM_Northing"
        plstTabFieldList(7).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(7).SIZE = 2
        plstTabFieldList(7).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(7).HasIndex = False

        plstTabFieldList(8).TabName = "Amostragens"
        plstTabFieldList(8).FieldName = "UTM_Zone"
        ' UTM_Zone is the only text column in the list, with a size of 20.
        plstTabFieldList(8).Type = DAO.DataTypeEnum.dbText
        plstTabFieldList(8).SIZE = 20
        plstTabFieldList(8).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(8).HasIndex = False

        ' Entries 10 to 13 add columns to Poligono. Because they come after this table entry, the
        ' second pass copies the table before it adds any column.
        plstTabFieldList(9).TabName = "Poligono"
        plstTabFieldList(9).TypeOfChange = fenmChangesTypes.chgAddNewTable

        plstTabFieldList(10).TabName = "Poligono"
        plstTabFieldList(10).FieldName = "CoordXDD"
        plstTabFieldList(10).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(10).SIZE = 2
        plstTabFieldList(10).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(10).HasIndex = False

        plstTabFieldList(11).TabName = "Poligono"
        plstTabFieldList(11).FieldName = "CoordYDD"
        plstTabFieldList(11).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(11).SIZE = 2
        plstTabFieldList(11).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(11).HasIndex = False

        plstTabFieldList(12).TabName = "Poligono"
        plstTabFieldList(12).FieldName = "CoordXUTM"
        plstTabFieldList(12).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(12).SIZE = 2
        plstTabFieldList(12).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(12).HasIndex = False

        plstTabFieldList(13).TabName = "Poligono"
        plstTabFieldList(13).FieldName = "CoordYUTM"
        plstTabFieldList(13).Type = DAO.DataTypeEnum.dbDouble
        plstTabFieldList(13).SIZE = 2
        plstTabFieldList(13).TypeOfChange = fenmChangesTypes.chgAddNewField
        plstTabFieldList(13).HasIndex = False

        pintFieldListCounter = 0

        For pintFieldListCounter = 0 To 13
            pblnFieldMissing(pintFieldListCounter) = False
            Select Case plstTabFieldList(pintFieldListCounter).TypeOfChange
                Case fenmChangesTypes.chgAddNewTable
                    ' A table entry counts as missing when the table is absent from the file.
                    pblnFieldMissing(pintFieldListCounter) = Not (Mod_FunBool_TabelaExiste(pdbCurrentFileHist, plstTabFieldList(pintFieldListCounter).TabName))
                    ' Adds a version check when the listed table is Information. The file is
                    ' rejected if its major version is newer than the application's, or the majors
                    ' match and its minor is newer. For example, running 2.3, a 2.4 or 3.0 file is
                    ' rejected, while 2.3 with any build passes. An Information table with no rows
                    ' is also rejected.
                    If pblnFieldMissing(pintFieldListCounter) = False And StrComp(plstTabFieldList(pintFieldListCounter).TabName, "Information", vbTextCompare) = 0 Then
                        Dim pdbRsCheckCfg As DAO.Recordset
                        pdbRsCheckCfg = pdbCurrentFileHist.OpenRecordset("Information", DAO.RecordsetTypeEnum.dbOpenDynaset)
                        If pdbRsCheckCfg.EOF = False Then
                            Dim pintVersionMajor As Integer = CInt(pdbRsCheckCfg.Fields("VersionMajor").Value)
                            Dim pintVersionMinor As Integer = CInt(pdbRsCheckCfg.Fields("VersionMinor").Value.ToString)
                            Dim pintVersionBuild As Integer = CInt(pdbRsCheckCfg.Fields("VersionBuild").Value)
                            Dim pintVersionRevision As Integer = CInt(pdbRsCheckCfg.Fields("Revision").Value)
                            If pintVersionMajor > My.Application.Info.Version.Major Then
                                'atualizar base de dados pnt para
                                MsgBox(GetStrings(277 + gintLanguage) & " " & pstrFileName & "" & GetStrings(367 + gintLanguage) & " " & GetStrings(368 + gintLanguage), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                                GoTo error_FunBln_CorrigeArquivoAberto

                            ElseIf pintVersionMajor = My.Application.Info.Version.Major And pintVersionMinor > My.Application.Info.Version.Minor Then
                                MsgBox(GetStrings(277 + gintLanguage) & " " & pstrFileName & "" & GetStrings(367 + gintLanguage) & " " & GetStrings(368 + gintLanguage), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                                GoTo error_FunBln_CorrigeArquivoAberto
                            End If

                        Else
                            GoTo error_FunBln_CorrigeArquivoAberto
                        End If
                        pdbRsCheckCfg.Close()
                    End If

                Case fenmChangesTypes.chgAddNewField
                    ' A field entry counts as missing when that column is absent from its table.
                    pblnFieldMissing(pintFieldListCounter) = Not (MOD_FunBool_CampoExistente(pdbCurrentFileHist, plstTabFieldList(pintFieldListCounter).TabName, plstTabFieldList(pintFieldListCounter).FieldName))
                ' An unknown TypeOfChange rejects the file before anything is changed.
                Case Else
                    MsgBox(GetStrings(369 + gintLanguage), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                    GoTo error_FunBln_CorrigeArquivoAberto
            End Select
        Next pintFieldListCounter

        ' Closed before the second pass, so the backup and each change start from a closed file.
        pdbCurrentFileHist.Close()


        Dim pintLooplocal2 As Short = 0
        Dim pstrFileTestExt() As String
        Dim pstrFileName2 As String = ""
        ' Splits the path into name and folder. For example, C:\Data\obra.pnt (16 characters)
        ' gives obra.pnt (8), and Mid keeps the first 8 characters, C:\Data\, with its trailing
        ' separator.
        pstrFileTestExt = pstrFileName.Split("\"c, "/"c)
        pintLooplocal2 = pstrFileTestExt.GetUpperBound(0)
        pstrFileName2 = pstrFileTestExt(pintLooplocal2)
        Dim pstrFilePath As String

        pstrFilePath = Mid(pstrFileName, 1, Len(pstrFileName) - Len(pstrFileName2))

        For pintFieldListCounter = 0 To 13
            If pblnFieldMissing(pintFieldListCounter) = True Then

                Dim pstrbackUpDir As String = ""

                ' The backup is made only once, before the first change. pblnNeededUpdateDB keeps
                ' later entries from repeating the backup or the message that names it.
                If pblnNeededUpdateDB = False Then
                    pstrbackUpDir = MDO_FunStr_GeraBackUpFile(pstrFilePath, pstrFileName2)

                    MdbSub_GenerateBackUpDB(pstrFileName, pstrbackUpDir)

                    pblnNeededUpdateDB = True

                    'informar que a base de dados foi atualizada 
                    'e qual ultima versao updated
                    MsgBox(GetStrings(277 + gintLanguage) & " " & pstrFileName & " " & GetStrings(370 + gintLanguage) & " " & GetStrings(371 + gintLanguage) & " " & pstrbackUpDir & " " & GetStrings(372 + gintLanguage), MsgBoxStyle.OkOnly Or MsgBoxStyle.Information)

                End If

                pdbCurrentFileHist = DAODBEngine_definst.OpenDatabase(pstrFileName)

                Select Case plstTabFieldList(pintFieldListCounter).TypeOfChange
                    Case fenmChangesTypes.chgAddNewTable
                        pstrLogError = "Adicionado nova tabela:  " & plstTabFieldList(pintFieldListCounter).TabName & ": " & pstrFileName
                        Call Mod_SubRegistraLogError(pstrLogError)

                        Dim pdbCurrentFileConfig As DAO.Database
                        ' New tables are copied from the blank template EvdaVia_Branco.mdb in
                        ' gstrAppPath.
                        pdbCurrentFileConfig = DAODBEngine_definst.OpenDatabase(gstrAppPath & "EvdaVia_Branco.mdb")
                        ModSub_CopiaTabela(plstTabFieldList(pintFieldListCounter).TabName, pdbCurrentFileConfig, pdbCurrentFileHist, pstrFilePath, pstrFileName2, plstTabFieldList(pintFieldListCounter).TabName)

                        pdbCurrentFileConfig.Close()

                        ' A freshly added UnidadePressao table gets a single row with UnPressao
                        ' set to 1.
                        If StrComp(plstTabFieldList(pintFieldListCounter).TabName, "UnidadePressao", vbTextCompare) = 0 Then

                            Dim prsCurrentTabUnPress As DAO.Recordset
                            prsCurrentTabUnPress = pdbCurrentFileHist.OpenRecordset("UnidadePressao", DAO.RecordsetTypeEnum.dbOpenDynaset)
                            prsCurrentTabUnPress.AddNew()
                            prsCurrentTabUnPress.Fields("UnPressao").Value = 1
                            prsCurrentTabUnPress.Update()
                            prsCurrentTabUnPress.Close()

                        End If

                    Case fenmChangesTypes.chgAddNewField
                        ' Adds the column with the listed type and SIZE, then logs the change
                        ' through Mod_SubRegistraLogError.
                        Mod_SubAdicionaCampo(pdbCurrentFileHist, plstTabFieldList(pintFieldListCounter).TabName, plstTabFieldList(pintFieldListCounter).FieldName, plstTabFieldList(pintFieldListCounter).Type, plstTabFieldList(pintFieldListCounter).SIZE, False, False, False)
                        pstrLogError = "Adicionado novo campo: " & plstTabFieldList(pintFieldListCounter).FieldName & ", tabela: " & plstTabFieldList(pintFieldListCounter).TabName & ": " & pstrFileName
                        Call Mod_SubRegistraLogError(pstrLogError)
                        Dim pstrSQL As String = ""

                        ' After a new column, the list index chooses how to fill it from existing
                        ' data: 3 fills RP_MaxKg, 4 fills RP_Kg, and 8 fills the UTM columns.
                        Select Case pintFieldListCounter
                            Case 3
                                'UPDATE RP_MaxKg = RP_MaxPa * 10.2
                                'Tabela Amostragens

                                If FunBlnUpFieldRP_MaxKgTableAmostragens(pdbCurrentFileHist) = False Then
                                    GoTo error_FunBln_CorrigeArquivoAberto

                                End If
                            Case 4
                                'UPDATE RP_Kg = RP_Pa * 10.2
                                'Tabela Aquisicoes

                                If FunBlnUpFieldRP_KgTableAquisicoes(pdbCurrentFileHist) = False Then
                                    GoTo error_FunBln_CorrigeArquivoAberto

                                End If

                            ' Entries 6 and 7 only add their columns. The UTM fill runs when
                            ' UTM_Zone (entry 8) is added and writes all three UTM columns, which
                            ' works because 6 and 7 are handled earlier in the loop.
                            Case 6

                            Case 7
                            Case 8
                                ' Coodenadas para nova base de dados
                                If FunBlnUpFieldUTMTableAmostragens(pdbCurrentFileHist) = False Then
                                    GoTo error_FunBln_CorrigeArquivoAberto
                                End If
                        End Select

                    Case Else
                        MsgBox(GetStrings(369 + gintLanguage), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                        GoTo error_FunBln_CorrigeArquivoAberto
                End Select
                pdbCurrentFileHist.Close()
            End If 'field exists
        Next pintFieldListCounter

        ' Marks the document as changed only when at least one upgrade was applied.
        If pblnNeededUpdateDB = True Then
            Call Sub_IndicarMudanca(True)
        End If

        FunBln_CorrigeArquivoAberto = True
        Exit Function
' On Error GoTo -1 clears the active error so a new handler can take effect. Resume Next then lets
' Close fail quietly when the database is already closed or was never opened.
error_FunBln_CorrigeArquivoAberto:
        On Error GoTo -1
        On Error Resume Next
        pdbCurrentFileHist.Close()
        MsgBox(GetStrings(369 + gintLanguage), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        FunBln_CorrigeArquivoAberto = False
        Exit Function

    End Function

    ''' <summary>
    ''' Sets RP_MaxKg to RP_MaxPa times 10.2 on every Amostragens row; for example, 100 becomes
    ''' 1020. An empty table returns True without changes. An exception returns False and leaves
    ''' rows already updated as they are.
    ''' </summary>
    Private Function FunBlnUpFieldRP_MaxKgTableAmostragens(ByRef dbConfigDataBase As DAO.Database) As Boolean
        Dim pstrSQL As String = ""
        Dim prsLoc As DAO.Recordset
        Dim pblnResult As Boolean = True
        Try
            pstrSQL = "SELECT * FROM Amostragens;"

            prsLoc = dbConfigDataBase.OpenRecordset(pstrSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
            If prsLoc.EOF = False Then
                Do Until prsLoc.EOF
                    prsLoc.Edit()
                    prsLoc.Fields("RP_MaxKg").Value = prsLoc.Fields("RP_MaxPa").Value * 10.2
                    prsLoc.Update()
                    prsLoc.MoveNext()
                Loop
                prsLoc.Close()
            End If
        Catch ex As Exception
            pblnResult = False
        End Try
        Return pblnResult
    End Function

    ''' <summary>
    ''' Sets RP_Kg to RP_Pa times 10.2 on every Aquisicoes row; for example, 50 becomes 510. The
    ''' parameter has no declared type, so its members bind at run time, as Option Strict Off
    ''' allows.
    ''' </summary>
    Private Function FunBlnUpFieldRP_KgTableAquisicoes(ByRef dbConfigDataBase) As Boolean
        Dim pstrSQL As String = ""
        Dim prsLoc As DAO.Recordset
        Dim pblnResult As Boolean = True
        Try
            pstrSQL = "SELECT * FROM Aquisicoes;"
            prsLoc = dbConfigDataBase.OpenRecordset(pstrSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
            If prsLoc.EOF = False Then
                Do Until prsLoc.EOF
                    prsLoc.Edit()
                    prsLoc.Fields("RP_Kg").Value = prsLoc.Fields("RP_Pa").Value * 10.2
                    prsLoc.Update()
                    prsLoc.MoveNext()
                Loop
                prsLoc.Close()
            End If
        Catch ex As Exception
            pblnResult = False
        End Try
        Return pblnResult

    End Function

    ''' <summary>
    ''' For each Amostragens row, loads the decimal latitude and longitude into one reused Position
    ''' object and stores its UTM easting, northing and zone. A null coordinate makes CDbl throw,
    ''' which returns False with earlier rows already written.
    ''' </summary>
    Private Function FunBlnUpFieldUTMTableAmostragens(ByRef dbConfigDataBase As DAO.Database) As Boolean
        Dim pstrSQL As String = ""
        Dim prsLoc As DAO.Recordset
        Dim pblnResult As Boolean = True
        Try
            Dim pPositionUTM As Global.GpsToolsNET.Position
            pPositionUTM = New Global.GpsToolsNET.Position()

            pstrSQL = "SELECT * FROM Amostragens;"

            prsLoc = dbConfigDataBase.OpenRecordset(pstrSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
            If prsLoc.EOF = False Then
                Do Until prsLoc.EOF
                    prsLoc.Edit()

                    pPositionUTM.Latitude = CDbl(prsLoc.Fields("Latitude_Decimal").Value)
                    pPositionUTM.Longitude = CDbl(prsLoc.Fields("Longitude_Decimal").Value)
                    ' A negative latitude, checked in radians, selects the southern grid; zero and
                    ' positive latitudes use the northern one.
                    If pPositionUTM.LatitudeRads < 0 Then
                        pPositionUTM.Grid = Global.GpsToolsNET.Grid.SouthGrid
                    Else
                        pPositionUTM.Grid = Global.GpsToolsNET.Grid.NotherGrid
                    End If

                    ' Easting and northing are rounded to two decimals; for example, 345678.126 is
                    ' stored as 345678.13.
                    prsLoc.Fields("UTM_Easting").Value = Math.Round(pPositionUTM.Easting, 2)
                    prsLoc.Fields("UTM_Northing").Value = Math.Round(pPositionUTM.Northing, 2)
                    prsLoc.Fields("UTM_Zone").Value = pPositionUTM.Zone

                    prsLoc.Update()
                    prsLoc.MoveNext()
                Loop
                prsLoc.Close()
            End If
        Catch ex As Exception
            pblnResult = False
        End Try
        Return pblnResult

    End Function

End Class
