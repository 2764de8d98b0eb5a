''' <summary>
''' Form for editing outgoing mail server records. The ListView listaservidores is the in-memory
''' store for every record, and lblcodigo holds either the current record's code or the marker text
''' "NOVO CADASTRO", which every button handler checks to tell new from existing.
''' </summary>
Public Class frmcadastroservidores

    ''' <summary>
    ''' Entry point: shows the main panel, fills the list from servidores.xml, then opens a blank
    ''' record. The list must be filled first, because saving a new record derives its code from the
    ''' rows already in the list.
    ''' </summary>
    Public Sub Janelacadastroservidores()
        Me.frameprincipal.Visible = True
        Dim caminhoservidores As String = funcoesgerais.retornacaminhopadrao & "\servidores.xml"
        funcoesgerais.carregalistaservidores(caminhoservidores, Me.listaservidores, "")
        Call adicionarregistroservidor() 'inserir um registro
    End Sub

    ''' <summary>
    ''' Shows the main form's toolbar again before closing, so it is visible once this screen is
    ''' gone.
    ''' </summary>
    Private Sub cmdsairdajanela_Click(sender As Object, e As EventArgs) Handles cmdsairdajanela.Click
        frmprincipal.barraprincipal.Visible = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks that a name and an address are given, then rebuilds the record as a list row and
    ''' writes the whole list to XML. Any earlier validation marks are cleared first so they do not
    ''' stay on screen.
    ''' </summary>
    Private Sub cmdsalvaservidor_Click(sender As Object, e As EventArgs) Handles cmdsalvaservidor.Click
        EpError.Clear()

        If Me.txtservidor.Text.Trim = "" Then
            EpError.SetError(txtservidor, "Entre com Nome de Identificação do Servidor")
            Exit Sub
        End If

        If Me.txtservidorsmtp.Text.Trim = "" Then
            EpError.SetError(txtservidorsmtp, "Entre com Endereço do Servidor")
            Exit Sub
        End If

        ' Holds the code as a string. An existing record keeps its code; a new one gets a code
        ' computed from the current list.
        Dim codigoregistro As String = 0
        Dim caminhoservidores = funcoesgerais.retornacaminhopadrao & "\servidores.xml"
        If Me.lblcodigo.Text = "NOVO CADASTRO" Then
            codigoregistro = funcoesgerais.retornanovocodigoservidor(Me.listaservidores)
        Else
            codigoregistro = Me.lblcodigo.Text
            ' An edit is stored as remove-then-add. The old row is deleted here and the rebuilt
            ' row is appended at the end of the list below.
            Call ExcluirCadastroservidor(Me.lblcodigo.Text, Me.listaservidores) 'exclui o registro da Lista
        End If

        Dim itemnovoservidor As New System.Windows.Forms.ListViewItem()
        ' The code is zero-padded to five digits, so 7 becomes "00007". Code comparisons elsewhere
        ' go through numeric conversion, so padded and unpadded forms still match.
        itemnovoservidor.Text = Format(Convert.ToInt32(codigoregistro), "0000#") 'add o item principal
        itemnovoservidor.SubItems.Add(Me.txtservidor.Text)
        itemnovoservidor.SubItems.Add(Me.txtservidorsmtp.Text)
        itemnovoservidor.SubItems.Add(Me.txtusuariosmtp.Text)
        ' From here the subitem order fixes the column index for each field. Preenchedadosservidor
        ' reads them back by index 1 to 13, so the two orders must stay in step.
        itemnovoservidor.SubItems.Add(Me.lbldatacadastro.Text)
        ' Only the encrypted form of the password is put in the list and the file.
        itemnovoservidor.SubItems.Add(Crypto.Encrypt(txtsenhasmtp.Text))
        itemnovoservidor.SubItems.Add(Me.txttempo.Text)
        itemnovoservidor.SubItems.Add(Me.txtmaxemails.Text)
        itemnovoservidor.SubItems.Add(Me.txtpop3.Text)
        itemnovoservidor.SubItems.Add(Me.txtportapop3.Text)
        itemnovoservidor.SubItems.Add(Me.txtportasmtp.Text)
        itemnovoservidor.SubItems.Add(Me.txtremetente.Text)
        ' The reply-to flag is stored as "1" or "0".
        If Me.chkutilizarremetente.Checked Then
            itemnovoservidor.SubItems.Add("1")
        Else
            itemnovoservidor.SubItems.Add("0")
        End If

        ' The three options form one group, so exactly one is checked and exactly one status
        ' subitem ("0", "1" or "2") is added.
        If Me.optstatuscadastro0.Checked Then itemnovoservidor.SubItems.Add("0")
        If Me.optstatuscadastro1.Checked Then itemnovoservidor.SubItems.Add("1")
        If Me.optstatuscadastro2.Checked Then itemnovoservidor.SubItems.Add("2")

        Me.listaservidores.Items.Add(itemnovoservidor)
        ' The label takes the new code only if the write succeeds. If it fails, the row stays in
        ' the list and the label still reads "NOVO CADASTRO".
        If funcoesgerais.salvalistaservidoresxml(caminhoservidores, False, Me.listaservidores) Then
            Me.lblcodigo.Text = itemnovoservidor.Text 'retorna o nome codigo do servidor
            frmprincipal.statusservidor.Text = "Servidor Cadastrado com Sucesso!"
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to a blank new record: it sets the marker text the save and delete handlers
    ''' check, and stamps today's date as dd/MM/yyyy.
    ''' </summary>
    Public Sub adicionarregistroservidor()
        Me.EpError.Clear()
        Call funcoesgerais.Limpar(Me)
        Me.lblcodigo.Text = "NOVO CADASTRO"
        Me.lbldatacadastro.Text = Format(Now, "dd/MM/yyyy")
        Me.txtservidor.Focus()
    End Sub

    ''' <summary>
    ''' Clears the list before reloading it from the file, so rows added or removed in memory are
    ''' replaced by what is on disk. It then swaps the edit panel for the list panel.
    ''' </summary>
    Private Sub cmdbuscar_Click(sender As Object, e As EventArgs) Handles cmdbuscar.Click
        Me.listaservidores.Items.Clear()
        Dim caminhoservidores As String = funcoesgerais.retornacaminhopadrao & "\servidores.xml"
        funcoesgerais.carregalistaservidores(caminhoservidores, Me.listaservidores, "")
        Me.framedadosservidor.Visible = False
        Me.framelistaservidores.Visible = True
        frmprincipal.statusservidor.Text = "Caminho da Base de Servidores:" & caminhoservidores
    End Sub

    Private Sub cmdsaibuscalista_Click(sender As Object, e As EventArgs) Handles cmdsaibuscalista.Click
        Me.framedadosservidor.Visible = True
        Me.framelistaservidores.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the first selected row. The panels are switched only if the code is found in the list.
    ''' </summary>
    Private Sub cmdabrecadastro_Click(sender As Object, e As EventArgs) Handles cmdabrecadastro.Click
        If Me.listaservidores.SelectedItems.Count = 0 Then Exit Sub
        Dim itemenviado As System.Windows.Forms.ListViewItem = Me.listaservidores.SelectedItems.Item(0) 'captura o valor do item
        Dim CODIGOPROCURADO As String = itemenviado.Text
        If Preenchedadosservidor(CODIGOPROCURADO, Me.listaservidores) Then
            Me.framelistaservidores.Visible = False
            Me.framedadosservidor.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Steps to the previous record. If the list is empty, it is loaded from the file first,
    ''' because the neighbour lookup needs rows.
    ''' </summary>
    Private Sub cmdvoltacadastro_Click(sender As Object, e As EventArgs) Handles cmdvoltacadastro.Click
        EpError.Clear()
        Dim caminhoservidores As String = funcoesgerais.retornacaminhopadrao & "\servidores.xml"
        If Me.listaservidores.Items.Count = 0 Then funcoesgerais.carregalistaservidores(caminhoservidores, Me.listaservidores, "")

        If Val(Me.lblcodigo.Text) = 1 Then
            MsgBox("Primeiro Registro!", MsgBoxStyle.Information, funcoesgerais.nomeaplicativo)
            Exit Sub
        End If

        ' From a blank new record, stepping back loads the record with the highest code.
        If Me.lblcodigo.Text = "NOVO CADASTRO" Then
            Dim codigo As String = funcoesgerais.retornamaiorcodigodalista(Me.listaservidores)
            Call Preenchedadosservidor(codigo, Me.listaservidores)
        Else
            Dim codigoanterior As String = funcoesgerais.retornacodigoanteriornalista(Me.lblcodigo.Text, listaservidores)
            Call Preenchedadosservidor(codigoanterior, Me.listaservidores)
        End If
    End Sub

    ''' <summary>
    ''' Searches the list for the row whose code equals codigoservidor as a 64-bit integer, so
    ''' "00007" and "7" match, and copies its subitems into the form. It returns False if no row
    ''' matches. A row or code that is not numeric makes the conversion throw.
    ''' </summary>
    Private Function Preenchedadosservidor(ByVal codigoservidor As String, ByVal listaservidores As System.Windows.Forms.ListView) As Boolean
        For X = 0 To listaservidores.Items.Count - 1 Step 1
            If Convert.ToInt64(listaservidores.Items.Item(X).Text) = Convert.ToInt64(codigoservidor) Then
                Dim ITEMSELECIONADO As System.Windows.Forms.ListViewItem = listaservidores.Items.Item(X)
                Me.lblcodigo.Text = ITEMSELECIONADO.Text
                Me.txtservidor.Text = ITEMSELECIONADO.SubItems.Item(1).Text
                Me.txtservidorsmtp.Text = ITEMSELECIONADO.SubItems.Item(2).Text
                Me.txtusuariosmtp.Text = ITEMSELECIONADO.SubItems.Item(3).Text
                Me.lbldatacadastro.Text = ITEMSELECIONADO.SubItems.Item(4).Text
                Dim s As String = ITEMSELECIONADO.SubItems.Item(5).Text
                ' An empty stored password is left empty, because it is not passed to Decrypt.
                If Not s = "" Then s = Crypto.Decrypt(s)
                Me.txtsenhasmtp.Text = s
                Me.txttempo.Text = ITEMSELECIONADO.SubItems.Item(6).Text
                Me.txtmaxemails.Text = ITEMSELECIONADO.SubItems.Item(7).Text
                Me.txtpop3.Text = ITEMSELECIONADO.SubItems.Item(8).Text
                Me.txtportapop3.Text = ITEMSELECIONADO.SubItems.Item(9).Text
                Me.txtportasmtp.Text = ITEMSELECIONADO.SubItems.Item(10).Text
                Me.txtremetente.Text = ITEMSELECIONADO.SubItems.Item(11).Text

                If ITEMSELECIONADO.SubItems.Item(12).Text = "1" Then
                    Me.chkutilizarremetente.Checked = True
                Else
                    Me.chkutilizarremetente.Checked = False
                End If

                ' A status value other than "0", "1" or "2" leaves the options as they were.
                Select Case ITEMSELECIONADO.SubItems.Item(13).Text
                    Case "0" : Me.optstatuscadastro0.Checked = True
                    Case "1" : Me.optstatuscadastro1.Checked = True
                    Case "2" : Me.optstatuscadastro2.Checked = True
                End Select

                frmprincipal.statusservidor.Text = "Dados carregados com Sucesso!"
                Return True
            End If
        Next X
        frmprincipal.statusservidor.Text = "Registro não encontrado! Código: " & codigoservidor
        Return False
    End Function

    ''' <summary>
    ''' Mirrors the back handler: it loads the list if empty, and from a new record it opens the
    ''' highest code. Otherwise it opens the next code.
    ''' </summary>
    Private Sub cmdavancacadastro_Click(sender As Object, e As EventArgs) Handles cmdavancacadastro.Click
        EpError.Clear()
        Dim caminhoservidores As String = funcoesgerais.retornacaminhopadrao & "\servidores.xml"
        If Me.listaservidores.Items.Count = 0 Then funcoesgerais.carregalistaservidores(caminhoservidores, Me.listaservidores, "")
        If Me.lblcodigo.Text = "NOVO CADASTRO" Then
            Dim codigo As String = funcoesgerais.retornamaiorcodigodalista(Me.listaservidores)
            Call Preenchedadosservidor(codigo, Me.listaservidores)
        Else
            Dim codigoposterior As String = funcoesgerais.retornacodigoposteriornalista(Me.lblcodigo.Text, Me.listaservidores)
            Call Preenchedadosservidor(codigoposterior, Me.listaservidores)
        End If
    End Sub

    Private Sub cmdnovocadastro_Click(sender As Object, e As EventArgs) Handles cmdnovocadastro.Click
        Call adicionarregistroservidor() 'inserir um registro
    End Sub

    ''' <summary>
    ''' IsNumeric rejects the marker text, so only a saved record can be deleted. After a confirmed
    ''' delete, the list is saved and the form returns to a blank record.
    ''' </summary>
    Private Sub cmdexcluir_Click(sender As Object, e As EventArgs) Handles cmdexcluir.Click
        EpError.Clear()
        If Not IsNumeric(Me.lblcodigo.Text) Then
            EpError.SetError(lblcodigo, "Não é possível excluir o registro atual!")
            Exit Sub
        End If
        Dim caminhoservidores As String = funcoesgerais.retornacaminhopadrao & "\servidores.xml"
        If MsgBox("Deseja realmente EXCLUIR o SERVIDOR abaixo ?" & vbCr & Me.txtservidor.Text, MsgBoxStyle.Information + vbYesNo, funcoesgerais.nomeaplicativo) = vbYes Then
            If ExcluirCadastroservidor(Me.lblcodigo.Text, Me.listaservidores) Then
                funcoesgerais.salvalistaservidoresxml(caminhoservidores, False, Me.listaservidores)
                Call adicionarregistroservidor() 'inserir um registro
                frmprincipal.statusservidor.Text = "SERVIDOR excluído com Sucesso!"
                Exit Sub
            Else
                frmprincipal.statusservidor.Text = "Erro ao excluír SERVIDOR! (" & lblcodigo.Text & " - " & txtservidor.Text & ")"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first row whose code matches numerically and returns True. It returns False
    ''' when nothing matches, for example on an empty list.
    ''' </summary>
    Private Function ExcluirCadastroservidor(ByVal codigoservidor As String, ByVal listaservidores As System.Windows.Forms.ListView) As Boolean
        For J = 0 To listaservidores.Items.Count - 1 Step 1
            Dim codigotabela As String = listaservidores.Items.Item(J).Text
            If Convert.ToInt64(codigotabela) = Convert.ToInt64(codigoservidor) Then
                listaservidores.Items.Item(J).Remove()
                Return True
            End If
        Next J
        Return False
    End Function
End Class
