''' <summary>
''' Loads and saves the application's settings in config.ini under the application path, and handles
''' package activation and links to other windows. On load, the text box, the numeric limit and the
''' check boxes are filled from stored values. On save, the limit is validated before anything is
''' written, then the text, the flags and the limit go to the "OpcoesTexto", "Geral" and "Opcoes"
''' sections. The main form's bar is hidden while the path box has focus and is shown again by the
''' save (on Yes), restore and exit buttons. Activation validates the transaction ID and e-mail,
''' stores encrypted values for the chosen package and then hands off to the e-mail registration
''' window.
''' </summary>
Friend Class frmconfiguracoes
    ''' <summary>
    ''' Used only by the package 0003 branch, to check that the e-mail already exists with sends
    ''' available.
    ''' </summary>
    Dim classebuscadisparos As New Dadosdisparos
    ''' <summary>
    ''' Holds the path that was in the box before the first toggle of the default-folder check box,
    ''' so unchecking can put it back.
    ''' </summary>
    Dim caminhoantigo As String

    Private Sub frmconfiguracoes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim caminho As String
        caminho = App_Path() + "config.ini"
        frmaguarde.lblaguarde.Text = "Carregando Configurações..."
        DoEvents()

        ' The path comes straight from section "OpcoesTexto", key "01", which is where the save
        ' handler writes it.
        txtcaminhopadrao.Text = lerINI("OpcoesTexto", "01", caminho)
        txttamanholimite.Text = CStr(retornaopcaointpadrao("01"))
        chkalternamecanismo.Checked = retornaopcaopadrao("02")
        chkloopinfinito.Checked = retornaopcaopadrao("03")
        chkpermiteincluir.Checked = retornaopcaopadrao("04")
        chkalternaservidores.Checked = retornaopcaopadrao("05")


        chkignoraerro.Checked = retornaopcaopadrao("06")
        chksomentenaoenviados.Checked = retornaopcaopadrao("07")
        chkignoraspam.Checked = retornaopcaopadrao("08")
        chkincluiresponsavel.Checked = retornaopcaopadrao("09")

        ' The file-writing button appears only when the main form's ID label holds exactly this
        ' fixed value.
        If frmprincipal.lblid.Text = "343EC81F-B255-46BF-80F8-3A27D141040D" Then
            cmdgravaarquivo.Visible = True
        End If

    End Sub

    Private Sub cmdsalvaconfig_Click(sender As Object, e As EventArgs) Handles cmdsalvaconfig.Click
        Dim caminho As String
        caminho = App_Path() + "config.ini"
        Dim textopadrao(200) As String
        Dim intpadrao(200) As Integer
        Dim opcaopadrao(200) As Boolean

        ' Guards the CInt conversion further down: "3000000000" is numeric but exceeds
        ' Integer.MaxValue, so it is rejected here instead of overflowing. "-5" passes.
        If Not IsNumeric(txttamanholimite.Text) OrElse Math.Abs(CDbl(txttamanholimite.Text)) > Integer.MaxValue Then
            EPError.SetError(txttamanholimite, "Valor deve ser Númerico!")
            ' Nothing has been written yet, so an invalid limit leaves config.ini unchanged.
            tabconfiguracoes.SelectedIndex = 1
            Exit Sub
        End If

        textopadrao(1) = txtcaminhopadrao.Text
        ' Format(pp, "0#") turns 1 into the key "01", matching the key the load handler reads.
        For pp = 1 To 1
            escreveINI("OpcoesTexto", Format(pp, "0#"), textopadrao(pp), caminho)
        Next

        opcaopadrao(2) = chkalternamecanismo.Checked
        opcaopadrao(3) = chkloopinfinito.Checked
        opcaopadrao(4) = chkpermiteincluir.Checked
        opcaopadrao(5) = chkalternaservidores.Checked
        opcaopadrao(6) = chkignoraerro.Checked
        opcaopadrao(7) = chksomentenaoenviados.Checked
        opcaopadrao(8) = chkignoraspam.Checked
        opcaopadrao(9) = chkincluiresponsavel.Checked

        ' Writes keys "01" to "09". Index 1 is never assigned, so key "01" always gets the Boolean
        ' default, written as False.
        For pp = 1 To 9
            escreveINI("Geral", Format(pp, "0#"), CStr(opcaopadrao(pp)), caminho)
        Next

        intpadrao(1) = CInt(txttamanholimite.Text)
        For pp = 1 To 1
            escreveINI("Opcoes", Format(pp, "0#"), CStr(intpadrao(pp)), caminho)
        Next


        Dim confirmasalva As Integer
        ' The file is written whatever the answer. Yes also closes the form and shows the main bar
        ' again; No keeps the form open.
        confirmasalva = MsgBox("Configurações Gravadas com Sucesso!" + vbCr + "Deseja Abandonar esta janela?", vbYesNo + vbQuestion, nomeaplicativo)

        If confirmasalva = vbYes Then
            frmprincipal.barraprincipal.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub cmdrestaurar_Click(sender As Object, e As EventArgs) Handles cmdrestaurar.Click

        Dim confirma As Integer
        confirma = MsgBox("Restaurar Configurações Padrões de Fábrica?", vbYesNo + vbQuestion + vbDefaultButton2, nomeaplicativo)
        If confirma = vbNo Then
            Exit Sub
        Else
            ' The True argument is passed to the defaults routine. The form then closes without
            ' re-reading any values.
            configuracoespadraodosistema(True)
            Me.Close()
            frmprincipal.barraprincipal.Visible = True
            MsgBox("Configurações Padrões Restauradas com Sucesso!", vbInformation, nomeaplicativo)
        End If
    End Sub

    Private Sub cmdsair_Click(sender As Object, e As EventArgs) Handles cmdsair.Click
        frmprincipal.barraprincipal.Visible = True

        Me.Close()

    End Sub

    Private Sub cmdhabilitarpacote_Click(sender As Object, e As EventArgs) Handles cmdhabilitarpacote.Click
        framepacote.Visible = True
    End Sub

    Private Sub cmdconfirmahabilitapacote_Click(sender As Object, e As EventArgs) Handles cmdconfirmahabilitapacote.Click

        EPError.Clear()

        ' Both fields must be non-empty before any package branch runs. Each empty field is
        ' flagged and stops the handler.
        If txtidtransacao.Text = "" Then
            EPError.SetError(txtidtransacao, "Entre com o ID da transação realizada!")
            Exit Sub
        End If


        If txtemailtransacao.Text = "" Then
            EPError.SetError(txtemailtransacao, "Entre com o E-mail da transação realizada!")
            Exit Sub
        End If

        Dim tipocodigo As String
        Try
            ' Stays "0002" unless the 0001 option overrides it, and is passed on to the
            ' payment-wait window at the end.
            tipocodigo = "0002"
            If optpacote0002.Checked = True Then

                If Enviacodigodeativacaoaoemailcliente(txtemailtransacao.Text) = True Then

                    ' The typed text must equal codigoativacao exactly. A cancelled InputBox
                    ' returns an empty string, which is reported as an invalid code.
                    If InputBox("DIGITE O CÓDIGO DE ATIVAÇÃO RECEBIDO EM SEU E-MAIL:", nomeaplicativo) = codigoativacao Then
                        MsgBox("Código de Ativação Validado com Sucesso!" + Chr(13) + "Verifique o Status da Transação!", vbInformation, nomeaplicativo)
                        gravaropcaotextopadrao("ID0", Encrypt(txtidtransacao.Text))
                        gravaropcaotextopadrao("EM0", Encrypt(txtemailtransacao.Text))
                        gravaropcaotextopadrao("CI0", Encrypt("0002"))
                    Else
                        MsgBox("Código Inválido!", vbInformation, nomeaplicativo)
                    End If

                Else
                    MsgBox("Erro ao Enviar Código de Ativação!" + Chr(13) + "Verifique sua conexão e Tente mais Tarde!", vbInformation, nomeaplicativo)
                End If

            End If

            ' Package 0001 stores its encrypted ID, e-mail and package code without any e-mailed
            ' code step.
            If optpacote0001.Checked = True Then
                gravaropcaotextopadrao("ID1", Encrypt(txtidtransacao.Text))
                gravaropcaotextopadrao("EM1", Encrypt(txtemailtransacao.Text))
                gravaropcaotextopadrao("CI1", Encrypt("0001"))
                tipocodigo = "0001"
            End If


            If optpacote0003.Checked = True Then

                ' Package 0003 first requires the e-mail to be known to the sends data. If it
                ' isn't, the user is told and flow still continues to the status update below.
                If classebuscadisparos.verificaseexisteemaildisparos(txtemailtransacao.Text) = True Then
                    If Enviacodigodeativacaoaoemailcliente(txtemailtransacao.Text) = True Then

                        If InputBox("DIGITE O CÓDIGO DE ATIVAÇÃO RECEBIDO EM SEU E-MAIL:", nomeaplicativo) = codigoativacao Then
                            MsgBox("Código de Ativação Validado com Sucesso!", vbInformation, nomeaplicativo)
                            gravaropcaotextopadrao("EM3", Encrypt(txtemailtransacao.Text))
                            framepacote.Visible = False
                            ' A successful 0003 activation leaves here, so it never opens the
                            ' payment-wait window. Every other outcome, including invalid codes,
                            ' falls through to it.
                            Exit Sub
                        Else
                            MsgBox("Código Inválido!", vbInformation, nomeaplicativo)
                        End If

                    End If
                Else
                    MsgBox("E-mail não registrado em uso com Disparos disponíveis!" + Chr(13) + "Verifique o E-mail Digitado:" + Chr(13) + txtemailtransacao.Text, vbInformation, nomeaplicativo)
                End If

            End If

            ' Any exception from the sending, storing or window calls lands in the Catch, which
            ' only sets this same status label to an error text.
            frmprincipal.statusservidor.Text = "Dados Gravados Habilitado com Sucesso! Verifique o Status da Transação"
            frmprincipal.JanelacadastroEmails()
            frmcadastroemails.Abreaguardapagamento(txtidtransacao.Text, txtemailtransacao.Text, tipocodigo, "")
        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Habilitar Pacote. Verifique sua Conexão e o ID da Transação Informado!"
        End Try

    End Sub

    Private Sub cmdgravaarquivo_Click(sender As Object, e As EventArgs) Handles cmdgravaarquivo.Click
        Dim caminho As String
        ' Writes to configtmp.ini, not config.ini, so the settings file read by the load handler
        ' is untouched.
        caminho = App_Path() + "configtmp.ini"
        escreveINI("S1", "01", Encrypt("203.0.113.10"), caminho)
        escreveINI("S1", "02", Encrypt("dbuser01"), caminho)
        escreveINI("S1", "03", Encrypt("dbuser01"), caminho)
        escreveINI("S1", "04", Encrypt("<DB_PASSWORD>"), caminho)


        escreveINI("SM1", "01", Encrypt("smtp.mailrelay.example"), caminho)
        escreveINI("SM1", "02", Encrypt("envio@mailsender.example"), caminho)
        escreveINI("SM1", "03", Encrypt("587"), caminho)
        escreveINI("SM1", "04", Encrypt("<SMTP_PASSWORD>"), caminho)

    End Sub

    Private Sub chkalternamecanismo_CheckedChanged(sender As Object, e As EventArgs) Handles chkalternamecanismo.CheckedChanged
        ' The loop option can only be changed while the alternate-mechanism box is checked. This
        ' handler also runs when the load handler sets that box and its value changes.
        If chkalternamecanismo.Checked = True Then
            chkloopinfinito.Enabled = True
        Else
            chkloopinfinito.Enabled = False
        End If
    End Sub

    Private Sub chkpastapadrao_CheckedChanged(sender As Object, e As EventArgs) Handles chkpastapadrao.CheckedChanged
        ' Captured once. If the box was empty at the first toggle, the capture repeats on a later
        ' toggle.
        If caminhoantigo = "" Then
            caminhoantigo = txtcaminhopadrao.Text
        End If

        If chkpastapadrao.Checked = True Then
            ' Checking the box replaces the path with the user's Personal (Documents) folder.
            ' Nothing is saved until the save button is clicked.
            txtcaminhopadrao.Text = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        Else
            txtcaminhopadrao.Text = caminhoantigo
        End If
    End Sub

    Private Sub txtcaminhopadrao_TextChanged(sender As Object, e As EventArgs) Handles txtcaminhopadrao.TextChanged

    End Sub

    ''' <summary>
    ''' The form is closed before the registration window is opened and its purchase routine called.
    ''' </summary>
    Private Sub cmdadquirepacote_Click(sender As Object, e As EventArgs) Handles cmdadquirepacote.Click
        Me.Close()
        frmprincipal.JanelacadastroEmails()
        frmcadastroemails.Comprapacoteemails()
    End Sub

    ''' <summary>
    ''' Closes this form, then opens the compose window and its sends-package view.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        frmprincipal.criaremail()
        frmenviaemails.Abrepacotedisparos()
    End Sub

    ''' <summary>
    ''' The bar stays hidden after focus leaves the box, until a button that shows it again is used.
    ''' </summary>
    Private Sub txtcaminhopadrao_GotFocus(sender As Object, e As EventArgs) Handles txtcaminhopadrao.GotFocus
        frmprincipal.barraprincipal.Visible = False
    End Sub
End Class
