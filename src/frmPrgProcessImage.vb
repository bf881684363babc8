Public Class frmPrgProcessImage
    Private Sub frmPrgProcessImage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal

    End Sub
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' frmMain must be an MDI container; showing it gives this child a visible parent.
        Me.MdiParent = frmMain
        frmMain.Show()
        ' Add any initialization after the InitializeComponent() call.
        sub_UpdateLanguage_frmPrgProcessImage()

    End Sub
    Sub sub_UpdateLanguage_frmPrgProcessImage()

        cmdCancelar.Text = GetStrings(87 + gintLanguage)

    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        ' Only requests cancellation; the worker must check CancellationPending and exit by
        ' itself.
        frmMain.bgwThreadFillGraficoIso.CancelAsync()
    End Sub
End Class
