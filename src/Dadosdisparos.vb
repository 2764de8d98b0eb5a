Imports System.Data.SqlClient

Public Class Dadosdisparos

    Public strInstrucao As String = String.Empty
    ''' <summary>
    ''' Built once per instance from strConexaobasesdedados(). Every method opens and closes this
    ''' same connection, so calls on one instance must run one at a time. An Open on a connection
    ''' that is already open throws.
    ''' </summary>
    Public objConexao As New SqlConnection(strConexaobasesdedados())
    ''' <summary>
    ''' Starts with empty text. Each method overwrites CommandText and reassigns the connection on
    ''' this one shared command, so the last caller's query and parameters replace the previous
    ''' ones.
    ''' </summary>
    Public objCommand As New SqlCommand(strInstrucao, objConexao)

    ''' <summary>
    ''' One row of the disparos table. The field order matches the positional INSERT in
    ''' Gravardisparo: codigo, datacadastro, email, qtd.
    ''' </summary>
    Public Class disparosObj
        Public codigo As Integer = 0
        Public datacadastro As Date
        Public email As String = String.Empty
        Public qtd As Integer = 0
    End Class
    ''' <summary>
    ''' Rewrites every column of the row whose codigo matches. The affected-row count is ignored, so
    ''' it returns True even when no row has that codigo. On any exception it sets the main window's
    ''' status text and returns False.
    ''' </summary>
    Public Function Atualizardisparo(disparos As disparosObj) As Boolean
        Try
            ' montando instrução de SQL
            strInstrucao = "UPDATE disparos SET datacadastro = @datacadastro , email = @email , qtd = @qtd Where codigo = @codigo"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            'fazendo a sustituição pelos valores para a isntrução sql 
            objCommand.Parameters.Clear()
            ' Parameters are added by name, so their order here does not have to follow the
            ' placeholders in the UPDATE text.
            objCommand.Parameters.AddWithValue("@codigo", disparos.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", disparos.datacadastro)
            objCommand.Parameters.AddWithValue("@email", disparos.email)
            objCommand.Parameters.AddWithValue("@qtd", disparos.qtd)
            'abrindo conexao
            objConexao.Open()
            ' executando  
            objCommand.ExecuteNonQuery()
            'fechando conexao
            objConexao.Close()

            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Atualizar disparo.."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns only codigo and email for all rows. If anything fails, it writes to the status bar
    ''' and returns Nothing instead of an empty table, so callers must test for Nothing.
    ''' </summary>
    Public Function Consultardisparos() As DataTable
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Try
            'montando a instrucao sql
            strInstrucao = "SELECT codigo, email FROM disparos"
            ' Parameters.Clear is not called. Whatever parameters the previous call left on the
            ' shared command stay attached, but this query references none of them.
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            ' The connection is opened before Fill. An adapter that finds it already open leaves
            ' it open, which is why Close is called explicitly afterwards.
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
            'fechando conexao
            objConexao.Close()
            Return dtConsulta
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Consultar Disparos..."
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Has no Catch. A database error reaches the caller as an exception, and the status bar is
    ''' not touched. Deleting a codigo that does not exist raises no error.
    ''' </summary>
    Public Sub Excluirdisparo(codigo As Integer)
        strInstrucao = "DELETE FROM disparos WHERE codigo = @codigo"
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
    ''' Builds a complete record for a new address. It takes the next codigo from
    ''' retornanovocodigodisparos and the current local time, then saves through Gravardisparo,
    ''' whose True/False it returns. For example, with a highest codigo of 41, the new row gets 42.
    ''' </summary>
    Public Function GravardisparoJanelaExterna(email As String, qtd As Integer) As Boolean
        Dim codigonovo = retornanovocodigodisparos()
        Dim datacorrente = Now
        Dim itemobjdisparos As New disparosObj
        itemobjdisparos.codigo = codigonovo
        itemobjdisparos.datacadastro = datacorrente
        itemobjdisparos.email = email
        itemobjdisparos.qtd = qtd
        Return Gravardisparo(itemobjdisparos)
    End Function
    ''' <summary>
    ''' Filters on both id and email. When rows exist, the loop returns on its first pass, so only
    ''' the first row's datacadastro is used. Its text is converted back to Date on return.
    ''' </summary>
    Public Function retornadataaquisicao(id As String, email As String) As Date
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        strInstrucao = "SELECT datacadastro FROM disparos where id = @id AND email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        ' If(x, String.Empty) sends an empty string instead of Nothing. AddWithValue cannot infer
        ' a type from Nothing.
        objCommand.Parameters.AddWithValue("@id", If(id, String.Empty))
        objCommand.Parameters.AddWithValue("@email", If(email, String.Empty))
        objConexao.Open()
        Try
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
        Finally
            objConexao.Close()
        End Try

        If dtConsulta.Rows.Count = 0 Then
            Return Nothing
        Else
            For Each linhadtConsulta As DataRow In dtConsulta.Rows
                Return linhadtConsulta("datacadastro").ToString

            Next
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Computes MAX(codigo) + 1 in a query separate from the later INSERT. On an empty table, MAX
    ''' returns one row holding NULL, whose ToString is "". That leaves the value at 0, so the first
    ''' code is 1. With a maximum of 41, the result is 42.
    ''' </summary>
    Private Function retornanovocodigodisparos() As Integer
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Dim ultimocodigo As String = ""
        strInstrucao = "SELECT max(codigo) FROM disparos"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
        Finally
            objConexao.Close()
        End Try

        ' MAX without GROUP BY always yields exactly one row, so this loop reads a single value.
        For Each linhadtConsulta As DataRow In dtConsulta.Rows
            ultimocodigo = linhadtConsulta(0).ToString
        Next

        Dim novocodigosugerido As Integer = 0

        ' VB's And evaluates both sides. This is harmless here because IsNumeric("") is False.
        If ultimocodigo <> "" And IsNumeric(ultimocodigo) Then
            novocodigosugerido = Convert.ToInt32(ultimocodigo)
        End If

        novocodigosugerido = novocodigosugerido + 1
        Return novocodigosugerido
    End Function
    ''' <summary>
    ''' The INSERT lists no columns, so the table's column order must be codigo, datacadastro,
    ''' email, qtd. A duplicate codigo or any other failure is caught, reported in the status bar,
    ''' and returned as False.
    ''' </summary>
    Public Function Gravardisparo(disparos As disparosObj) As Boolean
        Try
            ' montando instrução de SQL
            strInstrucao = "INSERT INTO disparos VALUES(@codigo,  @datacadastro, @email , @qtd )"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            'fazendo a sustituição pelos valores para a isntrução sql 
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", disparos.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", disparos.datacadastro)
            objCommand.Parameters.AddWithValue("@email", disparos.email)
            objCommand.Parameters.AddWithValue("@qtd", disparos.qtd)
            'abrindo conexao
            objConexao.Open()
            ' executando  para gravar 
            objCommand.ExecuteNonQuery()
            'fechando conexao
            objConexao.Close()

            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Gravar disparo..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Takes the code as a string and lets SQL Server compare it with codigo. Any matching row
    ''' gives True. Errors also give False, after setting the status text, so False does not prove
    ''' the code is absent.
    ''' </summary>
    Public Function verificasecodigodisparosexiste(codigodisparo As String) As Boolean
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Try
            'isntrução Sql 
            Dim instrucao As String = "SELECT codigo FROM disparos where codigo = @codigo"
            objCommand.CommandText = instrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", If(codigodisparo, String.Empty))
            ' conexão 
            objConexao.Open()
            'montar um dataAdapter
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
            ' fechando conexão 
            objConexao.Close()
            'analisar o resultado da consulta 
            '= 0 não achou  
            ' <> 0 achou 
            If dtConsulta.Rows.Count = 0 Then
                Return False
            Else

                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar Codigo disparo..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads all columns of rows with this codigo. When several rows match, the loop keeps
    ''' overwriting, so the last row's email is returned. With no match it returns "".
    ''' </summary>
    Public Function retornaemaildisparos(codigodisparo As String) As String
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Dim disparosemail As String = ""
        strInstrucao = "SELECT * FROM disparos where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", If(codigodisparo, String.Empty))
        objConexao.Open()
        Try
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
        Finally
            objConexao.Close()
        End Try

        If dtConsulta.Rows.Count = 0 Then
            Return ""
        Else
            For Each linhadtConsulta As DataRow In dtConsulta.Rows
                disparosemail = linhadtConsulta("email").ToString
            Next

        End If

        Return disparosemail

    End Function

    ''' <summary>
    ''' Trims the address before searching. Unlike the other lookups it has no If(..., String.Empty)
    ''' guard, so a Nothing argument throws on .Trim. It returns the codigoitem column of the last
    ''' matching row, or "" when none match.
    ''' </summary>
    Public Function retornacodigoitemviaemaildisparo(emaildisparo As String) As String
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Dim codigoitem As String = ""
        strInstrucao = "SELECT * FROM disparos where email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@email", emaildisparo.Trim)
        objConexao.Open()
        Try
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
        Finally
            objConexao.Close()
        End Try

        If dtConsulta.Rows.Count = 0 Then
            Return ""
        Else
            For Each linhadtConsulta As DataRow In dtConsulta.Rows
                codigoitem = linhadtConsulta("codigoitem").ToString
            Next

        End If

        Return codigoitem

    End Function
    ''' <summary>
    ''' Same check as verificasecodigodisparosexiste, but against the id column. The failing id is
    ''' appended to the status text.
    ''' </summary>
    Public Function verificasecodigoidexiste(codigoid As String) As Boolean
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Try
            'isntrução Sql 
            Dim instrucao As String = "SELECT codigo FROM disparos where id = @id"
            objCommand.CommandText = instrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@id", If(codigoid, String.Empty))
            ' conexão 
            objConexao.Open()
            'montar um dataAdapter
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
            ' fechando conexão 
            objConexao.Close()
            'analisar o resultado da consulta 
            '= 0 não achou  
            ' <> 0 achou 
            If dtConsulta.Rows.Count = 0 Then
                Return False
            Else

                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar ID da disparo... " & codigoid
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Looks up rows by id and returns the codigoitem value of the last matching row, or "" when
    ''' none match. Exceptions are not caught here.
    ''' </summary>
    Public Function retornacodigoitemviaidtransacao(id As String) As String
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Dim codigoitem As String = ""
        strInstrucao = "SELECT * FROM disparos where id = @id"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@id", If(id, String.Empty))
        objConexao.Open()
        Try
            Dim da As New SqlDataAdapter(objCommand)
            da.Fill(dsConsulta)
            dtConsulta = dsConsulta.Tables(0)
        Finally
            objConexao.Close()
        End Try

        If dtConsulta.Rows.Count = 0 Then
            Return ""
        Else
            For Each linhadtConsulta As DataRow In dtConsulta.Rows
                codigoitem = linhadtConsulta("codigoitem").ToString
            Next

        End If

        Return codigoitem

    End Function

    ''' <summary>
    ''' Returns the first matching row's qtd as text, or "" when the address has no row. Callers
    ''' must handle "" separately from "0" before converting to a number.
    ''' </summary>
    Public Function retornatotaldisparos(email As String) As String
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        strInstrucao = "SELECT qtd FROM disparos WHERE email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@email", If(email, String.Empty))
        objConexao.Open()
        Dim da As New SqlDataAdapter(objCommand)
        da.Fill(dsConsulta)
        dtConsulta = dsConsulta.Tables(0)
        objConexao.Close()
        If dtConsulta.Rows.Count = 0 Then
            Return ""
        Else
            For Each linhadtConsulta As DataRow In dtConsulta.Rows
                Return linhadtConsulta("qtd").ToString
            Next
            Return "0"
        End If

    End Function

    ''' <summary>
    ''' True when at least one row has exactly this email. Exceptions are not caught, so a database
    ''' error reaches the caller.
    ''' </summary>
    Public Function verificaseexisteemaildisparos(email As String) As Boolean
        Dim dtConsulta As New DataTable
        Dim dsConsulta As New DataSet
        Dim totaldisparosemail As String = ""
        strInstrucao = "SELECT qtd FROM disparos where email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@email", If(email, String.Empty))
        objConexao.Open()
        Dim da As New SqlDataAdapter(objCommand)
        da.Fill(dsConsulta)
        dtConsulta = dsConsulta.Tables(0)
        objConexao.Close()

        If dtConsulta.Rows.Count = 0 Then
            Return False
        Else

            Return True
        End If


    End Function

    ''' <summary>
    ''' Adds to the stored count inside the UPDATE itself, so no separate read is needed. With qtd
    ''' at 5 and a call with 3, the row becomes 8, and a negative value subtracts. Every row with
    ''' that email is changed. It never inserts a row: an unknown address changes nothing and still
    ''' returns True.
    ''' </summary>
    Public Function adicionardisparosaoemail(email As String, qtd As Integer) As Boolean
        Try
            ' Because qtd + @qtd is evaluated on the server, the count is not first read into this
            ' program.
            strInstrucao = "UPDATE disparos SET qtd = qtd + @qtd WHERE email = @email"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@qtd", qtd)
            objCommand.Parameters.AddWithValue("@email", If(email, String.Empty))
            objConexao.Open()
            ' executando  para gravar 
            objCommand.ExecuteNonQuery()
            'fechando conexao
            objConexao.Close()

            Return True
        Catch ex As Exception
            objConexao.Close()
            ' Only failures raised during the UPDATE reach here. A match on zero rows is not a
            ' failure.
            frmprincipal.statusservidor.Text = "Erro ao Adicionar Disparos..."
            Return False
        End Try

    End Function
End Class
