Imports System.IO
Imports System.Net.Mail
Imports System.Windows.Forms

Module funcoesEnvioSMTP
    ''' <summary>
    ''' Holds the last code made by Enviacodigodeativacaoaoemailcliente; it is overwritten on each
    ''' call, before the send, so it holds the code even when the e-mail fails.
    ''' </summary>
    Public codigoativacao As String
    ''' <summary>
    ''' Returns True only after Send succeeds; on failure with exibemsgbox set, the user may answer
    ''' Yes to retry, and otherwise False is returned.
    ''' </summary>
    Public Function EnviarEmailSMTP(ByVal assunto As String, ByVal corpodoemail As String, ByVal destinatario As String, ByVal formatohtml As Boolean, ByVal exibemsgbox As Boolean, ByVal imagemnocorpo As String, Optional ByVal listaanexos As ListView = Nothing) As Boolean
        Dim Smtp_Server As New SmtpClient
        Dim e_mail As New MailMessage()
        Dim servidorsmtp, usuariosmtp, portasmtp, senhasmtp As String
        Dim utilizaopcaodecopiaporemailseguro As Boolean

        ' The settings are read once, above the retry label, so a retry resends with the same
        ' server, user, port and password.
        servidorsmtp = INI.retornaopcaotextopadrao("08")
        usuariosmtp = INI.retornaopcaotextopadrao("09")
        portasmtp = INI.retornaopcaotextopadrao("10")
        senhasmtp = INI.retornaopcaotextopadrao("11")
        utilizaopcaodecopiaporemailseguro = INI.retornaopcaopadrao("27")

        ' An empty stored password ends the call with False before any decryption, status text or
        ' message box.
        If senhasmtp = "" Then
            Return False
        End If

        senhasmtp = Crypto.Decrypt(senhasmtp)

        ' A blank port falls back to 587; a non-numeric port makes CInt throw inside the Try,
        ' which leads to the failure dialog.
        If portasmtp.Trim = "" Then
            portasmtp = "587"
        End If

' The catch jumps back here; e_mail is rebuilt at the start of the Try, so recipients and
' attachments are not added twice on a retry.
ReenviaEmailSMTP:
        Try
            Smtp_Server.Credentials = New Net.NetworkCredential(usuariosmtp, senhasmtp)
            Smtp_Server.Port = CInt(portasmtp)
            Smtp_Server.Host = servidorsmtp
            Smtp_Server.EnableSsl = True
            e_mail = New MailMessage()

            ' With option 109 on and a non-empty address in 102, that address is the sender;
            ' otherwise the SMTP user is. Option 27 copies the message to whichever sender was
            ' chosen.
            If INI.retornaopcaopadrao("109") Then 'possui remente variado
                Dim usuarioremetentevariado As String
                usuarioremetentevariado = INI.retornaopcaotextopadrao("102")
                If usuarioremetentevariado <> "" Then
                    e_mail.From = New MailAddress(usuarioremetentevariado)
                    If utilizaopcaodecopiaporemailseguro Then e_mail.CC.Add(usuarioremetentevariado)
                Else
                    e_mail.From = New MailAddress(usuariosmtp)
                    If utilizaopcaodecopiaporemailseguro Then e_mail.CC.Add(usuariosmtp)
                End If
            Else
                e_mail.From = New MailAddress(usuariosmtp)
                If utilizaopcaodecopiaporemailseguro Then e_mail.CC.Add(usuariosmtp)
            End If


            ' A malformed recipient throws here and takes the failure path like a server error.
            e_mail.To.Add(destinatario)
            e_mail.Subject = assunto
            e_mail.IsBodyHtml = formatohtml
            e_mail.Body = corpodoemail

            Dim cnt As Integer
            Dim strAnexo As String

            ' Each ListView item's Text is taken as a file path; items whose file does not exist
            ' are skipped without notice.
            If Not IsNothing(listaanexos) Then
                For cnt = 0 To listaanexos.Items.Count - 1
                    strAnexo = listaanexos.Items(cnt).Text
                    If ArquivoExiste(strAnexo) Then
                        Dim anexo As New System.Net.Mail.Attachment(strAnexo)
                        e_mail.Attachments.Add(anexo)
                    End If
                Next
            End If
            ' An image forces HTML even when formatohtml is False, and an img block is appended
            ' after the body. The file name without dots becomes the content id, so
            ' "C:\fotos\logo.png" gives "logopng", and cid:@@IMAGE@@ becomes cid:logopng.
            If Not IsNothing(imagemnocorpo) Then
                If imagemnocorpo.Trim <> "" Then
                    e_mail.IsBodyHtml = True
                    e_mail.Body &= "<" & "html><body><img src=""cid:@@IMAGE@@""/><br></body></html>"

                    Dim contentid As String = Path.GetFileName(imagemnocorpo).Replace(".", "")

                    Dim inLineImage As System.Net.Mail.Attachment
                    inLineImage = New System.Net.Mail.Attachment(imagemnocorpo)
                    inLineImage.ContentDisposition.Inline = True
                    inLineImage.ContentDisposition.DispositionType = System.Net.Mime.DispositionTypeNames.Inline
                    inLineImage.ContentId = contentid
                    ' The media type is always set to image/png, whatever the file's extension.
                    inLineImage.ContentType.MediaType = "image/png"
                    inLineImage.ContentType.Name = Path.GetFileName(imagemnocorpo)
                    e_mail.Body = e_mail.Body.Replace("@@IMAGE@@", contentid)
                    e_mail.Attachments.Add(inLineImage)

                End If
            End If

            ' The sent notice is placed on the Windows clipboard and in the main form's status
            ' bar; the message box is shown only when exibemsgbox is set.
            Smtp_Server.Send(e_mail)
            Dim msgaviso As String
            msgaviso = destinatario & " (Destinatário)" & vbCr & "E-mail Enviado com Sucesso!"
            Try
                Clipboard.SetDataObject(msgaviso)
            Catch ex0 As System.Exception
                ' The mail has already gone, so a clipboard failure must not report it as unsent.
            End Try

            frmprincipal.statusservidor.Text = "E-mail Enviado com Sucesso! Destinatário: " & destinatario
            If exibemsgbox Then
                MsgBox(msgaviso, MsgBoxStyle.Information, nomeaplicativo)
            End If
            Return True

        Catch ex As System.Exception
            ' Without exibemsgbox, a failure only updates the status bar; the dialog shows the
            ' first 60 characters of the exception text.
            If exibemsgbox Then
                If MsgBox("Não foi possível enviar e-mail!" & vbCr & "Verifique os seguintes itens:" & vbCr & "1- Se está conectado a internet." & vbCr & "2 - A Senha do Usuário ou demais dados estão corretos:" & vbCr & "Servidor: " & servidorsmtp & vbCr & "Usuário : " & usuariosmtp & vbCr & "Porta : " & portasmtp & vbCr & "Deseja Tentar Novamente?" & vbCr & "(" & Mid(ex.ToString, 1, 60) & ")", MsgBoxStyle.Question + MsgBoxStyle.YesNo, nomeaplicativo) = MsgBoxResult.Yes Then
                    GoTo ReenviaEmailSMTP
                Else
                    MsgBox(ex.ToString)
                End If

            Else
                frmprincipal.statusservidor.Text = "Erro ao Enviar Email. Destinatário: " & destinatario
            End If
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses a fixed no-reply server and account; only the port is read from INI key 10. Every
    ''' message is copied to the sac address, and it has no attachments, image or retry.
    ''' </summary>
    Public Function EnviarEmailSMTPNAORESPONDA(ByVal assunto As String, ByVal corpodoemail As String, ByVal destinatario As String, ByVal formatohtml As Boolean, ByVal exibemsgbox As Boolean) As Boolean
        Dim servidorsmtp, usuariosmtp, portasmtp, senhasmtp As String
        Dim utilizaopcaodecopiaporemailseguro As Boolean
        servidorsmtp = "smtp.melvivex.example"
        usuariosmtp = "naoresponda@melvivex.example"
        portasmtp = INI.retornaopcaotextopadrao("10")
        senhasmtp = "YOUR_SMTP_PASSWORD"
        utilizaopcaodecopiaporemailseguro = False

        If senhasmtp = "" Then
            Return False
        End If

        ' A blank port falls back to 587, as in EnviarEmailSMTP.
        If portasmtp.Trim = "" Then
            portasmtp = "587"
        End If


        Try
            Dim Smtp_Server As New SmtpClient
            Dim e_mail As New MailMessage()
            Smtp_Server.Credentials = New Net.NetworkCredential(usuariosmtp, senhasmtp)
            Smtp_Server.Port = CInt(portasmtp)
            Smtp_Server.Host = servidorsmtp
            Smtp_Server.EnableSsl = True
            e_mail.From = New MailAddress(usuariosmtp)
            e_mail.CC.Add("sac@buscaemails.example")
            e_mail.To.Add(destinatario)
            e_mail.Subject = assunto
            e_mail.IsBodyHtml = formatohtml
            e_mail.Body = corpodoemail
            Smtp_Server.Send(e_mail)
            frmprincipal.statusservidor.Text = "E-mail Enviado Sucesso!"

            Return True
        Catch ex As System.Exception
            ' The status bar gets the recipient and the first 150 characters of the exception
            ' text.
            frmprincipal.statusservidor.Text = "Erro ao Enviar eo Email indicado: " & destinatario & Mid(ex.ToString, 1, 150)
            Return False
        End Try

    End Function
    'retorno = 0 erro ao enviar, 1 = sucesso ao enviar, 3 = Caixa de correio não disponível, 4 = Tempo Exedindo, 5 = falha na transação , 6 = Argumento fora do intervalo de valores válidos.
    Public Function EnviarEmailSMTPcomservidor(ByVal assunto As String, ByVal corpodoemail As String, ByVal destinatario As String, ByVal formatohtml As Boolean, ByVal exibemsgbox As Boolean, ByVal imagemnocorpo As String, ByVal servidorsmtp As String, ByVal usuariosmtp As String, ByVal portasmtp As String, ByVal senhasmtp As String, ByVal utilizaremetente As Boolean, ByVal emailremetente As String, Optional ByVal listaanexos As ListView = Nothing) As Integer
        ' This flag is fixed at False here, so none of the CC branches below add a copy.
        Dim utilizaopcaodecopiaporemailseguro As Boolean = False
        ' Nothing is read from INI; the caller supplies the server, user, port and password, and
        ' an empty password returns code 0 at once.
        If senhasmtp = "" Then
            Return 0
        End If

        If portasmtp.Trim = "" Then
            portasmtp = "587"
        End If

' The SmtpClient and MailMessage are declared inside the Try, so each retry from the catch starts
' with new objects.
ReenviaEmailSMTP:
        Try
            Dim Smtp_Server As New SmtpClient
            Dim e_mail As New MailMessage()
            Smtp_Server.Credentials = New Net.NetworkCredential(usuariosmtp, senhasmtp)
            Smtp_Server.Port = CInt(portasmtp)
            Smtp_Server.Host = servidorsmtp
            Smtp_Server.EnableSsl = True
            ' The caller's emailremetente is the sender only when utilizaremetente is set and the
            ' address is not empty; otherwise the SMTP user is.
            If utilizaremetente Then
                If emailremetente <> "" Then
                    e_mail.From = New MailAddress(emailremetente)
                    If utilizaopcaodecopiaporemailseguro Then e_mail.CC.Add(emailremetente)
                Else
                    e_mail.From = New MailAddress(usuariosmtp)
                    If utilizaopcaodecopiaporemailseguro Then e_mail.CC.Add(usuariosmtp)
                End If

            Else
                e_mail.From = New MailAddress(usuariosmtp)
                If utilizaopcaodecopiaporemailseguro Then e_mail.CC.Add(usuariosmtp)
            End If
            e_mail.To.Add(destinatario)
            e_mail.Subject = assunto
            e_mail.IsBodyHtml = formatohtml
            e_mail.Body = corpodoemail

            'Adicionando  Anexos
            Dim cnt As Integer
            Dim strAnexo As String
            ' Same attachment rule as EnviarEmailSMTP: item texts are file paths, and missing
            ' files are skipped.
            If Not IsNothing(listaanexos) Then
                For cnt = 0 To listaanexos.Items.Count - 1
                    strAnexo = listaanexos.Items(cnt).Text
                    If ArquivoExiste(strAnexo) Then
                        Dim anexo As New System.Net.Mail.Attachment(strAnexo)
                        e_mail.Attachments.Add(anexo)
                    End If
                Next
            End If
            ' Same inline image handling as EnviarEmailSMTP: HTML is forced, and the content id is
            ' the file name without dots.
            If Not IsNothing(imagemnocorpo) Then
                If imagemnocorpo.Trim <> "" Then
                    e_mail.IsBodyHtml = True
                    e_mail.Body &= "<" & "html><body><img src=""cid:@@IMAGE@@""/><br></body></html>"

                    Dim contentid As String = Path.GetFileName(imagemnocorpo).Replace(".", "")

                    Dim inLineImage As System.Net.Mail.Attachment
                    inLineImage = New System.Net.Mail.Attachment(imagemnocorpo)
                    inLineImage.ContentDisposition.Inline = True
                    inLineImage.ContentDisposition.DispositionType = System.Net.Mime.DispositionTypeNames.Inline
                    inLineImage.ContentId = contentid
                    inLineImage.ContentType.MediaType = "image/png"
                    inLineImage.ContentType.Name = Path.GetFileName(imagemnocorpo)
                    e_mail.Body = e_mail.Body.Replace("@@IMAGE@@", contentid)
                    e_mail.Attachments.Add(inLineImage)

                End If
            End If

            ' Success returns 1. Unlike EnviarEmailSMTP, nothing is placed on the clipboard here.
            Smtp_Server.Send(e_mail)

            Dim msgaviso As String

            msgaviso = destinatario & " (Destinatário)" & vbCr & "E-mail Enviado com Sucesso!"

            frmprincipal.statusservidor.Text = "E-mail Enviado com Sucesso! Destinatário: " & destinatario
            If exibemsgbox Then
                MsgBox(msgaviso, MsgBoxStyle.Information, nomeaplicativo)
            End If
            Return 1

        Catch ex As System.Exception
            ' With exibemsgbox set, Yes retries; No shows the full exception text and falls
            ' through to return 0.
            If exibemsgbox Then
                If MsgBox("Não foi possível enviar e-mail!" & vbCr & "Verifique os seguintes itens:" & vbCr & "1- Se está conectado a internet." & vbCr & "2 - A Senha do Usuário ou demais dados estão corretos:" & vbCr & "Servidor: " & servidorsmtp & vbCr & "Usuário : " & usuariosmtp & vbCr & "Porta : " & portasmtp & vbCr & "Deseja Tentar Novamente?" & vbCr & "(" & Mid(ex.ToString, 1, 60) & ")", MsgBoxStyle.Question + MsgBoxStyle.YesNo, nomeaplicativo) = MsgBoxResult.Yes Then
                    GoTo ReenviaEmailSMTP
                Else
                    MsgBox(ex.ToString)
                End If
            Else
                ' Inside a Catch, Err.Description holds the exception message, and its first 22
                ' characters choose the code. "Caixa de correio não disponível" cuts to "Caixa de
                ' correio não d", giving 3. Messages in other languages match no case and return
                ' 0.
                Dim txterrotrab As String = Mid(Err.Description, 1, 22)
                ' A clipboard failure is caught and only shown in the status bar, so the error
                ' code is still chosen and returned.
                Try
                    'Coloco na area de transferência do windows o erro para que seja colado em sac ou suporte de tecnico de TI
                    Clipboard.SetText("Erro: " & Err.Number & " - " & Err.Description & " Destinatário: " & destinatario)
                Catch ex0 As System.Exception
                    frmprincipal.statusservidor.Text = "Erro ao Usar área de transferência (Cliboard)... "
                End Try
                Select Case txterrotrab

                    Case "Caixa de correio não d"
                        Return 3

                    Case "O tempo limite da oper"
                        Return 4

                    ' Only the first 22 characters count, "Falha na transação. A ", so any
                    ' transaction failure gives 5, not only 5.7.1.
                    Case Mid("Falha na transação. A resposta do servidor foi: 5.7.1", 1, 22)
                        Return 5

                    ' Cut to "Argumento especificado", so any out-of-range argument message gives
                    ' 6.
                    Case Mid("Argumento especificado estava fora do intervalo de valores válidos.", 1, 22)
                        Return 6
                    Case Else
                        Return 0
                End Select

            End If
            ' Reached only through the message box path after the user declines to retry.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' The notice box is shown before the code is made or sent, so it appears even if the send
    ''' fails.
    ''' </summary>
    Public Function Enviacodigodeativacaoaoemailcliente(ByVal emailcliente As String) As Boolean
        MsgBox("Será enviado ao seu e-mail um CÓDIGO DE ATIVAÇÃO para validar seu pedido." & vbCr & "Destinatário: " & emailcliente, MsgBoxStyle.Information, nomeaplicativo)
        Dim numero As Integer
        Dim bytesaleatorios(3) As Byte
        Using rand As New System.Security.Cryptography.RNGCryptoServiceProvider
            rand.GetBytes(bytesaleatorios)
        End Using
        ' Four random bytes read as UInt32, taken modulo 99998 and plus one, give a number from 1
        ' to 99998.
        numero = CInt(BitConverter.ToUInt32(bytesaleatorios, 0) Mod 99998UI) + 1

        ' The format pads to five digits, so 42 becomes "00042"; the value is kept in
        ' codigoativacao for checking later.
        codigoativacao = Format(numero, "0000#")
        Dim txtemail As String

        txtemail = "ENTRE COM O CÓDIGO DE ATIVAÇÃO A SEGUIR PARA DESBLOQUEAR A FUNÇÃO DESEJADA NO APLICATIVO "
        txtemail &= "BUSCAEMAILS DA OBNOVEX:"
        txtemail &= vbCrLf
        txtemail &= codigoativacao
        txtemail &= vbCrLf
        txtemail &= "MAIS DETALHES ACESSE  http://www.buscaemails.example"
        txtemail &= vbCrLf
        txtemail &= "OBNOVEX E SERVICES - www.obnovex.example"

        ' Sends as plain text with no message box and returns whether the no-reply send succeeded.
        Return EnviarEmailSMTPNAORESPONDA("CÓDIGO DE ATIVAÇÃO BuscaEmails!", txtemail, emailcliente, False, False)

    End Function
End Module
