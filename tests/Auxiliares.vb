Imports System.IO

' Ajudas dos testes: esperar com a fila de mensagens andando, e recomeçar config.ini.
Module Auxiliares
    ' As instâncias padrão das telas do programa (frmprincipal, frmcadastroemails...).
    Public ReadOnly Property Telas As Global.BuscaEmails.My.MyProject.MyForms
        Get
            Return Global.BuscaEmails.My.MyProject.Forms
        End Get
    End Property

    Public Function Espera(condicao As Func(Of Boolean), Optional segundos As Integer = 20) As Boolean
        Dim limite As DateTime = Now.AddSeconds(segundos)
        While Not condicao() AndAlso Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condicao()
    End Function

    Public Sub ConfigNova()
        Dim arquivo As String = App_Path() & "config.ini"
        If File.Exists(arquivo) Then File.Delete(arquivo)
    End Sub

    ' Abre a tela de entrada, como o programa começa, e espera que ela se feche.
    Public Sub Inicia()
        Dim entrada As New frmtelaentrada
        entrada.Show()
        Assert.True(Espera(Function() entrada.IsDisposed))
    End Sub
End Module
