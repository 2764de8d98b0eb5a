''' <summary>
''' Tela de envio de e-mails: mensagem, lista de destinatários, servidor e andamento do envio, e o
''' painel de aquisição de pacotes de disparos (créditos de envio pelos servidores do aplicativo).
''' </summary>
Public Class frmenviaemails
    Dim classebuscadisparos As New Dadosdisparos
    Dim classebuscaprodutos As New Dadosprodutos
    Dim pausado As Boolean = False
    Dim interrompido As Boolean = False

#Region "ABERTURA E LISTA DE DESTINATARIOS"
    Public Sub JanelaEnviaEmails()
        Me.Show()
        carregalistasgravadas(combonomelista)
        listaservidores.Items.Clear()
        carregalistaservidores(retornacaminhopadrao() & "\servidores.xml", listaservidores, "")
        comboservidor.Items.Clear()
        comboservidores2.Items.Clear()
        For Each servidor As ListViewItem In listaservidores.Items
            comboservidor.Items.Add(servidor.SubItems(1).Text)
            comboservidores2.Items.Add(servidor.SubItems(1).Text)
        Next
        If comboservidor.Items.Count > 0 Then comboservidor.SelectedIndex = 0
        chkignoraerros.Checked = retornaopcaopadrao("06")
        chksomentenaoenviados.Checked = retornaopcaopadrao("07")
        chkignoraspam.Checked = retornaopcaopadrao("08")
        chkincluiresponsavel.Checked = retornaopcaopadrao("09")
        cmdservidoraplicativo_Click(Nothing, Nothing)
        Carregadisparoscliente()
    End Sub

    ''' <summary>
    ''' O cliente que tem disparos fica na licença EM3; mostra o e-mail e os disparos disponíveis.
    ''' </summary>
    Private Sub Carregadisparoscliente()
        Dim emailcliente As String = INI.retornaopcaotextopadrao("EM3")
        If emailcliente <> "" Then emailcliente = Crypto.Decrypt(emailcliente)
        lblemailcliente.Text = emailcliente
        Dim total As String = classebuscadisparos.retornatotaldisparos(emailcliente)
        If total = "" Then total = "0"
        lbltotaldisparos.Text = total
        lbltotaldisparos2.Text = total
    End Sub

    Public Sub Carregaemailsdalista()
        carregalistaemails(combonomelista.Text, listaemails, "", True)
        lbltotallistageral.Text = listaemails.Items.Count
    End Sub

    Private Sub cmdincluiemailnalista_Click(sender As Object, e As EventArgs) Handles cmdincluiemailnalista.Click
        Carregaemailsdalista()
        tabfuncoes.SelectedTab = TabPage3
    End Sub

    ''' <summary>
    ''' As ferramentas da lista ocupam o lugar dos botões de envio enquanto a aba da lista está aberta.
    ''' </summary>
    Private Sub tabfuncoes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabfuncoes.SelectedIndexChanged
        framelistaemails.Visible = (tabfuncoes.SelectedTab Is TabPage3)
        frameemailmarketing.Visible = Not framelistaemails.Visible
    End Sub

    Private Sub cmdadicionaemail_Click(sender As Object, e As EventArgs) Handles cmdadicionaemail.Click
        Dim email As String = InputBox("Digite o E-mail:", nomeaplicativo)
        Dim novoitem As ListViewItem = adicionaitemnalistaemail(email, listaemails, retornanovocodigoemail(combonomelista.Text, listaemails), "", "", "", "")
        If Not IsNothing(novoitem) Then listaemails.Items.Add(novoitem)
        lbltotallistageral.Text = listaemails.Items.Count
    End Sub

    Private Sub cmdremoveemail_Click(sender As Object, e As EventArgs) Handles cmdremoveemail.Click
        For Each item As ListViewItem In listaemails.SelectedItems
            item.Remove()
        Next
        lbltotallistageral.Text = listaemails.Items.Count
    End Sub

    Private Sub listaemails_KeyDown(sender As Object, e As KeyEventArgs) Handles listaemails.KeyDown
        If e.KeyCode = Keys.Delete Then cmdremoveemail.PerformClick()
    End Sub

    Private Sub Removeemailscomstatus(status As String)
        For i As Integer = listaemails.Items.Count - 1 To 0 Step -1
            If listaemails.Items(i).SubItems(5).Text = status Then listaemails.Items(i).Remove()
        Next
        lbltotallistageral.Text = listaemails.Items.Count
    End Sub

    Private Sub cmdremoverecusados_Click(sender As Object, e As EventArgs) Handles cmdremoverecusados.Click
        Removeemailscomstatus("2")
    End Sub

    Private Sub cmdlimpaenviados_Click(sender As Object, e As EventArgs) Handles cmdlimpaenviados.Click
        Removeemailscomstatus("1")
    End Sub

    Private Sub cmdlimpalista_Click(sender As Object, e As EventArgs) Handles cmdlimpalista.Click
        listaemails.Items.Clear()
        lbltotallistageral.Text = "0"
    End Sub

    Private Sub cmdsalvarnovalista_Click(sender As Object, e As EventArgs) Handles cmdsalvarnovalista.Click
        salvalistaemailsxml(combonomelista.Text, True, listaemails)
    End Sub
#End Region

#Region "MENSAGEM, ANEXOS E IMAGENS"
    Private Sub cmnovospam_Click(sender As Object, e As EventArgs) Handles cmnovospam.Click
        txtassunto.Text = ""
        txtmensagem.Text = ""
        listaanexos.Items.Clear()
    End Sub

    ''' <summary>
    ''' O arquivo de mensagem guarda o assunto na primeira linha e o corpo nas seguintes.
    ''' </summary>
    Private Sub cmdsalvaspam_Click(sender As Object, e As EventArgs) Handles cmdsalvaspam.Click
        Dim salvar As New SaveFileDialog With {.Title = "Salvar E-mail Marketing", .Filter = "E-mail Marketing (*.txt)|*.txt|Todos os Arquivos (*.*)|*.*"}
        If salvar.ShowDialog() <> DialogResult.OK Then Exit Sub
        IO.File.WriteAllText(salvar.FileName, txtassunto.Text & vbCrLf & txtmensagem.Text)
        frmprincipal.statusservidor.Text = "E-mail Gravado com Sucesso: " & salvar.FileName
    End Sub

    Private Sub cmdabrespam_Click(sender As Object, e As EventArgs) Handles cmdabrespam.Click
        Dim abrir As New OpenFileDialog With {.Title = "Abrir E-mail Marketing", .Filter = "E-mail Marketing (*.txt)|*.txt|Todos os Arquivos (*.*)|*.*"}
        If abrir.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim texto As String = IO.File.ReadAllText(abrir.FileName)
        Dim quebra As Integer = texto.IndexOf(vbCrLf)
        If quebra < 0 Then quebra = texto.Length
        txtassunto.Text = texto.Substring(0, quebra)
        txtmensagem.Text = Mid(texto, quebra + 3)
    End Sub

    Private Sub cmdadicionar_Click(sender As Object, e As EventArgs) Handles cmdadicionar.Click
        Dim abrir As New OpenFileDialog With {.Title = "Selecione o Arquivo para Anexar"}
        If abrir.ShowDialog() <> DialogResult.OK Then Exit Sub
        If verificasearquivoexistenalista(listaanexos, abrir.FileName) Then
            MsgBox("Arquivo já Anexado!" & vbCr & abrir.FileName, MsgBoxStyle.Information, nomeaplicativo)
        Else
            listaanexos.Items.Add(abrir.FileName)
        End If
    End Sub

    Private Sub cmdremover_Click(sender As Object, e As EventArgs) Handles cmdremover.Click
        For Each item As ListViewItem In listaanexos.SelectedItems
            item.Remove()
        Next
    End Sub

    Private Sub listaanexos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listaanexos.SelectedIndexChanged
        cmdremover.Enabled = listaanexos.SelectedItems.Count > 0
    End Sub

    Private Sub chkimageminicio_CheckedChanged(sender As Object, e As EventArgs) Handles chkimageminicio.CheckedChanged
        Frameimageminicio.Enabled = chkimageminicio.Checked
    End Sub

    Private Sub Chkimagemfinal_CheckedChanged(sender As Object, e As EventArgs) Handles Chkimagemfinal.CheckedChanged
        Frameimagemfinal.Enabled = Chkimagemfinal.Checked
    End Sub

    Private Sub Buscaimagem(caminho As TextBox)
        Dim abrir As New OpenFileDialog With {.Title = "Selecione a Imagem", .Filter = "Imagens (*.png;*.jpg;*.gif)|*.png;*.jpg;*.gif|Todos os Arquivos (*.*)|*.*"}
        If abrir.ShowDialog() = DialogResult.OK Then caminho.Text = abrir.FileName
    End Sub

    Private Sub Cmdbuscar_Click(sender As Object, e As EventArgs) Handles Cmdbuscar.Click
        Buscaimagem(Txtcaminhoimageminicio)
    End Sub

    Private Sub Cmdbuscar1_Click(sender As Object, e As EventArgs) Handles Cmdbuscar1.Click
        Buscaimagem(Txtcaminhoimagemfinal)
    End Sub
#End Region

#Region "SERVIDOR E ENVIO"
    Private Sub cmdutilizaservidorescadastrados_Click(sender As Object, e As EventArgs) Handles cmdutilizaservidorescadastrados.Click
        framedisparos.Visible = False
        frameservidor.Visible = True
    End Sub

    ''' <summary>
    ''' Os dados SMTP que o início pôs na janela principal vão para as opções que EnviarEmailSMTP lê.
    ''' </summary>
    Private Sub cmdservidoraplicativo_Click(sender As Object, e As EventArgs) Handles cmdservidoraplicativo.Click
        gravaropcaotextopadrao("08", frmprincipal.lblservidorsmtp.Text)
        gravaropcaotextopadrao("09", frmprincipal.lblusuariosmtp.Text)
        gravaropcaotextopadrao("10", frmprincipal.lblportasmtp.Text)
        gravaropcaotextopadrao("11", frmprincipal.lblsenhasmtp.Text)
        frameservidor.Visible = False
        framedisparos.Visible = True
    End Sub

    Private Function Retornaservidor(nomeservidor As String) As ListViewItem
        For Each servidor As ListViewItem In listaservidores.Items
            If servidor.SubItems(1).Text = nomeservidor Then Return servidor
        Next
        Return Nothing
    End Function

    Private Sub cmdverdados_Click(sender As Object, e As EventArgs) Handles cmdverdados.Click
        Dim servidor As ListViewItem = Retornaservidor(comboservidores2.Text)
        If IsNothing(servidor) Then Exit Sub
        txtservidorsmtp.Text = servidor.SubItems(2).Text
        txtusuariosmtp.Text = servidor.SubItems(3).Text
        txtsenhasmtp.Text = servidor.SubItems(5).Text
        lbltempoenvio.Text = servidor.SubItems(6).Text
        lblmaximo.Text = servidor.SubItems(7).Text
        txtportasmtp.Text = servidor.SubItems(10).Text
        txtemailremetente.Text = servidor.SubItems(11).Text
        chkutilizaremetentesmtp.Checked = (servidor.SubItems(12).Text = "1")
        framedadosservidor.Visible = True
    End Sub

    ''' <summary>
    ''' Envia a cada endereço da lista, pulando o que as opções mandam, por um servidor cadastrado
    ''' ou pelos servidores do aplicativo (um disparo por mensagem); o status da linha vira 1 quando
    ''' enviado e 2 quando recusado, e ao final a lista é gravada com os novos status.
    ''' </summary>
    Private Sub cmdiniciaenvio_Click(sender As Object, e As EventArgs) Handles cmdiniciaenvio.Click
        EpError.Clear()
        If listaemails.Items.Count = 0 Then
            EpError.SetError(combonomelista, "Inclua E-mails na Lista!")
            Exit Sub
        End If
        Dim servidor As ListViewItem = Nothing
        If frameservidor.Visible Then
            servidor = Retornaservidor(comboservidor.Text)
            If IsNothing(servidor) Then
                EpError.SetError(comboservidor, "Selecione um Servidor Cadastrado!")
                Exit Sub
            End If
            comboservidores2.Text = comboservidor.Text
        ElseIf Val(classebuscadisparos.retornatotaldisparos(lblemailcliente.Text)) <= 0 Then
            MsgBox("Não há Disparos Disponíveis!" & vbCr & "Adquira um Pacote de Disparos.", MsgBoxStyle.Information, nomeaplicativo)
            Exit Sub
        End If

        Dim html As Boolean = chkcorpohtml.Checked
        Dim imagem As String = ""
        If chkimageminicio.Checked Then imagem = Txtcaminhoimageminicio.Text
        If Chkimagemfinal.Checked Then imagem = Txtcaminhoimagemfinal.Text

        framegerarenviospam.Visible = False
        frameenviandospam.Visible = True
        frameselecaoservidor.Visible = Not IsNothing(servidor)
        barraprogresso.Maximum = listaemails.Items.Count
        barraprogresso.Value = 0
        lbltotal.Text = "0"
        pausado = False
        interrompido = False

        For Each item As ListViewItem In listaemails.Items
            barraprogresso.Value += 1
            DoEvents()
            While pausado And Not interrompido
                DoEvents()
                Threading.Thread.Sleep(50)
            End While
            If interrompido Then Exit For
            If chksomentenaoenviados.Checked And item.SubItems(5).Text <> "0" Then Continue For

            Dim corpo As String = txtmensagem.Text
            If chkincluiresponsavel.Checked And item.SubItems(2).Text.Trim <> "" Then corpo = item.SubItems(2).Text & "," & vbCrLf & vbCrLf & corpo
            Dim enviado As Boolean
            If IsNothing(servidor) Then
                If Val(classebuscadisparos.retornatotaldisparos(lblemailcliente.Text)) <= 0 Then Exit For
                enviado = EnviarEmailSMTP(txtassunto.Text, corpo, item.SubItems(1).Text, html, False, imagem, listaanexos)
                If enviado Then RemoveDisparodoemail(lblemailcliente.Text)
            Else
                Dim senha As String = servidor.SubItems(5).Text
                If senha.Trim <> "" Then senha = Crypto.Decrypt(senha)
                enviado = EnviarEmailSMTPcomservidor(txtassunto.Text, corpo, item.SubItems(1).Text, html, False, imagem, servidor.SubItems(2).Text, servidor.SubItems(3).Text, servidor.SubItems(10).Text, senha, servidor.SubItems(12).Text = "1", servidor.SubItems(11).Text, listaanexos) = 1
            End If

            If enviado Then
                item.SubItems(5).Text = "1"
                item.ForeColor = Color.Blue
                lbltotal.Text = Val(lbltotal.Text) + 1
                lblultimoenviado.Text = item.SubItems(1).Text
            Else
                item.SubItems(5).Text = "2"
                item.ForeColor = Color.Red
                If Not chkignoraerros.Checked Then Exit For
            End If
            Carregadisparoscliente()
            If Not IsNothing(servidor) AndAlso Val(servidor.SubItems(6).Text) > 0 Then
                Dim espera As DateTime = Now.AddSeconds(Val(servidor.SubItems(6).Text))
                While Now < espera And Not interrompido
                    DoEvents()
                    Threading.Thread.Sleep(50)
                End While
            End If
        Next

        salvalistaemailsxml(combonomelista.Text, False, listaemails)
        frmprincipal.statusservidor.Text = "Envio Concluído! Enviados com Sucesso: " & lbltotal.Text
    End Sub

    Private Sub cmdpausar_Click(sender As Object, e As EventArgs) Handles cmdpausar.Click
        pausado = True
        cmdpausar.Visible = False
        cmdcontinuar.Visible = True
    End Sub

    Private Sub cmdcontinuar_Click(sender As Object, e As EventArgs) Handles cmdcontinuar.Click
        pausado = False
        cmdcontinuar.Visible = False
        cmdpausar.Visible = True
    End Sub

    Private Sub cmdvoltanenvio_Click(sender As Object, e As EventArgs) Handles cmdvoltanenvio.Click
        interrompido = True
        frameenviandospam.Visible = False
        framegerarenviospam.Visible = True
    End Sub

    Private Sub cmdsaijanela_Click(sender As Object, e As EventArgs) Handles cmdsaijanela.Click
        interrompido = True
        frmprincipal.barraprincipal.Visible = True
        Me.Close()
    End Sub
#End Region

#Region "PACOTE DE DISPAROS"
    ''' <summary>
    ''' Abre o painel de pacotes de disparos com os preços do servidor.
    ''' </summary>
    Public Sub Abrepacotedisparos()
        Dim precos() As Label = {lblvalorpacote3, lblvalorpacote4, lblvalorpacote5}
        Dim codigos() As Label = {lblcoditem0003, Label26, Label27}
        For i As Integer = 0 To 2
            Dim itemproduto As ListViewItem = classebuscaprodutos.retornadadosprodutos(codigos(i).Text)
            If Not IsNothing(itemproduto) Then precos(i).Text = "R$ " & itemproduto.SubItems(4).Text
        Next
        framegerarenviospam.Visible = False
        frameenviandospam.Visible = False
        framecodigoativacao.Visible = False
        framedadoscliente.Visible = True
        framepacotedisparos.Visible = True
        txtnomecliente.Focus()
    End Sub

    Private Sub cmdadquiredisparos_Click(sender As Object, e As EventArgs) Handles cmdadquiredisparos.Click, cmdadquiredisparos2.Click
        interrompido = True
        Abrepacotedisparos()
    End Sub

    Private Sub cmdcancelapacote_Click(sender As Object, e As EventArgs) Handles cmdcancelapacote.Click
        framepacotedisparos.Visible = False
        framegerarenviospam.Visible = True
    End Sub

    ''' <summary>
    ''' O pacote grátis (20 disparos) vale para um e-mail ainda sem disparos e é liberado por um
    ''' código de ativação enviado a ele; os pagos registram a solicitação e abrem a página de
    ''' pagamento, cuja confirmação é a verificação de status de frmcadastroemails.
    ''' </summary>
    Private Sub cmdadquirepacote_Click(sender As Object, e As EventArgs) Handles cmdadquirepacote.Click
        EpError.Clear()
        txtnumerocliente.Text = txtnumerocliente.Text.Replace("-", "").Replace(" ", "").Replace(".", "")
        If txtemailcliente.Text.Trim = "" Then
            EpError.SetError(txtemailcliente, "Entre com E-mail Válido!")
            Exit Sub
        End If
        If txtdddcliente.Text.Trim = "" Then
            EpError.SetError(txtdddcliente, "Entre com DDD Válido!")
            Exit Sub
        End If
        If txtnomecliente.Text.Trim = "" Then
            EpError.SetError(txtnomecliente, "Entre com Nome Válido!")
            Exit Sub
        End If

        If optpacote0.Checked Then
            If classebuscadisparos.verificaseexisteemaildisparos(txtemailcliente.Text) Then
                MsgBox("O Pacote Grátis é somente para E-mails sem Disparos!" & vbCr & txtemailcliente.Text, MsgBoxStyle.Information, nomeaplicativo)
                Exit Sub
            End If
            If Enviacodigodeativacaoaoemailcliente(txtemailcliente.Text) Then
                framedadoscliente.Visible = False
                framecodigoativacao.Visible = True
                txtcodigoativacao.Focus()
            End If
            Exit Sub
        End If

        Dim codigoitem As String = "", opcao As RadioButton = Nothing, valor As Label = Nothing
        If optpacote3.Checked Then codigoitem = lblcoditem0003.Text : opcao = optpacote3 : valor = lblvalorpacote3
        If optpacote4.Checked Then codigoitem = Label26.Text : opcao = optpacote4 : valor = lblvalorpacote4
        If optpacote5.Checked Then codigoitem = Label27.Text : opcao = optpacote5 : valor = lblvalorpacote5
        If IsNothing(opcao) Then Exit Sub

        If GravarSolicitacaodepacote(txtnomecliente.Text, txtemailcliente.Text, codigoitem, txtdddcliente.Text, txtnumerocliente.Text) Then
            frmprincipal.statusservidor.Text = "Solicitação Iniciada com Sucesso!"
        End If
        frmpaginaweb.Show()
        If frmpaginaweb.AdquirirPacote(txtnomecliente.Text, txtemailcliente.Text, txtdddcliente.Text, txtnumerocliente.Text, codigoitem, opcao.Text, valor.Text.Replace("R$", "").Trim) Then
            frmprincipal.statusservidor.Text = "Aguardando Pagamento..."
        End If
    End Sub

    Private Sub cmdconfirmacodigoativacao_Click(sender As Object, e As EventArgs) Handles cmdconfirmacodigoativacao.Click
        If txtcodigoativacao.Text.Trim <> codigoativacao Then
            MsgBox("Código Inválido!", MsgBoxStyle.Information, nomeaplicativo)
            Exit Sub
        End If
        If CriaDisparoComQuantidadeEmail(txtemailcliente.Text, 20) Then
            INI.gravaropcaotextopadrao("EM3", Crypto.Encrypt(txtemailcliente.Text))
            frmprincipal.statusservidor.Text = "Pacote com 20 Disparos Ativado com Sucesso!"
        End If
        Carregadisparoscliente()
        framepacotedisparos.Visible = False
        framegerarenviospam.Visible = True
    End Sub
#End Region
End Class
