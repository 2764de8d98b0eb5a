Imports System.IO
Imports System.Collections
Imports System.Collections.DictionaryBase
Imports System.Data.SqlClient
Imports System.Text
Imports System.Xml
Imports System.Data
Imports System.Xml.XPath
Imports System.Net.Mail
Imports System.Text.RegularExpressions


''' <summary>
''' Every Public member of a Module is shared process-wide, so these fields are global state. Any
''' form can call the helpers without qualification or an instance.
''' </summary>
Module funcoesgerais
    ''' <summary>
    ''' Used as the title of the confirmation box in configuracoespadraodosistema.
    ''' </summary>
    Public nomeaplicativo As String = "BuscaEmails"
    ''' <summary>
    ''' These flags start with these values on every run. No code in this module changes them
    ''' afterwards.
    ''' </summary>
    Public pacotebuscaativado As Boolean = False
    Public promocaoativada As Boolean = True
    Public utilizandobuscaautomatizada As Boolean = False
    Public posicaoautomatizada As Integer = 0

    ''' <summary>
    ''' Pumps pending window messages. The save routines call it right after setting the status
    ''' label, so the new text is painted before the long synchronous write starts.
    ''' </summary>
    Public Sub DoEvents()
        Windows.Forms.Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Returns the application base folder, always ending in a backslash. Callers can then append a
    ''' bare file name such as "config.ini" or "cctmp.ini" directly.
    ''' </summary>
    Public Function App_Path() As String
        Dim temp As String
        temp = System.AppDomain.CurrentDomain.BaseDirectory  'retorna o caminho
        ' For example, "C:\App\" is returned unchanged and "C:\App" becomes "C:\App\".
        If (Right(temp, 1)) = "\" Then
            'sistema em executavel
            Return temp
        Else
            ' sistema em Webforms
            Return temp & "\"
        End If
    End Function

    Public Function ArquivoExiste(ByVal arq As String) As Boolean
        ArquivoExiste = File.Exists(arq)
    End Function

    ''' <summary>
    ''' Recursively blanks every TextBox, MaskedTextBox and ComboBox under controlP.
    ''' </summary>
    Public Sub Limpar(ByVal controlP As Control)
        Dim c As Control

        For Each c In controlP.Controls

            ' MaskedTextBox does not derive from TextBox, so it needs its own check below. Each
            ' check recurses into any child that has children and is not of that check's type, so
            ' a nested panel is walked once per check. Clearing gives the same result each time.
            If TypeOf (c) Is TextBox Then
                CType(c, TextBox).Text = String.Empty
            ElseIf c.Controls.Count > 0 Then
                Limpar(c)
            End If

            If TypeOf (c) Is MaskedTextBox Then
                CType(c, MaskedTextBox).Text = String.Empty
            ElseIf c.Controls.Count > 0 Then
                Limpar(c)
            End If

            ' ComboBox has no ReadOnly-style reset here; only its Text is blanked.
            If TypeOf (c) Is ComboBox Then
                CType(c, ComboBox).Text = String.Empty
            ElseIf c.Controls.Count > 0 Then
                Limpar(c)
            End If


        Next

    End Sub


    ''' <summary>
    ''' Ticks every CheckBox at any depth under controlP. A CheckBox's own children are not visited,
    ''' and RadioButtons are untouched because they do not derive from CheckBox.
    ''' </summary>
    Public Sub Marcartodoscheckbox(ByVal controlP As Control)
        Dim c As Control


        For Each c In controlP.Controls

            If TypeOf (c) Is CheckBox Then
                CType(c, CheckBox).Checked = True

            ElseIf c.Controls.Count > 0 Then
                Marcartodoscheckbox(c)
            End If

        Next

    End Sub


    ''' <summary>
    ''' Mirror of Marcartodoscheckbox. It unticks every CheckBox at any depth under controlP.
    ''' </summary>
    Public Sub DESMarcartodoscheckbox(ByVal controlP As Control)
        Dim c As Control


        For Each c In controlP.Controls

            If TypeOf (c) Is CheckBox Then
                CType(c, CheckBox).Checked = False

            ElseIf c.Controls.Count > 0 Then
                DESMarcartodoscheckbox(c)
            End If

        Next

    End Sub


    ''' <summary>
    ''' Locks data entry under controlP. Text and masked boxes become ReadOnly, so their text can
    ''' still be selected and copied. Combo boxes have no ReadOnly property and are disabled
    ''' instead. Containers are walked once per check, as in Limpar.
    ''' </summary>
    Public Sub TravarTxts(ByVal controlP As Control)
        Dim c As Control

        For Each c In controlP.Controls

            If TypeOf (c) Is TextBox Then
                CType(c, TextBox).ReadOnly = True

            ElseIf c.Controls.Count > 0 Then
                TravarTxts(c)
            End If

            If TypeOf (c) Is MaskedTextBox Then
                CType(c, MaskedTextBox).ReadOnly = True

            ElseIf c.Controls.Count > 0 Then
                TravarTxts(c)
            End If
            If TypeOf (c) Is ComboBox Then
                CType(c, ComboBox).Enabled = False
            ElseIf c.Controls.Count > 0 Then
                TravarTxts(c)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Reverses TravarTxts by making text and masked boxes editable again and re-enabling combo
    ''' boxes.
    ''' </summary>
    Public Sub DesTravarTxts(ByVal controlP As Control)
        Dim c As Control

        For Each c In controlP.Controls

            If TypeOf (c) Is TextBox Then
                CType(c, TextBox).ReadOnly = False

            ElseIf c.Controls.Count > 0 Then
                DesTravarTxts(c)
            End If

            If TypeOf (c) Is MaskedTextBox Then
                CType(c, MaskedTextBox).ReadOnly = False

            ElseIf c.Controls.Count > 0 Then
                DesTravarTxts(c)
            End If

            If TypeOf (c) Is ComboBox Then
                CType(c, ComboBox).Enabled = True
            ElseIf c.Controls.Count > 0 Then
                DesTravarTxts(c)
            End If

        Next

    End Sub


    ''' <summary>
    ''' Returns one more than the highest numeric code in column 0 of the list. An empty list gives
    ''' "1". With codes "0000003" and "0000010" the result is "11", returned without zero padding.
    ''' </summary>
    Public Function retornanovocodigoemail(ByVal nomelista As String, ByVal listaemails As Windows.Forms.ListView) As String
        Dim maiorcodigo As Integer = 0
        Dim contador As Integer
        For contador = 0 To listaemails.Items.Count - 1
            Dim codigoatual As Integer
            ' Implicit conversion of the item text to Integer. Padded text like "0000012" becomes
            ' 12, while non-numeric text throws InvalidCastException.
            codigoatual = listaemails.Items.Item(contador).Text
            If codigoatual > maiorcodigo Then
                maiorcodigo = codigoatual
            End If
        Next
        ' The new code is the maximum plus one, so deleted codes below the maximum are never
        ' reused.
        maiorcodigo = maiorcodigo + 1

        Return maiorcodigo
    End Function

    ''' <summary>
    ''' Same max-plus-one rule for the server list. An empty list yields "1".
    ''' </summary>
    Public Function retornanovocodigoservidor(ByVal listaservidores As Windows.Forms.ListView) As String
        Dim maiorcodigo As Integer = 0
        Dim contador As Integer
        For contador = 0 To listaservidores.Items.Count - 1
            Dim codigoatual As Integer
            codigoatual = listaservidores.Items.Item(contador).Text
            If codigoatual > maiorcodigo Then
                maiorcodigo = codigoatual
            End If
        Next
        maiorcodigo = maiorcodigo + 1

        Return maiorcodigo
    End Function


    ''' <summary>
    ''' Fills the combo with the names of the .xml list files in the data folder. It creates the
    ''' folder first if it is missing.
    ''' </summary>
    Public Sub carregalistasgravadas(ByVal combonomelista As Windows.Forms.ComboBox)
        Dim caminholista As String = retornacaminhopadrao()
        ' The DirectoryInfo is built before the folder may exist. It only needs the folder when
        ' GetFiles runs below.
        Dim diretorio As New DirectoryInfo(caminholista)
        combonomelista.Items.Clear()

        Dim arquivo As FileInfo
        Dim TodosArquivos() As IO.FileInfo
        Dim arq As String
        Dim i As Integer

        Try

            ' If creation fails, the error is only shown in the status label. The GetFiles call
            ' below then throws DirectoryNotFoundException to the caller.
            If Not System.IO.Directory.Exists(caminholista) Then
                System.IO.Directory.CreateDirectory(caminholista)
            End If

        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Criar Pasta de Arquivos Locais... (" & caminholista & ")"
        End Try

        ' O método GetFiles() retorna as informações de todos
        ' os arquivos contidos no diretório.
        TodosArquivos = diretorio.GetFiles("*.xml")

        For i = 0 To TodosArquivos.Length - 1
            arquivo = TodosArquivos(i)
            arq = arquivo.Name
            ' Excludes the server file and a file with an empty base name. Names are added with
            ' their ".xml" extension, which carregalistaemails expects when it builds the path.
            If ((arq <> "servidores.xml") And (arq <> ".xml")) Then
                combonomelista.Items.Add(arq)
            End If
        Next
        ' An empty folder still offers one list name, without an extension. salvalistaemailsxml
        ' appends ".xml" on the first save, so that save creates the file.
        If combonomelista.Items.Count = 0 Then
            'adiciona pelo menos uma lista para edição
            combonomelista.Items.Add("Lista_de_Emails")
        End If

        ' The first entry, a file or the default name, is selected.
        If combonomelista.Items.Count > 0 Then
            combonomelista.SelectedIndex = 0
        End If

    End Sub
    ''' <summary>
    ''' Returns the folder stored under text option "01" when it names an existing directory.
    ''' Otherwise it returns the fixed fallback folder. Callers append "\" and a file name, and a
    ''' doubled separator is tolerated by Windows path handling.
    ''' </summary>
    Public Function retornacaminhopadrao() As String
        Dim caminhosite As String = INI.retornaopcaotextopadrao("01")
        If caminhosite = "" Then
            'condicao definida apenas para evitar algum possivel erro, caso o INI possa ter sido deletado pelo usuario;
            Return "C:\MelviVex\"
        Else

            ' A configured but since-deleted folder falls back to the default rather than failing
            ' later.
            If Directory.Exists(caminhosite) Then
                Return caminhosite
            Else
                Return "C:\MelviVex\"
            End If

        End If

    End Function

    ''' <summary>
    ''' Streams a list file into the ListView, one item per Codigo element, optionally keeping only
    ''' addresses that contain partedonome. With limpalista False, items are appended, so several
    ''' lists can be shown together.
    ''' </summary>
    Public Sub carregalistaemails(ByVal nomelista As String, ByVal listabusca As Windows.Forms.ListView, ByVal partedonome As String, ByVal limpalista As Boolean)
        ' ".xml" is added when missing, as salvalistaemailsxml does, so a new list named without
        ' it loads after its first save.
        Dim caminholista As String = retornacaminhopadrao() & "\" & nomelista
        If InStr(caminholista, ".xml", CompareMethod.Binary) = 0 Then caminholista = caminholista & ".xml"
        If limpalista = True Then
            listabusca.Items.Clear()
        End If

        ' A missing file only updates the status label. If limpalista was True, the view has
        ' already been emptied.
        If Not ArquivoExiste(caminholista) Then
            frmprincipal.statusservidor.Text = "E-mails não encontrados na Lista Atual: " & nomelista
        Else

            ' Cria o leitor do arquivo da lista.
            Dim xmlreader As New Xml.XmlTextReader(caminholista)

            ' contador drives a positional state machine. 0 means waiting for a Codigo attribute.
            ' 1 to 7 count the text nodes of the current record. After the seventh text node the
            ' item is added and the count returns to 0.
            Dim contador As Integer = 0
            Dim codigo As String = ""
            ' Field order must match the element order written by salvalistaemailsxml: Email,
            ' Responsavel, Palavras, datacadastro, status, CEP, Telefone. Element names are never
            ' checked.
            Dim novoitem As New ListViewItem

            Try

                ' Whitespace from indented output, the XML declaration and the trailing comment
                ' are not Element or Text nodes, so they never advance the counter.
                Do While xmlreader.Read
                    Select Case xmlreader.NodeType
                        Case XmlNodeType.Element
                            ' Only Codigo carries an attribute. Its code is written as the
                            ' element's namespace, so it is read back here as the xmlns attribute.
                            If xmlreader.HasAttributes() Then
                                While xmlreader.MoveToNextAttribute()

                                    ' Only the first attribute is taken as the code. Later
                                    ' attributes on the same element are ignored because contador
                                    ' is already 1.
                                    If contador = 0 Then
                                        'codigo
                                        codigo = xmlreader.Value
                                        contador = 1
                                    End If

                                End While
                            End If
                        ' Blank fields were saved as "VAZIO" precisely so every field yields a
                        ' text node and the positional count stays aligned.
                        Case XmlNodeType.Text

                            'CODIGO
                            If contador = 1 Then
                                ' Normalises the code to seven digits, for example "12" becomes
                                ' "0000012". Non-numeric codes throw here and end the load through
                                ' the Catch below.
                                novoitem.Text = Format(Convert.ToInt64(codigo), "000000#")
                                novoitem.SubItems.Add(xmlreader.Value)
                                contador = contador + 1
                            Else
                                If contador = 2 Then
                                    Dim tmpvalor As String = xmlreader.Value
                                    ' "VAZIO" is shown as a single space, not an empty string.
                                    ' salvalistaemailsxml trims before testing, so the space is
                                    ' written back as "VAZIO".
                                    If tmpvalor = "VAZIO" Then tmpvalor = " "
                                    novoitem.SubItems.Add(tmpvalor)
                                    contador = contador + 1
                                Else
                                    If contador = 3 Then
                                        Dim tmpvalor As String = xmlreader.Value
                                        If tmpvalor = "VAZIO" Then tmpvalor = " "

                                        novoitem.SubItems.Add(tmpvalor)
                                        contador = contador + 1
                                    Else
                                        If contador = 4 Then
                                            Dim tmpvalor As String = xmlreader.Value
                                            If tmpvalor = "VAZIO" Then tmpvalor = " "
                                            novoitem.SubItems.Add(tmpvalor)
                                            contador = contador + 1
                                        Else
                                            If contador = 5 Then
                                                Dim tmpvalor As String = xmlreader.Value
                                                If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                ' Status drives the row colour: 0 green, 1 blue, 2
                                                ' red, 3 black, 4 yellow. Any other value keeps the
                                                ' default colour.
                                                Select Case tmpvalor
                                                    Case "0" 'Não Enviado
                                                        novoitem.ForeColor = Color.Green
                                                    Case "1" 'Enviado
                                                        novoitem.ForeColor = Color.Blue
                                                    Case "2" 'Erro Ao Enviar
                                                        novoitem.ForeColor = Color.Red
                                                    Case "3" 'Demonstração 
                                                        novoitem.ForeColor = Color.Black
                                                    Case "4"
                                                        novoitem.ForeColor = Color.Yellow
                                                End Select

                                                novoitem.SubItems.Add(tmpvalor)
                                                contador = contador + 1
                                            Else
                                                If contador = 6 Then
                                                    Dim tmpvalor As String = xmlreader.Value
                                                    If tmpvalor = "VAZIO" Then tmpvalor = " "
                                                    novoitem.SubItems.Add(tmpvalor)
                                                    contador = contador + 1
                                                Else
                                                    Dim tmpvalor As String = xmlreader.Value
                                                    If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                    novoitem.SubItems.Add(tmpvalor)
                                                    If partedonome.Trim() = "" Then
                                                        listabusca.Items.Add(novoitem)
                                                    Else
                                                        'se contem na pesquisa o nome da pessoa 
                                                        Dim coincidencia As Integer = InStr(novoitem.SubItems(1).Text, partedonome, CompareMethod.Binary)
                                                        If coincidencia > 0 Then
                                                            listabusca.Items.Add(novoitem)
                                                        End If
                                                    End If
                                                    ' A fresh item is required because one ListViewItem
                                                    ' instance cannot be added to a ListView twice.
                                                    novoitem = New ListViewItem
                                                    contador = 0
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                    End Select

                Loop
                ' On any read or format error the reader is closed and the user is told that only
                ' the items added before the failure, which remain in the view, were read.
                xmlreader.Close()
            Catch ex As Exception
                xmlreader.Close()
                MsgBox("Erro ao Ler a Lista de E-mails: " & nomelista & vbCr & "Somente os registros anteriores ao erro foram carregados!", MsgBoxStyle.Exclamation, nomeaplicativo)
            End Try
        End If
    End Sub


    'faz toda a edição da lista ou realiza a criação de uma nova lista de emails.
    Public Function salvalistaemailsxml(ByVal nomelista As String, ByVal mensagem As Boolean, ByVal listaemails As Windows.Forms.ListView) As Boolean
        ' Writes every row of the ListView to the named list file, replacing its contents. It
        ' returns True when it completes, and errors surface as exceptions rather than False.
        Dim caminholista As String = retornacaminhopadrao() & "\" & nomelista
        ' ".xml" is searched anywhere in the path. "Lista" becomes "Lista.xml", while a name that
        ' already contains ".xml" is left as is.
        If InStr(caminholista, ".xml", CompareMethod.Binary) = 0 Then
            caminholista = caminholista & ".xml"
        End If
        frmprincipal.statusservidor.Text = "Salvando Lista de E-mails..."
        DoEvents()
        ' A null encoding makes XmlTextWriter write UTF-8. An existing file at the path is
        ' overwritten.
        Dim xmlwriter As New Xml.XmlTextWriter(caminholista, Nothing)
        xmlwriter.WriteStartDocument()
        xmlwriter.Formatting = Xml.Formatting.Indented

        ' Write Emails element info.
        xmlwriter.WriteStartElement("Emails", "")

        Dim contador As Integer
        For contador = 0 To listaemails.Items.Count - 1
            Dim novoitem As ListViewItem = listaemails.Items(contador)
            ' The second argument of WriteStartElement is a namespace URI. Each Codigo element
            ' therefore carries its code as an xmlns attribute, which is exactly what
            ' carregalistaemails reads back. Child elements share that namespace, so only Codigo
            ' gets the attribute.
            xmlwriter.WriteStartElement("Codigo", novoitem.Text)
            ' Each row must have at least eight subitems (indexes 0 to 7). A shorter row throws
            ' ArgumentOutOfRangeException and aborts the save.
            xmlwriter.WriteElementString("Email", novoitem.SubItems.Item(1).Text)

            ' Blank fields become "VAZIO" so each element has text and the loader's positional
            ' count does not shift.
            If Not novoitem.SubItems.Item(2).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Responsavel", novoitem.SubItems.Item(2).Text)
            Else
                xmlwriter.WriteElementString("Responsavel", "VAZIO")
            End If

            If Not novoitem.SubItems.Item(3).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Palavras", novoitem.SubItems.Item(3).Text)
            Else
                xmlwriter.WriteElementString("Palavras", "VAZIO")
            End If

            'datacadastro, status, cep,telefone
            xmlwriter.WriteElementString("datacadastro", novoitem.SubItems.Item(4).Text)

            ' Status is written as is; the loader maps 0 to 4 onto row colours.
            Dim status As String = novoitem.SubItems.Item(5).Text
            xmlwriter.WriteElementString("status", status)

            If Not novoitem.SubItems.Item(6).Text.Trim() = "" Then
                xmlwriter.WriteElementString("CEP", novoitem.SubItems.Item(6).Text)
            Else
                xmlwriter.WriteElementString("CEP", "VAZIO")

            End If

            If Not novoitem.SubItems.Item(7).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Telefone", novoitem.SubItems.Item(7).Text)
            Else
                xmlwriter.WriteElementString("Telefone", "VAZIO")
            End If

            xmlwriter.WriteEndElement() ' Closes the Codigo element.
        Next

        xmlwriter.WriteEndElement() ' Closes Emails element.

        ' Write comment text just to make the point that you can add comments into xml files.
        xmlwriter.WriteComment("ObnoVex - www.obnovex.com.br - ")

        ' Always CLOSE your documents!

        xmlwriter.Close()
        frmprincipal.statusservidor.Text = "Lista Gravada com Sucesso!"

        Return True
    End Function
    ''' <summary>
    ''' Writes the server rows to the given full path, in the same Codigo/namespace layout as the
    ''' e-mail lists. Each row must have 14 columns (indexes 0 to 13).
    ''' </summary>
    Public Function salvalistaservidoresxml(ByVal caminhoarquivo As String, ByVal mensagem As Boolean, ByVal listaemails As Windows.Forms.ListView) As Boolean

        Dim caminholista As String = caminhoarquivo
        frmprincipal.statusservidor.Text = "Salvando Servidores..."
        DoEvents()
        Dim xmlwriter As New Xml.XmlTextWriter(caminholista, Nothing)
        xmlwriter.WriteStartDocument()
        xmlwriter.Formatting = Xml.Formatting.Indented

        ' Write Servidores element info.
        xmlwriter.WriteStartElement("Servidores", "")

        Dim contador As Integer
        For contador = 0 To listaemails.Items.Count - 1
            Dim novoitem As ListViewItem = listaemails.Items(contador)
            xmlwriter.WriteStartElement("Codigo", novoitem.Text)
            ' The 13 child elements are written in the order carregalistaservidores counts them.
            ' The loader reads by position and ignores element names.
            xmlwriter.WriteElementString("Servidor", novoitem.SubItems.Item(1).Text)
            'campo 2
            If Not novoitem.SubItems.Item(2).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Endereço", novoitem.SubItems.Item(2).Text)
            Else
                xmlwriter.WriteElementString("Endereco", "VAZIO")
            End If
            'campo 3
            If Not novoitem.SubItems.Item(3).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Usuario", novoitem.SubItems.Item(3).Text)
            Else
                xmlwriter.WriteElementString("Usuario", "VAZIO")
            End If
            'campo 4
            xmlwriter.WriteElementString("datacadastro", novoitem.SubItems.Item(4).Text)

            'campo 5
            If Not novoitem.SubItems.Item(5).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Senha", novoitem.SubItems.Item(5).Text)
            Else
                xmlwriter.WriteElementString("Senha", "VAZIO")
            End If

            'campo6
            If Not novoitem.SubItems.Item(6).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Tempo", novoitem.SubItems.Item(6).Text)
            Else
                xmlwriter.WriteElementString("Tempo", "VAZIO")
            End If

            'campo 7
            If Not novoitem.SubItems.Item(7).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Maxemails", novoitem.SubItems.Item(7).Text)
            Else
                xmlwriter.WriteElementString("Maxemails", "VAZIO")
            End If

            'Campo 8
            If Not novoitem.SubItems.Item(8).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Pop3", novoitem.SubItems.Item(8).Text)
            Else
                xmlwriter.WriteElementString("Pop3", "VAZIO")
            End If

            'Campo 9
            If Not novoitem.SubItems.Item(9).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Portapop3", novoitem.SubItems.Item(9).Text)
            Else
                xmlwriter.WriteElementString("Portapop3", "VAZIO")
            End If

            'Campo 10
            If Not novoitem.SubItems.Item(10).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Porta", novoitem.SubItems.Item(10).Text)
            Else
                xmlwriter.WriteElementString("Porta", "VAZIO")
            End If

            'Campo 11
            If Not novoitem.SubItems.Item(11).Text.Trim() = "" Then
                xmlwriter.WriteElementString("Remetente", novoitem.SubItems.Item(11).Text)
            Else
                xmlwriter.WriteElementString("Remetente", "VAZIO")
            End If

            'Campo 12
            Dim utilizaremetente As String = novoitem.SubItems.Item(12).Text
            ' utilizaremetente and status are written unchanged, without the "VAZIO" substitution.
            xmlwriter.WriteElementString("utilizaremetente", utilizaremetente)

            Dim status As String = novoitem.SubItems.Item(13).Text
            xmlwriter.WriteElementString("status", status)

            xmlwriter.WriteEndElement() ' Closes the Codigo element.
        Next

        xmlwriter.WriteEndElement() ' Closes Servidores element.

        ' Write comment text just to make the point that you can add comments into xml files.
        xmlwriter.WriteComment("ObnoVex - www.obnovex.com.br - ")

        ' Always CLOSE your documents!

        xmlwriter.Close()
        frmprincipal.statusservidor.Text = "Lista de Servidores Gravada com Sucesso!"
        Return True

    End Function


    ''' <summary>
    ''' Delegates to a new Dadossolicitacoes instance on each call and returns its result unchanged.
    ''' </summary>
    Public Function GravarSolicitacaodepacote(ByVal nomecliente As String, ByVal emailcliente As String, ByVal codigoitem As String, ByVal dddcliente As String, ByVal numerocliente As String) As Boolean
        Dim dados As New Dadossolicitacoes
        Return dados.GravarsolicitacoeJanelaExterna(nomecliente, emailcliente, codigoitem, dddcliente, numerocliente)
    End Function


    ''' <summary>
    ''' Loads a server file into the ListView with the same attribute-then-text state machine as
    ''' carregalistaemails, but with 13 text fields per record. There is no Try here, so a malformed
    ''' file or non-numeric data throws to the caller.
    ''' </summary>
    Public Sub carregalistaservidores(ByVal caminhoarquivo As String, ByVal listabusca As Windows.Forms.ListView, ByVal partedonome As String)
        Dim caminholista As String = caminhoarquivo

        ' A missing file only sets the status label; the view is not cleared here.
        If Not funcoesgerais.ArquivoExiste(caminholista) Then
            frmprincipal.statusservidor.Text = "Não Há Servidores Cadastrados"
        Else

            ' Cria o leitor do arquivo de servidores.
            Dim xmlreader As New Xml.XmlTextReader(caminholista)

            Dim contador As Integer = 0
            Dim codigo As String = ""
            Dim novoitem As New ListViewItem
            Do While xmlreader.Read
                Select Case xmlreader.NodeType
                    Case XmlNodeType.Element
                        If xmlreader.HasAttributes() Then
                            While xmlreader.MoveToNextAttribute()

                                If contador = 0 Then
                                    'codigo
                                    codigo = xmlreader.Value
                                    contador = 1
                                End If

                            End While
                        End If
                    Case XmlNodeType.Text

                        If contador = 1 Then
                            ' Server codes are shown exactly as stored, without the seven-digit
                            ' padding used for e-mail codes.
                            novoitem.Text = codigo
                            novoitem.SubItems.Add(xmlreader.Value)
                            contador = contador + 1
                        Else
                            ' The first two fields, server and address, are added as read. "VAZIO"
                            ' is turned into a space only from the third field on.
                            If contador = 2 Then

                                novoitem.SubItems.Add(xmlreader.Value)
                                contador = contador + 1
                            Else

                                If contador = 3 Then
                                    Dim tmpvalor As String = xmlreader.Value
                                    If tmpvalor = "VAZIO" Then tmpvalor = " "
                                    novoitem.SubItems.Add(tmpvalor)
                                    contador = contador + 1
                                Else
                                    If contador = 4 Then
                                        Dim tmpvalor As String = xmlreader.Value
                                        If tmpvalor = "VAZIO" Then tmpvalor = " "
                                        novoitem.SubItems.Add(tmpvalor)
                                        contador = contador + 1
                                    Else
                                        If contador = 5 Then
                                            Dim tmpvalor As String = xmlreader.Value
                                            If tmpvalor = "VAZIO" Then tmpvalor = " "
                                            novoitem.SubItems.Add(tmpvalor)
                                            contador = contador + 1
                                        Else
                                            If contador = 6 Then
                                                Dim tmpvalor As String = xmlreader.Value
                                                If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                novoitem.SubItems.Add(tmpvalor)
                                                contador = contador + 1
                                            Else
                                                If contador = 7 Then
                                                    Dim tmpvalor As String = xmlreader.Value
                                                    If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                    novoitem.SubItems.Add(tmpvalor)
                                                    contador = contador + 1
                                                Else
                                                    If contador = 8 Then
                                                        Dim tmpvalor As String = xmlreader.Value
                                                        If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                        novoitem.SubItems.Add(tmpvalor)
                                                        contador = contador + 1
                                                    Else
                                                        If contador = 9 Then
                                                            Dim tmpvalor As String = xmlreader.Value
                                                            If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                            novoitem.SubItems.Add(tmpvalor)
                                                            contador = contador + 1
                                                        Else
                                                            If contador = 10 Then
                                                                Dim tmpvalor As String = xmlreader.Value
                                                                If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                                novoitem.SubItems.Add(tmpvalor)
                                                                contador = contador + 1
                                                            Else
                                                                If contador = 11 Then
                                                                    Dim tmpvalor As String = xmlreader.Value
                                                                    If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                                    novoitem.SubItems.Add(tmpvalor)
                                                                    contador = contador + 1
                                                                Else
                                                                    If contador = 12 Then
                                                                        Dim tmpvalor As String = xmlreader.Value
                                                                        If tmpvalor = "VAZIO" Then tmpvalor = " "

                                                                        novoitem.SubItems.Add(tmpvalor)
                                                                        contador = contador + 1
                                                                    Else
                                                                        ' The 13th text node, status, completes a record.
                                                                        ' Only then is the item added and the counter reset
                                                                        ' for the next Codigo.
                                                                        If contador = 13 Then
                                                                            Dim tmpvalor As String = xmlreader.Value
                                                                            If tmpvalor = "VAZIO" Then tmpvalor = " "


                                                                            novoitem.SubItems.Add(tmpvalor)
                                                                            listabusca.Items.Add(novoitem)
                                                                            novoitem = New ListViewItem
                                                                            'limpa a leitura atual
                                                                            contador = 0
                                                                        End If

                                                                    End If

                                                                End If

                                                            End If
                                                        End If

                                                    End If
                                                End If

                                            End If

                                        End If
                                    End If
                                End If
                            End If
                        End If

                End Select

            Loop
            xmlreader.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fetches a URL with a GET request and returns its body as text. A failing request, such as a
    ''' non-success status, raises WebException to the caller.
    ''' </summary>
    Public Function obtertextodapagina(ByVal url As String) As String
        Dim textoretornado As String = ""
        Dim WebRequestObject As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(url), System.Net.HttpWebRequest)

        Dim WebResponseObject As System.Net.HttpWebResponse = CType(WebRequestObject.GetResponse(), System.Net.HttpWebResponse)

        Dim ResponseStream As IO.Stream = WebResponseObject.GetResponseStream()

        ' The body is always decoded as ISO-8859-1, whatever charset the server declares.
        Dim Encoding As Encoding = Encoding.GetEncoding("ISO-8859-1")

        Dim StreamReader As New IO.StreamReader(ResponseStream, Encoding)

        ' Read the response
        While StreamReader.Peek > -1
            ' Reading line by line normalises line endings to vbNewLine and leaves a trailing
            ' newline. For example, "a\nb" becomes "a" CRLF "b" CRLF.
            textoretornado &= StreamReader.ReadLine() & vbNewLine
        End While

        ' Release resources
        WebResponseObject.Close()

        Return textoretornado
    End Function

    ''' <summary>
    ''' Returns the highest code in column 0, or 0 for an empty list. It uses the same implicit
    ''' text-to-Integer conversion as retornanovocodigoemail.
    ''' </summary>
    Public Function retornamaiorcodigodalista(ByVal listaemails As Windows.Forms.ListView) As Integer
        Dim maiorcodigo As Integer = 0
        Dim contador As Integer
        For contador = 0 To listaemails.Items.Count - 1
            Dim codigoatual As Integer
            codigoatual = listaemails.Items.Item(contador).Text
            If codigoatual > maiorcodigo Then
                maiorcodigo = codigoatual
            End If
        Next

        Return maiorcodigo
    End Function

    ''' <summary>
    ''' Returns the largest code below codigoatual. If none exists, it returns codigoatual itself.
    ''' With codes 3, 7 and 12, asking for 12 gives 7 and asking for 3 gives 3. The result is
    ''' unpadded, for example "7" rather than "0000007".
    ''' </summary>
    Public Function retornacodigoanteriornalista(ByVal codigoatual As String, ByVal listaemails As Windows.Forms.ListView) As String
        ' Convert.ToInt64 result narrowed to Integer. A code above Integer.MaxValue throws
        ' OverflowException.
        Dim codigoprocurado As Integer = Convert.ToInt64(codigoatual)
        ' Assigning ListViewItemSorter makes the ListView sort its items at once. This also
        ' reorders what the user sees. The backward scan below relies on that ascending order by
        ' column 0, and zero-padded seven-digit codes sort the same as text or as numbers.
        listaemails.ListViewItemSorter = New ListViewItemComparer(0, Windows.Forms.SortOrder.Ascending)
        Dim contador As Integer
        For contador = listaemails.Items.Count - 1 To 0 Step -1
            Dim codigoitem As Integer
            codigoitem = Convert.ToInt64(listaemails.Items.Item(contador).Text)
            If codigoitem < codigoprocurado Then
                Return codigoitem
            End If
        Next
        'SE NÃO encontrar, então retorne o próprio código que já é o menor da lista
        Return codigoprocurado
    End Function


    ''' <summary>
    ''' Returns the code of the item right after codigoatual in ascending order. With codes 3, 7 and
    ''' 12, asking for 7 gives 12. The last item, or a code not in the list, returns codigoatual
    ''' itself.
    ''' </summary>
    Public Function retornacodigoposteriornalista(ByVal codigoatual As String, ByVal listaemails As Windows.Forms.ListView) As String
        Dim codigoprocurado As Integer = Convert.ToInt64(codigoatual)
        listaemails.ListViewItemSorter = New ListViewItemComparer(0, Windows.Forms.SortOrder.Ascending)
        Dim contador As Integer
        For contador = 0 To listaemails.Items.Count - 1
            Dim codigoitem As Integer
            codigoitem = Convert.ToInt64(listaemails.Items.Item(contador).Text)
            If codigoitem = codigoprocurado Then
                'AQUI CHEGOU AO LIMITE DA LISTA
                If contador = listaemails.Items.Count - 1 Then
                    Return codigoitem 'VOLTA A PROPRIA PESSOA QUE ESTAVA SENDO EXCLUIDA, POIS JÁ É O ÚLTIMO
                Else
                    ' The next item's text is converted to Integer, so padding is dropped from the
                    ' returned value.
                    codigoitem = listaemails.Items.Item(contador + 1).Text
                    Return codigoitem
                End If
            End If
        Next
        'SE NÃO encontrar, então retorne o próprio código
        Return codigoprocurado
    End Function

    ''' <summary>
    ''' Reports whether any row's column 0 equals novaarquivo after trimming both sides. The
    ''' comparison is case-sensitive.
    ''' </summary>
    Public Function verificasearquivoexistenalista(ByVal listaanexos As Windows.Forms.ListView, ByVal novaarquivo As String) As Boolean
        Dim contador As Integer
        For contador = 0 To listaanexos.Items.Count - 1
            Dim arquivoatual As String
            arquivoatual = listaanexos.Items.Item(contador).Text
            If arquivoatual.Trim = novaarquivo.Trim Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Builds a SQL Server connection string from keys 01 to 04 of section S1 in config.ini next to
    ''' the executable. Non-blank values are decrypted first, and blank ones stay blank, so a
    ''' missing key yields, for example, "Server=;".
    ''' </summary>
    Function StrConexao() As String
        Dim ArquivoINI As String = App_Path() & "config.ini"
        Dim mservidor As String = INI.lerINI("S1", "01", ArquivoINI)
        Dim museracesso As String = INI.lerINI("S1", "02", ArquivoINI)
        Dim mnomebasedados As String = INI.lerINI("S1", "03", ArquivoINI)
        Dim msenhaacesso As String = INI.lerINI("S1", "04", ArquivoINI)


        ' Decrypt is only attempted on non-blank values, so an empty key is never passed to it.
        If Not mservidor.Trim() = "" Then
            mservidor = Crypto.Decrypt(mservidor)
        End If


        If Not museracesso.Trim() = "" Then
            museracesso = Crypto.Decrypt(museracesso)
        End If

        If Not msenhaacesso.Trim() = "" Then
            msenhaacesso = Crypto.Decrypt(msenhaacesso)
        End If

        If Not mnomebasedados.Trim() = "" Then
            mnomebasedados = Crypto.Decrypt(mnomebasedados)
        End If

        ' Format(5, "0#") gives "05". SqlClient reads that as a 5-second connect timeout.
        Const tempovalido As Int64 = 5
        ' Key 03 fills Database and key 04 fills Password, with SQL authentication because
        ' Trusted_Connection is False.
        Dim str As String = "Server=" + mservidor + ";Database=" + mnomebasedados + ";User ID=" + museracesso + ";Password=" + msenhaacesso + ";Trusted_Connection=False;Connect Timeout=" & Format(tempovalido, "0#")
        Return str
    End Function

    ''' <summary>
    ''' Copies keys 01 to 04 of section S1 from the given INI file into the local config.ini
    ''' unchanged, without decrypting. StrConexao decrypts them when it reads them back. The source
    ''' can be a file such as the one salvaarquivoiniservidor writes. Any exception becomes False
    ''' plus a status message.
    ''' </summary>
    Public Function Escreverdadoslidosdoservidor(ByVal arquivoiniservidor As String) As Boolean
        Try
            Dim ArquivoINI As String = App_Path() & "config.ini"
            Dim mservidor As String = INI.lerINI("S1", "01", arquivoiniservidor)
            Dim museracesso As String = INI.lerINI("S1", "02", arquivoiniservidor)
            Dim mnomebasedados As String = INI.lerINI("S1", "03", arquivoiniservidor)
            Dim msenhaacesso As String = INI.lerINI("S1", "04", arquivoiniservidor)

            INI.escreveINI("S1", "01", mservidor, ArquivoINI)
            INI.escreveINI("S1", "02", museracesso, ArquivoINI)
            INI.escreveINI("S1", "03", mnomebasedados, ArquivoINI)
            INI.escreveINI("S1", "04", msenhaacesso, ArquivoINI)

            Return True
        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Ler Dados do Servidor..."
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads section SM1 from the given INI file and fills the SMTP labels on the main form. It
    ''' returns True only when keys 01, 02 and 04 are all present. Key 03 is not tested.
    ''' </summary>
    Public Function CarregadadosSMTPlidosdoservidor(ByVal arquivoiniservidor As String) As Boolean
        Try
            Dim mservidor As String = INI.lerINI("SM1", "01", arquivoiniservidor)
            Dim museracesso As String = INI.lerINI("SM1", "02", arquivoiniservidor)
            Dim mportasmtp As String = INI.lerINI("SM1", "03", arquivoiniservidor)
            Dim msenhaacesso As String = INI.lerINI("SM1", "04", arquivoiniservidor)

            If Not mservidor = "" And Not museracesso = "" And Not msenhaacesso = "" Then

                ' Server, user and port (key 03) are decrypted into the labels. The key 04 value
                ' goes to the password label in its stored form.
                frmprincipal.lblservidorsmtp.Text = Crypto.Decrypt(mservidor)
                frmprincipal.lblsenhasmtp.Text = msenhaacesso
                frmprincipal.lblusuariosmtp.Text = Crypto.Decrypt(museracesso)
                frmprincipal.lblportasmtp.Text = Crypto.Decrypt(mportasmtp)

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            frmprincipal.statusservidor.Text = "Erro ao Ler Dados do Servidor..."
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Builds the same connection string as StrConexao, from the same S1 keys and the same 5-second
    ''' timeout.
    ''' </summary>
    Function strConexaobasesdedados() As String
        Dim ArquivoINI As String = App_Path() & "config.ini"
        Dim mservidor As String = INI.lerINI("S1", "01", ArquivoINI)
        Dim museracesso As String = INI.lerINI("S1", "02", ArquivoINI)
        Dim mnomebasedados As String = INI.lerINI("S1", "03", ArquivoINI)
        Dim msenhaacesso As String = INI.lerINI("S1", "04", ArquivoINI)


        If Not mservidor.Trim() = "" Then
            mservidor = Crypto.Decrypt(mservidor)
        End If

        If Not museracesso.Trim() = "" Then
            museracesso = Crypto.Decrypt(museracesso)
        End If

        If Not msenhaacesso.Trim() = "" Then
            msenhaacesso = Crypto.Decrypt(msenhaacesso)
        End If

        If Not mnomebasedados.Trim() = "" Then
            mnomebasedados = Crypto.Decrypt(mnomebasedados)
        End If


        Const tempovalido As Int64 = 5
        Dim str As String = "Server=" + mservidor + ";Database=" + mnomebasedados + ";User ID=" + museracesso + ";Password=" + msenhaacesso + ";Trusted_Connection=False;Connect Timeout=" & Format(tempovalido, "0#")
        Return str
    End Function

    ''' <summary>
    ''' Rewrites the default options in config.ini. It sets nine booleans under Geral, one number
    ''' under Opcoes, the default text option and an empty default e-mail. When mensagem is True, it
    ''' can also blank the stored purchase data.
    ''' </summary>
    Public Sub configuracoespadraodosistema(ByVal mensagem As Boolean)
        Dim ArquivoINI As String = App_Path() & "config.ini"
        'configurando opcoes padroes do sistema
        Dim opcaopadrao(200) As Boolean
        Dim intpadrao(200) As Integer
        Dim textopadrao(200) As String

        opcaopadrao(1) = False
        opcaopadrao(2) = True
        opcaopadrao(3) = False
        opcaopadrao(4) = False
        opcaopadrao(5) = False
        opcaopadrao(6) = True 'mostra splash
        opcaopadrao(7) = True 'redimensiona 
        opcaopadrao(8) = True
        opcaopadrao(9) = False

        Dim cont1 As Integer
        For cont1 = 1 To 9
            ' Format(cont1, "0#") gives two-digit keys "01" to "09".
            INI.escreveINI("Geral", Format(cont1, "0#"), opcaopadrao(cont1), ArquivoINI)
        Next

        intpadrao(1) = 60
        For cont1 = 1 To 1
            INI.escreveINI("Opcoes", Format(cont1, "0#"), intpadrao(cont1), ArquivoINI)
        Next

        ' The default text option 01 is the user's Documents folder.
        textopadrao(1) = Environment.GetFolderPath(Environment.SpecialFolder.Personal) 'o padrão é o meu doc
        For cont1 = 1 To 1
            INI.escreveINI("OpcoesTexto", Format(cont1, "0#"), textopadrao(cont1), ArquivoINI)
        Next
        INI.escreveINI("OpcoesTexto", "EMAILPADRAO", "", ArquivoINI)
        If mensagem = True Then
            ' Only a Yes answer blanks slots 0, 1 and 3. Each is overwritten with encrypted empty
            ' strings rather than having its keys removed.
            If MsgBox("Deseja Restaurar informações de Pacotes Adquiridos?", vbQuestion + MsgBoxStyle.YesNo, nomeaplicativo) = MsgBoxResult.Yes Then
                GerarinformacoescomIdtransacaorealizada("", "", "", "", "", "")
                GerarinformacoescomIdtransacaorealizada1("", "", "", "", "", "")
                GerarinformacoescomIdtransacaorealizada3("", "", "", "", "", "")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Grava as informações vindas do servidor em um arquivo temporario.
    ''' </summary>
    ''' <param name="dadosdoservidornosite">Conteúdo obtido do servidor.</param>
    ''' <returns>Retorna o caminho do arquivo .ini temporario que foi montado.</returns>
    Public Function salvaarquivoiniservidor(ByVal dadosdoservidornosite As String) As String
        'Caminho Final do Arquivo
        Dim caminhofinal As String = App_Path() & "cctmp.ini"
        'De modo seguro exluir qualquer possivel arquivo fisico com o meu nome padrao
        If ArquivoExiste(caminhofinal) Then
            ' Any earlier cctmp.ini is removed so the file holds only this download.
            Kill(caminhofinal)
        End If

        ' File.CreateText writes UTF-8. A folder without write permission makes it throw to the
        ' caller.
        Dim escrevertxt As StreamWriter = File.CreateText(caminhofinal)
        escrevertxt.Write(dadosdoservidornosite)
        escrevertxt.Close()

        Return caminhofinal
    End Function


    ''' <summary>
    ''' Builds, but does not add, a new list row from one line of text. It returns Nothing when the
    ''' line is rejected or the address is already in the list. Only a rejection sets the status
    ''' label, so that is the only way to tell the two Nothing cases apart.
    ''' </summary>
    Public Function adicionaitemnalistaemail(ByVal linhatexto As String, ByVal listaemails As Windows.Forms.ListView, ByVal codigocadastro As String, ByVal responsavel As String, ByVal palavras As String, ByVal cep As String, ByVal telefone As String) As ListViewItem
        Dim novoemail As String = ""
        ' A line containing ";" leaves novoemail empty, and the empty-address test below then
        ' rejects it. Otherwise double quotes are stripped and the text trimmed.
        If InStr(linhatexto, ";") > 0 Then
        Else
            novoemail = linhatexto.Replace(Chr(34), "").Trim()
        End If

        'Cuidado ao realizar manutenção nessa parte do codigo
        If validaremail(novoemail) = False Or novoemail = "" Then
            frmprincipal.statusservidor.Text = "E-mail Inválido: " & novoemail
            adicionaitemnalistaemail = Nothing
        Else

            If responsavel = "" Then
                Dim arroba As Integer = InStr(novoemail, "@")
                If arroba > 0 Then
                    responsavel = Mid(novoemail, 1, arroba - 1)
                Else
                    responsavel = novoemail
                End If
            End If

            ' The duplicate test is an exact, case-sensitive match on the e-mail column.
            If verificaseemailjapossuinalista(listaemails, novoemail) = False Then
                Dim novoitem As New ListViewItem
                ' Subitems follow the column order salvalistaemailsxml writes, from e-mail (1) to
                ' phone (7).
                novoitem.Text = codigocadastro
                novoitem.SubItems.Add(novoemail)
                novoitem.SubItems.Add(responsavel)
                novoitem.SubItems.Add(palavras)
                ' "/" in a .NET date format is the current culture's date separator.
                novoitem.SubItems.Add(Format(Now, "dd/MM/yyyy"))
                'status é 0 pois não foi enviado
                novoitem.SubItems.Add("0")
                novoitem.SubItems.Add(cep)
                novoitem.SubItems.Add(telefone)
                adicionaitemnalistaemail = novoitem
            Else
                adicionaitemnalistaemail = Nothing
            End If
        End If
    End Function

    ''' <summary>
    ''' Selects all text in the box, for example so a focused field can be overwritten at once.
    ''' </summary>
    Public Sub Selecionatudo(ByVal caixatexto As TextBox)
        caixatexto.SelectAll()
    End Sub

    ''' <summary>
    ''' Converts a non-negative minute count to hours and minutes. For example, 625 gives "10:25"
    ''' and 605 gives "10:05". Int floors the Double quotient 625/60 = 10.42 to 10, and Mod gives
    ''' the remainder 25.
    ''' </summary>
    Public Function minutosemhoras(ByVal minutos As Integer) As String
        Dim horas As Integer = Int(minutos / 60)
        Dim mminutos As Integer = Int(minutos Mod 60)

        Return Format(horas, "#0#") & ":" & Format(mminutos, "00")

    End Function

    ''' <summary>
    ''' Same body as minutosemhoras: it also turns minutes into an hours:minutes text.
    ''' </summary>
    Public Function horasemminutos(ByVal minutos As Integer) As String
        Dim horas As Integer = Int(minutos / 60)
        Dim mminutos As Integer = Int(minutos Mod 60)

        Return Format(horas, "#0#") & ":" & Format(mminutos, "00")

    End Function

    ''' <summary>
    ''' Same as Selecionatudo, for a MaskedTextBox.
    ''' </summary>
    Public Sub SelecionatudoMask(ByVal caixatexto As MaskedTextBox)
        caixatexto.SelectAll()
    End Sub

    ''' <summary>
    ''' Returns True if subitem 1 of any row equals the address exactly and case-sensitively. It is
    ''' used by adicionaitemnalistaemail to skip duplicates.
    ''' </summary>
    Private Function verificaseemailjapossuinalista(ByVal listaemails As Windows.Forms.ListView, ByVal email As String) As Boolean

        Dim contador As Integer
        For contador = 0 To listaemails.Items.Count - 1
            'email
            Dim emailatual As String
            emailatual = listaemails.Items.Item(contador).SubItems(1).Text
            If emailatual = email Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Returns True exactly when the text matches the pattern in filtro. The Regex is rebuilt on
    ''' every call, and a Nothing argument makes IsMatch throw ArgumentNullException.
    ''' </summary>
    Public Function validaremail(ByVal email As String) As Boolean
        Dim filtro As String = "^([a-zA-Z0-9_\-\.]+)@((\[[0-9]{1,3}\.[0-9]{1,3}\.[0-9]{1,3}\.)|(([a-zA-Z0-9\-]+\.)+))([a-zA-Z]{2,}|[0-9]{1,3})(\]?)$"
        Dim verificar As New Regex(filtro)
        If verificar.IsMatch(email) Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function verificaseemaileidestahabilitadonoservidor(ByVal id As String, ByVal email As String, ByVal codigoitem As String) As Boolean
        ' Blank id or e-mail after trimming, or an empty codigoitem, returns False without
        ' contacting Dadoscompras. Or evaluates every operand, so a Nothing argument throws before
        ' the test.
        If id.Trim = "" Or email.Trim = "" Or codigoitem = "" Then
            Return False
        Else
            Dim resultado As Boolean = False
            ' For complete arguments, the answer is whatever Dadoscompras reports for this id,
            ' e-mail and item.
            Dim pagamentoobj As New Dadoscompras

            If pagamentoobj.verificaseemaileidexistemnoservidor(id, email, codigoitem) Then
                resultado = True
            End If
            Return resultado

        End If
    End Function

    ''' <summary>
    ''' Stores purchase slot 0: id, customer e-mail, item code and value, each encrypted, under keys
    ''' suffixed 0. configuracoespadraodosistema calls it with empty strings to blank the slot.
    ''' </summary>
    Public Sub GerarinformacoescomIdtransacaorealizada(ByVal id As String, emailcliente As String, codigoitem As String, qtd As String, valor As String, moeda As String)
        INI.gravaropcaotextopadrao("ID0", Crypto.Encrypt(id))
        INI.gravaropcaotextopadrao("EM0", Crypto.Encrypt(emailcliente))
        INI.gravaropcaotextopadrao("CI0", Crypto.Encrypt(codigoitem))
        INI.gravaropcaotextopadrao("VL0", Crypto.Encrypt(valor))
    End Sub
    ''' <summary>
    ''' Same as slot 0, but writes keys suffixed 1.
    ''' </summary>
    Public Sub GerarinformacoescomIdtransacaorealizada1(ByVal id As String, emailcliente As String, codigoitem As String, qtd As String, valor As String, moeda As String)
        INI.gravaropcaotextopadrao("ID1", Crypto.Encrypt(id))
        INI.gravaropcaotextopadrao("EM1", Crypto.Encrypt(emailcliente))
        INI.gravaropcaotextopadrao("CI1", Crypto.Encrypt(codigoitem))
        INI.gravaropcaotextopadrao("VL1", Crypto.Encrypt(valor))
    End Sub
    ''' <summary>
    ''' Same as slot 0, but writes keys suffixed 3.
    ''' </summary>
    Public Sub GerarinformacoescomIdtransacaorealizada3(ByVal id As String, emailcliente As String, codigoitem As String, qtd As String, valor As String, moeda As String)
        INI.gravaropcaotextopadrao("ID3", Crypto.Encrypt(id))
        INI.gravaropcaotextopadrao("EM3", Crypto.Encrypt(emailcliente))
        INI.gravaropcaotextopadrao("CI3", Crypto.Encrypt(codigoitem))
        INI.gravaropcaotextopadrao("VL3", Crypto.Encrypt(valor))
    End Sub



    ''' <summary>
    ''' Inserts caracter at the start until the text reaches qtd characters, then cuts it to qtd.
    ''' For example, ("42", 5, "0") gives "00042" and ("abcdef", 3) gives "abc". With the default
    ''' empty caracter, the text is only truncated. qtd must not be negative, or Mid throws.
    ''' </summary>
    Public Function Espacoadireita(ByVal texto As String, ByVal qtd As Integer, Optional ByVal caracter As String = "") As String
        Dim tam As Integer = Len(texto)
        Dim adicionar As Integer = qtd - tam
        Dim novotexto As String = texto
        For i As Integer = 1 To adicionar
            novotexto = novotexto.Insert(0, caracter)
        Next
        novotexto = Mid(novotexto, 1, qtd)
        Return novotexto
    End Function

    ''' <summary>
    ''' Appends caracter at the end until the text reaches qtd characters, then cuts it to qtd. For
    ''' example, ("42", 5, " ") gives "42" followed by three spaces, and ("abcdef", 3) gives "abc".
    ''' </summary>
    Public Function Espacoaesquerda(ByVal texto As String, ByVal qtd As Integer, Optional ByVal caracter As String = "") As String
        Dim tam As Integer = Len(texto)
        Dim adicionar As Integer = qtd - tam
        Dim novotexto As String = texto
        For i As Integer = 1 To adicionar
            novotexto = novotexto.Insert(Len(novotexto), caracter)
        Next
        novotexto = Mid(novotexto, 1, qtd)
        Return novotexto
    End Function

End Module
