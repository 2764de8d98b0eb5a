Imports System.Data.SqlClient

''' <summary>
''' Wraps every read and write on the produtos table behind one SqlConnection and one SqlCommand
''' held in fields. Each method repoints the shared command by setting CommandText and Connection,
''' opens the connection, executes or fills, then closes it. GravarprodutoJanelaExterna builds a new
''' row from retornanovocodigoprodutos and BuscaHoraServidor, then hands it to Gravarproduto,
''' while produtosObj carries row values into Gravarproduto and Atualizarproduto. Methods wrapped in
''' Try report failure by writing to frmprincipal.statusservidor and returning False or Nothing; the
''' others let exceptions reach the caller. Because the command and connection are shared, calls on
''' one instance must not overlap.
''' </summary>
Public Class Dadosprodutos

    ''' <summary>
    ''' Holds the SQL text of the most recent call; each method overwrites it before use.
    ''' </summary>
    Public strInstrucao As String = String.Empty
    ''' <summary>
    ''' The single connection used by every method, opened just before each query and closed after
    ''' it.
    ''' </summary>
    Public objConexao As New SqlConnection(strConexaobasesdedados)
    ''' <summary>
    ''' Built with empty text; every method sets CommandText and Connection itself. Its Parameters
    ''' collection survives between calls unless a method clears it.
    ''' </summary>
    Public objCommand As New SqlCommand(strInstrucao, objConexao)

    ''' <summary>
    ''' Overwrites every column of the row whose codigo matches, including datacadastro. Returns
    ''' True once the statement runs, even when no row matched.
    ''' </summary>
    Public Function Atualizarproduto(ByVal produtos As produtosObj) As Boolean
        Try
            strInstrucao = "UPDATE produtos SET datacadastro = @datacadastro , codigoitem = @codigoitem, descricaoitem = @descricaoitem , valoritem = @valoritem,   ativo = @ativo, obs = @obs  Where codigo = @codigo"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", produtos.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", produtos.datacadastro)
            objCommand.Parameters.AddWithValue("@codigoitem", produtos.codigoitem)
            objCommand.Parameters.AddWithValue("@descricaoitem", produtos.descricaoitem)
            objCommand.Parameters.AddWithValue("@valoritem", produtos.valoritem)
            objCommand.Parameters.AddWithValue("@ativo", produtos.ativo)
            objCommand.Parameters.AddWithValue("@obs", produtos.obs)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Atualizar produto.."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns codigo and descricaoitem for every product, or Nothing after a failure.
    ''' </summary>
    Public Function Consultarprodutos() As DataTable
        Dim tabela As New DataTable()
        Dim dtsDados = New DataSet()
        Try
            strInstrucao = "SELECT codigo, descricaoitem FROM produtos"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim daAdapter As SqlDataAdapter
            daAdapter = New SqlDataAdapter(objCommand)
            ' Fill puts the single result set in Tables(0).
            daAdapter.Fill(dtsDados)
            tabela = dtsDados.Tables(0)
            objConexao.Close()
            Consultarprodutos = tabela
        Catch ex As Exception
            objConexao.Close()
            Consultarprodutos = Nothing
            frmprincipal.statusservidor.Text = "Erro ao Consultar Parâmetros..."
        End Try
    End Function

    ''' <summary>
    ''' Has no Catch, so connection or SQL errors go to the caller.
    ''' </summary>
    Public Sub Excluirproduto(ByVal codigo As Integer)
        strInstrucao = "DELETE FROM produtos WHERE codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", codigo)
        objConexao.Open()
        Try
            objCommand.ExecuteNonQuery()
        Finally
            objConexao.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a produtosObj with a freshly generated codigo and the server's current time, then
    ''' inserts it through Gravarproduto and returns its result.
    ''' </summary>
    Public Function GravarprodutoJanelaExterna(ByVal descricaoitem As String, ByVal valoritem As String, ByVal codigoitem As String, ByVal ativo As String, ByVal obs As String, ByVal moeda As String) As Boolean
        Dim intNovocodigo As Integer
        ' Runs before the insert and reads max(codigo) separately, so the number is taken from the
        ' table state at this moment.
        intNovocodigo = retornanovocodigoprodutos()
        'Coloquei o tratamento abaixo pois quando o servidor de Internet (Discawebhost estava com problemas nas consultas, então coloquei esse tratamento para pegar a hora do meu computador neste caso, quando isso ocorrer
        Dim pData As Date = #12:00:00 AM#
        Try
            ' BuscaHoraServidor catches its own errors and returns Nothing, so this Catch
            ' only covers what escapes it.
            pData = BuscaHoraServidor()
        Catch ex As Exception
            'ignorar o erro
        End Try
        If pData = Nothing Then pData = Now()

        Dim produtos As New produtosObj
        produtos.codigo = intNovocodigo
        produtos.datacadastro = pData
        produtos.codigoitem = codigoitem
        produtos.descricaoitem = descricaoitem
        produtos.valoritem = valoritem
        produtos.ativo = ativo
        produtos.obs = obs
        Return Gravarproduto(produtos)
    End Function

    ''' <summary>
    ''' Next codigo is max(codigo) + 1. For example, a highest codigo of 41 gives 42; an empty table
    ''' makes MAX return NULL, ToString gives "", and the result is 1.
    ''' </summary>
    Private Function retornanovocodigoprodutos() As Integer
        Dim tabela As New DataTable()
        Dim dataSet As New DataSet()
        Dim strUltimocodigogerado As String = ""

        strInstrucao = "SELECT max(codigo) FROM produtos"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            Dim xDataadapter As SqlDataAdapter
            xDataadapter = New SqlDataAdapter(objCommand)
            xDataadapter.Fill(dataSet)
            tabela = dataSet.Tables(0)
        Finally
            objConexao.Close()
        End Try
        ' MAX returns exactly one row, so this loop reads a single value.
        For Each registro As DataRow In tabela.Rows
            strUltimocodigogerado = registro(0).ToString
        Next
        Dim intCodigo As Integer = 0
        ' Skips conversion for a NULL or non-numeric result, leaving 0 so the count starts at 1.
        If strUltimocodigogerado <> "" And IsNumeric(strUltimocodigogerado) Then
            intCodigo = Convert.ToDouble(strUltimocodigogerado)
        End If
        intCodigo = intCodigo + 1
        Return intCodigo
    End Function

    ''' <summary>
    ''' Reads GETDATE() from SQL Server and shifts it by ajuste through AddMinutes, so -4 returns a
    ''' time four minutes earlier. On failure it sets the status text and returns Nothing, which for
    ''' Date is its default value.
    ''' </summary>
    Public Function BuscaHoraServidor(Optional ByVal ajuste As Double = 0) As Date
        'Ajuste...se a hora do servidor estiver com atraso 4 para a frente então setar como -4
        Dim tabela As New DataTable()
        Dim dtsDados = New DataSet()


        Try
            strInstrucao = "SELECT GETDATE()"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim vrfAdapter As SqlDataAdapter
            vrfAdapter = New SqlDataAdapter(objCommand)
            vrfAdapter.Fill(dtsDados)
            tabela = dtsDados.Tables(0)
            objConexao.Close()
            Dim registro As DataRow = tabela.Rows(0)
            ' The value goes through a string and is converted back to DateTime by implicit
            ' conversion under the current culture.
            Dim strData As String = registro.Item(0).ToString
            Dim pData As DateTime = strData
            If ajuste = 0 Then
                BuscaHoraServidor = pData
            Else
                BuscaHoraServidor = pData.AddMinutes(ajuste)
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Não foi Possível Recuperar Horário do Servvaloritemor... Verifique sua Conexão...  "
            BuscaHoraServidor = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Names the seven columns it writes, codigo, datacadastro, codigoitem, descricaoitem,
    ''' valoritem, ativo and obs, so other columns of the table, such as memo02, are left to their
    ''' defaults.
    ''' </summary>
    Public Function Gravarproduto(ByVal produtos As produtosObj) As Boolean
        Try
            strInstrucao = "INSERT INTO produtos (codigo, datacadastro, codigoitem, descricaoitem, valoritem, ativo, obs) VALUES(@codigo,  @datacadastro ,    @codigoitem, @descricaoitem , @valoritem, @ativo, @obs )"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", produtos.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", produtos.datacadastro)
            objCommand.Parameters.AddWithValue("@codigoitem", produtos.codigoitem)
            objCommand.Parameters.AddWithValue("@descricaoitem", produtos.descricaoitem)
            objCommand.Parameters.AddWithValue("@valoritem", produtos.valoritem)
            objCommand.Parameters.AddWithValue("@ativo", produtos.ativo)
            objCommand.Parameters.AddWithValue("@obs", produtos.obs)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Gravar produto..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when any row has this codigo. False means either no match or a failed query,
    ''' which can be told apart only by the status bar text.
    ''' </summary>
    Public Function verificasecodigoprodutosexiste(ByVal codigoproduto As String) As Boolean
        Dim tabela As New DataTable()
        Dim dtsDados = New DataSet()
        Dim strInstrucaoT As String
        Try
            strInstrucaoT = "SELECT codigo FROM produtos where codigo = @codigoproduto"
            objCommand.CommandText = strInstrucaoT
            objCommand.Connection = objConexao
            ' Discards parameters left on the shared command by an earlier call so only
            ' @codigoproduto is sent.
            objCommand.Parameters.Clear()
            ' A Nothing code is sent as an empty string.
            objCommand.Parameters.AddWithValue("@codigoproduto", If(codigoproduto, ""))
            objConexao.Open()
            Dim daAdapter As SqlDataAdapter
            daAdapter = New SqlDataAdapter(objCommand)
            daAdapter.Fill(dtsDados)
            tabela = dtsDados.Tables(0)
            objConexao.Close()
            If tabela.Rows.Count = 0 Then
                verificasecodigoprodutosexiste = False
            Else
                verificasecodigoprodutosexiste = True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar Codigo produto..."
            verificasecodigoprodutosexiste = False
        End Try
    End Function

    ''' <summary>
    ''' Returns the memo02 column of the product with this codigo, passed through Crypto.Decrypt.
    ''' Returns "" without decrypting when no row matches or the table has no memo02, and has no
    ''' Catch, so errors go to the caller.
    ''' </summary>
    Public Function retornamemo02produtos(ByVal codigoproduto As String) As String
        Dim tabela As New DataTable()
        Dim dtsDados = New DataSet()
        Dim memo02 As String = ""
        strInstrucao = "SELECT * FROM produtos where codigo = @codigoproduto"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigoproduto", If(codigoproduto, ""))
        objConexao.Open()
        Try
            Dim daAdapter As SqlDataAdapter
            daAdapter = New SqlDataAdapter(objCommand)
            daAdapter.Fill(dtsDados)
            tabela = dtsDados.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If tabela.Rows.Count = 0 OrElse Not tabela.Columns.Contains("memo02") Then
            Return ""
        End If

        ' When several rows match, the last one read wins.
        For Each row As DataRow In tabela.Rows
            memo02 = row("memo02").ToString
        Next
        Return Crypto.Decrypt(memo02)
    End Function

    ''' <summary>
    ''' Codes starting with "I" never reach the database. For example, "I123" returns "produto
    ''' INTERNO COD.I123". Otherwise returns descricaoitem for the matching codigo, or "" when none.
    ''' </summary>
    Public Function retornadescricaoitemprodutos(ByVal codigoproduto As String) As String
        Dim tabela As New DataTable()
        Dim dtsDados = New DataSet()
        Dim descricaoitem As String = ""

        ' Left on Nothing returns "", so a Nothing code falls through to the query.
        If Left(codigoproduto, 1) = "I" Then
            Return "produto INTERNO COD." & codigoproduto
        End If

        strInstrucao = "SELECT * FROM produtos where codigo = @codigoproduto"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigoproduto", If(codigoproduto, ""))
        objConexao.Open()
        Try
            Dim daAdapter As SqlDataAdapter
            daAdapter = New SqlDataAdapter(objCommand)
            daAdapter.Fill(dtsDados)
            tabela = dtsDados.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If tabela.Rows.Count = 0 Then
            Return ""
        End If

        For Each row As DataRow In tabela.Rows
            descricaoitem = row("descricaoitem").ToString
        Next
        Return descricaoitem
    End Function

    ''' <summary>
    ''' Finds a product by exact description after trimming the argument and returns its codigoitem,
    ''' or "" when nothing matches. The last matching row wins, and a Nothing argument throws at
    ''' Trim.
    ''' </summary>
    Public Function retornacodigoitemproduto(ByVal descricaoitemproduto As String) As String
        Dim tabela As New DataTable()
        Dim dtsDados = New DataSet()
        Dim strCodigoproduto As String = ""
        strInstrucao = "SELECT * FROM produtos where descricaoitem = @descricaoitemproduto"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@descricaoitemproduto", descricaoitemproduto.Trim)
        objConexao.Open()
        Try
            Dim daAdapter As SqlDataAdapter
            daAdapter = New SqlDataAdapter(objCommand)
            daAdapter.Fill(dtsDados)
            tabela = dtsDados.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If tabela.Rows.Count = 0 Then
            Return ""
        End If

        For Each row As DataRow In tabela.Rows
            strCodigoproduto = row("codigoitem").ToString
        Next
        Return strCodigoproduto
    End Function


    ''' <summary>
    ''' Returns the first product whose codigoitem matches as a ListViewItem. Its Text is codigo,
    ''' followed by subitems in this order: datacadastro, codigoitem, descricaoitem, valoritem,
    ''' ativo, obs. Returns Nothing when there is no match or the query fails.
    ''' </summary>
    Public Function retornadadosprodutos(ByVal codigoitem As String) As ListViewItem
        Dim tabela As New DataTable()
        Dim dtsDados = New DataSet()
        Try
            Dim strInstrucaoT As String = "SELECT * FROM produtos where codigoitem = @codigoitem"
            objCommand.CommandText = strInstrucaoT
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigoitem", If(codigoitem, ""))
            objConexao.Open()
            Dim daAdapter As SqlDataAdapter
            daAdapter = New SqlDataAdapter(objCommand)
            daAdapter.Fill(dtsDados)
            tabela = dtsDados.Tables(0)
            objConexao.Close()
            If tabela.Rows.Count = 0 Then
                retornadadosprodutos = Nothing
                Exit Function
            End If

            For Each row As DataRow In tabela.Rows
                Dim lvi As New ListViewItem
                lvi.Text = (row("codigo").ToString)
                lvi.SubItems.Add(row("datacadastro").ToString)
                lvi.SubItems.Add(row("codigoitem").ToString)
                lvi.SubItems.Add(row("descricaoitem").ToString)
                lvi.SubItems.Add(row("valoritem").ToString)
                lvi.SubItems.Add(row("ativo").ToString)
                lvi.SubItems.Add(row("obs").ToString)
                retornadadosprodutos = lvi
                ' Stops after the first row, so any later matches are ignored.
                Exit For
            Next row
        Catch ex As Exception
            objConexao.Close()
            retornadadosprodutos = Nothing
            frmprincipal.statusservidor.Text = "Erro ao Retornar dados de Produto..."
        End Try
    End Function


    ''' <summary>
    ''' Carries one row between callers and Gravarproduto or Atualizarproduto. Only codigo is typed;
    ''' every other column travels as a string and is converted by SQL Server when the parameter is
    ''' applied.
    ''' </summary>
    Public Class produtosObj
        Public codigo As Integer = 0
        Public datacadastro As String = String.Empty
        Public codigoitem As String = String.Empty
        Public descricaoitem As String = String.Empty
        Public valoritem As String = String.Empty
        Public ativo As String = String.Empty
        Public obs As String = String.Empty
    End Class

End Class
