' Cada classe de dados usa uma só conexão e um só comando: uma instrução que falha não pode deixar
' a conexão aberta para as chamadas seguintes, e uma gravação não pode repetir os parâmetros da
' anterior.
Public Class DadosTests
    Inherits TesteDeTela

    <Fact>
    Public Sub SolicitacoesGravamAtualizamEExcluemNaMesmaInstancia()
        Dim dados As New Dadossolicitacoes
        Dim itens As String() = {Unico("i"), Unico("i")}
        Assert.True(dados.GravarsolicitacoeJanelaExterna("Ana", Unico("s") & "@cliente.example", itens(0), "81", "1111"))
        Assert.True(dados.GravarsolicitacoeJanelaExterna("Bia", Unico("s") & "@cliente.example", itens(1), "81", "2222"))
        Dim primeira As New Dadossolicitacoes.solicitacoesObj With {.codigo = CInt(dados.retornadadossolicitacoes(itens(0)).Text), .datacadastro = Now, .codigoitem = itens(0), .nome = "Ana Maria"}
        Assert.True(dados.Atualizarsolicitacoe(primeira))
        Assert.Equal("Ana Maria", dados.retornadadossolicitacoes(itens(0)).SubItems(3).Text)
        Assert.False(dados.Gravarsolicitacoe(primeira))
        dados.Excluirsolicitacoe(CInt(dados.retornadadossolicitacoes(itens(1)).Text))
        Assert.Null(dados.retornadadossolicitacoes(itens(1)))
    End Sub

    <Fact>
    Public Sub ProdutosGravamComObservacaoAtualizamEExcluem()
        Dim dados As New Dadosprodutos
        Dim itens As String() = {Unico("P"), Unico("P")}
        Assert.True(dados.GravarprodutoJanelaExterna("Produto de teste", "9.90", itens(0), "N", "sem estoque", "R$"))
        Assert.True(dados.GravarprodutoJanelaExterna("Outro produto", "1.50", itens(1), "N", "", "R$"))
        Dim produto As ListViewItem = dados.retornadadosprodutos(itens(0))
        Assert.Equal("sem estoque", produto.SubItems(6).Text)
        Dim alterado As New Dadosprodutos.produtosObj With {.codigo = CInt(produto.Text), .datacadastro = "16/12/2026", .codigoitem = itens(0), .descricaoitem = "Produto alterado", .valoritem = "8.00", .ativo = "N"}
        Assert.True(dados.Atualizarproduto(alterado))
        Assert.False(dados.Gravarproduto(alterado))
        dados.Excluirproduto(CInt(dados.retornadadosprodutos(itens(1)).Text))
        Assert.Null(dados.retornadadosprodutos(itens(1)))
        Assert.Equal("Produto alterado", dados.retornadescricaoitemprodutos(produto.Text))
    End Sub

    <Fact>
    Public Sub EmailsSeguemDepoisDeGravacaoECodigoInvalidos()
        Dim dados As New Dadosemails
        Dim codigo As Integer = dados.retornanovocodigoemails()
        Assert.True(dados.GravaremailJanelaExterna(codigo, Unico("e") & "@servidor.example", "Resp", "teste", 0, False, 0, "", ""))
        Assert.False(dados.GravaremailJanelaExterna(codigo, Unico("e") & "@servidor.example", "Resp", "teste", 0, False, 0, "", ""))
        Assert.True(dados.verificasecodigoemailsexiste(CStr(codigo)))
        Assert.False(dados.verificasecodigoemailsexiste("abc"))
        Assert.True(dados.verificasecodigoemailsexiste(CStr(codigo)))
        Assert.Equal("", dados.retornamemo02emails(CStr(codigo)))
    End Sub

    <Fact>
    Public Sub ComprasEDisparosSeguemDepoisDeGravacaoRecusada()
        Dim email As String = Unico("c") & "@cliente.example"
        Dim id As String = Unico("T")
        Dim compras As New Dadoscompras
        Assert.True(compras.GravarCompraJanelaExterna(email, id, "0003", "1", "19,90", "R$"))
        Dim compra As New Dadoscompras.comprasObj With {.codigo = compras.Consultarcompras().Select("email = '" & email & "'")(0)("codigo"), .datacadastro = Now, .email = email, .id = id, .qtd = "abc"}
        Assert.False(compras.Atualizarcompra(compra))
        Assert.True(compras.verificasecodigoidexiste(id))
        compra.qtd = "1"
        Assert.False(compras.Gravarcompra(compra))
        Assert.True(compras.verificasecodigoidexiste(id))

        Dim disparos As New Dadosdisparos
        Assert.True(disparos.GravardisparoJanelaExterna(email, 5))
        Dim disparo As New Dadosdisparos.disparosObj With {.codigo = disparos.Consultardisparos().Select("email = '" & email & "'")(0)("codigo"), .datacadastro = Now, .email = email, .qtd = 5}
        Assert.False(disparos.Gravardisparo(disparo))
        Assert.Equal("5", disparos.retornatotaldisparos(email))
    End Sub

    <Fact>
    Public Sub ParametrosSeguemDepoisDeConsultaEGravacaoRecusadas()
        Dim servidor As New Dadosparametrosservidor
        Assert.Null(servidor.Consultarparametros())
        Assert.Equal("1.2.1.0", servidor.retornaversaoparametros("1"))
        Assert.False(servidor.Gravarparametros("1", "1.2.1.0", ""))
        Assert.Equal("1.2.1.0", servidor.retornaversaoparametros("1"))

        Dim parametros As New Dadosparametros
        Assert.False(parametros.Gravarparametro(New Dadosparametros.parametrosObj With {.codigo = 1}))
        Assert.True(parametros.verificasecodigoparametrosexiste("1"))
        Assert.False(parametros.Atualizarparametro(New Dadosparametros.parametrosObj With {.codigo = 1}))
        Assert.True(parametros.verificasecodigoparametrosexiste("1"))
    End Sub
End Class
