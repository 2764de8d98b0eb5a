Public Class DisparosTests
    Inherits TesteDeTela

    Private Sub DadosDoComprador(f As frmenviaemails, email As String)
        f.txtnomecliente.Text = "Cliente Teste"
        f.txtemailcliente.Text = email
        f.txtdddcliente.Text = "81"
        f.txtnumerocliente.Text = "98765-4321"
    End Sub

    <Fact>
    Public Sub PacoteGratisPeloCodigoDeAtivacaoEEnvioPeloAplicativo()
        Dim email As String = Unico("g") & "@cliente.example"
        Telas.frmprincipal.cmdenviaemails.PerformClick()
        Dim f = Telas.frmenviaemails
        f.combonomelista.Text = "Vazia"
        f.listaemails.Items.Add(adicionaitemnalistaemail(Unico("x") & "@dest.example", f.listaemails, 1, "", "", "", ""))
        Responde(DialogResult.OK)
        f.tabfuncoes.SelectedTab = f.TabPage1
        f.cmdiniciaenvio.PerformClick()
        Assert.False(f.frameenviandospam.Visible)

        f.cmdadquiredisparos.PerformClick()
        Assert.True(f.framepacotedisparos.Visible)
        Assert.Equal("R$ 19,90", f.lblvalorpacote3.Text)
        f.optpacote0.Checked = True
        f.cmdadquirepacote.PerformClick()
        Assert.NotEqual("", f.EpError.GetError(f.txtemailcliente))
        DadosDoComprador(f, email)
        Responde(DialogResult.OK)
        f.cmdadquirepacote.PerformClick()
        Assert.True(f.framecodigoativacao.Visible)
        Dim codigo As String = CodigoRecebido(email)
        Assert.Matches("^\d{5}$", codigo)

        f.txtcodigoativacao.Text = If(codigo = "00001", "00002", "00001")
        Responde(DialogResult.OK)
        f.cmdconfirmacodigoativacao.PerformClick()
        Assert.Equal("", New Dadosdisparos().retornatotaldisparos(email))
        f.txtcodigoativacao.Text = codigo
        f.cmdconfirmacodigoativacao.PerformClick()
        Assert.Equal("20", New Dadosdisparos().retornatotaldisparos(email))
        Assert.Equal(email, Crypto.Decrypt(INI.retornaopcaotextopadrao("EM3")))
        Assert.Equal("20", f.lbltotaldisparos.Text)
        Assert.True(f.framegerarenviospam.Visible)

        f.cmdadquiredisparos.PerformClick()
        DadosDoComprador(f, email)
        f.optpacote0.Checked = True
        Responde(DialogResult.OK)
        f.cmdadquirepacote.PerformClick()
        Assert.False(f.framecodigoativacao.Visible)
        f.cmdcancelapacote.PerformClick()

        Dim assunto As String = Unico("Aplicativo ")
        f.txtassunto.Text = assunto
        Dim imagem As String = IO.Path.Combine(Pasta, "logo.png")
        IO.File.Copy(IO.Path.Combine(App_Path(), "..", "..", "..", "..", "src", "Resources", "blank.png"), imagem)
        f.tabfuncoes.SelectedTab = f.TabPage5
        f.chkimageminicio.Checked = True
        Responde(imagem)
        f.Cmdbuscar.PerformClick()
        f.tabfuncoes.SelectedTab = f.TabPage1
        f.cmdiniciaenvio.PerformClick()
        Assert.Equal("1", f.lbltotal.Text)
        Assert.Equal("19", New Dadosdisparos().retornatotaldisparos(email))
        Assert.Contains(assunto, CorreioPara(f.listaemails.Items(0).SubItems(1).Text).Last())
        Assert.Contains("<img src=""cid:logopng""/>", HtmlDaMensagem(CorreioPara(f.listaemails.Items(0).SubItems(1).Text).Last()))
    End Sub

    <Fact>
    Public Sub PacotePagoRegistraASolicitacaoEAbreOPagamento()
        Dim email As String = Unico("q") & "@cliente.example"
        Telas.frmprincipal.cmdconfiguracoes.PerformClick()
        Telas.frmconfiguracoes.Button1.PerformClick()
        Dim f = Telas.frmenviaemails
        Assert.True(f.framepacotedisparos.Visible)
        f.optpacote5.Checked = True
        DadosDoComprador(f, email)
        f.cmdadquirepacote.PerformClick()
        Assert.Equal("0005", New Dadossolicitacoes().retornacodigoitemsolicitacao(email))
        Assert.True(Telas.frmpaginaweb.Visible)
        Assert.Equal("159,90", Telas.frmpaginaweb.lblvalor.Text)
        Assert.Equal("Aguardando Pagamento...", Telas.frmprincipal.statusservidor.Text)
        Assert.Equal("", New Dadosdisparos().retornatotaldisparos(email))
    End Sub
End Class
