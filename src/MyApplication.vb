Namespace My
    ' Início: a tela de entrada abre a janela principal e se fecha; o programa termina quando a
    ' última janela fecha.
    Partial Friend Class MyApplication
        Public Sub New()
            MyBase.New(ApplicationServices.AuthenticationMode.Windows)
            Me.ShutDownStyle = ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BuscaEmails.frmtelaentrada
        End Sub
    End Class
End Namespace
