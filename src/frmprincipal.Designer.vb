<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmprincipal
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.barraprincipal = New System.Windows.Forms.ToolStrip()
        Me.cmdcadastroemails = New System.Windows.Forms.ToolStripButton()
        Me.cmdimportaemails = New System.Windows.Forms.ToolStripButton()
        Me.cmdbuscaemails = New System.Windows.Forms.ToolStripButton()
        Me.cmdenviaemails = New System.Windows.Forms.ToolStripButton()
        Me.cmdservidores = New System.Windows.Forms.ToolStripButton()
        Me.cmdconfiguracoes = New System.Windows.Forms.ToolStripButton()
        Me.cmdatualizasistema = New System.Windows.Forms.ToolStripButton()
        Me.cmdsobre = New System.Windows.Forms.ToolStripButton()
        Me.cmdsair = New System.Windows.Forms.ToolStripButton()
        Me.barrastatus = New System.Windows.Forms.StatusStrip()
        Me.statusservidor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblid = New System.Windows.Forms.Label()
        Me.lblemailcliente = New System.Windows.Forms.Label()
        Me.lblcoditem = New System.Windows.Forms.Label()
        Me.lblemailclientepacote = New System.Windows.Forms.Label()
        Me.lblservidorsmtp = New System.Windows.Forms.Label()
        Me.lblusuariosmtp = New System.Windows.Forms.Label()
        Me.lblportasmtp = New System.Windows.Forms.Label()
        Me.lblsenhasmtp = New System.Windows.Forms.Label()
        Me.framebuscaemails = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comboseguimento = New System.Windows.Forms.ComboBox()
        Me.cmdbusca = New System.Windows.Forms.Button()
        Me.listabusca = New System.Windows.Forms.ListView()
        Me.colcodigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colemail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colresponsavel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colpalavras = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbltotalbusca = New System.Windows.Forms.Label()
        Me.cmdsalvabusca = New System.Windows.Forms.Button()
        Me.cmdsaibusca = New System.Windows.Forms.Button()
        Me.barraprincipal.SuspendLayout()
        Me.barrastatus.SuspendLayout()
        Me.framebuscaemails.SuspendLayout()
        Me.SuspendLayout()
        '
        'barraprincipal
        '
        Me.barraprincipal.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdcadastroemails, Me.cmdimportaemails, Me.cmdbuscaemails, Me.cmdenviaemails, Me.cmdservidores, Me.cmdconfiguracoes, Me.cmdatualizasistema, Me.cmdsobre, Me.cmdsair})
        Me.barraprincipal.Location = New System.Drawing.Point(0, 0)
        Me.barraprincipal.Name = "barraprincipal"
        Me.barraprincipal.Size = New System.Drawing.Size(1024, 25)
        Me.barraprincipal.TabIndex = 0
        '
        'cmdcadastroemails
        '
        Me.cmdcadastroemails.Name = "cmdcadastroemails"
        Me.cmdcadastroemails.Text = "Listas de E-mails"
        '
        'cmdimportaemails
        '
        Me.cmdimportaemails.Name = "cmdimportaemails"
        Me.cmdimportaemails.Text = "Importar Lista"
        '
        'cmdbuscaemails
        '
        Me.cmdbuscaemails.Name = "cmdbuscaemails"
        Me.cmdbuscaemails.Text = "Buscar E-mails"
        '
        'cmdenviaemails
        '
        Me.cmdenviaemails.Name = "cmdenviaemails"
        Me.cmdenviaemails.Text = "Enviar E-mails"
        '
        'cmdservidores
        '
        Me.cmdservidores.Name = "cmdservidores"
        Me.cmdservidores.Text = "Servidores SMTP"
        '
        'cmdconfiguracoes
        '
        Me.cmdconfiguracoes.Name = "cmdconfiguracoes"
        Me.cmdconfiguracoes.Text = "Configurações"
        '
        'cmdatualizasistema
        '
        Me.cmdatualizasistema.Name = "cmdatualizasistema"
        Me.cmdatualizasistema.Text = "Atualizar"
        '
        'cmdsobre
        '
        Me.cmdsobre.Name = "cmdsobre"
        Me.cmdsobre.Text = "Sobre"
        '
        'cmdsair
        '
        Me.cmdsair.Name = "cmdsair"
        Me.cmdsair.Text = "Sair"
        '
        'barrastatus
        '
        Me.barrastatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusservidor})
        Me.barrastatus.Location = New System.Drawing.Point(0, 578)
        Me.barrastatus.Name = "barrastatus"
        Me.barrastatus.Size = New System.Drawing.Size(1024, 22)
        Me.barrastatus.TabIndex = 1
        '
        'statusservidor
        '
        Me.statusservidor.Name = "statusservidor"
        Me.statusservidor.Text = "BuscaEmails"
        '
        'lblid, lblemailcliente, lblcoditem, lblemailclientepacote: quem tem qual pacote
        'lblservidorsmtp, lblusuariosmtp, lblportasmtp, lblsenhasmtp: SMTP do aplicativo (ocultos)
        '
        Me.lblid.Name = "lblid"
        Me.lblid.Visible = False
        Me.lblemailcliente.Name = "lblemailcliente"
        Me.lblemailcliente.Visible = False
        Me.lblcoditem.Name = "lblcoditem"
        Me.lblcoditem.Visible = False
        Me.lblemailclientepacote.Name = "lblemailclientepacote"
        Me.lblemailclientepacote.Visible = False
        Me.lblservidorsmtp.Name = "lblservidorsmtp"
        Me.lblservidorsmtp.Visible = False
        Me.lblusuariosmtp.Name = "lblusuariosmtp"
        Me.lblusuariosmtp.Visible = False
        Me.lblportasmtp.Name = "lblportasmtp"
        Me.lblportasmtp.Visible = False
        Me.lblsenhasmtp.Name = "lblsenhasmtp"
        Me.lblsenhasmtp.Visible = False
        '
        'framebuscaemails
        '
        Me.framebuscaemails.Controls.Add(Me.Label1)
        Me.framebuscaemails.Controls.Add(Me.comboseguimento)
        Me.framebuscaemails.Controls.Add(Me.cmdbusca)
        Me.framebuscaemails.Controls.Add(Me.listabusca)
        Me.framebuscaemails.Controls.Add(Me.lbltotalbusca)
        Me.framebuscaemails.Controls.Add(Me.cmdsalvabusca)
        Me.framebuscaemails.Controls.Add(Me.cmdsaibusca)
        Me.framebuscaemails.Location = New System.Drawing.Point(12, 40)
        Me.framebuscaemails.Name = "framebuscaemails"
        Me.framebuscaemails.Size = New System.Drawing.Size(1000, 520)
        Me.framebuscaemails.TabIndex = 2
        Me.framebuscaemails.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Seguimento:"
        '
        'comboseguimento
        '
        Me.comboseguimento.Location = New System.Drawing.Point(100, 12)
        Me.comboseguimento.Name = "comboseguimento"
        Me.comboseguimento.Size = New System.Drawing.Size(400, 21)
        Me.comboseguimento.TabIndex = 0
        '
        'cmdbusca
        '
        Me.cmdbusca.Location = New System.Drawing.Point(510, 10)
        Me.cmdbusca.Name = "cmdbusca"
        Me.cmdbusca.Size = New System.Drawing.Size(120, 25)
        Me.cmdbusca.TabIndex = 1
        Me.cmdbusca.Text = "Buscar E-mails"
        '
        'listabusca
        '
        Me.listabusca.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colcodigo, Me.colemail, Me.colresponsavel, Me.colpalavras})
        Me.listabusca.FullRowSelect = True
        Me.listabusca.Location = New System.Drawing.Point(10, 45)
        Me.listabusca.Name = "listabusca"
        Me.listabusca.Size = New System.Drawing.Size(980, 420)
        Me.listabusca.TabIndex = 2
        Me.listabusca.View = System.Windows.Forms.View.Details
        Me.colcodigo.Text = "Código"
        Me.colemail.Text = "E-mail"
        Me.colemail.Width = 300
        Me.colresponsavel.Text = "Responsável"
        Me.colresponsavel.Width = 200
        Me.colpalavras.Text = "Palavras"
        Me.colpalavras.Width = 300
        '
        'lbltotalbusca
        '
        Me.lbltotalbusca.AutoSize = True
        Me.lbltotalbusca.Location = New System.Drawing.Point(10, 480)
        Me.lbltotalbusca.Name = "lbltotalbusca"
        Me.lbltotalbusca.Text = "0"
        '
        'cmdsalvabusca
        '
        Me.cmdsalvabusca.Location = New System.Drawing.Point(740, 475)
        Me.cmdsalvabusca.Name = "cmdsalvabusca"
        Me.cmdsalvabusca.Size = New System.Drawing.Size(120, 25)
        Me.cmdsalvabusca.TabIndex = 3
        Me.cmdsalvabusca.Text = "Salvar Lista"
        '
        'cmdsaibusca
        '
        Me.cmdsaibusca.Location = New System.Drawing.Point(870, 475)
        Me.cmdsaibusca.Name = "cmdsaibusca"
        Me.cmdsaibusca.Size = New System.Drawing.Size(120, 25)
        Me.cmdsaibusca.TabIndex = 4
        Me.cmdsaibusca.Text = "Voltar"
        '
        'frmprincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 600)
        Me.Controls.Add(Me.framebuscaemails)
        Me.Controls.Add(Me.barrastatus)
        Me.Controls.Add(Me.barraprincipal)
        Me.Name = "frmprincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BuscaEmails"
        Me.barraprincipal.ResumeLayout(False)
        Me.barraprincipal.PerformLayout()
        Me.barrastatus.ResumeLayout(False)
        Me.barrastatus.PerformLayout()
        Me.framebuscaemails.ResumeLayout(False)
        Me.framebuscaemails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barraprincipal As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdcadastroemails As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdimportaemails As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdbuscaemails As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdenviaemails As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdservidores As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdconfiguracoes As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdatualizasistema As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdsobre As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdsair As System.Windows.Forms.ToolStripButton
    Friend WithEvents barrastatus As System.Windows.Forms.StatusStrip
    Friend WithEvents statusservidor As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblid As System.Windows.Forms.Label
    Friend WithEvents lblemailcliente As System.Windows.Forms.Label
    Friend WithEvents lblcoditem As System.Windows.Forms.Label
    Friend WithEvents lblemailclientepacote As System.Windows.Forms.Label
    Friend WithEvents lblservidorsmtp As System.Windows.Forms.Label
    Friend WithEvents lblusuariosmtp As System.Windows.Forms.Label
    Friend WithEvents lblportasmtp As System.Windows.Forms.Label
    Friend WithEvents lblsenhasmtp As System.Windows.Forms.Label
    Friend WithEvents framebuscaemails As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboseguimento As System.Windows.Forms.ComboBox
    Friend WithEvents cmdbusca As System.Windows.Forms.Button
    Friend WithEvents listabusca As System.Windows.Forms.ListView
    Friend WithEvents colcodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colemail As System.Windows.Forms.ColumnHeader
    Friend WithEvents colresponsavel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colpalavras As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbltotalbusca As System.Windows.Forms.Label
    Friend WithEvents cmdsalvabusca As System.Windows.Forms.Button
    Friend WithEvents cmdsaibusca As System.Windows.Forms.Button
End Class
