' Stand-in for the Jet database engine (DAO and System.Data.OleDb), handing on to SQLite.
' The .mdb/.pnt files are SQLite files; columns carry Jet type names (TEXT(n), MEMO, BYTE, SMALLINT,
' INTEGER/LONG, COUNTER, SINGLE, DOUBLE, CURRENCY, DATETIME as 'yyyy-MM-dd HH:mm:ss', BIT as -1/0).
Namespace Global.DAO

    Public Enum DataTypeEnum
        dbBoolean = 1
        dbByte = 2
        dbInteger = 3
        dbLong = 4
        dbCurrency = 5
        dbSingle = 6
        dbDouble = 7
        dbDate = 8
        dbText = 10
        dbMemo = 12
    End Enum

    Public Enum RecordsetTypeEnum
        dbOpenDynaset = 2
    End Enum

    Public Enum UpdateTypeEnum
        dbUpdateRegular = 1
    End Enum

    ' Jet SQL run on SQLite: the translation, the statements SQLite lacks, and the Jet types.
    Partial Friend Class JetSqlite

        ' Tables made by "CREATE TABLE x ;" and still without columns, per file. SQLite cannot hold
        ' a table with no columns, so the table is made when its first field is appended.
        Private Shared mPendentes As New Dictionary(Of String, HashSet(Of String))

        ' The place for the ISAM targets of a make-table query, INTO [Excel 8.0;Database=f].[sheet]
        ' and INTO [HTML Export;Database=dir].file: another part of this class gives the body, writes
        ' dados (the SELECT's rows) there and sets feito.
        Partial Private Shared Sub ExportaIsam(ByVal isam As String, ByVal banco As String, ByVal tabela As String, ByVal dados As DataTable, ByRef feito As Boolean)
        End Sub

        ' The file name as SQLite needs it: |DataDirectory| is the program's folder, "\" becomes "/".
        Friend Shared Function Caminho(ByVal arquivo As String) As String
            Dim pasta As String = CStr(AppDomain.CurrentDomain.GetData("DataDirectory"))
            If String.IsNullOrEmpty(pasta) Then pasta = AppDomain.CurrentDomain.BaseDirectory
            Return IO.Path.GetFullPath(arquivo.Trim().Replace("|DataDirectory|", pasta).Replace("\", "/"))
        End Function

        Friend Shared Function Abre(ByVal arquivo As String) As Mono.Data.Sqlite.SqliteConnection
            Dim nome As String = Caminho(arquivo)
            ' SQLite would make an empty database where Jet reports the missing file.
            If Not IO.File.Exists(nome) Then Throw New IO.FileNotFoundException("Could not find file '" & arquivo & "'.", arquivo)
            Dim cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & nome)
            cn.Open()
            ' Like Jet, no flush to disk after every single record written.
            Linhas(cn, "PRAGMA synchronous = OFF")
            Return cn
        End Function

        Friend Shared Function Pendentes(ByVal cn As Mono.Data.Sqlite.SqliteConnection) As HashSet(Of String)
            SyncLock mPendentes
                If Not mPendentes.ContainsKey(cn.ConnectionString) Then mPendentes(cn.ConnectionString) = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                Return mPendentes(cn.ConnectionString)
            End SyncLock
        End Function

        ' Splits SQL into plain text and quoted parts ('text', "text", [name], `name`), each quoted
        ' part whole.
        Private Shared Function Trechos(ByVal sql As String) As List(Of String)
            Dim lista As New List(Of String)
            Dim inicio As Integer = 0
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If "'""[`".IndexOf(c) >= 0 Then
                    If i > inicio Then lista.Add(sql.Substring(inicio, i - inicio))
                    Dim fim As Char = If(c = "["c, "]"c, c)
                    Dim j As Integer = sql.IndexOf(fim, i + 1)
                    While j >= 0 AndAlso c = "'"c AndAlso j + 1 < sql.Length AndAlso sql(j + 1) = "'"c
                        j = sql.IndexOf(fim, j + 2)
                    End While
                    If j < 0 Then j = sql.Length - 1
                    lista.Add(sql.Substring(i, j - i + 1))
                    i = j + 1
                    inicio = i
                Else
                    i += 1
                End If
            End While
            If inicio < sql.Length Then lista.Add(sql.Substring(inicio))
            Return lista
        End Function

        Private Shared Function Citado(ByVal trecho As String) As Boolean
            Return "'""[`".IndexOf(trecho(0)) >= 0
        End Function

        ' The SQL with the inside of every quoted part blanked, same length, for the patterns below.
        Friend Shared Function Mascara(ByVal sql As String) As String
            Dim sb As New Text.StringBuilder
            For Each t As String In Trechos(sql)
                If Citado(t) AndAlso t.Length > 1 Then
                    sb.Append(t(0)).Append("_"c, t.Length - 2).Append(t(t.Length - 1))
                Else
                    sb.Append(t)
                End If
            Next
            Return sb.ToString()
        End Function

        ' The original text of a group matched on the mask.
        Friend Shared Function Pedaco(ByVal sql As String, ByVal grupo As Text.RegularExpressions.Group) As String
            Return sql.Substring(grupo.Index, grupo.Length)
        End Function

        Friend Shared Function Nome(ByVal identificador As String) As String
            Return identificador.Trim().Trim("["c, "]"c, "`"c)
        End Function

        Private Shared Function Limpa(ByVal sql As String) As String
            Return sql.Trim().TrimEnd(";"c).Trim()
        End Function

        ' Jet SQL to SQLite: DELETE * FROM, TRUE/FALSE as -1/0 and a bare column named Index.
        Friend Shared Function Traduz(ByVal sql As String) As String
            ' Only DELETE *, TRUE/FALSE and a bare Index are rewritten. Other Jet SQL, such as &
            ' for joining text or #date# literals, goes to SQLite unchanged, and SQLite reads & as
            ' a bitwise AND.
            Dim opcoes As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase
            Dim ddl As Boolean = Text.RegularExpressions.Regex.IsMatch(sql, "^\s*(CREATE|ALTER|DROP)\b", opcoes)
            Dim sb As New Text.StringBuilder
            For Each t As String In Trechos(sql)
                If Not Citado(t) Then
                    t = Text.RegularExpressions.Regex.Replace(t, "^\s*DELETE\s+\*\s*FROM\b", "DELETE FROM", opcoes)
                    t = Text.RegularExpressions.Regex.Replace(t, "\bTRUE\b", "-1", opcoes)
                    t = Text.RegularExpressions.Regex.Replace(t, "\bFALSE\b", "0", opcoes)
                    If Not ddl Then t = Text.RegularExpressions.Regex.Replace(t, "\bIndex\b", "[Index]", opcoes)
                End If
                sb.Append(t)
            Next
            Return sb.ToString()
        End Function

        ' A SQLite command with one positional value for each "?" of the text.
        Private Shared Function Comando(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal valores As IList) As Mono.Data.Sqlite.SqliteCommand
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
            cmd.CommandText = sql
            If valores IsNot Nothing Then
                Dim marcas As Integer = Mascara(sql).Split("?"c).Length - 1
                For i As Integer = 0 To Math.Min(marcas, valores.Count) - 1
                    Dim p As Mono.Data.Sqlite.SqliteParameter = cmd.CreateParameter()
                    p.Value = ParaGravar(valores(i))
                    cmd.Parameters.Add(p)
                Next
            End If
            Return cmd
        End Function

        ' Rows of a query on SQLite itself (catalogue, pragmas), values as stored.
        Friend Shared Function Linhas(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal ParamArray valores() As Object) As List(Of Object())
            Dim lista As New List(Of Object())
            Using cmd As Mono.Data.Sqlite.SqliteCommand = Comando(cn, sql, valores), r As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                While r.Read()
                    Dim linha(r.FieldCount - 1) As Object
                    r.GetValues(linha)
                    lista.Add(linha)
                End While
            End Using
            Return lista
        End Function

        ' Runs a Jet statement that returns no rows; the result is the number of rows touched.
        Friend Shared Function Executa(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal valores As IList) As Integer
            Dim opcoes As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline
            sql = Limpa(sql)
            Dim mascara As String = JetSqlite.Mascara(sql)
            Dim m As Text.RegularExpressions.Match

            m = Text.RegularExpressions.Regex.Match(mascara, "^CREATE\s+TABLE\s+(\S+)$", opcoes)
            If m.Success Then
                Pendentes(cn).Add(Nome(Pedaco(sql, m.Groups(1))))
                Return 0
            End If

            m = Text.RegularExpressions.Regex.Match(mascara, "^DROP\s+TABLE\s+(\S+)$", opcoes)
            If m.Success AndAlso Pendentes(cn).Remove(Nome(Pedaco(sql, m.Groups(1)))) Then Return 0

            ' SQLite cannot add a primary key to a table: a unique index named as Jet names it.
            m = Text.RegularExpressions.Regex.Match(mascara, "^ALTER\s+TABLE\s+(\S+)\s+ADD\s+PRIMARY\s+KEY\s*\((.*)\)$", opcoes)
            If m.Success Then
                Dim tabela As String = Nome(Pedaco(sql, m.Groups(1)))
                If Linhas(cn, "SELECT name FROM pragma_table_info(?) WHERE pk > 0", tabela).Count > 0 OrElse
                   Linhas(cn, "SELECT name FROM pragma_index_list(?) WHERE origin = 'pk' OR name = ?", tabela, tabela & "_PrimaryKey").Count > 0 Then
                    Throw New InvalidOperationException("Primary key already exists.")
                End If
                Return Comando(cn, "CREATE UNIQUE INDEX [" & tabela & "_PrimaryKey] ON [" & tabela & "] (" & Pedaco(sql, m.Groups(2)) & ")", Nothing).ExecuteNonQuery()
            End If

            ' Make-table query: SELECT ... INTO target [IN 'file'] FROM ...
            m = Text.RegularExpressions.Regex.Match(mascara, "^SELECT\b.*?\s(INTO)\s+(.+?)(\s+IN\s+'([^']*)')?\s+(FROM)\b", opcoes)
            If m.Success Then
                Dim alvo As String = Pedaco(sql, m.Groups(2)).Trim()
                Dim selecao As String = sql.Substring(0, m.Groups(1).Index) & sql.Substring(m.Groups(5).Index)
                Dim dados As DataTable = Consulta(cn, selecao, valores)

                Dim isam As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(alvo, "^\[([^;\]]*);\s*Database=([^\]]*)\]\.(.+)$", opcoes)
                If isam.Success Then
                    Dim feito As Boolean = False
                    ExportaIsam(isam.Groups(1).Value, isam.Groups(2).Value, Nome(isam.Groups(3).Value), dados, feito)
                    If Not feito Then Throw New NotSupportedException("Could not find installable ISAM '" & isam.Groups(1).Value & "'.")
                    Return dados.Rows.Count
                End If

                ' The new table keeps the Jet type of each column; SQLite's own CREATE TABLE AS
                ' would keep only its storage classes.
                Dim esquema As String = "main"
                If m.Groups(3).Success Then
                    Dim outro As String = Caminho(Pedaco(sql, m.Groups(4)))
                    If Not IO.File.Exists(outro) Then Throw New IO.FileNotFoundException("Could not find file '" & Pedaco(sql, m.Groups(4)) & "'.", outro)
                    Comando(cn, "ATTACH DATABASE ? AS jet_destino", New Object() {outro}).ExecuteNonQuery()
                    esquema = "jet_destino"
                End If
                Try
                    Dim colunas As New List(Of String)
                    For Each coluna As DataColumn In dados.Columns
                        Dim decl As String = CStr(coluna.ExtendedProperties("Jet"))
                        colunas.Add("[" & coluna.ColumnName & "] " & If(TipoDao(decl) = DataTypeEnum.dbBoolean, DeclJet(DataTypeEnum.dbBoolean, 0), decl))
                    Next
                    Comando(cn, "CREATE TABLE " & esquema & ".[" & Nome(alvo) & "] (" & String.Join(", ", colunas) & ")", Nothing).ExecuteNonQuery()
                    Return Comando(cn, "INSERT INTO " & esquema & ".[" & Nome(alvo) & "] " & Traduz(selecao), valores).ExecuteNonQuery()
                Finally
                    If esquema <> "main" Then Comando(cn, "DETACH DATABASE jet_destino", Nothing).ExecuteNonQuery()
                End Try
            End If

            Return Comando(cn, Traduz(sql), valores).ExecuteNonQuery()
        End Function

        ' Runs a Jet query and reads all its rows at once, so no SQLite lock outlives the call. Each
        ' column has the .NET type Jet gives its type, and the Jet type name in ExtendedProperties("Jet").
        Friend Shared Function Consulta(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal sql As String, ByVal valores As IList) As DataTable
            Dim tabela As New DataTable
            Using cmd As Mono.Data.Sqlite.SqliteCommand = Comando(cn, Traduz(Limpa(sql)), valores), r As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To r.FieldCount - 1
                    Dim decl As String = If(r.GetDataTypeName(i), "")
                    Dim tipo As Type = TipoNet(decl)
                    If decl = "" Then tipo = r.GetFieldType(i)
                    Dim nomeColuna As String = r.GetName(i)
                    While tabela.Columns.Contains(nomeColuna)
                        nomeColuna &= "1"
                    End While
                    tabela.Columns.Add(nomeColuna, tipo).ExtendedProperties("Jet") = decl
                Next
                While r.Read()
                    Dim linha(r.FieldCount - 1) As Object
                    For i As Integer = 0 To r.FieldCount - 1
                        linha(i) = ParaLer(r.GetValue(i), tabela.Columns(i).DataType)
                    Next
                    tabela.Rows.Add(linha)
                End While
            End Using
            tabela.AcceptChanges()
            Return tabela
        End Function

        ' The DAO type of a declared Jet type name; 0 when it is none of them.
        Friend Shared Function TipoDao(ByVal decl As String) As Integer
            Select Case decl.ToUpperInvariant().Split("("c, " "c)(0)
                Case "TEXT" : Return DataTypeEnum.dbText
                Case "MEMO" : Return DataTypeEnum.dbMemo
                Case "BYTE" : Return DataTypeEnum.dbByte
                Case "SMALLINT" : Return DataTypeEnum.dbInteger
                Case "INTEGER", "LONG", "COUNTER" : Return DataTypeEnum.dbLong
                Case "SINGLE" : Return DataTypeEnum.dbSingle
                Case "DOUBLE" : Return DataTypeEnum.dbDouble
                Case "CURRENCY" : Return DataTypeEnum.dbCurrency
                Case "DATETIME" : Return DataTypeEnum.dbDate
                Case "BIT" : Return DataTypeEnum.dbBoolean
            End Select
            Return 0
        End Function

        ' The column type CreateField writes for a DAO type. A Jet Yes/No is never Null: No until set.
        Friend Shared Function DeclJet(ByVal tipo As Integer, ByVal tamanho As Integer) As String
            Select Case tipo
                Case DataTypeEnum.dbBoolean : Return "BIT DEFAULT 0"
                Case DataTypeEnum.dbByte : Return "BYTE"
                Case DataTypeEnum.dbInteger : Return "SMALLINT"
                Case DataTypeEnum.dbLong : Return "INTEGER"
                Case DataTypeEnum.dbCurrency : Return "CURRENCY"
                Case DataTypeEnum.dbSingle : Return "SINGLE"
                Case DataTypeEnum.dbDouble : Return "DOUBLE"
                Case DataTypeEnum.dbDate : Return "DATETIME"
                Case DataTypeEnum.dbMemo : Return "MEMO"
            End Select
            Return If(tamanho > 0, "TEXT(" & tamanho & ")", "TEXT")
        End Function

        ' The .NET type Jet gives a column of that declared type.
        Friend Shared Function TipoNet(ByVal decl As String) As Type
            Select Case TipoDao(decl)
                Case DataTypeEnum.dbText, DataTypeEnum.dbMemo : Return GetType(String)
                Case DataTypeEnum.dbByte : Return GetType(Byte)
                Case DataTypeEnum.dbInteger : Return GetType(Short)
                Case DataTypeEnum.dbLong : Return GetType(Integer)
                Case DataTypeEnum.dbSingle : Return GetType(Single)
                Case DataTypeEnum.dbDouble : Return GetType(Double)
                Case DataTypeEnum.dbCurrency : Return GetType(Decimal)
                Case DataTypeEnum.dbDate : Return GetType(DateTime)
                Case DataTypeEnum.dbBoolean : Return GetType(Boolean)
            End Select
            Return GetType(Object)
        End Function

        Friend Shared Function ParaLer(ByVal valor As Object, ByVal tipo As Type) As Object
            If valor Is Nothing OrElse valor Is DBNull.Value Then Return DBNull.Value
            If tipo Is GetType(Object) OrElse tipo.IsInstanceOfType(valor) Then Return valor
            If tipo Is GetType(Boolean) Then Return CBool(valor)
            If tipo Is GetType(DateTime) Then Return DateTime.Parse(CStr(valor), Globalization.CultureInfo.InvariantCulture)
            Return Convert.ChangeType(valor, tipo)
        End Function

        ' A text written to a Date field, as Jet takes it: a date in the system's order, else day
        ' first (as OLE reads an impossible month); text that is no date is Jet's conversion error.
        Friend Shared Function ParaData(ByVal texto As String) As DateTime
            Dim data As DateTime
            If DateTime.TryParse(texto, data) OrElse DateTime.TryParse(texto, New Globalization.CultureInfo("pt-BR"), Globalization.DateTimeStyles.None, data) Then Return data
            Throw New InvalidCastException("Data type conversion error.")
        End Function

        ' A value as Jet stores it: Yes/No as -1/0, dates as text.
        Friend Shared Function ParaGravar(ByVal valor As Object) As Object
            If valor Is Nothing Then Return DBNull.Value
            If TypeOf valor Is Boolean Then Return If(CBool(valor), -1, 0)
            If TypeOf valor Is DateTime Then Return CDate(valor).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            If TypeOf valor Is Decimal Then Return CDbl(valor)
            Return valor
        End Function

    End Class

    Public Class DBEngine

        ''' <summary>
        ''' Options, ReadOnly and Connect are ignored. In DAO, ReadOnly True opens the database so
        ''' that writes fail; here the connection always allows writes.
        ''' </summary>
        Public Function OpenDatabase(ByVal Name As String, Optional ByVal Options As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Connect As Object = Nothing) As Database
            Return New Database(Name)
        End Function

        ' DAO adds .mdb to a name without extension; an empty file is a new SQLite database.
        Public Function CreateDatabase(ByVal Name As String, ByVal Locale As String, Optional ByVal Options As Object = Nothing) As Database
            ' Locale and Options are ignored. DAO takes the sort order from Locale and the file
            ' version or encryption from Options; here the file is always an empty SQLite
            ' database.
            Dim arquivo As String = JetSqlite.Caminho(Name)
            If IO.Path.GetExtension(arquivo) = "" Then arquivo &= ".mdb"
            If IO.File.Exists(arquivo) Then Throw New IO.IOException("Database already exists.")
            IO.File.WriteAllBytes(arquivo, New Byte() {})
            Return New Database(arquivo)
        End Function

        ' Compacting a SQLite file is copying it; like Jet it will not write over an existing file.
        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            ' DstLocale, Options and SrcLocale are ignored. DAO rewrites the database compacted;
            ' here it is a byte copy, so no free space is reclaimed.
            IO.File.Copy(JetSqlite.Caminho(SrcName), JetSqlite.Caminho(DstName), False)
        End Sub

    End Class

    Public Class Database

        Private mCn As Mono.Data.Sqlite.SqliteConnection

        Friend Sub New(ByVal arquivo As String)
            mCn = JetSqlite.Abre(arquivo)
        End Sub

        Friend ReadOnly Property Cn As Mono.Data.Sqlite.SqliteConnection
            Get
                If mCn Is Nothing Then Throw New InvalidOperationException("Object invalid or no longer set.")
                Return mCn
            End Get
        End Property

        ' The names of the database's properties; none once it is closed.
        Public ReadOnly Property Properties As List(Of String)
            Get
                ' DAO returns a collection of Property objects, such as Name, Connect and
                ' Updatable. Here it is a list of names, and "Name" is the only one.
                Return If(mCn Is Nothing, New List(Of String), New List(Of String) From {"Name"})
            End Get
        End Property

        Public ReadOnly Property TableDefs As TableDefs
            Get
                Return New TableDefs(Me)
            End Get
        End Property

        Public Function OpenRecordset(ByVal Name As String, Optional ByVal Type As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal LockEdit As Object = Nothing) As Recordset
            ' Type, Options and LockEdit are ignored. In DAO, a local table name with no type
            ' gives a table-type recordset that supports Seek and Index; here it is always this
            ' dynaset-like Recordset.
            Return New Recordset(Cn, Name)
        End Function

        Public Sub Execute(ByVal Query As String, Optional ByVal Options As Object = Nothing)
            ' Options such as dbFailOnError are ignored, so any error SQLite reports is thrown
            ' whatever Options holds.
            JetSqlite.Executa(Cn, Query, Nothing)
        End Sub

        Public Sub Close()
            If mCn IsNot Nothing Then mCn.Close()
            mCn = Nothing
        End Sub

    End Class

    Public Class TableDefs
        Implements IEnumerable

        Private mDb As Database
        Private mLista As New List(Of TableDef)

        Friend Sub New(ByVal db As Database)
            mDb = db
            Refresh()
        End Sub

        Public Sub Refresh()
            mLista.Clear()
            For Each linha As Object() In JetSqlite.Linhas(mDb.Cn, "SELECT name FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%'")
                mLista.Add(New TableDef With {.Name = CStr(linha(0)), .Db = mDb})
            Next
            For Each nome As String In JetSqlite.Pendentes(mDb.Cn)
                mLista.Add(New TableDef With {.Name = nome, .Db = mDb})
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As TableDef
            Get
                If TypeOf Index Is String Then
                    Dim achada As TableDef = mLista.Find(Function(t) String.Equals(t.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If achada Is Nothing Then Throw New ArgumentException("Item not found in this collection.")
                    Return achada
                End If
                Return mLista(CInt(Index))
            End Get
        End Property

        ' Makes the table with the fields and indexes given to the new TableDef.
        Public Sub Append(ByVal [Object] As TableDef)
            Dim colunas As New List(Of String)
            For Each campo As Field In [Object].Fields
                ' Only Type and Size reach the column. Attributes and AllowZeroLength are never
                ' read, so a field DAO would make an AutoNumber through dbAutoIncrField becomes a
                ' plain INTEGER here.
                colunas.Add("[" & campo.Name & "] " & JetSqlite.DeclJet(campo.Type, campo.Size))
            Next
            JetSqlite.Executa(mDb.Cn, "CREATE TABLE [" & [Object].Name & "] (" & String.Join(", ", colunas) & ")", Nothing)
            Dim indices As Indexes = [Object].Indexes
            [Object].Db = mDb
            For Each indice As Index In indices
                [Object].Indexes.Append(indice)
            Next
            Refresh()
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return mLista.GetEnumerator()
        End Function

    End Class

    Public Class TableDef

        Friend Db As Database
        Private mCampos As New Fields(Nothing)
        Private mIndices As New Indexes(Nothing)

        Public Property Name As String

        ' The table's columns as they are now; a TableDef not yet appended keeps its own list.
        Public ReadOnly Property Fields As Fields
            Get
                If Db Is Nothing Then Return mCampos
                Dim campos As New Fields(Me)
                For Each linha As Object() In JetSqlite.Linhas(Db.Cn, "SELECT name, type FROM pragma_table_info(?) ORDER BY cid", Name)
                    campos.Lista.Add(New Field(CStr(linha(0)), CStr(linha(1))))
                Next
                Return campos
            End Get
        End Property

        Public ReadOnly Property Indexes As Indexes
            Get
                If Db Is Nothing Then Return mIndices
                Dim indices As New Indexes(Me)
                For Each linha As Object() In JetSqlite.Linhas(Db.Cn, "SELECT name, [unique], origin FROM pragma_index_list(?)", Name)
                    Dim indice As New Index With {.Unique = CLng(linha(1)) = 1}
                    indice.Name = CStr(linha(0))
                    If indice.Name.StartsWith(Name & "_") Then indice.Name = indice.Name.Substring(Name.Length + 1)
                    indice.Primary = CStr(linha(2)) = "pk" OrElse indice.Name = "PrimaryKey"
                    If CStr(linha(2)) = "pk" Then indice.Name = "PrimaryKey"
                    Dim nomes As New List(Of String)
                    For Each coluna As Object() In JetSqlite.Linhas(Db.Cn, "SELECT name FROM pragma_index_info(?) ORDER BY seqno", CStr(linha(0)))
                        nomes.Add(CStr(coluna(0)))
                    Next
                    indice.Fields = String.Join(";", nomes)
                    indices.Lista.Add(indice)
                Next
                Return indices
            End Get
        End Property

        Public Function CreateField(ByVal Name As String, ByVal Type As Object, ByVal Size As Object) As Field
            Return New Field With {.Name = Name, .Type = CInt(Type), .Size = CInt(Size)}
        End Function

        Public Function CreateIndex(ByVal Name As String) As Index
            Return New Index With {.Name = Name}
        End Function

        ' A field appended to a table of the file: the first field of a "CREATE TABLE x ;" table
        ' makes the table, later ones are added to it.
        Friend Sub AcrescentaCampo(ByVal campo As Field)
            Dim coluna As String = "[" & campo.Name & "] " & JetSqlite.DeclJet(campo.Type, campo.Size)
            If JetSqlite.Pendentes(Db.Cn).Remove(Name) Then
                JetSqlite.Executa(Db.Cn, "CREATE TABLE [" & Name & "] (" & coluna & ")", Nothing)
            Else
                JetSqlite.Executa(Db.Cn, "ALTER TABLE [" & Name & "] ADD COLUMN " & coluna, Nothing)
            End If
        End Sub

        Friend Sub AcrescentaIndice(ByVal indice As Index)
            Dim colunas As New List(Of String)
            For Each coluna As String In indice.Fields.Split(";"c)
                ' The +/- prefixes are stripped. An index that DAO would make descending, such as
                ' "-Col", is made ascending here.
                colunas.Add("[" & coluna.Trim().TrimStart("+"c, "-"c) & "]")
            Next
            JetSqlite.Executa(Db.Cn, "CREATE " & If(indice.Unique OrElse indice.Primary, "UNIQUE ", "") & "INDEX [" & Name & "_" & indice.Name & "] ON [" & Name & "] (" & String.Join(", ", colunas) & ")", Nothing)
        End Sub

    End Class

    ' A column: of a table (Type, Size) or of a recordset's current record (Value).
    Public Class Field

        Private mRecordset As Recordset
        Private mOrdem As Integer

        Public Property Name As String
        Public Property Type As Integer
        Public Property Size As Integer
        Public Property Attributes As Integer
        Public Property AllowZeroLength As Boolean

        Public Sub New()
        End Sub

        Friend Sub New(ByVal nome As String, ByVal decl As String)
            Name = nome
            Type = JetSqlite.TipoDao(decl)
            If Type = 0 Then Type = DataTypeEnum.dbText
            Dim tamanho As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(decl, "\((\d+)\)")
            ' Size comes only from a "(n)" in the declaration. DAO reports fixed sizes for the
            ' other types, such as 4 for dbLong and 8 for dbDouble; here they stay 0.
            If tamanho.Success Then Size = CInt(tamanho.Groups(1).Value)
        End Sub

        Friend Sub New(ByVal recordset As Recordset, ByVal ordem As Integer, ByVal nome As String, ByVal decl As String)
            Me.New(nome, decl)
            mRecordset = recordset
            mOrdem = ordem
        End Sub

        Public Property Value As Object
            Get
                Return mRecordset.Valor(mOrdem)
            End Get
            Set(ByVal valor As Object)
                mRecordset.Valor(mOrdem) = valor
            End Set
        End Property

    End Class

    Public Class Fields
        Implements IEnumerable

        Private mTabela As TableDef
        Friend Lista As New List(Of Field)

        Friend Sub New(ByVal tabela As TableDef)
            mTabela = tabela
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                If TypeOf Index Is String Then
                    Dim achado As Field = Lista.Find(Function(f) String.Equals(f.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If achado Is Nothing Then Throw New ArgumentException("Item not found in this collection.")
                    Return achado
                End If
                Return Lista(CInt(Index))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Lista.Count
            End Get
        End Property

        Public Sub Append(ByVal [Object] As Field)
            If mTabela IsNot Nothing Then mTabela.AcrescentaCampo([Object])
            Lista.Add([Object])
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Lista.GetEnumerator()
        End Function

    End Class

    Public Class Index
        Public Property Name As String
        Public Property Fields As String
        Public Property Unique As Boolean
        Public Property Primary As Boolean
    End Class

    Public Class Indexes
        Implements IEnumerable

        Private mTabela As TableDef
        Friend Lista As New List(Of Index)

        Friend Sub New(ByVal tabela As TableDef)
            mTabela = tabela
        End Sub

        Public Sub Append(ByVal [Object] As Index)
            If mTabela IsNot Nothing Then mTabela.AcrescentaIndice([Object])
            Lista.Add([Object])
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Lista.GetEnumerator()
        End Function

    End Class

    ' A dynaset over the rows of a table or query, read at once. A query on one table can be edited:
    ' each row is found again by its SQLite rowid.
    Public Class Recordset

        Private mCn As Mono.Data.Sqlite.SqliteConnection
        Private mTabela As String
        Private mDados As DataTable
        Private mIds As New List(Of Long)
        Private mCampos As New Fields(Nothing)
        Private mPos As Integer
        Private mVisitados As Integer
        Private mModo As Integer            ' 0 browsing, 1 Edit, 2 AddNew
        Private mBuffer() As Object
        Private mMudou() As Boolean

        Friend Sub New(ByVal cn As Mono.Data.Sqlite.SqliteConnection, ByVal origem As String)
            Dim opcoes As Text.RegularExpressions.RegexOptions = Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline
            Dim sql As String = origem.Trim().TrimEnd(";"c).Trim()
            mCn = cn
            If Not Text.RegularExpressions.Regex.IsMatch(sql, "^SELECT\b", opcoes) Then sql = "SELECT * FROM [" & JetSqlite.Nome(sql) & "]"
            ' Only a single-table SELECT, at most followed by WHERE or ORDER BY and without
            ' DISTINCT, gets rowids. Joins and GROUP BY leave mTabela as Nothing, so Edit, AddNew
            ' and Delete throw "Cannot update". DAO can update many join dynasets.
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(JetSqlite.Mascara(sql), "^SELECT\s+(?!DISTINCT\b).*?\sFROM\s+(\[[^\]]+\]|\w+)\s*((WHERE|ORDER\s+BY)\b.*)?$", opcoes)
            If m.Success Then
                mTabela = JetSqlite.Nome(JetSqlite.Pedaco(sql, m.Groups(1)))
                sql = Text.RegularExpressions.Regex.Replace(sql, "^SELECT\s+", "SELECT _rowid_ AS jet_rowid, ", opcoes)
            End If
            ' The rows are read once, here. A DAO dynaset fetches existing records again and shows
            ' later changes made through other recordsets or Execute; here those changes appear
            ' only in a recordset opened anew.
            mDados = JetSqlite.Consulta(cn, sql, Nothing)
            If mTabela IsNot Nothing Then
                For Each linha As DataRow In mDados.Rows
                    mIds.Add(CLng(linha(0)))
                Next
                mDados.Columns.RemoveAt(0)
            End If
            For i As Integer = 0 To mDados.Columns.Count - 1
                mCampos.Lista.Add(New Field(Me, i, mDados.Columns(i).ColumnName, CStr(mDados.Columns(i).ExtendedProperties("Jet"))))
            Next
            mVisitados = Math.Min(1, mDados.Rows.Count)
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return mCampos
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return mDados.Rows.Count = 0 OrElse mPos >= mDados.Rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Return mDados.Rows.Count = 0 OrElse mPos < 0
            End Get
        End Property

        ' Like a DAO dynaset: the records reached so far, all of them after MoveLast.
        Public ReadOnly Property RecordCount As Integer
            Get
                Return mVisitados
            End Get
        End Property

        Friend Property Valor(ByVal ordem As Integer) As Object
            Get
                If mModo <> 0 Then Return mBuffer(ordem)
                If EOF OrElse BOF Then Throw New InvalidOperationException("No current record.")
                Return mDados.Rows(mPos)(ordem)
            End Get
            Set(ByVal valor As Object)
                If mModo = 0 Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
                If TypeOf valor Is String AndAlso mDados.Columns(ordem).DataType Is GetType(DateTime) Then valor = JetSqlite.ParaData(CStr(valor))
                ' A Currency field keeps four decimal places.
                If mDados.Columns(ordem).DataType Is GetType(Decimal) AndAlso IsNumeric(valor) Then valor = Math.Round(CDec(valor), 4)
                mBuffer(ordem) = valor
                mMudou(ordem) = True
            End Set
        End Property

        Private Sub Vai(ByVal posicao As Integer)
            If mDados.Rows.Count = 0 Then Throw New InvalidOperationException("No current record.")
            mModo = 0
            mPos = posicao
            mVisitados = Math.Max(mVisitados, Math.Min(mPos + 1, mDados.Rows.Count))
        End Sub

        Public Sub MoveFirst()
            Vai(0)
        End Sub

        Public Sub MoveLast(Optional ByVal Options As Integer = 0)
            Vai(mDados.Rows.Count - 1)
        End Sub

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("No current record.")
            Vai(mPos + 1)
        End Sub

        Private Sub Prepara(ByVal modo As Integer)
            If mTabela Is Nothing Then Throw New InvalidOperationException("Cannot update. Database or object is read-only.")
            mBuffer = New Object(mDados.Columns.Count - 1) {}
            mMudou = New Boolean(mDados.Columns.Count - 1) {}
            If modo = 1 Then
                If EOF OrElse BOF Then Throw New InvalidOperationException("No current record.")
                mBuffer = mDados.Rows(mPos).ItemArray
            Else
                For i As Integer = 0 To mBuffer.Length - 1
                    mBuffer(i) = DBNull.Value
                Next
            End If
            mModo = modo
        End Sub

        Public Sub Edit()
            Prepara(1)
        End Sub

        Public Sub AddNew()
            Prepara(2)
        End Sub

        ''' <summary>
        ''' UpdateType and Force are ignored. Every call writes at once, as dbUpdateRegular does.
        ''' </summary>
        Public Sub Update(Optional ByVal UpdateType As Integer = UpdateTypeEnum.dbUpdateRegular, Optional ByVal Force As Boolean = False)
            If mModo = 0 Then Throw New InvalidOperationException("Update or CancelUpdate without AddNew or Edit.")
            Dim colunas As New List(Of String)
            Dim valores As New List(Of Object)
            For i As Integer = 0 To mBuffer.Length - 1
                If mMudou(i) Then
                    colunas.Add("[" & mDados.Columns(i).ColumnName & "]")
                    valores.Add(mBuffer(i))
                    mBuffer(i) = JetSqlite.ParaLer(mBuffer(i), mDados.Columns(i).DataType)
                End If
            Next
            If mModo = 1 Then
                If colunas.Count > 0 Then
                    valores.Add(mIds(mPos))
                    JetSqlite.Executa(mCn, "UPDATE [" & mTabela & "] SET " & String.Join(" = ?, ", colunas) & " = ? WHERE _rowid_ = ?", valores)
                End If
                mDados.Rows(mPos).ItemArray = mBuffer
            Else
                If colunas.Count = 0 Then
                    JetSqlite.Executa(mCn, "INSERT INTO [" & mTabela & "] DEFAULT VALUES", Nothing)
                Else
                    JetSqlite.Executa(mCn, "INSERT INTO [" & mTabela & "] (" & String.Join(", ", colunas) & ") VALUES (" & String.Join(", ", Linq.Enumerable.Repeat("?", colunas.Count)) & ")", valores)
                End If
                ' The new record joins the end of the dynaset; the current record stays as it was.
                mIds.Add(CLng(JetSqlite.Linhas(mCn, "SELECT last_insert_rowid()")(0)(0)))
                mDados.Rows.Add(mBuffer)
            End If
            mModo = 0
        End Sub

        Public Sub Delete()
            Prepara(1)
            mModo = 0
            JetSqlite.Executa(mCn, "DELETE FROM [" & mTabela & "] WHERE _rowid_ = ?", New Object() {mIds(mPos)})
            mDados.Rows.RemoveAt(mPos)
            mIds.RemoveAt(mPos)
            ' DAO keeps the deleted record current, and reading its fields fails until a move.
            ' Here the record before it becomes current and its values can be read. If the first
            ' record was deleted, mPos is -1 and BOF is True. MoveNext still reaches the record
            ' after the deleted one.
            mPos -= 1
        End Sub

        Public Sub Close()
            ' Only a pending Edit or AddNew ends. DAO closes the recordset, so later use raises
            ' "Object invalid or no longer set"; here it stays usable.
            mModo = 0
        End Sub

    End Class

End Namespace
