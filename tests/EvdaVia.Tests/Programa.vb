''' <summary>
''' Runs the program's main window as My.Application runs it, on one UI thread of its own (the
''' program's default form instances belong to the thread that makes them), and answers the
''' message boxes it shows with Resposta, keeping their texts in Mensagens.
''' </summary>
Public Module Programa

    Public Resposta As DialogResult = DialogResult.OK
    Public ReadOnly Mensagens As New List(Of String)
    Public MensagensDoInicio As String()
    Private mfrmPrincipal As frmMain

    ''' <summary>
    ''' Runs pAcao on the program's UI thread, starting the program the first time.
    ''' </summary>
    Public Sub Executa(ByVal pAcao As Action)
        If mfrmPrincipal Is Nothing Then Inicia()
        Dim erro As Exception = Nothing
        mfrmPrincipal.Invoke(New MethodInvoker(Sub()
                                                   Try
                                                       pAcao()
                                                   Catch ex As Exception
                                                       erro = ex
                                                   End Try
                                               End Sub))
        If erro IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erro).Throw()
    End Sub

    ''' <summary>
    ''' Runs pFuncao on the program's UI thread and returns its result.
    ''' </summary>
    Public Function Le(Of T)(ByVal pFuncao As Func(Of T)) As T
        Dim valor As T
        Executa(Sub() valor = pFuncao())
        Return valor
    End Function

    Private Sub Inicia()
        Dim pronto As New Threading.ManualResetEvent(False)
        Dim ui As New Threading.Thread(Sub()
                                           Dim tmrCaixas As New Timer With {.Interval = 100}
                                           AddHandler tmrCaixas.Tick, AddressOf RespondeCaixas
                                           tmrCaixas.Start()
                                           mfrmPrincipal = EvdaVia.My.MyProject.Forms.frmMain
                                           AddHandler mfrmPrincipal.Shown, Sub() pronto.Set()
                                           Application.Run(mfrmPrincipal)
                                       End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        pronto.WaitOne()
        MensagensDoInicio = Mensagens.ToArray()
        ' The main window is released on its own thread when the tests end: left to the finalizer,
        ' a painted control's back buffer (e.g. the status bar's RP progress bar) makes Mono's
        ' X11 layer throw there and the run ends with no results.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() mfrmPrincipal.Invoke(New MethodInvoker(Sub() mfrmPrincipal.Dispose()))
    End Sub

    ''' <summary>
    ''' Closes each open message box with Resposta and keeps its text.
    ''' </summary>
    Private Sub RespondeCaixas(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm.GetType().Name = "MessageBoxForm" AndAlso frm.Visible Then
                Dim campo = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Mensagens.Add(CStr(campo.GetValue(frm)))
                frm.DialogResult = Resposta
            End If
        Next
    End Sub

End Module

''' <summary>
''' Samples in the work file, as after an upload from the device.
''' </summary>
Friend Module AmostrasTeste

    ' The seed tests/Data/amostras.sql holds the rows the program's own upload writes.
    Private ReadOnly mSemente As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../Data/amostras.sql")

    Friend Function Banco() As String
        Return Mod_Geral.gstrAppPath.Replace("\", "/") & "EvdaVia_Trab.mdb"
    End Function

    ''' <summary>
    ''' Fills the work file with the samples and sets the file state an upload leaves.
    ''' </summary>
    Friend Sub Carrega()
        Executa(Sub()
                    Semeia(Banco())
                    gobjFileStatus.FileOpened = True
                    gobjFileStatus.FileSaved = False
                    gobjFileStatus.Modified = False
                    EvdaVia.My.MyProject.Forms.frmMain.Sub_EnableMenusStart(True)
                    EvdaVia.My.MyProject.Forms.frmMain.Sub_IndicarMudanca(True)
                End Sub)
    End Sub

    ''' <summary>
    ''' Puts the seed's samples into the database file pBanco in place of its own.
    ''' </summary>
    Friend Sub Semeia(ByVal pBanco As String)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & pBanco), cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
            cn.Open()
            cmd.CommandText = "DELETE FROM Amostragens; DELETE FROM Aquisicoes; DELETE FROM Equipamento; DELETE FROM Poligono; DELETE FROM Coord_Final;" & IO.File.ReadAllText(mSemente)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The rows of a query on the work file.
    ''' </summary>
    Friend Function Consulta(ByVal pSql As String) As DataTable
        Dim tabela As New DataTable
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & Banco()), cmd As New Mono.Data.Sqlite.SqliteCommand(pSql, cn)
            cn.Open()
            Using r As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                tabela.Load(r)
            End Using
        End Using
        Return tabela
    End Function

    ''' <summary>
    ''' The values of the first column of a query on the work file.
    ''' </summary>
    Friend Function Coluna(ByVal sql As String, Optional ByVal pBanco As String = Nothing) As List(Of Object)
        Dim valores As New List(Of Object)
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & If(pBanco, Banco())), cmd As Mono.Data.Sqlite.SqliteCommand = cn.CreateCommand()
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
    Friend Function Pasta(Optional ByVal pNome As String = "exportacao") As String
        Dim nome As String = IO.Path.Combine(IO.Path.GetTempPath(), pNome) & "/"
        If IO.Directory.Exists(nome) Then IO.Directory.Delete(nome, True)
        IO.Directory.CreateDirectory(nome)
        Return nome
    End Function

    Private mtmrDialogo As Timer

    ''' <summary>
    ''' Answers the next file dialog the program shows (Mono's own dialog form): picks the file type
    ''' at FilterIndex pTipo and the name pArquivo, then Save; with no name, Cancel. Call it on the
    ''' UI thread just before the click that opens the dialog.
    ''' </summary>
    Friend Sub RespondeDialogo(ByVal pArquivo As String, ByVal pTipo As Integer)
        Dim privado As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim tmr As New Timer With {.Interval = 100}
        ' The program reuses its dialog (and the dialog its window): the previous answer's timer stops here.
        mtmrDialogo?.Dispose()
        mtmrDialogo = tmr
        Dim frmRespondido As Form = Nothing
        Dim blnClicando As Boolean
        ' The same file dialog is answered again on each tick until it has closed.
        AddHandler tmr.Tick, Sub()
                                 Dim frm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso TypeOf f.GetType().GetField("owner", privado)?.GetValue(f) Is FileDialog)
                                 If frmRespondido IsNot Nothing AndAlso frm IsNot frmRespondido Then tmr.Dispose()
                                 If frm Is Nothing OrElse (frmRespondido IsNot Nothing AndAlso frm IsNot frmRespondido) Then Exit Sub
                                 ' Not while the last click still runs (the dialog's overwrite question waits in it): a click then nests in it.
                                 If blnClicando Then Exit Sub
                                 frmRespondido = frm
                                 If pArquivo Is Nothing Then
                                     frm.DialogResult = DialogResult.Cancel
                                     Exit Sub
                                 End If
                                 Dim dlg As Object = frm.GetType().GetField("owner", privado).GetValue(frm)
                                 ' The dialog first goes to the file's folder: it refuses a name typed in a folder that doesn't exist.
                                 Dim vista As Object = GetType(FileDialog).GetField("mwfFileView", privado).GetValue(dlg)
                                 vista.GetType().GetMethod("ChangeDirectory", {GetType(Object), GetType(String)}).Invoke(vista, {Nothing, IO.Path.GetDirectoryName(pArquivo)})
                                 CType(GetType(FileDialog).GetField("fileTypeComboBox", privado).GetValue(dlg), ComboBox).SelectedIndex = pTipo - 1
                                 CType(GetType(FileDialog).GetField("fileNameComboBox", privado).GetValue(dlg), ComboBox).Text = pArquivo
                                 ' Clicked after this tick returns, so a message box the dialog shows is answered.
                                 Dim btnSalvar As Button = CType(GetType(FileDialog).GetField("openSaveButton", privado).GetValue(dlg), Button)
                                 blnClicando = True
                                 frm.BeginInvoke(New MethodInvoker(Sub()
                                                                       btnSalvar.PerformClick()
                                                                       blnClicando = False
                                                                   End Sub))
                             End Sub
        tmr.Start()
    End Sub

End Module
