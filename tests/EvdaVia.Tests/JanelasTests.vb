''' <summary>
''' Drives the main window's toolbar and menus and checks the windows and effects they produce. Help
''' is handed to an external viewer. The web page window disables its menu item while it is open.
''' About shows its texts and the version. The Window and View menus tile and close the child
''' windows and toggle the bars.
''' </summary>
Public Class JanelasTests

    <Fact>
    Public Sub HelpHandsTheHelpFileToTheViewer()
        Dim saida = IO.Path.Combine(IO.Path.GetTempPath(), "ajuda.txt")
        Dim visor = IO.Path.Combine(IO.Path.GetTempPath(), "visor.sh")
        ' The viewer script only echoes its arguments into saida, so the test can read which file
        ' the help button passed.
        IO.File.WriteAllText(visor, "#!/bin/sh" & vbLf & "echo ""$@"" > " & saida & vbLf)
        ' True makes Shell wait for chmod, so the script is executable before it is named as the
        ' viewer.
        Shell("chmod +x " & visor, AppWinStyle.Hide, True)
        ' Removing output left by an earlier run keeps a stale file from passing the test.
        IO.File.Delete(saida)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", visor)
        Mensagens.Clear()
        Executa(Sub() EvdaVia.My.MyProject.Forms.frmMain._tbToolBar_Help.PerformClick())
        ' The viewer runs outside the test's control, so this polls up to 50 times at 100 ms
        ' (about five seconds) for its output.
        For i = 1 To 50
            If IO.File.Exists(saida) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("EvdaVia_Help.chm", IO.File.ReadAllText(saida))
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub WebPageOpensWithItsAddressAndGivesTheMenuBackOnClose()
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    frm._tbToolBar_Web.PerformClick()
                    Dim web = EvdaVia.My.MyProject.Forms.frmWebBrowser
                    Assert.True(web.Visible)
                    Assert.Equal("http://www.automation.example", web.Strip_txtURL.Text)
                    ' While the web window is open its menu item is disabled; closing it enables
                    ' both the menu item and the toolbar button again.
                    Assert.False(frm.mnuWebBrowser.Enabled)
                    web.Close()
                    Assert.True(frm.mnuWebBrowser.Enabled)
                    Assert.True(frm._tbToolBar_Web.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTextsAndVersion()
        Executa(Sub()
                    EvdaVia.My.MyProject.Forms.frmMain.AboutToolStripMenuItem.PerformClick()
                    Dim sobre = EvdaVia.My.MyProject.Forms.frmAboutBox
                    Assert.Equal(Mod_Geral.GetStrings(56), sobre.lblDescricao.Text)
                    ' Only the ending is compared, so the label may carry a caption before the
                    ' assembly version.
                    Assert.EndsWith(sobre.GetType().Assembly.GetName().Version.ToString(), sobre.lblVersion.Text)
                    sobre.Close()
                End Sub)
    End Sub

    <Fact>
    Public Sub WindowMenuArrangesAndClosesChildrenAndViewMenuHidesBars()
        ' Loads the samples first, so the graph and polygon buttons have data to open their
        ' windows on.
        AmostrasTeste.Carrega()
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    frm.AboutToolStripMenuItem.PerformClick()
                    frm.mnuWebBrowser.PerformClick()
                    ' The map, the RP graph and the polygon window are the file's windows too.
                    frm._tbToolBar_Grafico.PerformClick()
                    frm._tbToolBar_RecortePoligono.PerformClick()
                    frm.TileHorizontalToolStripMenuItem.PerformClick()
                    Dim filhos = frm.MdiChildren
                    Assert.Equal(5, filhos.Length)
                    ' After tiling horizontally every child shares the first one's width, and the
                    ' windows are stacked, so the first two differ in Top.
                    Assert.All(filhos, Sub(f) Assert.Equal(filhos(0).Width, f.Width))
                    Assert.NotEqual(filhos(0).Top, filhos(1).Top)
                    frm.CloseAllToolStripMenuItem.PerformClick()
                    Assert.Empty(frm.MdiChildren)

                    ' Each View item toggles its bar, so the first two clicks hide both bars and
                    ' the next two restore them for later tests.
                    frm.ToolBarToolStripMenuItem.PerformClick()
                    frm.StatusBarToolStripMenuItem.PerformClick()
                    Assert.False(frm.tbToolBar.Visible)
                    Assert.False(frm.sbStatusBar.Visible)
                    frm.ToolBarToolStripMenuItem.PerformClick()
                    frm.StatusBarToolStripMenuItem.PerformClick()
                    Assert.True(frm.tbToolBar.Visible)
                    Assert.True(frm.sbStatusBar.Visible)
                End Sub)
    End Sub

End Class
