Imports System.IO
Imports System.Text.RegularExpressions

' Ajudas dos testes: as telas do programa, esperar com a fila de mensagens andando, recomeçar
' config.ini, iniciar o programa e ler o correio recebido pelo stand-in.
Module Auxiliares
    ' As instâncias padrão das telas do programa (frmprincipal, frmcadastroemails...).
    Public ReadOnly Property Telas As Global.BuscaEmails.My.MyProject.MyForms
        Get
            Return Global.BuscaEmails.My.MyProject.Forms
        End Get
    End Property

    Public Function Espera(condicao As Func(Of Boolean), Optional segundos As Integer = 20) As Boolean
        Dim limite As DateTime = Now.AddSeconds(segundos)
        While Not condicao() AndAlso Now < limite
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condicao()
    End Function

    Public Sub ConfigNova()
        Dim arquivo As String = App_Path() & "config.ini"
        If File.Exists(arquivo) Then File.Delete(arquivo)
    End Sub

    ' Abre a tela de entrada, como o programa começa, e espera que ela se feche.
    Public Sub Inicia()
        Dim entrada As New frmtelaentrada
        entrada.Show()
        Assert.True(Espera(Function() entrada.IsDisposed))
    End Sub

    Public Function Unico(prefixo As String) As String
        Return prefixo & Guid.NewGuid().ToString("N").Substring(0, 10)
    End Function

    ' Grava no servidor n e-mails com as palavras dadas.
    Public Sub GravaEmailsNoServidor(palavras As String, n As Integer)
        Dim dados As New Dadosemails
        For i As Integer = 1 To n
            Assert.True(dados.GravaremailJanelaExterna(dados.retornanovocodigoemails(), Unico("e") & "@servidor.example", "Resp " & i, palavras, 0, False, 0, "", ""))
        Next
    End Sub

    ' As mensagens que o stand-in de correio recebeu para o destinatário, com o corpo decodificado.
    Public Function CorreioPara(destinatario As String) As List(Of String)
        Dim mensagens As New List(Of String)
        Dim arquivo As String = "/tmp/buscaemails-correio.log"
        If Not File.Exists(arquivo) Then Return mensagens
        Dim texto As String
        Using leitor As New StreamReader(New FileStream(arquivo, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            texto = leitor.ReadToEnd()
        End Using
        For Each m As Match In Regex.Matches(texto, "-+ MESSAGE FOLLOWS -+\r?\n(.*?)\r?\n-+ END MESSAGE -+", RegexOptions.Singleline)
            Dim mensagem As String = m.Groups(1).Value
            If Not Regex.IsMatch(mensagem, "^To: .*" & Regex.Escape(destinatario), RegexOptions.Multiline) Then Continue For
            Dim corpo As String = Regex.Split(mensagem, "\r?\n\r?\n", RegexOptions.None)(1)
            If mensagem.Contains("Content-Transfer-Encoding: base64") Then
                Try
                    corpo = Text.Encoding.UTF8.GetString(Convert.FromBase64String(corpo.Replace(vbLf, "").Replace(vbCr, "")))
                Catch ex As FormatException
                End Try
            End If
            mensagens.Add(mensagem & vbLf & corpo)
        Next
        Return mensagens
    End Function

    ' O corpo HTML de uma mensagem com anexos, em base64 quando tem acentos.
    Public Function HtmlDaMensagem(mensagem As String) As String
        Dim parte As Match = Regex.Match(mensagem, "content-type: text/html[^\n]*\ncontent-transfer-encoding: (\S+)\r?\n\r?\n(.*?)\r?\n\r?\n", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If parte.Groups(1).Value.ToLower() <> "base64" Then Return parte.Groups(2).Value
        Return Text.Encoding.UTF8.GetString(Convert.FromBase64String(parte.Groups(2).Value.Replace(vbCr, "").Replace(vbLf, "")))
    End Function

    Public Function CodigoRecebido(destinatario As String) As String
        Dim mensagens As List(Of String) = CorreioPara(destinatario)
        If mensagens.Count = 0 Then Return ""
        Return Regex.Match(mensagens(mensagens.Count - 1), "^\d{5}\r?$", RegexOptions.Multiline).Value.Trim()
    End Function
End Module

' Cada teste de tela começa pelo início do programa, com uma pasta de dados própria, e fecha as
' janelas ao terminar.
Public MustInherit Class TesteDeTela
    Implements IDisposable
    Protected ReadOnly Pasta As String = Path.Combine(App_Path(), Unico("dados"))

    Public Sub New()
        ConfigNova()
        Inicia()
        Directory.CreateDirectory(Pasta)
        INI.gravaropcaotextopadrao("01", Pasta)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each janela As Form In Application.OpenForms.Cast(Of Form)().ToList()
            janela.Close()
        Next
        Application.DoEvents()
    End Sub
End Class

' Responde, na ordem dada, às janelas modais que o programa abre (MsgBox, InputBox, diálogos de
' arquivo), como uma pessoa faria: um texto é digitado na caixa da janela e confirmado; um
' DialogResult fecha a janela com ele; uma Func(Of String) dá o texto na hora de responder.
Module Respostas
    Private ReadOnly fila As New Queue(Of Object)
    Private relogio As Timer

    Public Sub Responde(ParamArray itens() As Object)
        fila.Clear()
        For Each item In itens
            fila.Enqueue(item)
        Next
        If relogio IsNot Nothing Then relogio.Dispose()
        relogio = New Timer With {.Interval = 150}
        AddHandler relogio.Tick, AddressOf relogio_Tick
        relogio.Start()
    End Sub

    Public ReadOnly Property Pendentes As Integer
        Get
            Return fila.Count
        End Get
    End Property

    Private Sub relogio_Tick(sender As Object, e As EventArgs)
        If fila.Count = 0 Then relogio.Stop() : Exit Sub
        For Each janela As Form In Application.OpenForms
            If Not janela.Modal OrElse Not janela.Visible Then Continue For
            Dim resposta As Object = fila.Dequeue()
            If TypeOf resposta Is Func(Of String) Then resposta = CType(resposta, Func(Of String))()
            If TypeOf resposta Is DialogResult Then
                janela.DialogResult = resposta
            Else
                AchaCaixa(janela).Text = resposta
                If janela.AcceptButton IsNot Nothing Then janela.AcceptButton.PerformClick() Else janela.DialogResult = DialogResult.OK
            End If
            Exit For
        Next
    End Sub

    Private Function AchaCaixa(pai As Control) As Control
        For Each c As Control In pai.Controls
            If (TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)) AndAlso c.Visible AndAlso c.Enabled Then Return c
            Dim dentro As Control = AchaCaixa(c)
            If dentro IsNot Nothing Then Return dentro
        Next
        Return Nothing
    End Function
End Module
