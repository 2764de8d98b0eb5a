Imports System.Data.SqlClient
''' <summary>
''' Every method shares the single connection and command held in the fields below. Each method
''' opens the connection, runs one statement and closes it again, also when it fails, so calls
''' must run one at a time; on the paths that have no Catch, an exception reaches the caller.
''' </summary>
Public Class Dadosemails
#Region "Variaveis e Propriedades"
    ''' <summary>
    ''' Holds the SQL text of whichever method ran last. Each method overwrites it before copying it
    ''' into objCommand.CommandText.
    ''' </summary>
    Public strInstrucao As String = String.Empty
    Public objConexao As New SqlConnection(funcoesgerais.strConexaobasesdedados())
    ''' <summary>
    ''' The command is built with an empty text. Each method sets CommandText and Connection before
    ''' it runs, so the statement given here is never executed.
    ''' </summary>
    Public objCommand As New SqlCommand(strInstrucao, objConexao)
#End Region
    ''' <summary>
    ''' Carries one row of the emails table. Gravaremail sends its ten fields positionally, so their
    ''' order codigo, datacadastro, email, responsavel, palavras, tipobusca, removido, status, cep,
    ''' telefone must match the table's column order.
    ''' </summary>
    Public Class emailsObj
        Public codigo As Integer = 0
        Public datacadastro As String = String.Empty
        Public email As String = String.Empty
        Public responsavel As String = String.Empty
        Public palavras As String = String.Empty
        Public tipobusca As Integer
        Public removido As Integer
        Public status As Integer
        Public cep As String
        Public telefone As String
    End Class
    ''' <summary>
    ''' Marks every row with this address as status 2. preenchelistaemailsporbusca hides rows with
    ''' that status, so this removes the contact from the filled list without deleting it. There is
    ''' no Catch, and it returns True whenever no exception is thrown.
    ''' </summary>
    Public Function alterastatusemailservidorprincipal(email As String) As Boolean
        strInstrucao = "UPDATE emails Set status = 2 WHERE email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@email", email)
        objCommand.Parameters.AddWithValue("@status", 2)
        objConexao.Open()
        Try
            objCommand.ExecuteNonQuery()
        Finally
            objConexao.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Deletes every row whose email matches exactly, not just one. Any failure returns False and
    ''' leaves the status label unchanged.
    ''' </summary>
    Public Function ExcluiremailViaemail(email As String) As Boolean
        Try
            strInstrucao = "DELETE FROM emails WHERE email = @email"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@email", email)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Overwrites all nine data columns of the row whose codigo matches. It returns True even when
    ''' no row has that codigo, because the affected-row count from ExecuteNonQuery is ignored.
    ''' </summary>
    Public Function Atualizaremail(emails As emailsObj) As Boolean
        Try
            strInstrucao = "UPDATE emails SET datacadastro = @datacadastro , email = @email , responsavel = @responsavel,  palavras = @palavras, tipobusca = @tipobusca, removido = @removido , status = @status , cep = @cep , telefone = @telefone Where codigo = @codigo"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", emails.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", emails.datacadastro)
            objCommand.Parameters.AddWithValue("@email", emails.email)
            objCommand.Parameters.AddWithValue("@responsavel", emails.responsavel)
            objCommand.Parameters.AddWithValue("@palavras", emails.palavras)
            objCommand.Parameters.AddWithValue("@tipobusca", emails.tipobusca)
            objCommand.Parameters.AddWithValue("@removido", emails.removido)
            objCommand.Parameters.AddWithValue("@status", emails.status)
            objCommand.Parameters.AddWithValue("@cep", emails.cep)
            objCommand.Parameters.AddWithValue("@telefone", emails.telefone)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Atualizar email.."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns only codigo and email for every row. On failure it returns Nothing, so callers must
    ''' check for it before using the table.
    ''' </summary>
    Public Function Consultaremails() As DataTable
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Try
            strInstrucao = "SELECT codigo, email FROM emails"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            ' The adapter uses the shared command as it stands. The connection is already open, so
            ' Fill leaves it open and the Close below still applies.
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            Return objDataTable
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Consultar Parâmetros..."
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Deletes by key with no Catch, so a database error reaches the caller as an exception.
    ''' </summary>
    Public Sub Excluiremail(codigo As Integer)
        strInstrucao = "DELETE FROM emails WHERE codigo = @codigo"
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
    ''' Builds a row from loose values and delegates to Gravaremail. The caller supplies the key,
    ''' normally from retornanovocodigoemails.
    ''' </summary>
    Public Function GravaremailJanelaExterna(novocodigo As Integer, email As String, responsavel As String, palavras As String, tipobusca As Integer, removido As Boolean, status As Integer, cep As String, telefone As String) As Boolean
        Dim dataservidor = Now()
        If Not (IsDate(dataservidor)) Then dataservidor = Now()
        Dim emails As New emailsObj
        emails.codigo = novocodigo
        ' The registration date is stored as text from the local clock, for example "07/03/2024"
        ' for 7 March, and not as a date value.
        emails.datacadastro = Format(dataservidor, "dd/MM/yyyy")
        emails.email = email
        emails.responsavel = responsavel
        emails.palavras = palavras
        emails.tipobusca = tipobusca
        ' The Boolean is converted into the Integer field by Visual Basic rules, so True is stored
        ' as -1 and False as 0.
        emails.removido = removido
        emails.status = status
        emails.cep = cep
        emails.telefone = telefone
        Return Gravaremail(emails)
    End Function
    ''' <summary>
    ''' Computes the next key as the highest codigo plus one. For example, a maximum of 41 gives 42.
    ''' </summary>
    Public Function retornanovocodigoemails() As Integer
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Dim retorno As String = "0"
        strInstrucao = "SELECT max(codigo) FROM emails"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
        Finally
            objConexao.Close()
        End Try
        ' MAX always returns exactly one row. On an empty table its value is DBNull, which
        ' ToString turns into "".
        If objDataTable.Rows.Count > 0 Then
            For Each objDataRow As DataRow In objDataTable.Rows
                retorno = objDataRow(0).ToString
            Next
        End If
        Dim novocodigo As Integer = 0
        ' When the text is blank or not numeric, novocodigo stays 0, so an empty table yields 1.
        If retorno <> "" And IsNumeric(retorno) Then novocodigo = retorno
        novocodigo += 1
        Return novocodigo
    End Function
    ''' <summary>
    ''' Reads the database server's clock and shifts it by ajuste minutes. For example, -180 returns
    ''' the server time three hours earlier.
    ''' </summary>
    Public Function BuscaHoraServidor(ajuste As Double) As DateTime
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Dim retorno As String
        Dim objdatetime As DateTime
        Try
            strInstrucao = "SELECT GETDATE()"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            Dim objDataRow As DataRow = objDataTable.Rows(0)
            retorno = objDataRow(0).ToString
            ' The server value goes through its local string form and back through CDate, so the
            ' parse depends on the machine's culture settings.
            objdatetime = CDate(retorno)
            If ajuste = 0 Then Return objdatetime
            Return objdatetime.AddMinutes(ajuste)
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Não foi Possível Recuperar Horário do Servresponsavelor... Verifique sua Conexão...  "
            ' Nothing in a DateTime function yields the default DateTime (midnight, 1 January of
            ' year 1), not a null. Callers can only detect the failure by comparing with that
            ' value.
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The INSERT has no column list, so the ten parameters map to table columns by position. The
    ''' table must have exactly these columns in this order.
    ''' </summary>
    Public Function Gravaremail(emails As emailsObj) As Boolean
        Try
            strInstrucao = "INSERT INTO emails VALUES(@codigo,  @datacadastro, @email , @responsavel,    @palavras, @tipobusca , @removido , @status, @cep , @telefone )"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", emails.codigo)
            objCommand.Parameters.AddWithValue("@datacadastro", emails.datacadastro)
            objCommand.Parameters.AddWithValue("@email", emails.email)
            objCommand.Parameters.AddWithValue("@responsavel", emails.responsavel)
            objCommand.Parameters.AddWithValue("@palavras", emails.palavras)
            objCommand.Parameters.AddWithValue("@tipobusca", emails.tipobusca)
            objCommand.Parameters.AddWithValue("@removido", emails.removido)
            objCommand.Parameters.AddWithValue("@status", emails.status)
            objCommand.Parameters.AddWithValue("@cep", emails.cep)
            objCommand.Parameters.AddWithValue("@telefone", emails.telefone)
            objConexao.Open()
            objCommand.ExecuteNonQuery()
            objConexao.Close()
            Return True
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Gravar email..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True when any row has this codigo. A Nothing code is sent as an empty string. Errors
    ''' also return False, so a failure looks the same as "not found".
    ''' </summary>
    Public Function verificasecodigoemailsexiste(codigoemail As String) As Boolean
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Try
            Dim obSqlCom As String = "SELECT codigo FROM emails where codigo = @codigo"
            objCommand.CommandText = obSqlCom
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@codigo", If(codigoemail, ""))
            objConexao.Open()
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            If objDataTable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar Codigo email..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the memo02 column of the matching row and returns it after passing it through
    ''' Crypto.Decrypt. No matching row, or a table without memo02, gives "".
    ''' </summary>
    Public Function retornamemo02emails(codigoemail As String) As String
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Dim memo02 As String = ""
        strInstrucao = "SELECT * FROM emails where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", If(codigoemail, ""))
        objConexao.Open()
        Try
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If objDataTable.Rows.Count = 0 OrElse Not objDataTable.Columns.Contains("memo02") Then
            Return ""
        Else
            ' codigo is looked up by equality, but if several rows match, the value from the last
            ' row read wins.
            For Each obDataRow As DataRow In objDataTable.Rows
                memo02 = obDataRow("memo02").ToString
            Next
            Return Crypto.Decrypt(memo02)
        End If
    End Function
    ''' <summary>
    ''' A code whose first character is "I" is answered without querying. For example, "I15" returns
    ''' "email INTERNO COD.I15". Any other code returns the stored address, or "" when no row
    ''' matches.
    ''' </summary>
    Public Function retornaemailemails(codigoemail As String) As String
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Dim email As String = ""
        If Left(codigoemail, 1) = "I" Then Return "email INTERNO COD." & codigoemail
        strInstrucao = "SELECT * FROM emails where codigo = @codigo"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@codigo", If(codigoemail, ""))
        objConexao.Open()
        Try
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If objDataTable.Rows.Count = 0 Then
            Return ""
        Else
            ' With several matching rows, the address from the last row read is returned.
            For Each obDataRow As DataRow In objDataTable.Rows
                email = obDataRow("email").ToString
            Next
            Return email
        End If
    End Function


    ''' <summary>
    ''' Looks up the keywords stored for an address after trimming surrounding spaces. A Nothing
    ''' argument throws on Trim, and there is no Catch for it.
    ''' </summary>
    Public Function retornapalavrasemail(email As String) As String
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Dim palavras As String = ""
        strInstrucao = "SELECT * FROM emails where email = @email"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@email", email.Trim)
        objConexao.Open()
        Try
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If objDataTable.Rows.Count = 0 Then
            Return ""
        Else
            ' An address can appear in several rows, and only the keywords of the last row read
            ' are returned.
            For Each obDataRow As DataRow In objDataTable.Rows
                palavras = obDataRow("palavras").ToString
            Next
            Return palavras
        End If
    End Function
    ''' <summary>
    ''' Checks for an exact match on all three values together. Nothing values become "", and an
    ''' equality test against "" never matches a NULL column, so such rows count as absent.
    ''' </summary>
    Public Function verificaseemaileresponsavelexistemnoservidor(responsavel As String, email As String, palavras As String) As Boolean
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Try
            Dim obSqlCom As String = "SELECT codigo FROM emails where responsavel = @responsavel AND email = @email AND palavras = @palavras"
            objCommand.CommandText = obSqlCom
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@responsavel", If(responsavel, ""))
            objCommand.Parameters.AddWithValue("@email", If(email, ""))
            objCommand.Parameters.AddWithValue("@palavras", If(palavras, ""))
            objConexao.Open()
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            If objDataTable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar registro de email no Servresponsavelor..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the exact address appears in at least one row. Errors are reported on the
    ''' status label and also return False.
    ''' </summary>
    Public Function verificaseemailsexiste(email As String) As Boolean
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Try
            Dim obSqlCom As String = "SELECT codigo FROM emails where email = @email"
            objCommand.CommandText = obSqlCom
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@email", If(email, ""))
            objConexao.Open()
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            If objDataTable.Rows.Count = 0 Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Verificar existencia de email..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fills the combo with each distinct non-empty keyword string, in order of first appearance.
    ''' Items are appended, so any existing entries stay.
    ''' </summary>
    Public Function carregalistadepalavras(comboseguimento As ComboBox) As Boolean
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Try
            Dim palavras As String = ""
            strInstrucao = "SELECT palavras FROM emails"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            If objDataTable.Rows.Count = 0 Then
                Return False
            Else
                ' An off-screen ListView serves only as the collection of keywords already seen.
                ' Each new value is compared with every item in it, so the work grows with the
                ' square of the row count.
                Dim lista As New ListView
                For Each objDataRow As DataRow In objDataTable.Rows
                    palavras = objDataRow("palavras").ToString
                    palavras = palavras.Trim
                    Dim incluir As Boolean = True
                    ' Values are compared after trimming and are case-sensitive. For example, rows
                    ' "loja", " loja ", "" and "bar" give "loja" and "bar".
                    For i = 0 To lista.Items.Count - 1
                        If palavras <> "" Then
                            If lista.Items(i).Text.Trim = palavras Then
                                incluir = False
                                Exit For
                            End If
                        End If
                    Next
                    If incluir And palavras <> "" Then
                        lista.Items.Add(palavras)
                    End If
                Next
                For i = 0 To lista.Items.Count - 1
                    comboseguimento.Items.Add(lista.Items(i).Text)
                Next
                ' The first keyword is preselected whenever the combo ends up with at least one
                ' item.
                If comboseguimento.Items.Count > 0 Then comboseguimento.SelectedIndex = 0
                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Carregar Lista de Buscas...Verifique sua Conexão..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Appends to the given ListView every row whose address contains the trimmed search text.
    ''' Because this is LIKE, any % or _ typed by the user acts as a wildcard.
    ''' </summary>
    Public Sub localizaremailsporparte(listaemails As ListView, busca As String)
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Try
            strInstrucao = "SELECT * FROM emails Where email LIKE '%' + @busca + '%'"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objCommand.Parameters.Clear()
            objCommand.Parameters.AddWithValue("@busca", busca.Trim)
            objConexao.Open()
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            ' No match leaves the list untouched. Errors, including a Nothing search text failing
            ' on Trim, only set the status label.
            If objDataTable.Rows.Count = 0 Then
                Return
            Else
                For Each objDataRow As DataRow In objDataTable.Rows
                    Dim item As New ListViewItem
                    ' Columns are read by position: 0 to 5 are codigo, datacadastro, email,
                    ' responsavel, palavras and tipobusca, following the column order Gravaremail
                    ' inserts.
                    item.Text = objDataRow(0).ToString
                    item.SubItems.Add(objDataRow(1).ToString)
                    item.SubItems.Add(objDataRow(2).ToString)
                    item.SubItems.Add(objDataRow(3).ToString)
                    item.SubItems.Add(objDataRow(4).ToString)
                    item.SubItems.Add(objDataRow(5).ToString)
                    listaemails.Items.Add(item)
                Next
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Carregar Lista de Seguimentos...Verifique sua Conexão..."
        End Try
    End Sub
    ''' <summary>
    ''' Does the same distinct-keyword collection as carregalistadepalavras, but appends the results
    ''' to a ListView and selects nothing.
    ''' </summary>
    Public Function carregalistadeseguimentos(listaseguimentos As ListView) As Boolean
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Try
            Dim seguimento As String = ""
            strInstrucao = "SELECT palavras FROM emails"
            objCommand.CommandText = strInstrucao
            objCommand.Connection = objConexao
            objConexao.Open()
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
            objConexao.Close()
            If objDataTable.Rows.Count = 0 Then
                Return False
            Else
                Dim lista As New ListView
                For Each objDataRow As DataRow In objDataTable.Rows
                    seguimento = objDataRow("palavras").ToString
                    seguimento = seguimento.Trim
                    Dim incluir As Boolean = True
                    For i = 0 To lista.Items.Count - 1
                        If seguimento <> "" Then
                            If lista.Items(i).Text.Trim = seguimento Then
                                incluir = False
                                Exit For
                            End If
                        End If
                    Next
                    If incluir And seguimento <> "" Then
                        lista.Items.Add(seguimento)
                    End If
                Next
                For i = 0 To lista.Items.Count - 1
                    listaseguimentos.Items.Add(lista.Items(i).Text)
                Next
                Return True
            End If
        Catch ex As Exception
            objConexao.Close()
            frmprincipal.statusservidor.Text = "Erro ao Carregar Lista de Seguimentos...Verifique sua Conexão..."
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Counts rows whose keywords contain the search text, including status 2 rows that
    ''' preenchelistaemailsporbusca hides. A Nothing search becomes "", which turns the pattern into
    ''' '%%' and counts every row with non-NULL keywords.
    ''' </summary>
    Public Function verificaqtdemailsporbusca(busca As String) As Integer
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        strInstrucao = "SELECT codigo FROM emails where palavras LIKE '%' + @busca + '%'"
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objCommand.Parameters.Clear()
        objCommand.Parameters.AddWithValue("@busca", If(busca, ""))
        objConexao.Open()
        Try
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
        Finally
            objConexao.Close()
        End Try
        Return objDataTable.Rows.Count
    End Function
    ''' <summary>
    ''' Appends matching rows whose status is not 2, numbered from 1. It stops after total items
    ''' when total is positive. There is no Catch, so database errors and a Nothing search reach the
    ''' caller.
    ''' </summary>
    Public Function preenchelistaemailsporbusca(busca As String, listaemails As ListView, total As Integer) As Boolean
        Dim objDataTable As New DataTable
        Dim objDataSet As New DataSet
        Dim valor As Integer = 1
        ' Parameters are cleared before the branch, so the unfiltered query below carries none
        ' left over from an earlier call.
        objCommand.Parameters.Clear()
        ' A blank search, once trimmed, skips the keyword filter and lists every row whose status
        ' is not 2.
        If busca.Trim <> "" Then
            strInstrucao = "SELECT * FROM emails where palavras LIKE '%' + @busca + '%' AND status <>'2'"
            objCommand.Parameters.AddWithValue("@busca", busca.Trim)
        Else
            strInstrucao = "SELECT * FROM emails WHERE status <>'2'"
        End If
        objCommand.CommandText = strInstrucao
        objCommand.Connection = objConexao
        objConexao.Open()
        Try
            Dim objDataAdapter As New SqlDataAdapter(objCommand)
            objDataAdapter.Fill(objDataSet)
            objDataTable = objDataSet.Tables(0)
        Finally
            objConexao.Close()
        End Try
        If objDataTable.Rows.Count = 0 Then
            Return False
        Else
            For Each objDataRow As DataRow In objDataTable.Rows
                Dim item As New ListViewItem
                item.Text = valor
                item.SubItems.Add(objDataRow("email").ToString)
                item.SubItems.Add(objDataRow("responsavel").ToString)
                item.SubItems.Add(objDataRow("palavras").ToString)
                ' This column shows today's local date, not the stored datacadastro.
                item.SubItems.Add(Format(Now, "dd/MM/yyyy"))
                item.SubItems.Add(objDataRow("status").ToString)
                item.SubItems.Add(objDataRow("cep").ToString)
                item.SubItems.Add(objDataRow("telefone").ToString)
                listaemails.Items.Add(item)
                valor += 1
                ' For example, with total = 3, valor becomes 4 after the third item is added, and
                ' the method returns. A total of 0 or less lists every row.
                If total > 0 Then
                    If valor > total Then Return True
                End If
            Next
            Return True
        End If
    End Function
End Class
