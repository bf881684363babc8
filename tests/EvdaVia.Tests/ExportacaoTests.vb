''' <summary>
''' Exportar dados (mnuExportData, shared by the toolbar's _tbToolBar_Exportar) through its own
''' SaveFileDialog, answered as a user would: file type and name, then Save (or Cancel).
''' </summary>
Public Class ExportacaoTests

    <Fact>
    Public Sub ExportarDadosAsXlsWritesOneSheetPerTableOfTheWorkFile()
        Dim arquivo As String = AmostrasTeste.Pasta() & "dados.xls"
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        Executa(Sub()
                    AmostrasTeste.RespondeDialogo(arquivo, 1)
                    EvdaVia.My.MyProject.Forms.frmMain.mnuExportData.PerformClick()
                End Sub)
        Assert.Empty(Mensagens)

        Dim livro As NPOI.HSSF.UserModel.HSSFWorkbook
        Using f As New IO.FileStream(arquivo, IO.FileMode.Open, IO.FileAccess.Read)
            livro = New NPOI.HSSF.UserModel.HSSFWorkbook(f)
        End Using
        Dim folhas = Enumerable.Range(0, livro.NumberOfSheets).Select(Function(i) livro.GetSheetName(i)).ToArray()
        Assert.Equal({"Pontos amostrados", "Aquisições", "Espacialização do IC", "Coord Poligono"}, folhas)

        Dim amostras = livro.GetSheet("Pontos amostrados")
        Assert.Equal("Index Amostra", amostras.GetRow(0).GetCell(0).StringCellValue)
        Assert.Equal("Nome Ponto", amostras.GetRow(0).GetCell(2).StringCellValue)
        Dim nomes = AmostrasTeste.Coluna("SELECT NomePonto FROM Amostragens ORDER BY Index_Amostra")
        Assert.Equal(nomes.Count, amostras.LastRowNum)
        For i As Integer = 0 To nomes.Count - 1
            Assert.Equal(CDbl(i + 1), amostras.GetRow(i + 1).GetCell(0).NumericCellValue)
            Assert.Equal(nomes(i), amostras.GetRow(i + 1).GetCell(2).StringCellValue)
        Next
        Assert.Equal(NPOI.SS.UserModel.CellType.Numeric, amostras.GetRow(1).GetCell(4).CellType)

        Dim aquisicoes = livro.GetSheet("Aquisições")
        Assert.Equal("Profundidade", aquisicoes.GetRow(0).GetCell(2).StringCellValue)
        Dim rp = AmostrasTeste.Coluna("SELECT RP_Kg FROM Aquisicoes ORDER BY Index_Amostra, Index_Registro")
        Assert.Equal(rp.Count, aquisicoes.LastRowNum)
        Assert.Equal(CDbl(rp(rp.Count - 1)), aquisicoes.GetRow(rp.Count).GetCell(5).NumericCellValue, 6)
        Assert.Equal("Índice de Cone", livro.GetSheet("Espacialização do IC").GetRow(0).GetCell(7).StringCellValue)
        Assert.Equal("UTM_Easting", livro.GetSheet("Coord Poligono").GetRow(0).GetCell(1).StringCellValue)
    End Sub

    <Fact>
    Public Sub ExportarDadosAsHtmlWritesOneFileWithTheTables()
        Dim pasta As String = AmostrasTeste.Pasta()
        Dim arquivo As String = pasta & "dados.HTML"
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        Executa(Sub()
                    AmostrasTeste.RespondeDialogo(pasta & "dados", 2)
                    EvdaVia.My.MyProject.Forms.frmMain.mnuExportData.PerformClick()
                End Sub)
        Assert.Empty(Mensagens)

        Assert.Equal({arquivo}, IO.Directory.GetFiles(pasta).Select(Function(f) f.Replace("\", "/")).ToArray())
        Dim texto As String = IO.File.ReadAllText(arquivo)
        Assert.StartsWith("<HTML><TITLE>" & GetStrings(492), texto)
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(texto, "<TABLE").Count)
        Assert.Contains("<TH>Nome_Ponto</TH>", texto)
        For Each nome As String In AmostrasTeste.Coluna("SELECT NomePonto FROM Amostragens")
            Assert.Contains("<TD>" & Net.WebUtility.HtmlEncode(nome) & "</TD>", texto)
        Next
        Dim leituras As Integer = AmostrasTeste.Coluna("SELECT Index_Registro FROM Aquisicoes").Count
        Assert.Contains("<TH>Index_Registro</TH>", texto)
        Assert.Equal(AmostrasTeste.Coluna("SELECT NomePonto FROM Amostragens").Count + leituras + AmostrasTeste.Coluna("SELECT IC FROM Coord_Final WHERE Original = 0").Count + 3, Text.RegularExpressions.Regex.Matches(texto, "<TR>").Count)
        Assert.True(texto.IndexOf(GetStrings(494)) < texto.IndexOf("<TH>Index_Registro</TH>"))
        Assert.EndsWith("Dados do Gráfico Espacialização do IC <BR><BR></BODY></HTML>", texto)
        Assert.False(IO.Directory.Exists(gstrAppPath.Replace("\", "/") & "TEMP0001"))
    End Sub

    <Fact>
    Public Sub CancelledDialogWritesNothingAndEmptyWorkFileGivesHeaderRowsOnly()
        Dim pasta As String = AmostrasTeste.Pasta()
        Dim arquivo As String = pasta & "vazio.xls"
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    AmostrasTeste.RespondeDialogo(Nothing, 1)
                    frm.mnuExportData.PerformClick()
                    Assert.True(frm.mnuExportData.Enabled)
                    gdbTrab.Execute("DELETE * FROM Amostragens ;")
                    gdbTrab.Execute("DELETE * FROM Aquisicoes ;")
                    AmostrasTeste.RespondeDialogo(arquivo, 1)
                    frm.mnuExportData.PerformClick()
                End Sub)
        Assert.Empty(Mensagens)
        Dim livro As NPOI.HSSF.UserModel.HSSFWorkbook
        Using f As New IO.FileStream(arquivo, IO.FileMode.Open, IO.FileAccess.Read)
            livro = New NPOI.HSSF.UserModel.HSSFWorkbook(f)
        End Using
        Assert.Equal({arquivo}, IO.Directory.GetFiles(pasta).Select(Function(f) f.Replace("\", "/")).ToArray())
        Assert.Equal(4, livro.NumberOfSheets)
        Assert.Equal(0, livro.GetSheet("Pontos amostrados").LastRowNum)
        Assert.Equal("Index Amostra", livro.GetSheet("Pontos amostrados").GetRow(0).GetCell(0).StringCellValue)
    End Sub

End Class

''' <summary>
''' Samples in the work file, as after an upload from the device, for the export and report tests.
''' </summary>
Friend Module AmostrasTeste

    ' The seed tests/Data/amostras.sql holds the rows the program's own upload writes.
    Private ReadOnly mSemente As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../Data/amostras.sql")

    Private Function Banco() As String
        Return Mod_Geral.gstrAppPath.Replace("\", "/") & "EvdaVia_Trab.mdb"
    End Function

    ''' <summary>
    ''' Fills the work file with the samples and sets the file state an upload leaves.
    ''' </summary>
    Friend Sub Carrega()
        Executa(Sub()
                    Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Banco()), cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
                        cn.Open()
                        cmd.CommandText = "DELETE FROM Amostragens; DELETE FROM Aquisicoes; DELETE FROM Equipamento; DELETE FROM Poligono; DELETE FROM Coord_Final;" & IO.File.ReadAllText(mSemente)
                        cmd.ExecuteNonQuery()
                    End Using
                    gobjFileStatus.FileOpened = True
                    gobjFileStatus.FileSaved = False
                    gobjFileStatus.Modified = False
                    EvdaVia.My.MyProject.Forms.frmMain.Sub_EnableMenusStart(True)
                    EvdaVia.My.MyProject.Forms.frmMain.Sub_IndicarMudanca(True)
                End Sub)
    End Sub

    ''' <summary>
    ''' The values of the first column of a query on the work file.
    ''' </summary>
    Friend Function Coluna(ByVal sql As String) As List(Of Object)
        Dim valores As New List(Of Object)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Banco()), cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
            cn.Open()
            cmd.CommandText = sql
            Using r = cmd.ExecuteReader()
                While r.Read()
                    valores.Add(r.GetValue(0))
                End While
            End Using
        End Using
        Return valores
    End Function

    ''' <summary>
    ''' An empty folder of its own for a test's files.
    ''' </summary>
    Friend Function Pasta() As String
        Dim nome As String = IO.Path.Combine(IO.Path.GetTempPath(), "exportacao") & "/"
        If IO.Directory.Exists(nome) Then IO.Directory.Delete(nome, True)
        IO.Directory.CreateDirectory(nome)
        Return nome
    End Function

    ''' <summary>
    ''' Answers the next file dialog the program shows (Mono's own dialog form): picks the file type
    ''' at FilterIndex pTipo and the name pArquivo, then Save; with no name, Cancel. Call it on the
    ''' UI thread just before the click that opens the dialog.
    ''' </summary>
    Friend Sub RespondeDialogo(ByVal pArquivo As String, ByVal pTipo As Integer)
        Dim privado As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible)
                                 If frm Is Nothing Then Exit Sub
                                 tmr.Dispose()
                                 If pArquivo Is Nothing Then
                                     frm.DialogResult = DialogResult.Cancel
                                     Exit Sub
                                 End If
                                 Dim dlg As Object = frm.GetType().GetField("owner", privado).GetValue(frm)
                                 CType(GetType(FileDialog).GetField("fileTypeComboBox", privado).GetValue(dlg), ComboBox).SelectedIndex = pTipo - 1
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", privado).GetValue(dlg), ComboBox).Text = pArquivo
                                 CType(GetType(FileDialog).GetField("openSaveButton", privado).GetValue(dlg), Button).PerformClick()
                             End Sub
        tmr.Start()
    End Sub

End Module
