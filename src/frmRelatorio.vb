' Shows records from the Jet database EvdaVia_Trab.mdb in a Crystal Reports viewer and can export
' a report to disk. On load, the selector combo box gets a summary entry followed by one entry per
' sample point. Each change of selection builds either the summary report or a per-sample
' acquisitions report, fills its header text objects, binds a freshly queried DataTable and
' disposes the report it replaced. Picking an export type runs ExportSetup, then ExportSelection,
' then ExportCompletion. Each step reads shared fields that the step before it sets, so the order
' matters.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System.Data.OleDb

Public Class frmRelatorio

    'Declare the report object
    Private hierarchicalGroupingReport As crpAquisicoes
    ''' <summary>
    ''' Base folder for every export, set by ExportSetup to the Exported subfolder of gstrAppPath.
    ''' File and folder names are appended directly, so it keeps its trailing backslash.
    ''' </summary>
    Private exportPath As String
    ''' <summary>
    ''' Disk target shared by the file-based Configure methods, recreated on each ExportSetup so no
    ''' earlier file name carries over.
    ''' </summary>
    Dim myDiskFileDestinationOptions As DiskFileDestinationOptions
    ''' <summary>
    ''' Refers to the export options of hierarchicalGroupingReport. The Configure methods change it,
    ''' and ExportCompletion then calls Export with no arguments.
    ''' </summary>
    Private myExportOptions As ExportOptions
    ''' <summary>
    ''' Raised when the chosen export type gets no configuration here. ExportCompletion shows a
    ''' message instead of exporting and then lowers the flag again.
    ''' </summary>
    Private selectedNoFormat As Boolean = False

    ''' <summary>
    ''' Builds an acquisitions report for sample index 2 and keeps it in hierarchicalGroupingReport,
    ''' the report that the export methods act on. It also binds the export type list to the
    ''' ExportFormatType values.
    ''' </summary>
    Private Sub ConfigureCrystalReports()
        Dim myConnection As New OleDbConnection
        Dim myCommand As New OleDbCommand

        '*******************************
        'Make SQL and OLEDB connections.
        '*******************************
        myConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"

        myCommand.Connection = myConnection

        '*******************************************
        'Get data from the database.
        '*******************************************
        Dim myAdapter As New OleDbDataAdapter()
        Dim myDataSet As New DataSet

        '*****************************************************************
        'Open the connection and fill the SQL DataSet.
        '*****************************************************************
        myConnection.Open()

        '****************
        'Fill the report
        '***************
        myCommand.CommandText = "SELECT * From Aquisicoes Where Index_Amostra = 2 ORDER BY Profundidade DESC; "

        Dim myData As New DataTable

        myAdapter.SelectCommand = myCommand
        myAdapter.Fill(myData)

        ' Typed as Object, so SetDataSource and the later assignment to the typed field are
        ' resolved at run time.
        Dim reportDoc As Object = New crpAquisicoes
        reportDoc.SetDataSource(myData)
        crpViewer.ReportSource = reportDoc
        crpViewer.Refresh()

        hierarchicalGroupingReport = reportDoc

        '**********************************************************
        'Load the acceptable output types into the combobox.
        '**********************************************************
        Me.crpViewer.ReportSource = hierarchicalGroupingReport


        ' The list holds the enum values in enum order, which lets ExportSelection compare a list
        ' position with those values.
        Me.exportTypesList.DataSource = System.Enum.GetValues(GetType(ExportFormatType))

    End Sub

    ''' <summary>
    ''' Compares the selected position with enum constants, so position and value must agree
    ''' (position 0 is value 0, and so on). NoFormat and WordForWindows only raise the unsupported
    ''' flag, and any unlisted type leaves the options as ExportSetup left them.
    ''' </summary>
    Public Sub ExportSelection()

        'Changes the myExportOptions object depending on what type is selected in the exportTypesList
        Select Case Me.exportTypesList.SelectedIndex
            Case ExportFormatType.NoFormat
                selectedNoFormat = True
            Case ExportFormatType.CrystalReport
                ConfigureExportToRpt()
            Case ExportFormatType.RichText
                ConfigureExportToRtf()
            Case ExportFormatType.WordForWindows
                selectedNoFormat = True
            Case ExportFormatType.Excel
                ConfigureExportToXls()
            Case ExportFormatType.PortableDocFormat
                ConfigureExportToPdf()
            Case ExportFormatType.HTML32
                ConfigureExportToHtml32()
            Case ExportFormatType.HTML40
                ConfigureExportToHtml40()

        End Select
    End Sub

    Public Sub ExportCompletion()
        'Attempts to Export the Report. Catches the error if it is invalidly configured.
        Try
            ' An unsupported type skips Export entirely. Any exception from Export, such as bad
            ' options or an unwritable path, is shown in message rather than passed on.
            If selectedNoFormat Then
                message.Text = "That format is not supported."

            Else
                hierarchicalGroupingReport.Export()
                message.Text = "The action was successful."
            End If
        Catch ex As Exception
            message.Text = "The action was not successful: " & ex.Message
        End Try
        message.Visible = True

        ' Reset after every attempt, so one unsupported pick does not block the next export.
        selectedNoFormat = False

    End Sub

    ''' <summary>
    ''' Each disk format writes a fixed file name inside exportPath, so exporting the same type
    ''' again overwrites the earlier file.
    ''' </summary>
    Public Sub ConfigureExportToRpt()
        myExportOptions.ExportFormatType = ExportFormatType.CrystalReport

        myDiskFileDestinationOptions.DiskFileName = exportPath & "Report.rpt"
        myExportOptions.DestinationOptions = myDiskFileDestinationOptions
    End Sub

    Public Sub ConfigureExportToRtf()
        myExportOptions.ExportFormatType = ExportFormatType.RichText

        myDiskFileDestinationOptions.DiskFileName = exportPath & "RichTextFormat.rtf"
        myExportOptions.DestinationOptions = myDiskFileDestinationOptions
    End Sub

    Public Sub ConfigureExportToDoc()
        myExportOptions.ExportFormatType = ExportFormatType.WordForWindows

        myDiskFileDestinationOptions.DiskFileName = exportPath & "Word.doc"
        myExportOptions.DestinationOptions = myDiskFileDestinationOptions
    End Sub

    Public Sub ConfigureExportToXls()
        myExportOptions.ExportFormatType = ExportFormatType.Excel

        myDiskFileDestinationOptions.DiskFileName = exportPath & "Excel.xls"
        myExportOptions.DestinationOptions = myDiskFileDestinationOptions
    End Sub

    Public Sub ConfigureExportToPdf()
        myExportOptions.ExportFormatType = ExportFormatType.PortableDocFormat

        myDiskFileDestinationOptions.DiskFileName = exportPath & "PortableDoc.pdf"
        myExportOptions.DestinationOptions = myDiskFileDestinationOptions
    End Sub

    ''' <summary>
    ''' HTML exports configure FormatOptions rather than the disk file name. This one writes the
    ''' whole report as a single page without a page navigator.
    ''' </summary>
    Public Sub ConfigureExportToHtml32()
        myExportOptions.ExportFormatType = ExportFormatType.HTML32

        Dim myHTMLFormatOptions As New HTMLFormatOptions

        myHTMLFormatOptions.HTMLBaseFolderName = exportPath & "Html32Folder"
        myHTMLFormatOptions.HTMLFileName = "html32.html"
        myHTMLFormatOptions.HTMLEnableSeparatedPages = False
        myHTMLFormatOptions.HTMLHasPageNavigator = False

        myExportOptions.FormatOptions = myHTMLFormatOptions
    End Sub

    ''' <summary>
    ''' Splits the output into separate pages with a navigator and limits it to pages 1 through 3.
    ''' </summary>
    Public Sub ConfigureExportToHtml40()
        myExportOptions.ExportFormatType = ExportFormatType.HTML40

        Dim myHTMLFormatOptions As New HTMLFormatOptions

        myHTMLFormatOptions.HTMLBaseFolderName = exportPath & "Html40Folder"
        myHTMLFormatOptions.HTMLFileName = "html40.html"
        myHTMLFormatOptions.HTMLEnableSeparatedPages = True
        myHTMLFormatOptions.HTMLHasPageNavigator = True
        myHTMLFormatOptions.FirstPageNumber = 1
        myHTMLFormatOptions.LastPageNumber = 3

        myExportOptions.FormatOptions = myHTMLFormatOptions
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' Must run before any Configure method, because it sets exportPath and creates the fresh
    ''' destination object they fill in.
    ''' </summary>
    Public Sub ExportSetup()

        'Configure Execution related variables
        exportPath = gstrAppPath & "Exported\"

        ' Creates the Exported folder on first use, so the disk writes have an existing target
        ' directory.
        If Not System.IO.Directory.Exists(exportPath) Then
            System.IO.Directory.CreateDirectory(exportPath)
        End If

        'Configure the ReportViewer for Export
        myDiskFileDestinationOptions = New DiskFileDestinationOptions()
        ' Needs hierarchicalGroupingReport to be assigned, which in this form happens only in
        ' ConfigureCrystalReports.
        myExportOptions = hierarchicalGroupingReport.ExportOptions

        'Configure the Disk File
        myExportOptions.ExportDestinationType = ExportDestinationType.DiskFile


        'Clear any previous settings for myExportOptions.FormatOptions
        myExportOptions.FormatOptions = Nothing

    End Sub
    ''' <summary>
    ''' Fills the selector and then triggers the first report through the selection event.
    ''' </summary>
    Private Sub frmRelatorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '*************************************
        'Refresh the combo box & Reset default values
        '*************************************
        cmbSelect.Items.Clear()
        ' The fixed first entry stands for the summary report. The sample entries follow it, so
        ' entry i from 1 upward maps to Index_Amostra i.
        cmbSelect.Items.Add("Amostragens")
        '*******************************
        'Make SQL and OLEDB connections.
        '*******************************
        Dim myConnection As New OleDbConnection
        Dim myCommand As New OleDbCommand

        '*******************************
        'Make SQL and OLEDB connections.
        '*******************************
        myConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        myCommand.Connection = myConnection

        myConnection.Open()
        '*************************************
        'Buscar nomes dos pontos amostrados
        '*************************************
        myCommand.CommandText = "SELECT * From Amostragens ; "

        ' Names are added in reader order with no ORDER BY, so the index mapping relies on rows
        ' arriving in Index_Amostra order, starting at 1.
        Dim myDataReader As OleDbDataReader = myCommand.ExecuteReader
        While myDataReader.Read()
            'Added From DB
            cmbSelect.Items.Add(myDataReader("NomePonto"))
        End While

        'Clean DB Objects
        myDataReader.Close()
        myCommand.Dispose()

        myConnection.Close()
        myConnection.Dispose()

        ' Moving from -1 to 0 raises SelectedIndexChanged, which builds the summary report. The
        ' reader connection is already closed by then.
        cmbSelect.SelectedIndex = 0
    End Sub
    '***************************************************************
    'Lista de tipos de Relatorios
    '***************************************************************
    Private Sub cmbSelect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelect.SelectedIndexChanged


        ' cmbSelect.SelectedIndex => (0=Amostragens | 1,2,3... = Aquisicion_X)

        '*******************************
        'Make SQL and OLEDB connections.
        '*******************************
        Dim myConnection As New OleDbConnection
        Dim myCommand As New OleDbCommand

        '*******************************
        'Make SQL and OLEDB connections.
        '*******************************
        myConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"
        myCommand.Connection = myConnection

        '*****************************************************************
        'Open the connection and fill the SQL DataSet.
        '*****************************************************************
        Dim myAdapter As New OleDbDataAdapter()
        Dim myDataSet As New DataSet

        myConnection.Open()
        '*************************************
        'Ajuste da Pressao
        '*************************************
        Dim gstrPressao As String = ""
        Dim gstrPressaoBD As String = ""

        ' A UnPressao of 1 means MPa and 2 means kgf/cm2, and any other value falls back to MPa.
        ' gstrPressaoBD names the Amostragens column read for maximum pressure further down.
        If gStructPreferencia.UnPressao = 1 Then '//MPa
            gstrPressao = "[MPa]"
            gstrPressaoBD = "RP_MaxPa"
        ElseIf gStructPreferencia.UnPressao = 2 Then '//Kgf/Cm2
            gstrPressao = "[kgf/cm2]"
            gstrPressaoBD = "RP_MaxKg"
        Else
            gstrPressao = "[MPa]"
            gstrPressaoBD = "RP_MaxPa"
        End If
        Dim Report As Object
        ' Captured before the switch, so the replaced report can be disposed once the new one is
        ' shown.
        Dim previousReport As Object = crpViewer.ReportSource
        '*************************************
        'SELECCIONAR TIPO DE RELATORIO
        '*************************************
        Select Case cmbSelect.SelectedIndex
            ' Index 0 is the summary of all sample points, with file and equipment details in the
            ' header.
            Case 0
                'Amostragens---------------
                myCommand.CommandText = "SELECT * From Amostragens ; "

                Dim myData As New DataTable

                myAdapter.SelectCommand = myCommand
                myAdapter.Fill(myData)

                Report = New crpAmostragem

                'Actualiza los datos de FILESTAUS
                CType(Report.ReportDefinition.ReportObjects("txtArquivo"), TextObject).Text = gobjFileStatus.filename

                Dim strEquipamento As String = String.Empty
                Dim intIDEquipamento As Integer = 0
                Dim intVersaoEquipamento As Integer = 0
                '//Busca Nome do equipamento na tabela "StationInfo"
                Call sub_GetIDandNomeEqui(intIDEquipamento, strEquipamento, intVersaoEquipamento)

                Dim txtEquipamento As TextObject = CType(Report.ReportDefinition.ReportObjects("txtEquipamento"), TextObject)
                Dim txtVersao As TextObject = CType(Report.ReportDefinition.ReportObjects("txtVersao"), TextObject)
                txtEquipamento.Text = strEquipamento
                txtVersao.Text = CStr(intVersaoEquipamento)

                'Actualiza DataSource
                Report.SetDataSource(myData)

                'Muestra Informacion
                crpViewer.ReportSource = Report
                crpViewer.Refresh()

            ' Index N lists the readings of sample N, deepest first. For example, the third entry
            ' queries Index_Amostra = 3.
            Case Else

                'Aquisicoes----------------------
                myCommand.CommandText = "SELECT * From Aquisicoes Where Index_Amostra = " & cmbSelect.SelectedIndex & " ORDER BY Profundidade DESC; "

                Dim myData As New DataTable

                myAdapter.SelectCommand = myCommand
                myAdapter.Fill(myData)

                Report = New crpAquisicoes

                Dim txtNomeAmostra As TextObject = CType(Report.ReportDefinition.ReportObjects("txtNomeAmostra"), TextObject)
                Dim txtNumAmostra As TextObject = CType(Report.ReportDefinition.ReportObjects("txtNumAmostra"), TextObject)
                Dim txtDataHora As TextObject = CType(Report.ReportDefinition.ReportObjects("txtDataHora"), TextObject)
                Dim txtTipoAmostragem As TextObject = CType(Report.ReportDefinition.ReportObjects("txtTipoAmostragem"), TextObject)
                Dim txtLatitude As TextObject = CType(Report.ReportDefinition.ReportObjects("txtLatitude"), TextObject)
                Dim txtLongitude As TextObject = CType(Report.ReportDefinition.ReportObjects("txtLongitude"), TextObject)
                Dim txtTipoCone As TextObject = CType(Report.ReportDefinition.ReportObjects("txtTipoCone"), TextObject)
                Dim txtProfMax As TextObject = CType(Report.ReportDefinition.ReportObjects("txtProfMax"), TextObject)
                Dim txtRPMax As TextObject = CType(Report.ReportDefinition.ReportObjects("txtRPMax"), TextObject)
                Dim txtProfRPMax As TextObject = CType(Report.ReportDefinition.ReportObjects("txtProfRPMax"), TextObject)
                Dim txtIntervaloAqui As TextObject = CType(Report.ReportDefinition.ReportObjects("txtIntervaloAqui"), TextObject)

                ' Name and number both come from the combo position, matching the sample the table
                ' query used.
                txtNomeAmostra.Text = FunStrGetNomeAmostra(cmbSelect.SelectedIndex)
                txtNumAmostra.Text = cmbSelect.SelectedIndex.ToString

                Dim strSQL As String = "Select * From Amostragens Where Index_Amostra = " & cmbSelect.SelectedIndex & ";"
                ' The header values come from DAO on gdbTrab, separate from the OleDb connection
                ' used for the table rows. With no matching row, the header text objects keep
                ' their report-defined text.
                Dim rs As DAO.Recordset = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

                If rs.EOF = False Then

                    '//Obtener datos de la amostragen
                    txtDataHora.Text = rs.Fields("Data_Time").Value
                    txtLatitude.Text = rs.Fields("Latitude_String").Value
                    txtLongitude.Text = rs.Fields("longitude_String").Value
                    txtTipoCone.Text = rs.Fields("Tipo_Cone").Value
                    ' Depth spanned by evenly spaced readings: an interval of 10 with 51 records
                    ' gives 10 × 50 = 500[mm], since N readings leave N-1 gaps.
                    txtProfMax.Text = (rs.Fields("IntervaloAquisicao").Value * (rs.Fields("QtdeRegistros").Value - 1)) & "[mm]"
                    ' Reads whichever pressure column the unit preference chose and appends that
                    ' unit's label, e.g. RP_MaxKg followed by [kgf/cm2].
                    txtRPMax.Text = rs.Fields(gstrPressaoBD).Value & gstrPressao
                    txtProfRPMax.Text = rs.Fields("Prof_RPMax").Value & "[mm]"
                    txtTipoAmostragem.Text = GetTipoAmostragem(rs.Fields("TipoAmostragem").Value)
                    txtIntervaloAqui.Text = rs.Fields("IntervaloAquisicao").Value & "[mm]"
                End If
                rs.Close()

                'Actualiza DataSource
                Report.SetDataSource(myData)

                'Muestra Informacion
                crpViewer.ReportSource = Report
                crpViewer.Refresh()
        End Select

        ' Disposes only a real report object that is no longer displayed. An empty viewer on first
        ' load is skipped, and the report now on screen is never disposed.
        If TypeOf previousReport Is ReportClass AndAlso previousReport IsNot crpViewer.ReportSource Then
            CType(previousReport, ReportClass).Dispose()
        End If

        ' The connection stays open through the switch because the adapter's Fill uses it in both
        ' branches.
        myConnection.Close()
        myConnection.Dispose()

    End Sub
    '*******************************************************************************************
    'FUNCION PARA DEVOVLER EL STRING DEL NOMBRE DE LA AMOSTRAGEM, TOMANDO COMO BASE EL INDICE ID
    '*******************************************************************************************
    Private Function FunStrGetNomeAmostra(ByVal pintIndexAmostra As Integer) As String
        ' Returns the NomePonto of the sample with that index, or an empty string when no row
        ' matches.
        Dim strSQL As String = "SELECT * FROM Amostragens WHERE Index_Amostra = " & pintIndexAmostra & " ; "
        Dim rs As DAO.Recordset = gdbTrab.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)
        If Not rs.EOF Then
            FunStrGetNomeAmostra = rs.Fields("NomePonto").Value.ToString
        Else
            FunStrGetNomeAmostra = ""
        End If
        rs.Close()
    End Function
    Private Sub crpViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crpViewer.Load

    End Sub

    Private Sub exportByType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exportByType.Click


    End Sub

    ''' <summary>
    ''' Each pick of an export type runs a complete setup, configuration and export cycle, in this
    ''' order.
    ''' </summary>
    Private Sub exportTypesList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exportTypesList.SelectedIndexChanged
        ExportSetup()
        ExportSelection()
        ExportCompletion()
    End Sub

    '*********************************
    'EJECUTAR CON EVENTOS MANUALES
    '*********************************
    Public Sub New()

        ' Esta llamada es requerida por el diseñador.
        InitializeComponent()

        ' Runs after InitializeComponent, so the translated title replaces the one set at design
        ' time.
        Me.sub_UpdateLanguage_frmRelatorio()
    End Sub
    Public Sub sub_UpdateLanguage_frmRelatorio()

        ' The title is read from the string table at 487 offset by the language index; for
        ' example, gintLanguage 1 reads entry 488.
        Me.Text = GetStrings(487 + gintLanguage)

    End Sub

    Private Sub crpAmostragem1_InitReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles crpAmostragem1.InitReport

    End Sub
End Class
