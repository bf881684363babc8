''' <summary>
''' Runs the program's main window as My.Application runs it, on one UI thread of its own (the
''' program's default form instances belong to the thread that makes them), and answers the
''' message boxes it shows with Resposta, keeping their texts in Mensagens.
''' </summary>
Public Module Programa

    Public Resposta As DialogResult = DialogResult.OK
    Public ReadOnly Mensagens As New List(Of String)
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
