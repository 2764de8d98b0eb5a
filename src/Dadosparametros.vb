Imports System.Data.SqlClient

''' <summary>
''' Data access for the parametros table, built like the purchase class: one connection and one
''' command per instance, reused by every method, so calls on an instance must not overlap.
''' </summary>
Public Class Dadosparametros

    Public strInstrucao As String = String.Empty
    ''' <summary>
    ''' Opened and closed inside each call; the connection string comes from strConexaobasesdedados.
    ''' </summary>
    Public objConexao As New SqlConnection(strConexaobasesdedados())
#Disable Warning BC42016
    ''' <summary>
    ''' Created while strInstrucao is empty; each method assigns CommandText before running it.
    ''' </summary>
    Public objCommand As New SqlCommand(strInstrucao, objConexao)
#Enable Warning BC42016

#Region "PARAMETROS"

    'Classe de Objeto Parametros
    Public Class parametrosObj
        ''' <summary>
        ''' One parametros row. The caller supplies codigo on insert, as nothing in this class
        ''' generates it.
        ''' </summary>
        Public codigo As Integer = 0       'codigo unico
        Public texto01 As String = String.Empty
        Public texto02 As String = String.Empty
        Public texto03 As String = String.Empty
        Public texto04 As String = String.Empty
        Public texto05 As String = String.Empty
        Public texto06 As String = String.Empty
        Public memo01 As String = String.Empty
        ''' <summary>
        ''' Gravarparametro and Atualizarparametro store memo02 as given, while
        ''' retornamemo02parametros decrypts what it reads. Callers must therefore put text here in
        ''' the form Crypto.Decrypt expects.
        ''' </summary>
        Public memo02 As String = String.Empty 'memo com criptografia
        Public memo03 As String = String.Empty
    End Class


    ''' <summary>
    ''' Replaces all nine value columns of the row with this codigo. The row count is not checked,
    ''' so True also comes back when no row matched; errors set the status label and return False.
    ''' </summary>
    Public Function Atualizarparametro(ByVal parametros As parametrosObj) As Boolean
        Try
            strInstrucao = "UPDATE parametros SET texto01 = @texto01 , texto02 = @texto02 , texto03 = @texto03,  texto04 = @texto04, texto05 = @texto05 ,  texto06 = @texto06 ,memo01 = @memo01, memo02 = @memo02 , memo03 = @memo03 Where codigo = @codigo"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            ' Clearing matters because the command is shared with every other method of the
            ' instance.
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", parametros.codigo)
            objCommand.Parameters.AddWithValue("@texto01", parametros.texto01)
            objCommand.Parameters.AddWithValue("@texto02", parametros.texto02)
            objCommand.Parameters.AddWithValue("@texto03", parametros.texto03)
            objCommand.Parameters.AddWithValue("@texto04", parametros.texto04)
            objCommand.Parameters.AddWithValue("@texto05", parametros.texto05)
            objCommand.Parameters.AddWithValue("@texto06", parametros.texto06)
            objCommand.Parameters.AddWithValue("@memo01", parametros.memo01)
            objCommand.Parameters.AddWithValue("@memo02", parametros.memo02)
            objCommand.Parameters.AddWithValue("@memo03", parametros.memo03)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Atualizar parametro.."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lists codigo and texto02 of every parameter, or returns Nothing after an error.
    ''' </summary>
    Public Function Consultarparametros() As DataTable
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter

        Try
            strInstrucao = "SELECT codigo, texto02 FROM parametros"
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
    ''' Has no error handling, so exceptions from the delete reach the caller.
    ''' </summary>
    Public Sub Excluirparametro(ByVal codigo As Integer)
        strInstrucao = "DELETE FROM parametros WHERE codigo = @codigo"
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
    ''' Positional insert, so the values must follow the column order codigo, texto01 to texto06,
    ''' memo01, memo02, memo03. Any error sets the status label and returns False.
    ''' </summary>
    Public Function Gravarparametro(ByVal parametros As parametrosObj) As Boolean
        Try
            strInstrucao = "INSERT INTO parametros VALUES(@codigo,  @texto01, @texto02 , @texto03,    @texto04, @texto05 ,   @texto06,@memo01,  @memo02, @memo03 )"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", parametros.codigo)
            objCommand.Parameters.AddWithValue("@texto01", parametros.texto01)
            objCommand.Parameters.AddWithValue("@texto02", parametros.texto02)
            objCommand.Parameters.AddWithValue("@texto03", parametros.texto03)
            objCommand.Parameters.AddWithValue("@texto04", parametros.texto04)
            objCommand.Parameters.AddWithValue("@texto05", parametros.texto05)
            objCommand.Parameters.AddWithValue("@texto06", parametros.texto06)
            objCommand.Parameters.AddWithValue("@memo01", parametros.memo01)
            objCommand.Parameters.AddWithValue("@memo02", parametros.memo02)
            objCommand.Parameters.AddWithValue("@memo03", parametros.memo03)

            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Gravar parametro..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when a row has this codigo; any error also returns False.
    ''' </summary>
    Public Function verificasecodigoparametrosexiste(ByVal codigoparametro As String) As Boolean
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Try
            Dim sql As String
            sql = "SELECT codigo FROM parametros where codigo = @codigo"
            objCommand.CommandText = sql
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", codigoparametro)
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
            frmprincipal.statusservidor.Text = "Erro ao Verificar Codigo Parametro..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns memo02 of the row with this codigo after Crypto.Decrypt, taking the last row read if
    ''' several match. An unknown codigo returns the empty string without decrypting.
    ''' </summary>
    Public Function retornamemo02parametros(ByVal codigoparametro As String) As String
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim memo02 As String = ""

        strInstrucao = "SELECT * FROM parametros where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", codigoparametro)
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
                memo02 = registro("memo02").ToString
            Next
        End If

        Return Crypto.Decrypt(memo02)
    End Function

    Public Function retornatexto02parametros(ByVal codigoparametro As String) As String
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim texto02 As String = ""
        If Left(codigoparametro, 1) = "I" Then 'Campo Interno
            Return "parametro INTERNO COD." & codigoparametro
        End If
        ' The query is set up only after the internal-code check, so internal codes never open the
        ' connection.
        strInstrucao = "SELECT * FROM parametros where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", codigoparametro)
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
                texto02 = registro("texto02").ToString
            Next
        End If

        Return texto02
    End Function

    ''' <summary>
    ''' Reverse lookup: finds rows whose texto02 equals the trimmed argument and returns texto04 of
    ''' the last row read, or the empty string when none match.
    ''' </summary>
    Public Function retornatexto04parametro(ByVal texto02parametro As String) As String
        Dim tabela As New DataTable
        Dim ds As New DataSet
        Dim dr As SqlDataAdapter
        Dim texto04 As String = ""

        strInstrucao = "SELECT * FROM parametros where texto02 = @texto02"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@texto02", texto02parametro.Trim)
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
                texto04 = registro("texto04").ToString
            Next
        End If

        Return texto04
    End Function


#End Region

End Class
