' Exports the sampling tables of the work database to an Excel workbook or an HTML file, and
' handles the main form's print, view, file-close, form-closing and isoline commands. The export
' builds Jet SQL SELECT … INTO statements that name an external target (Excel 8.0 or HTML Export)
' and runs them through gdbTrab. For HTML, the first export is wrapped with a header and footer,
' then two more tables are exported into a temporary TEMP0001 folder under gstrAppPath, read back
' and appended to the chosen file. The methods share global state: gobjFileStatus (FilePath,
' FileOpened, FileSaved, Modified), gintLanguage, gstrAppPath and the background workers.
' FormClosing depends on mnuFileClose_Click leaving FileOpened True only when the user cancels the
' save prompt.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Properties"
#End Region

#Region "Controls"
    Public WithEvents sbStatusBar As System.Windows.Forms.StatusStrip
#End Region

#Region "Excel"
    ''' <summary>
    ''' Shows a save dialog, removes any existing file at the chosen path, then writes the data
    ''' according to FilterIndex. Any exception is reduced to a single message box, so a partly
    ''' written export can stay on disk.
    ''' </summary>
    Private Sub mnuExportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExportData.Click, _tbToolBar_Exportar.Click
        Dim strSql As String
        Dim strFilePath As String
        Dim strTempFilePath As String
        Dim vFile As String
        Dim arQuebra() As String
        Dim intMaxNivel As Integer
        Dim strPrevOrder As String
        Dim strFileNameOnly As String
        Dim strSourceTMP As String
        Dim strFileDirectory As String
        Dim strFileExtension As String
        Dim vstrSheetsName As String
        Dim strTemp As String
        Dim strStrNomePonto As String

        sub_AjustaMenuToolBar(mnuExportData, , True, , _tbToolBar_Exportar, , True)

        strSql = String.Empty
        strTempFilePath = ""
        strFilePath = ""
        vFile = ""
        strSourceTMP = ""
        strPrevOrder = ""
        intMaxNivel = 0
        Dim OLannetor As New SaveFileDialog

        Try

            ' Valores padrões do OLannetor
            OLannetor.InitialDirectory = gstrAppPath
            ' The order of the filter entries fixes FilterIndex: 1 is xls and 2 is HTML, matching
            ' the Select Case below. No entry produces 3 or 4.
            OLannetor.Filter = "MS Excel(*.xls)|*.xls|(*.HTML)|*.HTML"
            OLannetor.Title = "Exportar Dados"

            ' When the dialog is cancelled, control skips straight to the toolbar adjustment after
            ' End If.
            If OLannetor.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                strFilePath = OLannetor.FileName
                strTempFilePath = strFilePath

                ' Verifica se um arquivo com o mesmo nome está em uso 
                ' pois ao trabalhar com DAO o arquivo não pode estar
                ' protegido

                vFile = Dir$(strTempFilePath)
                ' The last element after splitting on either separator is the bare file name. For
                ' example, "C:\dados\ponto.xls" gives {"C:", "dados", "ponto.xls"}, so intMaxNivel
                ' is 2 and strSourceTMP is "ponto.xls".
                arQuebra = (strFilePath.Split("\"c, "/"c))
                intMaxNivel = arQuebra.GetUpperBound(0)
                strSourceTMP = arQuebra(intMaxNivel)

                ' Dir$ returns only the file name when the file exists. The comparison is
                ' case-insensitive, so "PONTO.XLS" still matches "ponto.xls".
                If StrComp(vFile, strSourceTMP, CompareMethod.Text) = 0 Then
                    ' O arquivo já existe vamos apagá-lo, pois na instrução
                    ' abaixo ele será criado
                    Kill(strTempFilePath)
                End If

                ' Cria tabelas no arquivo de destino
                ' OBS: Para ter a coluna com mesmo nome da tabela temos que adicionar [], por exemplo:
                ' Select amostra As "[Index Amostra]"

                Dim fi As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strTempFilePath)

                strFileDirectory = fi.DirectoryName
                strFileNameOnly = fi.Name
                strFileExtension = fi.Extension

                ' Cuts the extension from the name: "ponto.xls" (9 chars) minus ".xls" (4 chars)
                ' gives Mid(…, 1, 5) = "ponto".
                strStrNomePonto = Mid(strFileNameOnly, 1, Len(strFileNameOnly) - Len(strFileExtension))

                Select Case OLannetor.FilterIndex
                    ' Four SELECT … INTO statements target the same workbook path. The first one
                    ' creates the file because it was deleted above, and each later statement adds
                    ' another sheet.
                    Case 1 'xls


                        '*************************
                        ' *** OBSOLETO
                        '*************************

                        vstrSheetsName = GetStrings(490 + gintLanguage)
                        strTemp = GetStrings(408 + gintLanguage) 'Aquisicoes

                        strFileNameOnly = strStrNomePonto & ".xls"


                        ' The bracketed aliases become the sheet's header row. The sheet name
                        ' comes from GetStrings at offset 490 plus gintLanguage, and the target is
                        ' the full dialog path strTempFilePath.
                        strSql = "SELECT Index_Amostra as [Index Amostra], QtdeRegistros as [Qtde Registros], " & _
                                 "NomePonto as [Nome Ponto], Tipo_Cone as [Tipo Cone], Data_Time as [Data], " & _
                                 "Latitude_Decimal as [Latitude DM], Latitude_Orientacao as [Lat Orientação], " & _
                                 "Latitude_String as [Latitude DMS], " & _
                                 "Longitude_Decimal as [Longitude DM], Longitude_Orientacao as [Long Orientação], " & _
                                 "Longitude_String as [Longitude DMS], " & _
                                 "UTM_Easting as [UTM Easting], UTM_Northing as [UTM Northing], " & _
                                 "UTM_Zone as [UTM Zone], IntervaloAquisicao as [Intervalo Aquisição], " & _
                                 "RP_MaxN as [RP Max N], RP_MaxPa as [RP Max Pa], RP_MaxKg as [RP Max Kg], " & _
                                 "Prof_RPMax as [Prof RP Max mm], TipoAmostragem as [Tipo Amostragem], " & _
                                 "RP_Calc as [RP Calculado] INTO [Excel 8.0;Database=" & _
                                 strTempFilePath & "]." & "[" & vstrSheetsName & _
                                 "] FROM [Amostragens] ORDER BY Index_Amostra ASC ;"

                        ' If this statement fails, the later sheets are never created and the
                        ' Catch shows the generic message.
                        gdbTrab.Execute(strSql)


                        ' #### criação de tabela no arquivo de excel de todos os registros de aquisição por ponto
                        ' Devemos exportar as informações nesta ordem, pois como necessita da criação
                        ' de uma TABELA no excel de destino devemos ter este cuidado. Se o Poligono for antes
                        ' falha ao criar as tabelas de aquisição
                        ' ----------------------------------

                        strSql = "SELECT * INTO [Excel 8.0;Database=" & _
                                    strTempFilePath & "]." & "[" & strTemp & _
                                    "] FROM [Aquisicoes] ORDER BY Index_Amostra, Index_Registro ASC ;"

                        ' SELECT * copies every Aquisicoes column, ordered by sample and then by
                        ' record within the sample.
                        gdbTrab.Execute(strSql)

                        'Criação de tabela com espacialização do IC {Coord_Final} 

                        strSql = "SELECT Index, " & _
                                 "Longitude_Num as [Longitude DM], Latitude_Num as [Latitude DM], " & _
                                 "Xm as [Longitude (Metros)], Ym as [Latitude (Metros)], " & _
                                 "UTM_Easting, UTM_Northing, " & _
                                 "IC as [Índice de Cone], " & _
                                 "PosX as [Posição em X], PosY as [Posição em Y] " & _
                                 "INTO [Excel 8.0;Database=" & _
                                 strTempFilePath & "]." & "[Espacialização do IC] FROM [Coord_Final] " & _
                                 "WHERE Original = 0 " & _
                                 "ORDER BY Index ASC ;"

                        ' Only Coord_Final rows with Original = 0 are exported.
                        gdbTrab.Execute(strSql)

                        'criação de tabela de coordenadas do polígono
                        ' Esta tabela contém os pontos que definem os limites do poligono
                        ' ----------------------------------

                        strSql = "SELECT [Indice], CoordX as [UTM_Easting], CoordY as [UTM_Northing] INTO [Excel 8.0;Database=" & _
                                         strTempFilePath & "]." & "[Coord Poligono] FROM [Poligono] ORDER BY [Indice] ASC;"


                        ' The polygon vertices CoordX/CoordY are exported under the
                        ' UTM_Easting/UTM_Northing column names.
                        gdbTrab.Execute(strSql)


                    ' The HTML file is assembled in stages: export Amostragens, rewrite it with a
                    ' header and footer, then append the Aquisicoes and Coord_Final tables. Those
                    ' two are exported into TEMP0001 and read back.
                    Case 2 'html

                        Dim strBody As String = String.Empty

                        ' Não pode haver arquivos de xls e html com O MESMO NOME
                        ' pois gera conflito com a criação do arquivo xls no mesmo diretório
                        ' porém como na instrução abaixo é criada uma tabela com o mesmo nome
                        ' do próprio arquivo sendo a extenção html
                        ' No caso a seguir com um outro nome só, o caso contrário a criação no 
                        ' Excel não ocorre pois o arquivo html está em uso, ou seja, preso
                        strFileNameOnly = strStrNomePonto & strFileExtension

                        ' Aliases here use underscores instead of the spaces used for xls,
                        ' although the three UTM aliases keep spaces. The table name
                        ' strFileNameOnly is the chosen name plus extension, so the HTML ISAM
                        ' writes the chosen file in strFileDirectory.
                        strSql = "SELECT Index_Amostra , QtdeRegistros as [Qtde_Registros], " & _
                                 "NomePonto as [Nome_Ponto], Tipo_Cone , Data_Time as [Data]," & _
                                 "Latitude_Decimal as [Latitude_DM], Latitude_Orientacao as [Lat_Orientação], " & _
                                 "Latitude_String as [Latitude_DMS], " & _
                                 "Longitude_Decimal as [Longitude_DM], Longitude_Orientacao as [Long_Orientação], " & _
                                 "Longitude_String as [Longitude_DMS], " & _
                                 "UTM_Easting as [UTM Easting], UTM_Northing as [UTM Northing], " & _
                                 "UTM_Zone as [UTM Zone], IntervaloAquisicao as [Intervalo_Aquisição], " & _
                                 "RP_MaxN as [RP_Max_N], RP_MaxPa as [RP_Max_Pa], RP_MaxKg as [RP_Max_Kg], " & _
                                 "Prof_RPMax as [Prof_RP_Max_mm], TipoAmostragem as [Tipo_Amostragem], " & _
                                 "RP_Calc as [RP_Calculado] " & _
                                 "INTO [HTML Export;Database=" & strFileDirectory & "]." & strFileNameOnly & _
                                 " FROM [Amostragens] " & _
                                 "ORDER BY Index_Amostra ASC ;"

                        gdbTrab.Execute(strSql)

                        Dim pathSaveLine9999 As String = String.Empty
                        ' In VB, comparing a String to Nothing with = treats Nothing as an empty
                        ' string. An empty FilePath therefore also takes the Else branch and uses
                        ' the text at offset 491.
                        If Not (gobjFileStatus.FilePath = Nothing) Then

                            Dim strStrFileName As String = gobjFileStatus.FilePath
                            Dim oFs As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strStrFileName)
                            ' Only the file name, without its directory, is shown in the header.
                            pathSaveLine9999 = oFs.Name

                        Else
                            pathSaveLine9999 = GetStrings(491 + gintLanguage)
                        End If


                        ' The header is a complete HTML fragment. Its title and label come from
                        ' offsets 492 and 493, followed by the current file name.
                        strBody = ("<HTML>" & _
                                    "<TITLE>" & GetStrings(492 + gintLanguage) & "</TITLE>" & _
                                    "<HEAD> " & GetStrings(493 + gintLanguage) & " " & pathSaveLine9999 & "</HEAD>" & _
                                    "<BODY><BR><BR>" & _
                                    "Equipamento PNT2000" & _
                                    "<BR><BR></BODY></HTML>")

                        Dim strTextContent As String = String.Empty

                        Dim strHTML_Header As String
                        Dim strHTML_Footer As String


                        strHTML_Header = strBody


                        ' adiciona e escreve dados de head no arquivo html
                        strTextContent = My.Computer.FileSystem.ReadAllText(strFileDirectory & "\" & strFileNameOnly)

                        ' The footer text comes from offset 494. It is placed after the exported
                        ' Amostragens table.
                        strHTML_Footer = "<HTML>" & _
                                  "<BODY><BR><BR>" & GetStrings(494 + gintLanguage) & "<BR><BR>" & _
                                 "</BODY></HTML>"


                        ' The order is header, then exported table, then footer.
                        strTextContent = strHTML_Header & strTextContent & strHTML_Footer
                        ' Append is False, so the file produced by the HTML export is replaced by
                        ' the wrapped version.
                        My.Computer.FileSystem.WriteAllText(strFileDirectory & "\" & strFileNameOnly, strTextContent, False)


                        '___________________________________________________________________

                        ' Criar tabela nova só com os dados das aquisicoes no arquivo html
                        ' após é feita uma leitura desta tabela e adicionada ao arquivo
                        ' após o mesmo é deletado

                        My.Computer.FileSystem.CreateDirectory(gstrAppPath & "TEMP0001")

                        ' The target table name is again strFileNameOnly, so the temporary file is
                        ' TEMP0001\strFileNameOnly. This statement also exports RP_Kg.
                        strSql = "SELECT " & _
                                  "[Index_Amostra]," & _
                                  "[Index_Registro]," & _
                                  "[Profundidade]," & _
                                  "[RP_N]," & _
                                  "[RP_Pa], " & _
                                  "[RP_Kg] " & _
                                  "INTO [HTML Export;Database=" & gstrAppPath & "TEMP0001]." & _
                                  strFileNameOnly & " FROM [Aquisicoes] " & _
                                  "ORDER BY Index_Amostra, Index_Registro ASC ;"

                        ' The export writes into TEMP0001 because writing to strFileDirectory
                        ' under the same name would hit the file that was just rewritten.
                        gdbTrab.Execute(strSql)

                        ' The temporary export is read back so its text can be appended to the
                        ' final file.
                        strTextContent = My.Computer.FileSystem.ReadAllText(gstrAppPath & "TEMP0001\" & strFileNameOnly)
                        ' Append is True, so this text follows the header, first table and footer
                        ' already written.
                        My.Computer.FileSystem.WriteAllText(strTempFilePath, strTextContent, True)
                        ' The file and folder are removed so the next CreateDirectory and SELECT …
                        ' INTO start from an empty TEMP0001.
                        My.Computer.FileSystem.DeleteFile(gstrAppPath & "TEMP0001\" & strFileNameOnly)
                        My.Computer.FileSystem.DeleteDirectory(gstrAppPath & "TEMP0001", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

                        My.Computer.FileSystem.CreateDirectory(gstrAppPath & "TEMP0001")

                        ' This uses the same Coord_Final selection and Original = 0 filter as the
                        ' xls case, with the same aliases.
                        strSql = "SELECT " & _
                                "Index, " & _
                                "Longitude_Num as [Longitude DM], Latitude_Num as [Latitude DM], " & _
                                "Xm as [Longitude (Metros)], Ym as [Latitude (Metros)], " & _
                                "UTM_Easting, UTM_Northing, " & _
                                "IC as [Índice de Cone], " & _
                                "PosX as [Posição em X], PosY as [Posição em Y] " & _
                                "INTO [HTML Export;Database=" & gstrAppPath & "TEMP0001]." & _
                                strFileNameOnly & _
                                " FROM [Coord_Final] " & _
                                "WHERE Original = 0 " & _
                                "ORDER BY Index " & _
                                "ASC; "

                        gdbTrab.Execute(strSql)

                        strTextContent = My.Computer.FileSystem.ReadAllText(gstrAppPath & "\TEMP0001\" & strFileNameOnly)
                        ' This footer labels the coordinate table. It is appended after that
                        ' table, not before it.
                        strHTML_Footer = "<HTML>" & _
                        "<BODY><BR><BR> " & _
                        "Dados do Gráfico Espacialização do IC " & _
                        "<BR><BR></BODY>" & _
                                        "</HTML>"
                        strTextContent = strTextContent & strHTML_Footer
                        ' Append is True again, which places the coordinate table and its footer
                        ' at the end of the file.
                        My.Computer.FileSystem.WriteAllText(strTempFilePath, strTextContent, True)
                        My.Computer.FileSystem.DeleteFile(gstrAppPath & "\TEMP0001\" & strFileNameOnly)


                        ' The folder is deleted only on the normal path. An exception earlier in
                        ' this case leaves TEMP0001 and its file behind.
                        My.Computer.FileSystem.DeleteDirectory(gstrAppPath & "TEMP0001", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

                    ' Cases 3 and 4 do nothing, and the dialog filter offers neither of them.
                    Case 3 ' Txt

                    Case 4 ' Outros

                End Select

            End If

            ' Runs on both the OK and cancel paths, but it is skipped when an exception jumps to
            ' Catch.
            Me.sub_AjustaMenuToolBar(mnuExportData, , True, , _tbToolBar_Exportar, , True)

        Catch Ex As Exception
            ' The exception itself is discarded. The user sees only the text at offset 433.
            MsgBox(GetStrings(433 + gintLanguage), MsgBoxStyle.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Opens its own OleDb connection to the .mdb under gstrAppPath. It appends two hand-built HTML
    ''' tables to pstrPathName: first the Amostragens summary, then the Aquisicoes records, each
    ''' with its own header and footer. Append mode keeps whatever the file already contains.
    ''' </summary>
    Private Sub sub_GeraArquivoHTML(ByVal pstrPathName As String)

        Dim strHTML_Header As String
        Dim strHTML_Footer As String

        'Variáveis para acessar o banco
        Dim conData As New System.Data.OleDb.OleDbConnection
        Dim SQLCmd As New System.Data.OleDb.OleDbCommand

        'Configurar a conexão com o Banco de dados
        conData.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"

        SQLCmd.Connection = conData
        ' The Try covers all the work after the connection objects are created. Its Finally
        ' disposes the connection and the command on every path.
        Try
        conData.Open()

        ' Selects 17 columns. The row builder and the header below must emit cells in this same
        ' order.
        SQLCmd.CommandText = "SELECT " _
        & "Index_Amostra, " _
        & "QtdeRegistros, " _
        & "NomePonto, " _
        & "Tipo_Cone, " _
        & "Data_Time," _
        & "Latitude_Num, " _
        & "Latitude_Orientacao, " _
        & "Latitude_String, " _
        & "Longitude_Num, " _
        & "Longitude_Orientacao, " _
        & "Longitude_String, " _
        & "IntervaloAquisicao, " _
        & "RP_MaxN, " _
        & "RP_MaxPa, " _
        & "Prof_RPMax, " _
        & "TipoAmostragem, " _
        & "RP_Calc " _
        & "FROM Amostragens ;"

        Dim SQLCmdReader As OleDb.OleDbDataReader = SQLCmd.ExecuteReader

        Dim vStrTable As String = ""

        ' Each row string starts with cell content and ends with "</TR><TR><TD> ". The header also
        ' ends with "<TR><TD>", so every row's first cell is opened by the text before it. After
        ' the last row, an open empty row remains before the footer.
        While SQLCmdReader.Read

            ' alteração do campo tipo amostragem para exportação em HTML
            Dim strTipoAmost As String
            ' The stored TipoAmostragem value is replaced by the text from GetTipoAmostragem
            ' before it is written into its cell.
            strTipoAmost = GetTipoAmostragem((SQLCmdReader("TipoAmostragem")))

            vStrTable = vStrTable & "<FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Index_Amostra") & "</FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("QtdeRegistros") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("NomePonto") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Tipo_Cone") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Data_Time") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Latitude_Num") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Latitude_Orientacao") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Latitude_String") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Longitude_Num") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Longitude_Orientacao") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Longitude_String") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("IntervaloAquisicao") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("RP_MaxN") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("RP_MaxPa") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Prof_RPMax") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & strTipoAmost & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("RP_Calc") & " </FONT></TD>" _
            & "</TR><TR><TD> "
        End While
        ' The reader is closed before the command is executed again for Aquisicoes.
        SQLCmdReader.Close()

        ' Seleciona Arquivo exportado e insere textos não formatados por tabela html
        Dim oFilestat As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(gobjFileStatus.FilePath)

        strHTML_Header = "<HTML>" & _
                         "<TITLE>Exportado para formato HTML</TITLE>"

        strHTML_Header = strHTML_Header & _
                         "<HEAD>Os dados exibidos foram extraidos do arquivo de configuração: " & oFilestat.Name & "</HEAD>"

        strHTML_Header = strHTML_Header & _
                         "<BODY><BR><BR>" & _
                         "Equipamento PNT2000" & _
                         "<BR><BR><TABLE BORDER=1 WIDTH=400>"

        ' These headings are built one per statement, in the same order as the 17 row cells.
        ' Adding a column means adding both a heading here and a cell in the loop.
        strHTML_Header = strHTML_Header & _
                        "<TR><TD><B>" & "Index Amostra" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "Qtde Registros" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "Nome Ponto" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "Tipo Cone" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "Data" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
            "<TD><B>" & "Latitude DM" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
             "<TD><B>" & "Lat Orientação" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
             "<TD><B>" & "Latitude DMS" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
            "<TD><B>" & "Longitude DM" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
            "<TD><B>" & "Long Orientação" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
            "<TD><B>" & "Longitude DMS" & "</B></TD>"


        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "Intervalo Aquisição" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "RP Max [N]" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "RP Max [Pa]" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "Prof RP Max [mm]" & "</B>"


        strHTML_Header = strHTML_Header & _
        "<TD><B>" & "Tipo Amostragem" & "</B>"


        ' The header ends with "<TR><TD>", which opens the first data cell that the first row
        ' string fills.
        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "RP Calculado" & "</B></TD></TR><TR><TD>"

        strHTML_Footer = "</FONT>" & _
        "</TABLE>" & _
        "<BR><BR>" & _
        "Valores de aquisição para cada amostra" & _
        "</BODY></HTML>"

        ' FreeFile returns an unused file number. In Append mode, an existing file keeps its
        ' content and a missing one is created.
        Dim hFile As Integer = FreeFile()
        FileOpen(hFile, pstrPathName, OpenMode.Append, OpenAccess.Write)
        ' The Finally releases the file number even when a PrintLine fails.
        Try
            PrintLine(hFile, strHTML_Header)
            PrintLine(hFile, vStrTable)
            PrintLine(hFile, strHTML_Footer)
        Finally
            FileClose(hFile)
        End Try

        ' Reuses the same connection and command for the second query. The first block is already
        ' written to the file at this point.
        SQLCmd.CommandText = "SELECT * FROM Aquisicoes ;"
        SQLCmdReader = SQLCmd.ExecuteReader

        Dim vStrTableAquisicoes As String = ""

        While SQLCmdReader.Read
            ' Uses the same interlocking row pattern as the first table, with five cells per row.
            vStrTableAquisicoes = vStrTableAquisicoes & "<FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Index_Amostra") & "</FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Index_Registro") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("Profundidade") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("RP_N") & " </FONT></TD> <TD><FONT FACE=""TAHOMA"" SIZE=""-1"">" _
            & SQLCmdReader("RP_Pa") & " </FONT></TD>" _
            & "</TR><TR><TD> "
        End While
        SQLCmdReader.Close()
        ' The connection is closed here on the normal path and released in the Finally block otherwise.
        conData.Close()
        conData.Dispose()
        SQLCmd.Dispose()

        ' Preparando a página de cabeçalho e de rodapé
        strHTML_Header = "<HTML>"
        ' The second block has an empty HEAD and no TITLE.
        strHTML_Header = strHTML_Header & "<HEAD></HEAD>"
        strHTML_Header = strHTML_Header & _
                        "<BODY><BR><BR>" & _
                        "Equipamento PNT2000" & _
                        "<BR><BR><TABLE BORDER=1 WIDTH=400>"

        ' Cabeçalho das Colunas

        strHTML_Header = strHTML_Header & _
        "<TR><TD><B>" & "Index Amostra" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                         "<TD><B>" & "Index Registro" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                         "<TD><B>" & "Profundidade" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                        "<TD><B>" & "RP [N]" & "</B></TD>"

        strHTML_Header = strHTML_Header & _
                         "<TD><B>" & "RP [MPa]" & "</B></TD></TR><TR><TD>"

        strHTML_Footer = "</FONT>" & _
        "</TABLE>" & _
        "<BR><BR>" & _
        "LANNETOR Automação Industrial Ltda" & _
        "</BODY></HTML>"

        hFile = FreeFile()
        ' The file is reopened in Append mode, so the second table follows the first block's
        ' footer.
        FileOpen(hFile, pstrPathName, OpenMode.Append, OpenAccess.Write)
        Try
            PrintLine(hFile, strHTML_Header)
            PrintLine(hFile, vStrTableAquisicoes)
            PrintLine(hFile, strHTML_Footer)
        Finally
            FileClose(hFile)
        End Try

        Finally
            conData.Dispose()
            SQLCmd.Dispose()
        End Try

    End Sub
    '-----------------------------------------------

#End Region

#Region "ToolBar"
    ''' <summary>
    ''' Both the toolbar button and the File Print menu item open frmRelatorio through its default
    ''' instance.
    ''' </summary>
    Private Sub _tbToolBar_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbToolBar_Print.Click, mnuFilePrint.Click
        frmRelatorio.Show()
    End Sub
#End Region

#Region "Menu"
    Private Sub mnuConfiguracao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ' Toolbar visibility follows the menu item's Checked value at the time of the click.
        Me.tbToolBar.Visible = Me.ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        ' Status bar visibility follows the menu item's Checked value at the time of the click.
        Me.sbStatusBar.Visible = Me.StatusBarToolStripMenuItem.Checked
    End Sub

#End Region

    ''' <summary>
    ''' Offers to save pending changes, then resets the title, status bar and menus, clears the file
    ''' path and polygon definition, and closes every MDI child and the report form. Cancel at the
    ''' prompt exits before FileOpened is cleared.
    ''' </summary>
    Private Sub mnuFileClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileClose.Click

        Dim intFormIndex As Integer
        Dim frmChildForms() As Form

        Dim vBlnRelatorioIsActive As Boolean

        ' This condition is equivalent to FileOpened And (Not FileSaved Or Modified). For example,
        ' a file that is open, saved and unmodified produces no prompt.
        If (gobjFileStatus.FileOpened And Not gobjFileStatus.FileSaved) Or _
           (gobjFileStatus.FileOpened And gobjFileStatus.FileSaved And gobjFileStatus.Modified) Then
            If (mnuHistoryFilePath1.Visible = True) Then
                mnuHistoryFilePath1.Visible = mnuHistoryFilePath1.Visible
            End If

            ' Only Yes and Cancel have cases. No falls through and closes without saving.
            Select Case MsgBox(GetStrings(196 + gintLanguage), vbQuestion Or vbYesNoCancel)

                Case vbYes ' ir com mudança
                    ' After saving, the close continues with the same reset steps as No.
                    mnuFileSave_Click(mnuFileSave, New System.EventArgs)

                Case vbCancel : Exit Sub

            End Select


        End If

        ' Ir sem modificação

        Sub_EnableMenusStart(False)

        Sub_IndicarMudanca(False)
        Me.stBarTitle.Text = Nothing
        Me.stBarTitle.ToolTipText = Nothing
        Me.stBarLblEquip.Text = Nothing
        Me.stBarLblOnOff.Text = Nothing

        ' FileOpened becomes False only here. Callers test it after this method to tell whether
        ' the user cancelled.
        gobjFileStatus.FileOpened = False

        Me.sub_AjustaMenuToolBar(mnuFileSaveAs, , False, , , , )

        ' The MdiChildren array is taken before any child is closed, so the loop walks a fixed
        ' list.
        frmChildForms = Me.MdiChildren
        intFormIndex = 0
        gobjFileStatus.FilePath = ""
        gStrDefPolingono = Nothing

        Me.Text = "EvdaVia"

        If (mnuHistoryFilePath1.Visible = True) Then intFormIndex = 0

        ' First exit all child windows
        For intFormIndex = 0 To (frmChildForms.Length - 1)
            frmChildForms(intFormIndex).Close()
        Next intFormIndex

        Dim frm As System.Windows.Forms.Form
        ' Closing frmRelatorio inside this loop would change OpenForms while it is being
        ' enumerated. The loop only records a flag, and the form is closed afterwards.
        For Each frm In My.Application.OpenForms
            Dim strFormName As String
            strFormName = frm.Name
            If (strFormName = "frmRelatorio") Then vBlnRelatorioIsActive = True
        Next frm


        If (vBlnRelatorioIsActive = True) Then
            frmRelatorio.Close()
            vBlnRelatorioIsActive = False
        End If

    End Sub

    ''' <summary>
    ''' Ao sair do programa: recusa enquanto um cálculo está em andamento, fecha o arquivo como
    ''' mnuFileClose (perguntando se salva), grava o INI e fecha os bancos e a porta. Cancelar na
    ''' pergunta mantém o programa aberto.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing is refused while either background worker is running.
        If bgwThreadFillGraficoIso.IsBusy Or bgwThread_CalcRP.IsBusy Then
            MsgBox(GetStrings(432 + gintLanguage), MsgBoxStyle.Exclamation)
            e.Cancel = True
            Exit Sub
        End If

        mnuFileClose_Click(mnuFileClose, New System.EventArgs)
        ' After mnuFileClose_Click, FileOpened is still True only if the prompt was cancelled. A
        ' form with no open file passes straight through.
        If gobjFileStatus.FileOpened Then
            e.Cancel = True
            Exit Sub
        End If

        ' These steps run only once the file has been closed. The INI is written before both
        ' databases are closed.
        Sub_INISave(False)
        gdbTrab.Close()
        gdbConst.Close()
        MCO_FunBool_AbrirConexao(False)
    End Sub

#Region "Teste"
    Private Sub _tbToolBar_Isolinhas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbToolBar_Isolinhas.Click

        Dim number1 As Single
        Dim nfi As System.Globalization.NumberFormatInfo

        Dim numbers As String() = {"123456.7890"}

        nfi = New System.Globalization.CultureInfo("en-US", False).NumberFormat
        nfi.NumberGroupSeparator = " "
        nfi.NumberDecimalSeparator = ","
        Dim newString As String = "1234,567891"
        number1 = Convert.ToSingle(newString, nfi)
        Dim number2 As Single = 6.5
        Console.WriteLine(number2.ToString("N", nfi))
        Console.WriteLine(number1.ToString("N", nfi))

        ' The RP calculation and the grid worker are checked separately, and each has its own
        ' message.
        If bgwThread_CalcRP.IsBusy Then
            MsgBox("Por favor aguarde até que seja concluído o processo de cálculo do RP.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The grid worker has the work file closed until it ends: a second run is refused.
        If bgwThreadFillGraficoIso.IsBusy Then
            MsgBox(GetStrings(432 + gintLanguage), MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Mudar o tipo de grafico
        fbytTipoGraficoIC = 2

        ' If the sample-table size check fails, nothing else runs.
        If Not Me.FunBlnCheckSizeOfTableAmostragem Then Exit Sub

        ' When any of the three checks returns False, the grid worker is started. When all three
        ' return True, the existing 3D graph is shown directly.
        If ( _
            Not Me.Fun_CheckIsHaveDados Or _
            Not Me.FunBln_IsHaveNewFieldsYmAndXm Or _
            Not Me.FunBln_IsHaveNewFieldsUTM _
            ) Then
            fbytTipoGraficoIC = 2

            If Not bgwThreadFillGraficoIso.IsBusy Then

                ' The mirror and 3D graph forms are closed before the worker starts.
                If MGE_CheckIsFormOpened("frmMirrorIsolinha") Then
                    frmMirrorIsolinha.Close()
                End If
                If MGE_CheckIsFormOpened("frmGraficoIC_3D") Then
                    frmGraficoIC_3D.Close()
                End If

                bgwThreadFillGraficoIso.RunWorkerAsync()
            End If


            ' The document is marked as changed when a file is open or saved.
            If gobjFileStatus.FileOpened Or gobjFileStatus.FileSaved Then
                Sub_IndicarMudanca(True)
            End If


        Else
            ' The mirror form is closed on this path too before the 3D graph is shown.
            If MGE_CheckIsFormOpened("frmMirrorIsolinha") Then
                frmMirrorIsolinha.Close()
            End If
            ' Adjusts the isoline toolbar button with the last argument False before the 3D graph
            ' opens.
            Me.sub_AjustaMenuToolBar(, , , , _tbToolBar_Isolinhas, , False)

            frmGraficoIC_3D.Show()

        End If

    End Sub
#End Region
End Class
