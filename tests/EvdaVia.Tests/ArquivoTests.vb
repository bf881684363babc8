''' <summary>
''' Exercises the program's file handling through frmMain as a user would: open, save, Save As, the
''' recent-file history kept in the INI, the save prompt on close and exit, and the upgrade of an
''' older file. Each test copies the blank database to a new .pnt file and seeds it with samples.
''' The steps then run inside Executa, with file dialogs answered through RespondeDialogo and
''' message boxes through Resposta. Shown messages are collected in Mensagens. Coluna queries the
''' work database, or the named file when one is given.
''' </summary>
Public Class ArquivoTests

    ''' <summary>
    ''' A work file (*.pnt) with the seed's samples, made from the blank database in pPasta.
    ''' </summary>
    Private Function ArquivoComAmostras(ByVal pPasta As String, ByVal pNome As String) As String
        ' pPasta is joined straight to pNome, so it must end with a path separator.
        Dim arq = pPasta & pNome
        ' File.Copy without overwrite throws if the target exists, so each test needs its own
        ' folder or name.
        IO.File.Copy(Mod_Geral.gstrAppPath & "EvdaVia_Branco.mdb", arq)
        Semeia(arq)
        Return arq
    End Function

    ''' <summary>
    ''' Empties all four history slots and their menu captions, so later checks can tell what was
    ''' reloaded from the INI.
    ''' </summary>
    Private Sub EsvaziaHistorico(ByVal frm As frmMain)
        For i = 0 To 3
            Mod_Geral.gstrFileHistoryPath(i) = "" : Mod_Geral.gstrFileHistoryName(i) = ""
        Next
        For Each mnu In {frm.mnuHistoryFilePath0, frm.mnuHistoryFilePath1, frm.mnuHistoryFilePath2, frm.mnuHistoryFilePath3}
            mnu.Text = ""
        Next
    End Sub

    <Fact>
    Public Sub OpenSaveSaveAsAndRecentFilesKeptInTheIni()
        Dim pasta = AmostrasTeste.Pasta("arquivo")
        Dim campo = ArquivoComAmostras(pasta, "campo.pnt")
        Dim copia = pasta & "copia.pnt"
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    EsvaziaHistorico(frm)
                    RespondeDialogo(campo, 1)
                    frm._tbToolBar_Open.PerformClick()
                    Assert.EndsWith("campo.pnt]", frm.Text)
                    Dim mapa = EvdaVia.My.MyProject.Forms.frmAmostra
                    Assert.True(mapa.Visible)
                    Assert.Equal(3L, Coluna("SELECT COUNT(*) FROM Amostragens")(0))

                    ' Save writes the work database back to the file.
                    Coluna("UPDATE Amostragens SET NomePonto = 'mudado' WHERE Index_Amostra = 1")
                    ' Marks the file as changed; without this, Save stays disabled and the click
                    ' would do nothing.
                    frm.Sub_IndicarMudanca(True)
                    Assert.True(frm.mnuFileSave.Enabled)
                    ' Cleared so that the following Assert.Empty sees only what the save itself
                    ' shows.
                    Mensagens.Clear()
                    frm._tbToolBar_Save.PerformClick()
                    Assert.Empty(Mensagens)
                    Assert.Equal("mudado", Coluna("SELECT NomePonto FROM Amostragens WHERE Index_Amostra = 1", campo)(0))
                    ' After a save, Save is disabled again until the next change.
                    Assert.False(frm.mnuFileSave.Enabled)

                    RespondeDialogo(copia, 1)
                    frm.mnuFileSaveAs.PerformClick()
                    Assert.Equal(3L, Coluna("SELECT COUNT(*) FROM Amostragens", copia)(0))
                    Assert.EndsWith("copia.pnt]", frm.Text)

                    ' The second recent file is the first one opened; both are kept in the INI.
                    frm.mnuHistoryFilePath1.PerformClick()
                    ' Opening another file disposes the sample map of the one before it.
                    Assert.EndsWith("campo.pnt]", frm.Text)
                    Assert.True(mapa.IsDisposed)
                    ' Saves the history to the INI, empties it in memory, then reloads it, so the
                    ' asserts below can only pass with values read back from the INI.
                    frm.Sub_INISave(False)
                    EsvaziaHistorico(frm)
                    frm.Sub_INISetup()
                    ' Reopening campo.pnt moved it to the first slot and pushed copia.pnt to the
                    ' second.
                    Assert.Equal("campo.pnt", Mod_Geral.gstrFileHistoryName(0))
                    Assert.Equal("copia.pnt", Mod_Geral.gstrFileHistoryName(1))
                    Assert.EndsWith("copia.pnt", frm.mnuHistoryFilePath1.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub CloseAndExitAskToSaveAChangedFile()
        Dim campo = ArquivoComAmostras(Pasta("fechar"), "campo.pnt")
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    RespondeDialogo(campo, 1)
                    frm.mnuFileOpen.PerformClick()
                    Dim mapa = EvdaVia.My.MyProject.Forms.frmAmostra
                    frm.Sub_IndicarMudanca(True)
                    Mensagens.Clear()
                    ' With Cancel, both frm.Close and File Close keep the file open, and each asks
                    ' once with string 196.
                    Resposta = DialogResult.Cancel
                    Try
                        frm.Close()
                        Assert.True(frm.Visible)
                        frm.mnuFileClose.PerformClick()
                        Assert.True(gobjFileStatus.FileOpened)
                        Assert.Equal({Mod_Geral.GetStrings(196), Mod_Geral.GetStrings(196)}, Mensagens)

                        ' No discards the change, so the file closes without being saved.
                        Resposta = DialogResult.No
                        frm.mnuFileClose.PerformClick()
                    Finally
                        ' Restored in Finally so later tests get the default answer even when an
                        ' assert fails.
                        Resposta = DialogResult.OK
                    End Try
                    Assert.False(gobjFileStatus.FileOpened)
                    Assert.Empty(frm.MdiChildren)
                    Assert.True(mapa.IsDisposed)
                    Assert.Equal("EvdaVia", frm.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub OlderFileGetsTheNewerFieldsAndABackupWhenOpened()
        Dim pasta = AmostrasTeste.Pasta("antigo")
        Dim antigo = ArquivoComAmostras(pasta, "antigo.pnt")
        ' Dropping a column and a table makes the file look like an older format that needs
        ' upgrading.
        Coluna("ALTER TABLE Amostragens DROP COLUMN RP_MaxKg", antigo)
        Coluna("DROP TABLE UnidadePressao", antigo)
        Mensagens.Clear()
        Executa(Sub()
                    ' Filling history slot 0 directly lets the menu open the file with no dialog.
                    Mod_Geral.gstrFileHistoryPath(0) = pasta
                    Mod_Geral.gstrFileHistoryName(0) = "antigo.pnt"
                    EvdaVia.My.MyProject.Forms.frmMain.mnuHistoryFilePath0.PerformClick()
                End Sub)
        ' The backup keeps the full file name with .B01 appended.
        Assert.True(IO.File.Exists(antigo & ".B01"))
        Assert.Contains(Mensagens, Function(m) m.Contains(Mod_Geral.GetStrings(370)))
        Assert.Equal(1L, Coluna("SELECT COUNT(*) FROM UnidadePressao")(0))
        ' Every row's RP_MaxKg is refilled from RP_MaxPa times 10.2; the range allows for
        ' floating-point rounding.
        For Each linha In Coluna("SELECT RP_MaxKg - RP_MaxPa * 10.2 FROM Amostragens")
            Assert.InRange(CDbl(linha), -0.0001, 0.0001)
        Next
    End Sub

End Class
