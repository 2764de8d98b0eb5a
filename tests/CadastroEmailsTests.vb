Imports System.IO
Imports Uol.PagSeguro.Domain

Public Class CadastroEmailsTests
    Inherits TesteDeTela

    Private Function ListaGravada(nome As String) As ListView
        Dim lista As New ListView
        carregalistaemails(nome, lista, "", True)
        Return lista
    End Function

    <Fact>
    Public Sub ContatosDeUmaListaNovaSalvamEditamNavegamBuscamEExcluem()
        Telas.frmprincipal.cmdcadastroemails.PerformClick()
        Dim c = Telas.frmcadastroemails
        Responde("Clientes VIP")
        c.cmdgeranovalista.PerformClick()
        Assert.Equal("Clientes_VIP", c.combonomelista.Text)

        c.cmdnovocadastro.PerformClick()
        c.txtemail.Text = "ana@vip.example"
        c.txtresponsavel.Text = "Ana"
        c.cmdsalvaemail.PerformClick()
        c.txtemail.Text = "bruno@vip.example"
        c.optstatuscadastro4.Checked = True
        c.cmdsalvaemail.PerformClick()
        Dim lista = ListaGravada("Clientes_VIP")
        Assert.Equal(2, lista.Items.Count)
        Assert.Equal("4", lista.Items(1).SubItems(5).Text)

        c.cmdvoltacadastro.PerformClick()
        Assert.Equal("bruno@vip.example", c.txtemail.Text)
        c.cmdvoltacadastro.PerformClick()
        Assert.Equal("ana@vip.example", c.txtemail.Text)
        c.cmdavancacadastro.PerformClick()
        Assert.Equal("bruno@vip.example", c.txtemail.Text)
        c.cmdvoltacadastro.PerformClick()
        c.txtresponsavel.Text = "Ana Maria"
        c.cmdsalvaemail.PerformClick()
        lista = ListaGravada("Clientes_VIP")
        Assert.Equal(2, lista.Items.Count)
        Assert.Contains(lista.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "ana@vip.example" AndAlso i.SubItems(2).Text = "Ana Maria")

        c.cmdbuscar.PerformClick()
        Assert.True(c.framelistaemails.Visible)
        c.txtbusca.Text = "bruno"
        c.cmdbusca.PerformClick()
        Assert.Equal(1, c.listaemails.Items.Count)
        c.listaemails.Items(0).Selected = True
        c.cmdabrecadastro.PerformClick()
        Assert.True(c.framedadosemail.Visible)
        Responde(DialogResult.Yes)
        c.cmdexcluircadastro.PerformClick()
        Assert.Equal(1, ListaGravada("Clientes_VIP").Items.Count)

        c.combonomelista.Text = "Clientes_VIP.xml"
        Responde(DialogResult.Yes)
        c.cmdexcluirlista.PerformClick()
        Assert.False(File.Exists(Path.Combine(Pasta, "Clientes_VIP.xml")))
        Assert.DoesNotContain("Clientes_VIP.xml", c.combonomelista.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub ImportaUmEnderecoPorLinhaETextoLivreEmListaExistente()
        Dim porlinha As String = Path.Combine(Pasta, "lista.txt")
        File.WriteAllText(porlinha, "ana@imp.example" & vbCrLf & "bruno@imp.example" & vbCrLf & vbCrLf & "ana@imp.example" & vbCrLf & "lixo-sem-arroba" & vbCrLf & "carla@imp.example" & vbCrLf)
        Dim textolivre As String = Path.Combine(Pasta, "contatos.csv")
        File.WriteAllText(textolivre, "nome,email,cidade" & vbCrLf & "Joao,joao@livre.example,Recife" & vbCrLf & "Maria,ana@imp.example,Natal" & vbCrLf & "Rita,rita@livre.example,Belem" & vbCrLf)

        Telas.frmprincipal.cmdimportaemails.PerformClick()
        Dim c = Telas.frmcadastroemails
        c.txtnomelista.Text = "Importada"
        Responde(porlinha)
        c.cmdimportalista.PerformClick()
        Assert.Equal(3, ListaGravada("Importada").Items.Count)
        Assert.False(Telas.frmaguarde.Visible)

        c.optopcaolista1.Checked = True
        c.combonomelista2.Text = "Importada.xml"
        Responde(textolivre)
        c.cmdimportalista.PerformClick()
        Dim lista = ListaGravada("Importada")
        Assert.Equal(5, lista.Items.Count)
        Assert.Contains(lista.Items.Cast(Of ListViewItem), Function(i) i.SubItems(1).Text = "rita@livre.example" AndAlso i.SubItems(2).Text = "Rita")
        Assert.False(Telas.frmaguarde.Visible)
    End Sub

    <Fact>
    Public Sub ListaComRegistroInvalidoAvisaQueFoiLidaEmParte()
        Dim lista As New ListView
        For Each codigo In {"1", "x2", "3"}
            lista.Items.Add(New ListViewItem({codigo, "c" & codigo & "@lista.example", "", "", "16/12/2026", "0", "", ""}))
        Next
        salvalistaemailsxml("Quebrada", False, lista)
        Telas.frmprincipal.cmdcadastroemails.PerformClick()
        Dim c = Telas.frmcadastroemails
        c.combonomelista.Text = "Quebrada.xml"
        Responde(DialogResult.OK)
        c.cmdbuscar.PerformClick()
        Assert.Equal(0, Pendentes)
        Assert.Equal(1, c.listaemails.Items.Count)
    End Sub

    ' Compra do pacote 0001 até a página de pagamento; devolve o código da transação que a página
    ' mostra.
    Private Function CompraPacoteDeEnderecos(email As String) As String
        Dim segmentos As String() = {Unico("a"), Unico("b"), Unico("c")}
        For Each segmento In segmentos
            GravaEmailsNoServidor(segmento, 110)
        Next
        Telas.frmprincipal.cmdcadastroemails.PerformClick()
        Dim c = Telas.frmcadastroemails
        c.cmdcomprapacote.PerformClick()
        Assert.Equal("29,90", c.lblvalorpacote0.Text)
        c.cmdatualizaseguimentos.PerformClick()
        Assert.True(c.frameselecionaseguimentos.Visible)
        For Each item As ListViewItem In c.listaseguimentos.Items
            item.Checked = segmentos.Contains(item.Text)
        Next
        c.cmdvoltar.PerformClick()
        Assert.Equal(String.Join(" + ", segmentos), c.comboseguimento.Text)

        c.cmdadquirepacote.PerformClick()
        Assert.NotEqual("", c.EpError.GetError(c.txtemailcliente))
        c.txtnomecliente.Text = "Cliente Teste"
        c.txtemailcliente.Text = email
        c.txtdddcliente.Text = "81"
        c.txtnumerocliente.Text = "9876-5432"
        c.cmdadquirepacote.PerformClick()
        Assert.Equal("330", c.lbltotallista3.Text)
        Assert.Equal("0001", New Dadossolicitacoes().retornacodigoitemsolicitacao(email))
        Assert.True(c.framepaginaweb.Visible)
        Assert.Equal("Aguardando Pagamento...", Telas.frmprincipal.statusservidor.Text)
        ' a página de pagamento que o stand-in gerou (sob Mono o navegador não a mostra)
        Dim pagina As String = File.ReadAllText(New DirectoryInfo(Path.GetTempPath()).GetFiles("pagseguro_*.html").OrderBy(Function(f) f.LastWriteTimeUtc).Last().FullName)
        Return Text.RegularExpressions.Regex.Match(pagina, "<dd id=""transactionCode"">(.*?)</dd>").Groups(1).Value
    End Function

    <Fact>
    Public Sub CompraDoPacoteDeEnderecosAguardaPagamento()
        Dim email As String = Unico("p") & "@cliente.example"
        Dim id As String = CompraPacoteDeEnderecos(email)
        Dim c = Telas.frmcadastroemails
        c.Abreaguardapagamento(id, email, "0001", "")
        Responde(DialogResult.OK)
        c.cmdstatus.PerformClick()
        Assert.Equal(0, Pendentes)
        Assert.False(New Dadoscompras().verificasecodigoidexiste(id))
        Assert.False(c.framesucesso.Visible)
    End Sub

    <Fact>
    Public Sub PacoteDeEnderecosPagoGeraListaCsvRenomeiaEUsaNoEnvio()
        Dim email As String = Unico("p") & "@cliente.example"
        Dim id As String = CompraPacoteDeEnderecos(email)
        Transaction.StatusDefinidos(id) = 3
        Dim c = Telas.frmcadastroemails
        c.Abreaguardapagamento(id, email, "0001", "")
        Dim csv As String = Path.Combine(Pasta, "gerada.csv")
        Responde(DialogResult.OK, "Gerada", csv, DialogResult.OK)
        c.cmdstatus.PerformClick()
        Assert.True(c.framesucesso.Visible)
        Assert.True(New Dadoscompras().verificasecodigoidexiste(id))
        Assert.Equal(330, ListaGravada("Gerada").Items.Count)
        Assert.Equal(330, File.ReadAllText(csv).Split(","c).Distinct().Count())

        Responde("Renomeada")
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c.lblnomedalista, {EventArgs.Empty})
        Assert.Equal(330, ListaGravada("Renomeada").Items.Count)
        c.cmdutilizalistaparaenvio.PerformClick()
        Assert.True(Telas.frmenviaemails.Visible)
        Assert.Equal(330, Telas.frmenviaemails.listaemails.Items.Count)
    End Sub

    <Fact>
    Public Sub PacoteDeDisparosPagoDaOsCreditosEAbreOEnvio()
        Dim email As String = Unico("d") & "@cliente.example"
        Dim id As String = Unico("T")
        Transaction.StatusDefinidos(id) = 3
        Telas.frmprincipal.JanelacadastroEmails()
        Telas.frmcadastroemails.Abreaguardapagamento(id, email, "0003", "")
        Responde(DialogResult.OK)
        Telas.frmcadastroemails.cmdstatus.PerformClick()
        Assert.Equal("1000", New Dadosdisparos().retornatotaldisparos(email))
        Assert.Equal(email, Crypto.Decrypt(INI.retornaopcaotextopadrao("EM3")))
        Assert.Equal("1000", Telas.frmenviaemails.lbltotaldisparos.Text)

        Telas.frmprincipal.JanelacadastroEmails()
        Telas.frmcadastroemails.Abreaguardapagamento(id, email, "0003", "")
        Responde(DialogResult.OK)
        Telas.frmcadastroemails.cmdstatus.PerformClick()
        Assert.Equal("1000", New Dadosdisparos().retornatotaldisparos(email))
    End Sub
End Class
