Public Class InicioTests

    <Fact>
    Public Sub StartMakesWorkDatabaseIniAndPortugueseCaptions()
        Executa(Sub()
                    Dim frm = EvdaVia.My.MyProject.Forms.frmMain
                    Assert.True(IO.File.Exists(Mod_Geral.gstrAppPath.Replace("\", "/") & "EvdaVia_Trab.mdb"))
                    Assert.True(IO.File.Exists(Mod_Geral.gstrAppPath.Replace("\", "/") & "EvdaVia.INI"))
                    Assert.Equal(Mod_Geral.GetStrings(11), frm.FileMenu.Text)
                    Assert.Equal("Offline", frm.stBarLblOnOff.Text)
                End Sub)
        Assert.Empty(Mensagens)
    End Sub

End Class
