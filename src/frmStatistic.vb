' Loads acquisition records for a depth range chosen on the main form from the working Access
' database, summarises their RP_Pa column as descriptive statistics in a text box, and draws a
' histogram of that column. The constructor runs GetData, then stat, then builds the histogram
' generator, then draws the chart. The order matters because stat reads the table that GetData
' fills, and the histogram bounds come from the minimum and maximum that stat stores. Changing the
' interval count redraws the chart from the same data.
Option Strict Off
Option Explicit On

Imports FoundaStat
Imports System.Text

Public Class frmStatistic

    Dim dsStat As New DataSet
    Dim tabAquisi As New DataTable
    Private histGenerator As HistogramGenerator = Nothing

    ''' <summary>
    ''' These are set only by stat and stay 0 until it runs. GenerateHistogramData uses them as the
    ''' histogram bounds.
    ''' </summary>
    Dim fdblStatMax As Double = 0
    Dim fdblStatMin As Double = 0

    ''' <summary>
    ''' Hands the statistics toolbar button and menu state back to the main form when this child
    ''' window closes.
    ''' </summary>
    Private Sub frmStatistic_FormClosed(ByVal sender As _
        Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
        With frmMain
            .sub_AjustaMenuToolBar(Nothing, Nothing, True, Nothing, ._tbToolBar_Stat, Nothing, True, Nothing)
        End With

    End Sub

    Private Sub frmStatistic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MdiParent = frmMain
        ' frmMain is the default form instance, so MdiParent and the shown window are the same
        ' object.
        frmMain.Show()

        'Preparação de estatistica 
        ' ------------------------


        Try
            '-------------------------------

            Call GetData()

            ' Must follow GetData, because it reads tabAquisi and sets the bounds that
            ' GenerateHistogramData needs.
            Call stat()

            ' Uses the same RP_Pa column that stat summarises, read through dsStat.
            Me.histGenerator = New HistogramGenerator(Me.dsStat, "table1", "RP_Pa")

            gsNetWinChart1.Chart.ChartType = GraphicsServer.GSNet.Charting.ChartType.Histogram
            ' A gap of 0 makes adjacent histogram bars touch.
            gsNetWinChart1.Chart.Grid.AxisX.BarGap = 0
            Call GenerateHistogramData()


        Catch ex As Exception

            ' Any exception from the query, the statistics or the chart ends up here. The
            ' constructor then returns with the form only partly set up.
            MsgBox("Error. Não foi possível executar esta função.", MsgBoxStyle.Critical)
            Exit Sub
        Finally

        End Try


    End Sub

#Region "ST"

    Private Sub numIntervals_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numIntervals.ValueChanged
        GenerateHistogramData()
    End Sub

    Private Sub GenerateHistogramData()
        If Me.dsStat Is Nothing Then

            Exit Sub
        End If

        ' Also covers calls made before the constructor assigns the generator, or after setup
        ' failed, so a numIntervals change at those times does nothing.
        If Me.histGenerator Is Nothing Then
            Exit Sub
        End If

        ' Clearing first keeps repeated calls from stacking series. The bins span from the minimum
        ' to 1.5 times the maximum; for example, min 2 and max 10 give a range of 2 to 15.
        Me.gsNetWinChart1.Chart.RemoveAllSeries()
        ' Let the histogram generator create the data for the series

        Dim series1 As GraphicsServer.GSNet.SeriesData.Series = Me.histGenerator.GenerateIntervals(Convert.ToInt32(Me.numIntervals.Value), fdblStatMin, 1.5 * fdblStatMax)
        Me.gsNetWinChart1.Chart.AddSeries(series1)
        Me.gsNetWinChart1.Chart.Grid.AxisX.LabelSeries = series1
        Me.gsNetWinChart1.Chart.RecalcLayout()

    End Sub



    ''' <summary>
    ''' Builds a separate HistogramData table of 600 rows in six blocks of 100, each block wider
    ''' around 50. The fixed seed 319 repeats the same sequence on every run.
    ''' </summary>
    Private Sub LoadData()
        Dim intIndex As Integer

        'Valores Estaticos para gerar Estatistica
        Dim dataTable1 As DataTable

        Dim dataRow1 As DataRow

        Dim rand As New Random(319)
        'Criar Rand

        dataTable1 = New DataTable("HistogramData")
        dataTable1.Columns.Add("DataValues", GetType(Double))

        Me.dsStat.Tables.Add(dataTable1)
        For intIndex = 0 To 99

            ' Random.Next excludes its upper bound, so Next(45, 55) yields 45 to 54.
            dataRow1 = dataTable1.NewRow
            ' Generate a random number in the range 45 - 54
            dataRow1("DataValues") = rand.Next(45, 55)
            dataTable1.Rows.Add(dataRow1)
        Next


        For intIndex = 0 To 99
            dataRow1 = dataTable1.NewRow
            ' Generate a random number in the range 35 - 64
            dataRow1("DataValues") = rand.Next(35, 65)
            dataTable1.Rows.Add(dataRow1)
        Next

        For intIndex = 0 To 99
            dataRow1 = dataTable1.NewRow
            ' Generate a random number in the range 25 - 74
            dataRow1("DataValues") = rand.Next(25, 75)
            dataTable1.Rows.Add(dataRow1)
        Next

        For intIndex = 0 To 99
            dataRow1 = dataTable1.NewRow
            ' Generate a random number in the range 15 - 84
            dataRow1("DataValues") = rand.Next(15, 85)
            dataTable1.Rows.Add(dataRow1)
        Next

        For intIndex = 0 To 99
            dataRow1 = dataTable1.NewRow
            ' Generate a random number in the range 5 - 94
            dataRow1("DataValues") = rand.Next(5, 95)
            dataTable1.Rows.Add(dataRow1)
        Next

        For intIndex = 0 To 99
            dataRow1 = dataTable1.NewRow
            ' Generate a random number in the range 0 - 99
            dataRow1("DataValues") = rand.Next(0, 100)
            dataTable1.Rows.Add(dataRow1)
        Next

    End Sub

#End Region

    Private Sub cmdFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFechar.Click
        Me.Close()
    End Sub

    Private Sub GetData()

        Dim tabelaEscolha As New Integer
        Dim tabPocoEscolha As New Integer
        Dim ProfundAjusteIni As New Integer
        Dim ProfundAjusteFim As New Integer
        Dim ACComp As New Integer

        With frmMain
            ' The five variables are passed ByRef and come back filled with the main form's
            ' current selection.
            .PegarDadosTabelaEscolha_IC(tabelaEscolha, tabPocoEscolha, ProfundAjusteIni, ProfundAjusteFim, ACComp)
        End With

        ' Stored depths are negative. For example, start 10, end 50 and ACComp 1 become -10 and
        ' -50. The query then keeps rows with Profundidade < -10 and >= -50.
        ProfundAjusteIni = -1 * ACComp * ProfundAjusteIni
        ProfundAjusteFim = -1 * ACComp * ProfundAjusteFim

        Dim myConnAcess As New System.Data.OleDb.OleDbConnection
        Dim myCmdAcess As New System.Data.OleDb.OleDbCommand

        myConnAcess.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        myCmdAcess.Connection = myConnAcess

        myConnAcess.Open()

        'Retorna registros com profundidade dentro do intervalo escolhido
        myCmdAcess.CommandText = "SELECT * FROM Aquisicoes WHERE Profundidade < ? And Profundidade >= ? ORDER BY Index_Amostra, Index_Registro ASC;"
        ' OleDb parameters bind by position, not by name, so these must be added in the same order
        ' as the ? marks.
        myCmdAcess.Parameters.AddWithValue("@ProfundAjusteIni", ProfundAjusteIni)
        myCmdAcess.Parameters.AddWithValue("@ProfundAjusteFim", ProfundAjusteFim)


        '-----------------------------------------------------------
        Dim ObjDataAdaptador_Stat As New OleDb.OleDbDataAdapter


        ObjDataAdaptador_Stat.SelectCommand = myCmdAcess

        Try

            Me.tabAquisi.Namespace = "Aquisicoes"

            'carregar dados da consulta na tabela.
            ObjDataAdaptador_Stat.Fill(Me.tabAquisi)

            Me.dsStat.Tables.Add(Me.tabAquisi)
            ' Multiplying by -1 again shows the depths as positive, as in "10 a 50 mm".
            lblIntervalo.Text = "Intervalo: " & -1 * ProfundAjusteIni & " a " & -1 * ProfundAjusteFim & " mm"

        Finally
            ' Runs even if Fill throws. The exception still reaches the constructor's Catch.
            myConnAcess.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Copies RP_Pa into an array, runs the descriptive analysis, writes the rounded results to
    ''' TextBox1, and keeps Min and Max for the histogram.
    ''' </summary>
    Private Sub stat()

        ' With no rows, the upper bound is -1, so the array is empty.
        Dim fdblValues(Me.tabAquisi.Rows.Count - 1) As Double
        For intIndex As Integer = 0 To Me.tabAquisi.Rows.Count - 1
            ' With Option Strict Off, the cell converts to Double at run time. A DBNull cell
            ' throws here.
            fdblValues(intIndex) = Me.tabAquisi.Rows(intIndex)("RP_Pa")
        Next intIndex

        Dim objState As New Descriptive(fdblValues)
        objState.Analyze()

        Dim sbEstat As New StringBuilder

        sbEstat.Append("Qtde: " & Math.Round(objState.Result.Count, 1) & vbCrLf)
        sbEstat.Append("Valor Mínimo: " & Math.Round(objState.Result.Min, 3) & vbCrLf)
        sbEstat.Append("Valor Máximo: " & Math.Round(objState.Result.Max, 3) & vbCrLf)
        sbEstat.Append("Intervalo: " & Math.Round(objState.Result.Range, 3) & vbCrLf)
        sbEstat.Append("Soma: " & Math.Round(objState.Result.Sum, 3) & vbCrLf)
        sbEstat.Append("Média: " & Math.Round(objState.Result.Mean, 3) & vbCrLf)
        sbEstat.Append("Mediana: " & Math.Round(objState.Result.Median, 3) & vbCrLf)
        sbEstat.Append("Variância: " & Math.Round(objState.Result.Variance, 3) & vbCrLf)
        sbEstat.Append("Desvio padrão: " & Math.Round(objState.Result.StdDev, 3) & vbCrLf)
        sbEstat.Append("Assimetria: " & Math.Round(objState.Result.Skewness, 3) & vbCrLf)
        sbEstat.Append("Curtose: " & Math.Round(objState.Result.Kurtosis, 3) & vbCrLf)


        Me.TextBox1.Text = sbEstat.ToString

        fdblStatMax = objState.Result.Max
        fdblStatMin = objState.Result.Min

    End Sub

    Private Sub cmdVizualizarDados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVizualizarDados.Click
        ' Shows the default instance of the data-view form, so repeated clicks reuse one window.
        FrmVerDadosStatistic.Show()
    End Sub

End Class
