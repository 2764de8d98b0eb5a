<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmcadastroservidores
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcadastroservidores))
        Me.framedadosservidor = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtmaxemails = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txttempo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbldatacadastro = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblcodigo = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.optstatuscadastro1 = New System.Windows.Forms.RadioButton()
        Me.optstatuscadastro2 = New System.Windows.Forms.RadioButton()
        Me.optstatuscadastro0 = New System.Windows.Forms.RadioButton()
        Me.txtremetente = New System.Windows.Forms.TextBox()
        Me.chkutilizarremetente = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtservidor = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtportasmtp = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtusuariosmtp = New System.Windows.Forms.TextBox()
        Me.txtsenhasmtp = New System.Windows.Forms.TextBox()
        Me.txtservidorsmtp = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtportapop3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtpop3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.frameprincipal = New System.Windows.Forms.Panel()
        Me.barraferramentas = New System.Windows.Forms.ToolStrip()
        Me.cmdnovocadastro = New System.Windows.Forms.ToolStripButton()
        Me.cmdsalvaservidor = New System.Windows.Forms.ToolStripButton()
        Me.cmdvoltacadastro = New System.Windows.Forms.ToolStripButton()
        Me.cmdavancacadastro = New System.Windows.Forms.ToolStripButton()
        Me.cmdbuscar = New System.Windows.Forms.ToolStripButton()
        Me.cmdexcluir = New System.Windows.Forms.ToolStripButton()
        Me.cmdsairdajanela = New System.Windows.Forms.ToolStripButton()
        Me.framelistaservidores = New System.Windows.Forms.Panel()
        Me.cmdabrecadastro = New System.Windows.Forms.Button()
        Me.cmdsaibuscalista = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.listaservidores = New System.Windows.Forms.ListView()
        Me.colcodigo = New System.Windows.Forms.ColumnHeader()
        Me.colservidor = New System.Windows.Forms.ColumnHeader()
        Me.colenderecoservidor = New System.Windows.Forms.ColumnHeader()
        Me.colusuario = New System.Windows.Forms.ColumnHeader()
        Me.colsenha = New System.Windows.Forms.ColumnHeader()
        Me.coltempo = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.EpError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.framedadosservidor.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.frameprincipal.SuspendLayout()
        Me.barraferramentas.SuspendLayout()
        Me.framelistaservidores.SuspendLayout()
        CType(Me.EpError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'framedadosservidor
        '
        Me.framedadosservidor.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framedadosservidor.Controls.Add(Me.Label12)
        Me.framedadosservidor.Controls.Add(Me.txtmaxemails)
        Me.framedadosservidor.Controls.Add(Me.Label13)
        Me.framedadosservidor.Controls.Add(Me.Label11)
        Me.framedadosservidor.Controls.Add(Me.txttempo)
        Me.framedadosservidor.Controls.Add(Me.Label10)
        Me.framedadosservidor.Controls.Add(Me.lbldatacadastro)
        Me.framedadosservidor.Controls.Add(Me.Label8)
        Me.framedadosservidor.Controls.Add(Me.lblcodigo)
        Me.framedadosservidor.Controls.Add(Me.Label9)
        Me.framedadosservidor.Controls.Add(Me.optstatuscadastro1)
        Me.framedadosservidor.Controls.Add(Me.optstatuscadastro2)
        Me.framedadosservidor.Controls.Add(Me.optstatuscadastro0)
        Me.framedadosservidor.Controls.Add(Me.txtremetente)
        Me.framedadosservidor.Controls.Add(Me.chkutilizarremetente)
        Me.framedadosservidor.Controls.Add(Me.Label5)
        Me.framedadosservidor.Controls.Add(Me.txtservidor)
        Me.framedadosservidor.Controls.Add(Me.Label1)
        Me.framedadosservidor.Controls.Add(Me.Label74)
        Me.framedadosservidor.Controls.Add(Me.txtportasmtp)
        Me.framedadosservidor.Controls.Add(Me.Label72)
        Me.framedadosservidor.Controls.Add(Me.txtusuariosmtp)
        Me.framedadosservidor.Controls.Add(Me.txtsenhasmtp)
        Me.framedadosservidor.Controls.Add(Me.txtservidorsmtp)
        Me.framedadosservidor.Controls.Add(Me.Label69)
        Me.framedadosservidor.Controls.Add(Me.Label70)
        Me.framedadosservidor.Controls.Add(Me.Label71)
        Me.framedadosservidor.Controls.Add(Me.Panel1)
        Me.framedadosservidor.Location = New System.Drawing.Point(3, 208)
        Me.framedadosservidor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.framedadosservidor.Name = "framedadosservidor"
        Me.framedadosservidor.Size = New System.Drawing.Size(742, 346)
        Me.framedadosservidor.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(611, 185)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 17)
        Me.Label12.TabIndex = 144
        Me.Label12.Text = "Emails"
        '
        'txtmaxemails
        '
        Me.txtmaxemails.Location = New System.Drawing.Point(539, 182)
        Me.txtmaxemails.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtmaxemails.Name = "txtmaxemails"
        Me.txtmaxemails.Size = New System.Drawing.Size(62, 24)
        Me.txtmaxemails.TabIndex = 6
        Me.txtmaxemails.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(323, 185)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 17)
        Me.Label13.TabIndex = 142
        Me.Label13.Text = "Número Máximo de Envios por Hora:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(196, 185)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 17)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "Segundos"
        '
        'txttempo
        '
        Me.txttempo.Location = New System.Drawing.Point(126, 182)
        Me.txttempo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txttempo.Name = "txttempo"
        Me.txttempo.Size = New System.Drawing.Size(62, 24)
        Me.txttempo.TabIndex = 5
        Me.txttempo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(5, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 17)
        Me.Label10.TabIndex = 139
        Me.Label10.Text = "Tempo entre envios:"
        '
        'lbldatacadastro
        '
        Me.lbldatacadastro.AutoSize = True
        Me.lbldatacadastro.BackColor = System.Drawing.Color.Transparent
        Me.lbldatacadastro.Location = New System.Drawing.Point(134, 307)
        Me.lbldatacadastro.Name = "lbldatacadastro"
        Me.lbldatacadastro.Size = New System.Drawing.Size(26, 17)
        Me.lbldatacadastro.TabIndex = 138
        Me.lbldatacadastro.Text = "00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(22, 307)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 17)
        Me.Label8.TabIndex = 137
        Me.Label8.Text = "Data do Cadastro:"
        '
        'lblcodigo
        '
        Me.lblcodigo.AutoSize = True
        Me.lblcodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblcodigo.Location = New System.Drawing.Point(133, 290)
        Me.lblcodigo.Name = "lblcodigo"
        Me.lblcodigo.Size = New System.Drawing.Size(26, 17)
        Me.lblcodigo.TabIndex = 136
        Me.lblcodigo.Text = "00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(11, 290)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 17)
        Me.Label9.TabIndex = 135
        Me.Label9.Text = "Código de Cadastro:"
        '
        'optstatuscadastro1
        '
        Me.optstatuscadastro1.AutoSize = True
        Me.optstatuscadastro1.Location = New System.Drawing.Point(494, 286)
        Me.optstatuscadastro1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optstatuscadastro1.Name = "optstatuscadastro1"
        Me.optstatuscadastro1.Size = New System.Drawing.Size(119, 21)
        Me.optstatuscadastro1.TabIndex = 12
        Me.optstatuscadastro1.Text = "Ativo e Verificado"
        Me.optstatuscadastro1.UseVisualStyleBackColor = True
        '
        'optstatuscadastro2
        '
        Me.optstatuscadastro2.AutoSize = True
        Me.optstatuscadastro2.Location = New System.Drawing.Point(626, 286)
        Me.optstatuscadastro2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optstatuscadastro2.Name = "optstatuscadastro2"
        Me.optstatuscadastro2.Size = New System.Drawing.Size(65, 21)
        Me.optstatuscadastro2.TabIndex = 13
        Me.optstatuscadastro2.Text = "Inativo"
        Me.optstatuscadastro2.UseVisualStyleBackColor = True
        '
        'optstatuscadastro0
        '
        Me.optstatuscadastro0.AutoSize = True
        Me.optstatuscadastro0.Checked = True
        Me.optstatuscadastro0.Location = New System.Drawing.Point(425, 286)
        Me.optstatuscadastro0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.optstatuscadastro0.Name = "optstatuscadastro0"
        Me.optstatuscadastro0.Size = New System.Drawing.Size(54, 21)
        Me.optstatuscadastro0.TabIndex = 11
        Me.optstatuscadastro0.TabStop = True
        Me.optstatuscadastro0.Text = "Ativo"
        Me.optstatuscadastro0.UseVisualStyleBackColor = True
        '
        'txtremetente
        '
        Me.txtremetente.Location = New System.Drawing.Point(397, 216)
        Me.txtremetente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtremetente.Name = "txtremetente"
        Me.txtremetente.Size = New System.Drawing.Size(318, 24)
        Me.txtremetente.TabIndex = 8
        '
        'chkutilizarremetente
        '
        Me.chkutilizarremetente.AutoSize = True
        Me.chkutilizarremetente.Location = New System.Drawing.Point(126, 216)
        Me.chkutilizarremetente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkutilizarremetente.Name = "chkutilizarremetente"
        Me.chkutilizarremetente.Size = New System.Drawing.Size(170, 21)
        Me.chkutilizarremetente.TabIndex = 7
        Me.chkutilizarremetente.Text = "Utilizar ""Responder Para:"""
        Me.chkutilizarremetente.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(304, 217)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 17)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Remetente:"
        '
        'txtservidor
        '
        Me.txtservidor.Location = New System.Drawing.Point(125, 18)
        Me.txtservidor.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtservidor.Name = "txtservidor"
        Me.txtservidor.Size = New System.Drawing.Size(590, 24)
        Me.txtservidor.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 17)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "Nome do Servidor"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.White
        Me.Label74.Location = New System.Drawing.Point(611, 152)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(78, 18)
        Me.Label74.TabIndex = 110
        Me.Label74.Text = "Padrão: 587"
        '
        'txtportasmtp
        '
        Me.txtportasmtp.Location = New System.Drawing.Point(503, 150)
        Me.txtportasmtp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtportasmtp.Name = "txtportasmtp"
        Me.txtportasmtp.Size = New System.Drawing.Size(98, 24)
        Me.txtportasmtp.TabIndex = 4
        Me.txtportasmtp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(437, 154)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(43, 17)
        Me.Label72.TabIndex = 107
        Me.Label72.Text = "Porta:"
        '
        'txtusuariosmtp
        '
        Me.txtusuariosmtp.Location = New System.Drawing.Point(126, 107)
        Me.txtusuariosmtp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtusuariosmtp.Name = "txtusuariosmtp"
        Me.txtusuariosmtp.Size = New System.Drawing.Size(588, 24)
        Me.txtusuariosmtp.TabIndex = 2
        '
        'txtsenhasmtp
        '
        Me.txtsenhasmtp.Location = New System.Drawing.Point(126, 150)
        Me.txtsenhasmtp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtsenhasmtp.Name = "txtsenhasmtp"
        Me.txtsenhasmtp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtsenhasmtp.Size = New System.Drawing.Size(304, 24)
        Me.txtsenhasmtp.TabIndex = 3
        '
        'txtservidorsmtp
        '
        Me.txtservidorsmtp.Location = New System.Drawing.Point(126, 64)
        Me.txtservidorsmtp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtservidorsmtp.Name = "txtservidorsmtp"
        Me.txtservidorsmtp.Size = New System.Drawing.Size(588, 24)
        Me.txtservidorsmtp.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Location = New System.Drawing.Point(5, 154)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(45, 17)
        Me.Label69.TabIndex = 103
        Me.Label69.Text = "Senha:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Location = New System.Drawing.Point(5, 111)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(101, 17)
        Me.Label70.TabIndex = 102
        Me.Label70.Text = "Nome de Usuário:"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Location = New System.Drawing.Point(5, 68)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(109, 17)
        Me.Label71.TabIndex = 101
        Me.Label71.Text = "Endereço Servidor:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtportapop3)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtpop3)
        Me.Panel1.Location = New System.Drawing.Point(6, 244)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(711, 35)
        Me.Panel1.TabIndex = 149
        Me.Panel1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 17)
        Me.Label2.TabIndex = 145
        Me.Label2.Text = "Endereço PO3:"
        '
        'txtportapop3
        '
        Me.txtportapop3.Location = New System.Drawing.Point(497, 4)
        Me.txtportapop3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtportapop3.Name = "txtportapop3"
        Me.txtportapop3.Size = New System.Drawing.Size(98, 24)
        Me.txtportapop3.TabIndex = 10
        Me.txtportapop3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(449, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 17)
        Me.Label6.TabIndex = 147
        Me.Label6.Text = "Porta:"
        '
        'txtpop3
        '
        Me.txtpop3.Location = New System.Drawing.Point(120, 4)
        Me.txtpop3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtpop3.Name = "txtpop3"
        Me.txtpop3.Size = New System.Drawing.Size(318, 24)
        Me.txtpop3.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(414, 54)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Cadastro de Servidores"
        '
        'frameprincipal
        '
        Me.frameprincipal.BackColor = System.Drawing.Color.Transparent
        Me.frameprincipal.Controls.Add(Me.barraferramentas)
        Me.frameprincipal.Controls.Add(Me.Label4)
        Me.frameprincipal.Controls.Add(Me.framedadosservidor)
        Me.frameprincipal.Controls.Add(Me.framelistaservidores)
        Me.frameprincipal.Location = New System.Drawing.Point(12, 12)
        Me.frameprincipal.Name = "frameprincipal"
        Me.frameprincipal.Size = New System.Drawing.Size(1038, 558)
        Me.frameprincipal.TabIndex = 121
        '
        'barraferramentas
        '
        Me.barraferramentas.BackgroundImage = CType(resources.GetObject("barraferramentas.BackgroundImage"), System.Drawing.Image)
        Me.barraferramentas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.barraferramentas.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barraferramentas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnovocadastro, Me.cmdsalvaservidor, Me.cmdvoltacadastro, Me.cmdavancacadastro, Me.cmdbuscar, Me.cmdexcluir, Me.cmdsairdajanela})
        Me.barraferramentas.Location = New System.Drawing.Point(0, 0)
        Me.barraferramentas.Name = "barraferramentas"
        Me.barraferramentas.Size = New System.Drawing.Size(1038, 153)
        Me.barraferramentas.TabIndex = 121
        Me.barraferramentas.Text = "ToolStrip1"
        '
        'cmdnovocadastro
        '
        Me.cmdnovocadastro.Image = CType(resources.GetObject("cmdnovocadastro.Image"), System.Drawing.Image)
        Me.cmdnovocadastro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdnovocadastro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdnovocadastro.Name = "cmdnovocadastro"
        Me.cmdnovocadastro.Size = New System.Drawing.Size(155, 150)
        Me.cmdnovocadastro.Text = "&Iniciar NOVO CADASTRO"
        Me.cmdnovocadastro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdnovocadastro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdsalvaservidor
        '
        Me.cmdsalvaservidor.Image = CType(resources.GetObject("cmdsalvaservidor.Image"), System.Drawing.Image)
        Me.cmdsalvaservidor.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdsalvaservidor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdsalvaservidor.Name = "cmdsalvaservidor"
        Me.cmdsalvaservidor.Size = New System.Drawing.Size(132, 150)
        Me.cmdsalvaservidor.Text = "&SALVAR servidor"
        Me.cmdsalvaservidor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdsalvaservidor.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdvoltacadastro
        '
        Me.cmdvoltacadastro.Image = CType(resources.GetObject("cmdvoltacadastro.Image"), System.Drawing.Image)
        Me.cmdvoltacadastro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdvoltacadastro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdvoltacadastro.Name = "cmdvoltacadastro"
        Me.cmdvoltacadastro.Size = New System.Drawing.Size(132, 150)
        Me.cmdvoltacadastro.Text = "&Voltar Cadastro"
        Me.cmdvoltacadastro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdvoltacadastro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdavancacadastro
        '
        Me.cmdavancacadastro.Image = CType(resources.GetObject("cmdavancacadastro.Image"), System.Drawing.Image)
        Me.cmdavancacadastro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdavancacadastro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdavancacadastro.Name = "cmdavancacadastro"
        Me.cmdavancacadastro.Size = New System.Drawing.Size(132, 150)
        Me.cmdavancacadastro.Text = "&Avançar Cadastro"
        Me.cmdavancacadastro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdavancacadastro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdbuscar
        '
        Me.cmdbuscar.Image = CType(resources.GetObject("cmdbuscar.Image"), System.Drawing.Image)
        Me.cmdbuscar.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdbuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdbuscar.Name = "cmdbuscar"
        Me.cmdbuscar.Size = New System.Drawing.Size(142, 150)
        Me.cmdbuscar.Text = "&Carregar Lista (Busca)"
        Me.cmdbuscar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdbuscar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdexcluir
        '
        Me.cmdexcluir.Image = CType(resources.GetObject("cmdexcluir.Image"), System.Drawing.Image)
        Me.cmdexcluir.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdexcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdexcluir.Name = "cmdexcluir"
        Me.cmdexcluir.Size = New System.Drawing.Size(132, 150)
        Me.cmdexcluir.Text = "&EXCLUIR Cadastro"
        Me.cmdexcluir.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdexcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdsairdajanela
        '
        Me.cmdsairdajanela.Image = CType(resources.GetObject("cmdsairdajanela.Image"), System.Drawing.Image)
        Me.cmdsairdajanela.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdsairdajanela.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdsairdajanela.Name = "cmdsairdajanela"
        Me.cmdsairdajanela.Size = New System.Drawing.Size(132, 150)
        Me.cmdsairdajanela.Text = "&Sair da Janela"
        Me.cmdsairdajanela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdsairdajanela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'framelistaservidores
        '
        Me.framelistaservidores.BackgroundImage = CType(resources.GetObject("framelistaservidores.BackgroundImage"), System.Drawing.Image)
        Me.framelistaservidores.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framelistaservidores.Controls.Add(Me.cmdabrecadastro)
        Me.framelistaservidores.Controls.Add(Me.cmdsaibuscalista)
        Me.framelistaservidores.Controls.Add(Me.Label7)
        Me.framelistaservidores.Controls.Add(Me.listaservidores)
        Me.framelistaservidores.Location = New System.Drawing.Point(11, 197)
        Me.framelistaservidores.Name = "framelistaservidores"
        Me.framelistaservidores.Size = New System.Drawing.Size(932, 309)
        Me.framelistaservidores.TabIndex = 140
        Me.framelistaservidores.Visible = False
        '
        'cmdabrecadastro
        '
        Me.cmdabrecadastro.Image = CType(resources.GetObject("cmdabrecadastro.Image"), System.Drawing.Image)
        Me.cmdabrecadastro.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdabrecadastro.Location = New System.Drawing.Point(755, 29)
        Me.cmdabrecadastro.Name = "cmdabrecadastro"
        Me.cmdabrecadastro.Size = New System.Drawing.Size(133, 129)
        Me.cmdabrecadastro.TabIndex = 127
        Me.cmdabrecadastro.Text = "Abrir Cadastro"
        Me.cmdabrecadastro.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdabrecadastro.UseVisualStyleBackColor = True
        '
        'cmdsaibuscalista
        '
        Me.cmdsaibuscalista.Image = CType(resources.GetObject("cmdsaibuscalista.Image"), System.Drawing.Image)
        Me.cmdsaibuscalista.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdsaibuscalista.Location = New System.Drawing.Point(755, 164)
        Me.cmdsaibuscalista.Name = "cmdsaibuscalista"
        Me.cmdsaibuscalista.Size = New System.Drawing.Size(133, 129)
        Me.cmdsaibuscalista.TabIndex = 126
        Me.cmdsaibuscalista.Text = "&Voltar"
        Me.cmdsaibuscalista.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdsaibuscalista.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Carter One", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(140, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(354, 45)
        Me.Label7.TabIndex = 125
        Me.Label7.Text = "Servidores Cadastrados"
        '
        'listaservidores
        '
        Me.listaservidores.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colcodigo, Me.colservidor, Me.colenderecoservidor, Me.colusuario, Me.colsenha, Me.coltempo, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13})
        Me.listaservidores.FullRowSelect = True
        Me.listaservidores.Location = New System.Drawing.Point(18, 60)
        Me.listaservidores.Name = "listaservidores"
        Me.listaservidores.Size = New System.Drawing.Size(731, 230)
        Me.listaservidores.TabIndex = 0
        Me.listaservidores.UseCompatibleStateImageBehavior = False
        Me.listaservidores.View = System.Windows.Forms.View.Details
        '
        'colcodigo
        '
        Me.colcodigo.Text = "Código"
        Me.colcodigo.Width = 103
        '
        'colservidor
        '
        Me.colservidor.Text = "Servidor"
        Me.colservidor.Width = 193
        '
        'colenderecoservidor
        '
        Me.colenderecoservidor.Text = "Endereço"
        Me.colenderecoservidor.Width = 202
        '
        'colusuario
        '
        Me.colusuario.Text = "Usuário"
        Me.colusuario.Width = 205
        '
        'colsenha
        '
        Me.colsenha.Text = "Senha"
        Me.colsenha.Width = 0
        '
        'coltempo
        '
        Me.coltempo.Text = "Tempo"
        Me.coltempo.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 0
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Status"
        Me.ColumnHeader13.Width = 0
        '
        'EpError
        '
        Me.EpError.ContainerControl = Me
        '
        'frmcadastroservidores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1028, 597)
        Me.Controls.Add(Me.frameprincipal)
        Me.Font = New System.Drawing.Font("Carter One", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmcadastroservidores"
        Me.Text = "Cadastro de Servidores"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.framedadosservidor.ResumeLayout(False)
        Me.framedadosservidor.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.frameprincipal.ResumeLayout(False)
        Me.frameprincipal.PerformLayout()
        Me.barraferramentas.ResumeLayout(False)
        Me.barraferramentas.PerformLayout()
        Me.framelistaservidores.ResumeLayout(False)
        Me.framelistaservidores.PerformLayout()
        CType(Me.EpError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents framedadosservidor As System.Windows.Forms.Panel
    Friend WithEvents txtservidor As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txtportasmtp As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtusuariosmtp As System.Windows.Forms.TextBox
    Friend WithEvents txtsenhasmtp As System.Windows.Forms.TextBox
    Friend WithEvents txtservidorsmtp As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtremetente As System.Windows.Forms.TextBox
    Friend WithEvents chkutilizarremetente As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbldatacadastro As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblcodigo As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents optstatuscadastro1 As System.Windows.Forms.RadioButton
    Friend WithEvents optstatuscadastro2 As System.Windows.Forms.RadioButton
    Friend WithEvents optstatuscadastro0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtmaxemails As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txttempo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents frameprincipal As System.Windows.Forms.Panel
    Friend WithEvents barraferramentas As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdnovocadastro As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdsalvaservidor As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdvoltacadastro As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdavancacadastro As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdbuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdexcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdsairdajanela As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtportapop3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtpop3 As System.Windows.Forms.TextBox
    Friend WithEvents framelistaservidores As System.Windows.Forms.Panel
    Friend WithEvents cmdabrecadastro As System.Windows.Forms.Button
    Friend WithEvents cmdsaibuscalista As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents listaservidores As System.Windows.Forms.ListView
    Friend WithEvents colcodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colservidor As System.Windows.Forms.ColumnHeader
    Friend WithEvents colenderecoservidor As System.Windows.Forms.ColumnHeader
    Friend WithEvents colusuario As System.Windows.Forms.ColumnHeader
    Friend WithEvents colsenha As System.Windows.Forms.ColumnHeader
    Friend WithEvents coltempo As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents EpError As System.Windows.Forms.ErrorProvider
End Class
