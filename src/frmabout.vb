Imports System.Net
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Path
Imports System.Timers
Imports System.IO.Compression

Public Class frmabout

    Private wc As WebClient
    Private caminhoarquivozipadodestino As String = ""
    ''' <summary>
    ''' Runs for both the system-update download and the additional-package download. The same
    ''' percentage goes to both progress bars, so whichever frame is showing gets the progress.
    ''' </summary>
    Private Sub OnDownloadProgressChanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        Dim percent As Integer = e.ProgressPercentage
        ProgressBar1.Value = percent
        ProgressBar2.Value = percent


    End Sub

    ''' <summary>
    ''' Handles completion for both download paths. Which frame is visible decides the follow-up. A
    ''' cancelled download falls through with nothing done. An error re-enables the update and
    ''' package buttons and shows the main form again, which cmdatualiza_Click had hidden.
    ''' </summary>
    Private Sub OnFileDownloadCompleted(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        If e.Cancelled Then
        Else
            If (e.Error IsNot Nothing) Then
                frmprincipal.statusservidor.Text = "Erro ao Baixar Pacote..."
                cmdatualiza.Enabled = True
                chkgravarestauraconfiguracoes.Enabled = True
                cmdbaixapacoteadicional.Enabled = True
                frmprincipal.Show()
            Else
                ' The frame checks are independent. Each one acts only when the frame that
                ' janelaatualizasistema or chamajanelabaixarpacoteadicional made visible is
                ' showing.
                If frameatualiza.Visible Then
                    If MsgBox("O Pacote de Atualização foi Baixado com Sucesso!" + vbCr + "Avance a instalação até sua Conclusão." + vbCr + "O Sistema será Finalizado!", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, nomeaplicativo) = MsgBoxResult.Ok Then
                        ' Opens the file saved at the path set by janelaatualizasistema. End then
                        ' stops the whole application, so the installer runs with the system
                        ' closed. Choosing Cancel instead leaves the downloaded file in place and
                        ' restores the controls.
                        System.Diagnostics.Process.Start(caminhoarquivozipadodestino)
                        End
                    Else
                        cmdatualiza.Enabled = True
                        chkgravarestauraconfiguracoes.Enabled = True
                        frmprincipal.Show()
                    End If
                End If
                ' On success in package mode, re-enables the button, reports on the main form's
                ' status bar and closes this form.
                If framepacoteadicional.Visible Then
                    cmdbaixapacoteadicional.Enabled = True

                    Me.Focus()
                    frmprincipal.statusservidor.Text = "Download de Pacote Realizado com Sucesso!"
                    Me.Close()
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Writes a gzip copy next to the source file by appending ".gz" to its full name, so
    ''' "dados.txt" becomes "dados.txt.gz". Hidden files and files that already end in ".gz" are
    ''' skipped; the source is still opened but nothing is written. File.Create overwrites any
    ''' existing .gz file of that name.
    ''' </summary>
    Private Sub Compress(ByVal fileToCompress As FileInfo)
        Using originalFileStream As FileStream = fileToCompress.OpenRead()
            If (File.GetAttributes(fileToCompress.FullName) And
               FileAttributes.Hidden) <> FileAttributes.Hidden And
               fileToCompress.Extension <> ".gz" Then
                Using compressedFileStream As FileStream =
                            File.Create(fileToCompress.FullName & ".gz")
                    Using compressionStream As New GZipStream(compressedFileStream,
                            CompressionMode.Compress)
                        originalFileStream.CopyTo(compressionStream)

                        Console.WriteLine("Compressed {0} from {1} to {2} bytes.",
                            fileToCompress.Name, fileToCompress.Length.ToString(),
                            compressedFileStream.Length.ToString())
                    End Using
                End Using
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Inflates a gzip file into newFileName. File.Create truncates an existing file of that name.
    ''' The three Using blocks close the decompression stream before the output file, so all data is
    ''' flushed when the method returns.
    ''' </summary>
    Private Sub Decompress(ByVal fileToDecompress As FileInfo,
                                ByVal newFileName As String)
        Using originalFileStream As FileStream = fileToDecompress.OpenRead()
            Using decompressedFileStream As FileStream = File.Create(newFileName)
                Using decompressionStream As New GZipStream(originalFileStream,
                        CompressionMode.Decompress)
                    decompressionStream.CopyTo(decompressedFileStream)

                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Starts the system-update download. It depends on janelaatualizasistema having filled both
    ''' version labels and the destination field first.
    ''' </summary>
    Private Sub cmdatualiza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdatualiza.Click


        ' The version check is a plain string equality. Only an exact match of the two label texts
        ' counts as up to date, so any difference in form starts a download.
        If lblversaoatual.Text = lblversaoservidor.Text Then
            MsgBox("Sua Versão já está Atualizada!", MsgBoxStyle.Information, nomeaplicativo)
            Exit Sub
        End If
        cmdatualiza.Enabled = False
        chkgravarestauraconfiguracoes.Enabled = False
        MsgBox("Será Baixado o Pacote mais recente de instalação o Sistema.", MsgBoxStyle.Information, nomeaplicativo)

        ' The main form stays hidden until the completion handler shows it again or ends the
        ' application.
        frmprincipal.Hide()
        Dim consultaservidor As New Dadosparametrosservidor
        ' The update link is read from the parameter record with key "1".
        ' cmdgravaversaoservidor_Click writes that same record.
        Dim caminhoservidornuvem As String = consultaservidor.retornalinkupdateparametros("1")

        ' Each click creates a new WebClient with fresh handlers and replaces the one in the wc
        ' field.
        wc = New System.Net.WebClient
        AddHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
        AddHandler wc.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
        ' The call returns at once. The result arrives through OnFileDownloadCompleted, and the
        ' file is written to caminhoarquivozipadodestino.
        wc.DownloadFileAsync(New Uri(caminhoservidornuvem), caminhoarquivozipadodestino)

    End Sub


    Private Sub frmabout_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Switches the form into update mode. It hides the about frame and shows the update frame,
    ''' whose visibility the completion handler later tests. It also fixes the installer destination
    ''' as instalador.exe under the default path, and shows the server version from parameter record
    ''' "1" next to the local one.
    ''' </summary>
    Public Sub janelaatualizasistema()
        frameabout.Visible = False
        lblversaoatual.Text = lblversao.Text
        frameatualiza.Visible = True
        caminhoarquivozipadodestino = retornacaminhopadrao() + "\instalador.exe"

        Dim consultaservidor As New Dadosparametrosservidor
        Dim versaoservidor As String = consultaservidor.retornaversaoparametros("1")
        lblversaoservidor.Text = versaoservidor
        Me.Text = "Atualização do " + nomeaplicativo
        Me.Focus()
    End Sub
    ''' <summary>
    ''' Shows the form in additional-package mode and stores both paths in labels.
    ''' iniciabaixarpacoteadicional reads the paths back from those labels rather than from the
    ''' arguments.
    ''' </summary>
    Public Sub chamajanelabaixarpacoteadicional(ByVal caminhoweb As String, ByVal caminholocal As String, ByVal iniciaimediato As Boolean)
        Me.Show()

        If (Environment.Is64BitOperatingSystem) Then
            lblplataformaos.Text = "64 bits"
        Else
            lblplataformaos.Text = "32 bits"
        End If
        frameabout.Visible = False
        framepacoteadicional.Visible = True

        lblcaminholocal.Text = caminholocal
        lblcaminhoweb.Text = caminhoweb
        Me.Focus()
        ' Lets the form paint before a download may start right away.
        DoEvents()

        If iniciaimediato Then
            iniciabaixarpacoteadicional()
        End If

    End Sub
    ''' <summary>
    ''' Downloads the package from the URL in lblcaminhoweb. The destination is the default path
    ''' with lblcaminholocal's text appended as is, so the caller must supply the leading separator,
    ''' for example "\pacote.zip".
    ''' </summary>
    Private Sub iniciabaixarpacoteadicional()
        cmdbaixapacoteadicional.Enabled = False
        Dim caminhoservidornuvem As String = lblcaminhoweb.Text

        ' This is a local variable, so the field used by the update path is left unchanged.
        Dim caminhoarquivozipadodestino As String = retornacaminhopadrao() + lblcaminholocal.Text
        wc = New System.Net.WebClient
        AddHandler wc.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
        AddHandler wc.DownloadFileCompleted, AddressOf OnFileDownloadCompleted

        wc.DownloadFileAsync(New Uri(caminhoservidornuvem), caminhoarquivozipadodestino)

    End Sub
    Private Sub cmdbaixapacoteadicional_Click(sender As Object, e As EventArgs) Handles cmdbaixapacoteadicional.Click
        iniciabaixarpacoteadicional()
    End Sub
    ''' <summary>
    ''' Admin-only buttons are shown only when the main form's ID label holds exactly the literal
    ''' administrator ID. Any other text hides them.
    ''' </summary>
    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the title of the form.
        Me.Text = "Sobre o Aplicativo " + nomeaplicativo

        lblnomeaplicativo.Text = nomeaplicativo
        If frmprincipal.lblid.Text = "ID-DO-ADMINISTRADOR" Then
            cmdgravaversaoservidor.Visible = True
            cmdrelatoriosolicitacoes.Visible = True
        Else
            cmdgravaversaoservidor.Visible = False
            cmdrelatoriosolicitacoes.Visible = False
        End If

    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles frameabout.Paint

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.site-aplicativo.example")

    End Sub

    Private Sub cmdsai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsai.Click
        Me.Close()
    End Sub

    Private Sub cmdsair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsair.Click
        Me.Close()
    End Sub

    Private Sub cmdsainota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the local version and an update link to parameter record "1". The input box is
    ''' pre-filled with the stored link.
    ''' </summary>
    Private Sub cmdgravaversaoservidor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdgravaversaoservidor.Click
        Dim consultaservidor As New Dadosparametrosservidor
        Dim linkupdate As String = consultaservidor.retornalinkupdateparametros("1")
        Dim updatenuvem As String = InputBox("Entre com o Link de Atuaização do Sistema (Executável): ", nomeaplicativo, linkupdate)
        ' An empty answer aborts; InputBox also returns an empty string when cancelled.
        If updatenuvem = "" Then
            Exit Sub
        End If
        ' An empty stored link is taken to mean there is no record yet, so the record is inserted.
        ' Otherwise it is updated. The status text changes only when the call returns True.
        If linkupdate = "" Then
            If consultaservidor.Gravarparametros("1", lblversao.Text, updatenuvem) Then
                frmprincipal.statusservidor.Text = "Versão e Link Gravados Com Sucesso no Servidor Principal..."
            End If
        Else

            If consultaservidor.Atualizarparametros("1", lblversao.Text, updatenuvem) Then
                frmprincipal.statusservidor.Text = "Versão e Link Gravados Com Sucesso no Servidor Principal..."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a fixed-width report of payment requests, saves it as a timestamped RTF under the
    ''' default path and opens it.
    ''' </summary>
    Private Sub cmdrelatoriosolicitacoes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdrelatoriosolicitacoes.Click
        ' When the checkbox is ticked, the server e-mail list is exported first, before the report
        ' is built.
        If chkgeralistaemailsdoservidor.Checked Then
            Carregatodosemailsdoservidor()
        End If

        framecomandos.Visible = True

        Dim strnota As String
        Dim strlinha As String = "-------------------------------------------------------------------------"
        ' The file name carries the time down to the second, so reports made in separate seconds
        ' get different names.
        Dim caminhorelatoriosolicitoes As String = retornacaminhopadrao() + "\solicitacoes" + Format(Now, "dd_MM_yyyy_HH_mm_ss") + ".rtf"

        Dim retornadadossolicitacoes As New Dadossolicitacoes

        strnota = ""
        strnota += vbCrLf
        strnota += vbCrLf + "                RELATÓRIO DE SOLICITAÇÕES DE PAGAMENTO"
        strnota += vbCrLf
        strnota += vbCrLf + strlinha
        strnota += vbCrLf + "Código     Data Cadastro   ITEM   NOME DO  CLIENTE                                 EMAIL          DDD    TELEFONE"
        strnota += vbCrLf + strlinha + vbCrLf


        Dim listavendas As New ListView
        retornadadossolicitacoes.retornalistadesolicitacoes(listavendas)
        If IsNothing(listavendas) Then
            MsgBox("Solicitações não Encontradas!", MsgBoxStyle.Information, nomeaplicativo)
            Exit Sub
        End If

        ' Each item must have subitems up to index 6, or the indexing throws. The widths passed
        ' per column are 8, 14, 8, 30, 40, 2 and 12, in the header's column order.
        For k = 0 To listavendas.Items.Count - 1
            Dim lsvitem As ListViewItem = listavendas.Items(k)
            Dim linhaitem As String = Espacoaesquerda(lsvitem.Text, 8, " ") + " " + Espacoaesquerda(lsvitem.SubItems(1).Text, 14, " ") + _
                                              " " + Espacoaesquerda(lsvitem.SubItems(2).Text, 8, " ") + " " + Espacoaesquerda(lsvitem.SubItems(3).Text, 30, " ") + _
                                              " " + Espacoaesquerda(lsvitem.SubItems(4).Text, 40, " ") + _
                                              " " + Espacoaesquerda(lsvitem.SubItems(5).Text, 2, " ") + " " + Espacoadireita(lsvitem.SubItems(6).Text, 12, " ")
            strnota += vbCrLf + linhaitem
        Next

        strnota += vbCrLf + strlinha
        strnota += vbCrLf + "Todas de Solicitações: " + CStr(listavendas.Items.Count)
        strnota += vbCrLf + strlinha

        Dim rchtxtnota As New RichTextBox

        ' The font and colour are set on the selection before AppendText, so the appended text
        ' takes them. Courier New keeps the padded columns aligned.
        rchtxtnota.SelectionFont = New Drawing.Font("Courier New", 10, FontStyle.Regular)

        rchtxtnota.SelectionColor = Color.Black
        rchtxtnota.AppendText(strnota)

        ' The footer line is appended after switching the selection colour, so it alone is blue.
        strnota = vbCrLf + Date.Now + "-Aplicativo: " + nomeaplicativo + "- www.empresa-exemplo.example"
        rchtxtnota.SelectionColor = Color.Blue
        rchtxtnota.AppendText(strnota)

        ' SaveFile with only a path writes rich text format, matching the .rtf extension.
        rchtxtnota.SaveFile(caminhorelatoriosolicitoes)

        System.Diagnostics.Process.Start(caminhorelatoriosolicitoes)
    End Sub

    ''' <summary>
    ''' Exports every e-mail on the server to an XML file named with the current day, so runs on the
    ''' same day use the same name. The wait form is shown and painted with DoEvents before the
    ''' blocking load, then closed.
    ''' </summary>
    Private Sub Carregatodosemailsdoservidor()
        Dim listaemailsservidor As New ListView
        Dim dadosemails As New Dadosemails

        frmaguarde.Show()
        frmaguarde.lblaguarde.Text = "Carregando E-mails do Servidor..."
        DoEvents()

        ' An empty search string with 0 as the last argument is how the whole list is requested
        ' here.
        dadosemails.preenchelistaemailsporbusca("", listaemailsservidor, 0)
        salvalistaemailsxml("listaemailsservidor" + Format(Now, "ddMMyyyy") + ".xml", True, listaemailsservidor)

        frmaguarde.Close()
    End Sub

    ''' <summary>
    ''' Removes an e-mail from the server after confirming that it exists. Blank or whitespace-only
    ''' input aborts.
    ''' </summary>
    Private Sub cmdremoveemail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdremoveemail.Click
        Dim dadosemail As New Dadosemails
        Dim busca As String = InputBox("Digite o E-mail a ser Removido:", nomeaplicativo)
        If busca.Trim = "" Then
            Exit Sub
        End If


        If dadosemail.verificaseemailsexiste(busca) Then
            ' The success message appears only when removal returns True. A False result shows
            ' nothing.
            If removeemaildoservidorprincipal(busca) Then
                MsgBox("E-mail Removido com Sucesso!" + vbCr + busca, MsgBoxStyle.Information, nomeaplicativo)
            End If
        Else
            MsgBox("E-mail: " + busca + " , não encontrado no servidor!", MsgBoxStyle.Information, nomeaplicativo)
        End If
    End Sub


    ''' <summary>
    ''' Same flow as the removal handler, but it sets the e-mail's status to inactive instead of
    ''' deleting it.
    ''' </summary>
    Private Sub cmdalterastatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdalterastatus.Click
        Dim dadosemail As New Dadosemails
        Dim busca As String = InputBox("Digite o E-mail a ser INATIVADO:", nomeaplicativo)
        If busca.Trim = "" Then
            Exit Sub
        End If

        If dadosemail.verificaseemailsexiste(busca) Then
            If alterastatusemailservidorprincipal(busca) Then
                MsgBox("Status (INATIVO) alterado com Sucesso!" + vbCr + busca, MsgBoxStyle.Information, nomeaplicativo)
            End If
        Else
            MsgBox("E-mail: " + busca + " , não encontrado no servidor!", MsgBoxStyle.Information, nomeaplicativo)
        End If
    End Sub

    ''' <summary>
    ''' Searches e-mails by partial text and writes the matches to an RTF report, which is then
    ''' opened.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim busca As String = InputBox("Digite Email ou Parte da Busca:", nomeaplicativo)
        If busca = "" Then
            Exit Sub
        End If
        Dim dadosemail As New Dadosemails
        Dim listaemailsservidor As New ListView

        dadosemail.localizaremailsporparte(listaemailsservidor, busca)


        ' An empty result reports the search term and stops before any file is created.
        If listaemailsservidor.Items.Count = 0 Then
            MsgBox("E-mail Não encontrado!" + vbCr + "Busca:" + busca, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, nomeaplicativo)
            Exit Sub
        End If
        Dim strnota As String
        Dim strlinha As String = "-------------------------------------------------------------------------"
        ' Uses the same "solicitacoes" file-name prefix as the payment-request report, so both
        ' kinds of report share one naming pattern under the default path.
        Dim caminhorelatoriosolicitoes As String = retornacaminhopadrao() + "\solicitacoes" + Format(Now, "dd_MM_yyyy_HH_mm_ss") + ".rtf"

        strnota = ""
        strnota += vbCrLf
        strnota += vbCrLf + "                LISTA DE EMAILS ENCONTRADOS"
        strnota += vbCrLf
        strnota += vbCrLf + strlinha + vbCrLf


        ' Each item needs subitems up to index 5. The third column is written unpadded and
        ' followed by a line break, so every match takes two lines in the report.
        For k = 0 To listaemailsservidor.Items.Count - 1
            Dim lsvitem As ListViewItem = listaemailsservidor.Items(k)
            Dim linhaitem As String = Espacoaesquerda(lsvitem.Text, 8, " ") + " " + Espacoaesquerda(lsvitem.SubItems(1).Text, 14, " ") + _
                                              " " + lsvitem.SubItems(2).Text + vbCrLf + Espacoaesquerda(lsvitem.SubItems(3).Text, 30, " ") + _
                                              " " + Espacoaesquerda(lsvitem.SubItems(4).Text, 40, " ") + _
                                              " " + Espacoaesquerda(lsvitem.SubItems(5).Text, 2, " ")
            strnota += vbCrLf + linhaitem
        Next
        strnota += vbCrLf + strlinha
        strnota += vbCrLf + "Todas de Emails: " + CStr(listaemailsservidor.Items.Count)
        strnota += vbCrLf + strlinha
        Dim rchtxtnota As New RichTextBox
        rchtxtnota.SelectionFont = New Drawing.Font("Courier New", 10, FontStyle.Regular)
        rchtxtnota.SelectionColor = Color.Black
        rchtxtnota.AppendText(strnota)
        strnota = vbCrLf + Date.Now + "-Aplicativo: " + nomeaplicativo + "- www.empresa-exemplo.example"
        rchtxtnota.SelectionColor = Color.Blue
        rchtxtnota.AppendText(strnota)
        rchtxtnota.SaveFile(caminhorelatoriosolicitoes)


        System.Diagnostics.Process.Start(caminhorelatoriosolicitoes)
    End Sub
End Class
