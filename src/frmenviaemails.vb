''' <summary>
''' Tela de envio de e-mails: mensagem, lista de destinatários, servidor e andamento do envio.
''' </summary>
Public Class frmenviaemails

    Public Sub JanelaEnviaEmails()
        Me.Show()
        carregalistasgravadas(combonomelista)
    End Sub

    Public Sub Carregaemailsdalista()
        carregalistaemails(combonomelista.Text, listaemails, "", True)
    End Sub
End Class
