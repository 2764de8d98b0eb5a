Imports Uol.PagSeguro.Domain
Imports Uol.PagSeguro.Service
Imports Uol.PagSeguro.Resources
Imports System.Net.Http

Public Class frmpaginaweb
    ''' <summary>
    ''' Account credentials that AdquirirPacote uses to register payment requests and
    ''' retornastatustransacao uses to look up transactions.
    ''' </summary>
    Public credenciais As New AccountCredentials("vendas@loja.example", "PAGSEGURO_TOKEN_PLACEHOLDER")


    ''' <summary>
    ''' Runs after every page load in the browser. It takes the transaction code out of the raw
    ''' HTML, passes it to frmcadastroemails with the value, and runs the follow-up for the
    ''' purchased item. If the page has no transaction-code marker, nothing happens.
    ''' </summary>
    Private Sub paginaweb_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles paginaweb.DocumentCompleted
        Dim posicao As Integer
        Dim str As String
        ' InStr is 1-based. The marker is 25 characters long, so posicao + 25 is the first
        ' character of the code. For example, if the marker is at 100 and "</dd>" is at 140, Mid
        ' reads 140 - 100 - 25 = 15 characters, starting at 125.
        posicao = InStr(Me.paginaweb.DocumentText, "<dd id=""transactionCode"">")
        If posicao > 0 Then
            Dim posicaofinal As Integer
            posicaofinal = InStr(posicao + 25, paginaweb.DocumentText, "</dd>")
            Dim idtransacao As String
            idtransacao = Mid(paginaweb.DocumentText, posicao + 25, posicaofinal - posicao - 25)

            frmcadastroemails.lblid.Text = idtransacao
            frmcadastroemails.lblvalor.Text = lblvalor.Text
            frmcadastroemails.cmdstatus.Enabled = True

            ' This marker is 24 characters long. The offset of 25 skips one more character after
            ' it, and the read stops just before the next double quote followed by a semicolon.
            posicao = InStr(Me.paginaweb.DocumentText, "omtrPageMetrics.login = ")
            If posicao > 0 Then
                posicaofinal = InStr(posicao + 25, paginaweb.DocumentText, Chr(34) & ";")
                str = Mid(paginaweb.DocumentText, posicao + 25, posicaofinal - posicao - 25)
                frmcadastroemails.lblemailcliente.Text = str
            End If

            ' The item code is the one AdquirirPacote stored in lblcoditem. Each group of codes
            ' calls a different routine, and any other code gets no follow-up. The e-mail passed
            ' here is this form's own lblemailcliente, filled from the buyer data, not the one
            ' read from the page above.
            Select Case lblcoditem.Text
                Case "0001"
                    GerarinformacoescomIdtransacaorealizada1(idtransacao, lblemailcliente.Text, lblcoditem.Text, 1, lblvalor.Text, "R$")
                Case "0002"
                    GerarinformacoescomIdtransacaorealizada(idtransacao, lblemailcliente.Text, lblcoditem.Text, 1, lblvalor.Text, "R$")
                Case "0003", "0004", "0005"
                    GerarinformacoescomIdtransacaorealizada3(idtransacao, lblemailcliente.Text, lblcoditem.Text, 1, lblvalor.Text, "R$")
                    frmprincipal.JanelacadastroEmails()
                    frmcadastroemails.Abreaguardapagamento(idtransacao, lblemailcliente.Text, lblcoditem.Text, lblvalor.Text)

            End Select
        End If


    End Sub
    ''' <summary>
    ''' Stores the item code, value, description and e-mail in this form's labels so the page-load
    ''' handler can use them once payment finishes. It then registers a one-item payment request and
    ''' points the embedded browser at the checkout address that comes back. Returns True on
    ''' success. On any error it reports the problem, closes the form and returns False.
    ''' </summary>
    Public Function AdquirirPacote(ByVal nomecliente As String, ByVal emailcliente As String, ByVal dddtelefonecliente As String, ByVal numerotelefone As String, ByVal codigoitem As String, ByVal descricaopacote As String, ByVal valorpacote As String) As Boolean

        Try
            lblcoditem.Text = codigoitem
            lblvalor.Text = valorpacote
            lblnomeproduto.Text = descricaopacote
            Dim request As New PaymentRequest()
            Dim telefone As New Phone
            lblemailcliente.Text = emailcliente
            telefone.AreaCode = dddtelefonecliente
            telefone.Number = numerotelefone
            request.Sender = New Sender(nomecliente, emailcliente, telefone)

            If IsNothing(request.Sender) Then
                MsgBox("Dados do Comprador Incompletos!", MsgBoxStyle.Information, nomeaplicativo)
                Return False
            End If

            Dim valor As Decimal
            ' Converts the value text implicitly using the current culture. Text that is not
            ' numeric throws here and goes to the Catch block.
            valor = valorpacote
            request.Items.Add(New Item(codigoitem, descricaopacote, 1, valor))

            ' False selects the production environment rather than the sandbox.
            Dim sandbox As Boolean = False
            EnvironmentConfiguration.ChangeEnvironment(sandbox)
            Dim uri As Uri = request.Register(credenciais)
            paginaweb.Url = uri
            Me.Focus()
            Return True
        Catch ex As Exception
            ' A BadRequest error sends frmcadastroemails back to its purchase frame. Any other
            ' error text is copied to the clipboard instead.
            If InStr(Err.Description, "BadRequest") > 0 Then
                MsgBox("Erro ao Requisitar Pagamento!" & vbCr & "1) - Verifique os dados inseridos" & vbCr & "2) - Verifique se está Conectado à Internet", MsgBoxStyle.Information, nomeaplicativo)
                frmcadastroemails.framepaginaweb.Visible = False
                frmcadastroemails.frameadquirepacote.Visible = True
                frmcadastroemails.framecadastroemails.Visible = False

            Else
                Clipboard.SetText(Err.Description)
                frmprincipal.statusservidor.Text = "Erro ao Solicitar Pagamento... PAGSEGURO"
            End If
            ' Both branches end here. This overwrites the status set just above with the first 150
            ' characters of the error.
            frmprincipal.statusservidor.Text = "Erro ao Solicitar Pagamento : " + Mid(Err.Description, 1, 150)
            Me.Close()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Reads the notification type and code. For transaction notifications it fetches the
    ''' transaction through NotificationService. Because the method is Shared, it takes its
    ''' credentials from PagSeguroConfiguration instead of the credenciais field.
    ''' </summary>
    Private Shared Sub RequestExample(Request As HttpMethod)

        Dim sandbox As Boolean = False
        EnvironmentConfiguration.ChangeEnvironment(sandbox)
        Dim credentials As AccountCredentials = PagSeguroConfiguration.Credentials(sandbox)

        Dim notificationType As String = Request.Method("notificationType")
        Dim notificationCode As String = Request.Method("notificationCode")

        If notificationType = "transaction" Then

            Dim transaction As Transaction = NotificationService.CheckTransaction(credentials, notificationCode)

            Dim status As Integer = transaction.TransactionStatus

        End If


    End Sub
    ''' <summary>
    ''' Looks up a transaction by its code with the field credentials and returns its status number.
    ''' Any failure shows the ID in the main status bar and returns 80, so callers must tell 80
    ''' apart from real statuses.
    ''' </summary>
    Function retornastatustransacao(ByVal IDtransacao As String) As Integer
        Dim sandbox As Boolean = False
        Try
            EnvironmentConfiguration.ChangeEnvironment(sandbox)
            Dim transaction As Transaction = TransactionSearchService.SearchByCode(credenciais, IDtransacao)
            Return transaction.TransactionStatus
        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Consultar Status da Transação. Verifique o ID informado: " & IDtransacao
            Return 80
        End Try

    End Function

    Private Sub frmpaginaweb_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub frmpaginaweb_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' A key whose KeyValue is 127 reveals the information panel.
        If e.KeyValue = 127 Then
            frameinformacoes.Visible = True
        End If
    End Sub

    Private Sub frameinformacoes_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles frameinformacoes.Paint

    End Sub

    ''' <summary>
    ''' Hands focus back to the main form when this form loses it.
    ''' </summary>
    Private Sub frmpaginaweb_Leave(sender As Object, e As EventArgs) Handles MyBase.Leave
        frmprincipal.Focus()
    End Sub
End Class
