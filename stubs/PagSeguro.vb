' Stand-in do serviço de pagamentos Uol.PagSeguro (serviço de cobrança, não reconstruído).
' Só os membros que frmpaginaweb chama. Nenhum pagamento acontece: toda transação fica
' "aguardando pagamento" (status 1), salvo quando a própria chamada de um teste define outro
' status em Transaction.StatusDefinidos.
Namespace Global.Uol.PagSeguro.Domain
    Public Class AccountCredentials
        Public Sub New(email As String, token As String)
        End Sub
    End Class

    Public Class Phone
        Public AreaCode As String, Number As String
    End Class

    Public Class Sender
        Public Name As String, Email As String, Phone As Phone
        Public Sub New(name As String, email As String, phone As Phone)
            Me.Name = name
            Me.Email = email
            Me.Phone = phone
        End Sub
    End Class

    Public Class Item
        Public Id As String, Description As String, Quantity As Integer, Amount As Decimal
        Public Sub New(id As String, description As String, quantity As Integer, amount As Decimal)
            Me.Id = id
            Me.Description = description
            Me.Quantity = quantity
            Me.Amount = amount
        End Sub
    End Class

    Public Class Transaction
        Public Shared ReadOnly StatusDefinidos As New Dictionary(Of String, Integer)
        Public TransactionStatus As Integer = 1
        Public Sub New(code As String)
            If StatusDefinidos.ContainsKey(code) Then TransactionStatus = StatusDefinidos(code)
        End Sub
    End Class

    Public Class PaymentRequest
        Public Sender As Sender
        Public Items As New List(Of Item)
        ''' <summary>
        ''' Gera o código da transação e devolve o endereço de uma página local que o mostra em
        ''' &lt;dd id="transactionCode"&gt;, como a página de pagamento o mostraria.
        ''' </summary>
        Public Function Register(credentials As AccountCredentials) As Uri
            Dim codigo As String = Guid.NewGuid().ToString("N").ToUpper()
            Dim pagina As String = IO.Path.Combine(IO.Path.GetTempPath(), "pagseguro_" & codigo & ".html")
            IO.File.WriteAllText(pagina, "<html><body><dl><dt>Código</dt><dd id=""transactionCode"">" & codigo & "</dd></dl></body></html>")
            Return New Uri(pagina)
        End Function
    End Class
End Namespace

Namespace Global.Uol.PagSeguro.Resources
    Public Class EnvironmentConfiguration
        Public Shared Sub ChangeEnvironment(sandbox As Boolean)
        End Sub
    End Class

    Public Class PagSeguroConfiguration
        Public Shared Function Credentials(sandbox As Boolean) As Domain.AccountCredentials
            Return New Domain.AccountCredentials("", "")
        End Function
    End Class
End Namespace

Namespace Global.Uol.PagSeguro.Service
    Public Class NotificationService
        Public Shared Function CheckTransaction(credentials As Domain.AccountCredentials, notificationCode As String) As Domain.Transaction
            Return New Domain.Transaction(notificationCode)
        End Function
    End Class

    Public Class TransactionSearchService
        Public Shared Function SearchByCode(credentials As Domain.AccountCredentials, transactionCode As String) As Domain.Transaction
            Return New Domain.Transaction(transactionCode)
        End Function
    End Class
End Namespace
