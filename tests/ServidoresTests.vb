Public Class ServidoresTests
    <Fact>
    Public Sub PrimeiroInicioGravaS1ECarregaSM1()
        ConfigNova()
        Inicia()

        Assert.Equal("localhost", Crypto.Decrypt(INI.lerINI("S1", "01", App_Path() & "config.ini")))
        Assert.Equal("smtp.empresa-exemplo.example", Telas.frmprincipal.lblservidorsmtp.Text)
        Assert.Equal("587", Telas.frmprincipal.lblportasmtp.Text)
        Assert.Equal("Informações Verificadas... Bom Trabalho!", Telas.frmprincipal.statusservidor.Text)
        Assert.NotNull(New Dadosprodutos().retornadadosprodutos("0003"))
    End Sub

    <Fact>
    Public Sub SemOSiteDeConfiguracoesOInicioMostraAJanelaPrincipal()
        ' o site não responde: os pedidos vão a um proxy em uma porta onde nada escuta
        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:9")
        Try
            ConfigNova()
            Inicia()
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Assert.True(Telas.frmprincipal.Visible)
        Assert.Equal("BuscaEmails... Sem Conexão...", Telas.frmprincipal.statusservidor.Text)
        Telas.frmprincipal.Close()
    End Sub

    <Fact>
    Public Sub LicencaSemCompraNoBancoNaoAtivaPacote()
        ConfigNova()
        configuracoespadraodosistema(False)
        GerarinformacoescomIdtransacaorealizada("TRANSACAO-INEXISTENTE", "cliente@exemplo.example", "0002", "1", "49,90", "R$")
        pacotebuscaativado = False
        Inicia()

        Assert.False(pacotebuscaativado)
        Assert.True(Telas.frmcadastroemails.framepaginaweb.Visible)
        Assert.Equal("TRANSACAO-INEXISTENTE", Telas.frmcadastroemails.lblid.Text)
        Telas.frmcadastroemails.Close()

        ' restaurar as informações de pacotes esvazia as licenças, e o início as ignora
        Responde(DialogResult.Yes)
        configuracoespadraodosistema(True)
        Assert.Equal("fDFceYXIaQw=", INI.retornaopcaotextopadrao("ID0"))
        Inicia()
        Assert.Equal("Informações Verificadas... Bom Trabalho!", Telas.frmprincipal.statusservidor.Text)
    End Sub
End Class
