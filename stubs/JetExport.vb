' Stand-in for Jet's installable ISAMs "Excel 8.0" and "HTML Export" as make-table targets: an Excel 97-2003 workbook (NPOI HSSF) with one sheet per INTO, and an HTML file holding a table of the rows.
Namespace Global.DAO
    Partial Friend Class JetSqlite

        ' INTO [Excel 8.0;Database=file].[sheet] adds a sheet (header row of column names, then the
        ' rows) to the workbook, made if missing; INTO [HTML Export;Database=folder].file writes the file.
        Private Shared Sub ExportaIsam(ByVal isam As String, ByVal banco As String, ByVal tabela As String, ByVal dados As DataTable, ByRef feito As Boolean)
            ' An ISAM name other than these two matches no case, so nothing is written and feito
            ' keeps the value the caller passed in, whereas Jet raises "Could not find installable
            ' ISAM" for an unknown ISAM name.
            Select Case isam.Trim().ToUpperInvariant()
                Case "EXCEL 8.0"
                    Dim arquivo As String = Caminho(banco)
                    Dim livro As NPOI.HSSF.UserModel.HSSFWorkbook
                    If IO.File.Exists(arquivo) Then
                        Using f As New IO.FileStream(arquivo, IO.FileMode.Open, IO.FileAccess.Read)
                            livro = New NPOI.HSSF.UserModel.HSSFWorkbook(f)
                        End Using
                    Else
                        livro = New NPOI.HSSF.UserModel.HSSFWorkbook()
                    End If
                    ' A sheet of that name already there fails, as Jet's "table already exists".
                    Dim folha As NPOI.SS.UserModel.ISheet = livro.CreateSheet(tabela)
                    Dim estiloData As NPOI.SS.UserModel.ICellStyle = livro.CreateCellStyle()
                    estiloData.DataFormat = NPOI.HSSF.UserModel.HSSFDataFormat.GetBuiltinFormat("m/d/yy h:mm")
                    Dim linha As NPOI.SS.UserModel.IRow = folha.CreateRow(0)
                    For c As Integer = 0 To dados.Columns.Count - 1
                        linha.CreateCell(c).SetCellValue(dados.Columns(c).ColumnName)
                    Next
                    For r As Integer = 0 To dados.Rows.Count - 1
                        linha = folha.CreateRow(r + 1)
                        For c As Integer = 0 To dados.Columns.Count - 1
                            Dim valor As Object = dados.Rows(r)(c)
                            If valor Is DBNull.Value Then Continue For
                            Dim celula As NPOI.SS.UserModel.ICell = linha.CreateCell(c)
                            If TypeOf valor Is DateTime Then
                                celula.SetCellValue(CDate(valor))
                                celula.CellStyle = estiloData
                            ElseIf TypeOf valor Is Boolean Then
                                celula.SetCellValue(CBool(valor))
                            ElseIf TypeOf valor Is String Then
                                celula.SetCellValue(CStr(valor))
                            Else
                                celula.SetCellValue(Convert.ToDouble(valor, Globalization.CultureInfo.InvariantCulture))
                            End If
                        Next
                    Next
                    Using f As New IO.FileStream(arquivo, IO.FileMode.Create, IO.FileAccess.Write)
                        livro.Write(f)
                    End Using
                    feito = True

                Case "HTML EXPORT"
                    Dim titulo As String = Net.WebUtility.HtmlEncode(IO.Path.GetFileNameWithoutExtension(tabela))
                    Dim texto As New Text.StringBuilder
                    texto.Append("<HTML><HEAD><META HTTP-EQUIV=""Content-Type"" CONTENT=""text/html; charset=utf-8""><TITLE>").Append(titulo).AppendLine("</TITLE></HEAD><BODY>")
                    texto.Append("<TABLE BORDER=1><CAPTION><B>").Append(titulo).AppendLine("</B></CAPTION>")
                    texto.Append("<TR>")
                    For Each coluna As DataColumn In dados.Columns
                        texto.Append("<TH>").Append(Net.WebUtility.HtmlEncode(coluna.ColumnName)).Append("</TH>")
                    Next
                    texto.AppendLine("</TR>")
                    For Each registro As DataRow In dados.Rows
                        texto.Append("<TR>")
                        For Each valor As Object In registro.ItemArray
                            texto.Append("<TD>").Append(Net.WebUtility.HtmlEncode(Convert.ToString(valor))).Append("</TD>")
                        Next
                        texto.AppendLine("</TR>")
                    Next
                    texto.AppendLine("</TABLE></BODY></HTML>")
                    IO.File.WriteAllText(IO.Path.Combine(Caminho(banco), tabela), texto.ToString())
                    feito = True
            End Select
        End Sub

    End Class
End Namespace
