' Stand-in for GraphicsServer.GSNet.SeriesData: data series and the OLE DB / DataSet data providers that fill them.
Namespace Global.GraphicsServer.GSNet.SeriesData

    ' One list of values per component, indexed by data point.
    Public Class Series
        Private ReadOnly fValores As New Dictionary(Of SeriesComponent, List(Of Object))

        Public Property SeriesName As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal nome As String)
            SeriesName = nome
        End Sub

        ' Numbers are kept as Double; labels and tooltips as given.
        Public Sub SetValue(ByVal componente As SeriesComponent, ByVal indice As Integer, ByVal valor As Object)
            Dim lista As List(Of Object) = Nothing
            If Not fValores.TryGetValue(componente, lista) Then
                lista = New List(Of Object)
                fValores(componente) = lista
            End If
            Do While lista.Count <= indice
                lista.Add(Nothing)
            Loop
            If componente <> SeriesComponent.AxisLabel AndAlso componente <> SeriesComponent.Tooltips _
                AndAlso Not TypeOf valor Is String AndAlso IsNumeric(valor) Then
                valor = CDbl(valor)
            End If
            lista(indice) = valor
        End Sub

        Public Function GetValue(ByVal componente As SeriesComponent, ByVal indice As Integer) As Object
            Return fValores(componente)(indice)
        End Function

        Public Function DataPointCount(ByVal componente As SeriesComponent) As Integer
            Dim lista As List(Of Object) = Nothing
            If fValores.TryGetValue(componente, lista) Then Return lista.Count
            Return 0
        End Function

        ' Smallest and largest number among data points primeiro..ultimo (clipped to the data); 0 and 0 if none.
        Public Sub FindMinMaxValues(ByVal componente As SeriesComponent, ByVal primeiro As Integer, ByVal ultimo As Integer,
                                    ByRef minimo As Double, ByRef maximo As Double)
            Dim achou As Boolean = False
            For i As Integer = Math.Max(primeiro, 0) To Math.Min(ultimo, DataPointCount(componente) - 1)
                Dim v As Double = Numero(componente, i)
                If Not Double.IsNaN(v) Then
                    If Not achou OrElse v < minimo Then minimo = v
                    If Not achou OrElse v > maximo Then maximo = v
                    achou = True
                End If
            Next
            If Not achou Then
                minimo = 0
                maximo = 0
            End If
        End Sub

        ' Copies the provider's column into the component, one data point per row.
        Public Sub BindComponent(ByVal componente As SeriesComponent, ByVal fonte As DataSetDataProvider, ByVal coluna As String)
            fValores.Remove(componente)
            For i As Integer = 0 To fonte.DataPointCount(coluna) - 1
                SetValue(componente, i, fonte.Valor(coluna, i))
            Next
        End Sub

        ' The point's number, NaN when it has none.
        Friend Function Numero(ByVal componente As SeriesComponent, ByVal indice As Integer) As Double
            If indice >= DataPointCount(componente) Then Return Double.NaN
            Dim v As Object = fValores(componente)(indice)
            If TypeOf v Is Double Then Return CDbl(v)
            Return Double.NaN
        End Function
    End Class

    ' Rows of a DataTable of a DataSet, read by column name.
    Public Class DataSetDataProvider
        Protected fTabela As DataTable

        Protected Sub New()
        End Sub

        Public Sub New(ByVal dados As DataSet, ByVal nomeTabela As String)
            fTabela = dados.Tables(nomeTabela)
        End Sub

        Public Function DataPointCount(ByVal coluna As String) As Integer
            If fTabela Is Nothing OrElse Not fTabela.Columns.Contains(coluna) Then Return 0
            Return fTabela.Rows.Count
        End Function

        ' Row numbers start at 1.
        Public Function GetLabel(ByVal coluna As String, ByVal linha As Integer) As String
            Return fTabela.Rows(linha - 1)(coluna).ToString()
        End Function

        Friend Function Valor(ByVal coluna As String, ByVal linha As Integer) As Object
            Return fTabela.Rows(linha)(coluna)
        End Function
    End Class

    ' Reads the rows of SelectString through System.Data.OleDb when the connection is opened.
    Public Class OleDBDataProvider
        Inherits DataSetDataProvider

        Public Property ConnectionString As String
        Public Property SelectString As String

        Public Sub OpenConnection()
            Dim conexao As New Global.System.Data.OleDb.OleDbConnection
            Dim comando As New Global.System.Data.OleDb.OleDbCommand
            Dim adaptador As New Global.System.Data.OleDb.OleDbDataAdapter
            conexao.ConnectionString = ConnectionString
            comando.Connection = conexao
            comando.CommandText = SelectString
            adaptador.SelectCommand = comando
            fTabela = New DataTable
            adaptador.Fill(fTabela)
            adaptador.Dispose()
            comando.Dispose()
            conexao.Dispose()
        End Sub

        Public Sub CloseConnection()
        End Sub
    End Class

End Namespace
