Imports System.IO

Public Class EnvioTests
    Inherits TesteDeTela

    Private Sub GravaLista(nome As String, ParamArray emails() As String)
        Dim lista As New ListView
        For Each email In emails
            lista.Items.Add(New ListViewItem({CStr(lista.Items.Count + 1), email, "", "", Format(Now, "dd/MM/yyyy"), "0", "", ""}))
        Next
        salvalistaemailsxml(nome, False, lista)
    End Sub

    Private Sub GravaServidor(nome As String)
        Dim s = Telas.frmcadastroservidores
        s.Janelacadastroservidores()
        s.txtservidor.Text = nome
        s.txtservidorsmtp.Text = "smtp.empresa-exemplo.example"
        s.txtusuariosmtp.Text = "envio@empresa-exemplo.example"
        s.txtsenhasmtp.Text = "senha"
        s.txtportasmtp.Text = "587"
        s.txttempo.Text = "1"
        s.cmdsalvaservidor.PerformClick()
        s.Close()
    End Sub

    Private Function StatusGravados(nome As String) As String
        Dim lista As New ListView
        carregalistaemails(nome, lista, "", True)
        Return String.Join(",", lista.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(5).Text))
    End Function

    <Fact>
    Public Sub AberturaTrazListasServidoresOpcoesECliente()
        GravaLista("Clientes", "a@x.example")
        GravaServidor("Local")
        INI.gravaropcaotextopadrao("EM3", Crypto.Encrypt("semcreditos@cliente.example"))
        INI.gravaropcaopadrao("07", False)
        Telas.frmprincipal.cmdenviaemails.PerformClick()
        Dim f = Telas.frmenviaemails
        Assert.Contains("Clientes.xml", f.combonomelista.Items.Cast(Of String))
        Assert.Equal("Local", f.comboservidor.Text)
        Assert.Contains("Local", f.comboservidores2.Items.Cast(Of String))
        Assert.False(f.chksomentenaoenviados.Checked)
        Assert.True(f.chkignoraerros.Checked)
        Assert.Equal("semcreditos@cliente.example", f.lblemailcliente.Text)
        Assert.Equal("0", f.lbltotaldisparos.Text)
        f.cmdsaijanela.PerformClick()
        Assert.True(Telas.frmprincipal.barraprincipal.Visible)
    End Sub

    <Fact>
    Public Sub FerramentasDaListaDeDestinatarios()
        GravaLista("Destinos", "a@x.example", "b@x.example", "c@x.example", "d@x.example")
        Telas.frmprincipal.cmdenviaemails.PerformClick()
        Dim f = Telas.frmenviaemails
        f.combonomelista.Text = "Destinos.xml"
        f.cmdincluiemailnalista.PerformClick()
        Assert.Equal(4, f.listaemails.Items.Count)
        Responde("e@x.example")
        f.cmdadicionaemail.PerformClick()
        Responde("a@x.example")
        f.cmdadicionaemail.PerformClick()
        Assert.Equal("5", f.lbltotallistageral.Text)

        f.listaemails.Items(0).SubItems(5).Text = "1"
        f.listaemails.Items(1).SubItems(5).Text = "2"
        f.cmdremoverecusados.PerformClick()
        Assert.Equal(4, f.listaemails.Items.Count)
        f.cmdlimpaenviados.PerformClick()
        Assert.Equal(3, f.listaemails.Items.Count)
        f.listaemails.Items(0).Selected = True
        f.cmdremoveemail.PerformClick()
        f.cmdsalvarnovalista.PerformClick()
        Dim gravada As New ListView
        carregalistaemails("Destinos.xml", gravada, "", True)
        Assert.Equal({"d@x.example", "e@x.example"}, gravada.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
        f.cmdlimpalista.PerformClick()
        Assert.Equal(0, f.listaemails.Items.Count)
    End Sub

    <Fact>
    Public Sub MensagemNovaSalvaAbreEAnexos()
        Telas.frmprincipal.cmdenviaemails.PerformClick()
        Dim f = Telas.frmenviaemails
        Dim arquivo As String = Path.Combine(Pasta, "mensagem.txt")
        f.tabfuncoes.SelectedTab = f.TabPage2
        f.txtassunto.Text = "Promoção"
        f.txtmensagem.Text = "Linha 1" & vbLf & "Linha 2"
        Responde(arquivo)
        f.cmdsalvaspam.PerformClick()
        f.cmnovospam.PerformClick()
        Assert.Equal("", f.txtassunto.Text)
        Responde(arquivo)
        f.cmdabrespam.PerformClick()
        Assert.Equal("Promoção", f.txtassunto.Text)
        Assert.Equal("Linha 1" & vbLf & "Linha 2", f.txtmensagem.Text)

        f.tabfuncoes.SelectedTab = f.TabPage4
        Responde(arquivo)
        f.cmdadicionar.PerformClick()
        Responde(arquivo, DialogResult.OK)
        f.cmdadicionar.PerformClick()
        Assert.Equal(1, f.listaanexos.Items.Count)
        f.listaanexos.Items(0).Selected = True
        f.cmdremover.PerformClick()
        Assert.Equal(0, f.listaanexos.Items.Count)
    End Sub

    <Fact>
    Public Sub EnvioPorServidorCadastradoMarcaEnviadosERecusados()
        Dim assunto As String = Unico("Campanha ")
        Dim destinos As String() = {Unico("a") & "@dest.example", "endereco-invalido", Unico("b") & "@dest.example"}
        GravaLista("Campanha", destinos)
        GravaServidor("Local")
        Dim imagem As String = Path.Combine(Pasta, "logo.png")
        File.Copy(Path.Combine(App_Path(), "..", "..", "..", "..", "src", "Resources", "blank.png"), imagem)

        Telas.frmprincipal.cmdenviaemails.PerformClick()
        Dim f = Telas.frmenviaemails
        f.combonomelista.Text = "Campanha.xml"
        f.cmdincluiemailnalista.PerformClick()
        f.txtassunto.Text = assunto
        f.txtmensagem.Text = "Olá!"
        f.tabfuncoes.SelectedTab = f.TabPage5
        f.chkimageminicio.Checked = True
        Responde(imagem)
        f.Cmdbuscar.PerformClick()
        Assert.Equal(imagem, f.Txtcaminhoimageminicio.Text)
        f.cmdutilizaservidorescadastrados.PerformClick()
        f.tabfuncoes.SelectedTab = f.TabPage1
        f.cmdiniciaenvio.PerformClick()

        Assert.True(f.frameenviandospam.Visible)
        Assert.Equal("2", f.lbltotal.Text)
        Assert.Equal(destinos(2), f.lblultimoenviado.Text)
        Assert.Equal("1,2,1", StatusGravados("Campanha.xml"))
        For Each destino In {destinos(0), destinos(2)}
            Dim recebida As String = CorreioPara(destino).Last()
            Assert.Contains(assunto.Replace(" ", "=20"), recebida.Replace(" ", "=20"))
            Assert.Contains("content-id: <logopng>", recebida.ToLower())
            Assert.Contains("<img src=""cid:logopng""/>", HtmlDaMensagem(recebida))
        Next
        f.cmdverdados.PerformClick()
        Assert.True(f.framedadosservidor.Visible)
        Assert.Equal("smtp.empresa-exemplo.example", f.txtservidorsmtp.Text)
        f.cmdvoltanenvio.PerformClick()
        Assert.True(f.framegerarenviospam.Visible)
    End Sub

    <Fact>
    Public Sub EnvioPausaEContinua()
        GravaLista("Pausa", Unico("a") & "@dest.example", Unico("b") & "@dest.example")
        GravaServidor("Local")
        Telas.frmprincipal.cmdenviaemails.PerformClick()
        Dim f = Telas.frmenviaemails
        f.combonomelista.Text = "Pausa.xml"
        f.cmdincluiemailnalista.PerformClick()
        f.cmdutilizaservidorescadastrados.PerformClick()
        Dim enviadosnapausa As String = ""
        Dim relogio As New Timer With {.Interval = 300}
        AddHandler relogio.Tick, Sub()
                                     If f.cmdpausar.Visible Then
                                         f.cmdpausar.PerformClick()
                                         relogio.Interval = 2500
                                     Else
                                         relogio.Stop()
                                         enviadosnapausa = f.lbltotal.Text
                                         f.cmdcontinuar.PerformClick()
                                     End If
                                 End Sub
        relogio.Start()
        f.tabfuncoes.SelectedTab = f.TabPage1
        f.cmdiniciaenvio.PerformClick()
        Assert.Equal("1", enviadosnapausa)
        Assert.Equal("2", f.lbltotal.Text)
        Assert.Equal("1,1", StatusGravados("Pausa.xml"))
    End Sub
End Class
