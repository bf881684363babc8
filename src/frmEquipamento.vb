' Shows equipment details in a read-only grid inside the main MDI window. The constructor attaches
' the form to frmMain and fills the grid from the working database, using localized column
' headers. It then replaces the first row's description with the current-language text read
' through gdbConst. Closing the form passes mnuEquipamento to frmMain.sub_AjustaMenuToolBar.
Option Explicit On
Public Class frmEquipamento

    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


    Private Sub frmEquipamento_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This runs on every close, so the main form's menu and toolbar are adjusted for this
        ' form's menu item whichever way the form is closed.
        frmMain.sub_AjustaMenuToolBar(frmMain.mnuEquipamento, Nothing, True, Nothing, Nothing, Nothing, Nothing, Nothing)
    End Sub

    Private Sub frmEquipamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()
        '
        ' Set the MDI Parent
        '
        Me.MdiParent = frmMain

        frmMain.Show()

        ' The grid data and then the caption are built from gintLanguage as it is at this point.
        ' Sub_UpdateLanguage_frmEquipamento only refreshes the caption, not the grid headers.
        Sub_LoadData()

        Sub_UpdateLanguage_frmEquipamento()

    End Sub

    Public Sub Sub_UpdateLanguage_frmEquipamento()
        Me.Text = GetStrings(406 + gintLanguage) 'Equipment's information    
    End Sub

    Public Sub Sub_LoadData()
        Dim cmdSel As OleDb.OleDbCommand
        Dim cnSel As New OleDb.OleDbConnection
        Dim DaSel As New OleDb.OleDbDataAdapter
        Dim DtSelEqui As New DataTable
        Dim intNumRows As Integer
        Dim rstGeral As DAO.Recordset

        Dim strSQL As String
        Dim strDescricao As String
        Dim strNomeEqui As String
        Dim strIdioma As String = GetStrings(392 + gintLanguage)

        cnSel.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source = " & gstrAppPath & "EvdaVia_Trab.mdb"

        cmdSel = New OleDb.OleDbCommand()
        cmdSel.Connection = cnSel

        ' Each column alias is a localized string from GetStrings offset by gintLanguage, so the
        ' headers follow the current language and the later column lookups must use the same
        ' strings.
        cmdSel.CommandText = "Select Nome as [" & GetStrings(60 + gintLanguage) & _
                            "], Descricao as [" & GetStrings(156 + gintLanguage) & _
                            "], Versao as [" & GetStrings(55 + gintLanguage) & "] From Equipamento ;"

        DaSel.SelectCommand = cmdSel

        DaSel.Fill(DtSelEqui)
        DataGridView1.DataSource = DtSelEqui
        DataGridView1.AllowUserToAddRows = False
        DataGridView1.AllowUserToDeleteRows = False
        DataGridView1.ReadOnly = True
        DataGridView1.Columns(GetStrings(156 + gintLanguage)).Width = 220
        'Descrição

        'traz dados do banco de trabalho para o frame do equipamento 
        'Pega as informações sobre a identificação e o nome do equipamento - 
        'tabela utilizada é a configuração (EvdaVia_Conf.mdb)

        intNumRows = 0
        strNomeEqui = ""

        Sub_GetIDandNomeEqui(intNumRows, strNomeEqui)

        strSQL = "SELECT * FROM Equipamento WHERE Id = " & intNumRows & " ; "
        rstGeral = gdbConst.OpenRecordset(strSQL, DAO.RecordsetTypeEnum.dbOpenDynaset)

        ' The field name is Descricao plus the suffix from GetStrings(392 + gintLanguage), so each
        ' language reads its own description column.
        strDescricao = rstGeral.Fields("Descricao" & strIdioma).Value
        rstGeral.Close()

        DataGridView1.Rows(0).Cells(GetStrings(156 + gintLanguage)).Value = strDescricao

        cnSel.Close()

        cnSel.Dispose()
        DaSel.Dispose()
        cmdSel.Dispose()
        DtSelEqui.Dispose()


    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub

End Class
