<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmenviaemails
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
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmenviaemails))
        Me.comboservidor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.frameemailmarketing = New System.Windows.Forms.Panel()
        Me.cmdsaijanela = New System.Windows.Forms.Button()
        Me.cmdiniciaenvio = New System.Windows.Forms.Button()
        Me.listaservidores = New System.Windows.Forms.ListView()
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tabfuncoes = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtassunto = New System.Windows.Forms.TextBox()
        Me.framemensagem = New System.Windows.Forms.Panel()
        Me.txtmensagem = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.listaemails = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbltotallistageral = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chkignoraspam = New System.Windows.Forms.CheckBox()
        Me.chkignoraerros = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chksomentenaoenviados = New System.Windows.Forms.CheckBox()
        Me.chkincluiresponsavel = New System.Windows.Forms.CheckBox()
        Me.cmnovospam = New System.Windows.Forms.Button()
        Me.chkcorpohtml = New System.Windows.Forms.RadioButton()
        Me.cmdsalvaspam = New System.Windows.Forms.Button()
        Me.chksomentetexto = New System.Windows.Forms.RadioButton()
        Me.cmdabrespam = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Frameimagemfinal = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Optalinhamentodireita1 = New System.Windows.Forms.RadioButton()
        Me.Optalinhamentocentro1 = New System.Windows.Forms.RadioButton()
        Me.Optalinhamentoesquerda1 = New System.Windows.Forms.RadioButton()
        Me.txtvertical1 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Txthorizontal1 = New System.Windows.Forms.TextBox()
        Me.Cmdbuscar1 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Txtcaminhoimagemfinal = New System.Windows.Forms.TextBox()
        Me.Chkimagemfinal = New System.Windows.Forms.CheckBox()
        Me.chkimageminicio = New System.Windows.Forms.CheckBox()
        Me.Frameimageminicio = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Optalinhamentodireita0 = New System.Windows.Forms.RadioButton()
        Me.Optalinhamentocentro0 = New System.Windows.Forms.RadioButton()
        Me.Optalinhamentoesquerda0 = New System.Windows.Forms.RadioButton()
        Me.txtvertical0 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Txthorizontal0 = New System.Windows.Forms.TextBox()
        Me.Cmdbuscar = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Txtcaminhoimageminicio = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.frameanexararquivo = New System.Windows.Forms.Panel()
        Me.cmdremover = New System.Windows.Forms.Button()
        Me.cmdadicionar = New System.Windows.Forms.Button()
        Me.listaanexos = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.combonomelista = New System.Windows.Forms.ComboBox()
        Me.cmdincluiemailnalista = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdservidoraplicativo = New System.Windows.Forms.Button()
        Me.framegerarenviospam = New System.Windows.Forms.Panel()
        Me.lblemailcliente = New System.Windows.Forms.Label()
        Me.frameservidor = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.framelistaemails = New System.Windows.Forms.Panel()
        Me.cmdadicionaemail = New System.Windows.Forms.Button()
        Me.cmdremoverecusados = New System.Windows.Forms.Button()
        Me.cmdlimpaenviados = New System.Windows.Forms.Button()
        Me.cmdlimpalista = New System.Windows.Forms.Button()
        Me.cmdsalvarnovalista = New System.Windows.Forms.Button()
        Me.cmdremoveemail = New System.Windows.Forms.Button()
        Me.framedisparos = New System.Windows.Forms.Panel()
        Me.cmdutilizaservidorescadastrados = New System.Windows.Forms.Button()
        Me.cmdadquiredisparos = New System.Windows.Forms.Button()
        Me.lbltotaldisparos = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.frameenviandospam = New System.Windows.Forms.Panel()
        Me.framedisparos2 = New System.Windows.Forms.Panel()
        Me.cmdadquiredisparos2 = New System.Windows.Forms.Button()
        Me.lbltotaldisparos2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lbltotal = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblultimoenviado = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdvoltanenvio = New System.Windows.Forms.Button()
        Me.barraprogresso = New System.Windows.Forms.ProgressBar()
        Me.cmdcontinuar = New System.Windows.Forms.Button()
        Me.cmdpausar = New System.Windows.Forms.Button()
        Me.frameselecaoservidor = New System.Windows.Forms.Panel()
        Me.comboservidores2 = New System.Windows.Forms.ComboBox()
        Me.cmdverdados = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.framedadosservidor = New System.Windows.Forms.Panel()
        Me.txtemailremetente = New System.Windows.Forms.TextBox()
        Me.chkutilizaremetentesmtp = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbltempoenvio = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblmaximo = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtportasmtp = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtusuariosmtp = New System.Windows.Forms.TextBox()
        Me.txtsenhasmtp = New System.Windows.Forms.TextBox()
        Me.txtservidorsmtp = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.picfundored = New System.Windows.Forms.PictureBox()
        Me.framepacotedisparos = New System.Windows.Forms.Panel()
        Me.frameavanca = New System.Windows.Forms.Panel()
        Me.cmdcancelapacote = New System.Windows.Forms.Button()
        Me.cmdadquirepacote = New System.Windows.Forms.Button()
        Me.framecodigoativacao = New System.Windows.Forms.Panel()
        Me.cmdconfirmacodigoativacao = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtcodigoativacao = New System.Windows.Forms.TextBox()
        Me.framedadoscliente = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtnumerocliente = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtdddcliente = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtemailcliente = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtnomecliente = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblcoditem0003 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.optpacote0 = New System.Windows.Forms.RadioButton()
        Me.lblvalorpacote5 = New System.Windows.Forms.Label()
        Me.optpacote5 = New System.Windows.Forms.RadioButton()
        Me.lblvalorpacote4 = New System.Windows.Forms.Label()
        Me.optpacote4 = New System.Windows.Forms.RadioButton()
        Me.lblvalorpacote3 = New System.Windows.Forms.Label()
        Me.optpacote3 = New System.Windows.Forms.RadioButton()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.EpError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.frameemailmarketing.SuspendLayout
        Me.tabfuncoes.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.framemensagem.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.Frameimagemfinal.SuspendLayout
        Me.Frameimageminicio.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.frameanexararquivo.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.framegerarenviospam.SuspendLayout
        Me.frameservidor.SuspendLayout
        Me.framelistaemails.SuspendLayout
        Me.framedisparos.SuspendLayout
        Me.frameenviandospam.SuspendLayout
        Me.framedisparos2.SuspendLayout
        Me.Panel6.SuspendLayout
        Me.frameselecaoservidor.SuspendLayout
        Me.framedadosservidor.SuspendLayout
        Me.Panel5.SuspendLayout
        CType(Me.picfundored,System.ComponentModel.ISupportInitialize).BeginInit
        Me.framepacotedisparos.SuspendLayout
        Me.frameavanca.SuspendLayout
        Me.framecodigoativacao.SuspendLayout
        Me.framedadoscliente.SuspendLayout
        CType(Me.EpError,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'comboservidor
        '
        Me.comboservidor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboservidor.FormattingEnabled = true
        Me.comboservidor.Location = New System.Drawing.Point(208, 5)
        Me.comboservidor.Name = "comboservidor"
        Me.comboservidor.Size = New System.Drawing.Size(339, 26)
        Me.comboservidor.TabIndex = 110
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 18)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Servidor Utilizado:"
        '
        'frameemailmarketing
        '
        Me.frameemailmarketing.Controls.Add(Me.cmdsaijanela)
        Me.frameemailmarketing.Controls.Add(Me.cmdiniciaenvio)
        Me.frameemailmarketing.Controls.Add(Me.listaservidores)
        Me.frameemailmarketing.Location = New System.Drawing.Point(692, 162)
        Me.frameemailmarketing.Name = "frameemailmarketing"
        Me.frameemailmarketing.Size = New System.Drawing.Size(234, 329)
        Me.frameemailmarketing.TabIndex = 112
        '
        'cmdsaijanela
        '
        Me.cmdsaijanela.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdsaijanela.ForeColor = System.Drawing.Color.Maroon
        Me.cmdsaijanela.Image = CType(resources.GetObject("cmdsaijanela.Image"),System.Drawing.Image)
        Me.cmdsaijanela.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdsaijanela.Location = New System.Drawing.Point(6, 231)
        Me.cmdsaijanela.Name = "cmdsaijanela"
        Me.cmdsaijanela.Size = New System.Drawing.Size(222, 91)
        Me.cmdsaijanela.TabIndex = 118
        Me.cmdsaijanela.Text = "&SAIR"
        Me.cmdsaijanela.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsaijanela.UseVisualStyleBackColor = true
        '
        'cmdiniciaenvio
        '
        Me.cmdiniciaenvio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmdiniciaenvio.Font = New System.Drawing.Font("Carter One", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdiniciaenvio.ForeColor = System.Drawing.Color.Navy
        Me.cmdiniciaenvio.Image = CType(resources.GetObject("cmdiniciaenvio.Image"),System.Drawing.Image)
        Me.cmdiniciaenvio.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdiniciaenvio.Location = New System.Drawing.Point(6, 4)
        Me.cmdiniciaenvio.Name = "cmdiniciaenvio"
        Me.cmdiniciaenvio.Size = New System.Drawing.Size(222, 224)
        Me.cmdiniciaenvio.TabIndex = 116
        Me.cmdiniciaenvio.Text = "&INICIAR ENVIO        DOS E-MAILS"
        Me.cmdiniciaenvio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdiniciaenvio.UseVisualStyleBackColor = false
        '
        'listaservidores
        '
        Me.listaservidores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20})
        Me.listaservidores.FullRowSelect = true
        Me.listaservidores.Location = New System.Drawing.Point(14, 284)
        Me.listaservidores.Name = "listaservidores"
        Me.listaservidores.Size = New System.Drawing.Size(599, 45)
        Me.listaservidores.TabIndex = 134
        Me.listaservidores.UseCompatibleStateImageBehavior = false
        Me.listaservidores.View = System.Windows.Forms.View.Details
        Me.listaservidores.Visible = false
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Código"
        Me.ColumnHeader8.Width = 103
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Servidor"
        Me.ColumnHeader9.Width = 193
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Endereço"
        Me.ColumnHeader10.Width = 202
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Usuário"
        Me.ColumnHeader11.Width = 205
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Senha"
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Tempo"
        Me.ColumnHeader13.Width = 0
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Width = 0
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Width = 0
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Width = 0
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Width = 0
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Width = 0
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Width = 0
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Status"
        Me.ColumnHeader20.Width = 0
        '
        'tabfuncoes
        '
        Me.tabfuncoes.Controls.Add(Me.TabPage1)
        Me.tabfuncoes.Controls.Add(Me.TabPage3)
        Me.tabfuncoes.Controls.Add(Me.TabPage2)
        Me.tabfuncoes.Controls.Add(Me.TabPage5)
        Me.tabfuncoes.Controls.Add(Me.TabPage4)
        Me.tabfuncoes.Location = New System.Drawing.Point(9, 161)
        Me.tabfuncoes.Name = "tabfuncoes"
        Me.tabfuncoes.SelectedIndex = 0
        Me.tabfuncoes.Size = New System.Drawing.Size(677, 330)
        Me.tabfuncoes.TabIndex = 144
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.txtassunto)
        Me.TabPage1.Controls.Add(Me.framemensagem)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(669, 297)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "E-mail Marketing"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'Label46
        '
        Me.Label46.AutoSize = true
        Me.Label46.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Navy
        Me.Label46.Location = New System.Drawing.Point(9, 11)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(62, 20)
        Me.Label46.TabIndex = 25
        Me.Label46.Text = "Assunto:"
        '
        'txtassunto
        '
        Me.txtassunto.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtassunto.Location = New System.Drawing.Point(74, 8)
        Me.txtassunto.MaxLength = 200
        Me.txtassunto.Name = "txtassunto"
        Me.txtassunto.Size = New System.Drawing.Size(575, 28)
        Me.txtassunto.TabIndex = 24
        Me.txtassunto.Text = "Insira o Assunto do E-mail"
        '
        'framemensagem
        '
        Me.framemensagem.Controls.Add(Me.txtmensagem)
        Me.framemensagem.Controls.Add(Me.Label5)
        Me.framemensagem.Location = New System.Drawing.Point(6, 42)
        Me.framemensagem.Name = "framemensagem"
        Me.framemensagem.Size = New System.Drawing.Size(659, 244)
        Me.framemensagem.TabIndex = 28
        '
        'txtmensagem
        '
        Me.txtmensagem.Location = New System.Drawing.Point(67, 23)
        Me.txtmensagem.Name = "txtmensagem"
        Me.txtmensagem.Size = New System.Drawing.Size(575, 215)
        Me.txtmensagem.TabIndex = 26
        Me.txtmensagem.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(3, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 20)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Mensagem (Corpo do E-mail):"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.listaemails)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.lbltotallistageral)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(669, 304)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Lista de Destinatários"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'listaemails
        '
        Me.listaemails.BackgroundImage = CType(resources.GetObject("listaemails.BackgroundImage"),System.Drawing.Image)
        Me.listaemails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader21, Me.ColumnHeader22})
        Me.listaemails.FullRowSelect = true
        Me.listaemails.Location = New System.Drawing.Point(2, 3)
        Me.listaemails.Name = "listaemails"
        Me.listaemails.Size = New System.Drawing.Size(653, 275)
        Me.listaemails.TabIndex = 0
        Me.listaemails.UseCompatibleStateImageBehavior = false
        Me.listaemails.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Código"
        Me.ColumnHeader1.Width = 86
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "E-mail"
        Me.ColumnHeader2.Width = 307
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Responsável"
        Me.ColumnHeader3.Width = 228
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Tags de Referência"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Data Cadastro"
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Status"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "CEP"
        Me.ColumnHeader21.Width = 0
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Telefone"
        Me.ColumnHeader22.Width = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(445, 277)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(155, 20)
        Me.Label12.TabIndex = 131
        Me.Label12.Text = "Total de emails da lista:"
        '
        'lbltotallistageral
        '
        Me.lbltotallistageral.AutoSize = true
        Me.lbltotallistageral.ForeColor = System.Drawing.Color.Navy
        Me.lbltotallistageral.Location = New System.Drawing.Point(606, 277)
        Me.lbltotallistageral.Name = "lbltotallistageral"
        Me.lbltotallistageral.Size = New System.Drawing.Size(29, 20)
        Me.lbltotallistageral.TabIndex = 132
        Me.lbltotallistageral.Text = "00"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkignoraspam)
        Me.TabPage2.Controls.Add(Me.chkignoraerros)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.chksomentenaoenviados)
        Me.TabPage2.Controls.Add(Me.chkincluiresponsavel)
        Me.TabPage2.Controls.Add(Me.cmnovospam)
        Me.TabPage2.Controls.Add(Me.chkcorpohtml)
        Me.TabPage2.Controls.Add(Me.cmdsalvaspam)
        Me.TabPage2.Controls.Add(Me.chksomentetexto)
        Me.TabPage2.Controls.Add(Me.cmdabrespam)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(669, 304)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Opções"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'chkignoraspam
        '
        Me.chkignoraspam.AutoSize = true
        Me.chkignoraspam.Checked = true
        Me.chkignoraspam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkignoraspam.ForeColor = System.Drawing.Color.Maroon
        Me.chkignoraspam.Location = New System.Drawing.Point(22, 226)
        Me.chkignoraspam.Name = "chkignoraspam"
        Me.chkignoraspam.Size = New System.Drawing.Size(195, 24)
        Me.chkignoraspam.TabIndex = 143
        Me.chkignoraspam.Text = "Ignorar Detecção de Spam"
        Me.chkignoraspam.UseVisualStyleBackColor = true
        '
        'chkignoraerros
        '
        Me.chkignoraerros.AutoSize = true
        Me.chkignoraerros.Checked = true
        Me.chkignoraerros.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkignoraerros.ForeColor = System.Drawing.Color.Maroon
        Me.chkignoraerros.Location = New System.Drawing.Point(22, 196)
        Me.chkignoraerros.Name = "chkignoraerros"
        Me.chkignoraerros.Size = New System.Drawing.Size(244, 24)
        Me.chkignoraerros.TabIndex = 142
        Me.chkignoraerros.Text = "Ignorar Erros de Envio e Continuar"
        Me.chkignoraerros.UseVisualStyleBackColor = true
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(15, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 20)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "Formato do E-mail:"
        '
        'chksomentenaoenviados
        '
        Me.chksomentenaoenviados.AutoSize = true
        Me.chksomentenaoenviados.Checked = true
        Me.chksomentenaoenviados.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chksomentenaoenviados.ForeColor = System.Drawing.Color.Olive
        Me.chksomentenaoenviados.Location = New System.Drawing.Point(22, 166)
        Me.chksomentenaoenviados.Name = "chksomentenaoenviados"
        Me.chksomentenaoenviados.Size = New System.Drawing.Size(253, 24)
        Me.chksomentenaoenviados.TabIndex = 140
        Me.chksomentenaoenviados.Text = "Somente Ativos, ainda não Enviados"
        Me.chksomentenaoenviados.UseVisualStyleBackColor = true
        '
        'chkincluiresponsavel
        '
        Me.chkincluiresponsavel.AutoSize = true
        Me.chkincluiresponsavel.ForeColor = System.Drawing.Color.Green
        Me.chkincluiresponsavel.Location = New System.Drawing.Point(22, 136)
        Me.chkincluiresponsavel.Name = "chkincluiresponsavel"
        Me.chkincluiresponsavel.Size = New System.Drawing.Size(208, 24)
        Me.chkincluiresponsavel.TabIndex = 138
        Me.chkincluiresponsavel.Text = "Incluir Nome do Responsável"
        Me.chkincluiresponsavel.UseVisualStyleBackColor = true
        '
        'cmnovospam
        '
        Me.cmnovospam.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmnovospam.ForeColor = System.Drawing.Color.Black
        Me.cmnovospam.Image = CType(resources.GetObject("cmnovospam.Image"),System.Drawing.Image)
        Me.cmnovospam.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmnovospam.Location = New System.Drawing.Point(307, 197)
        Me.cmnovospam.Name = "cmnovospam"
        Me.cmnovospam.Size = New System.Drawing.Size(295, 95)
        Me.cmnovospam.TabIndex = 121
        Me.cmnovospam.Text = "&Novo E-mail Marketing (Limpar Campos)"
        Me.cmnovospam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmnovospam.UseVisualStyleBackColor = true
        '
        'chkcorpohtml
        '
        Me.chkcorpohtml.AutoSize = true
        Me.chkcorpohtml.ForeColor = System.Drawing.Color.Navy
        Me.chkcorpohtml.Location = New System.Drawing.Point(42, 86)
        Me.chkcorpohtml.Name = "chkcorpohtml"
        Me.chkcorpohtml.Size = New System.Drawing.Size(172, 24)
        Me.chkcorpohtml.TabIndex = 118
        Me.chkcorpohtml.Text = "Página da Web ( HTML )"
        Me.chkcorpohtml.UseVisualStyleBackColor = true
        '
        'cmdsalvaspam
        '
        Me.cmdsalvaspam.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdsalvaspam.ForeColor = System.Drawing.Color.Black
        Me.cmdsalvaspam.Image = CType(resources.GetObject("cmdsalvaspam.Image"),System.Drawing.Image)
        Me.cmdsalvaspam.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsalvaspam.Location = New System.Drawing.Point(307, 10)
        Me.cmdsalvaspam.Name = "cmdsalvaspam"
        Me.cmdsalvaspam.Size = New System.Drawing.Size(295, 91)
        Me.cmdsalvaspam.TabIndex = 119
        Me.cmdsalvaspam.Text = "&Salvar E-mail Marketing"
        Me.cmdsalvaspam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdsalvaspam.UseVisualStyleBackColor = true
        '
        'chksomentetexto
        '
        Me.chksomentetexto.AutoSize = true
        Me.chksomentetexto.Checked = true
        Me.chksomentetexto.ForeColor = System.Drawing.Color.Navy
        Me.chksomentetexto.Location = New System.Drawing.Point(42, 56)
        Me.chksomentetexto.Name = "chksomentetexto"
        Me.chksomentetexto.Size = New System.Drawing.Size(233, 24)
        Me.chksomentetexto.TabIndex = 117
        Me.chksomentetexto.TabStop = true
        Me.chksomentetexto.Text = "SOMENTE TEXTO (Recomendável)"
        Me.chksomentetexto.UseVisualStyleBackColor = true
        '
        'cmdabrespam
        '
        Me.cmdabrespam.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdabrespam.ForeColor = System.Drawing.Color.Black
        Me.cmdabrespam.Image = CType(resources.GetObject("cmdabrespam.Image"),System.Drawing.Image)
        Me.cmdabrespam.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdabrespam.Location = New System.Drawing.Point(307, 103)
        Me.cmdabrespam.Name = "cmdabrespam"
        Me.cmdabrespam.Size = New System.Drawing.Size(295, 91)
        Me.cmdabrespam.TabIndex = 120
        Me.cmdabrespam.Text = "&Abrir E-mail"
        Me.cmdabrespam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdabrespam.UseVisualStyleBackColor = true
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Frameimagemfinal)
        Me.TabPage5.Controls.Add(Me.Chkimagemfinal)
        Me.TabPage5.Controls.Add(Me.chkimageminicio)
        Me.TabPage5.Controls.Add(Me.Frameimageminicio)
        Me.TabPage5.ForeColor = System.Drawing.Color.Black
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(669, 297)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Imagens"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'Frameimagemfinal
        '
        Me.Frameimagemfinal.Controls.Add(Me.Label33)
        Me.Frameimagemfinal.Controls.Add(Me.Optalinhamentodireita1)
        Me.Frameimagemfinal.Controls.Add(Me.Optalinhamentocentro1)
        Me.Frameimagemfinal.Controls.Add(Me.Optalinhamentoesquerda1)
        Me.Frameimagemfinal.Controls.Add(Me.txtvertical1)
        Me.Frameimagemfinal.Controls.Add(Me.Label31)
        Me.Frameimagemfinal.Controls.Add(Me.Label30)
        Me.Frameimagemfinal.Controls.Add(Me.Txthorizontal1)
        Me.Frameimagemfinal.Controls.Add(Me.Cmdbuscar1)
        Me.Frameimagemfinal.Controls.Add(Me.Label32)
        Me.Frameimagemfinal.Controls.Add(Me.Txtcaminhoimagemfinal)
        Me.Frameimagemfinal.Enabled = false
        Me.Frameimagemfinal.Location = New System.Drawing.Point(6, 183)
        Me.Frameimagemfinal.Name = "Frameimagemfinal"
        Me.Frameimagemfinal.Size = New System.Drawing.Size(646, 107)
        Me.Frameimagemfinal.TabIndex = 129
        '
        'Label33
        '
        Me.Label33.AutoSize = true
        Me.Label33.Location = New System.Drawing.Point(13, 75)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(91, 20)
        Me.Label33.TabIndex = 137
        Me.Label33.Text = "Alinhamento"
        '
        'Optalinhamentodireita1
        '
        Me.Optalinhamentodireita1.AutoSize = true
        Me.Optalinhamentodireita1.Location = New System.Drawing.Point(418, 73)
        Me.Optalinhamentodireita1.Name = "Optalinhamentodireita1"
        Me.Optalinhamentodireita1.Size = New System.Drawing.Size(71, 24)
        Me.Optalinhamentodireita1.TabIndex = 136
        Me.Optalinhamentodireita1.Text = "Direita"
        Me.Optalinhamentodireita1.UseVisualStyleBackColor = true
        '
        'Optalinhamentocentro1
        '
        Me.Optalinhamentocentro1.AutoSize = true
        Me.Optalinhamentocentro1.Checked = true
        Me.Optalinhamentocentro1.Location = New System.Drawing.Point(290, 73)
        Me.Optalinhamentocentro1.Name = "Optalinhamentocentro1"
        Me.Optalinhamentocentro1.Size = New System.Drawing.Size(108, 24)
        Me.Optalinhamentocentro1.TabIndex = 135
        Me.Optalinhamentocentro1.TabStop = true
        Me.Optalinhamentocentro1.Text = "Centralizado"
        Me.Optalinhamentocentro1.UseVisualStyleBackColor = true
        '
        'Optalinhamentoesquerda1
        '
        Me.Optalinhamentoesquerda1.AutoSize = true
        Me.Optalinhamentoesquerda1.Location = New System.Drawing.Point(166, 73)
        Me.Optalinhamentoesquerda1.Name = "Optalinhamentoesquerda1"
        Me.Optalinhamentoesquerda1.Size = New System.Drawing.Size(84, 24)
        Me.Optalinhamentoesquerda1.TabIndex = 134
        Me.Optalinhamentoesquerda1.Text = "Esquerda"
        Me.Optalinhamentoesquerda1.UseVisualStyleBackColor = true
        '
        'txtvertical1
        '
        Me.txtvertical1.Location = New System.Drawing.Point(343, 39)
        Me.txtvertical1.Name = "txtvertical1"
        Me.txtvertical1.Size = New System.Drawing.Size(101, 28)
        Me.txtvertical1.TabIndex = 133
        Me.txtvertical1.Text = "150"
        '
        'Label31
        '
        Me.Label31.AutoSize = true
        Me.Label31.Location = New System.Drawing.Point(275, 42)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(62, 20)
        Me.Label31.TabIndex = 132
        Me.Label31.Text = "Vertical:"
        '
        'Label30
        '
        Me.Label30.AutoSize = true
        Me.Label30.Location = New System.Drawing.Point(8, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(147, 20)
        Me.Label30.TabIndex = 131
        Me.Label30.Text = "Tamanho   Horizontal:"
        '
        'Txthorizontal1
        '
        Me.Txthorizontal1.Location = New System.Drawing.Point(166, 39)
        Me.Txthorizontal1.Name = "Txthorizontal1"
        Me.Txthorizontal1.Size = New System.Drawing.Size(101, 28)
        Me.Txthorizontal1.TabIndex = 130
        Me.Txthorizontal1.Text = "200"
        '
        'Cmdbuscar1
        '
        Me.Cmdbuscar1.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmdbuscar1.ForeColor = System.Drawing.Color.Black
        Me.Cmdbuscar1.Image = CType(resources.GetObject("Cmdbuscar1.Image"),System.Drawing.Image)
        Me.Cmdbuscar1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmdbuscar1.Location = New System.Drawing.Point(553, 4)
        Me.Cmdbuscar1.Name = "Cmdbuscar1"
        Me.Cmdbuscar1.Size = New System.Drawing.Size(87, 29)
        Me.Cmdbuscar1.TabIndex = 121
        Me.Cmdbuscar1.Text = "Buscar"
        Me.Cmdbuscar1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmdbuscar1.UseVisualStyleBackColor = true
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.Location = New System.Drawing.Point(8, 9)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(141, 20)
        Me.Label32.TabIndex = 120
        Me.Label32.Text = "Caminho do Arquivo:"
        '
        'Txtcaminhoimagemfinal
        '
        Me.Txtcaminhoimagemfinal.Location = New System.Drawing.Point(166, 5)
        Me.Txtcaminhoimagemfinal.Name = "Txtcaminhoimagemfinal"
        Me.Txtcaminhoimagemfinal.ReadOnly = true
        Me.Txtcaminhoimagemfinal.Size = New System.Drawing.Size(381, 28)
        Me.Txtcaminhoimagemfinal.TabIndex = 119
        '
        'Chkimagemfinal
        '
        Me.Chkimagemfinal.AutoSize = true
        Me.Chkimagemfinal.ForeColor = System.Drawing.Color.Black
        Me.Chkimagemfinal.Location = New System.Drawing.Point(6, 156)
        Me.Chkimagemfinal.Name = "Chkimagemfinal"
        Me.Chkimagemfinal.Size = New System.Drawing.Size(236, 24)
        Me.Chkimagemfinal.TabIndex = 128
        Me.Chkimagemfinal.Text = "Incluir Imagem ao Final do Email"
        Me.Chkimagemfinal.UseVisualStyleBackColor = true
        '
        'chkimageminicio
        '
        Me.chkimageminicio.AutoSize = true
        Me.chkimageminicio.ForeColor = System.Drawing.Color.Black
        Me.chkimageminicio.Location = New System.Drawing.Point(9, 13)
        Me.chkimageminicio.Name = "chkimageminicio"
        Me.chkimageminicio.Size = New System.Drawing.Size(244, 24)
        Me.chkimageminicio.TabIndex = 126
        Me.chkimageminicio.Text = "Incluir Imagem no início do E-mail"
        Me.chkimageminicio.UseVisualStyleBackColor = true
        '
        'Frameimageminicio
        '
        Me.Frameimageminicio.Controls.Add(Me.Label34)
        Me.Frameimageminicio.Controls.Add(Me.Optalinhamentodireita0)
        Me.Frameimageminicio.Controls.Add(Me.Optalinhamentocentro0)
        Me.Frameimageminicio.Controls.Add(Me.Optalinhamentoesquerda0)
        Me.Frameimageminicio.Controls.Add(Me.txtvertical0)
        Me.Frameimageminicio.Controls.Add(Me.Label35)
        Me.Frameimageminicio.Controls.Add(Me.Label36)
        Me.Frameimageminicio.Controls.Add(Me.Txthorizontal0)
        Me.Frameimageminicio.Controls.Add(Me.Cmdbuscar)
        Me.Frameimageminicio.Controls.Add(Me.Label24)
        Me.Frameimageminicio.Controls.Add(Me.Txtcaminhoimageminicio)
        Me.Frameimageminicio.Enabled = false
        Me.Frameimageminicio.Location = New System.Drawing.Point(6, 38)
        Me.Frameimageminicio.Name = "Frameimageminicio"
        Me.Frameimageminicio.Size = New System.Drawing.Size(646, 109)
        Me.Frameimageminicio.TabIndex = 127
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.Location = New System.Drawing.Point(11, 75)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(91, 20)
        Me.Label34.TabIndex = 145
        Me.Label34.Text = "Alinhamento"
        '
        'Optalinhamentodireita0
        '
        Me.Optalinhamentodireita0.AutoSize = true
        Me.Optalinhamentodireita0.Location = New System.Drawing.Point(416, 73)
        Me.Optalinhamentodireita0.Name = "Optalinhamentodireita0"
        Me.Optalinhamentodireita0.Size = New System.Drawing.Size(71, 24)
        Me.Optalinhamentodireita0.TabIndex = 144
        Me.Optalinhamentodireita0.Text = "Direita"
        Me.Optalinhamentodireita0.UseVisualStyleBackColor = true
        '
        'Optalinhamentocentro0
        '
        Me.Optalinhamentocentro0.AutoSize = true
        Me.Optalinhamentocentro0.Checked = true
        Me.Optalinhamentocentro0.Location = New System.Drawing.Point(288, 73)
        Me.Optalinhamentocentro0.Name = "Optalinhamentocentro0"
        Me.Optalinhamentocentro0.Size = New System.Drawing.Size(108, 24)
        Me.Optalinhamentocentro0.TabIndex = 143
        Me.Optalinhamentocentro0.TabStop = true
        Me.Optalinhamentocentro0.Text = "Centralizado"
        Me.Optalinhamentocentro0.UseVisualStyleBackColor = true
        '
        'Optalinhamentoesquerda0
        '
        Me.Optalinhamentoesquerda0.AutoSize = true
        Me.Optalinhamentoesquerda0.Location = New System.Drawing.Point(164, 73)
        Me.Optalinhamentoesquerda0.Name = "Optalinhamentoesquerda0"
        Me.Optalinhamentoesquerda0.Size = New System.Drawing.Size(84, 24)
        Me.Optalinhamentoesquerda0.TabIndex = 142
        Me.Optalinhamentoesquerda0.Text = "Esquerda"
        Me.Optalinhamentoesquerda0.UseVisualStyleBackColor = true
        '
        'txtvertical0
        '
        Me.txtvertical0.Location = New System.Drawing.Point(341, 39)
        Me.txtvertical0.Name = "txtvertical0"
        Me.txtvertical0.Size = New System.Drawing.Size(101, 28)
        Me.txtvertical0.TabIndex = 141
        Me.txtvertical0.Text = "150"
        '
        'Label35
        '
        Me.Label35.AutoSize = true
        Me.Label35.Location = New System.Drawing.Point(273, 42)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 20)
        Me.Label35.TabIndex = 140
        Me.Label35.Text = "Vertical:"
        '
        'Label36
        '
        Me.Label36.AutoSize = true
        Me.Label36.Location = New System.Drawing.Point(6, 42)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(147, 20)
        Me.Label36.TabIndex = 139
        Me.Label36.Text = "Tamanho   Horizontal:"
        '
        'Txthorizontal0
        '
        Me.Txthorizontal0.Location = New System.Drawing.Point(166, 39)
        Me.Txthorizontal0.Name = "Txthorizontal0"
        Me.Txthorizontal0.Size = New System.Drawing.Size(101, 28)
        Me.Txthorizontal0.TabIndex = 138
        Me.Txthorizontal0.Text = "200"
        '
        'Cmdbuscar
        '
        Me.Cmdbuscar.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Cmdbuscar.ForeColor = System.Drawing.Color.Black
        Me.Cmdbuscar.Image = CType(resources.GetObject("Cmdbuscar.Image"),System.Drawing.Image)
        Me.Cmdbuscar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmdbuscar.Location = New System.Drawing.Point(553, 4)
        Me.Cmdbuscar.Name = "Cmdbuscar"
        Me.Cmdbuscar.Size = New System.Drawing.Size(87, 29)
        Me.Cmdbuscar.TabIndex = 121
        Me.Cmdbuscar.Text = "Buscar"
        Me.Cmdbuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cmdbuscar.UseVisualStyleBackColor = true
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Location = New System.Drawing.Point(6, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(141, 20)
        Me.Label24.TabIndex = 120
        Me.Label24.Text = "Caminho do Arquivo:"
        '
        'Txtcaminhoimageminicio
        '
        Me.Txtcaminhoimageminicio.Location = New System.Drawing.Point(166, 5)
        Me.Txtcaminhoimageminicio.Name = "Txtcaminhoimageminicio"
        Me.Txtcaminhoimageminicio.ReadOnly = true
        Me.Txtcaminhoimageminicio.Size = New System.Drawing.Size(381, 28)
        Me.Txtcaminhoimageminicio.TabIndex = 119
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.frameanexararquivo)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(669, 304)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Anexos"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'frameanexararquivo
        '
        Me.frameanexararquivo.Controls.Add(Me.cmdremover)
        Me.frameanexararquivo.Controls.Add(Me.cmdadicionar)
        Me.frameanexararquivo.Controls.Add(Me.listaanexos)
        Me.frameanexararquivo.Location = New System.Drawing.Point(19, 9)
        Me.frameanexararquivo.Name = "frameanexararquivo"
        Me.frameanexararquivo.Size = New System.Drawing.Size(637, 124)
        Me.frameanexararquivo.TabIndex = 117
        '
        'cmdremover
        '
        Me.cmdremover.Enabled = false
        Me.cmdremover.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdremover.ForeColor = System.Drawing.Color.Black
        Me.cmdremover.Image = CType(resources.GetObject("cmdremover.Image"),System.Drawing.Image)
        Me.cmdremover.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdremover.Location = New System.Drawing.Point(457, 70)
        Me.cmdremover.Name = "cmdremover"
        Me.cmdremover.Size = New System.Drawing.Size(81, 45)
        Me.cmdremover.TabIndex = 23
        Me.cmdremover.Text = "Remover"
        Me.cmdremover.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdremover.UseVisualStyleBackColor = true
        '
        'cmdadicionar
        '
        Me.cmdadicionar.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdadicionar.ForeColor = System.Drawing.Color.Black
        Me.cmdadicionar.Image = CType(resources.GetObject("cmdadicionar.Image"),System.Drawing.Image)
        Me.cmdadicionar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdadicionar.Location = New System.Drawing.Point(457, 12)
        Me.cmdadicionar.Name = "cmdadicionar"
        Me.cmdadicionar.Size = New System.Drawing.Size(81, 45)
        Me.cmdadicionar.TabIndex = 22
        Me.cmdadicionar.Text = "Adicionar"
        Me.cmdadicionar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdadicionar.UseVisualStyleBackColor = true
        '
        'listaanexos
        '
        Me.listaanexos.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.listaanexos.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.listaanexos.GridLines = true
        Me.listaanexos.Location = New System.Drawing.Point(15, 12)
        Me.listaanexos.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.listaanexos.Name = "listaanexos"
        Me.listaanexos.Size = New System.Drawing.Size(421, 103)
        Me.listaanexos.TabIndex = 11
        Me.listaanexos.UseCompatibleStateImageBehavior = false
        Me.listaanexos.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Arquivos Anexados:"
        Me.ColumnHeader7.Width = 276
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(5, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 18)
        Me.Label2.TabIndex = 114
        Me.Label2.Text = "Lista de Endereços para Envio:"
        '
        'combonomelista
        '
        Me.combonomelista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combonomelista.FormattingEnabled = true
        Me.combonomelista.Location = New System.Drawing.Point(208, 5)
        Me.combonomelista.Name = "combonomelista"
        Me.combonomelista.Size = New System.Drawing.Size(339, 26)
        Me.combonomelista.TabIndex = 113
        '
        'cmdincluiemailnalista
        '
        Me.cmdincluiemailnalista.ForeColor = System.Drawing.Color.Black
        Me.cmdincluiemailnalista.Image = CType(resources.GetObject("cmdincluiemailnalista.Image"),System.Drawing.Image)
        Me.cmdincluiemailnalista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdincluiemailnalista.Location = New System.Drawing.Point(553, -2)
        Me.cmdincluiemailnalista.Name = "cmdincluiemailnalista"
        Me.cmdincluiemailnalista.Size = New System.Drawing.Size(240, 37)
        Me.cmdincluiemailnalista.TabIndex = 137
        Me.cmdincluiemailnalista.Text = "&Incluir Emails da Lista"
        Me.cmdincluiemailnalista.UseVisualStyleBackColor = true
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.cmdincluiemailnalista)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.combonomelista)
        Me.Panel2.Font = New System.Drawing.Font("Carter One", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Panel2.Location = New System.Drawing.Point(121, 115)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(820, 40)
        Me.Panel2.TabIndex = 138
        '
        'cmdservidoraplicativo
        '
        Me.cmdservidoraplicativo.ForeColor = System.Drawing.Color.Black
        Me.cmdservidoraplicativo.Image = CType(resources.GetObject("cmdservidoraplicativo.Image"),System.Drawing.Image)
        Me.cmdservidoraplicativo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdservidoraplicativo.Location = New System.Drawing.Point(553, -1)
        Me.cmdservidoraplicativo.Name = "cmdservidoraplicativo"
        Me.cmdservidoraplicativo.Size = New System.Drawing.Size(240, 37)
        Me.cmdservidoraplicativo.TabIndex = 138
        Me.cmdservidoraplicativo.Text = "&Utilizar Servidores do Aplicativo"
        Me.cmdservidoraplicativo.UseVisualStyleBackColor = true
        '
        'framegerarenviospam
        '
        Me.framegerarenviospam.BackColor = System.Drawing.Color.Transparent
        Me.framegerarenviospam.BackgroundImage = CType(resources.GetObject("framegerarenviospam.BackgroundImage"),System.Drawing.Image)
        Me.framegerarenviospam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framegerarenviospam.Controls.Add(Me.lblemailcliente)
        Me.framegerarenviospam.Controls.Add(Me.Panel2)
        Me.framegerarenviospam.Controls.Add(Me.frameservidor)
        Me.framegerarenviospam.Controls.Add(Me.tabfuncoes)
        Me.framegerarenviospam.Controls.Add(Me.Label7)
        Me.framegerarenviospam.Controls.Add(Me.frameemailmarketing)
        Me.framegerarenviospam.Controls.Add(Me.framelistaemails)
        Me.framegerarenviospam.Controls.Add(Me.framedisparos)
        Me.framegerarenviospam.ForeColor = System.Drawing.Color.White
        Me.framegerarenviospam.Location = New System.Drawing.Point(59, 6)
        Me.framegerarenviospam.Name = "framegerarenviospam"
        Me.framegerarenviospam.Size = New System.Drawing.Size(945, 494)
        Me.framegerarenviospam.TabIndex = 139
        '
        'lblemailcliente
        '
        Me.lblemailcliente.AutoSize = true
        Me.lblemailcliente.Location = New System.Drawing.Point(570, 38)
        Me.lblemailcliente.Name = "lblemailcliente"
        Me.lblemailcliente.Size = New System.Drawing.Size(45, 20)
        Me.lblemailcliente.TabIndex = 143
        Me.lblemailcliente.Text = "------"
        '
        'frameservidor
        '
        Me.frameservidor.Controls.Add(Me.cmdservidoraplicativo)
        Me.frameservidor.Controls.Add(Me.Label1)
        Me.frameservidor.Controls.Add(Me.comboservidor)
        Me.frameservidor.Font = New System.Drawing.Font("Carter One", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.frameservidor.Location = New System.Drawing.Point(121, 74)
        Me.frameservidor.Name = "frameservidor"
        Me.frameservidor.Size = New System.Drawing.Size(796, 39)
        Me.frameservidor.TabIndex = 139
        Me.frameservidor.Visible = false
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(151, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(300, 54)
        Me.Label7.TabIndex = 139
        Me.Label7.Text = "Envio de E-mails"
        '
        'framelistaemails
        '
        Me.framelistaemails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framelistaemails.Controls.Add(Me.cmdadicionaemail)
        Me.framelistaemails.Controls.Add(Me.cmdremoverecusados)
        Me.framelistaemails.Controls.Add(Me.cmdlimpaenviados)
        Me.framelistaemails.Controls.Add(Me.cmdlimpalista)
        Me.framelistaemails.Controls.Add(Me.cmdsalvarnovalista)
        Me.framelistaemails.Controls.Add(Me.cmdremoveemail)
        Me.framelistaemails.Location = New System.Drawing.Point(692, 166)
        Me.framelistaemails.Name = "framelistaemails"
        Me.framelistaemails.Size = New System.Drawing.Size(243, 321)
        Me.framelistaemails.TabIndex = 140
        Me.framelistaemails.Visible = false
        '
        'cmdadicionaemail
        '
        Me.cmdadicionaemail.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmdadicionaemail.ForeColor = System.Drawing.Color.Black
        Me.cmdadicionaemail.Image = CType(resources.GetObject("cmdadicionaemail.Image"),System.Drawing.Image)
        Me.cmdadicionaemail.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdadicionaemail.Location = New System.Drawing.Point(6, 3)
        Me.cmdadicionaemail.Name = "cmdadicionaemail"
        Me.cmdadicionaemail.Size = New System.Drawing.Size(234, 52)
        Me.cmdadicionaemail.TabIndex = 135
        Me.cmdadicionaemail.Text = "&Adicionar Email na Lista"
        Me.cmdadicionaemail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdadicionaemail.UseVisualStyleBackColor = false
        '
        'cmdremoverecusados
        '
        Me.cmdremoverecusados.ForeColor = System.Drawing.Color.Black
        Me.cmdremoverecusados.Image = CType(resources.GetObject("cmdremoverecusados.Image"),System.Drawing.Image)
        Me.cmdremoverecusados.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdremoverecusados.Location = New System.Drawing.Point(6, 268)
        Me.cmdremoverecusados.Name = "cmdremoverecusados"
        Me.cmdremoverecusados.Size = New System.Drawing.Size(234, 47)
        Me.cmdremoverecusados.TabIndex = 133
        Me.cmdremoverecusados.Text = "Remover Recusados"
        Me.cmdremoverecusados.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdremoverecusados.UseVisualStyleBackColor = true
        '
        'cmdlimpaenviados
        '
        Me.cmdlimpaenviados.ForeColor = System.Drawing.Color.Black
        Me.cmdlimpaenviados.Image = CType(resources.GetObject("cmdlimpaenviados.Image"),System.Drawing.Image)
        Me.cmdlimpaenviados.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdlimpaenviados.Location = New System.Drawing.Point(6, 215)
        Me.cmdlimpaenviados.Name = "cmdlimpaenviados"
        Me.cmdlimpaenviados.Size = New System.Drawing.Size(234, 47)
        Me.cmdlimpaenviados.TabIndex = 130
        Me.cmdlimpaenviados.Text = "Remover Enviados"
        Me.cmdlimpaenviados.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdlimpaenviados.UseVisualStyleBackColor = true
        '
        'cmdlimpalista
        '
        Me.cmdlimpalista.ForeColor = System.Drawing.Color.Black
        Me.cmdlimpalista.Image = CType(resources.GetObject("cmdlimpalista.Image"),System.Drawing.Image)
        Me.cmdlimpalista.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdlimpalista.Location = New System.Drawing.Point(6, 161)
        Me.cmdlimpalista.Name = "cmdlimpalista"
        Me.cmdlimpalista.Size = New System.Drawing.Size(234, 48)
        Me.cmdlimpalista.TabIndex = 129
        Me.cmdlimpalista.Text = "Limpar Lista"
        Me.cmdlimpalista.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdlimpalista.UseVisualStyleBackColor = true
        '
        'cmdsalvarnovalista
        '
        Me.cmdsalvarnovalista.ForeColor = System.Drawing.Color.Black
        Me.cmdsalvarnovalista.Image = CType(resources.GetObject("cmdsalvarnovalista.Image"),System.Drawing.Image)
        Me.cmdsalvarnovalista.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdsalvarnovalista.Location = New System.Drawing.Point(6, 109)
        Me.cmdsalvarnovalista.Name = "cmdsalvarnovalista"
        Me.cmdsalvarnovalista.Size = New System.Drawing.Size(234, 48)
        Me.cmdsalvarnovalista.TabIndex = 128
        Me.cmdsalvarnovalista.Text = "Salvar Lista"
        Me.cmdsalvarnovalista.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdsalvarnovalista.UseVisualStyleBackColor = true
        '
        'cmdremoveemail
        '
        Me.cmdremoveemail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmdremoveemail.ForeColor = System.Drawing.Color.Black
        Me.cmdremoveemail.Image = CType(resources.GetObject("cmdremoveemail.Image"),System.Drawing.Image)
        Me.cmdremoveemail.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdremoveemail.Location = New System.Drawing.Point(6, 57)
        Me.cmdremoveemail.Name = "cmdremoveemail"
        Me.cmdremoveemail.Size = New System.Drawing.Size(234, 50)
        Me.cmdremoveemail.TabIndex = 127
        Me.cmdremoveemail.Text = "&Remover Email da Lista (Delete)"
        Me.cmdremoveemail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdremoveemail.UseVisualStyleBackColor = false
        '
        'framedisparos
        '
        Me.framedisparos.Controls.Add(Me.cmdutilizaservidorescadastrados)
        Me.framedisparos.Controls.Add(Me.cmdadquiredisparos)
        Me.framedisparos.Controls.Add(Me.lbltotaldisparos)
        Me.framedisparos.Controls.Add(Me.Label21)
        Me.framedisparos.Location = New System.Drawing.Point(121, 68)
        Me.framedisparos.Name = "framedisparos"
        Me.framedisparos.Size = New System.Drawing.Size(796, 42)
        Me.framedisparos.TabIndex = 142
        '
        'cmdutilizaservidorescadastrados
        '
        Me.cmdutilizaservidorescadastrados.ForeColor = System.Drawing.Color.Black
        Me.cmdutilizaservidorescadastrados.Image = CType(resources.GetObject("cmdutilizaservidorescadastrados.Image"),System.Drawing.Image)
        Me.cmdutilizaservidorescadastrados.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdutilizaservidorescadastrados.Location = New System.Drawing.Point(553, 2)
        Me.cmdutilizaservidorescadastrados.Name = "cmdutilizaservidorescadastrados"
        Me.cmdutilizaservidorescadastrados.Size = New System.Drawing.Size(240, 37)
        Me.cmdutilizaservidorescadastrados.TabIndex = 140
        Me.cmdutilizaservidorescadastrados.Text = "&Utilizar Servidores Cadastrados"
        Me.cmdutilizaservidorescadastrados.UseVisualStyleBackColor = true
        '
        'cmdadquiredisparos
        '
        Me.cmdadquiredisparos.ForeColor = System.Drawing.Color.Black
        Me.cmdadquiredisparos.Image = CType(resources.GetObject("cmdadquiredisparos.Image"),System.Drawing.Image)
        Me.cmdadquiredisparos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdadquiredisparos.Location = New System.Drawing.Point(348, 3)
        Me.cmdadquiredisparos.Name = "cmdadquiredisparos"
        Me.cmdadquiredisparos.Size = New System.Drawing.Size(199, 37)
        Me.cmdadquiredisparos.TabIndex = 139
        Me.cmdadquiredisparos.Text = "&Adquirir Disparos"
        Me.cmdadquiredisparos.UseVisualStyleBackColor = true
        '
        'lbltotaldisparos
        '
        Me.lbltotaldisparos.AutoSize = true
        Me.lbltotaldisparos.Font = New System.Drawing.Font("Carter One", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbltotaldisparos.ForeColor = System.Drawing.Color.Yellow
        Me.lbltotaldisparos.Location = New System.Drawing.Point(228, 5)
        Me.lbltotaldisparos.Name = "lbltotaldisparos"
        Me.lbltotaldisparos.Size = New System.Drawing.Size(100, 32)
        Me.lbltotaldisparos.TabIndex = 116
        Me.lbltotaldisparos.Text = "00000"
        Me.lbltotaldisparos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Location = New System.Drawing.Point(9, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(209, 20)
        Me.Label21.TabIndex = 115
        Me.Label21.Text = "Número de Disparos Disponíveis:"
        '
        'frameenviandospam
        '
        Me.frameenviandospam.BackColor = System.Drawing.Color.Transparent
        Me.frameenviandospam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.frameenviandospam.Controls.Add(Me.framedisparos2)
        Me.frameenviandospam.Controls.Add(Me.Panel6)
        Me.frameenviandospam.Controls.Add(Me.frameselecaoservidor)
        Me.frameenviandospam.Controls.Add(Me.framedadosservidor)
        Me.frameenviandospam.Controls.Add(Me.Panel5)
        Me.frameenviandospam.Controls.Add(Me.picfundored)
        Me.frameenviandospam.Location = New System.Drawing.Point(15, 16)
        Me.frameenviandospam.Name = "frameenviandospam"
        Me.frameenviandospam.Size = New System.Drawing.Size(989, 484)
        Me.frameenviandospam.TabIndex = 140
        Me.frameenviandospam.Visible = false
        '
        'framedisparos2
        '
        Me.framedisparos2.Controls.Add(Me.cmdadquiredisparos2)
        Me.framedisparos2.Controls.Add(Me.lbltotaldisparos2)
        Me.framedisparos2.Controls.Add(Me.Label29)
        Me.framedisparos2.Location = New System.Drawing.Point(137, 108)
        Me.framedisparos2.Name = "framedisparos2"
        Me.framedisparos2.Size = New System.Drawing.Size(633, 42)
        Me.framedisparos2.TabIndex = 143
        '
        'cmdadquiredisparos2
        '
        Me.cmdadquiredisparos2.ForeColor = System.Drawing.Color.Black
        Me.cmdadquiredisparos2.Image = CType(resources.GetObject("cmdadquiredisparos2.Image"),System.Drawing.Image)
        Me.cmdadquiredisparos2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdadquiredisparos2.Location = New System.Drawing.Point(372, 2)
        Me.cmdadquiredisparos2.Name = "cmdadquiredisparos2"
        Me.cmdadquiredisparos2.Size = New System.Drawing.Size(212, 37)
        Me.cmdadquiredisparos2.TabIndex = 139
        Me.cmdadquiredisparos2.Text = "&Adquirir Disparos"
        Me.cmdadquiredisparos2.UseVisualStyleBackColor = true
        '
        'lbltotaldisparos2
        '
        Me.lbltotaldisparos2.AutoSize = true
        Me.lbltotaldisparos2.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbltotaldisparos2.ForeColor = System.Drawing.Color.Yellow
        Me.lbltotaldisparos2.Location = New System.Drawing.Point(245, 9)
        Me.lbltotaldisparos2.Name = "lbltotaldisparos2"
        Me.lbltotaldisparos2.Size = New System.Drawing.Size(77, 25)
        Me.lbltotaldisparos2.TabIndex = 116
        Me.lbltotaldisparos2.Text = "00000"
        '
        'Label29
        '
        Me.Label29.AutoSize = true
        Me.Label29.Location = New System.Drawing.Point(9, 12)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(209, 20)
        Me.Label29.TabIndex = 115
        Me.Label29.Text = "Número de Disparos Disponíveis:"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lbltotal)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.lblultimoenviado)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Controls.Add(Me.cmdvoltanenvio)
        Me.Panel6.Controls.Add(Me.barraprogresso)
        Me.Panel6.Controls.Add(Me.cmdcontinuar)
        Me.Panel6.Controls.Add(Me.cmdpausar)
        Me.Panel6.Font = New System.Drawing.Font("Carter One", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Panel6.Location = New System.Drawing.Point(137, 298)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(633, 174)
        Me.Panel6.TabIndex = 112
        '
        'lbltotal
        '
        Me.lbltotal.AutoSize = true
        Me.lbltotal.Location = New System.Drawing.Point(192, 60)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Size = New System.Drawing.Size(26, 17)
        Me.lbltotal.TabIndex = 118
        Me.lbltotal.Text = "00"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(37, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(158, 17)
        Me.Label10.TabIndex = 117
        Me.Label10.Text = "Total Enviados com Sucesso:"
        '
        'lblultimoenviado
        '
        Me.lblultimoenviado.AutoSize = true
        Me.lblultimoenviado.Location = New System.Drawing.Point(225, 79)
        Me.lblultimoenviado.Name = "lblultimoenviado"
        Me.lblultimoenviado.Size = New System.Drawing.Size(116, 17)
        Me.lblultimoenviado.TabIndex = 116
        Me.lblultimoenviado.Text = "Aguardando Envio..."
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(37, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(198, 17)
        Me.Label9.TabIndex = 115
        Me.Label9.Text = "Último E-mail enviado com Sucesso: "
        '
        'cmdvoltanenvio
        '
        Me.cmdvoltanenvio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.cmdvoltanenvio.Image = CType(resources.GetObject("cmdvoltanenvio.Image"),System.Drawing.Image)
        Me.cmdvoltanenvio.Location = New System.Drawing.Point(339, 101)
        Me.cmdvoltanenvio.Name = "cmdvoltanenvio"
        Me.cmdvoltanenvio.Size = New System.Drawing.Size(285, 63)
        Me.cmdvoltanenvio.TabIndex = 113
        Me.cmdvoltanenvio.Text = "Sair"
        Me.cmdvoltanenvio.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdvoltanenvio.UseVisualStyleBackColor = true
        '
        'barraprogresso
        '
        Me.barraprogresso.Location = New System.Drawing.Point(36, 14)
        Me.barraprogresso.Name = "barraprogresso"
        Me.barraprogresso.Size = New System.Drawing.Size(588, 35)
        Me.barraprogresso.TabIndex = 0
        '
        'cmdcontinuar
        '
        Me.cmdcontinuar.Image = CType(resources.GetObject("cmdcontinuar.Image"),System.Drawing.Image)
        Me.cmdcontinuar.Location = New System.Drawing.Point(36, 101)
        Me.cmdcontinuar.Name = "cmdcontinuar"
        Me.cmdcontinuar.Size = New System.Drawing.Size(285, 63)
        Me.cmdcontinuar.TabIndex = 114
        Me.cmdcontinuar.Text = "&Continuar"
        Me.cmdcontinuar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdcontinuar.UseVisualStyleBackColor = true
        Me.cmdcontinuar.Visible = false
        '
        'cmdpausar
        '
        Me.cmdpausar.Image = CType(resources.GetObject("cmdpausar.Image"),System.Drawing.Image)
        Me.cmdpausar.Location = New System.Drawing.Point(36, 101)
        Me.cmdpausar.Name = "cmdpausar"
        Me.cmdpausar.Size = New System.Drawing.Size(285, 63)
        Me.cmdpausar.TabIndex = 112
        Me.cmdpausar.Text = "&Pausar"
        Me.cmdpausar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdpausar.UseVisualStyleBackColor = true
        '
        'frameselecaoservidor
        '
        Me.frameselecaoservidor.Controls.Add(Me.comboservidores2)
        Me.frameselecaoservidor.Controls.Add(Me.cmdverdados)
        Me.frameselecaoservidor.Controls.Add(Me.Label13)
        Me.frameselecaoservidor.Location = New System.Drawing.Point(137, 109)
        Me.frameselecaoservidor.Name = "frameselecaoservidor"
        Me.frameselecaoservidor.Size = New System.Drawing.Size(626, 43)
        Me.frameselecaoservidor.TabIndex = 115
        Me.frameselecaoservidor.Visible = false
        '
        'comboservidores2
        '
        Me.comboservidores2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboservidores2.FormattingEnabled = true
        Me.comboservidores2.Location = New System.Drawing.Point(133, 9)
        Me.comboservidores2.Name = "comboservidores2"
        Me.comboservidores2.Size = New System.Drawing.Size(339, 28)
        Me.comboservidores2.TabIndex = 112
        '
        'cmdverdados
        '
        Me.cmdverdados.Image = CType(resources.GetObject("cmdverdados.Image"),System.Drawing.Image)
        Me.cmdverdados.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdverdados.Location = New System.Drawing.Point(487, 12)
        Me.cmdverdados.Name = "cmdverdados"
        Me.cmdverdados.Size = New System.Drawing.Size(97, 25)
        Me.cmdverdados.TabIndex = 114
        Me.cmdverdados.Text = "Ver Dados"
        Me.cmdverdados.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdverdados.UseVisualStyleBackColor = true
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Location = New System.Drawing.Point(3, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(126, 20)
        Me.Label13.TabIndex = 113
        Me.Label13.Text = "Servidor Utilizado:"
        '
        'framedadosservidor
        '
        Me.framedadosservidor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framedadosservidor.Controls.Add(Me.txtemailremetente)
        Me.framedadosservidor.Controls.Add(Me.chkutilizaremetentesmtp)
        Me.framedadosservidor.Controls.Add(Me.Label4)
        Me.framedadosservidor.Controls.Add(Me.lbltempoenvio)
        Me.framedadosservidor.Controls.Add(Me.Label11)
        Me.framedadosservidor.Controls.Add(Me.lblmaximo)
        Me.framedadosservidor.Controls.Add(Me.Label3)
        Me.framedadosservidor.Controls.Add(Me.Label73)
        Me.framedadosservidor.Controls.Add(Me.txtportasmtp)
        Me.framedadosservidor.Controls.Add(Me.Label72)
        Me.framedadosservidor.Controls.Add(Me.txtusuariosmtp)
        Me.framedadosservidor.Controls.Add(Me.txtsenhasmtp)
        Me.framedadosservidor.Controls.Add(Me.txtservidorsmtp)
        Me.framedadosservidor.Controls.Add(Me.Label69)
        Me.framedadosservidor.Controls.Add(Me.Label70)
        Me.framedadosservidor.Font = New System.Drawing.Font("Carter One", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.framedadosservidor.Location = New System.Drawing.Point(137, 159)
        Me.framedadosservidor.Name = "framedadosservidor"
        Me.framedadosservidor.Size = New System.Drawing.Size(633, 136)
        Me.framedadosservidor.TabIndex = 110
        Me.framedadosservidor.Visible = false
        '
        'txtemailremetente
        '
        Me.txtemailremetente.Enabled = false
        Me.txtemailremetente.Font = New System.Drawing.Font("Carter One", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtemailremetente.Location = New System.Drawing.Point(167, 107)
        Me.txtemailremetente.Name = "txtemailremetente"
        Me.txtemailremetente.Size = New System.Drawing.Size(417, 24)
        Me.txtemailremetente.TabIndex = 144
        '
        'chkutilizaremetentesmtp
        '
        Me.chkutilizaremetentesmtp.Enabled = false
        Me.chkutilizaremetentesmtp.Font = New System.Drawing.Font("Carter One", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkutilizaremetentesmtp.Location = New System.Drawing.Point(12, 106)
        Me.chkutilizaremetentesmtp.Name = "chkutilizaremetentesmtp"
        Me.chkutilizaremetentesmtp.Size = New System.Drawing.Size(149, 26)
        Me.chkutilizaremetentesmtp.TabIndex = 143
        Me.chkutilizaremetentesmtp.Text = "Utilizando Remetente"
        Me.chkutilizaremetentesmtp.UseVisualStyleBackColor = true
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(417, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 17)
        Me.Label4.TabIndex = 115
        Me.Label4.Text = "Segundos"
        '
        'lbltempoenvio
        '
        Me.lbltempoenvio.AutoSize = true
        Me.lbltempoenvio.Location = New System.Drawing.Point(387, 87)
        Me.lbltempoenvio.Name = "lbltempoenvio"
        Me.lbltempoenvio.Size = New System.Drawing.Size(14, 17)
        Me.lbltempoenvio.TabIndex = 114
        Me.lbltempoenvio.Text = "2"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(276, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 17)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "Tempo entre Envios:"
        '
        'lblmaximo
        '
        Me.lblmaximo.AutoSize = true
        Me.lblmaximo.Location = New System.Drawing.Point(211, 87)
        Me.lblmaximo.Name = "lblmaximo"
        Me.lblmaximo.Size = New System.Drawing.Size(30, 17)
        Me.lblmaximo.TabIndex = 112
        Me.lblmaximo.Text = "100"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(115, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 17)
        Me.Label3.TabIndex = 111
        Me.Label3.Text = "Máximo por Hora:"
        '
        'Label73
        '
        Me.Label73.AutoSize = true
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.ForeColor = System.Drawing.Color.Navy
        Me.Label73.Location = New System.Drawing.Point(3, 4)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(104, 17)
        Me.Label73.TabIndex = 109
        Me.Label73.Text = "Dados do Servidor"
        '
        'txtportasmtp
        '
        Me.txtportasmtp.Enabled = false
        Me.txtportasmtp.Location = New System.Drawing.Point(376, 58)
        Me.txtportasmtp.Name = "txtportasmtp"
        Me.txtportasmtp.Size = New System.Drawing.Size(85, 24)
        Me.txtportasmtp.TabIndex = 108
        Me.txtportasmtp.Text = "587"
        Me.txtportasmtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = true
        Me.Label72.Location = New System.Drawing.Point(313, 61)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(43, 17)
        Me.Label72.TabIndex = 107
        Me.Label72.Text = "Porta:"
        '
        'txtusuariosmtp
        '
        Me.txtusuariosmtp.Enabled = false
        Me.txtusuariosmtp.Location = New System.Drawing.Point(134, 28)
        Me.txtusuariosmtp.Name = "txtusuariosmtp"
        Me.txtusuariosmtp.Size = New System.Drawing.Size(450, 24)
        Me.txtusuariosmtp.TabIndex = 106
        '
        'txtsenhasmtp
        '
        Me.txtsenhasmtp.Enabled = false
        Me.txtsenhasmtp.Location = New System.Drawing.Point(133, 55)
        Me.txtsenhasmtp.Name = "txtsenhasmtp"
        Me.txtsenhasmtp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsenhasmtp.Size = New System.Drawing.Size(168, 24)
        Me.txtsenhasmtp.TabIndex = 105
        '
        'txtservidorsmtp
        '
        Me.txtservidorsmtp.Enabled = false
        Me.txtservidorsmtp.Location = New System.Drawing.Point(134, 1)
        Me.txtservidorsmtp.Name = "txtservidorsmtp"
        Me.txtservidorsmtp.Size = New System.Drawing.Size(450, 24)
        Me.txtservidorsmtp.TabIndex = 104
        '
        'Label69
        '
        Me.Label69.AutoSize = true
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(4, 61)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(45, 17)
        Me.Label69.TabIndex = 103
        Me.Label69.Text = "Senha:"
        '
        'Label70
        '
        Me.Label70.AutoSize = true
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Location = New System.Drawing.Point(3, 32)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(53, 17)
        Me.Label70.TabIndex = 102
        Me.Label70.Text = "Usuário:"
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"),System.Drawing.Image)
        Me.Panel5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Location = New System.Drawing.Point(134, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(636, 101)
        Me.Panel5.TabIndex = 111
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Carter One", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(153, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(389, 57)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "ENVIANDO E-MAILs..."
        '
        'picfundored
        '
        Me.picfundored.Image = CType(resources.GetObject("picfundored.Image"),System.Drawing.Image)
        Me.picfundored.Location = New System.Drawing.Point(5, 9)
        Me.picfundored.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.picfundored.Name = "picfundored"
        Me.picfundored.Size = New System.Drawing.Size(31, 39)
        Me.picfundored.TabIndex = 168
        Me.picfundored.TabStop = false
        Me.picfundored.Visible = false
        '
        'framepacotedisparos
        '
        Me.framepacotedisparos.BackColor = System.Drawing.Color.Transparent
        Me.framepacotedisparos.BackgroundImage = CType(resources.GetObject("framepacotedisparos.BackgroundImage"),System.Drawing.Image)
        Me.framepacotedisparos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framepacotedisparos.Controls.Add(Me.frameavanca)
        Me.framepacotedisparos.Controls.Add(Me.framecodigoativacao)
        Me.framepacotedisparos.Controls.Add(Me.framedadoscliente)
        Me.framepacotedisparos.Controls.Add(Me.Label16)
        Me.framepacotedisparos.Controls.Add(Me.Label27)
        Me.framepacotedisparos.Controls.Add(Me.Label26)
        Me.framepacotedisparos.Controls.Add(Me.lblcoditem0003)
        Me.framepacotedisparos.Controls.Add(Me.Label19)
        Me.framepacotedisparos.Controls.Add(Me.optpacote0)
        Me.framepacotedisparos.Controls.Add(Me.lblvalorpacote5)
        Me.framepacotedisparos.Controls.Add(Me.optpacote5)
        Me.framepacotedisparos.Controls.Add(Me.lblvalorpacote4)
        Me.framepacotedisparos.Controls.Add(Me.optpacote4)
        Me.framepacotedisparos.Controls.Add(Me.lblvalorpacote3)
        Me.framepacotedisparos.Controls.Add(Me.optpacote3)
        Me.framepacotedisparos.Controls.Add(Me.Label15)
        Me.framepacotedisparos.Controls.Add(Me.Label14)
        Me.framepacotedisparos.Location = New System.Drawing.Point(36, 6)
        Me.framepacotedisparos.Name = "framepacotedisparos"
        Me.framepacotedisparos.Size = New System.Drawing.Size(806, 494)
        Me.framepacotedisparos.TabIndex = 141
        Me.framepacotedisparos.Visible = false
        '
        'frameavanca
        '
        Me.frameavanca.Controls.Add(Me.cmdcancelapacote)
        Me.frameavanca.Controls.Add(Me.cmdadquirepacote)
        Me.frameavanca.Location = New System.Drawing.Point(478, 255)
        Me.frameavanca.Name = "frameavanca"
        Me.frameavanca.Size = New System.Drawing.Size(276, 221)
        Me.frameavanca.TabIndex = 158
        '
        'cmdcancelapacote
        '
        Me.cmdcancelapacote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmdcancelapacote.Image = CType(resources.GetObject("cmdcancelapacote.Image"),System.Drawing.Image)
        Me.cmdcancelapacote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdcancelapacote.Location = New System.Drawing.Point(7, 179)
        Me.cmdcancelapacote.Name = "cmdcancelapacote"
        Me.cmdcancelapacote.Size = New System.Drawing.Size(267, 33)
        Me.cmdcancelapacote.TabIndex = 150
        Me.cmdcancelapacote.Text = "&Cancelar (Voltar)"
        Me.cmdcancelapacote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdcancelapacote.UseVisualStyleBackColor = false
        '
        'cmdadquirepacote
        '
        Me.cmdadquirepacote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmdadquirepacote.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdadquirepacote.Image = CType(resources.GetObject("cmdadquirepacote.Image"),System.Drawing.Image)
        Me.cmdadquirepacote.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdadquirepacote.Location = New System.Drawing.Point(7, 16)
        Me.cmdadquirepacote.Name = "cmdadquirepacote"
        Me.cmdadquirepacote.Size = New System.Drawing.Size(267, 157)
        Me.cmdadquirepacote.TabIndex = 149
        Me.cmdadquirepacote.Text = "&Avançar Aquisição de Pacote"
        Me.cmdadquirepacote.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdadquirepacote.UseVisualStyleBackColor = false
        '
        'framecodigoativacao
        '
        Me.framecodigoativacao.Controls.Add(Me.cmdconfirmacodigoativacao)
        Me.framecodigoativacao.Controls.Add(Me.Label17)
        Me.framecodigoativacao.Controls.Add(Me.Label18)
        Me.framecodigoativacao.Controls.Add(Me.txtcodigoativacao)
        Me.framecodigoativacao.Location = New System.Drawing.Point(52, 253)
        Me.framecodigoativacao.Name = "framecodigoativacao"
        Me.framecodigoativacao.Size = New System.Drawing.Size(378, 208)
        Me.framecodigoativacao.TabIndex = 157
        '
        'cmdconfirmacodigoativacao
        '
        Me.cmdconfirmacodigoativacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.cmdconfirmacodigoativacao.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdconfirmacodigoativacao.Image = CType(resources.GetObject("cmdconfirmacodigoativacao.Image"),System.Drawing.Image)
        Me.cmdconfirmacodigoativacao.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdconfirmacodigoativacao.Location = New System.Drawing.Point(55, 140)
        Me.cmdconfirmacodigoativacao.Name = "cmdconfirmacodigoativacao"
        Me.cmdconfirmacodigoativacao.Size = New System.Drawing.Size(272, 42)
        Me.cmdconfirmacodigoativacao.TabIndex = 152
        Me.cmdconfirmacodigoativacao.Text = "&Confirmar Código de Ativação"
        Me.cmdconfirmacodigoativacao.UseVisualStyleBackColor = false
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Font = New System.Drawing.Font("Carter One", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(100, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(227, 29)
        Me.Label17.TabIndex = 151
        Me.Label17.Text = "Confirmação de E-mail"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(12, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(344, 20)
        Me.Label18.TabIndex = 150
        Me.Label18.Text = "Digite o CÓDIGO DE ATIVAÇÃO recebido em seu e-mail"
        '
        'txtcodigoativacao
        '
        Me.txtcodigoativacao.Location = New System.Drawing.Point(57, 99)
        Me.txtcodigoativacao.MaxLength = 6
        Me.txtcodigoativacao.Name = "txtcodigoativacao"
        Me.txtcodigoativacao.Size = New System.Drawing.Size(263, 28)
        Me.txtcodigoativacao.TabIndex = 149
        Me.txtcodigoativacao.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'framedadoscliente
        '
        Me.framedadoscliente.Controls.Add(Me.Label28)
        Me.framedadoscliente.Controls.Add(Me.Label25)
        Me.framedadoscliente.Controls.Add(Me.txtnumerocliente)
        Me.framedadoscliente.Controls.Add(Me.Label23)
        Me.framedadoscliente.Controls.Add(Me.txtdddcliente)
        Me.framedadoscliente.Controls.Add(Me.Label22)
        Me.framedadoscliente.Controls.Add(Me.txtemailcliente)
        Me.framedadoscliente.Controls.Add(Me.Label20)
        Me.framedadoscliente.Controls.Add(Me.txtnomecliente)
        Me.framedadoscliente.Location = New System.Drawing.Point(37, 262)
        Me.framedadoscliente.Name = "framedadoscliente"
        Me.framedadoscliente.Size = New System.Drawing.Size(412, 173)
        Me.framedadoscliente.TabIndex = 148
        '
        'Label28
        '
        Me.Label28.AutoSize = true
        Me.Label28.Font = New System.Drawing.Font("Carter One", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(32, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(219, 29)
        Me.Label28.TabIndex = 148
        Me.Label28.Text = "Entre com Seus dados:"
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.Location = New System.Drawing.Point(189, 118)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(63, 20)
        Me.Label25.TabIndex = 147
        Me.Label25.Text = "Número:"
        '
        'txtnumerocliente
        '
        Me.txtnumerocliente.Location = New System.Drawing.Point(261, 115)
        Me.txtnumerocliente.MaxLength = 9
        Me.txtnumerocliente.Name = "txtnumerocliente"
        Me.txtnumerocliente.Size = New System.Drawing.Size(148, 28)
        Me.txtnumerocliente.TabIndex = 3
        Me.txtnumerocliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.Location = New System.Drawing.Point(3, 118)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(141, 20)
        Me.Label23.TabIndex = 145
        Me.Label23.Text = "Telefone:                DDD"
        '
        'txtdddcliente
        '
        Me.txtdddcliente.Location = New System.Drawing.Point(146, 115)
        Me.txtdddcliente.MaxLength = 2
        Me.txtdddcliente.Name = "txtdddcliente"
        Me.txtdddcliente.Size = New System.Drawing.Size(31, 28)
        Me.txtdddcliente.TabIndex = 2
        Me.txtdddcliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Location = New System.Drawing.Point(3, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 20)
        Me.Label22.TabIndex = 143
        Me.Label22.Text = "E-mail:"
        '
        'txtemailcliente
        '
        Me.txtemailcliente.Location = New System.Drawing.Point(146, 85)
        Me.txtemailcliente.MaxLength = 250
        Me.txtemailcliente.Name = "txtemailcliente"
        Me.txtemailcliente.Size = New System.Drawing.Size(263, 28)
        Me.txtemailcliente.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Location = New System.Drawing.Point(3, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(113, 20)
        Me.Label20.TabIndex = 140
        Me.Label20.Text = "Nome Completo:"
        '
        'txtnomecliente
        '
        Me.txtnomecliente.Location = New System.Drawing.Point(146, 52)
        Me.txtnomecliente.MaxLength = 200
        Me.txtnomecliente.Name = "txtnomecliente"
        Me.txtnomecliente.Size = New System.Drawing.Size(263, 28)
        Me.txtnomecliente.TabIndex = 0
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(105, 130)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 25)
        Me.Label16.TabIndex = 156
        Me.Label16.Text = "0006"
        Me.Label16.Visible = false
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(102, 222)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(59, 25)
        Me.Label27.TabIndex = 155
        Me.Label27.Text = "0005"
        Me.Label27.Visible = false
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(104, 188)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 25)
        Me.Label26.TabIndex = 154
        Me.Label26.Text = "0004"
        Me.Label26.Visible = false
        '
        'lblcoditem0003
        '
        Me.lblcoditem0003.AutoSize = true
        Me.lblcoditem0003.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblcoditem0003.ForeColor = System.Drawing.Color.White
        Me.lblcoditem0003.Location = New System.Drawing.Point(104, 157)
        Me.lblcoditem0003.Name = "lblcoditem0003"
        Me.lblcoditem0003.Size = New System.Drawing.Size(60, 25)
        Me.lblcoditem0003.TabIndex = 153
        Me.lblcoditem0003.Text = "0003"
        Me.lblcoditem0003.Visible = false
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(483, 134)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 25)
        Me.Label19.TabIndex = 152
        Me.Label19.Text = "GRÁTIS"
        '
        'optpacote0
        '
        Me.optpacote0.AutoSize = true
        Me.optpacote0.Location = New System.Drawing.Point(198, 134)
        Me.optpacote0.Name = "optpacote0"
        Me.optpacote0.Size = New System.Drawing.Size(224, 24)
        Me.optpacote0.TabIndex = 151
        Me.optpacote0.Text = "Pacote com 20 (Vinte) Disparos"
        Me.optpacote0.UseVisualStyleBackColor = true
        '
        'lblvalorpacote5
        '
        Me.lblvalorpacote5.AutoSize = true
        Me.lblvalorpacote5.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblvalorpacote5.ForeColor = System.Drawing.Color.White
        Me.lblvalorpacote5.Location = New System.Drawing.Point(483, 222)
        Me.lblvalorpacote5.Name = "lblvalorpacote5"
        Me.lblvalorpacote5.Size = New System.Drawing.Size(85, 25)
        Me.lblvalorpacote5.TabIndex = 147
        Me.lblvalorpacote5.Text = "R$ 159,90"
        '
        'optpacote5
        '
        Me.optpacote5.AutoSize = true
        Me.optpacote5.Location = New System.Drawing.Point(198, 222)
        Me.optpacote5.Name = "optpacote5"
        Me.optpacote5.Size = New System.Drawing.Size(266, 24)
        Me.optpacote5.TabIndex = 146
        Me.optpacote5.Text = "Pacote com 10.000 (Dez Mil) Disparos"
        Me.optpacote5.UseVisualStyleBackColor = true
        '
        'lblvalorpacote4
        '
        Me.lblvalorpacote4.AutoSize = true
        Me.lblvalorpacote4.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblvalorpacote4.ForeColor = System.Drawing.Color.White
        Me.lblvalorpacote4.Location = New System.Drawing.Point(483, 192)
        Me.lblvalorpacote4.Name = "lblvalorpacote4"
        Me.lblvalorpacote4.Size = New System.Drawing.Size(82, 25)
        Me.lblvalorpacote4.TabIndex = 145
        Me.lblvalorpacote4.Text = "R$ 89,90"
        '
        'optpacote4
        '
        Me.optpacote4.AutoSize = true
        Me.optpacote4.Checked = true
        Me.optpacote4.Location = New System.Drawing.Point(198, 192)
        Me.optpacote4.Name = "optpacote4"
        Me.optpacote4.Size = New System.Drawing.Size(268, 24)
        Me.optpacote4.TabIndex = 144
        Me.optpacote4.TabStop = true
        Me.optpacote4.Text = "Pacote com 5000 (Cinco Mil) Disparos"
        Me.optpacote4.UseVisualStyleBackColor = true
        '
        'lblvalorpacote3
        '
        Me.lblvalorpacote3.AutoSize = true
        Me.lblvalorpacote3.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblvalorpacote3.ForeColor = System.Drawing.Color.White
        Me.lblvalorpacote3.Location = New System.Drawing.Point(483, 162)
        Me.lblvalorpacote3.Name = "lblvalorpacote3"
        Me.lblvalorpacote3.Size = New System.Drawing.Size(77, 25)
        Me.lblvalorpacote3.TabIndex = 143
        Me.lblvalorpacote3.Text = "R$ 19,90"
        '
        'optpacote3
        '
        Me.optpacote3.AutoSize = true
        Me.optpacote3.Location = New System.Drawing.Point(198, 162)
        Me.optpacote3.Name = "optpacote3"
        Me.optpacote3.Size = New System.Drawing.Size(227, 24)
        Me.optpacote3.TabIndex = 142
        Me.optpacote3.Text = "Pacote com 1000 (Mil) Disparos"
        Me.optpacote3.UseVisualStyleBackColor = true
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Font = New System.Drawing.Font("Carter One", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(248, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(487, 25)
        Me.Label15.TabIndex = 141
        Me.Label15.Text = "Permite o Envio de E-mails através de servidores do aplicativo"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(122, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(628, 54)
        Me.Label14.TabIndex = 140
        Me.Label14.Text = "Adquirir Pacote de Envio (Disparos)"
        '
        'EpError
        '
        Me.EpError.ContainerControl = Me
        '
        'frmenviaemails
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = true
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"),System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1016, 509)
        Me.Controls.Add(Me.framegerarenviospam)
        Me.Controls.Add(Me.frameenviandospam)
        Me.Controls.Add(Me.framepacotedisparos)
        Me.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Name = "frmenviaemails"
        Me.Text = "Envio de E-mails"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frameemailmarketing.ResumeLayout(false)
        Me.tabfuncoes.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        Me.framemensagem.ResumeLayout(false)
        Me.framemensagem.PerformLayout
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        Me.TabPage5.ResumeLayout(false)
        Me.TabPage5.PerformLayout
        Me.Frameimagemfinal.ResumeLayout(false)
        Me.Frameimagemfinal.PerformLayout
        Me.Frameimageminicio.ResumeLayout(false)
        Me.Frameimageminicio.PerformLayout
        Me.TabPage4.ResumeLayout(false)
        Me.frameanexararquivo.ResumeLayout(false)
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        Me.framegerarenviospam.ResumeLayout(false)
        Me.framegerarenviospam.PerformLayout
        Me.frameservidor.ResumeLayout(false)
        Me.frameservidor.PerformLayout
        Me.framelistaemails.ResumeLayout(false)
        Me.framedisparos.ResumeLayout(false)
        Me.framedisparos.PerformLayout
        Me.frameenviandospam.ResumeLayout(false)
        Me.framedisparos2.ResumeLayout(false)
        Me.framedisparos2.PerformLayout
        Me.Panel6.ResumeLayout(false)
        Me.Panel6.PerformLayout
        Me.frameselecaoservidor.ResumeLayout(false)
        Me.frameselecaoservidor.PerformLayout
        Me.framedadosservidor.ResumeLayout(false)
        Me.framedadosservidor.PerformLayout
        Me.Panel5.ResumeLayout(false)
        Me.Panel5.PerformLayout
        CType(Me.picfundored,System.ComponentModel.ISupportInitialize).EndInit
        Me.framepacotedisparos.ResumeLayout(false)
        Me.framepacotedisparos.PerformLayout
        Me.frameavanca.ResumeLayout(false)
        Me.framecodigoativacao.ResumeLayout(false)
        Me.framecodigoativacao.PerformLayout
        Me.framedadoscliente.ResumeLayout(false)
        Me.framedadoscliente.PerformLayout
        CType(Me.EpError,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents comboservidor As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents frameemailmarketing As System.Windows.Forms.Panel
    Friend WithEvents cmdsaijanela As System.Windows.Forms.Button
    Friend WithEvents cmdiniciaenvio As System.Windows.Forms.Button
    Friend WithEvents listaservidores As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabfuncoes As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtassunto As System.Windows.Forms.TextBox
    Friend WithEvents framemensagem As System.Windows.Forms.Panel
    Friend WithEvents txtmensagem As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents listaemails As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbltotallistageral As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents chkignoraspam As System.Windows.Forms.CheckBox
    Friend WithEvents chkignoraerros As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents chksomentenaoenviados As System.Windows.Forms.CheckBox
    Friend WithEvents chkincluiresponsavel As System.Windows.Forms.CheckBox
    Friend WithEvents cmnovospam As System.Windows.Forms.Button
    Friend WithEvents chkcorpohtml As System.Windows.Forms.RadioButton
    Friend WithEvents cmdsalvaspam As System.Windows.Forms.Button
    Friend WithEvents chksomentetexto As System.Windows.Forms.RadioButton
    Friend WithEvents cmdabrespam As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Frameimagemfinal As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Optalinhamentodireita1 As System.Windows.Forms.RadioButton
    Friend WithEvents Optalinhamentocentro1 As System.Windows.Forms.RadioButton
    Friend WithEvents Optalinhamentoesquerda1 As System.Windows.Forms.RadioButton
    Friend WithEvents txtvertical1 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Txthorizontal1 As System.Windows.Forms.TextBox
    Friend WithEvents Cmdbuscar1 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Txtcaminhoimagemfinal As System.Windows.Forms.TextBox
    Friend WithEvents Chkimagemfinal As System.Windows.Forms.CheckBox
    Friend WithEvents chkimageminicio As System.Windows.Forms.CheckBox
    Friend WithEvents Frameimageminicio As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Optalinhamentodireita0 As System.Windows.Forms.RadioButton
    Friend WithEvents Optalinhamentocentro0 As System.Windows.Forms.RadioButton
    Friend WithEvents Optalinhamentoesquerda0 As System.Windows.Forms.RadioButton
    Friend WithEvents txtvertical0 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Txthorizontal0 As System.Windows.Forms.TextBox
    Friend WithEvents Cmdbuscar As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txtcaminhoimageminicio As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents frameanexararquivo As System.Windows.Forms.Panel
    Friend WithEvents cmdremover As System.Windows.Forms.Button
    Friend WithEvents cmdadicionar As System.Windows.Forms.Button
    Friend WithEvents listaanexos As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents combonomelista As System.Windows.Forms.ComboBox
    Friend WithEvents cmdincluiemailnalista As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdservidoraplicativo As System.Windows.Forms.Button
    Friend WithEvents framegerarenviospam As System.Windows.Forms.Panel
    Friend WithEvents lblemailcliente As System.Windows.Forms.Label
    Friend WithEvents frameservidor As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents framelistaemails As System.Windows.Forms.Panel
    Friend WithEvents cmdadicionaemail As System.Windows.Forms.Button
    Friend WithEvents cmdremoverecusados As System.Windows.Forms.Button
    Friend WithEvents cmdlimpaenviados As System.Windows.Forms.Button
    Friend WithEvents cmdlimpalista As System.Windows.Forms.Button
    Friend WithEvents cmdsalvarnovalista As System.Windows.Forms.Button
    Friend WithEvents cmdremoveemail As System.Windows.Forms.Button
    Friend WithEvents framedisparos As System.Windows.Forms.Panel
    Friend WithEvents cmdutilizaservidorescadastrados As System.Windows.Forms.Button
    Friend WithEvents cmdadquiredisparos As System.Windows.Forms.Button
    Friend WithEvents lbltotaldisparos As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents frameenviandospam As System.Windows.Forms.Panel
    Friend WithEvents framedisparos2 As System.Windows.Forms.Panel
    Friend WithEvents cmdadquiredisparos2 As System.Windows.Forms.Button
    Friend WithEvents lbltotaldisparos2 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents lbltotal As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblultimoenviado As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdvoltanenvio As System.Windows.Forms.Button
    Friend WithEvents barraprogresso As System.Windows.Forms.ProgressBar
    Friend WithEvents cmdcontinuar As System.Windows.Forms.Button
    Friend WithEvents cmdpausar As System.Windows.Forms.Button
    Friend WithEvents frameselecaoservidor As System.Windows.Forms.Panel
    Friend WithEvents comboservidores2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdverdados As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents framedadosservidor As System.Windows.Forms.Panel
    Friend WithEvents txtemailremetente As System.Windows.Forms.TextBox
    Friend WithEvents chkutilizaremetentesmtp As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbltempoenvio As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblmaximo As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtportasmtp As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtusuariosmtp As System.Windows.Forms.TextBox
    Friend WithEvents txtsenhasmtp As System.Windows.Forms.TextBox
    Friend WithEvents txtservidorsmtp As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents picfundored As System.Windows.Forms.PictureBox
    Friend WithEvents framepacotedisparos As System.Windows.Forms.Panel
    Friend WithEvents frameavanca As System.Windows.Forms.Panel
    Friend WithEvents cmdcancelapacote As System.Windows.Forms.Button
    Friend WithEvents cmdadquirepacote As System.Windows.Forms.Button
    Friend WithEvents framecodigoativacao As System.Windows.Forms.Panel
    Friend WithEvents cmdconfirmacodigoativacao As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtcodigoativacao As System.Windows.Forms.TextBox
    Friend WithEvents framedadoscliente As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtnumerocliente As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtdddcliente As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtemailcliente As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtnomecliente As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblcoditem0003 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents optpacote0 As System.Windows.Forms.RadioButton
    Friend WithEvents lblvalorpacote5 As System.Windows.Forms.Label
    Friend WithEvents optpacote5 As System.Windows.Forms.RadioButton
    Friend WithEvents lblvalorpacote4 As System.Windows.Forms.Label
    Friend WithEvents optpacote4 As System.Windows.Forms.RadioButton
    Friend WithEvents lblvalorpacote3 As System.Windows.Forms.Label
    Friend WithEvents optpacote3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents EpError As System.Windows.Forms.ErrorProvider
End Class
