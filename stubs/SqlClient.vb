' Stand-in de System.Data.SqlClient: não há SQL Server nesta máquina. As classes Dados* usam só
' estes membros, e cada um passa o trabalho ao PostgreSQL pelo Npgsql. A cadeia de conexão de
' strConexaobasesdedados vira uma que o Npgsql aceita; os valores dos parâmetros vão como texto
' invariante de tipo desconhecido, para o PostgreSQL convertê-los como o SQL Server faria.
Imports System.Data
Imports System.Data.Common
Imports System.Globalization
Imports Npgsql
Imports NpgsqlTypes

Namespace Global.System.Data.SqlClient
    Public Class SqlConnection
        Friend ReadOnly Conexao As NpgsqlConnection

        Public Sub New(connectionString As String)
            Dim origem As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim destino As New NpgsqlConnectionStringBuilder
            For Each chave As String In {"Server", "Database", "User ID", "Password"}
                If origem.ContainsKey(chave) Then destino(chave) = origem(chave)
            Next
            If origem.ContainsKey("Connect Timeout") Then destino.Timeout = CInt(origem("Connect Timeout"))
            Conexao = New NpgsqlConnection(destino.ConnectionString)
        End Sub

        Public Sub Open()
            Conexao.Open()
        End Sub

        Public Sub Close()
            Conexao.Close()
        End Sub
    End Class

    Public Class SqlParameterCollection
        Friend ReadOnly Valores As New List(Of KeyValuePair(Of String, Object))

        Public Sub Clear()
            Valores.Clear()
        End Sub

        Public Sub AddWithValue(parameterName As String, value As Object)
            Valores.Add(New KeyValuePair(Of String, Object)(parameterName, value))
        End Sub
    End Class

    Public Class SqlCommand
        Public CommandText As String
        Public Connection As SqlConnection
        Public ReadOnly Parameters As New SqlParameterCollection

        Public Sub New(commandText As String, connection As SqlConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Friend Function ComandoNpgsql() As NpgsqlCommand
            Dim comando As New NpgsqlCommand(CommandText, Connection.Conexao)
            For Each parametro In Parameters.Valores
                Dim valor As Object = parametro.Value
                If TypeOf valor Is DateTime Then
                    valor = CDate(valor).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                ElseIf valor IsNot Nothing Then
                    valor = Convert.ToString(valor, CultureInfo.InvariantCulture)
                End If
                comando.Parameters.Add(New NpgsqlParameter(parametro.Key.TrimStart("@"c), NpgsqlDbType.Unknown) With {.Value = If(valor, DBNull.Value)})
            Next
            Return comando
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return ComandoNpgsql().ExecuteNonQuery()
        End Function
    End Class

    Public Class SqlDataAdapter
        Private ReadOnly comando As SqlCommand

        Public Sub New(selectCommand As SqlCommand)
            comando = selectCommand
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            Return New NpgsqlDataAdapter(comando.ComandoNpgsql()).Fill(dataSet)
        End Function
    End Class
End Namespace
