''' <summary>
''' Exportar dados (mnuExportData, shared by the toolbar's _tbToolBar_Exportar) through its own
''' SaveFileDialog, answered as a user would: file type and name, then Save (or Cancel).
''' </summary>
Public Class ExportacaoTests

    ''' <summary>
    ''' Ferramentas > Exportar dados, answering its dialog with the name pArquivo and file type pTipo.
    ''' </summary>
    Private Shared Sub Exporta(ByVal pArquivo As String, ByVal pTipo As Integer)
        ' The dialog's answer is set before the click, so the export's SaveFileDialog returns the
        ' name and file type without a user. Type 1 is read back as an .xls workbook and type 2 as
        ' HTML.
        Executa(Sub()
                    AmostrasTeste.RespondeDialogo(pArquivo, pTipo)
                    EvdaVia.My.MyProject.Forms.frmMain.mnuExportData.PerformClick()
                End Sub)
    End Sub

    Private Shared Function LeLivro(ByVal pArquivo As String) As NPOI.HSSF.UserModel.HSSFWorkbook
        ' Using closes the stream once HSSFWorkbook has read it, which leaves the file free for
        ' the second export over it.
        Using f As New IO.FileStream(pArquivo, IO.FileMode.Open, IO.FileAccess.Read)
            Return New NPOI.HSSF.UserModel.HSSFWorkbook(f)
        End Using
    End Function

    <Fact>
    Public Sub ExportarDadosAsXlsWritesOneSheetPerTableOfTheWorkFile()
        Dim arquivo As String = AmostrasTeste.Pasta() & "dados.xls"
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        Exporta(arquivo, 1)
        Assert.Empty(Mensagens)

        Dim livro = LeLivro(arquivo)
        Dim folhas = Enumerable.Range(0, livro.NumberOfSheets).Select(Function(i) livro.GetSheetName(i)).ToArray()
        ' Each table of the work file becomes one sheet, in this order.
        Assert.Equal({"Pontos amostrados", "Aquisições", "Espacialização do IC", "Coord Poligono"}, folhas)

        Dim amostras = livro.GetSheet("Pontos amostrados")
        Assert.Equal("Index Amostra", amostras.GetRow(0).GetCell(0).StringCellValue)
        Assert.Equal("Nome Ponto", amostras.GetRow(0).GetCell(2).StringCellValue)
        Dim nomes = AmostrasTeste.Coluna("SELECT NomePonto FROM Amostragens ORDER BY Index_Amostra")
        ' LastRowNum is zero-based and row 0 is the header, so it equals the number of data rows;
        ' with three samples it is 3.
        Assert.Equal(nomes.Count, amostras.LastRowNum)
        For i As Integer = 0 To nomes.Count - 1
            ' Column 0 holds the sample indexes as numbers 1, 2, 3…, in the same order as the
            ' ORDER BY query.
            Assert.Equal(CDbl(i + 1), amostras.GetRow(i + 1).GetCell(0).NumericCellValue)
            Assert.Equal(nomes(i), amostras.GetRow(i + 1).GetCell(2).StringCellValue)
        Next
        ' Column 4 keeps a numeric cell type instead of text.
        Assert.Equal(NPOI.SS.UserModel.CellType.Numeric, amostras.GetRow(1).GetCell(4).CellType)

        Dim aquisicoes = livro.GetSheet("Aquisições")
        Assert.Equal("Profundidade", aquisicoes.GetRow(0).GetCell(2).StringCellValue)
        Dim rp = AmostrasTeste.Coluna("SELECT RP_Kg FROM Aquisicoes ORDER BY Index_Amostra, Index_Registro")
        Assert.Equal(rp.Count, aquisicoes.LastRowNum)
        ' The last reading's RP_Kg sits in column 5 of row rp.Count, the last data row, and is
        ' compared to six decimals.
        Assert.Equal(CDbl(rp(rp.Count - 1)), aquisicoes.GetRow(rp.Count).GetCell(5).NumericCellValue, 6)
        Assert.Equal("Índice de Cone", livro.GetSheet("Espacialização do IC").GetRow(0).GetCell(7).StringCellValue)
        Assert.Equal("UTM_Easting", livro.GetSheet("Coord Poligono").GetRow(0).GetCell(1).StringCellValue)

        ' Again over the same file, after the dialog's overwrite question: the new file holds the data.
        AmostrasTeste.Coluna("UPDATE Amostragens SET NomePonto = 'outro' WHERE Index_Amostra = 1")
        ' Yes answers the overwrite question. Finally restores OK even when the export throws, so
        ' later tests never inherit Yes.
        Programa.Resposta = DialogResult.Yes
        Try
            Exporta(arquivo, 1)
        Finally
            Programa.Resposta = DialogResult.OK
        End Try
        ' The overwrite question is the single message. The re-read workbook shows the new name,
        ' so the file was really rewritten.
        Assert.Single(Mensagens)
        Assert.Equal("outro", LeLivro(arquivo).GetSheet("Pontos amostrados").GetRow(1).GetCell(2).StringCellValue)
    End Sub

    <Fact>
    Public Sub ExportarDadosAsHtmlWritesOneFileWithTheTables()
        Dim pasta As String = AmostrasTeste.Pasta()
        Dim arquivo As String = pasta & "dados.HTML"
        AmostrasTeste.Carrega()
        Mensagens.Clear()
        ' The name is passed without an extension, and the HTML export adds .HTML itself.
        Exporta(pasta & "dados", 2)
        Assert.Empty(Mensagens)

        ' Backslashes become slashes so GetFiles' paths compare with the one built from Pasta. A
        ' single entry shows that the export leaves no other file in the folder.
        Assert.Equal({arquivo}, IO.Directory.GetFiles(pasta).Select(Function(f) f.Replace("\", "/")).ToArray())
        Dim texto As String = IO.File.ReadAllText(arquivo)
        ' The document opens with the title text GetStrings(492).
        Assert.StartsWith("<HTML><TITLE>" & GetStrings(492), texto)
        ' The HTML holds three tables, against the four sheets of the .xls export.
        Assert.Equal(3, Text.RegularExpressions.Regex.Matches(texto, "<TABLE").Count)
        Assert.Contains("<TH>Nome_Ponto</TH>", texto)
        For Each nome As String In AmostrasTeste.Coluna("SELECT NomePonto FROM Amostragens")
            Assert.Contains("<TD>" & Net.WebUtility.HtmlEncode(nome) & "</TD>", texto)
        Next
        Dim leituras As Integer = AmostrasTeste.Coluna("SELECT Index_Registro FROM Aquisicoes").Count
        Assert.Contains("<TH>Index_Registro</TH>", texto)
        ' Each <TR> is one data row or one of the three header rows, one per table. Only
        ' Coord_Final rows with Original = 0 are counted.
        Assert.Equal(AmostrasTeste.Coluna("SELECT NomePonto FROM Amostragens").Count + leituras + AmostrasTeste.Coluna("SELECT IC FROM Coord_Final WHERE Original = 0").Count + 3, Text.RegularExpressions.Regex.Matches(texto, "<TR>").Count)
        ' The heading GetStrings(494) comes before the readings table's header.
        Assert.True(texto.IndexOf(GetStrings(494)) < texto.IndexOf("<TH>Index_Registro</TH>"))
        Assert.EndsWith("Dados do Gráfico Espacialização do IC <BR><BR></BODY></HTML>", texto)
        ' No TEMP0001 folder is left behind under the application path.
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
                    ' A Nothing name answers Cancel. The menu item stays enabled, and the later
                    ' folder check shows nothing was written.
                    AmostrasTeste.RespondeDialogo(Nothing, 1)
                    frm.mnuExportData.PerformClick()
                    Assert.True(frm.mnuExportData.Enabled)
                    ' Both tables are emptied through gdbTrab so the second export runs on a work
                    ' file with no samples or readings.
                    gdbTrab.Execute("DELETE * FROM Amostragens ;")
                    gdbTrab.Execute("DELETE * FROM Aquisicoes ;")
                    AmostrasTeste.RespondeDialogo(arquivo, 1)
                    frm.mnuExportData.PerformClick()
                End Sub)
        Assert.Empty(Mensagens)
        Dim livro = LeLivro(arquivo)
        Assert.Equal({arquivo}, IO.Directory.GetFiles(pasta).Select(Function(f) f.Replace("\", "/")).ToArray())
        Assert.Equal(4, livro.NumberOfSheets)
        ' LastRowNum 0 means only the header row was written, which still carries its column
        ' titles.
        Assert.Equal(0, livro.GetSheet("Pontos amostrados").LastRowNum)
        Assert.Equal("Index Amostra", livro.GetSheet("Pontos amostrados").GetRow(0).GetCell(0).StringCellValue)
    End Sub

End Class
