''' <summary>
''' Checks the main window after start-up: the work database and the INI file exist beside the
''' application, and the File menu is in Portuguese. It also checks that switching to English
''' relabels the main window and a form already open, and that the choice is stored in the registry.
''' </summary>
Public Class InicioTests

    <Fact>
    Public Sub StartMakesWorkDatabaseIniAndPortugueseCaptions()
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    Assert.True(IO.File.Exists(Mod_Geral.gstrAppPath & "EvdaVia_Trab.mdb"))
                    Assert.True(IO.File.Exists(Mod_Geral.gstrAppPath & "EvdaVia.INI"))
                    Assert.Equal(Mod_Geral.GetStrings(11), frm.FileMenu.Text)
                End Sub)
        Assert.Empty(MensagensDoInicio)
    End Sub

    <Fact>
    Public Sub LanguageSwitchRelabelsMainAndOpenFormsAndIsKept()
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    ' CreateSubKey opens the key when it already exists, so the test reads the
                    ' same value the language menu writes.
                    Dim chave = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\LANNETOR\EvdaVia")
                    ' The About box is opened before the switch so the test can see that an
                    ' already open form is relabelled too.
                    frm.AboutToolStripMenuItem.PerformClick()
                    Try
                        frm.mnuLangEnglish.PerformClick()
                        Assert.Equal(Mod_Geral.GetStrings(10011), frm.FileMenu.Text)
                        Assert.Equal(Mod_Geral.GetStrings(10399), EvdaVia.My.MyProject.Forms.frmAboutBox.Text)
                        Assert.Equal("2", chave.GetValue("linguagem"))
                    Finally
                        ' Inside Finally, so Portuguese is restored and the About box closed even
                        ' when an assertion fails, leaving later tests in the default language.
                        frm.mnuLangPortuguese.PerformClick()
                        EvdaVia.My.MyProject.Forms.frmAboutBox.Close()
                    End Try
                    Assert.Equal(Mod_Geral.GetStrings(11), frm.FileMenu.Text)
                    Assert.Equal("1", chave.GetValue("linguagem"))
                End Sub)
    End Sub

End Class
