''' <summary>
''' Janela principal: a barra de ferramentas abre cada tela (que a esconde enquanto aberta), a barra
''' de status mostra o andamento, e o painel de busca procura e-mails no servidor por seguimento.
''' </summary>
Public Class frmprincipal
    Dim classebuscaemail As New Dadosemails

    Private Sub frmprincipal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        classebuscaemail.carregalistadepalavras(comboseguimento)
    End Sub

    Public Sub JanelacadastroEmails()
        barraprincipal.Visible = False
        frmcadastroemails.Show()
        frmcadastroemails.Janelacadastremails()
    End Sub

    ''' <summary>
    ''' Busca de e-mails no servidor: só com o pacote 0002 ativado; sem ele abre a compra de pacote.
    ''' </summary>
    Public Sub JanelaBuscaEmails()
        If pacotebuscaativado = False Then
            MsgBox("Para Buscar E-mails é necessário o pacote ""Habilitar Buscas de E-mails""!", MsgBoxStyle.Information, nomeaplicativo)
            JanelacadastroEmails()
            frmcadastroemails.Comprapacoteemails()
            Exit Sub
        End If
        Show()
        barraprincipal.Visible = False
        framebuscaemails.Visible = True
        comboseguimento.Focus()
    End Sub

    Public Sub criaremail()
        barraprincipal.Visible = False
        frmenviaemails.JanelaEnviaEmails()
    End Sub

    Private Sub cmdbusca_Click(sender As Object, e As EventArgs) Handles cmdbusca.Click
        listabusca.Items.Clear()
        classebuscaemail.preenchelistaemailsporbusca(comboseguimento.Text, listabusca, 0)
        lbltotalbusca.Text = listabusca.Items.Count
        statusservidor.Text = "E-mails Encontrados: " & listabusca.Items.Count
    End Sub

    Private Sub cmdsalvabusca_Click(sender As Object, e As EventArgs) Handles cmdsalvabusca.Click
        If listabusca.Items.Count = 0 Then
            MsgBox("Não há E-mails na Lista!", MsgBoxStyle.Information, nomeaplicativo)
            Exit Sub
        End If
        Dim resposta As String = InputBox("Entre com Nome para Lista Gerada", nomeaplicativo, "BuscaEmails_" & Format(Now, "ddMMyyyyHHmm"))
        If resposta <> "" Then salvalistaemailsxml(resposta, False, listabusca)
    End Sub

    Private Sub cmdsaibusca_Click(sender As Object, e As EventArgs) Handles cmdsaibusca.Click
        framebuscaemails.Visible = False
        barraprincipal.Visible = True
    End Sub

    Private Sub cmdcadastroemails_Click(sender As Object, e As EventArgs) Handles cmdcadastroemails.Click
        JanelacadastroEmails()
    End Sub

    Private Sub cmdimportaemails_Click(sender As Object, e As EventArgs) Handles cmdimportaemails.Click
        barraprincipal.Visible = False
        frmcadastroemails.Show()
        frmcadastroemails.Janelaimportaemails()
    End Sub

    Private Sub cmdbuscaemails_Click(sender As Object, e As EventArgs) Handles cmdbuscaemails.Click
        JanelaBuscaEmails()
    End Sub

    Private Sub cmdenviaemails_Click(sender As Object, e As EventArgs) Handles cmdenviaemails.Click
        criaremail()
    End Sub

    Private Sub cmdservidores_Click(sender As Object, e As EventArgs) Handles cmdservidores.Click
        barraprincipal.Visible = False
        frmcadastroservidores.Show()
        frmcadastroservidores.Janelacadastroservidores()
    End Sub

    Private Sub cmdconfiguracoes_Click(sender As Object, e As EventArgs) Handles cmdconfiguracoes.Click
        barraprincipal.Visible = False
        frmconfiguracoes.Show()
    End Sub

    ' A tela Sobre é uma caixa de diálogo que fecha sem mostrar a barra de novo: a barra fica visível.
    Private Sub cmdatualizasistema_Click(sender As Object, e As EventArgs) Handles cmdatualizasistema.Click
        frmabout.Show()
        frmabout.janelaatualizasistema()
    End Sub

    Private Sub cmdsobre_Click(sender As Object, e As EventArgs) Handles cmdsobre.Click
        frmabout.Show()
    End Sub

    Private Sub cmdsair_Click(sender As Object, e As EventArgs) Handles cmdsair.Click
        Application.Exit()
    End Sub
End Class
