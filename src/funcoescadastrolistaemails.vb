Imports System.Security.Cryptography
Imports System.Xml.Serialization
Module funcoescadastrolistaemails

    ''' <summary>
    ''' Each call builds its own Dadosemails and returns its Boolean as is; the record is picked by
    ''' the address text, not by a key.
    ''' </summary>
    Public Function removeemaildoservidorprincipal(ByVal destinatario As String) As Boolean
        Dim dpl As New Dadosemails
        Return dpl.ExcluiremailViaemail(destinatario)
    End Function

    ''' <summary>
    ''' Passes the address through unchanged to the method of the same name on Dadosemails.
    ''' </summary>
    Public Function alterastatusemailservidorprincipal(ByVal emailremover As String) As Boolean
        Dim dpl As New Dadosemails
        Return dpl.alterastatusemailservidorprincipal(emailremover)
    End Function

End Module
