''' <summary>
''' Navegador da página do fabricante, aberto pelo menu e pela barra de ferramentas.
''' </summary>
Public Class frmWebBrowser

    Public Sub New()
        InitializeComponent()
        MdiParent = frmMain
    End Sub

    ''' <summary>
    ''' Ao fechar, devolve ao menu e ao botão da barra o estado habilitado e desmarcado.
    ''' </summary>
    Private Sub frmWebBrowser_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmMain.sub_AjustaMenuToolBar(frmMain.mnuWebBrowser, pvarmnuEnabled:=True, pvarmnuChecked:=False, pvarToolBar:=frmMain._tbToolBar_Web, pvarcmdEnabled:=True, pvarcmdChecked:=False)
    End Sub

End Class
