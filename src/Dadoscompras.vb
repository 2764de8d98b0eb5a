Imports System.Data.SqlClient

''' <summary>
''' Data access for the compras table. Every method reuses the one connection and command held in
''' the fields below. Each sets CommandText, and clears Parameters where it binds any, then opens,
''' runs and closes the connection, so calls on one instance must run one at a time.
''' </summary>
Public Class Dadoscompras

    ''' <summary>
    ''' Holds the SQL text of the latest call; each method overwrites it before copying it into
    ''' objCommand.
    ''' </summary>
    Public strInstrucao As String = String.Empty
    ''' <summary>
    ''' Built once per instance from the connection string returned by strConexaobasesdedados, and
    ''' opened and closed inside each call rather than kept open.
    ''' </summary>
    Public objConexao As New SqlConnection(strConexaobasesdedados())
#Disable Warning BC42016
    ''' <summary>
    ''' Created while strInstrucao is still empty, so it carries no usable text until a method
    ''' assigns CommandText.
    ''' </summary>
    Public objCommand As New SqlCommand(strInstrucao, objConexao)
#Enable Warning BC42016

#Region "compras"

    'Classe de Objeto compras
    Public Class comprasObj
        ''' <summary>
        ''' In-memory purchase row, field for field; Gravarcompra and Atualizarcompra bind every
        ''' field as a parameter. GravarCompraJanelaExterna fills codigo from
        ''' retornanovocodigocompras.
        ''' </summary>
        Public codigo As Integer = 0       'codigo unico
        Public datacadastro As DateTime
        Public email As String = String.Empty    'email unica
        Public id As String = String.Empty    'id unica
        Public codigoitem As String = String.Empty    'código do item aquirido unico
        ''' <summary>
        ''' Quantity, price and currency are kept as text and bound as string parameters, with no
        ''' numeric check on this side.
        ''' </summary>
        Public qtd As String = String.Empty    'quantidade
        Public valor As String = String.Empty    'valor unitario
        Public moeda As String = String.Empty    'codigo da moeda
    End Class

    ''' <summary>
    ''' Overwrites every column of the row whose codigo matches. The affected-row count from
    ''' ExecuteNonQuery is not read, so True also comes back when no row has that codigo. Any
    ''' exception sets the status label on frmprincipal and yields False.
    ''' </summary>
    Public Function Atualizarcompra(ByVal compras As comprasObj) As Boolean
        Try
            strInstrucao = "UPDATE compras SET datacadastro = @datacadastro , email = @email , id = @id,  codigoitem = @codigoitem, qtd = @qtd, valor = @valor , moeda = @moeda Where codigo = @codigo"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            ' Clearing is needed because the command is shared, so parameters bound by an earlier
            ' call would otherwise still be attached.
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", compras.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", compras.datacadastro)
            objCommand.Parameters.AddWithValue("@email", compras.email)
            objCommand.Parameters.AddWithValue("@id", compras.id)
            objCommand.Parameters.AddWithValue("@codigoitem", compras.codigoitem)
            objCommand.Parameters.AddWithValue("@qtd", compras.qtd)
            objCommand.Parameters.AddWithValue("@valor", compras.valor)
            objCommand.Parameters.AddWithValue("@moeda", compras.moeda)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Atualizar compra.."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns only codigo and email for every purchase, or Nothing after any error, so callers
    ''' must test for Nothing before reading rows.
    ''' </summary>
    Public Function Consultarcompras() As DataTable
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter

        Try
            strInstrucao = "SELECT codigo, email FROM compras"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
            objConexao.Close()
            Return tabela
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Consultar Parâmetros..."
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Has no Catch, so a failed delete propagates to the caller instead of reaching the status
    ''' label.
    ''' </summary>
    Public Sub Excluircompra(ByVal codigo As Integer)
        strInstrucao = "DELETE FROM compras WHERE codigo = @codigo"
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
    ''' Builds a comprasObj from loose values and inserts it. The new codigo comes first from
    ''' retornanovocodigocompras, then the date from the server clock with no minute shift, and
    ''' local time is the fallback. The Boolean from Gravarcompra is returned unchanged.
    ''' </summary>
    Public Function GravarCompraJanelaExterna(ByVal email As String, ByVal id As String, ByVal codigoitem As String, ByVal qtd As String, ByVal valor As String, ByVal moeda As String) As Boolean
        Dim codigocompra As Integer
        Dim datacompra As DateTime = Nothing 'data do servidor
        Dim ajuste As Double = 0
        Dim comprasg As comprasObj
        codigocompra = retornanovocodigocompras()

        ' Any exception from the server-time read is swallowed here so the insert still goes
        ' ahead.
        Try
            datacompra = BuscaHoraServidor(ajuste)  'Data da sql server
        Catch ex As Exception
        End Try

        If Not IsDate(datacompra) Then
            datacompra = Now 'Data Local
        End If

        comprasg = New comprasObj
        comprasg.codigo = codigocompra
        comprasg.datacadastro = datacompra
        comprasg.email = email
        comprasg.id = id
        comprasg.codigoitem = codigoitem
        comprasg.qtd = qtd
        comprasg.valor = valor
        comprasg.moeda = moeda

        GravarCompraJanelaExterna = Gravarcompra(comprasg)
    End Function

    ''' <summary>
    ''' Returns the datacadastro of the first row matching both transaction id and e-mail. With
    ''' several matches, the first row the server returns wins, since the query has no ORDER BY. The
    ''' value passes through ToString and CDate, so both steps use the current culture's date
    ''' format.
    ''' </summary>
    Public Function retornadataaquisicao(ByVal id As String, ByVal email As String) As DateTime
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter

        strInstrucao = "SELECT datacadastro FROM compras where id = @id AND email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@id", id)
        objCommand.Parameters.AddWithValue("@email", email)
        objConexao.Open()
        dr = New SqlDataAdapter(objCommand)
        dr.Fill(ds)
        tabela = ds.Tables(0)
        objConexao.Close()
        If tabela.Rows.Count = 0 Then
            Return CDate("")
        Else
            For Each registro As DataRow In tabela.Rows
                Return CDate(registro("datacadastro").ToString)
            Next
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' The next codigo is one more than the current maximum: a maximum of 41 gives 42. An empty
    ''' table gives a NULL maximum whose text is empty, so the result is 1.
    ''' </summary>
    Private Function retornanovocodigocompras() As Integer
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim codcompra As String = ""

        strInstrucao = "SELECT max(codigo) FROM compras"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
        Finally
            objConexao.Close()
        End Try
        For Each registro As DataRow In tabela.Rows
            codcompra = registro(0).ToString
        Next
        Dim ultimocodigo As Integer
        ultimocodigo = 0
        If codcompra <> "" And IsNumeric(codcompra) Then
            ' The Double is narrowed to Integer on assignment, which rounds a fractional value
            ' rather than truncating it.
            ultimocodigo = CType(codcompra, Double)
        End If
        ultimocodigo = ultimocodigo + 1
        Return ultimocodigo
    End Function

    ''' <summary>
    ''' Reads GETDATE() from SQL Server and shifts it by ajuste minutes: ajuste -180 gives a time
    ''' three hours earlier, and 0 returns the server time as read. The value goes through ToString
    ''' and CDate, which drops fractional seconds.
    ''' </summary>
    Public Function BuscaHoraServidor(ByVal ajuste As Double) As DateTime
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim registro As DataRow
        Dim hotaservidor As String
        Dim dataservidor As DateTime
        Try
            strInstrucao = "SELECT GETDATE()"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
            objConexao.Close()
            ' GETDATE() yields exactly one row and one column, so row 0, column 0 holds the time.
            registro = tabela.Rows(0)
            hotaservidor = registro(0).ToString
            dataservidor = CDate(hotaservidor)
            If ajuste = 0 Then
                Return dataservidor
            Else
                Return dataservidor.AddMinutes(ajuste)
            End If
        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Não foi Possível Recuperar Horário do Servidor... Verifique sua Conexão...  "
            Return CDate("")
        End Try
    End Function


    ''' <summary>
    ''' Inserts without a column list, so the values must follow the table's column order: codigo,
    ''' datacadastro, email, id, codigoitem, qtd, valor, moeda. The caller supplies codigo; any
    ''' error sets the status label and yields False.
    ''' </summary>
    Public Function Gravarcompra(ByVal compras As comprasObj) As Boolean
        Try
            strInstrucao = "INSERT INTO compras VALUES(@codigo,  @datacadastro, @email , @id,    @codigoitem, @qtd, @valor , @moeda )"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", compras.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", compras.datacadastro)
            objCommand.Parameters.AddWithValue("@email", compras.email)
            objCommand.Parameters.AddWithValue("@id", compras.id)
            objCommand.Parameters.AddWithValue("@codigoitem", compras.codigoitem)
            objCommand.Parameters.AddWithValue("@qtd", compras.qtd)
            objCommand.Parameters.AddWithValue("@valor", compras.valor)
            objCommand.Parameters.AddWithValue("@moeda", compras.moeda)

            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Gravar compra..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when at least one row has this codigo. An error also yields False, so False alone does
    ''' not prove the code is free.
    ''' </summary>
    Public Function verificasecodigocomprasexiste(ByVal codigocompra As String) As Boolean
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Try
            Dim sql As String
            sql = "SELECT codigo FROM compras where codigo = @codigo"
            objCommand.CommandText = sql
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", codigocompra)
            objConexao.Open()
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
            objConexao.Close()
            If tabela.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar Codigo compra..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads memo02 of the row with this codigo and returns it through Crypto.Decrypt, taking the
    ''' last row read if several match. When no row matches, or the table has no memo02, the empty
    ''' string is returned without decrypting.
    ''' </summary>
    Public Function retornamemo02compras(ByVal codigocompra As String) As String
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim memo02 As String = ""

        strInstrucao = "SELECT * FROM compras where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", codigocompra)
        objConexao.Open()
        Try
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If tabela.Rows.Count = 0 OrElse Not tabela.Columns.Contains("memo02") Then
            Return ""
        Else
            For Each registro As DataRow In tabela.Rows
                memo02 = registro("memo02").ToString
            Next
        End If
        Return Crypto.Decrypt(memo02)
    End Function

    ''' <summary>
    ''' Returns the e-mail of the row with this codigo, taking the last row read if there are
    ''' several, or the empty string when none matches.
    ''' </summary>
    Public Function retornaemailcompras(ByVal codigocompra As String) As String
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim email As String = ""

        strInstrucao = "SELECT * FROM compras where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", codigocompra)
        objConexao.Open()
        Try
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If tabela.Rows.Count = 0 Then
            Return ""
        Else
            For Each registro As DataRow In tabela.Rows
                email = registro("email").ToString
            Next
        End If
        Return email
    End Function

    ''' <summary>
    ''' Looks up purchases by e-mail after trimming spaces from the argument. Returns the codigoitem
    ''' of the last row read, or the empty string if none match.
    ''' </summary>
    Public Function retornacodigoitemviaemailcompra(ByVal emailcompra As String) As String
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim codigoitem As String = ""

        strInstrucao = "SELECT * FROM compras where email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@email", emailcompra.Trim)
        objConexao.Open()
        Try
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If tabela.Rows.Count = 0 Then
            Return ""
        Else
            For Each registro As DataRow In tabela.Rows
                codigoitem = registro("codigoitem").ToString
            Next
        End If
        Return codigoitem
    End Function

    ''' <summary>
    ''' Confirms a purchase: rows are fetched by transaction id alone, then one of them must carry
    ''' both the same e-mail and the same item code. String comparison is exact, so a different case
    ''' or surrounding spaces fail the match. Returns False for an unknown id, no matching row, or
    ''' any error.
    ''' </summary>
    Public Function verificaseemaileidexistemnoservidor(ByVal id As String, ByVal email As String, ByVal codigoitem As String) As Boolean
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Try
            frmprincipal.statusservidor.Text = "Verificando Registro de ID..."

            ' Lets the form repaint the status text before the query blocks the UI thread.
            DoEvents()

            Dim sql As String
            sql = "SELECT * FROM compras where id = @id"
            objCommand.CommandText = sql
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@id", id)
            objConexao.Open()
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
            objConexao.Close()
            If tabela.Rows.Count = 0 Then
                Return False
            End If
            For Each registro As DataRow In tabela.Rows
                Dim coditemcadastrado As String = registro("codigoitem").ToString
                Dim emailcadastrado As String = registro("email").ToString
                ' Returns at the first row matching both values; later rows are not examined.
                If emailcadastrado = email And codigoitem = coditemcadastrado Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Verificar registro de email no Servidor..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when any purchase carries this transaction id, whatever its e-mail or item. An error
    ''' puts the id on the status label and yields False.
    ''' </summary>
    Public Function verificasecodigoidexiste(ByVal codigoid As String) As Boolean
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Try
            Dim sql As String
            sql = "SELECT codigo FROM compras where id = @id"
            objCommand.CommandText = sql
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@id", codigoid)
            objConexao.Open()
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
            objConexao.Close()
            If tabela.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Verificar ID da Compra... " & codigoid
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the item code of the last row read for this transaction id, or the empty string when
    ''' the id is unknown.
    ''' </summary>
    Public Function retornacodigoitemviaidtransacao(ByVal id As String) As String
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim codigoitem As String = ""

        strInstrucao = "SELECT * FROM compras where id = @id"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@id", id)
        objConexao.Open()
        Try
            dr = New SqlDataAdapter(objCommand)
            dr.Fill(ds)
            tabela = ds.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If tabela.Rows.Count = 0 Then
            Return ""
        Else
            For Each registro As DataRow In tabela.Rows
                codigoitem = registro("codigoitem").ToString
            Next
        End If

        Return codigoitem
    End Function


#End Region

End Class
