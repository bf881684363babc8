' Stand-in for Crystal Reports (report classes, text objects, export, report viewer), a report engine that can't be had here: a report is its text objects and its data rows, shown plainly in the viewer and exported as an HTML or plain text file.
Namespace Global.CrystalDecisions.Shared
    Public Enum ExportFormatType
        NoFormat
        CrystalReport
        RichText
        WordForWindows
        Excel
        PortableDocFormat
        HTML32
        HTML40
    End Enum
    Public Enum ExportDestinationType
        DiskFile
    End Enum
    Public Class ExportOptions
        Public ExportFormatType As ExportFormatType
        Public ExportDestinationType As ExportDestinationType
        Public DestinationOptions As Object
        Public FormatOptions As Object
    End Class
    Public Class DiskFileDestinationOptions
        Public DiskFileName As String
    End Class
    Public Class HTMLFormatOptions
        Public HTMLBaseFolderName As String
        Public HTMLFileName As String
        Public HTMLEnableSeparatedPages As Boolean
        Public HTMLHasPageNavigator As Boolean
        Public FirstPageNumber As Integer
        Public LastPageNumber As Integer
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class TextObject
        Public ReadOnly Name As String
        Public Text As String
        Friend ReadOnly Linha As Integer
        Friend Sub New(ByVal nome As String, ByVal texto As String, ByVal linha As Integer)
            Name = nome
            Text = texto
            Me.Linha = linha
        End Sub
    End Class
    Public Class ReportObjects
        Inherits System.Collections.ObjectModel.KeyedCollection(Of String, TextObject)
        Protected Overrides Function GetKeyForItem(ByVal item As TextObject) As String
            Return item.Name
        End Function
    End Class
    Public Class ReportDefinition
        Public ReadOnly ReportObjects As New ReportObjects
    End Class

    ' A report: text objects on header lines, and tables each showing the fields it lists
    Public Class ReportClass
        Inherits System.ComponentModel.Component
        Public Event InitReport As System.EventHandler
        Public ReadOnly ReportDefinition As New ReportDefinition
        Public ReadOnly ExportOptions As New Global.CrystalDecisions.Shared.ExportOptions
        Friend ReadOnly Tabelas As New List(Of KeyValuePair(Of String, String()))
        Friend ReadOnly Dados As New Dictionary(Of String, System.Data.DataTable)
        Private iniciado As Boolean

        Protected Sub DefineTexto(ByVal nome As String, ByVal texto As String, ByVal linha As Integer)
            ReportDefinition.ReportObjects.Add(New TextObject(nome, texto, linha))
        End Sub
        Protected Sub DefineTabela(ByVal nome As String, ByVal ParamArray campos() As String)
            Tabelas.Add(New KeyValuePair(Of String, String())(nome, campos))
        End Sub

        ' A DataSet gives each table of the report by its name; a lone DataTable is the first table
        Public Sub SetDataSource(ByVal fonte As Object)
            Dados.Clear()
            For Each tabela As KeyValuePair(Of String, String()) In Tabelas
                If TypeOf fonte Is System.Data.DataSet Then
                    If CType(fonte, System.Data.DataSet).Tables.Contains(tabela.Key) Then Dados(tabela.Key) = CType(fonte, System.Data.DataSet).Tables(tabela.Key)
                ElseIf Dados.Count = 0 Then
                    Dados(tabela.Key) = CType(fonte, System.Data.DataTable)
                End If
            Next
        End Sub

        Friend Sub Inicia()
            If iniciado Then Exit Sub
            iniciado = True
            RaiseEvent InitReport(Me, System.EventArgs.Empty)
        End Sub

        ' Header lines: the text objects of each line, in the order declared
        Friend Function Cabecalho() As List(Of String)
            Dim linhas As New SortedDictionary(Of Integer, String)
            For Each texto As TextObject In ReportDefinition.ReportObjects
                If linhas.ContainsKey(texto.Linha) Then
                    linhas(texto.Linha) &= " " & texto.Text
                Else
                    linhas(texto.Linha) = texto.Text
                End If
            Next
            Return New List(Of String)(linhas.Values)
        End Function

        ' Rows of a table with the report's fields, filtered by a RowFilter expression
        Friend Function Linhas(ByVal nome As String, ByVal filtro As String) As System.Data.DataTable
            If Not Dados.ContainsKey(nome) Then Return Nothing
            Dim campos As New List(Of String)
            For Each tabela As KeyValuePair(Of String, String()) In Tabelas
                If tabela.Key = nome Then
                    For Each campo As String In tabela.Value
                        If Dados(nome).Columns.Contains(campo) Then campos.Add(campo)
                    Next
                End If
            Next
            Return New System.Data.DataView(Dados(nome), filtro, "", System.Data.DataViewRowState.CurrentRows).ToTable(nome, False, campos.ToArray())
        End Function

        ''' <summary>
        ''' Formats other than HTML32 and HTML40 make this stub write tab-separated plain text to
        ''' DiskFileName, while Crystal Reports writes the chosen format itself, such as a PDF or
        ''' Word file. The HTML export here ignores page splitting, the page navigator and the page
        ''' range, and always writes a single file.
        ''' </summary>
        Public Sub Export()
            Dim texto As New System.Text.StringBuilder
            Dim html As Boolean = (ExportOptions.ExportFormatType = Global.CrystalDecisions.Shared.ExportFormatType.HTML32 OrElse _
                                   ExportOptions.ExportFormatType = Global.CrystalDecisions.Shared.ExportFormatType.HTML40)
            If html Then texto.AppendLine("<html><body>")
            For Each linha As String In Cabecalho()
                If html Then
                    texto.AppendLine("<p>" & System.Net.WebUtility.HtmlEncode(linha) & "</p>")
                Else
                    texto.AppendLine(linha)
                End If
            Next
            For Each tabela As KeyValuePair(Of String, String()) In Tabelas
                Dim registros As System.Data.DataTable = Linhas(tabela.Key, "")
                If registros IsNot Nothing Then
                    If html Then texto.AppendLine("<table border=""1"">")
                    Dim celulas As New List(Of String)
                    For Each coluna As System.Data.DataColumn In registros.Columns
                        celulas.Add(coluna.ColumnName)
                    Next
                    texto.AppendLine(LinhaDeTabela(celulas, html, "th"))
                    For Each registro As System.Data.DataRow In registros.Rows
                        celulas.Clear()
                        For Each valor As Object In registro.ItemArray
                            celulas.Add(valor.ToString())
                        Next
                        texto.AppendLine(LinhaDeTabela(celulas, html, "td"))
                    Next
                    If html Then texto.AppendLine("</table>")
                End If
            Next
            If html Then
                texto.AppendLine("</body></html>")
                Dim opcoes As Global.CrystalDecisions.Shared.HTMLFormatOptions = ExportOptions.FormatOptions
                System.IO.Directory.CreateDirectory(opcoes.HTMLBaseFolderName)
                System.IO.File.WriteAllText(System.IO.Path.Combine(opcoes.HTMLBaseFolderName, opcoes.HTMLFileName), texto.ToString())
            Else
                Dim destino As Global.CrystalDecisions.Shared.DiskFileDestinationOptions = ExportOptions.DestinationOptions
                System.IO.File.WriteAllText(destino.DiskFileName, texto.ToString())
            End If
        End Sub

        Private Shared Function LinhaDeTabela(ByVal celulas As List(Of String), ByVal html As Boolean, ByVal marca As String) As String
            If Not html Then Return String.Join(vbTab, celulas)
            Dim texto As String = "<tr>"
            For Each celula As String In celulas
                texto &= "<" & marca & ">" & System.Net.WebUtility.HtmlEncode(celula) & "</" & marca & ">"
            Next
            Return texto & "</tr>"
        End Function
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    ' Shows the report's header lines and, below, a grid per table
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl
        Public ActiveViewIndex As Integer
        Public SelectionFormula As String = ""
        Public ViewTimeSelectionFormula As String = ""
        Private relatorio As Object

        Public Property ReportSource() As Object
            Get
                Return relatorio
            End Get
            Set(ByVal value As Object)
                relatorio = value
                Mostra()
            End Set
        End Property

        Public Overrides Sub Refresh()
            Mostra()
            MyBase.Refresh()
        End Sub

        ''' <summary>
        ''' This stub's viewer shows the header lines and one read-only grid per table, with no
        ''' pages. The Crystal Reports viewer also shows its toolbar and group tree.
        ''' </summary>
        Private Sub Mostra()
            Do While Me.Controls.Count > 0
                Me.Controls(0).Dispose()
            Loop
            Dim rel As Global.CrystalDecisions.CrystalReports.Engine.ReportClass = TryCast(relatorio, Global.CrystalDecisions.CrystalReports.Engine.ReportClass)
            If rel Is Nothing Then Exit Sub
            rel.Inicia()

            Dim partes As New List(Of System.Windows.Forms.Control)
            Dim cabecalho As New System.Windows.Forms.Label
            cabecalho.Text = String.Join(vbCrLf, rel.Cabecalho())
            cabecalho.Height = rel.Cabecalho().Count * 18 + 8
            cabecalho.BackColor = System.Drawing.Color.White
            partes.Add(cabecalho)
            For Each tabela As KeyValuePair(Of String, String()) In rel.Tabelas
                Dim dados As System.Data.DataTable = rel.Linhas(tabela.Key, Filtro(tabela.Key))
                If dados IsNot Nothing Then
                    Dim grade As New System.Windows.Forms.DataGridView
                    grade.ReadOnly = True
                    grade.AllowUserToAddRows = False
                    grade.DataSource = dados
                    grade.Height = (Me.ClientSize.Height - cabecalho.Height) \ rel.Tabelas.Count
                    partes.Add(grade)
                End If
            Next
            ' The last part fills what is left; docking takes the parts added last first
            For k As Integer = partes.Count - 1 To 0 Step -1
                partes(k).Dock = If(k = partes.Count - 1, System.Windows.Forms.DockStyle.Fill, System.Windows.Forms.DockStyle.Top)
                Me.Controls.Add(partes(k))
            Next
        End Sub

        ' A formula {Table.Field} = value on this table as a RowFilter expression
        Private Function Filtro(ByVal tabela As String) As String
            ' Only a formula of the single form {Table.Field} = value filters rows in this stub,
            ' while Crystal Reports evaluates its whole record selection formula language. Any
            ' other formula here leaves every row shown.
            Dim formula As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(SelectionFormula, "^\s*\{(\w+)\.(\w+)\}\s*=\s*(.+?)\s*$")
            If Not formula.Success OrElse formula.Groups(1).Value <> tabela Then Return ""
            Return "[" & formula.Groups(2).Value & "] = " & formula.Groups(3).Value.Replace("""", "'")
        End Function
    End Class
End Namespace
