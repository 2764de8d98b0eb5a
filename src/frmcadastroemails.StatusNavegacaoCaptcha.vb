Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Text
Imports System.Drawing.Imaging
Partial Public Class frmcadastroemails
    Inherits Form

    Private Sub cmdstatus_Click(sender As Object, e As EventArgs) Handles cmdstatus.Click
        Dim mensagem As String = ""
        Dim codigo As Integer
        codigo = frmpaginaweb.retornastatustransacao(lblid.Text)
        Select Case codigo
            Case 1
                mensagem = "Aguardando pagamento: o comprador iniciou a transação, mas até o momento o PagSeguro não recebeu nenhuma informação sobre o pagamento."
            Case 2
                mensagem = "Em análise: o comprador optou por pagar com um cartão de crédito e o PagSeguro está analisando o risco da transação."
            Case 3
                mensagem = "Paga: a transação foi paga pelo comprador e o PagSeguro já recebeu uma confirmação da instituição financeira responsável pelo processamento."
            Case 4
                mensagem = "Disponível: a transação foi paga e chegou ao final de seu prazo de liberação sem ter sido retornada e sem que haja nenhuma disputa aberta."
            Case 5
                mensagem = "Em disputa: o comprador, dentro Do prazo de liberação da transação, abriu uma disputa."
            Case 6
                mensagem = "Devolvida: o valor da transação foi devolvido para o comprador."
            Case 7
                mensagem = "Cancelada: a transação foi cancelada sem ter sido finalizada."
            Case 80
                mensagem = "Erro ao Consultar Transação! Verifique o ID informado: " & lblid.Text
        End Select
        If codigo = 3 Or codigo = 4 Then
            Select Case lblcoditem.Text
                Case "0001" '- PACOTE BUSCA EMAILS (330 REGISTROS)
                    If classebuscacompras.verificasecodigoidexiste(lblid.Text) = False Then
                        If listaemails3.Items.Count = 0 Then
                            Dim seguimentoescolhido As String = INI.retornaopcaotextopadrao("Palavras")
                            comboseguimento.Text = seguimentoescolhido
                            combonomelista3.Text = INI.retornaopcaotextopadrao("NomeLista")
                            If veriticadisponibilidadedeemails(330) = False Then
                                MsgBox("Infelizmente não há quantidade suficiente de e-mails cadastrados com os seguimentos escolhidos!" & vbCr & "Tente Mais Tarde!" & vbCr & "Busca Escolhida: " & comboseguimento.Text, MsgBoxStyle.Information, nomeaplicativo)
                                Exit Sub
                            End If
                        End If
                        ReduzListaRandomicapelaqtdcomprada(listaemails3, 330)
                        lbltotallista3.Text = listaemails3.Items.Count
                        If classebuscacompras.GravarCompraJanelaExterna(lblemailcliente.Text, lblid.Text, lblcoditem.Text, 1, lblvalor.Text, "R$") = True Then
                            frameadquirepacote.Visible = False
                            framecadastroemails.Visible = False
                            framepaginaweb.Visible = False
                            framesucesso.Visible = True
                            MsgBox("PACOTE DE EMAILS CONCUÍDO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                            frmprincipal.barraprincipal.Visible = False
                            frmprincipal.statusservidor.Text = "Pacote de Emails Concluído!"
                            GerarinformacoescomIdtransacaorealizada1("", "", "", "", "", "")
                            'Salvar lista na nova forma:
                            Dim resposta As String = InputBox("Entre com Nome para Lista Gerada", nomeaplicativo, "BuscaEmails_" & Format(Now, "ddMMyyyyHHmm"))
                            lblnomedalista.Text = resposta
                            Dim salvorealizado As Boolean = salvalistaemailsxml(resposta, False, listaemails3)
                            If salvorealizado = True Then
                                frmprincipal.statusservidor.Text = "Lista E-mails Atualizada com Sucesso!"
                            End If
                            Salvalistadeemails()
                        End If
                    Else
                        MsgBox("PACOTE JÁ UTILIZADO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        frmprincipal.barraprincipal.Visible = False
                        Dim data As Date = classebuscacompras.retornadataaquisicao(lblid.Text, lblemailcliente.Text)
                        frmprincipal.statusservidor.Text = "O Pacote informado já foi utilizado em " & Format(data, "dd/MM/yyyy") & " ! Adquira um novo pacote!"
                        GerarinformacoescomIdtransacaorealizada1("", "", "", "", "", "")
                        Me.Close()
                        frmprincipal.barraprincipal.Visible = True
                        Exit Sub
                    End If
                Case "0002" '- PACOTE BUSCA EMAILS 2.0 (CONSUMO LIVRE)
                    If classebuscacompras.verificasecodigoidexiste(lblid.Text) = False Then
                        If classebuscacompras.GravarCompraJanelaExterna(lblemailcliente.Text, lblid.Text, lblcoditem.Text, 1, lblvalor.Text, "R$") = True Then
                            pacotebuscaativado = True
                            GerarinformacoescomIdtransacaorealizada(lblid.Text, lblemailcliente.Text, lblcoditem.Text, 1, lblvalor.Text, "R$")
                            frmprincipal.lblid.Text = lblid.Text
                            frmprincipal.lblemailcliente.Text = lblemailcliente.Text
                            frmprincipal.lblcoditem.Text = lblcoditem.Text
                            frmprincipal.JanelaBuscaEmails()
                            frmprincipal.barraprincipal.Visible = False
                            Me.Close()
                            If promocaoativada = True Then
                                Dim EXISTEEMAIL As Boolean = classebuscadisparos.verificaseexisteemaildisparos(lblemailcliente.Text)
                                If EXISTEEMAIL = False Then
                                    Dim zerado As Boolean = CriaDisparoZeradoEmail(lblemailcliente.Text)
                                    If zerado = True Then
                                        frmprincipal.statusservidor.Text = "Pacote Inicial Zerado Criado com Sucesso!"
                                    End If
                                End If
                                'ADICIONAR DISPAROS CORRENTES A NOVA CONTA
                                If classebuscadisparos.adicionardisparosaoemail(lblemailcliente.Text, 1000) = True Then
                                    MsgBox("PACOTE COM 1000 (MIL) DISPAROS ADICIONADOS COM SUCESSO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                                End If
                            End If
                            MsgBox("PACOTE ATIVADO COM SUCESSO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        End If
                    Else
                        'QUANDO O PACOTE JÁ EXISTE AINDA ASSIM ATIVA, POR SER CONSUMO LIVRE DO SERVIDOR QUE CONCEDE SÓ TendRA MAIS O REGISTRO DA DATA USO
                        GerarinformacoescomIdtransacaorealizada(lblid.Text, lblemailcliente.Text, lblcoditem.Text, 1, lblvalor.Text, "R$")
                        pacotebuscaativado = True
                        frmprincipal.lblid.Text = lblid.Text
                        frmprincipal.lblemailcliente.Text = lblemailcliente.Text
                        frmprincipal.lblcoditem.Text = lblcoditem.Text
                        frmprincipal.JanelaBuscaEmails()
                        frmprincipal.barraprincipal.Visible = False
                        Me.Close()
                        MsgBox("PACOTE REATIVADO COM SUCESSO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                    End If
                Case "0003" '- PACOTE PACOTE 1000 DISPAROS COM ENVIODETALHADO
                    If classebuscacompras.verificasecodigoidexiste(lblid.Text) = True Then
                        MsgBox("PACOTE JÁ UTILIZADO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        Exit Sub
                    End If
                    If classebuscacompras.GravarCompraJanelaExterna(lblemailcliente.Text, lblid.Text, lblcoditem.Text, 1, lblvalor.Text, "R$") = True Then
                        Dim EXISTEEMAIL As Boolean = classebuscadisparos.verificaseexisteemaildisparos(lblemailcliente.Text)
                        If EXISTEEMAIL = False Then
                            Dim zerado As Boolean = CriaDisparoZeradoEmail(lblemailcliente.Text)
                            If zerado = True Then
                                frmprincipal.statusservidor.Text = "Pacote Inicial Zerado Criado com Sucesso!"
                            End If
                        End If
                        'ADICIONAR DISPAROS CORRENTES A NOVA CONTA
                        If classebuscadisparos.adicionardisparosaoemail(lblemailcliente.Text, 1000) = True Then
                            MsgBox("PACOTE COM 1000 (MIL) DISPAROS ADICIONADOS COM SUCESSO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        End If
                        'SALVA AQUI REGISTRO DO CLIENTE PARA MANUAIS:
                        funcoesgerais.GerarinformacoescomIdtransacaorealizada3("", "", "", "", "", "")
                        INI.gravaropcaotextopadrao("EM3", Crypto.Encrypt(lblemailcliente.Text))
                        Me.Close()
                        frmenviaemails.JanelaEnviaEmails()
                    End If
                Case "0004" '- PACOTE 5000 DISPAROS COM ENVIODETALHADO Send
                    If classebuscacompras.verificasecodigoidexiste(lblid.Text) = True Then
                        MsgBox("PACOTE JÁ UTILIZADO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        Exit Sub
                    End If
                    If classebuscacompras.GravarCompraJanelaExterna(lblemailcliente.Text, lblid.Text, lblcoditem.Text, 1, lblvalor.Text, "R$") = True Then
                        Dim EXISTEEMAIL As Boolean = classebuscadisparos.verificaseexisteemaildisparos(lblemailcliente.Text)
                        If EXISTEEMAIL = False Then
                            Dim zerado As Boolean = CriaDisparoZeradoEmail(lblemailcliente.Text)
                            If zerado = True Then
                                frmprincipal.statusservidor.Text = "Pacote Inicial Zerado Criado com Sucesso!"
                            End If
                        End If
                        'ADICIONAR DISPAROS CORRENTES A NOVA CONTA
                        If classebuscadisparos.adicionardisparosaoemail(lblemailcliente.Text, 5000) = True Then
                            MsgBox("PACOTE COM 5000 (CINCO MIL) DISPAROS ADICIONADOS COM SUCESSO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        End If
                        'SALVA AQUI REGISTRO DO CLIENTE PARA MANUAIS:
                        funcoesgerais.GerarinformacoescomIdtransacaorealizada3("", "", "", "", "", "")
                        INI.gravaropcaotextopadrao("EM3", Crypto.Encrypt(lblemailcliente.Text))
                        Me.Close()
                        frmenviaemails.JanelaEnviaEmails()
                    End If
                Case "0005" '-PACOTE 10000 DISPAROS COM ENVIODETALHADO
                    If classebuscacompras.verificasecodigoidexiste(lblid.Text) = True Then
                        MsgBox("PACOTE JÁ UTILIZADO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        Exit Sub
                    End If
                    If classebuscacompras.GravarCompraJanelaExterna(lblemailcliente.Text, lblid.Text, lblcoditem.Text, 1, lblvalor.Text, "R$") = True Then
                        Dim EXISTEEMAIL As Boolean = classebuscadisparos.verificaseexisteemaildisparos(lblemailcliente.Text)
                        If EXISTEEMAIL = False Then
                            Dim zerado As Boolean = CriaDisparoZeradoEmail(lblemailcliente.Text)
                            If zerado = True Then
                                frmprincipal.statusservidor.Text = "Pacote Inicial Zerado Criado com Sucesso!"
                            End If
                        End If
                        'ADICIONAR DISPAROS CORRENTES A NOVA CONTA
                        If classebuscadisparos.adicionardisparosaoemail(lblemailcliente.Text, 10000) = True Then
                            MsgBox("PACOTE COM 10000 (DEZ MIL) DISPAROS ADICIONADOS COM SUCESSO!" & vbCr & lblnomeproduto.Text, MsgBoxStyle.Information, nomeaplicativo)
                        End If
                        'SALVA AQUI REGISTRO DO CLIENTE PARA MANUAIS:
                        funcoesgerais.GerarinformacoescomIdtransacaorealizada3("", "", "", "", "", "")
                        INI.gravaropcaotextopadrao("EM3", Crypto.Encrypt(lblemailcliente.Text))
                        Me.Close()
                        frmenviaemails.JanelaEnviaEmails()
                    End If
            End Select
        Else
            MsgBox(mensagem, MsgBoxStyle.Information, nomeaplicativo)
        End If
    End Sub

    Private Sub ReduzListaRandomicapelaqtdcomprada(listaemails3 As ListView, total As Integer)
        Dim lista As New ListView
        'DIMENSIONAR LISTA COM 330 ITENS RANDOMICAMENTE E GERAR CODIGO UNICO - CASO SUPERE O TOTAL DA LISTA CONTINUAR DO INÍCO DO ARQUIVO
        Dim quantidadedeitensatual As Integer = listaemails3.Items.Count
        frmaguarde.Show()
        frmaguarde.lblaguarde.Text = "Gerando Lista de E-mails..."
        DoEvents()
        Do While lista.Items.Count < total
            Dim item As Integer
            'randomico
            Dim Random As New Random
            Dim numerorandomico As Integer = Random.Next(0, quantidadedeitensatual)
            item = numerorandomico
            Dim itemListViewItem As New ListViewItem
            itemListViewItem = listaemails3.Items.Item(item)
            Dim achou As Boolean = True

            For indice = 0 To lista.Items.Count - 1
                Dim registro As String = lista.Items(indice).SubItems(1).Text.Trim
                If registro = itemListViewItem.SubItems(1).Text.Trim Then
                    achou = False
                    Exit For
                End If
            Next
            If achou = True Then
                lista.Items.Add(itemListViewItem.Clone)
            End If
        Loop
        listaemails3.Items.Clear()
        Dim cont As Integer = 1
        For indice = 0 To lista.Items.Count - 1
            lista.Items(indice).Text = cont
            listaemails3.Items.Add(lista.Items(indice).Clone)
            cont = cont + 1
        Next
        frmaguarde.Close()
    End Sub


    Private Sub cmdcancelapacote_Click(sender As Object, e As EventArgs) Handles cmdcancelapacote.Click
        Me.AcceptButton = Nothing
        Me.frameadquirepacote.Visible = False
        Me.framecadastroemails.Visible = True
    End Sub

    Private Sub cmdvoltacadastro_Click(sender As Object, e As EventArgs) Handles cmdvoltacadastro.Click
        EpError.Clear()
        If combonomelista.Text <> "" And listaemails.Items.Count = 0 Then
            carregalistaemails(combonomelista.Text, listaemails, "", True)
        End If
        If listaemails.Items.Count = 0 And combonomelista.Text = "" Then
            EpError.SetError(combonomelista, "Selecione uma Lista de E-mails")
            Exit Sub
        End If
        If lblcodigo.Text = "1" Then
            MsgBox("Primeiro Registro!", MsgBoxStyle.Information, nomeaplicativo)
            Exit Sub
        End If
        Dim codigoliberado As String
        If lblcodigo.Text = "NOVO REGISTRO" Then
            codigoliberado = retornamaiorcodigodalista(listaemails)
            Preenchedadosemails(codigoliberado, listaemails)
        Else
            Dim codigo As String = lblcodigo.Text
            codigoliberado = retornacodigoanteriornalista(codigo, listaemails)
            'LIBERAR E PREENCHER OS DADOS:
            Preenchedadosemails(codigoliberado, listaemails)
        End If
    End Sub

    Private Sub listaemails_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listaemails.SelectedIndexChanged
    End Sub

    Private Sub listaemails_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles listaemails.ColumnClick
        If listaemails.Sorting = System.Windows.Forms.SortOrder.Ascending Then
            listaemails.Sorting = System.Windows.Forms.SortOrder.Descending
        Else
            listaemails.Sorting = System.Windows.Forms.SortOrder.Ascending
        End If
        '' ' Set the ListViewItemSorter property to a new ListViewItemComparer
        '' ' object. Setting this property immediately sorts the
        '' ' ListView using the ListViewItemComparer object.
        Me.listaemails.ListViewItemSorter = New ListViewItemComparer(e.Column, listaemails.Sorting)
    End Sub

    Private Sub cmdavancacadastro_Click(sender As Object, e As EventArgs) Handles cmdavancacadastro.Click
        EpError.Clear()
        If combonomelista.Text <> "" And listaemails.Items.Count = 0 Then
            carregalistaemails(combonomelista.Text, listaemails, "", True)
        End If
        If listaemails.Items.Count = 0 And combonomelista.Text = "" Then
            EpError.SetError(combonomelista, "Selecione uma Lista de E-mails")
            Exit Sub
        End If
        Dim codigoliberado As String
        If lblcodigo.Text = "NOVO REGISTRO" Then
            codigoliberado = retornamaiorcodigodalista(listaemails)
            Preenchedadosemails(codigoliberado, listaemails)
        Else
            Dim codigo = lblcodigo.Text
            codigoliberado = retornacodigoposteriornalista(codigo, listaemails)
            Preenchedadosemails(codigoliberado, listaemails)
        End If
    End Sub

    Private Sub cmdexcluircadastro_Click(sender As Object, e As EventArgs) Handles cmdexcluircadastro.Click
        Dim resposta As Integer = MsgBox("Deseja realmente excluir o e-mail abaixo ?" & vbCr & txtemail.Text, vbYesNo + MsgBoxStyle.Information, nomeaplicativo)
        If resposta = MsgBoxResult.Yes Then
            If ExcluirCadastroemail(lblcodigo.Text, listaemails) = True Then
                salvalistaemailsxml(combonomelista.Text, False, listaemails)
                frmprincipal.statusservidor.Text = "E-mail excluído com Sucesso!"
                adicionarregistroemail(True)
            Else
                frmprincipal.statusservidor.Text = "Erro ao excluír Email! (" & lblcodigo.Text & " - " & txtemail.Text & ")"
            End If
        End If
    End Sub

    Private Sub cmdexcluirlista_Click(sender As Object, e As EventArgs) Handles cmdexcluirlista.Click
        Dim caminholista As String = retornacaminhopadrao() & "\" & combonomelista.Text
        If InStr(caminholista, ".xml", CompareMethod.Binary) = 0 Then caminholista = caminholista & ".xml"
        If MsgBox("Deseja realmente excluir a lista abaixo ?" & vbCr & combonomelista.Text, vbYesNo + MsgBoxStyle.Information, nomeaplicativo) = MsgBoxResult.Yes Then
            If ArquivoExiste(caminholista) Then IO.File.Delete(caminholista)
            listaemails.Items.Clear()
            carregalistasgravadas(combonomelista)
            frmprincipal.statusservidor.Text = "Lista excluída com Sucesso!"
        End If
    End Sub

    Private Function ExcluirCadastroemail(codigoemail As String, listaemails As ListView) As Boolean
        For i As Integer = 0 To listaemails.Items.Count - 1
            With listaemails.Items.Item(i)
                Dim coditem = .Text
                If Convert.ToInt64(coditem) = Convert.ToInt64(codigoemail) Then
                    listaemails.Items.Item(i).Remove()
                    Return True
                End If
            End With
        Next
        Return False
    End Function

    Private Sub listaemails_DoubleClick(sender As Object, e As EventArgs) Handles listaemails.DoubleClick
        Abrecadastroselecionanalista()
    End Sub

    Private Sub cmdcancelar_Click(sender As Object, e As EventArgs)
        frmprincipal.barraprincipal.Visible = True
        Me.Close()
    End Sub

    Private Sub cmdbusca_Click(sender As Object, e As EventArgs) Handles cmdbusca.Click
        carregalistaemails(combonomelista.Text, listaemails, txtbusca.Text, True)
    End Sub

    Private Sub optpacote0_CheckedChanged(sender As Object, e As EventArgs) Handles optpacote0.CheckedChanged
        If optpacote0.Checked = True Then
            If comboseguimento.Items.Count = 0 Then
                For i = 0 To frmprincipal.comboseguimento.Items.Count - 1
                    frmprincipal.comboseguimento.SelectedIndex = i
                    comboseguimento.Items.Add(frmprincipal.comboseguimento.Text)
                Next
            End If
            frametipobusca.Enabled = True
            frametipobusca.Visible = True
        Else
            frametipobusca.Enabled = False
            frametipobusca.Visible = False
        End If

    End Sub

    Private Sub framebuscaemails_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub cmdcontinuar_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmdpausar_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmdcrialistalocalizada_Click(sender As Object, e As EventArgs) Handles cmdcrialistalocalizada.Click
        frmprincipal.JanelaBuscaEmails()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        EpError.Clear()
        PictureBox1.Image.Dispose()
        code = ""
        CreateImage()
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub CreateImage()
        Dim randomText As String = GetRandomText()
        Dim bm As New Bitmap(200, 50, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bm)
        Dim penBorda As Pen = New Pen(Color.Yellow)
        Dim rect As Rectangle = New Rectangle(0, 0, 200, 50)
        Dim solidBrushBack As SolidBrush = New SolidBrush(Color.Black)
        Dim solidBrushFront As SolidBrush = New SolidBrush(Color.White)
        Dim y As Integer = 0
        g.DrawRectangle(penBorda, rect)
        g.FillRectangle(solidBrushBack, rect)

        For i As Integer = 0 To randomText.Length - 1
            g.DrawString(randomText(i).ToString, New Font("Georgia", 10 + rand.Next(14, 18)), solidBrushFront, New PointF(10 + y, 10))
            y += 20
        Next

        DrawRandomLines(g)
        If System.IO.File.Exists(App_Path() & "tempimage.bmp") = True Then
            Try 'Salvar o arquivo da formas normais
                System.IO.File.Delete(App_Path() & "tempimage.bmp")
                bm.Save(App_Path() & "tempimage.bmp")
            Catch ex As Exception
                frmprincipal.statusservidor.Text = "Erro ao Gerar nova Imagem de Verificação (Captcha)..."
            End Try
        Else
            bm.Save(App_Path() & "tempimage.bmp")
        End If
        g.Dispose()
        bm.Dispose()
        PictureBox1.Image = Bitmap.FromFile(App_Path() & "tempimage.bmp")
    End Sub

    Private Function GetRandomPoints() As Point()
        Dim points() As Point = {
            New Point(rand.Next(10, 150), rand.Next(10, 150)),
            New Point(rand.Next(10, 100), rand.Next(10, 100))
            }
        Return points
    End Function

    Private Function GetRandomText() As String
        Dim sb As New StringBuilder

        If String.IsNullOrEmpty(code) = True Then
            Dim chars As String = "abcdefghijklmnopqrstuvwxyz1234567890"
            Dim rnd As New Random
            For i As Integer = 0 To 5
                sb.Append(chars(rnd.Next(chars.Length)))
            Next
            code = sb.ToString
        End If
        Return code
    End Function

    Private Sub DrawRandomLines(g As Graphics)
        Dim brushLinhas As SolidBrush = New SolidBrush(Color.Green)
        For i As Integer = 0 To 19
            g.DrawLines(New Pen(brushLinhas, 2), GetRandomPoints)
        Next
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub TextBox1_GotFocus(sender As Object, e As EventArgs) Handles TextBox1.GotFocus
        Call Selecionatudo(TextBox1)
    End Sub

    Private Sub cmdsaiaguardando_Click(sender As Object, e As EventArgs) Handles cmdsaiaguardando.Click
        If lblid.Text = "Aguardando Pagamento..." Then
            frameadquirepacote.Visible = True
            framepaginaweb.Visible = False
        Else
            frmprincipal.barraprincipal.Visible = True
            Me.Close()
        End If
    End Sub

    Private Sub frameadquirepacote_Paint(sender As Object, e As PaintEventArgs) Handles frameadquirepacote.Paint

    End Sub

    Private Sub cmdsaisalvalista_Click(sender As Object, e As EventArgs) Handles cmdsaisalvalista.Click
        frmprincipal.barraprincipal.Visible = True
        Me.Close()
    End Sub

    Private Sub cmdsalvalistaemails_Click(sender As Object, e As EventArgs) Handles cmdsalvalistaemails.Click
        Salvalistadeemails()
    End Sub

    Private Sub Salvalistadeemails()
        Dim SaveFileDialog1 As New SaveFileDialog()
        With SaveFileDialog1
            .Title = "Salvar Arquivo com Lista de E-mails"
            .Filter = "Lista de Emails (*.csv)|*.csv|Arquivos TXT (*.txt)|*.txt|Todos os Arquivos (*.*)|*.*"
            .FileName = "listadeemailsmelvivex" & Format(Now, "ddMMyyyyhhmm") & ".csv"
            .InitialDirectory = 0
            .ShowDialog()
        End With
        Dim emaislfinal As String = ""
        frmaguarde.Show()
        frmaguarde.lblaguarde.Text = "Analisando Registros..."
        DoEvents()
        For i = 0 To listaemails3.Items.Count - 1
            emaislfinal = emaislfinal & listaemails3.Items(i).SubItems(1).Text & ","
        Next
        If emaislfinal.Length > 0 Then emaislfinal = Mid(emaislfinal, 1, emaislfinal.Length - 1)
        frmaguarde.Close()
        If emaislfinal.Trim = "" Then
            MsgBox("Não há E-mails na Lista!", MsgBoxStyle.Information, nomeaplicativo)
            Exit Sub
        End If
        Dim arquivosalvo As String = SaveFileDialog1.FileName
        If ArquivoExiste(arquivosalvo) = True Then Kill(arquivosalvo)
        Dim ArquivoNovo As IO.StreamWriter = IO.File.CreateText(arquivosalvo)
        ArquivoNovo.Write(emaislfinal)
        ArquivoNovo.Close()
        MsgBox("Arquivo Gravado com Sucesso!" & vbCr & "Caminho do Arquivo:" & vbCr & arquivosalvo, MsgBoxStyle.Information, nomeaplicativo)
    End Sub

    Private Sub cmdutilizalistaparaenvio_Click(sender As Object, e As EventArgs) Handles cmdutilizalistaparaenvio.Click
        Dim nomelista As String = lblnomedalista.Text
        Dim salvorealizado As Boolean = salvalistaemailsxml(nomelista, False, listaemails3)
        If salvorealizado = True Then
            frmprincipal.statusservidor.Text = "Lista E-mails Atualizada com Sucesso!"
        End If
        frmprincipal.criaremail()
        frmenviaemails.combonomelista.Text = nomelista
        frmenviaemails.Carregaemailsdalista()
        frmenviaemails.Focus()
    End Sub

    Private Sub lblnomedalista_Click(sender As Object, e As EventArgs) Handles lblnomedalista.Click

    End Sub

    Private Sub lblnomedalista_DoubleClick(sender As Object, e As EventArgs) Handles lblnomedalista.DoubleClick
        Dim resposta As String = InputBox("Digite um NOME para LISTA DE EMAILS:", nomeaplicativo, lblnomedalista.Text)
        lblnomedalista.Text = resposta
        Dim salvorealizado As Boolean = salvalistaemailsxml(lblnomedalista.Text, False, listaemails3)
        If salvorealizado = True Then
            frmprincipal.statusservidor.Text = "Lista E-mails Atualizada com Sucesso!"
        End If
    End Sub

    Private Sub txtnumerocliente_TextChanged(sender As Object, e As EventArgs) Handles txtnumerocliente.TextChanged

    End Sub

    Private Sub txtnumerocliente_GotFocus(sender As Object, e As EventArgs) Handles txtnumerocliente.GotFocus
        Me.AcceptButton = cmdadquirepacote
    End Sub

    Private Sub lblcomofnciona_Click(sender As Object, e As EventArgs) Handles lblcomofnciona.Click
        System.Diagnostics.Process.Start("http://www.melvivex.example/buscaemails/comofunciona0002.htm")
    End Sub

    Private Sub Label15_Click(sender As Object, e As EventArgs) Handles Label15.Click
        System.Diagnostics.Process.Start("http://www.melvivex.example/buscaemails/comofunciona0001.htm")
    End Sub

    Private Sub txtemailcliente_TextChanged(sender As Object, e As EventArgs) Handles txtemailcliente.TextChanged
    End Sub

    Private Sub txtemailcliente_LostFocus(sender As Object, e As EventArgs) Handles txtemailcliente.LostFocus
        txtemailcliente.Text = txtemailcliente.Text.Trim
    End Sub
End Class
