Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Wraps one SqlConnection and one SqlCommand that every method reuses. Each method replaces the
''' command text, clears and refills the parameters, opens the connection, runs the query and closes
''' the connection, so calls on one instance must not overlap.
''' </summary>
Public Class Dadosparametrosservidor
    ''' <summary>
    ''' Holds the SQL of the last query built. It is declared before objCommand, so the command is
    ''' created with this empty text and each method must set CommandText itself.
    ''' </summary>
    Public strInstrucao As String = String.Empty

    ''' <summary>
    ''' Each method opens this connection and closes it again, so a successful call never leaves it
    ''' open.
    ''' </summary>
    Public objConexao As New SqlConnection(funcoesgerais.StrConexao())
    Public objCommand As New SqlCommand(strInstrucao, objConexao)

    ''' <summary>
    ''' Sets versao and linkupdate on every row whose codigo matches. It returns True even when no
    ''' row matches, because the row count from ExecuteNonQuery is ignored. On any exception it
    ''' writes a status message to the main form and returns False.
    ''' </summary>
    Public Function Atualizarparametros(ByVal codigo As String, ByVal versao As String, ByVal linkupdate As String) As Boolean
        Dim blnRetorno As Boolean

        Try
            strInstrucao = "UPDATE parametros SET versao = @versao , linkupdate = @linkupdate " & _
                           "Where codigo = @codigo"

            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao

            ' Parameters left on the shared command by the previous call are removed first, so
            ' AddWithValue does not add a second @codigo under the same name.
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", codigo)
            objCommand.Parameters.AddWithValue("@versao", versao)
            objCommand.Parameters.AddWithValue("@linkupdate", linkupdate)

            objConexao.Open()

            objCommand.ExecuteNonQuery()

            objConexao.Close()

            funcoesgerais.DoEvents()

            blnRetorno = True

        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Atualizar Parâmetros..."
            blnRetorno = False
        End Try

        Return blnRetorno

    End Function
    ''' <summary>
    ''' Returns every row of the query's result as the first table the adapter fills. After an error
    ''' it returns Nothing, so callers must check for that before reading rows.
    ''' </summary>
    Public Function Consultarparametros() As DataTable
        Dim dtDados As New DataTable
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Try
            strInstrucao = "SELECT codigo, nomebase FROM parametros"

            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao

            objConexao.Open()

            ' The adapter uses the connection that is already open and leaves it open, so the
            ' explicit Close below is still needed.
            da = New SqlDataAdapter(objCommand)
            da.Fill(ds)

            dtDados = ds.Tables(0)

            objConexao.Close()

            Return dtDados
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Consultar Parâmetros..."
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Deletes the matching rows and returns True even if none existed. Unlike the other methods
    ''' that change data, it sets no status text when it fails and only returns False.
    ''' </summary>
    Public Function Excluirparametros(codigo As String) As Boolean

        Dim blnRetorno As Boolean

        Try
            strInstrucao = "DELETE FROM parametros WHERE codigo = @codigo"

            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao

            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", codigo)

            objConexao.Open()

            objCommand.ExecuteNonQuery()

            objConexao.Close()

            blnRetorno = True
        Catch ex As Exception
            objConexao.Close()
            blnRetorno = False
        End Try

        Return blnRetorno

    End Function
    ''' <summary>
    ''' Plain holder for one record's three fields; no method in this class creates or reads it.
    ''' </summary>
    Public Class parametrosObj

        Public codigo As String
        Public versao As String
        Public linkupdate As String

    End Class
    ''' <summary>
    ''' Inserts one row. The INSERT names no columns, so the table's columns must be in the order
    ''' codigo, versao, linkupdate for each value to land in the right column.
    ''' </summary>
    Public Function Gravarparametros(ByVal codigoconfiguracao As String, ByVal versao As String, ByVal linkupdate As String) As Boolean
        Dim blnRetorno As Boolean

        Try
            strInstrucao = "INSERT INTO parametros VALUES(@codigo, @versao, @linkupdate  )"

            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao

            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", codigoconfiguracao)
            objCommand.Parameters.AddWithValue("@versao", versao)
            objCommand.Parameters.AddWithValue("@linkupdate", linkupdate)

            objConexao.Open()

            objCommand.ExecuteNonQuery()

            objConexao.Close()

            blnRetorno = True

        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Gravar Parâmetros no Servidor..."
            blnRetorno = False
        End Try

        Return blnRetorno

    End Function
    ''' <summary>
    ''' Returns True when at least one row has the code. The catch returns Nothing, which Visual
    ''' Basic turns into False for a Boolean, so an error looks the same to the caller as a missing
    ''' code.
    ''' </summary>
    Public Function verificasecodigoparametrosexiste(ByVal codigo As String) As Boolean
        Dim dtDados As New DataTable
        Dim da As SqlDataAdapter
        Dim ds As New DataSet

        Try
            Dim strverificaparametro As String
            strverificaparametro = "SELECT codigo FROM parametros where codigo = @codigo"
            objCommand.CommandText = strverificaparametro
            objCommand.Connection = objConexao

            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", codigo)

            objConexao.Open()

            da = New SqlDataAdapter(objCommand)
            da.Fill(ds)

            dtDados = ds.Tables(0)

            objConexao.Close()

            If dtDados.Rows.Count = 0 Then
                Return False
            End If
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar Código Parametro..."
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Returns the versao of the first matching row, or an empty string when none matches. No Catch
    ''' surrounds this code, so a connection or query error reaches the caller.
    ''' </summary>
    Public Function retornaversaoparametros(ByVal codigo As String) As String
        Dim dtDados As New DataTable
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim versao As String = ""

        strInstrucao = "SELECT versao FROM parametros where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao

        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", codigo)

        objConexao.Open()
        Try

            da = New SqlDataAdapter(objCommand)
            da.Fill(ds)

            dtDados = ds.Tables(0)

        Finally
            objConexao.Close()
        End Try

        If dtDados.Rows.Count = 0 Then
            Return ""
        Else

            For Each linha As DataRow In dtDados.Rows

                ' The Return inside the loop exits on the first row, so when several rows share
                ' the code only the first one's value is returned. The loop always runs at least
                ' once here because the row count is above zero.
                Return linha.Item("versao").ToString

            Next

            Return versao

        End If

    End Function
    ''' <summary>
    ''' Same lookup as retornaversaoparametros but for the linkupdate column: it returns the first
    ''' match or an empty string, and leaves errors to the caller.
    ''' </summary>
    Public Function retornalinkupdateparametros(ByVal codigo As String) As String
        Dim dtDados As New DataTable
        Dim da As SqlDataAdapter
        Dim ds As New DataSet
        Dim linkupdate As String = ""

        strInstrucao = "SELECT linkupdate FROM parametros where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao

        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", codigo)

        objConexao.Open()
        Try

            da = New SqlDataAdapter(objCommand)
            da.Fill(ds)

            dtDados = ds.Tables(0)

        Finally
            objConexao.Close()
        End Try

        If dtDados.Rows.Count = 0 Then
            Return ""
        Else

            For Each linha As DataRow In dtDados.Rows

                Return linha.Item("linkupdate").ToString

            Next

            Return linkupdate

        End If

    End Function

End Class
