' Wraps DAO and OLE DB access to Jet .mdb files for the rest of the program: creating and backing
' up databases, checking for, creating, copying and dropping tables and fields, and saving or
' loading program state such as the polygon. Two DAO databases are shared through module-level
' globals. gdbConst serves the lookup tables (devices, sensors, alarm conditions, decimal formats,
' cone types). gdbTrab holds the tables that are filled and edited. Per-device table names are a
' prefix from Mod_Comm.Sub_GetIDandNomeEqui plus a suffix such as _Config, _Print, _Alarm or
' _Modbus. Several lookups read a language-specific column whose name ends in the suffix
' GetStrings(392 + gintLanguage).
Option Strict Off
Option Explicit On

Imports DAO
Imports System.Data.OleDb

Module Mod_DataBase

    ''' <summary>
    ''' Copies a table, structure and rows, into another .mdb file by running SELECT ... INTO ... IN
    ''' on the source connection. pstrPathDest is joined directly to pstrDBNameDest, so it must
    ''' already end with a path separator. pdbDBDest must be open on that same file so the existence
    ''' check and drop act on the real target.
    ''' </summary>
    Public Sub ModSub_CopiaTabela(ByVal pstrTableNameSource As String, ByRef pdbDBSource As Database, ByRef pdbDBDest As Database, ByVal pstrPathDest As String, ByVal pstrDBNameDest As String, ByVal pstrTableNameDest As String)

        Dim strSql As String

        pdbDBDest.TableDefs.Refresh()

        ' SELECT ... INTO creates the destination table itself, so any table of that name is
        ' dropped first; Mod_FunBool_TabelaExiste refreshes TableDefs again before it looks.
        If Mod_FunBool_TabelaExiste(pdbDBDest, pstrTableNameDest) Then
            ModSub_DeletaTabela(pdbDBDest, pstrTableNameDest)
        End If

        strSql = "SELECT * INTO [" & pstrTableNameDest & "] IN '" & pstrPathDest & pstrDBNameDest & "' FROM [" & pstrTableNameSource & "];"
        pdbDBSource.Execute((strSql))


    End Sub

    ''' <summary>
    ''' Creates an empty database at pstrPath &amp; pstrDatabaseName. When the file already exists
    ''' it is deleted and recreated only if pblnDeleteDatabase is True; otherwise the sub returns
    ''' and the existing file is left as it is.
    ''' </summary>
    Public Sub ModSub_CriaBancoDeDados(ByVal pstrPath As String, ByVal pstrDatabaseName As String, ByVal pblnDeleteDatabase As Boolean, ByVal pblnCheckDBExist As Boolean)

        Dim blnDB_Already_Exist As Boolean
        Dim strFileFound As String
        Dim mdbPDNT As Database

        ' Dir returns the bare file name when the file exists and an empty string otherwise; the
        ' text-mode StrComp makes the name match case-insensitive.
        strFileFound = Dir(pstrPath & pstrDatabaseName & ".mdb")

        blnDB_Already_Exist = StrComp(strFileFound, pstrDatabaseName & ".mdb", CompareMethod.Text) = 0

        If blnDB_Already_Exist Then

            pblnCheckDBExist = True

            If pblnDeleteDatabase Then
                Kill(pstrPath & pstrDatabaseName & ".mdb")
            Else
                Exit Sub
            End If

        Else
            pblnCheckDBExist = False

        End If

        ' The name passed here has no .mdb extension, unlike the Dir check above; the second
        ' argument is the locale string for the new database. A Nothing result shows the
        ' GetStrings(385 + gintLanguage) message; otherwise the handle is closed at once, so
        ' callers must open the file themselves to use it.
        mdbPDNT = DAODBEngine_definst.CreateDatabase(pstrPath & pstrDatabaseName, ";LANGID=0x0809;CP=1252;COUNTRY=0")

        If mdbPDNT Is Nothing Then
            MsgBox(GetStrings(385 + gintLanguage), MsgBoxStyle.Critical)
        Else
            mdbPDNT.Close()
        End If

    End Sub

    ''' <summary>
    ''' DAO overload: refreshes TableDefs so tables created or dropped through this handle are seen,
    ''' then scans for an exact name match. Under the default Option Compare Binary the case must
    ''' match, and system tables take part in the scan.
    ''' </summary>
    Public Function Mod_FunBool_TabelaExiste(ByRef pdbDatabase As Database, ByVal pstrTableName As String) As Boolean

        Dim dbTabela As TableDef
        Dim blnExist As Boolean
        Dim strTabelaToFind As String

        pdbDatabase.TableDefs.Refresh()
        blnExist = False
        strTabelaToFind = (pstrTableName)

        For Each dbTabela In pdbDatabase.TableDefs

            If dbTabela.Name = strTabelaToFind Then
                blnExist = True
                Exit For
            End If

        Next

        Mod_FunBool_TabelaExiste = blnExist

    End Function

    ''' <summary>
    ''' OLE DB overload: opens its own connection from connectionString and reads the Tables schema
    ''' restricted to type TABLE, so views and system tables are left out. It then compares each
    ''' TABLE_NAME with pstrTableName. The result stays at the default False when nothing matches or
    ''' the schema is empty.
    ''' </summary>
    Public Function Mod_FunBool_TabelaExiste(ByRef connectionString As String, ByVal pstrTableName As String) As Boolean
        Dim intIndex As Short
        Dim strTabelaToFind As String
        Dim tableName() As String 'List as a string array
        Dim tableSchema As DataTable

        ' connect to the DB
        Using myOleDbConnection1 As New OleDbConnection(connectionString)

            myOleDbConnection1.Open()

            ' The restriction array follows the Tables schema order of catalog, schema, table name
            ' and type; Nothing leaves a column unrestricted.
            tableSchema = myOleDbConnection1.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

            ' Set the size of the array to number of tables
            intIndex = CShort(tableSchema.Rows.Count - 1)
            ' With zero rows intIndex is -1 and ReDim yields an empty array, so the loop below
            ' does not run.
            ReDim tableName(intIndex)

            For intIndex = 0 To tableSchema.Rows.Count - 1

                ' Add the table's name to the array
                tableName(intIndex) = tableSchema.Rows(intIndex).Item("TABLE_NAME").ToString

                If tableName(intIndex) = pstrTableName Then
                    Mod_FunBool_TabelaExiste = True
                    Exit For
                End If

            Next

            tableSchema.Dispose()
            myOleDbConnection1.Close()
            myOleDbConnection1.Dispose()

        End Using

    End Function

    ''' <summary>
    ''' Appends a new field to an existing table and, when pblnFieldIndex is set, builds a one-field
    ''' index on it. The index is always named PrimaryKey whatever pblnFieldPrimary says, so only
    ''' one field per table can be indexed through this routine.
    ''' </summary>
    Public Sub Mod_SubAdicionaCampo(ByVal pdbDatabase As Database, ByVal pstrTableName As String, ByVal pstrFieldName As String, ByVal pvarFieldType As Object, ByVal pvarFieldSize As Object, ByVal pblnFieldIndex As Boolean, ByVal pblnFieldPrimary As Boolean, ByVal pblnFieldUnique As Boolean)

        Dim dbField As Field
        Dim dbIndex As Index

        pdbDatabase.TableDefs.Refresh()

        With pdbDatabase.TableDefs.Item(pstrTableName)

            dbField = .CreateField(pstrFieldName, pvarFieldType, pvarFieldSize)
            .Fields.Append((dbField))

            If pblnFieldIndex = True Then

                dbIndex = pdbDatabase.TableDefs(pstrTableName).CreateIndex("PrimaryKey")
                dbIndex.Name = "PrimaryKey"
                dbIndex.Unique = pblnFieldUnique
                dbIndex.Primary = pblnFieldPrimary
                ' Index.Fields takes the field name as a string; the index is appended through a
                ' fresh TableDefs lookup that resolves to the same table as the With block.
                dbIndex.Fields = pstrFieldName

                pdbDatabase.TableDefs(pstrTableName).Indexes.Append((dbIndex))

            End If

            ' AllowZeroLength is set on the field fetched back from the table after the append, so
            ' text fields created here accept empty strings.
            If pvarFieldType = DataTypeEnum.dbText Then
                .Fields.Item(pstrFieldName).AllowZeroLength = True
            End If

        End With

    End Sub

    ''' <summary>
    ''' Creates a table with no columns and then closes pdbDatabase, so the caller's handle is
    ''' unusable afterwards and must be reopened before fields are added. The table name is not
    ''' bracketed and must be a plain identifier.
    ''' </summary>
    Public Sub ModSub_CreateTable(ByRef pdbDatabase As Database, ByVal pstrTableName As String)

        pdbDatabase.Execute("CREATE TABLE " & pstrTableName & " ;")
        pdbDatabase.Close()

    End Sub

    ''' <summary>
    ''' Drops the table only when it exists, so a missing table is a no-op rather than an error.
    ''' </summary>
    Public Sub ModSub_DeletaTabela(ByRef pdbDatabase As Database, ByVal pstrTableName As String)

        If Mod_FunBool_TabelaExiste(pdbDatabase, pstrTableName) Then
            pdbDatabase.Execute("DROP TABLE [" & pstrTableName & "];")
        End If

    End Sub

    ''' <summary>
    ''' Saves gStrDefPolingono to the Poligono table of gdbTrab: all rows are deleted, then one row
    ''' per vertex is added with Indice set to its array position. Returns 1 on success, including
    ''' when the array is Nothing (the table is then untouched), and -1 on any exception; an error
    ''' after the DELETE leaves the table empty or partly written.
    ''' </summary>
    Public Function MDB_FunIntAtualizaBDPoligono() As Integer

        Dim StrSql As String
        Dim rcsNameDBPoligono As Recordset
        Dim intIndexDBPoligono As Short

        Try

            StrSql = String.Empty

            If gStrDefPolingono IsNot Nothing Then

                StrSql = "DELETE * From Poligono ;"

                gdbTrab.Execute((StrSql))

                rcsNameDBPoligono = gdbTrab.OpenRecordset("Poligono", RecordsetTypeEnum.dbOpenDynaset)

                ' A polygon of 4 vertices produces rows with Indice 0, 1, 2 and 3, which
                ' MDB_FunIntGetDataBDPoligono uses to rebuild the array positions.
                For intIndexDBPoligono = 0 To gStrDefPolingono.Length - 1

                    rcsNameDBPoligono.AddNew()
                    rcsNameDBPoligono.Fields("Indice").Value = intIndexDBPoligono
                    rcsNameDBPoligono.Fields("CoordX").Value = gStrDefPolingono(intIndexDBPoligono).XCoord
                    rcsNameDBPoligono.Fields("CoordY").Value = gStrDefPolingono(intIndexDBPoligono).YCoord
                    rcsNameDBPoligono.Fields("CoordXDD").Value = gStrDefPolingono(intIndexDBPoligono).XCoordDD
                    rcsNameDBPoligono.Fields("CoordYDD").Value = gStrDefPolingono(intIndexDBPoligono).YCoordDD
                    rcsNameDBPoligono.Fields("CoordXUTM").Value = gStrDefPolingono(intIndexDBPoligono).XCoordUTM
                    rcsNameDBPoligono.Fields("CoordYUTM").Value = gStrDefPolingono(intIndexDBPoligono).YCoordUTM
                    rcsNameDBPoligono.Fields("XAbsoluto").Value = gStrDefPolingono(intIndexDBPoligono).XAbsoluto
                    rcsNameDBPoligono.Fields("YAbsoluto").Value = gStrDefPolingono(intIndexDBPoligono).YAbsoluto
                    rcsNameDBPoligono.Update()
                Next
                rcsNameDBPoligono.Close()

            End If

            MDB_FunIntAtualizaBDPoligono = 1

        Catch ex As Exception

            MDB_FunIntAtualizaBDPoligono = -1
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds gStrDefPolingono from the Poligono table of gdbTrab. Returns 1 when at least three
    ''' entries were loaded, otherwise returns -1 and leaves the array as Nothing. The old array is
    ''' discarded first, so stale points never survive a load.
    ''' </summary>
    Public Function MDB_FunIntGetDataBDPoligono() As Integer

        Dim StrSql As String
        Dim intIndexDBPoligono As Integer
        Dim rcsNameDBPoligono As Recordset


        Try

            StrSql = String.Empty
            intIndexDBPoligono = 0

            If gStrDefPolingono IsNot Nothing Then

                gStrDefPolingono = Nothing

            End If

            ' Ordering by Indice lets each ReDim Preserve grow the array, so its length ends as
            ' the highest Indice plus one. A skipped Indice leaves a zero-valued entry, and a
            ' repeated one overwrites the earlier entry.
            rcsNameDBPoligono = gdbTrab.OpenRecordset("Select * From Poligono Order by [Indice] ASC", RecordsetTypeEnum.dbOpenDynaset)

            If rcsNameDBPoligono.EOF <> True Then

                While rcsNameDBPoligono.EOF <> True

                    intIndexDBPoligono = rcsNameDBPoligono.Fields("Indice").Value
                    ReDim Preserve gStrDefPolingono(intIndexDBPoligono)
                    gStrDefPolingono(intIndexDBPoligono).XCoord = rcsNameDBPoligono.Fields("CoordX").Value
                    gStrDefPolingono(intIndexDBPoligono).YCoord = rcsNameDBPoligono.Fields("CoordY").Value
                    gStrDefPolingono(intIndexDBPoligono).XCoordDD = rcsNameDBPoligono.Fields("CoordXDD").Value
                    gStrDefPolingono(intIndexDBPoligono).YCoordDD = rcsNameDBPoligono.Fields("CoordYDD").Value
                    gStrDefPolingono(intIndexDBPoligono).XCoordUTM = rcsNameDBPoligono.Fields("CoordXUTM").Value
                    gStrDefPolingono(intIndexDBPoligono).YCoordUTM = rcsNameDBPoligono.Fields("CoordYUTM").Value
                    gStrDefPolingono(intIndexDBPoligono).XAbsoluto = rcsNameDBPoligono.Fields("XAbsoluto").Value
                    gStrDefPolingono(intIndexDBPoligono).YAbsoluto = rcsNameDBPoligono.Fields("YAbsoluto").Value

                    rcsNameDBPoligono.MoveNext()

                End While

            End If

            rcsNameDBPoligono.Close()

            ' After an empty table the array is still Nothing, Length throws, and the Catch block
            ' returns -1. Otherwise Indice 0 and 1 give Length 2 and -1, while Indice 0 to 2 give
            ' Length 3 and 1.
            If gStrDefPolingono.Length <= 2 Then
                gStrDefPolingono = Nothing
                MDB_FunIntGetDataBDPoligono = -1

                Exit Function
            End If

            MDB_FunIntGetDataBDPoligono = 1

        Catch ex As Exception

            gStrDefPolingono = Nothing
            MDB_FunIntGetDataBDPoligono = -1
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Returns the id of the gdbConst Equipamento row with this name and version, or 0 when none
    ''' matches. Single quotes are doubled so the name stays inside the SQL literal, e.g. a'b
    ''' becomes a''b.
    ''' </summary>
    Public Function MDB_FunIntGetIDDevice(ByVal pstrNameDevice As String, ByVal pintVersao As Integer) As Integer

        Dim rcsMDB As Recordset
        Dim strSql As String

        strSql = "SELECT * FROM Equipamento WHERE [Nome] = '" _
               & Replace(pstrNameDevice, "'", "''") & "' AND Versao = " _
               & pintVersao & " ;"

        rcsMDB = gdbConst.OpenRecordset(strSql, RecordsetTypeEnum.dbOpenDynaset)

        If Not rcsMDB.EOF Then
            MDB_FunIntGetIDDevice = rcsMDB.Fields("id").Value
        Else
            MDB_FunIntGetIDDevice = 0
        End If

        rcsMDB.Close()

    End Function

    ''' <summary>
    ''' Returns Area_mm2 for the given cone type code, or the Double default 0 when no row matches.
    ''' </summary>
    Public Function FunDbl_GetAreaCone_mm2(ByVal pintTipoCone As Integer) As Double

        Dim strSql As String
        Dim rcsTipoCone As Recordset

        strSql = "Select * From TipoCone Where TipoCone = " & pintTipoCone & ";"
        rcsTipoCone = gdbConst.OpenRecordset(strSql, RecordsetTypeEnum.dbOpenDynaset)

        If Not rcsTipoCone.EOF Then
            FunDbl_GetAreaCone_mm2 = rcsTipoCone.Fields("Area_mm2").Value
        End If

        rcsTipoCone.Close()

    End Function

    ''' <summary>
    ''' Fills the report tables for the current device in gdbTrab. A fresh _Print table is copied
    ''' from gdbConst and gets one translated row per _Config channel, and _AlarmeReport is emptied
    ''' and refilled from _Alarm. The single Equipamento row then gets the device description in the
    ''' current language.
    ''' </summary>
    Public Sub Mod_Sub_PreparaDM310Report()

        Dim rcsPDNT5000, rcsPDNTReport, rcs_AlarmeReport As Recordset
        Dim rcs_devices_List As Recordset
        Dim rcsTmp As Recordset
        Dim rcsEquip As Recordset
        Dim strSql_Polling, strName_Polling As String
        Dim int_Master_ID As Integer = 0
        Dim str_Id_Nome As String = ""
        Dim blnAchei As Boolean

        ' int_Master_ID and str_Id_Nome go in as 0 and empty; every table name and the Equipamento
        ' lookup below use the values they hold after this call.
        Mod_Comm.Sub_GetIDandNomeEqui(int_Master_ID, str_Id_Nome)

        rcsTmp = gdbTrab.OpenRecordset(str_Id_Nome & "_Config", RecordsetTypeEnum.dbOpenDynaset)

        blnAchei = Mod_FunBool_TabelaExiste(gdbTrab, str_Id_Nome & "_Print")

        If blnAchei Then
            ModSub_DeletaTabela(gdbTrab, str_Id_Nome & "_Print")
        End If

        ' Copies _Print, with any rows it has in gdbConst, into Trab.mdb under gstrAppPath.
        ' gstrAppPath must end with a separator, and the drop above and the recordsets below work
        ' through gdbTrab, which is expected to be open on that file.
        Call ModSub_CopiaTabela(str_Id_Nome & "_Print", gdbConst, gdbTrab, gstrAppPath, "Trab.mdb", str_Id_Nome & "_Print")

        If rcsTmp.EOF <> True Then

            Do While rcsTmp.EOF <> True

                ' The _Print recordset is reopened and closed for each channel, so every
                ' AddNew/Update pair commits one row before the next _Config record is read.
                rcsPDNT5000 = gdbTrab.OpenRecordset(str_Id_Nome & "_Print", RecordsetTypeEnum.dbOpenDynaset)

                rcsPDNT5000.AddNew()

                rcsPDNT5000.Fields("IndexCanal").Value = rcsTmp.Fields("IndexCanal").Value
                rcsPDNT5000.Fields("TipoSensor").Value = Mod_FunStrGetNameOfSensor(rcsTmp.Fields("TipoSensor").Value)
                rcsPDNT5000.Fields("Offset").Value = rcsTmp.Fields("Offset").Value
                rcsPDNT5000.Fields("PDecimal").Value = Mod_FunstrGetCasaDecimal(rcsTmp.Fields("PDecimal").Value)

                ' Ind_Min and Ind_Max hold 16-bit words; when bit 15 is set the value is converted
                ' to its signed form. For example &HFFFE (65534) becomes -(65536 - 65534) = -2,
                ' while values up to 32767 are copied unchanged.
                If (rcsTmp.Fields("Ind_Min").Value And &H8000) = &H8000 Then
                    rcsPDNT5000.Fields("Ind_Min").Value = -1 * (&H10000 - (rcsTmp.Fields("Ind_Min").Value))
                Else
                    rcsPDNT5000.Fields("Ind_Min").Value = rcsTmp.Fields("Ind_Min").Value
                End If

                If (rcsTmp.Fields("Ind_Max").Value And &H8000) = &H8000 Then
                    rcsPDNT5000.Fields("Ind_Max").Value = -1 * (&H10000 - (rcsTmp.Fields("Ind_Max").Value))
                Else
                    rcsPDNT5000.Fields("Ind_Max").Value = rcsTmp.Fields("Ind_Max").Value
                End If


                ' Codes 0 and 1 each map to their own message text, and every other code shares a
                ' third; Alarme_2 uses the same mapping.
                If rcsTmp.Fields("Alarme_1").Value = 0 Then
                    rcsPDNT5000.Fields("Alarme_1").Value = GetStrings(89 + gintLanguage)
                ElseIf rcsTmp.Fields("Alarme_1").Value = 1 Then
                    rcsPDNT5000.Fields("Alarme_1").Value = GetStrings(90 + gintLanguage)
                Else
                    rcsPDNT5000.Fields("Alarme_1").Value = GetStrings(91 + gintLanguage)
                End If

                If rcsTmp.Fields("Alarme_2").Value = 0 Then
                    rcsPDNT5000.Fields("Alarme_2").Value = GetStrings(89 + gintLanguage)
                ElseIf rcsTmp.Fields("Alarme_2").Value = 1 Then
                    rcsPDNT5000.Fields("Alarme_2").Value = GetStrings(90 + gintLanguage)
                Else
                    rcsPDNT5000.Fields("Alarme_2").Value = GetStrings(91 + gintLanguage)
                End If

                ' Codes 0 to 3 are split into a stored flag, a current range and a second text. 0
                ' gives flag 0, 0-20mA and text 18; 1 gives flag 1, 0-20mA and text 19; 2 gives
                ' flag 1, 4-20mA and text 18; 3 gives flag 1, 4-20mA and text 19. Any other code
                ' leaves these three fields unset.
                If rcsTmp.Fields("Tipo_Retrans_PV").Value = 0 Then
                    rcsPDNT5000.Fields("Tipo_Retrans_PV").Value = 0
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator1").Value = "0-20mA"
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator2").Value = GetStrings(18 + gintLanguage)
                ElseIf rcsTmp.Fields("Tipo_Retrans_PV").Value = 1 Then
                    rcsPDNT5000.Fields("Tipo_Retrans_PV").Value = 1
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator1").Value = "0-20mA"
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator2").Value = GetStrings(19 + gintLanguage)
                ElseIf rcsTmp.Fields("Tipo_Retrans_PV").Value = 2 Then
                    rcsPDNT5000.Fields("Tipo_Retrans_PV").Value = 1
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator1").Value = "4-20mA"
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator2").Value = GetStrings(18 + gintLanguage)
                ElseIf rcsTmp.Fields("Tipo_Retrans_PV").Value = 3 Then
                    rcsPDNT5000.Fields("Tipo_Retrans_PV").Value = 1
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator1").Value = "4-20mA"
                    rcsPDNT5000.Fields("Tipo_Retrans_PV_Fator2").Value = GetStrings(19 + gintLanguage)
                End If

                rcsPDNT5000.Fields("Tipo_Retrans_LHigh").Value = rcsTmp.Fields("Tipo_Retrans_LHigh").Value
                rcsPDNT5000.Fields("Tipo_Retrans_LLow").Value = rcsTmp.Fields("Tipo_Retrans_LLow").Value
                rcsPDNT5000.Fields("Retrans_AutoOuLocal").Value = rcsTmp.Fields("Retrans_AutoOuLocal").Value
                rcsPDNT5000.Update()
                rcsPDNT5000.Close()

                rcsTmp.MoveNext()
            Loop
        End If

        rcsTmp.Close()

        rcs_AlarmeReport = gdbTrab.OpenRecordset(str_Id_Nome & "_Alarm", RecordsetTypeEnum.dbOpenDynaset)

        ' Emptying _AlarmeReport first keeps rows from an earlier run out of the report; each
        ' _Alarm row is copied, with Cond_Alarme turned into language-specific text by
        ' Mod_FunstrGetAlarme.
        gdbTrab.Execute("DELETE * FROM [" & str_Id_Nome & "_AlarmeReport];")

        If rcs_AlarmeReport.EOF <> True Then

            Do While rcs_AlarmeReport.EOF <> True

                rcsPDNTReport = gdbTrab.OpenRecordset(str_Id_Nome & "_AlarmeReport", RecordsetTypeEnum.dbOpenDynaset)

                rcsPDNTReport.AddNew()

                rcsPDNTReport.Fields("IndexCanal").Value = rcs_AlarmeReport.Fields("IndexCanal").Value
                rcsPDNTReport.Fields("Alarme").Value = rcs_AlarmeReport.Fields("Alarme").Value
                rcsPDNTReport.Fields("Histerese").Value = rcs_AlarmeReport.Fields("Histerese").Value
                rcsPDNTReport.Fields("Cond_Alarme").Value = Mod_FunstrGetAlarme(rcs_AlarmeReport.Fields("Cond_Alarme").Value)
                rcsPDNTReport.Fields("Espera").Value = rcs_AlarmeReport.Fields("Espera").Value
                rcsPDNTReport.Fields("SetPoint").Value = rcs_AlarmeReport.Fields("SetPoint").Value

                rcsPDNTReport.Update()
                rcsPDNTReport.Close()

                rcs_AlarmeReport.MoveNext()
            Loop

        End If

        rcs_AlarmeReport.Close()

        strName_Polling = String.Empty
        strName_Polling = GetStrings(392 + gintLanguage)

        ' strName_Polling is appended to column names, so the description comes from the Descricao
        ' column carrying the current language suffix.
        strSql_Polling = "SELECT * FROM Equipamento WHERE Id = " &
                        int_Master_ID & " ;"

        rcs_devices_List = gdbConst.OpenRecordset(strSql_Polling, RecordsetTypeEnum.dbOpenDynaset)

        ' When the id has no Equipamento row, the sub shows Err.Description and returns after
        ' _Print and _AlarmeReport have already been written.
        If rcs_devices_List.EOF <> True Then
        Else
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            rcs_devices_List.Close()
            Exit Sub
        End If

        ' Equipamento in gdbTrab is treated as one row: the first row is edited when present,
        ' otherwise a row is added.
        rcsEquip = gdbTrab.OpenRecordset("Equipamento", RecordsetTypeEnum.dbOpenDynaset)

        If rcsEquip.EOF = False Then
            rcsEquip.Edit()
        Else
            rcsEquip.AddNew()
        End If

        rcsEquip.Fields("Descricao").Value = rcs_devices_List.Fields("Descricao" & strName_Polling).Value
        rcsEquip.Update()
        rcsEquip.Close()

        rcs_devices_List.Close()

    End Sub

    ''' <summary>
    ''' Copies language-specific descriptions from the _Modbus table in gdbConst into Descricao of
    ''' the same-named table in gdbTrab, matching rows by Offset. The loop stops at the first Offset
    ''' missing from gdbTrab, after showing Err.Description, so later rows stay unchanged.
    ''' </summary>
    Public Sub Mdb_UpdateFieldDescription()

        Dim rcsDB_Description As Recordset
        Dim strSql As String
        Dim strName_Polling As String
        Dim rcsTable_Desc As Recordset
        Dim int_Master_ID As Integer = 0
        Dim str_Id_Nome As String = ""

        strSql = String.Empty
        strName_Polling = GetStrings(392 + gintLanguage)

        Mod_Comm.Sub_GetIDandNomeEqui(int_Master_ID, str_Id_Nome)

        strSql = "SELECT * From [" & str_Id_Nome & "_Modbus] ;"
        rcsDB_Description = gdbConst.OpenRecordset(strSql, RecordsetTypeEnum.dbOpenDynaset)

        If rcsDB_Description.EOF <> True Then

            Do While rcsDB_Description.EOF <> True

                ' Offset is concatenated without quotes, so this query relies on it being numeric.
                strSql = "SELECT * From [" & str_Id_Nome & "_Modbus] WHERE Offset = " & rcsDB_Description.Fields("Offset").Value & " ;"
                rcsTable_Desc = gdbTrab.OpenRecordset(strSql, RecordsetTypeEnum.dbOpenDynaset)

                If rcsTable_Desc.EOF <> True Then

                    rcsTable_Desc.Edit()
                    rcsTable_Desc.Fields("Descricao").Value = rcsDB_Description.Fields("Descricao" & strName_Polling).Value
                    rcsTable_Desc.Update()

                Else
                    MsgBox(Err.Description, MsgBoxStyle.Critical)
                    rcsTable_Desc.Close()
                    Exit Do
                End If


                rcsTable_Desc.Close()
                rcsDB_Description.MoveNext()
            Loop

        End If


        rcsDB_Description.Close()

    End Sub

    ''' <summary>
    ''' Writes a compacted copy of pstrFileName to pstrBackupFileName. Any file already at the
    ''' backup path is deleted first, because CompactDatabase will not overwrite an existing
    ''' destination. Any error goes to L0, shows the GetStrings(386 + gintLanguage) message and
    ''' resets the cursor; nothing is reported to the caller.
    ''' </summary>
    Public Sub MdbSub_GenerateBackUpDB(ByVal pstrFileName As String, ByVal pstrBackupFileName As String)

        Dim strAFileFound As String
        Dim strFileBackup As String

        strAFileFound = ""
        strFileBackup = ""
        On Error GoTo L0
        strFileBackup = pstrBackupFileName

        strAFileFound = Dir(strFileBackup)
        If Len(strAFileFound) > 0 Then
            Kill(strFileBackup)
        End If

        'Backup Database
        DAODBEngine_definst.CompactDatabase(pstrFileName, strFileBackup)

        Exit Sub

L0:

        MsgBox(GetStrings(386 + gintLanguage), CType(48, MsgBoxStyle))
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Builds an empty copy of a table's structure in another database. Each field keeps its name,
    ''' type, size and attributes, and when pblnCreate_Idx is True each index keeps its name, fields
    ''' and unique and primary flags. Rows are not copied. Returns True once the TableDef is
    ''' appended, and False when the source table is missing or any DAO call fails.
    ''' </summary>
    Public Function Mod_CopiaEstruturaTabela(ByRef pdbFrom_db As Database, ByRef pdbTo_db As Database, ByVal pstrFromTableName As String, ByVal pstrToTableName As String, ByVal pblnCreate_Idx As Boolean) As Boolean

        Dim dbfldFrom_fld, dbfldTo_fld As Field
        Dim i As Integer = 0
        Dim idxFrom_idx, idxTo_idx As Index
        Dim dbTemp_tbldef As TableDef
        Dim dbFrom_tbldef As TableDef
        Dim strStep_str As String = ""
        Dim stUserName As String = ""
        Dim stDatabaseName As String = ""
        Dim strErrMsg As String = ""

        strErrMsg = GetStrings(386 + gintLanguage)

        On Error GoTo ErrorHandler

        dbTemp_tbldef = New TableDef

        pdbFrom_db.TableDefs.Refresh()
        pdbTo_db.TableDefs.Refresh()

        strStep_str = CStr(20)

        If Mod_FunBool_TabelaExiste(pdbFrom_db, pstrFromTableName) Then
            strStep_str = CStr(210)

            If Mod_FunBool_TabelaExiste(pdbTo_db, pstrToTableName) Then
                strStep_str = CStr(220)
                ModSub_DeletaTabela(pdbTo_db, pstrToTableName)

            End If

        Else
            strStep_str = CStr(230)
            GoTo ErrorHandler

        End If

        strStep_str = CStr(30)

        dbTemp_tbldef.Name = pstrToTableName

        dbFrom_tbldef = pdbFrom_db.TableDefs.Item(pstrFromTableName)

        strStep_str = CStr(40)

        ' Fields and indexes are added to dbTemp_tbldef, which belongs to no database until the
        ' final append, so a failure here creates no partial table. An existing destination table
        ' has already been dropped by this point, though.
        For Each dbfldFrom_fld In dbFrom_tbldef.Fields

            dbfldTo_fld = New Field
            dbfldTo_fld.Name = dbfldFrom_fld.Name
            dbfldTo_fld.Type = dbfldFrom_fld.Type
            dbfldTo_fld.Size = dbfldFrom_fld.Size
            dbfldTo_fld.Attributes = dbfldFrom_fld.Attributes

            dbTemp_tbldef.Fields.Append((dbfldTo_fld))

        Next

        If pblnCreate_Idx Then

            For Each idxFrom_idx In dbFrom_tbldef.Indexes

                idxTo_idx = New Index
                idxTo_idx.Name = idxFrom_idx.Name
                idxTo_idx.Fields = idxFrom_idx.Fields
                idxTo_idx.Unique = idxFrom_idx.Unique
                idxTo_idx.Primary = idxFrom_idx.Primary
                dbTemp_tbldef.Indexes.Append((idxTo_idx))

            Next

        End If

        strStep_str = CStr(60)

        pdbTo_db.TableDefs.Append((dbTemp_tbldef))

        Return True

ErrorHandler:

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Return False

    End Function

    ''' <summary>
    ''' Drops a column with ALTER TABLE; neither name is bracketed, so both must be plain
    ''' identifiers.
    ''' </summary>
    Public Sub ModSub_DeletaCampo(ByVal pdbDatabase As Database, ByVal pstrTableName As String, ByVal pstrFieldName As String)
        pdbDatabase.Execute("ALTER TABLE " & pstrTableName & " DROP COLUMN " & pstrFieldName & ";")
    End Sub

    ''' <summary>
    ''' Opens the table as a recordset and compares each field name with pstrFieldName. Any
    ''' exception, including a table that cannot be opened, returns True, so False only means the
    ''' table was read and has no such field.
    ''' </summary>
    Public Function MOD_FunBool_CampoExistente(ByRef pdbDatabase As Database, ByVal pstrTableName As String, ByVal pstrFieldName As String) As Boolean

        Dim rcsSomeout As Recordset

        Dim intIndex As Integer

        Try

            rcsSomeout = pdbDatabase.OpenRecordset(pstrTableName)
            MOD_FunBool_CampoExistente = False

            For intIndex = 0 To rcsSomeout.Fields.Count - 1

                If rcsSomeout.Fields(intIndex).Name = pstrFieldName Then
                    MOD_FunBool_CampoExistente = True

                    Exit For
                End If

            Next intIndex

            rcsSomeout.Close()

        Catch ex As Exception
            MOD_FunBool_CampoExistente = True

        End Try


    End Function

    ''' <summary>
    ''' Picks the next backup name, from pstrFileName.B01 to .B20 in pstrPath, and returns its full
    ''' path. The loop probes .B01, .B02 and so on, stopping at the first name Dir does not find or
    ''' at .B20. With .B01 to .B03 present it returns .B04; with only .B02 present it returns the
    ''' gap .B01.
    ''' </summary>
    Public Function MDO_FunStr_GeraBackUpFile(ByVal pstrPath As String, ByVal pstrFileName As String) As String

        Dim strFileBackupFound As String = ""
        Dim strNameBackupFiles As String = ""

        Dim strFileNameActual As String = ""
        Dim intCounts As Integer = 0

        Dim strFileNameOld As String = String.Empty
        Dim strFileNameNew As String = String.Empty

        Dim intCounter As Integer
        Dim intMax As Integer

        intCounts = 0
        intMax = 20

        Do
            intCounts = intCounts + 1
            strNameBackupFiles = pstrFileName & ".B" & Format(intCounts, "00")
            strFileBackupFound = Dir(pstrPath & strNameBackupFiles)
        Loop While StrComp(strFileBackupFound, strNameBackupFiles, CompareMethod.Text) = 0 And intCounts < intMax


        ' When all twenty exist the set is rotated: .B01 is deleted, each .Bn moves to .B(n-1),
        ' and .B20 is returned as the freed slot. If .B01 to .B19 exist but .B20 does not, the
        ' loop ends on .B20 and it is returned without rotation.
        If StrComp(strFileBackupFound, strNameBackupFiles, CompareMethod.Text) = 0 And intCounts = intMax Then

            strNameBackupFiles = pstrFileName & ".B01"

            strFileNameActual = pstrPath & strNameBackupFiles

            strFileBackupFound = Dir(strFileNameActual)

            If Len(strFileBackupFound) > 0 Then
                Kill(strFileNameActual)
            End If

            If intMax > 1 Then
                For intCounter = 2 To intMax
                    strFileNameOld = pstrPath & pstrFileName & ".B" & Format(intCounter - 1, "00")
                    strFileNameNew = pstrPath & pstrFileName & ".B" & Format(intCounter, "00")
                    ' Rename takes the existing path first, so .Bn is moved into .B(n-1), the slot
                    ' emptied by the previous step.
                    Rename(strFileNameNew, strFileNameOld)

                Next

                strNameBackupFiles = pstrFileName & ".B" & Format(intMax, "00")
            End If

        End If

        Return pstrPath & strNameBackupFiles

    End Function

    ''' <summary>
    ''' Returns PDecimal for the channel from the current device's _Config table in gdbTrab. It
    ''' returns -1 when the channel has no row or any error occurs, and errors also show
    ''' Err.Description.
    ''' </summary>
    Public Function Mod_FunIntCanalDecimalCasas(ByVal pintCanal As Integer) As Integer

        Dim rcsDecimal As Recordset
        Dim strSql As String
        Dim int_Master_ID As Integer = 0
        Dim str_Id_Nome As String = ""

        strSql = ""

        Mod_Comm.Sub_GetIDandNomeEqui(int_Master_ID, str_Id_Nome)

        On Error GoTo L0
        strSql = "SELECT * FROM [" & str_Id_Nome & "_Config] WHERE IndexCanal = " & pintCanal & ";"

        rcsDecimal = gdbTrab.OpenRecordset(strSql, RecordsetTypeEnum.dbOpenDynaset)

        If Not rcsDecimal.EOF Then
            Mod_FunIntCanalDecimalCasas = rcsDecimal.Fields("PDecimal").Value
        Else
            Mod_FunIntCanalDecimalCasas = -1
        End If

        rcsDecimal.Close()

        Exit Function

L0:

        MsgBox(Err.Description, CType(48, MsgBoxStyle))
        Mod_FunIntCanalDecimalCasas = -1

    End Function

    ''' <summary>
    ''' Looks up a CAlarme row by index in gdbConst and returns its CondAlarme column for the
    ''' current language suffix, or an empty string when the index is absent.
    ''' </summary>
    Public Function Mod_FunstrGetAlarme(ByVal pintIndex As Integer) As String

        Dim rcsNameDevice As Recordset
        Dim strSqlForPresKind As String
        Dim strName_Polling As String

        strSqlForPresKind = ""
        strName_Polling = GetStrings(392 + gintLanguage)

        strSqlForPresKind = "SELECT * FROM [CAlarme] WHERE Index = " & pintIndex & "  "

        rcsNameDevice = gdbConst.OpenRecordset(strSqlForPresKind, RecordsetTypeEnum.dbOpenDynaset)

        If Not rcsNameDevice.EOF Then

            Mod_FunstrGetAlarme = rcsNameDevice.Fields("CondAlarme" & strName_Polling).Value

        Else
            Mod_FunstrGetAlarme = ""

        End If

        rcsNameDevice.Close()

    End Function

    ''' <summary>
    ''' Returns the Formato text of the Ponto_Decimal row for the given index, or an empty string
    ''' when absent; this column carries no language suffix.
    ''' </summary>
    Public Function Mod_FunstrGetCasaDecimal(ByVal pintCasaDecimal As Integer) As String

        Dim rcsNameDevice As Recordset
        Dim strSqlForPresKind As String

        strSqlForPresKind = ""

        strSqlForPresKind = "SELECT * FROM [Ponto_Decimal] WHERE Index = " & pintCasaDecimal & "  "

        rcsNameDevice = gdbConst.OpenRecordset(strSqlForPresKind, RecordsetTypeEnum.dbOpenDynaset)

        If Not rcsNameDevice.EOF Then

            Mod_FunstrGetCasaDecimal = rcsNameDevice.Fields("Formato").Value

        Else
            Mod_FunstrGetCasaDecimal = ""

        End If

        rcsNameDevice.Close()

    End Function

    ''' <summary>
    ''' Returns the sensor name from Equip_Detail for a TipoSensor code, read from NomeSensor plus
    ''' the language suffix, or an empty string for an unknown code.
    ''' </summary>
    Public Function Mod_FunStrGetNameOfSensor(ByVal pintTypeOf As Integer) As String
        Dim rcsNameSensor As Recordset
        Dim strSql As String
        Dim strName_Polling As String

        strSql = ""
        strName_Polling = GetStrings(392 + gintLanguage)
        strSql = "SELECT * FROM [Equip_Detail] WHERE TipoSensor = " & pintTypeOf & "  "

        rcsNameSensor = gdbConst.OpenRecordset(strSql, RecordsetTypeEnum.dbOpenDynaset)

        If Not rcsNameSensor.EOF Then

            Mod_FunStrGetNameOfSensor = rcsNameSensor.Fields("NomeSensor" & strName_Polling).Value

        Else
            Mod_FunStrGetNameOfSensor = ""

        End If

        rcsNameSensor.Close()
    End Function

End Module
