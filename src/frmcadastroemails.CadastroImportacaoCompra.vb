Imports System.IO
Imports System.Text

Partial Public Class frmcadastroemails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms screen that switches between panels for editing one contact of a named mailing
    ''' list, importing addresses from a file, and buying an address package. All three paths work
    ''' through the shared listaemails ListView, whose columns hold code, address, responsible name,
    ''' keywords, registration date, status, send date and signature. Each save rewrites the whole
    ''' list through salvalistaemailsxml. Imports either read one address per line or scan free text
    ''' around every @ sign. A purchase first prices the packages, then validates the buyer, records
    ''' the request, checks that enough segment-matching addresses exist and finally hands the order
    ''' to frmpaginaweb to wait for payment.
    ''' </summary>
    Friend WithEvents lblnomedalista As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdatualizaseguimentos As System.Windows.Forms.Button
    Friend WithEvents frameselecionaseguimentos As System.Windows.Forms.Panel
    Friend WithEvents cmdvoltar As System.Windows.Forms.Button
    Friend WithEvents listaseguimentos As System.Windows.Forms.ListView
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents chkincluiemlista As System.Windows.Forms.CheckBox
    Friend WithEvents combonomelista3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblpromocao As System.Windows.Forms.Label

#Region "CADASTRO DE EMAILS E SELECAO DA LISTA"
    ''' <summary>
    ''' Saves the form as one list row. The list is loaded first when it is empty, so new codes and
    ''' the rewritten file include every existing contact. Editing works by deleting the old row and
    ''' appending a new one with the same code, so an edited contact moves to the end of the list.
    ''' </summary>
    Private Sub cmdsalvaemail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsalvaemail.Click
        If listaemails.Items.Count = 0 Then
            Call carregalistaemails(combonomelista.Text, listaemails, "", True)
        End If

        Dim novocodigo As String = 0
        Dim nomelista As String = combonomelista.Text

        If lblcodigo.Text = "NOVO REGISTRO" Then
            novocodigo = retornanovocodigoemail(nomelista, listaemails)
        Else
            Call ExcluirCadastroemail(lblcodigo.Text, listaemails)
            novocodigo = lblcodigo.Text
        End If

        Dim cEmail As New ListViewItem

        With cEmail
            ' For example, code 42 becomes 000042. A code read back from the label as 000042 is
            ' parsed to 42 by Convert.ToInt32 before formatting.
            .Text = Format(Convert.ToInt32(novocodigo), "00000#") 'FORMATA PARA UM NÚMERO MÁXIMO DE 6 DIGITOS
            .SubItems.Add(txtemail.Text)
            .SubItems.Add(txtresponsavel.Text)
            .SubItems.Add(txtpalavras.Text)
            .SubItems.Add(lbldatacadastro.Text)
            ' Status is stored as the digit of the checked option. The column order here must
            ' match the SubItems indexes read back in Preenchedadosemails.
            If optstatuscadastro0.Checked = True Then .SubItems.Add("0")
            If optstatuscadastro1.Checked = True Then .SubItems.Add("1")
            If optstatuscadastro2.Checked = True Then .SubItems.Add("2")
            If optstatuscadastro3.Checked = True Then .SubItems.Add("3")
            If optstatuscadastro4.Checked = True Then .SubItems.Add("4")
            .SubItems.Add("") 'DATA DO ENVIO
            .SubItems.Add("()") 'ASSINATURA DO FORMULÁRIO
        End With

        listaemails.Items.Add(cEmail)

        ' The whole list, including the new row, is written back, and the status bar changes only
        ' when the save reports success.
        If salvalistaemailsxml(nomelista, False, listaemails) Then
            frmprincipal.statusservidor.Text = "Lista E-mails Atualizada com Sucesso!"
        End If

        ' Clears the fields and shows the next free code so another contact can be typed straight
        ' away.
        Call adicionarregistroemail(True)

    End Sub

    ''' <summary>
    ''' Resets the entry panel: it optionally clears every field, loads the selected list when
    ''' nothing is loaded yet, and shows the next code that retornanovocodigoemail gives for that
    ''' list. With no list name chosen, the load is skipped.
    ''' </summary>
    Private Sub adicionarregistroemail(ByVal limpacampos As Boolean)
        If limpacampos Then Call Limpar(Me)
        If listaemails.Items.Count = 0 And combonomelista.Text <> "" Then
            Call carregalistaemails(combonomelista.Text, listaemails, "", True)
        End If
        lblcodigo.Text = retornanovocodigoemail(combonomelista.Text, listaemails)
        txtemail.Focus()
    End Sub

    ''' <summary>
    ''' Reloads the chosen list from storage each time, discarding any unsaved rows, then swaps the
    ''' entry panel for the list panel.
    ''' </summary>
    Private Sub cmdbuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdbuscar.Click
        Call carregalistaemails(combonomelista.Text, listaemails, "", True)
        framedadosemail.Visible = False
        framelistaemails.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the main window's toolbar again before closing this form.
    ''' </summary>
    Private Sub cmdsaijanela_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsaijanela.Click
        frmprincipal.barraprincipal.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' The promotion label stays hidden unless the shared promocaoativada flag is set when the form
    ''' loads.
    ''' </summary>
    Private Sub frmcadastroemails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If promocaoativada = True Then lblpromocao.Visible = True
    End Sub
#End Region

#Region "IMPORTAR EMAILS"

    ''' <summary>
    ''' Entry point for the contact screen: shows the entry panel and fills combonomelista with the
    ''' saved list names.
    ''' </summary>
    Public Sub Janelacadastremails()
        framecadastroemails.Visible = True
        frameimportaemails.Visible = False
        Call carregalistasgravadas(combonomelista)
    End Sub

    ''' <summary>
    ''' Entry point for the import screen. The suggested list name ends with today's date in
    ''' ddMMyyyy form, and combonomelista2 receives the saved lists so addresses can be appended to
    ''' an existing one.
    ''' </summary>
    Public Sub Janelaimportaemails()
        framecadastroemails.Visible = False
        frameimportaemails.Visible = True
        txtnomelista.Text = "Nova_Lista_Importada_" + Format(Now, "ddMMyyyy")
        Call carregalistasgravadas(combonomelista2)
    End Sub

    Private Sub cmdsaibuscalista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsaibuscalista.Click
        Call carregalistaemails(combonomelista.Text, listaemails, "", True) 'a busca deixou só parte da lista
        framedadosemail.Visible = True
        framelistaemails.Visible = False
    End Sub

    Private Sub cmdabrecadastro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdabrecadastro.Click
        Call Abrecadastroselecionanalista()
    End Sub

    ''' <summary>
    ''' Opens the first selected row in the entry panel. With nothing selected, it flags the
    ''' ListView through the error provider and stays on the list panel.
    ''' </summary>
    Private Sub Abrecadastroselecionanalista()
        EpError.Clear()
        If listaemails.SelectedItems.Count = 0 Then
            EpError.SetError(listaemails, "Selecione um Cadastro na Lista!")
        Else
            'ITEM SELECIONADO
            Dim codigoselecionado As String = listaemails.SelectedItems(0).Text
            'ENVIA PARA QUE SEJA PREENCHIDO OS DADOS DA TELA DE CADASTRO
            Call Preenchedadosemails(codigoselecionado, listaemails)
            Call carregalistaemails(combonomelista.Text, listaemails, "", True) 'a busca deixou só parte da lista
            framedadosemail.Visible = True
            framelistaemails.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Searches the rows in order for the one whose code equals codigoemail, comparing them as
    ''' numbers so 000042 and 42 match. The first match fills the entry fields from the same column
    ''' indexes cmdsalvaemail writes. With no match, only the status bar changes and the fields keep
    ''' their previous values.
    ''' </summary>
    Private Sub Preenchedadosemails(ByVal codigoemail As String, ByVal listaemails As ListView)
        For index As Integer = 0 To listaemails.Items.Count - 1
            If Convert.ToInt64(listaemails.Items(index).Text) = Convert.ToInt64(codigoemail) Then
                Dim itemExistente As System.Windows.Forms.ListViewItem = listaemails.Items(index)
                'ADICIONA OS DADOS
                lblcodigo.Text = itemExistente.Text
                txtemail.Text = itemExistente.SubItems(1).Text
                txtresponsavel.Text = itemExistente.SubItems(2).Text
                txtpalavras.Text = itemExistente.SubItems(3).Text
                lbldatacadastro.Text = itemExistente.SubItems(4).Text
                ' Status digits 0 to 4 select the matching option; any other value leaves the
                ' options unchanged.
                Select Case itemExistente.SubItems(5).Text
                    Case "0"
                        optstatuscadastro0.Checked = True
                    Case "1"
                        optstatuscadastro1.Checked = True
                    Case "2"
                        optstatuscadastro2.Checked = True
                    Case "3"
                        optstatuscadastro3.Checked = True
                    Case "4"
                        optstatuscadastro4.Checked = True
                End Select
                frmprincipal.statusservidor.Text = "Dados carregados com Sucesso!"
                Exit Sub
            End If 'CLIENTEEXISTEN
        Next 'LACO
        frmprincipal.statusservidor.Text = "Registro não encontrado! Código: " + codigoemail
    End Sub

    ''' <summary>
    ''' Spaces become underscores, so Clientes VIP is stored as Clientes_VIP. The name is only added
    ''' to the combo here; nothing is written until a contact is saved.
    ''' </summary>
    Private Sub cmdgeranovalista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdgeranovalista.Click
        Dim nomenovalista As String = InputBox("Digite o Nome da Nova Lista:", nomeaplicativo, "Nova_Lista_de_Emails")
        nomenovalista = nomenovalista.Replace(" ", "_").Trim
        If nomenovalista = "" Then Exit Sub
        combonomelista.Items.Add(nomenovalista)
        combonomelista.Text = nomenovalista
    End Sub

    ''' <summary>
    ''' Option 1 means appending to an existing list, so the list picker is shown; otherwise the
    ''' panel for naming a new list is shown.
    ''' </summary>
    Private Sub optopcaolista1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optopcaolista1.CheckedChanged
        If optopcaolista1.Checked = True Then
            frameselecionalista.Visible = True
            framenovalista.Visible = False
        Else
            frameselecionalista.Visible = False
            framenovalista.Visible = True
        End If
    End Sub

    Private Sub cmdsair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsair.Click
        frmprincipal.barraprincipal.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Imports a text or CSV file into listaemails and saves it under the chosen list name. The
    ''' first line decides the format: without an @ the file is treated as free text and scanned by
    ''' carregalistadeemailsdoarquivo; otherwise each line is taken as one address.
    ''' </summary>
    Private Sub cmdimportalista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdimportalista.Click

        Dim opendlg As New OpenFileDialog()

        With opendlg
            .Title = "Selecione Arquivo Contendo Lista de Emails"
            .Filter = "Arquivos Tipo Texto(*.txt)|*.txt|Arquivos CSV (*.csv)|*.csv|Todos os Arquivos (*.*)|*.*"
            .FileName = "*.*"
            .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            If .ShowDialog() <> DialogResult.OK Then Exit Sub
            If Len(.FileName) = 0 Then Exit Sub
        End With

        Dim nomelista As String = ""
        ' Option 0 imports into a new list named in txtnomelista, and option 1 into the list
        ' picked in combonomelista2.
        If optopcaolista0.Checked Then nomelista = txtnomelista.Text
        If optopcaolista1.Checked Then nomelista = combonomelista2.Text

        Dim caminhoarquivo As String = opendlg.FileName
        Dim cultura As New System.Globalization.CultureInfo("pt-BR")
        Dim codigolista As Integer = 0

        'LIMPAR LISTA DE EMAILS VERIFICADOS ANTERIORMENTE
        listaemails.Items.Clear()
        If optopcaolista1.Checked Then carregalistaemails(nomelista, listaemails, "", True)

        ' A missing path only updates the status bar, and nothing is saved.
        If Not ArquivoExiste(caminhoarquivo) Then
            frmprincipal.statusservidor.Text = "Arquivo não encontrado: " + caminhoarquivo
        Else
            frmaguarde.Show()
            frmaguarde.lblaguarde.Text = "Verificando E-mails"
            DoEvents()

            ' Reads with the Windows ANSI code page of the pt-BR culture, so single-byte accented
            ' characters decode as they would in that culture.
            Dim arqtexto As IO.StreamReader = New IO.StreamReader(caminhoarquivo, System.Text.Encoding.GetEncoding(cultura.TextInfo.ANSICodePage))
            Dim linha As String = arqtexto.ReadLine
            ' An empty file gives Nothing, which is turned into an empty string so Trim and
            ' Replace do not fail. Null characters are stripped from this first line only.
            If linha Is Nothing Then linha = ""
            linha = linha.Trim
            linha = linha.Replace(vbNullChar, "")

            If linha <> vbNullString Then
                If InStr(linha, "@") = 0 Then
                    'IMPORTAR PELA LISTA ANTIGA
                    Call carregalistadeemailsdoarquivo(caminhoarquivo, listaemails)
                    If listaemails.Items.Count > 0 Then
                        If salvalistaemailsxml(nomelista, True, listaemails) Then
                            Call carregalistasgravadas(combonomelista2)
                        End If
                    End If
                    arqtexto.Close()
                    frmaguarde.Close()
                    Exit Sub
                End If

                'GRAVA PRIMEIRA LINHA
                If optopcaolista0.Checked = True Then
                    codigolista = 1
                Else
                    codigolista = retornanovocodigoemail(nomelista, listaemails)
                End If
                Dim primeiroitem As ListViewItem = adicionaitemnalistaemail(linha, listaemails, codigolista, "", "Importada", "", "")
                If Not IsNothing(primeiroitem) Then listaemails.Items.Add(primeiroitem)
            End If

            ' Reading stops at the end of the file; blank lines are skipped. Lines after the first
            ' are added as read, without trimming.
            While Not IsNothing(linha)

                Dim novocliente As ListViewItem
                linha = arqtexto.ReadLine

                If Not IsNothing(linha) AndAlso linha.Trim <> "" Then
                    If optopcaolista0.Checked = True Then
                        codigolista = codigolista + 1
                    Else
                        codigolista = retornanovocodigoemail(nomelista, listaemails)
                    End If
                    novocliente = adicionaitemnalistaemail(linha, listaemails, codigolista, "", "Importada", "", "")
                    If Not IsNothing(novocliente) Then listaemails.Items.Add(novocliente)
                End If

            End While
            arqtexto.Close()

            ' An import that added no rows only reports that fact. Otherwise the list is saved and
            ' the combo is refreshed so the new list can be picked.
            If listaemails.Items.Count = 0 Then
                frmprincipal.statusservidor.Text = "Não há E-mails na Lista!"
                frmaguarde.Close()
            Else
                If salvalistaemailsxml(nomelista, True, listaemails) Then
                    Call carregalistasgravadas(combonomelista2)
                End If
                frmaguarde.Close()
            End If

        End If

    End Sub

    Private Sub carregalistadeemailsdoarquivo(ByVal caminhoarquivo As String, ByVal listaemailsdoarquivo As ListView)
        Dim arquivopraLer As IO.StreamReader
        Dim textoarquivo As String = ""
        arquivopraLer = New IO.StreamReader(caminhoarquivo)
        textoarquivo = arquivopraLer.ReadToEnd
        arquivopraLer.Close()

        ' Codes start one above the highest code returned for listaemails and rise by one for each
        ' address found.
        Dim numerocodigo As Integer = retornamaiorcodigodalista(listaemails) + 1
        Dim tamanhotexto As Integer = textoarquivo.Length

        For i As Integer = 1 To tamanhotexto

            Dim caracter As String = Mid(textoarquivo, i, 1)
            If caracter = "@" Then

                'VOLTA PARA PEGAR O NOME DO E-MAIL
                Dim varredura As Integer = i
                'RETIRA ESPAÇOS EM BRANCO + QUEBRAS DE LINHA
                'CARACTERES QUE DETERMINAM SEPARACAO É , \r\n "
                Dim caracteratualprocurado As String = ""
                ' Mid returns a single character, so the vbCrLf test never matches and line breaks
                ' are detected by their line feed.
                While Not (caracteratualprocurado = "," Or caracteratualprocurado = vbCrLf Or caracteratualprocurado = """" Or caracteratualprocurado = vbLf)
                    caracteratualprocurado = Mid(textoarquivo, varredura - 1, 1)
                    varredura = varredura - 1
                End While
                Dim nomeemail As String = Mid(textoarquivo, varredura + 1, (i - varredura - 1))

                'VOLTA PARA PEGAR O DOMÍNIO
                varredura = i
                caracteratualprocurado = ""
                ' The empty-character test ends the right walk once Mid runs past the end of the
                ' text, so an address on the last line with no trailing break is still read.
                While Not (caracteratualprocurado = "," Or caracteratualprocurado = vbCrLf Or caracteratualprocurado = """" Or caracteratualprocurado = vbLf Or (varredura > i And caracteratualprocurado = ""))
                    caracteratualprocurado = Mid(textoarquivo, varredura + 1, 1)
                    varredura = varredura + 1
                End While
                Dim dominio As String = Mid(textoarquivo, i + 1, (varredura - (i) - 1))

                'JUNTA OS DADOS AGORA CRIA O EMAIL
                Dim email As String = nomeemail + "@" + dominio

                If nomeemail <> "" Then
                    nomeemail = UCase(Mid(nomeemail, 1, 1)) + Mid(nomeemail, 2, nomeemail.Length - 1)
                    email = LCase(email)
                    'ENVIA PARA A LISTA
                    Dim novoitem As ListViewItem = adicionaitemnalistaemail(email, listaemails, numerocodigo, nomeemail, "Importada", "", "")
                    If Not IsNothing(novoitem) Then listaemailsdoarquivo.Items.Add(novoitem)
                    numerocodigo = numerocodigo + 1
                End If
            End If
        Next

    End Sub

#End Region

#Region "COMPRA DE PACOTE DE EMAILS"
    Private Sub cmdnovocadastro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnovocadastro.Click
        Call adicionarregistroemail(True)
    End Sub

    ''' <summary>
    ''' Opens the purchase panel and preselects the first package.
    ''' </summary>
    Private Sub cmdcomprapacote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcomprapacote.Click
        Call Comprapacoteemails()
        optpacote0.Checked = True
    End Sub

    ''' <summary>
    ''' Prices both packages through classebuscaprodutos.retornadadosprodutos, reading the price
    ''' from SubItems(4) of the returned row. A package whose code returns Nothing keeps its frame
    ''' disabled. The buyer panel then replaces the contact panel.
    ''' </summary>
    Public Sub Comprapacoteemails()
        'VERIFICA O PRECO E QTDE DOS PACOTES
        Dim itemproduto As ListViewItem = classebuscaprodutos.retornadadosprodutos(lblcodigoitem0.Text)
        If Not IsNothing(itemproduto) Then
            lblvalorpacote0.Text = itemproduto.SubItems(4).Text
            framepacote0.Enabled = True
            If lblvalorpacote0.Text <> "Sem Conexão" Then cmdadquirepacote.Enabled = True
            frameopcoespacotes.Enabled = True
            cmdadquirepacote.Enabled = True
        End If
        itemproduto = classebuscaprodutos.retornadadosprodutos(lblcodigoitem1.Text)
        If Not IsNothing(itemproduto) Then
            lblvalorpacote1.Text = itemproduto.SubItems(4).Text
            framepacote1.Enabled = True
            If lblvalorpacote1.Text <> "Sem Conexão" Then cmdadquirepacote.Enabled = True
            frameopcoespacotes.Enabled = True
        End If

        frameadquirepacote.Visible = True
        framecadastroemails.Visible = False
        txtnomecliente.Focus()
    End Sub

    Private Sub cmdcontinuabuscapacote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Validates the buyer, records the request, checks availability for the segment package and
    ''' opens the payment page. The checks run in order and stop at the first failure, marking only
    ''' that field.
    ''' </summary>
    Private Sub cmdadquirepacote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdadquirepacote.Click

        ' With AcceptButton cleared, pressing Enter no longer clicks a default button on this
        ' form.
        Me.AcceptButton = Nothing
        EpError.Clear()
        ' Dashes, spaces and dots are removed from the phone number, so 9876-5432 is sent as
        ' 98765432.
        txtnumerocliente.Text = txtnumerocliente.Text.Replace("-", "")
        txtnumerocliente.Text = txtnumerocliente.Text.Replace(" ", "")
        txtnumerocliente.Text = txtnumerocliente.Text.Replace(".", "")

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

        Dim codigoitem As String = 0
        If optpacote0.Checked Then codigoitem = lblcodigoitem0.Text
        If optpacote1.Checked Then codigoitem = lblcodigoitem1.Text
        ' The first package is built from a segment search, so it cannot proceed without a
        ' segment.
        If optpacote0.Checked = True And comboseguimento.Text = "" Then
            MsgBox("Selecione o Seguimento da Lista que Deseja Adquirir", MsgBoxStyle.Information, nomeaplicativo)
            comboseguimento.Focus()
            Exit Sub
        End If

        'ABRE PÁGINA WEB AGUARDDANDO PAGAMENTO
        If GravarSolicitacaodepacote(txtnomecliente.Text, txtemailcliente.Text, codigoitem, txtdddcliente.Text, txtnumerocliente.Text) Then
            frmprincipal.statusservidor.Text = "Solicitação Iniciada com Sucesso!"
        End If

        'CARREGA OS DADOS
        Dim valoritem As String = 0
        Dim nomeitem As String = 0
        If optpacote0.Checked Then
            ' The segment package needs at least 330 matching addresses. On success, listaemails3
            ' holds the found addresses, and the search words and target list name are stored
            ' through gravaropcaotextopadrao.
            Dim disponiveis As Boolean = veriticadisponibilidadedeemails(330)
            'VERIFICA SE ATUALMENTE EXISTE QUANTIDADE SUFICIENTE DE EMAILS PARA COMPRA
            If disponiveis = True Then
                lbltotallista3.Text = listaemails3.Items.Count
                frmprincipal.statusservidor.Text = "E-mails Disponíveis para Compra..."
                gravaropcaotextopadrao("Palavras", comboseguimento.Text)
                If chkincluiemlista.Checked = True Then
                    gravaropcaotextopadrao("NomeLista", combonomelista3.Text)
                Else
                    gravaropcaotextopadrao("NomeLista", "")
                End If
                codigoitem = lblcodigoitem0.Text
                valoritem = lblvalorpacote0.Text
                nomeitem = optpacote0.Text
                lblcoditem.Text = "0001"
                lblnomeproduto.Text = optpacote0.Text
                lblvalor.Text = lblvalorpacote0.Text
            Else
                MsgBox("Infelizmente não há quantidade suficiente de e-mails cadastrados com os seguimentos escolhidos!" + vbCr + _
                         "Tente escolher outra busca na lista." + vbCr + _
                         "Busca Escolhida: " + comboseguimento.Text, MsgBoxStyle.Information, nomeaplicativo)
                Exit Sub
            End If
        End If

        If optpacote1.Checked Then
            codigoitem = lblcodigoitem1.Text
            valoritem = lblvalorpacote1.Text
            nomeitem = optpacote1.Text
            lblcoditem.Text = "0002"
            lblnomeproduto.Text = optpacote1.Text
            lblvalor.Text = lblvalorpacote1.Text
        End If

        If valoritem = "0" Or codigoitem = "0" Or nomeitem = "0" Then
            Exit Sub
        End If

        'SE ESTE IF FOR RETORNADO VERDADEIRO ENTÃO TUDO PERFEITO E ABREA TELA PARA FINALIZAR A COMPRA
        frameadquirepacote.Visible = False
        framecadastroemails.Visible = False
        framepaginaweb.Visible = True
        lblemailcliente.Text = txtemailcliente.Text
        ' Any exception while showing or starting the payment page is reported in the status bar
        ' only, and the panels stay switched to the payment view.
        Try
            frmpaginaweb.Show()
            If frmpaginaweb.AdquirirPacote(txtnomecliente.Text, txtemailcliente.Text, txtdddcliente.Text, txtnumerocliente.Text, codigoitem, nomeitem, valoritem) Then
                frmprincipal.statusservidor.Text = "Aguardando Pagamento..."
            End If
        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Abrir Página de Pagamento... Erro:" + Err.Description
        End Try

    End Sub

    ''' <summary>
    ''' Counts addresses matching the segment text. Words joined by + are searched one by one into
    ''' the same temporary ListView, and the results are cloned into listaemails3. When merging into
    ''' an existing list is chosen, only addresses not already in that list count, and fewer than
    ''' 330 new ones fail with a message; otherwise the found count is compared with total.
    ''' </summary>
    Public Function veriticadisponibilidadedeemails(total As Integer) As Boolean
        Dim Listapalavras As New ListBox
        separapalavraseincluinalista(Listapalavras, comboseguimento.Text)
        Dim listatemporaria As New ListView
        Dim numerolista As Integer 'INCLUINDO BUSCA DA LISTA JA CADASTRADA O TOTAL DE EMAILS SERÁ AQUI

        For i As Integer = 0 To Listapalavras.Items.Count - 1
            Listapalavras.SelectedIndex = i
            Dim palavra As String = Listapalavras.Text
            'PREENCHE AS LISTA DE EMAILS COM OS QUE CONTENHAM A PALAVRA
            classebuscaemail.preenchelistaemailsporbusca(palavra, listatemporaria, 0)
        Next
        numerolista = listatemporaria.Items.Count 'CAMINHO QUE INDICA A QUANTIDADE DE ELEMENTOS VERIFICADOS NAS PALAVRAS

        'AGORA CASO TENHA ESCOLHIDO O PARAMETRO ADICIONAR A LISTA EXISTENTE
        listaemails3.Items.Clear()
        ' Clone is needed because a ListViewItem can belong to only one ListView at a time.
        For i As Integer = 0 To listatemporaria.Items.Count - 1
            Dim itemexistente As System.Windows.Forms.ListViewItem = listatemporaria.Items(i)
            listaemails3.Items.Add(itemexistente.Clone)
        Next

        ' Example: a list of 1000 contacts and 400 found addresses, 150 of them already present,
        ' gives 1250 minus 1000 = 250 new, which is under 330, so the method returns False. The
        ' merged rows stay in listaemails and are not saved here.
        If chkincluiemlista.Checked = True Then
            carregalistaemails(combonomelista3.Text, listaemails, "", True)
            Dim totalantesdalistaatual As Integer = listaemails.Items.Count
            For index As Integer = 0 To listaemails3.Items.Count - 1
                Dim itemexistente As System.Windows.Forms.ListViewItem = listaemails3.Items(index)
                Dim emaillido As String = itemexistente.SubItems(1).Text
                Dim existemail As Boolean = verificaseexisteemailnalista(listaemails, emaillido)
                If Not existemail = True Then
                    listaemails.Items.Add(itemexistente.Clone)
                End If
            Next
            Dim totaldalistaatual As Integer = listaemails.Items.Count
            numerolista = totaldalistaatual - totalantesdalistaatual
            If numerolista < 330 Then
                MsgBox("Infelizmente não há quantidade suficiente de e-mails DIFERENTES DA LISTA ATUAL com os seguimentos escolhidos!" + vbCr + _
                         "Tente escolher outra busca na lista." + vbCr + _
                         "Busca Escolhida: " + comboseguimento.Text, MsgBoxStyle.Information, nomeaplicativo)
                Return False
            End If
        End If
        'AGORA A VERIFICAÇÃO FINAL
        If numerolista >= total Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Compares the trimmed address column case-sensitively in a linear scan, so each call costs
    ''' one pass over the list and the merge above costs one pass per found address.
    ''' </summary>
    Private Function verificaseexisteemailnalista(ByVal lista As ListView, emaillido As String) As Boolean
        For i As Integer = 0 To lista.Items.Count - 1
            Dim emaillista As String = lista.Items(i).SubItems(1).Text
            If emaillista.Trim = emaillido.Trim Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Splits on + and trims each piece, so vendas + marketing gives vendas and marketing. An empty
    ''' text still yields one empty word.
    ''' </summary>
    Private Sub separapalavraseincluinalista(ByVal listapalavras As ListBox, ByVal textocompalavras As String)
        Dim palavras As String = textocompalavras
        Dim palavra As String
        For Each palavra In palavras.Split("+")
            listapalavras.Items.Add(palavra.Trim)
        Next
    End Sub

    ''' <summary>
    ''' Fills the waiting-for-payment panel. When only a transaction id is known, the item code is
    ''' looked up through classebuscacompras. The product row then supplies the name from
    ''' SubItems(3) and, if no value was passed, the price from SubItems(4). The status button is
    ''' enabled only when the product is found.
    ''' </summary>
    Public Sub Abreaguardapagamento(id As String, email As String, codigoitem As String, valoritem As String)
        lblid.Text = id
        lblemailcliente.Text = email
        lblcoditem.Text = codigoitem
        If codigoitem = "" And id <> "" Then 'BUSCA PELO ID CASO NÃO SEJA INFORMADO
            codigoitem = classebuscacompras.retornacodigoitemviaidtransacao(id)
            lblcoditem.Text = codigoitem
        End If
        lblvalor.Text = valoritem

        Dim itemproduto As ListViewItem = classebuscaprodutos.retornadadosprodutos(codigoitem)
        If Not IsNothing(itemproduto) Then
            If valoritem = "" Then lblvalor.Text = itemproduto.SubItems(4).Text
            lblnomeproduto.Text = itemproduto.SubItems(3).Text
            cmdstatus.Enabled = True
        End If
        framecadastroemails.Visible = False
        framepaginaweb.Visible = True


    End Sub

#End Region

End Class
