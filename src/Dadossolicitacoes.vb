Imports System.Data.SqlClient

''' <summary>
''' Data access for the solicitacoes table. Every method reuses the one shared connection and
''' command, opening the connection just before its SQL runs and closing it right after. Calls on
''' the same instance must therefore not overlap, because opening an already-open SqlConnection
''' throws.
''' </summary>
Public Class Dadossolicitacoes
    ''' <summary>
    ''' Holds the SQL text of the latest call. Each method overwrites it before copying it into
    ''' CommandText.
    ''' </summary>
    Public strInstrucao As String = String.Empty
    ''' <summary>
    ''' The connection string comes from strConexaobasesdedados and is read once, when the instance
    ''' is created.
    ''' </summary>
    Public objConexao As New SqlConnection(strConexaobasesdedados())
    ''' <summary>
    ''' Built with empty text. Each method reassigns CommandText and Connection before using it.
    ''' </summary>
    Public objCommand As New SqlCommand(strInstrucao, objConexao)

    ''' <summary>
    ''' Carries one row's values. Gravarsolicitacoe sends them in this same field order, and its
    ''' INSERT names no columns.
    ''' </summary>
    Public Class solicitacoesObj
        Public codigo As Integer = 0
        ''' <summary>
        ''' Left unset, it keeps the Date default of 1 January 0001.
        ''' </summary>
        Public datacadastro As Date
        Public codigoitem As String = String.Empty
        Public nome As String = String.Empty
        Public email As String = String.Empty
        Public ddd As String = String.Empty
        Public telefone As String = String.Empty
    End Class

    ''' <summary>
    ''' Overwrites every column of the row whose codigo matches. It returns True even when no row
    ''' matched, because the count from ExecuteNonQuery is not read. On any exception it writes a
    ''' message to the main form's status label and returns False.
    ''' </summary>
    Public Function Atualizarsolicitacoe(solicitacoes As solicitacoesObj) As Boolean
        Try
            strInstrucao = "UPDATE solicitacoes SET " & _
                           "datacadastro = @datacadastro , " & _
                           "codigoitem = @codigoitem, " & _
                           "nome = @nome , " & _
                           "email = @email, " & _
                             "  ddd = @ddd, " & _
                           "telefone = @telefone " & _
                           " Where codigo = @codigo"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            ' AddWithValue infers each SQL type from the .NET value, so codigo goes as an integer
            ' and the text fields as strings.
            objCommand.Parameters.AddWithValue("@codigo", solicitacoes.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", solicitacoes.datacadastro)
            objCommand.Parameters.AddWithValue("@codigoitem", solicitacoes.codigoitem)
            objCommand.Parameters.AddWithValue("@nome", solicitacoes.nome)
            objCommand.Parameters.AddWithValue("@email", solicitacoes.email)
            objCommand.Parameters.AddWithValue("@ddd", solicitacoes.ddd)
            objCommand.Parameters.AddWithValue("@telefone", solicitacoes.telefone)

            ' The connection is opened only after all parameters are set, and it is closed
            ' straight after the statement runs.
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Atualizar solicitacoe.."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lists codigo and nome of every row, taken from the first table of the filled DataSet. It
    ''' returns Nothing on error, so callers must check the result before binding it.
    ''' </summary>
    Public Function Consultarsolicitacoes() As DataTable
        Dim objDt As New DataTable
        Dim objDs As New DataSet

        Try
            strInstrucao = "SELECT codigo, nome FROM solicitacoes"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            ' Fill on an already-open connection leaves it open, which is why Close is called
            ' explicitly afterwards.
            Dim objAdaptador As New SqlDataAdapter(objCommand)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
            objConexao.Close()
            Return objDt
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Consultar Parâmetros..."
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Finds codigoitem by e-mail. With several matches the loop keeps overwriting strcodigo, so
    ''' the last row returned wins: rows A1 then B2 give "B2". The result is an empty string both
    ''' when nothing matches and on any error, and this method does not touch the status label.
    ''' </summary>
    Public Function retornacodigoitemsolicitacao(email As String) As String
        Dim objDt As New DataTable
        Dim objDs As New DataSet


        Try
            Dim strcodigo As String = ""

            strInstrucao = "SELECT codigoitem FROM solicitacoes where email = @email"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            ' A separate command carries the @email parameter. It runs on the connection that was
            ' opened through the shared field.
            Dim objConsulta As New SqlCommand(strInstrucao, objConexao)
            ' A Nothing e-mail is sent as an empty string, so it matches only rows whose email is
            ' empty.
            objConsulta.Parameters.AddWithValue("@email", If(email, String.Empty))
            Dim objAdaptador As New SqlDataAdapter(objConsulta)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
            objConexao.Close()

            If objDt.Rows.Count = 0 Then
                Return ""
            Else
                For Each row As DataRow In objDt.Rows

                    strcodigo = row("codigoitem").ToString
                Next
                Return strcodigo
            End If
        Catch ex As Exception
            objConexao.Close()
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Deletes by codigo with no Catch, so a database error reaches the caller. A codigo with no
    ''' matching row deletes nothing and raises nothing.
    ''' </summary>
    Public Sub Excluirsolicitacoe(ByVal codigo As Integer)
        strInstrucao = "DELETE FROM solicitacoes WHERE codigo = @codigo"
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
    ''' Builds a new request from the next free codigo, the server's clock and the given fields,
    ''' then inserts it. The Boolean result is whatever Gravarsolicitacoe returns.
    ''' </summary>
    Public Function GravarsolicitacoeJanelaExterna(nome As String, email As String, codigoitem As String, ddd As String, telefone As String) As Boolean
        Dim novocodigo As Integer

        ' This call sits outside any Try, so a failure while reading the current maximum escapes
        ' this method instead of turning into False.
        novocodigo = retornanovocodigosolicitacoes()
        Dim datahorabanco As DateTime = Nothing
        Try
            ' An adjustment of 0 returns the server time unchanged. BuscaHoraServidor catches
            ' its own failures and returns Nothing in that case.
            datahorabanco = BuscaHoraServidor(0)
        Catch ex As Exception

        End Try
        If datahorabanco = Nothing Then
            datahorabanco = Now()
        End If
        'preenchendo o objeto
        Dim solicitacoesobjeto As New solicitacoesObj
        solicitacoesobjeto.codigo = novocodigo
        solicitacoesobjeto.datacadastro = datahorabanco
        solicitacoesobjeto.codigoitem = codigoitem
        solicitacoesobjeto.nome = nome
        solicitacoesobjeto.email = email
        solicitacoesobjeto.ddd = ddd
        solicitacoesobjeto.telefone = telefone

        Return Gravarsolicitacoe(solicitacoesobjeto)

    End Function

    ''' <summary>
    ''' The next code is MAX(codigo) plus one: with 41 as the maximum it returns 42. On an empty
    ''' table MAX yields NULL, whose ToString is empty, so the value stays 0 and the result is 1.
    ''' </summary>
    Private Function retornanovocodigosolicitacoes() As Integer
        Dim objDt As New DataTable
        Dim objDs As New DataSet
        Dim codigosolicitacoe As String = ""

        strInstrucao = "SELECT max(codigo) FROM solicitacoes"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            Dim objAdaptador As New SqlDataAdapter(objCommand)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
        Finally
            objConexao.Close()
        End Try


        ' An aggregate query without GROUP BY always returns exactly one row, so this loop runs
        ' once.
        For Each row As DataRow In objDt.Rows

            codigosolicitacoe = row(0).ToString

        Next
        Dim novocodigosolicitacoe As Integer = 0

        If codigosolicitacoe <> "" And IsNumeric(codigosolicitacoe) = True Then
            ' The Double from CDbl is narrowed to Integer when it is assigned.
            novocodigosolicitacoe = CDbl(codigosolicitacoe)
        End If
        novocodigosolicitacoe = novocodigosolicitacoe + 1
        Return novocodigosolicitacoe

    End Function


    ''' <summary>
    ''' Reads GETDATE() from the server and shifts it by ajuste minutes: 90 adds an hour and a half,
    ''' and -5 takes off five minutes. On error it sets the status label and returns Nothing, which
    ''' for a DateTime is DateTime.MinValue.
    ''' </summary>
    Public Function BuscaHoraServidor(ajuste As Double) As DateTime
        Dim objDt As New DataTable
        Dim objDs As New DataSet
        Dim strdatahora As String
        Dim datahora As Date

        Try
            strInstrucao = "SELECT GETDATE()"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim objAdaptador As New SqlDataAdapter(objCommand)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
            objConexao.Close()

            Dim row As DataRow
            row = objDt.Rows(0)
            ' The value passes through ToString and then CDate, so it is re-parsed using the
            ' current culture's date format.
            strdatahora = row(0).ToString
            datahora = CDate(strdatahora)
            If ajuste = 0 Then
                Return datahora
            Else
                Return datahora.AddMinutes(ajuste)
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Não foi Possível Recuperar Horário do Servemailor... Verifique sua Conexão...  "
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row without naming columns. The VALUES order codigo, datacadastro, codigoitem,
    ''' nome, email, ddd, telefone must therefore match the table's column order. Any exception sets
    ''' the status label and returns False.
    ''' </summary>
    Public Function Gravarsolicitacoe(ByVal solicitacoes As solicitacoesObj) As Boolean

        Try
            strInstrucao = "INSERT INTO solicitacoes " & _
            "VALUES(@codigo,  @datacadastro , " & _
                    "   @codigoitem, @nome , @email, @ddd , @telefone )"

            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", solicitacoes.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", solicitacoes.datacadastro)
            objCommand.Parameters.AddWithValue("@codigoitem", solicitacoes.codigoitem)
            objCommand.Parameters.AddWithValue("@nome", solicitacoes.nome)
            objCommand.Parameters.AddWithValue("@email", solicitacoes.email)
            objCommand.Parameters.AddWithValue("@ddd", solicitacoes.ddd)
            objCommand.Parameters.AddWithValue("@telefone", solicitacoes.telefone)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Gravar solicitacoe..."
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Checks whether a codigo exists. It returns True when at least one row matches, and False
    ''' both for no match and for any error, so False alone does not say which of the two happened.
    ''' </summary>
    Public Function verificasecodigosolicitacoesexiste(codigosolicitacoe As String) As Boolean
        Dim objDt As New DataTable
        Dim objDs As New DataSet

        Try

            ' This local strInstrucao shadows the field, so the field keeps the previous call's
            ' SQL.
            Dim strInstrucao As String = "SELECT codigo FROM solicitacoes where codigo = @codigo"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim objConsulta As New SqlCommand(strInstrucao, objConexao)
            objConsulta.Parameters.AddWithValue("@codigo", If(codigosolicitacoe, String.Empty))
            Dim objAdaptador As New SqlDataAdapter(objConsulta)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
            objConexao.Close()

            If objDt.Rows.Count = 0 Then
                Return False
            Else
                Return True

            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar Codigo solicitacoe..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the memo02 column of the row with that codigo and returns it passed through
    ''' Crypto.Decrypt. It returns an empty string when no row matches or the table has no memo02,
    ''' and it has no Catch, so errors reach the caller.
    ''' </summary>
    Public Function retornamemo02solicitacoes(codigosolicitacoe As String) As String
        Dim objDt As New DataTable
        Dim objDs As New DataSet
        Dim memo02 As String = ""

        strInstrucao = "SELECT * FROM solicitacoes where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            Dim objConsulta As New SqlCommand(strInstrucao, objConexao)
            objConsulta.Parameters.AddWithValue("@codigo", If(codigosolicitacoe, String.Empty))
            Dim objAdaptador As New SqlDataAdapter(objConsulta)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
        Finally
            objConexao.Close()
        End Try

        If objDt.Rows.Count = 0 OrElse Not objDt.Columns.Contains("memo02") Then
            Return ""
        Else
            ' Only the value from the last matching row is kept.
            For Each row As DataRow In objDt.Rows

                memo02 = row("memo02").ToString

            Next
            Return Crypto.Decrypt(memo02)
        End If
    End Function

    ''' <summary>
    ''' Codes that start with "I" never reach the database: "I7" returns "solicitacoe INTERNO
    ''' COD.I7" directly. Any other code returns nome from the last matching row, or an empty string
    ''' if none matches. There is no Catch here.
    ''' </summary>
    Public Function retornanomesolicitacoes(codigosolicitacoe As String) As String
        Dim objDt As New DataTable
        Dim objDs As New DataSet
        Dim nomesolicitacoes As String = ""

        If Left(codigosolicitacoe, 1) = "I" Then
            Return "solicitacoe INTERNO COD." & codigosolicitacoe
        End If

        strInstrucao = "SELECT * FROM solicitacoes where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            Dim objConsulta As New SqlCommand(strInstrucao, objConexao)
            objConsulta.Parameters.AddWithValue("@codigo", If(codigosolicitacoe, String.Empty))
            Dim objAdaptador As New SqlDataAdapter(objConsulta)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
        Finally
            objConexao.Close()
        End Try

        If objDt.Rows.Count = 0 Then
            Return ""
        Else
            For Each row As DataRow In objDt.Rows

                nomesolicitacoes = row("nome").ToString

            Next
            Return nomesolicitacoes
        End If
    End Function


    ''' <summary>
    ''' Looks up rows by codigoitem and returns the first match as a ListViewItem. Text holds
    ''' codigo, and the subitems follow as datacadastro, codigoitem, nome, email, ddd, telefone. It
    ''' returns Nothing when no row matches or on error.
    ''' </summary>
    Public Function retornadadossolicitacoes(codigoitem As String) As ListViewItem
        Dim objDt As New DataTable
        Dim objDs As New DataSet

        Try

            Dim strInstrucao As String = "SELECT * FROM solicitacoes where codigoitem = @codigoitem"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim objConsulta As New SqlCommand(strInstrucao, objConexao)
            objConsulta.Parameters.AddWithValue("@codigoitem", If(codigoitem, String.Empty))
            Dim objAdaptador As New SqlDataAdapter(objConsulta)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
            objConexao.Close()

            If objDt.Rows.Count = 0 Then
                Return Nothing
            Else
                For Each row As DataRow In objDt.Rows

                    Dim objLista As New ListViewItem
                    objLista.Text = row("codigo").ToString
                    objLista.SubItems.Add(row("datacadastro").ToString)
                    objLista.SubItems.Add(row("codigoitem").ToString)
                    objLista.SubItems.Add(row("nome").ToString)
                    objLista.SubItems.Add(row("email").ToString)
                    objLista.SubItems.Add(row("ddd").ToString)
                    objLista.SubItems.Add(row("telefone").ToString)

                    ' The Return inside the loop means only the first row is ever converted.
                    Return objLista
                Next
            End If
            Return Nothing
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Retornar dados de solicitacoe..."
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Appends one item per row to the given ListView, using the same column layout as
    ''' retornadadossolicitacoes. Existing items are not cleared, so calling it twice lists each row
    ''' twice. On error, any items already added stay and the status label is set.
    ''' </summary>
    Public Sub retornalistadesolicitacoes(listasolicitacoes As ListView)
        Dim objDt As New DataTable
        Dim objDs As New DataSet
        Try

            Dim strInstrucao As String = "SELECT * FROM solicitacoes"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim objAdaptador As New SqlDataAdapter(objCommand)
            objAdaptador.Fill(objDs)
            objDt = objDs.Tables(0)
            objConexao.Close()

            If objDt.Rows.Count = 0 Then
                ' An empty table leaves the list untouched.
                Exit Sub
            Else
                For Each row As DataRow In objDt.Rows

                    Dim objLista As New ListViewItem
                    objLista.Text = row("codigo").ToString
                    objLista.SubItems.Add(row("datacadastro").ToString)
                    objLista.SubItems.Add(row("codigoitem").ToString)
                    objLista.SubItems.Add(row("nome").ToString)
                    objLista.SubItems.Add(row("email").ToString)
                    objLista.SubItems.Add(row("ddd").ToString)
                    objLista.SubItems.Add(row("telefone").ToString)

                    listasolicitacoes.Items.Add(objLista)
                Next
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Retornar dados de solicitacoe..."

        End Try
    End Sub
End Class
