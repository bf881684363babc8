' Loads every row of the Amostragens and Aquisicoes tables from the working database into one
' DataSet and shows them through a crpExportAmostras report in the viewer. All of this happens in
' the Load handler, and the constructor only builds the designer controls.
Option Explicit On
Public Class frmExportReport

    Public Sub New()
        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()


        'Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub frmExportReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cmdSel As OleDb.OleDbCommand
        Dim cnSel As New OleDb.OleDbConnection
        Dim DaSel As New OleDb.OleDbDataAdapter
        Dim DtSel As New DataSet

        Dim cmdSelAmo As OleDb.OleDbDataAdapter
        Dim cmdSelAqu As OleDb.OleDbDataAdapter

        cnSel.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & _
        gstrAppPath & "EvdaVia_Trab.mdb"
        cmdSel = New OleDb.OleDbCommand()
        cmdSel.Connection = cnSel

        cnSel.Open()

        cmdSelAmo = New OleDb.OleDbDataAdapter
        cmdSelAqu = New OleDb.OleDbDataAdapter

        cmdSel.CommandText = ("SELECT * From Amostragens ; ")
        cmdSelAmo.SelectCommand = cmdSel
        ' Both adapters share cmdSel, so its CommandText is swapped between fills, and each Fill
        ' adds a DataTable under the given name in DtSel.
        cmdSelAmo.Fill(DtSel, "Amostragens")

        cmdSel.CommandText = ("SELECT * From Aquisicoes ; ")
        cmdSelAqu.SelectCommand = cmdSel
        cmdSelAqu.Fill(DtSel, "Aquisicoes")
        cnSel.Close()

        Dim aux As Object = New crpExportAmostras


        aux.SetDataSource(DtSel)

        CrystalReportViewer1.ReportSource = aux

        CrystalReportViewer1.Refresh()

    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load

    End Sub
End Class
