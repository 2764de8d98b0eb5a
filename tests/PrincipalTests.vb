Imports System.IO
Imports Uol.PagSeguro.Domain

Public Class PrincipalTests
    Inherits TesteDeTela

    <Fact>
    Public Sub BarraAbreCadaTelaEAVoltaMostraABarra()
        Dim p = Telas.frmprincipal
        p.cmdcadastroemails.PerformClick()
        Assert.True(Telas.frmcadastroemails.framecadastroemails.Visible)
        Assert.False(p.barraprincipal.Visible)
        Telas.frmcadastroemails.cmdsaijanela.PerformClick()
        Assert.True(p.barraprincipal.Visible)

        p.cmdimportaemails.PerformClick()
        Assert.True(Telas.frmcadastroemails.frameimportaemails.Visible)
        Telas.frmcadastroemails.cmdsair.PerformClick()

        p.cmdservidores.PerformClick()
        Assert.True(Telas.frmcadastroservidores.Visible)
        Telas.frmcadastroservidores.cmdsairdajanela.PerformClick()

        p.cmdenviaemails.PerformClick()
        Assert.True(Telas.frmenviaemails.Visible)
        Telas.frmenviaemails.cmdsaijanela.PerformClick()

        p.cmdconfiguracoes.PerformClick()
        Assert.True(Telas.frmconfiguracoes.Visible)
        Telas.frmconfiguracoes.cmdsair.PerformClick()
        Assert.True(p.barraprincipal.Visible)

        p.cmdatualizasistema.PerformClick()
        Assert.True(Telas.frmabout.frameatualiza.Visible)
        Telas.frmabout.Close()
        p.cmdsobre.PerformClick()
        Assert.True(Telas.frmabout.Visible)
        Assert.False(Telas.frmabout.cmdgravaversaoservidor.Visible)
    End Sub

    <Fact>
    Public Sub BuscaSemPacoteAbreACompraDoPacote()
        pacotebuscaativado = False
        Responde(DialogResult.OK)
        Telas.frmprincipal.cmdbuscaemails.PerformClick()
        Assert.False(Telas.frmprincipal.framebuscaemails.Visible)
        Assert.True(Telas.frmcadastroemails.frameadquirepacote.Visible)
    End Sub

    <Fact>
    Public Sub PacotePagoAtivaABuscaQueSalvaALista()
        Dim segmento As String = Unico("seg")
        GravaEmailsNoServidor(segmento, 3)
        Dim id As String = Unico("T")
        Transaction.StatusDefinidos(id) = 3
        Dim cadastro = Telas.frmcadastroemails
        Telas.frmprincipal.JanelacadastroEmails()
        cadastro.Abreaguardapagamento(id, Unico("c") & "@cliente.example", "0002", "")
        Responde(DialogResult.OK, DialogResult.OK)
        cadastro.cmdstatus.PerformClick()

        Assert.True(pacotebuscaativado)
        Dim p = Telas.frmprincipal
        Assert.True(p.framebuscaemails.Visible)
        p.comboseguimento.Text = segmento
        p.cmdbusca.PerformClick()
        Assert.Equal("3", p.lbltotalbusca.Text)
        Responde("Busca_Salva")
        p.cmdsalvabusca.PerformClick()
        Dim lista As New ListView
        carregalistaemails("Busca_Salva.xml", lista, "", True)
        Assert.Equal(3, lista.Items.Count)
        p.cmdsaibusca.PerformClick()
        Assert.True(p.barraprincipal.Visible)
    End Sub

    <Fact>
    Public Sub ServidoresNovoSalvaAbreNavegaEExclui()
        Telas.frmprincipal.cmdservidores.PerformClick()
        Dim s = Telas.frmcadastroservidores
        For Each nome In {"Primeiro", "Segundo"}
            s.cmdnovocadastro.PerformClick()
            s.txtservidor.Text = nome
            s.txtservidorsmtp.Text = "smtp." & nome & ".example"
            s.txtusuariosmtp.Text = "usuario@" & nome & ".example"
            s.txtsenhasmtp.Text = "segredo"
            s.txtportasmtp.Text = "587"
            s.cmdsalvaservidor.PerformClick()
        Next
        Dim xml As String = File.ReadAllText(Path.Combine(Pasta, "servidores.xml"))
        Assert.Contains(Crypto.Encrypt("segredo"), xml)
        Assert.DoesNotContain(">segredo<", xml)

        s.cmdbuscar.PerformClick()
        Assert.Equal(2, s.listaservidores.Items.Count)
        s.listaservidores.Items(0).Selected = True
        s.cmdabrecadastro.PerformClick()
        Assert.Equal("Primeiro", s.txtservidor.Text)
        Assert.Equal("segredo", s.txtsenhasmtp.Text)
        s.cmdavancacadastro.PerformClick()
        Assert.Equal("Segundo", s.txtservidor.Text)
        s.cmdvoltacadastro.PerformClick()
        Assert.Equal("Primeiro", s.txtservidor.Text)

        Responde(DialogResult.Yes)
        s.cmdexcluir.PerformClick()
        Dim restantes As New ListView
        carregalistaservidores(Path.Combine(Pasta, "servidores.xml"), restantes, "")
        Assert.Equal(1, restantes.Items.Count)
        Assert.Equal("Segundo", restantes.Items(0).SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub ConfiguracoesGravamERestauram()
        Telas.frmprincipal.cmdconfiguracoes.PerformClick()
        Dim c = Telas.frmconfiguracoes
        Assert.Equal(Pasta, c.txtcaminhopadrao.Text)
        c.txttamanholimite.Text = "abc"
        c.cmdsalvaconfig.PerformClick()
        Assert.Equal(60, INI.retornaopcaointpadrao("01"))

        c.txttamanholimite.Text = "25"
        c.chkignoraerro.Checked = False
        Responde(DialogResult.No)
        c.cmdsalvaconfig.PerformClick()
        Assert.Equal(25, INI.retornaopcaointpadrao("01"))
        Assert.False(INI.retornaopcaopadrao("06"))

        Responde(DialogResult.Yes, DialogResult.No, DialogResult.OK)
        c.cmdrestaurar.PerformClick()
        Assert.Equal(60, INI.retornaopcaointpadrao("01"))
        Assert.True(INI.retornaopcaopadrao("06"))
        Assert.True(Telas.frmprincipal.barraprincipal.Visible)
    End Sub

    <Fact>
    Public Sub HabilitarPacoteJaAdquiridoPedeOCodigoEnviadoPorEmail()
        Telas.frmprincipal.cmdconfiguracoes.PerformClick()
        Dim c = Telas.frmconfiguracoes
        Dim email As String = Unico("h") & "@cliente.example"
        c.cmdhabilitarpacote.PerformClick()
        c.txtidtransacao.Text = Unico("T")
        c.txtemailtransacao.Text = email
        c.optpacote0002.Checked = True
        Responde(DialogResult.OK, "00000", DialogResult.OK)
        c.cmdconfirmahabilitapacote.PerformClick()
        Assert.Equal("", INI.retornaopcaotextopadrao("ID0"))

        Assert.Matches("^\d{5}$", CodigoRecebido(email))
        Responde(DialogResult.OK, New Func(Of String)(Function() CodigoRecebido(email)), DialogResult.OK)
        c.cmdconfirmahabilitapacote.PerformClick()
        Assert.Equal(c.txtidtransacao.Text, Crypto.Decrypt(INI.retornaopcaotextopadrao("ID0")))
        Assert.Equal(email, Crypto.Decrypt(INI.retornaopcaotextopadrao("EM0")))
        Assert.True(Telas.frmcadastroemails.framepaginaweb.Visible)
    End Sub

    <Fact>
    Public Sub AdquirirPacoteDasConfiguracoesAbreACompra()
        Telas.frmprincipal.cmdconfiguracoes.PerformClick()
        Telas.frmconfiguracoes.cmdadquirepacote.PerformClick()
        Assert.True(Telas.frmcadastroemails.frameadquirepacote.Visible)
        Assert.Equal("49,90", Telas.frmcadastroemails.lblvalorpacote1.Text)
    End Sub

    <Fact>
    Public Sub AtualizacaoMostraVersaoDoServidorEBaixaOArquivo()
        Dim a = Telas.frmabout
        Telas.frmprincipal.cmdatualizasistema.PerformClick()
        Assert.Equal("1.2.1.0", a.lblversaoservidor.Text)
        Assert.Equal("1.2.1.0", a.lblversaoatual.Text)
        Responde(DialogResult.OK)
        a.cmdatualiza.PerformClick()
        Assert.True(a.cmdatualiza.Enabled)
        Assert.True(Telas.frmprincipal.Visible)
        a.Close()

        Dim origem As String = Path.Combine(Pasta, "novaversao.bin")
        File.WriteAllText(origem, "instalador")
        Dim parametros As New Dadosparametrosservidor
        Dim link As String = parametros.retornalinkupdateparametros("1")
        Assert.True(parametros.Atualizarparametros("1", "9.9.9", New Uri(origem).AbsoluteUri))
        Try
            Telas.frmprincipal.cmdatualizasistema.PerformClick()
            a = Telas.frmabout
            Assert.Equal("9.9.9", a.lblversaoservidor.Text)
            Responde(DialogResult.OK, DialogResult.Cancel)
            a.cmdatualiza.PerformClick()
            Dim destino As String = Path.Combine(Pasta, "instalador.exe")
            Assert.True(Espera(Function() File.Exists(destino) AndAlso Pendentes = 0))
            Assert.Equal("instalador", File.ReadAllText(destino))
            Assert.True(Espera(Function() Telas.frmprincipal.Visible AndAlso a.cmdatualiza.Enabled))

            ' um download que falha também devolve a janela principal e o botão
            a.Close()
            Assert.True(parametros.Atualizarparametros("1", "9.9.9", New Uri(Path.Combine(Pasta, "naoexiste.bin")).AbsoluteUri))
            Telas.frmprincipal.cmdatualizasistema.PerformClick()
            a = Telas.frmabout
            Responde(DialogResult.OK)
            a.cmdatualiza.PerformClick()
            Assert.True(Espera(Function() Telas.frmprincipal.statusservidor.Text = "Erro ao Baixar Pacote..."))
            Assert.True(Telas.frmprincipal.Visible)
            Assert.True(a.cmdatualiza.Enabled)
        Finally
            parametros.Atualizarparametros("1", "1.2.1.0", link)
        End Try
    End Sub

    ' O relatório é gravado e depois aberto pelo programa associado ao .rtf, o que o Mono recusa aqui.
    Private Sub AbreRelatorio(botao As Button)
        Try
            botao.PerformClick()
        Catch ex As ComponentModel.Win32Exception
        End Try
    End Sub

    <Fact>
    Public Sub AdministradorGravaRelatoriosNaPastaDeDados()
        GravaEmailsNoServidor("adm", 1)
        Telas.frmprincipal.lblid.Text = "ID-DO-ADMINISTRADOR"
        Telas.frmprincipal.cmdsobre.PerformClick()
        Dim a = Telas.frmabout
        AbreRelatorio(a.cmdrelatoriosolicitacoes)
        Assert.Single(Directory.GetFiles(Pasta, "solicitacoes*.rtf"))
        Assert.True(a.framecomandos.Visible)
        Responde("@servidor.example")
        AbreRelatorio(a.Button1)
        Dim ultimo As String = Directory.GetFiles(Pasta, "solicitacoes*.rtf").Max()
        Assert.Contains("LISTA DE EMAILS ENCONTRADOS", File.ReadAllText(ultimo))
    End Sub

    <Fact>
    Public Sub BaixarPacoteAdicional()
        Dim origem As String = Path.Combine(Pasta, "adicional.bin")
        File.WriteAllText(origem, "pacote")
        Dim a = Telas.frmabout
        a.chamajanelabaixarpacoteadicional(New Uri(origem).AbsoluteUri, "\adicional_baixado.bin", False)
        a.cmdbaixapacoteadicional.PerformClick()
        Assert.True(Espera(Function() File.Exists(Path.Combine(Pasta, "adicional_baixado.bin")) AndAlso a.IsDisposed))
    End Sub
End Class
