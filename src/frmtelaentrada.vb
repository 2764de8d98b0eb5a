Imports System.IO

''' <summary>
''' Startup splash screen. Its timer tick runs the whole startup sequence: it downloads the server
''' configuration, checks the local licence slots and prepares the PagSeguro configuration folders.
''' It then always hands control to frmprincipal and closes itself.
''' </summary>
Public Class frmtelaentrada
    Dim classebuscasolicitacoes As New Dadossolicitacoes
    ''' <summary>
    ''' Supplies the purchase date and the server clock that verificalicencacliente uses to decide
    ''' whether a package has expired.
    ''' </summary>
    Dim classebuscacompras As New Dadoscompras

    Private Sub tempoinicia_Tick(sender As Object, e As EventArgs) Handles tempoinicia.Tick

        ' The timer is stopped first so the startup sequence runs only once, even though the timer
        ' would otherwise keep ticking.
        tempoinicia.Stop()
        Dim arquivoini As String = App_Path() & "config.ini"
        Dim arquivotempinicial As String = ""
        Dim conexcao As Boolean = False

        Try
            Dim lerwebconfigs As New Net.WebClient
            Dim arquivosUrl As String = "http://www.empresa-exemplo.example/spamlive.config"
            arquivotempinicial = lerwebconfigs.DownloadString(arquivosUrl)
        Catch ex As Exception
            ' Any download failure still opens the main form with a no-connection status, so the
            ' program starts offline, and Exit Sub skips the licence check and folder setup.
            frmprincipal.statusservidor.Text = "BuscaEmails... Sem Conexão..."
            lblstatus.Text = frmprincipal.statusservidor.Text
            frmprincipal.Show()
            Me.Close()
            Exit Sub
        End Try

        ' An empty reply is handled like a failed download, so every later step can count on
        ' non-empty server data.
        If arquivotempinicial <> "" Then
            conexcao = True
        Else
            frmprincipal.statusservidor.Text = "SEM CONEXÃO COM A INTERNET..."
            frmprincipal.Show()
            Me.Close()
            Exit Sub
        End If

        ' The returned value is used two ways: as a non-empty flag for applying server data, and
        ' as a file path that is deleted once the SMTP data has been loaded.
        Dim vcarquivoserver As String = salvaarquivoiniservidor(arquivotempinicial)
        If ArquivoExiste(arquivoini) = False Then
            ' Runs only on a first start with no local config.ini. The default step runs before
            ' the server data is written, so the server values are written after the defaults.
            configuracoespadraodosistema(False)
            'separa o arquivo.ini do servidor caso não exista na maquina do cliente cria o arquivo ini padrao
            If conexcao = True Then
                If vcarquivoserver <> "" Then
                    If Escreverdadoslidosdoservidor(vcarquivoserver) = True Then
                        frmprincipal.statusservidor.Text = "BuscaEmails...Conexão OK!"
                        funcoesgerais.DoEvents()
                    End If
                End If
            End If
        End If

        ' Both failure paths above exit, so conexcao is always True at this point and the licence
        ' check always runs.
        If conexcao = True Then verificalicencacliente()
        If vcarquivoserver <> "" Then
            CarregadadosSMTPlidosdoservidor(vcarquivoserver)
        End If
        ' The server data file is deleted only after both Escreverdadoslidosdoservidor and
        ' CarregadadosSMTPlidosdoservidor have had their chance to read it.
        If ArquivoExiste(vcarquivoserver) = True Then Kill(vcarquivoserver)

        Try
            CriaDiretorioPAgSeguro()
        Catch ex As Exception
            frmprincipal.Show()
            Close()
        End Try

        frmprincipal.Show()
        Close()
    End Sub


    Private Sub CriaDiretorioPAgSeguro()
        Try
            Dim VarDIretorioRecuperacao As String = "C:\Configuration\"
            ' Errors in this first block are swallowed so that the second block, which works
            ' beside the install folder, still runs.
            If Not Directory.Exists(VarDIretorioRecuperacao) = True Then Directory.CreateDirectory(VarDIretorioRecuperacao)
            VarDIretorioRecuperacao = App_Path() & "Config\PagSeguroConfig.txt"
            ' The .txt template is copied under an .xml name only when the target does not exist
            ' yet, so an existing C:\Configuration copy is never overwritten.
            If ArquivoExiste(VarDIretorioRecuperacao) = True And ArquivoExiste("C:\Configuration\PagSeguroConfig.xml") = False Then File.Copy(App_Path() & "\Config\PagSeguroConfig.txt", "C:\Configuration\PagSeguroConfig.xml")
        Catch ex As Exception

        End Try
        'cria o diretoro de configuração para pagseguro na pasta de instalação  
        Try
            Dim pegaindexprimeirogarfo As Integer = 1
            Dim pegaindexsegundogarfo As Integer = 0
            Dim caminhoaplicativo As String = App_Path()

            ' The loop keeps all but the last two backslashes. For "C:\A\B\App\" (4 backslashes)
            ' it runs twice: InStr finds position 3, then 5, and Mid keeps "C:\A\".
            Dim contarcaracteres As Integer = ContarCaractere("\", caminhoaplicativo)
            For i As Integer = 0 To contarcaracteres - 3


                pegaindexprimeirogarfo = InStr(pegaindexprimeirogarfo + 1, caminhoaplicativo, "\")
                If pegaindexprimeirogarfo <> 0 Then
                    pegaindexsegundogarfo = pegaindexprimeirogarfo
                End If

            Next
            ' With fewer than three backslashes the loop never runs, the length stays 0 and Mid
            ' yields an empty string.
            caminhoaplicativo = Mid(App_Path(), 1, pegaindexsegundogarfo)
            ' Clipboard.SetText throws on an empty string, which sends that case to the catch
            ' below.
            Clipboard.SetText(caminhoaplicativo)

            Dim pegacaminhoarquivoconfig As String = caminhoaplicativo & "\Configuration\"
            If Not Directory.Exists(pegacaminhoarquivoconfig) = True Then
                Directory.CreateDirectory(pegacaminhoarquivoconfig)
                lblstatus.Text = "Diretorio De Configuração PagSeguro Criado"
            End If
            ' The file is copied from C:\Configuration into the ancestor folder, again only when
            ' the destination is missing.
            Dim pegacaminhoarquivoconfigorigem As String = "C:\Configuration\PagSeguroConfig.xml"
            Dim pegacaminhoarquivoconfigdestino As String = caminhoaplicativo & "\Configuration\PagSeguroConfig.xml"
            If ArquivoExiste(pegacaminhoarquivoconfigorigem) = True And ArquivoExiste(pegacaminhoarquivoconfigdestino) = False Then
                File.Copy(pegacaminhoarquivoconfigorigem, pegacaminhoarquivoconfigdestino)
            End If
        Catch ex As Exception
            lblstatus.Text = "Erro ao Criar Diretório de Configuração (PAGSEGURO)"
        End Try

    End Sub
    ''' <summary>
    ''' Each character is compared as a one-character string. A longer Caractere therefore never
    ''' matches and gives 0, and an empty Cadeia also gives 0.
    ''' </summary>
    Public Function ContarCaractere(ByVal Caractere As String, ByVal Cadeia As String) As Integer
        Dim Contar As Integer = 0
        Dim CharArray() As Char = Cadeia.ToCharArray

        For Each c As Char In CharArray
            If Caractere = c.ToString Then Contar += 1
        Next
        Return Contar

    End Function
    ''' <summary>
    ''' Reads the ID/EM/CI/VL slots 0, 1 and 3 from the INI in that order. Slot 0 is checked against
    ''' the server and its date. An unconfirmed slot 0 opens the payment-waiting window and stops.
    ''' Slot 1, or failing that slot 3, also opens that window.
    ''' </summary>
    Private Sub verificalicencacliente()
        Dim varverificaidentidade As String = "ID0"
        Dim varverificaidentidademail As String = "EM0"
        Dim varverificaidentidadeitem As String = "CI0"
        Dim varverificaidentidadevalor As String = "VL0"
        Dim vercaracteresid As String = INI.retornaopcaotextopadrao(varverificaidentidade)
        Dim vercaracteresidemail As String = INI.retornaopcaotextopadrao(varverificaidentidademail)
        Dim vercaracteresiditem As String = INI.retornaopcaotextopadrao(varverificaidentidadeitem)
        Dim vercaracteresidvalor As String = INI.retornaopcaotextopadrao(varverificaidentidadevalor)


        'Start ID0 e EM0 e CI0 
        If vercaracteresid <> "" And vercaracteresidemail <> "" And vercaracteresiditem <> "" Then 'carrega primeira identificação 0

            ' The fixed encoded value is treated like an empty slot, so a slot holding it is
            ' skipped.
            If vercaracteresid <> "fDFceYXIaQw=" And vercaracteresidemail <> "fDFceYXIaQw=" And vercaracteresiditem <> "fDFceYXIaQw=" Then
                DoEvents()
                frmprincipal.statusservidor.Text = "Verificando Informações de Pacotes..."
                lblstatus.Text = frmprincipal.statusservidor.Text
                DoEvents()
                vercaracteresid = Crypto.Decrypt(vercaracteresid)
                vercaracteresidemail = Crypto.Decrypt(vercaracteresidemail)
                vercaracteresiditem = Crypto.Decrypt(vercaracteresiditem)
                ' VL is optional and is decrypted only when present, so Abreaguardapagamento may
                ' receive an empty value.
                If vercaracteresidvalor <> "" Then vercaracteresidvalor = Crypto.Decrypt(vercaracteresidvalor)
                ' The package is active when the purchase date plus three months is at or after
                ' the server time. For example, a purchase on 10 Jan stays active through a server
                ' time of 10 Apr.
                If verificaseemaileidestahabilitadonoservidor(vercaracteresid, vercaracteresidemail, vercaracteresiditem) = True Then
                    Dim datacompraemail As DateTime = classebuscacompras.retornadataaquisicao(vercaracteresid, vercaracteresidemail)
                    Dim DataHoraServidorbuscaemails As Date = classebuscacompras.BuscaHoraServidor(0)
                    If Not IsDate(DataHoraServidorbuscaemails) Then DataHoraServidorbuscaemails = Now
                    datacompraemail = datacompraemail.AddMonths(3)
                    If DateTime.Compare(datacompraemail, DataHoraServidorbuscaemails) >= 0 Then
                        frmprincipal.lblemailcliente.Text = vercaracteresidemail
                        frmprincipal.lblcoditem.Text = vercaracteresiditem
                        frmprincipal.lblid.Text = vercaracteresid
                        pacotebuscaativado = True
                        frmprincipal.statusservidor.Text = "Pacote Busca E-mails Ativado! Expira em: " & datacompraemail
                        lblstatus.Text = frmprincipal.statusservidor.Text
                        DoEvents()
                    Else
                        MsgBox("ATENÇÃO: SEU PACOTE DE BUSCA DE E-MAILS EXPIROU EM " & Format(datacompraemail, "dd/MM/yyyy") & vbCr & "ADQUIRA UM NOVO PACOTE!", MsgBoxStyle.Information, nomeaplicativo)
                        pacotebuscaativado = False
                        frmprincipal.statusservidor.Text = "Pacote Busca E-mails EXPIRADO! Expirado em: " & datacompraemail
                        lblstatus.Text = frmprincipal.statusservidor.Text

                        DoEvents()
                    End If
                Else
                    ' When the server does not confirm slot 0, the user is sent to payment and
                    ' slots 1 and 3 are not read.
                    frmprincipal.JanelacadastroEmails()
                    frmcadastroemails.Abreaguardapagamento(vercaracteresid, vercaracteresidemail, vercaracteresiditem, vercaracteresidvalor)
                    Exit Sub
                End If
            End If

        End If
        'END ID0 depois de verificar checa as seguintes 
        varverificaidentidade = "ID1"
        varverificaidentidademail = "EM1"
        varverificaidentidadeitem = "CI1"
        varverificaidentidadevalor = "VL1"
        ' Slot 1 is always read after slot 0 has been handled, whether it was active, expired or
        ' skipped.
        vercaracteresid = INI.retornaopcaotextopadrao(varverificaidentidade)
        vercaracteresidemail = INI.retornaopcaotextopadrao(varverificaidentidademail)
        vercaracteresiditem = INI.retornaopcaotextopadrao(varverificaidentidadeitem)
        vercaracteresidvalor = INI.retornaopcaotextopadrao(varverificaidentidadevalor)

        'Start ID1 e EM1  e CI1
        If vercaracteresid <> "" And vercaracteresidemail <> "" And vercaracteresiditem <> "" And
            vercaracteresid <> "fDFceYXIaQw=" And vercaracteresidemail <> "fDFceYXIaQw=" And vercaracteresiditem <> "fDFceYXIaQw=" Then
            vercaracteresidvalor = INI.retornaopcaotextopadrao(varverificaidentidadevalor)
            vercaracteresid = Crypto.Decrypt(vercaracteresid)
            vercaracteresidemail = Crypto.Decrypt(vercaracteresidemail)
            vercaracteresiditem = Crypto.Decrypt(vercaracteresiditem)
            If vercaracteresidvalor <> "" Then vercaracteresidvalor = Crypto.Decrypt(vercaracteresidvalor)
            DoEvents()
            frmprincipal.JanelacadastroEmails()
            frmcadastroemails.Abreaguardapagamento(vercaracteresid, vercaracteresidemail, vercaracteresiditem, vercaracteresidvalor)
        Else
            ' Slot 3 is consulted only when slot 1 is empty or holds the fixed value, so slot 1
            ' takes precedence.
            varverificaidentidade = "ID3"
            varverificaidentidademail = "EM3"
            varverificaidentidadeitem = "CI3"
            varverificaidentidadevalor = "VL3"
            vercaracteresid = INI.retornaopcaotextopadrao(varverificaidentidade)
            vercaracteresidemail = INI.retornaopcaotextopadrao(varverificaidentidademail)
            vercaracteresiditem = INI.retornaopcaotextopadrao(varverificaidentidadeitem)
            vercaracteresidvalor = INI.retornaopcaotextopadrao(varverificaidentidadevalor)
            'Start ID3 e EM3  e CI3 
            If vercaracteresid <> "" And vercaracteresidemail <> "" And vercaracteresiditem <> "" And
                vercaracteresid <> "fDFceYXIaQw=" And vercaracteresidemail <> "fDFceYXIaQw=" And vercaracteresiditem <> "fDFceYXIaQw=" Then
                vercaracteresid = Crypto.Decrypt(vercaracteresid)
                vercaracteresidemail = Crypto.Decrypt(vercaracteresidemail)
                frmprincipal.lblemailclientepacote.Text = vercaracteresidemail
                vercaracteresiditem = Crypto.Decrypt(vercaracteresiditem)
                If vercaracteresidvalor <> "" Then vercaracteresidvalor = Crypto.Decrypt(vercaracteresidvalor)
                DoEvents()
                frmprincipal.JanelacadastroEmails()
                frmcadastroemails.Abreaguardapagamento(vercaracteresid, vercaracteresidemail, vercaracteresiditem, vercaracteresidvalor)
            End If
            ' This status is set whether or not slot 3 held data, but never when slot 1 opened the
            ' payment window.
            frmprincipal.statusservidor.Text = "Informações Verificadas... Bom Trabalho!"
            lblstatus.Text = frmprincipal.statusservidor.Text

            DoEvents()
        End If
        'End ID3 EM3 CI3 
    End Sub


    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        frmprincipal.Visible = True
        Me.Close()
    End Sub
    Private Sub frmtelaentrada_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Starting the timer instead of working here lets the startup sequence run from the
        ' message loop after Load has finished.
        tempoinicia.Start()
    End Sub
End Class
