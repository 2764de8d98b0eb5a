Imports System.Net.Mail
Module funcoescadastrodisparos
   ''' <summary>
   ''' Records the address with a count of zero, using the same GravardisparoJanelaExterna call as
   ''' CriaDisparoComQuantidadeEmail, and returns that call's Boolean unchanged.
   ''' </summary>
   Public Function CriaDisparoZeradoEmail(ByVal email As String) As Boolean
        Dim dplocal As New Dadosdisparos
        Return dplocal.GravardisparoJanelaExterna (email,0)
    End Function
    Public Function CriaDisparoComQuantidadeEmail(ByVal email As String, ByVal qtd As Integer) As Boolean
        Dim dplocal As New Dadosdisparos
        Return dplocal.GravardisparoJanelaExterna(email, qtd)
    End Function


    ''' <summary>
    ''' Passes -1 as the amount to adicionardisparosaoemail rather than calling a separate delete,
    ''' and returns that call's Boolean.
    ''' </summary>
    Public Function RemoveDisparodoemail(ByVal email As String) As Boolean
        Dim dplocal As New Dadosdisparos
        Return dplocal.adicionardisparosaoemail(email, -1)
    End Function
End Module
