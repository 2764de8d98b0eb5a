Partial Class frmcadastroemails
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmcadastroemails))
        Me.framecadastroemails = New System.Windows.Forms.Panel()
        Me.barraferramentas = New System.Windows.Forms.ToolStrip()
        Me.cmdnovocadastro = New System.Windows.Forms.ToolStripButton()
        Me.cmdsalvaemail = New System.Windows.Forms.ToolStripButton()
        Me.cmdvoltacadastro = New System.Windows.Forms.ToolStripButton()
        Me.cmdavancacadastro = New System.Windows.Forms.ToolStripButton()
        Me.cmdbuscar = New System.Windows.Forms.ToolStripButton()
        Me.cmdexcluircadastro = New System.Windows.Forms.ToolStripButton()
        Me.cmdsaijanela = New System.Windows.Forms.ToolStripButton()
        Me.framedadosemail = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdcrialistalocalizada = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdexcluirlista = New System.Windows.Forms.Button()
        Me.cmdgeranovalista = New System.Windows.Forms.Button()
        Me.combonomelista = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdcomprapacote = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.optstatuscadastro4 = New System.Windows.Forms.RadioButton()
        Me.optstatuscadastro3 = New System.Windows.Forms.RadioButton()
        Me.txtpalavras = New System.Windows.Forms.TextBox()
        Me.lbltags = New System.Windows.Forms.Label()
        Me.lbldatacadastro = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblcodigo = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.optstatuscadastro1 = New System.Windows.Forms.RadioButton()
        Me.optstatuscadastro2 = New System.Windows.Forms.RadioButton()
        Me.optstatuscadastro0 = New System.Windows.Forms.RadioButton()
        Me.txtresponsavel = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.framelistaemails = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmdbusca = New System.Windows.Forms.Button()
        Me.txtbusca = New System.Windows.Forms.TextBox()
        Me.cmdabrecadastro = New System.Windows.Forms.Button()
        Me.cmdsaibuscalista = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.listaemails = New System.Windows.Forms.ListView()
        Me.colcodigo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colemail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colresponsavel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colreferencia = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.coldatacadastro = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colstatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColCEP = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.COLTelefone = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.frameimportaemails = New System.Windows.Forms.Panel()
        Me.cmdsair = New System.Windows.Forms.Button()
        Me.cmdimportalista = New System.Windows.Forms.Button()
        Me.framenovalista = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtnomelista = New System.Windows.Forms.TextBox()
        Me.frameselecionalista = New System.Windows.Forms.Panel()
        Me.combonomelista2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.optopcaolista1 = New System.Windows.Forms.RadioButton()
        Me.optopcaolista0 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.framepaginaweb = New System.Windows.Forms.Panel()
        Me.lblemailcliente = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblcoditem = New System.Windows.Forms.Label()
        Me.cmdcancelasolicitacao = New System.Windows.Forms.Button()
        Me.lblvalor = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblnomeproduto = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmdsaiaguardando = New System.Windows.Forms.Button()
        Me.lblid = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cmdstatus = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EpError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tempodecorrido = New System.Windows.Forms.Timer(Me.components)
        Me.frameselecaopacote = New System.Windows.Forms.Panel()
        Me.frameopcoespacotes = New System.Windows.Forms.Panel()
        Me.lblpromocao = New System.Windows.Forms.Label()
        Me.framecaptcha = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.framepacote1 = New System.Windows.Forms.Panel()
        Me.lblcodigoitem1 = New System.Windows.Forms.Label()
        Me.lblvalorpacote1 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.optpacote0 = New System.Windows.Forms.RadioButton()
        Me.framepacote0 = New System.Windows.Forms.Panel()
        Me.lblcodigoitem0 = New System.Windows.Forms.Label()
        Me.lblvalorpacote0 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblcomofnciona = New System.Windows.Forms.Label()
        Me.optpacote1 = New System.Windows.Forms.RadioButton()
        Me.frametipobusca = New System.Windows.Forms.Panel()
        Me.cmdatualizaseguimentos = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.comboseguimento = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdcancelapacote = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtnumerocliente = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtdddcliente = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtemailcliente = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtnomecliente = New System.Windows.Forms.TextBox()
        Me.cmdadquirepacote = New System.Windows.Forms.Button()
        Me.framesucesso = New System.Windows.Forms.Panel()
        Me.lblnomedalista = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdutilizalistaparaenvio = New System.Windows.Forms.Button()
        Me.cmdsaisalvalista = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbltotallista3 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmdsalvalistaemails = New System.Windows.Forms.Button()
        Me.listaemails3 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label18 = New System.Windows.Forms.Label()
        Me.frameadquirepacote = New System.Windows.Forms.Panel()
        Me.frameselecionaseguimentos = New System.Windows.Forms.Panel()
        Me.combonomelista3 = New System.Windows.Forms.ComboBox()
        Me.chkincluiemlista = New System.Windows.Forms.CheckBox()
        Me.cmdvoltar = New System.Windows.Forms.Button()
        Me.listaseguimentos = New System.Windows.Forms.ListView()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.framecadastroemails.SuspendLayout()
        Me.barraferramentas.SuspendLayout()
        Me.framedadosemail.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.framelistaemails.SuspendLayout()
        Me.frameimportaemails.SuspendLayout()
        Me.framenovalista.SuspendLayout()
        Me.frameselecionalista.SuspendLayout()
        Me.framepaginaweb.SuspendLayout()
        CType(Me.EpError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameselecaopacote.SuspendLayout()
        Me.frameopcoespacotes.SuspendLayout()
        Me.framecaptcha.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.framepacote1.SuspendLayout()
        Me.framepacote0.SuspendLayout()
        Me.frametipobusca.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.framesucesso.SuspendLayout()
        Me.frameadquirepacote.SuspendLayout()
        Me.frameselecionaseguimentos.SuspendLayout()
        Me.SuspendLayout()
        '
        'framecadastroemails
        '
        Me.framecadastroemails.BackColor = System.Drawing.Color.Transparent
        Me.framecadastroemails.Controls.Add(Me.framelistaemails)
        Me.framecadastroemails.Controls.Add(Me.barraferramentas)
        Me.framecadastroemails.Controls.Add(Me.framedadosemail)
        Me.framecadastroemails.Location = New System.Drawing.Point(12, 12)
        Me.framecadastroemails.Name = "framecadastroemails"
        Me.framecadastroemails.Size = New System.Drawing.Size(986, 497)
        Me.framecadastroemails.TabIndex = 0
        '
        'barraferramentas
        '
        Me.barraferramentas.BackgroundImage = CType(resources.GetObject("barraferramentas.BackgroundImage"), System.Drawing.Image)
        Me.barraferramentas.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.barraferramentas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdnovocadastro, Me.cmdsalvaemail, Me.cmdvoltacadastro, Me.cmdavancacadastro, Me.cmdbuscar, Me.cmdexcluircadastro, Me.cmdsaijanela})
        Me.barraferramentas.Location = New System.Drawing.Point(0, 0)
        Me.barraferramentas.Name = "barraferramentas"
        Me.barraferramentas.Size = New System.Drawing.Size(986, 153)
        Me.barraferramentas.TabIndex = 6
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
        'cmdsalvaemail
        '
        Me.cmdsalvaemail.Image = CType(resources.GetObject("cmdsalvaemail.Image"), System.Drawing.Image)
        Me.cmdsalvaemail.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdsalvaemail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdsalvaemail.Name = "cmdsalvaemail"
        Me.cmdsalvaemail.Size = New System.Drawing.Size(132, 150)
        Me.cmdsalvaemail.Text = "&SALVAR e-mail"
        Me.cmdsalvaemail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdsalvaemail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'cmdexcluircadastro
        '
        Me.cmdexcluircadastro.Image = CType(resources.GetObject("cmdexcluircadastro.Image"), System.Drawing.Image)
        Me.cmdexcluircadastro.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdexcluircadastro.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdexcluircadastro.Name = "cmdexcluircadastro"
        Me.cmdexcluircadastro.Size = New System.Drawing.Size(132, 150)
        Me.cmdexcluircadastro.Text = "&EXCLUIR Cadastro"
        Me.cmdexcluircadastro.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdexcluircadastro.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmdsaijanela
        '
        Me.cmdsaijanela.Image = CType(resources.GetObject("cmdsaijanela.Image"), System.Drawing.Image)
        Me.cmdsaijanela.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.cmdsaijanela.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdsaijanela.Name = "cmdsaijanela"
        Me.cmdsaijanela.Size = New System.Drawing.Size(132, 150)
        Me.cmdsaijanela.Text = "&Sair da Janela"
        Me.cmdsaijanela.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdsaijanela.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'framedadosemail
        '
        Me.framedadosemail.BackColor = System.Drawing.Color.Transparent
        Me.framedadosemail.Controls.Add(Me.Label4)
        Me.framedadosemail.Controls.Add(Me.cmdcrialistalocalizada)
        Me.framedadosemail.Controls.Add(Me.Panel4)
        Me.framedadosemail.Controls.Add(Me.cmdcomprapacote)
        Me.framedadosemail.Controls.Add(Me.Panel2)
        Me.framedadosemail.Location = New System.Drawing.Point(3, 156)
        Me.framedadosemail.Name = "framedadosemail"
        Me.framedadosemail.Size = New System.Drawing.Size(956, 332)
        Me.framedadosemail.TabIndex = 133
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Carter One", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(5, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(492, 42)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "Cadastro de ENDEREÇOS DE E-MAILS"
        '
        'cmdcrialistalocalizada
        '
        Me.cmdcrialistalocalizada.Image = CType(resources.GetObject("cmdcrialistalocalizada.Image"), System.Drawing.Image)
        Me.cmdcrialistalocalizada.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdcrialistalocalizada.Location = New System.Drawing.Point(691, 174)
        Me.cmdcrialistalocalizada.Name = "cmdcrialistalocalizada"
        Me.cmdcrialistalocalizada.Size = New System.Drawing.Size(204, 156)
        Me.cmdcrialistalocalizada.TabIndex = 139
        Me.cmdcrialistalocalizada.Text = "Busca Personalizada de E-mails"
        Me.cmdcrialistalocalizada.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdcrialistalocalizada.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmdexcluirlista)
        Me.Panel4.Controls.Add(Me.cmdgeranovalista)
        Me.Panel4.Controls.Add(Me.combonomelista)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Location = New System.Drawing.Point(13, 245)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(672, 85)
        Me.Panel4.TabIndex = 138
        '
        'cmdexcluirlista
        '
        Me.cmdexcluirlista.Image = CType(resources.GetObject("cmdexcluirlista.Image"), System.Drawing.Image)
        Me.cmdexcluirlista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdexcluirlista.Location = New System.Drawing.Point(398, 47)
        Me.cmdexcluirlista.Name = "cmdexcluirlista"
        Me.cmdexcluirlista.Size = New System.Drawing.Size(222, 21)
        Me.cmdexcluirlista.TabIndex = 137
        Me.cmdexcluirlista.Text = "Excluir Lista"
        Me.cmdexcluirlista.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdexcluirlista.UseVisualStyleBackColor = True
        '
        'cmdgeranovalista
        '
        Me.cmdgeranovalista.Image = CType(resources.GetObject("cmdgeranovalista.Image"), System.Drawing.Image)
        Me.cmdgeranovalista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdgeranovalista.Location = New System.Drawing.Point(162, 47)
        Me.cmdgeranovalista.Name = "cmdgeranovalista"
        Me.cmdgeranovalista.Size = New System.Drawing.Size(222, 21)
        Me.cmdgeranovalista.TabIndex = 136
        Me.cmdgeranovalista.Text = "Criar Nova Lista"
        Me.cmdgeranovalista.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdgeranovalista.UseVisualStyleBackColor = True
        '
        'combonomelista
        '
        Me.combonomelista.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combonomelista.FormattingEnabled = True
        Me.combonomelista.Location = New System.Drawing.Point(162, 16)
        Me.combonomelista.Name = "combonomelista"
        Me.combonomelista.Size = New System.Drawing.Size(458, 25)
        Me.combonomelista.TabIndex = 135
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(13, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 17)
        Me.Label9.TabIndex = 134
        Me.Label9.Text = "Nome da Lista:"
        '
        'cmdcomprapacote
        '
        Me.cmdcomprapacote.Image = CType(resources.GetObject("cmdcomprapacote.Image"), System.Drawing.Image)
        Me.cmdcomprapacote.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdcomprapacote.Location = New System.Drawing.Point(691, 12)
        Me.cmdcomprapacote.Name = "cmdcomprapacote"
        Me.cmdcomprapacote.Size = New System.Drawing.Size(204, 156)
        Me.cmdcomprapacote.TabIndex = 129
        Me.cmdcomprapacote.Text = "Comprar Pacote de Endereços de E-mails"
        Me.cmdcomprapacote.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdcomprapacote.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.optstatuscadastro4)
        Me.Panel2.Controls.Add(Me.optstatuscadastro3)
        Me.Panel2.Controls.Add(Me.txtpalavras)
        Me.Panel2.Controls.Add(Me.lbltags)
        Me.Panel2.Controls.Add(Me.lbldatacadastro)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.lblcodigo)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.optstatuscadastro1)
        Me.Panel2.Controls.Add(Me.optstatuscadastro2)
        Me.Panel2.Controls.Add(Me.optstatuscadastro0)
        Me.Panel2.Controls.Add(Me.txtresponsavel)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtemail)
        Me.Panel2.Controls.Add(Me.Label71)
        Me.Panel2.Location = New System.Drawing.Point(13, 53)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(672, 163)
        Me.Panel2.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(101, 107)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 17)
        Me.Label32.TabIndex = 135
        Me.Label32.Text = "Status:"
        '
        'optstatuscadastro4
        '
        Me.optstatuscadastro4.AutoSize = True
        Me.optstatuscadastro4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optstatuscadastro4.Location = New System.Drawing.Point(345, 107)
        Me.optstatuscadastro4.Name = "optstatuscadastro4"
        Me.optstatuscadastro4.Size = New System.Drawing.Size(87, 21)
        Me.optstatuscadastro4.TabIndex = 134
        Me.optstatuscadastro4.Text = "Já Utilizado"
        Me.optstatuscadastro4.UseVisualStyleBackColor = True
        '
        'optstatuscadastro3
        '
        Me.optstatuscadastro3.AutoSize = True
        Me.optstatuscadastro3.ForeColor = System.Drawing.Color.Black
        Me.optstatuscadastro3.Location = New System.Drawing.Point(442, 107)
        Me.optstatuscadastro3.Name = "optstatuscadastro3"
        Me.optstatuscadastro3.Size = New System.Drawing.Size(104, 21)
        Me.optstatuscadastro3.TabIndex = 133
        Me.optstatuscadastro3.Text = "Não Disponível"
        Me.optstatuscadastro3.UseVisualStyleBackColor = True
        '
        'txtpalavras
        '
        Me.txtpalavras.Location = New System.Drawing.Point(162, 75)
        Me.txtpalavras.Name = "txtpalavras"
        Me.txtpalavras.Size = New System.Drawing.Size(459, 24)
        Me.txtpalavras.TabIndex = 2
        '
        'lbltags
        '
        Me.lbltags.AutoSize = True
        Me.lbltags.BackColor = System.Drawing.Color.Transparent
        Me.lbltags.ForeColor = System.Drawing.Color.White
        Me.lbltags.Location = New System.Drawing.Point(12, 78)
        Me.lbltags.Name = "lbltags"
        Me.lbltags.Size = New System.Drawing.Size(136, 17)
        Me.lbltags.TabIndex = 132
        Me.lbltags.Text = "Palavras de Referência:"
        '
        'lbldatacadastro
        '
        Me.lbldatacadastro.AutoSize = True
        Me.lbldatacadastro.BackColor = System.Drawing.Color.Transparent
        Me.lbldatacadastro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbldatacadastro.Location = New System.Drawing.Point(535, 145)
        Me.lbldatacadastro.Name = "lbldatacadastro"
        Me.lbldatacadastro.Size = New System.Drawing.Size(26, 17)
        Me.lbldatacadastro.TabIndex = 131
        Me.lbldatacadastro.Text = "00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(423, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 17)
        Me.Label8.TabIndex = 130
        Me.Label8.Text = "Data do Cadastro:"
        '
        'lblcodigo
        '
        Me.lblcodigo.AutoSize = True
        Me.lblcodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblcodigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblcodigo.Location = New System.Drawing.Point(309, 145)
        Me.lblcodigo.Name = "lblcodigo"
        Me.lblcodigo.Size = New System.Drawing.Size(100, 17)
        Me.lblcodigo.TabIndex = 129
        Me.lblcodigo.Text = "NOVO REGISTRO"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(189, 145)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 17)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "Código de Cadastro:"
        '
        'optstatuscadastro1
        '
        Me.optstatuscadastro1.AutoSize = True
        Me.optstatuscadastro1.ForeColor = System.Drawing.Color.Navy
        Me.optstatuscadastro1.Location = New System.Drawing.Point(220, 107)
        Me.optstatuscadastro1.Name = "optstatuscadastro1"
        Me.optstatuscadastro1.Size = New System.Drawing.Size(119, 21)
        Me.optstatuscadastro1.TabIndex = 4
        Me.optstatuscadastro1.Text = "Ativo e Verificado"
        Me.optstatuscadastro1.UseVisualStyleBackColor = True
        '
        'optstatuscadastro2
        '
        Me.optstatuscadastro2.AutoSize = True
        Me.optstatuscadastro2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optstatuscadastro2.Location = New System.Drawing.Point(559, 107)
        Me.optstatuscadastro2.Name = "optstatuscadastro2"
        Me.optstatuscadastro2.Size = New System.Drawing.Size(65, 21)
        Me.optstatuscadastro2.TabIndex = 5
        Me.optstatuscadastro2.Text = "Inativo"
        Me.optstatuscadastro2.UseVisualStyleBackColor = True
        '
        'optstatuscadastro0
        '
        Me.optstatuscadastro0.AutoSize = True
        Me.optstatuscadastro0.Checked = True
        Me.optstatuscadastro0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.optstatuscadastro0.Location = New System.Drawing.Point(157, 107)
        Me.optstatuscadastro0.Name = "optstatuscadastro0"
        Me.optstatuscadastro0.Size = New System.Drawing.Size(54, 21)
        Me.optstatuscadastro0.TabIndex = 3
        Me.optstatuscadastro0.TabStop = True
        Me.optstatuscadastro0.Text = "Ativo"
        Me.optstatuscadastro0.UseVisualStyleBackColor = True
        '
        'txtresponsavel
        '
        Me.txtresponsavel.Location = New System.Drawing.Point(162, 42)
        Me.txtresponsavel.Name = "txtresponsavel"
        Me.txtresponsavel.Size = New System.Drawing.Size(459, 24)
        Me.txtresponsavel.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(19, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 17)
        Me.Label1.TabIndex = 122
        Me.Label1.Text = "Nome do Responsável:"
        '
        'txtemail
        '
        Me.txtemail.Location = New System.Drawing.Point(163, 5)
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(459, 24)
        Me.txtemail.TabIndex = 0
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.ForeColor = System.Drawing.Color.White
        Me.Label71.Location = New System.Drawing.Point(35, 8)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(113, 17)
        Me.Label71.TabIndex = 120
        Me.Label71.Text = "Endereço do E-mail:"
        '
        'framelistaemails
        '
        Me.framelistaemails.BackgroundImage = CType(resources.GetObject("framelistaemails.BackgroundImage"), System.Drawing.Image)
        Me.framelistaemails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framelistaemails.Controls.Add(Me.Label33)
        Me.framelistaemails.Controls.Add(Me.cmdbusca)
        Me.framelistaemails.Controls.Add(Me.txtbusca)
        Me.framelistaemails.Controls.Add(Me.cmdabrecadastro)
        Me.framelistaemails.Controls.Add(Me.cmdsaibuscalista)
        Me.framelistaemails.Controls.Add(Me.Label7)
        Me.framelistaemails.Controls.Add(Me.listaemails)
        Me.framelistaemails.Location = New System.Drawing.Point(30, 206)
        Me.framelistaemails.Name = "framelistaemails"
        Me.framelistaemails.Size = New System.Drawing.Size(932, 265)
        Me.framelistaemails.TabIndex = 139
        Me.framelistaemails.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(145, 65)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 17)
        Me.Label33.TabIndex = 130
        Me.Label33.Text = "Localizar:"
        '
        'cmdbusca
        '
        Me.cmdbusca.Image = CType(resources.GetObject("cmdbusca.Image"), System.Drawing.Image)
        Me.cmdbusca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdbusca.Location = New System.Drawing.Point(576, 62)
        Me.cmdbusca.Name = "cmdbusca"
        Me.cmdbusca.Size = New System.Drawing.Size(91, 24)
        Me.cmdbusca.TabIndex = 129
        Me.cmdbusca.Text = "Buscar"
        Me.cmdbusca.UseVisualStyleBackColor = True
        '
        'txtbusca
        '
        Me.txtbusca.Location = New System.Drawing.Point(211, 62)
        Me.txtbusca.Name = "txtbusca"
        Me.txtbusca.Size = New System.Drawing.Size(357, 24)
        Me.txtbusca.TabIndex = 128
        '
        'cmdabrecadastro
        '
        Me.cmdabrecadastro.Image = CType(resources.GetObject("cmdabrecadastro.Image"), System.Drawing.Image)
        Me.cmdabrecadastro.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdabrecadastro.Location = New System.Drawing.Point(756, 2)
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
        Me.cmdsaibuscalista.Location = New System.Drawing.Point(756, 132)
        Me.cmdsaibuscalista.Name = "cmdsaibuscalista"
        Me.cmdsaibuscalista.Size = New System.Drawing.Size(133, 129)
        Me.cmdsaibuscalista.TabIndex = 126
        Me.cmdsaibuscalista.Text = "Sair"
        Me.cmdsaibuscalista.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdsaibuscalista.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Carter One", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(140, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(424, 45)
        Me.Label7.TabIndex = 125
        Me.Label7.Text = "Lista de E-mails Cadastrados"
        '
        'listaemails
        '
        Me.listaemails.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colcodigo, Me.colemail, Me.colresponsavel, Me.colreferencia, Me.coldatacadastro, Me.colstatus, Me.ColCEP, Me.COLTelefone})
        Me.listaemails.FullRowSelect = True
        Me.listaemails.Location = New System.Drawing.Point(16, 92)
        Me.listaemails.Name = "listaemails"
        Me.listaemails.Size = New System.Drawing.Size(731, 168)
        Me.listaemails.TabIndex = 0
        Me.listaemails.UseCompatibleStateImageBehavior = False
        Me.listaemails.View = System.Windows.Forms.View.Details
        '
        'colcodigo
        '
        Me.colcodigo.Text = "Código"
        Me.colcodigo.Width = 103
        '
        'colemail
        '
        Me.colemail.Text = "E-mail"
        Me.colemail.Width = 296
        '
        'colresponsavel
        '
        Me.colresponsavel.Text = "Responsável"
        Me.colresponsavel.Width = 243
        '
        'colreferencia
        '
        Me.colreferencia.Text = "Tags de Referência"
        Me.colreferencia.Width = 0
        '
        'coldatacadastro
        '
        Me.coldatacadastro.Text = "Data Cadastro"
        Me.coldatacadastro.Width = 0
        '
        'colstatus
        '
        Me.colstatus.Text = "Status"
        '
        'ColCEP
        '
        Me.ColCEP.Text = "CEP"
        Me.ColCEP.Width = 0
        '
        'COLTelefone
        '
        Me.COLTelefone.Text = "Telefone"
        Me.COLTelefone.Width = 0
        '
        'frameimportaemails
        '
        Me.frameimportaemails.BackColor = System.Drawing.Color.Transparent
        Me.frameimportaemails.BackgroundImage = CType(resources.GetObject("frameimportaemails.BackgroundImage"), System.Drawing.Image)
        Me.frameimportaemails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.frameimportaemails.Controls.Add(Me.cmdsair)
        Me.frameimportaemails.Controls.Add(Me.cmdimportalista)
        Me.frameimportaemails.Controls.Add(Me.framenovalista)
        Me.frameimportaemails.Controls.Add(Me.frameselecionalista)
        Me.frameimportaemails.Controls.Add(Me.optopcaolista1)
        Me.frameimportaemails.Controls.Add(Me.optopcaolista0)
        Me.frameimportaemails.Controls.Add(Me.Label6)
        Me.frameimportaemails.Location = New System.Drawing.Point(28, 25)
        Me.frameimportaemails.Name = "frameimportaemails"
        Me.frameimportaemails.Size = New System.Drawing.Size(902, 431)
        Me.frameimportaemails.TabIndex = 1
        Me.frameimportaemails.Visible = False
        '
        'cmdsair
        '
        Me.cmdsair.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsair.ForeColor = System.Drawing.Color.Red
        Me.cmdsair.Image = CType(resources.GetObject("cmdsair.Image"), System.Drawing.Image)
        Me.cmdsair.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsair.Location = New System.Drawing.Point(501, 245)
        Me.cmdsair.Name = "cmdsair"
        Me.cmdsair.Size = New System.Drawing.Size(143, 161)
        Me.cmdsair.TabIndex = 144
        Me.cmdsair.Text = "&Fechar Janela"
        Me.cmdsair.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdsair.UseVisualStyleBackColor = True
        '
        'cmdimportalista
        '
        Me.cmdimportalista.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdimportalista.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdimportalista.Image = CType(resources.GetObject("cmdimportalista.Image"), System.Drawing.Image)
        Me.cmdimportalista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdimportalista.Location = New System.Drawing.Point(352, 245)
        Me.cmdimportalista.Name = "cmdimportalista"
        Me.cmdimportalista.Size = New System.Drawing.Size(143, 161)
        Me.cmdimportalista.TabIndex = 143
        Me.cmdimportalista.Text = "&Importar Lista"
        Me.cmdimportalista.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdimportalista.UseVisualStyleBackColor = True
        '
        'framenovalista
        '
        Me.framenovalista.Controls.Add(Me.Label11)
        Me.framenovalista.Controls.Add(Me.txtnomelista)
        Me.framenovalista.Location = New System.Drawing.Point(259, 120)
        Me.framenovalista.Name = "framenovalista"
        Me.framenovalista.Size = New System.Drawing.Size(496, 50)
        Me.framenovalista.TabIndex = 142
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(8, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(86, 17)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "Nome da Lista:"
        '
        'txtnomelista
        '
        Me.txtnomelista.Location = New System.Drawing.Point(105, 10)
        Me.txtnomelista.Name = "txtnomelista"
        Me.txtnomelista.Size = New System.Drawing.Size(371, 24)
        Me.txtnomelista.TabIndex = 140
        '
        'frameselecionalista
        '
        Me.frameselecionalista.Controls.Add(Me.combonomelista2)
        Me.frameselecionalista.Controls.Add(Me.Label10)
        Me.frameselecionalista.Location = New System.Drawing.Point(260, 176)
        Me.frameselecionalista.Name = "frameselecionalista"
        Me.frameselecionalista.Size = New System.Drawing.Size(495, 45)
        Me.frameselecionalista.TabIndex = 139
        Me.frameselecionalista.Visible = False
        '
        'combonomelista2
        '
        Me.combonomelista2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combonomelista2.FormattingEnabled = True
        Me.combonomelista2.Location = New System.Drawing.Point(105, 11)
        Me.combonomelista2.Name = "combonomelista2"
        Me.combonomelista2.Size = New System.Drawing.Size(375, 25)
        Me.combonomelista2.TabIndex = 135
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(8, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(86, 17)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Nome da Lista:"
        '
        'optopcaolista1
        '
        Me.optopcaolista1.AutoSize = True
        Me.optopcaolista1.Location = New System.Drawing.Point(96, 188)
        Me.optopcaolista1.Name = "optopcaolista1"
        Me.optopcaolista1.Size = New System.Drawing.Size(157, 21)
        Me.optopcaolista1.TabIndex = 127
        Me.optopcaolista1.Text = "Incluir em Lista Existente"
        Me.optopcaolista1.UseVisualStyleBackColor = True
        '
        'optopcaolista0
        '
        Me.optopcaolista0.AutoSize = True
        Me.optopcaolista0.Checked = True
        Me.optopcaolista0.Location = New System.Drawing.Point(96, 131)
        Me.optopcaolista0.Name = "optopcaolista0"
        Me.optopcaolista0.Size = New System.Drawing.Size(114, 21)
        Me.optopcaolista0.TabIndex = 126
        Me.optopcaolista0.TabStop = True
        Me.optopcaolista0.Text = "Gerar Nova Lista"
        Me.optopcaolista0.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(137, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(726, 54)
        Me.Label6.TabIndex = 125
        Me.Label6.Text = "Importar Lista de ENDEREÇOS DE E-MAILS"
        '
        'framepaginaweb
        '
        Me.framepaginaweb.BackColor = System.Drawing.Color.Transparent
        Me.framepaginaweb.BackgroundImage = CType(resources.GetObject("framepaginaweb.BackgroundImage"), System.Drawing.Image)
        Me.framepaginaweb.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framepaginaweb.Controls.Add(Me.lblemailcliente)
        Me.framepaginaweb.Controls.Add(Me.Label39)
        Me.framepaginaweb.Controls.Add(Me.lblcoditem)
        Me.framepaginaweb.Controls.Add(Me.cmdcancelasolicitacao)
        Me.framepaginaweb.Controls.Add(Me.lblvalor)
        Me.framepaginaweb.Controls.Add(Me.Label38)
        Me.framepaginaweb.Controls.Add(Me.lblnomeproduto)
        Me.framepaginaweb.Controls.Add(Me.Label36)
        Me.framepaginaweb.Controls.Add(Me.cmdsaiaguardando)
        Me.framepaginaweb.Controls.Add(Me.lblid)
        Me.framepaginaweb.Controls.Add(Me.Label35)
        Me.framepaginaweb.Controls.Add(Me.Label34)
        Me.framepaginaweb.Controls.Add(Me.cmdstatus)
        Me.framepaginaweb.Controls.Add(Me.Label3)
        Me.framepaginaweb.Location = New System.Drawing.Point(5, 17)
        Me.framepaginaweb.Name = "framepaginaweb"
        Me.framepaginaweb.Size = New System.Drawing.Size(886, 390)
        Me.framepaginaweb.TabIndex = 148
        Me.framepaginaweb.Visible = False
        '
        'lblemailcliente
        '
        Me.lblemailcliente.AutoSize = True
        Me.lblemailcliente.Location = New System.Drawing.Point(104, 181)
        Me.lblemailcliente.Name = "lblemailcliente"
        Me.lblemailcliente.Size = New System.Drawing.Size(150, 17)
        Me.lblemailcliente.TabIndex = 163
        Me.lblemailcliente.Text = "Aguardando Pagamento..."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(53, 181)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 17)
        Me.Label39.TabIndex = 162
        Me.Label39.Text = "E-mail:"
        '
        'lblcoditem
        '
        Me.lblcoditem.AutoSize = True
        Me.lblcoditem.Location = New System.Drawing.Point(167, 233)
        Me.lblcoditem.Name = "lblcoditem"
        Me.lblcoditem.Size = New System.Drawing.Size(0, 17)
        Me.lblcoditem.TabIndex = 161
        '
        'cmdcancelasolicitacao
        '
        Me.cmdcancelasolicitacao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdcancelasolicitacao.Image = CType(resources.GetObject("cmdcancelasolicitacao.Image"), System.Drawing.Image)
        Me.cmdcancelasolicitacao.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdcancelasolicitacao.Location = New System.Drawing.Point(484, 240)
        Me.cmdcancelasolicitacao.Name = "cmdcancelasolicitacao"
        Me.cmdcancelasolicitacao.Size = New System.Drawing.Size(302, 44)
        Me.cmdcancelasolicitacao.TabIndex = 160
        Me.cmdcancelasolicitacao.Text = "&Cancelar Solicitação de Pagamento"
        Me.cmdcancelasolicitacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdcancelasolicitacao.UseVisualStyleBackColor = False
        Me.cmdcancelasolicitacao.Visible = False
        '
        'lblvalor
        '
        Me.lblvalor.AutoSize = True
        Me.lblvalor.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblvalor.Location = New System.Drawing.Point(310, 331)
        Me.lblvalor.Name = "lblvalor"
        Me.lblvalor.Size = New System.Drawing.Size(52, 24)
        Me.lblvalor.TabIndex = 159
        Me.lblvalor.Text = "0,00"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(236, 338)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(58, 17)
        Me.Label38.TabIndex = 158
        Me.Label38.Text = "Valor R$ :"
        '
        'lblnomeproduto
        '
        Me.lblnomeproduto.BackColor = System.Drawing.Color.White
        Me.lblnomeproduto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblnomeproduto.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomeproduto.Location = New System.Drawing.Point(49, 259)
        Me.lblnomeproduto.Name = "lblnomeproduto"
        Me.lblnomeproduto.Size = New System.Drawing.Size(406, 67)
        Me.lblnomeproduto.TabIndex = 157
        Me.lblnomeproduto.Text = "Não foi Possível Ler dados no Servidor... Verifique sua Conexão"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(48, 233)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(113, 17)
        Me.Label36.TabIndex = 156
        Me.Label36.Text = "Produto Solicitado:"
        '
        'cmdsaiaguardando
        '
        Me.cmdsaiaguardando.Image = CType(resources.GetObject("cmdsaiaguardando.Image"), System.Drawing.Image)
        Me.cmdsaiaguardando.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsaiaguardando.Location = New System.Drawing.Point(484, 290)
        Me.cmdsaiaguardando.Name = "cmdsaiaguardando"
        Me.cmdsaiaguardando.Size = New System.Drawing.Size(302, 74)
        Me.cmdsaiaguardando.TabIndex = 155
        Me.cmdsaiaguardando.Text = "&Sair"
        Me.cmdsaiaguardando.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdsaiaguardando.UseVisualStyleBackColor = True
        '
        'lblid
        '
        Me.lblid.AutoSize = True
        Me.lblid.Location = New System.Drawing.Point(172, 158)
        Me.lblid.Name = "lblid"
        Me.lblid.Size = New System.Drawing.Size(150, 17)
        Me.lblid.TabIndex = 154
        Me.lblid.Text = "Aguardando Pagamento..."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(454, 84)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(193, 17)
        Me.Label35.TabIndex = 153
        Me.Label35.Text = "* Pagamento Via PagSeguro (UOL)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(158, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(478, 54)
        Me.Label34.TabIndex = 152
        Me.Label34.Text = "Aguardando Pagamento..."
        '
        'cmdstatus
        '
        Me.cmdstatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdstatus.Enabled = False
        Me.cmdstatus.Image = CType(resources.GetObject("cmdstatus.Image"), System.Drawing.Image)
        Me.cmdstatus.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdstatus.Location = New System.Drawing.Point(483, 158)
        Me.cmdstatus.Name = "cmdstatus"
        Me.cmdstatus.Size = New System.Drawing.Size(303, 74)
        Me.cmdstatus.TabIndex = 150
        Me.cmdstatus.Text = "&Verificar Status da Transação"
        Me.cmdstatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdstatus.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(53, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 17)
        Me.Label3.TabIndex = 148
        Me.Label3.Text = "ID da Transação:"
        '
        'EpError
        '
        Me.EpError.ContainerControl = Me
        '
        'tempodecorrido
        '
        Me.tempodecorrido.Interval = 1000
        '
        'frameselecaopacote
        '
        Me.frameselecaopacote.BackColor = System.Drawing.Color.Transparent
        Me.frameselecaopacote.Controls.Add(Me.frameopcoespacotes)
        Me.frameselecaopacote.Controls.Add(Me.cmdcancelapacote)
        Me.frameselecaopacote.Controls.Add(Me.Panel1)
        Me.frameselecaopacote.Controls.Add(Me.cmdadquirepacote)
        Me.frameselecaopacote.Location = New System.Drawing.Point(51, 60)
        Me.frameselecaopacote.Name = "frameselecaopacote"
        Me.frameselecaopacote.Size = New System.Drawing.Size(1001, 417)
        Me.frameselecaopacote.TabIndex = 146
        '
        'frameopcoespacotes
        '
        Me.frameopcoespacotes.Controls.Add(Me.lblpromocao)
        Me.frameopcoespacotes.Controls.Add(Me.framecaptcha)
        Me.frameopcoespacotes.Controls.Add(Me.Label14)
        Me.frameopcoespacotes.Controls.Add(Me.Label15)
        Me.frameopcoespacotes.Controls.Add(Me.Label13)
        Me.frameopcoespacotes.Controls.Add(Me.framepacote1)
        Me.frameopcoespacotes.Controls.Add(Me.optpacote0)
        Me.frameopcoespacotes.Controls.Add(Me.framepacote0)
        Me.frameopcoespacotes.Controls.Add(Me.lblcomofnciona)
        Me.frameopcoespacotes.Controls.Add(Me.optpacote1)
        Me.frameopcoespacotes.Controls.Add(Me.frametipobusca)
        Me.frameopcoespacotes.Controls.Add(Me.Label19)
        Me.frameopcoespacotes.Enabled = False
        Me.frameopcoespacotes.Location = New System.Drawing.Point(3, 3)
        Me.frameopcoespacotes.Name = "frameopcoespacotes"
        Me.frameopcoespacotes.Size = New System.Drawing.Size(916, 233)
        Me.frameopcoespacotes.TabIndex = 0
        '
        'lblpromocao
        '
        Me.lblpromocao.AutoSize = True
        Me.lblpromocao.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblpromocao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblpromocao.Location = New System.Drawing.Point(65, 103)
        Me.lblpromocao.Name = "lblpromocao"
        Me.lblpromocao.Size = New System.Drawing.Size(122, 17)
        Me.lblpromocao.TabIndex = 164
        Me.lblpromocao.Text = "Grátis 1000 Disparos"
        Me.lblpromocao.Visible = False
        '
        'framecaptcha
        '
        Me.framecaptcha.Controls.Add(Me.Label12)
        Me.framecaptcha.Controls.Add(Me.btnRefresh)
        Me.framecaptcha.Controls.Add(Me.TextBox1)
        Me.framecaptcha.Controls.Add(Me.PictureBox1)
        Me.framecaptcha.Location = New System.Drawing.Point(561, 17)
        Me.framecaptcha.Name = "framecaptcha"
        Me.framecaptcha.Size = New System.Drawing.Size(324, 159)
        Me.framecaptcha.TabIndex = 158
        Me.framecaptcha.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(43, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(178, 17)
        Me.Label12.TabIndex = 142
        Me.Label12.Text = "Digite os caracteres da imagem:"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(230, 76)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Resetar"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(46, 123)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(204, 24)
        Me.TextBox1.TabIndex = 5
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(46, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(259, 61)
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(450, 89)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(321, 17)
        Me.Label14.TabIndex = 163
        Me.Label14.Text = "Selecione os Segmentos para gerar a lista de E-mails abaixo"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Image = CType(resources.GetObject("Label15.Image"), System.Drawing.Image)
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label15.Location = New System.Drawing.Point(580, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(121, 17)
        Me.Label15.TabIndex = 162
        Me.Label15.Text = "Como Funciona ?           "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(150, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(165, 17)
        Me.Label13.TabIndex = 161
        Me.Label13.Text = "( Pacote Trimestral - 3 Meses )"
        '
        'framepacote1
        '
        Me.framepacote1.Controls.Add(Me.lblcodigoitem1)
        Me.framepacote1.Controls.Add(Me.lblvalorpacote1)
        Me.framepacote1.Controls.Add(Me.Label27)
        Me.framepacote1.Location = New System.Drawing.Point(9, 138)
        Me.framepacote1.Name = "framepacote1"
        Me.framepacote1.Size = New System.Drawing.Size(330, 28)
        Me.framepacote1.TabIndex = 160
        '
        'lblcodigoitem1
        '
        Me.lblcodigoitem1.AutoSize = True
        Me.lblcodigoitem1.BackColor = System.Drawing.Color.Transparent
        Me.lblcodigoitem1.Font = New System.Drawing.Font("Carter One", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcodigoitem1.Location = New System.Drawing.Point(34, 5)
        Me.lblcodigoitem1.Name = "lblcodigoitem1"
        Me.lblcodigoitem1.Size = New System.Drawing.Size(27, 12)
        Me.lblcodigoitem1.TabIndex = 158
        Me.lblcodigoitem1.Text = "0002"
        Me.lblcodigoitem1.Visible = False
        '
        'lblvalorpacote1
        '
        Me.lblvalorpacote1.AutoSize = True
        Me.lblvalorpacote1.BackColor = System.Drawing.Color.Transparent
        Me.lblvalorpacote1.Location = New System.Drawing.Point(228, 2)
        Me.lblvalorpacote1.Name = "lblvalorpacote1"
        Me.lblvalorpacote1.Size = New System.Drawing.Size(79, 17)
        Me.lblvalorpacote1.TabIndex = 154
        Me.lblvalorpacote1.Text = "Sem Conexão"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(170, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 17)
        Me.Label27.TabIndex = 153
        Me.Label27.Text = "Valor R$"
        '
        'optpacote0
        '
        Me.optpacote0.AutoSize = True
        Me.optpacote0.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optpacote0.Location = New System.Drawing.Point(398, 57)
        Me.optpacote0.Name = "optpacote0"
        Me.optpacote0.Size = New System.Drawing.Size(323, 29)
        Me.optpacote0.TabIndex = 1
        Me.optpacote0.Text = "Pacote com 300 Endereços de e-mails"
        Me.optpacote0.UseVisualStyleBackColor = True
        '
        'framepacote0
        '
        Me.framepacote0.Controls.Add(Me.lblcodigoitem0)
        Me.framepacote0.Controls.Add(Me.lblvalorpacote0)
        Me.framepacote0.Controls.Add(Me.Label2)
        Me.framepacote0.Enabled = False
        Me.framepacote0.Location = New System.Drawing.Point(347, 138)
        Me.framepacote0.Name = "framepacote0"
        Me.framepacote0.Size = New System.Drawing.Size(299, 28)
        Me.framepacote0.TabIndex = 159
        '
        'lblcodigoitem0
        '
        Me.lblcodigoitem0.AutoSize = True
        Me.lblcodigoitem0.BackColor = System.Drawing.Color.Transparent
        Me.lblcodigoitem0.Font = New System.Drawing.Font("Carter One", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcodigoitem0.Location = New System.Drawing.Point(89, 4)
        Me.lblcodigoitem0.Name = "lblcodigoitem0"
        Me.lblcodigoitem0.Size = New System.Drawing.Size(26, 12)
        Me.lblcodigoitem0.TabIndex = 157
        Me.lblcodigoitem0.Text = "0001"
        Me.lblcodigoitem0.Visible = False
        '
        'lblvalorpacote0
        '
        Me.lblvalorpacote0.AutoSize = True
        Me.lblvalorpacote0.BackColor = System.Drawing.Color.Transparent
        Me.lblvalorpacote0.Location = New System.Drawing.Point(201, 1)
        Me.lblvalorpacote0.Name = "lblvalorpacote0"
        Me.lblvalorpacote0.Size = New System.Drawing.Size(79, 17)
        Me.lblvalorpacote0.TabIndex = 149
        Me.lblvalorpacote0.Text = "Sem Conexão"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(143, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 17)
        Me.Label2.TabIndex = 148
        Me.Label2.Text = "Valor R$"
        '
        'lblcomofnciona
        '
        Me.lblcomofnciona.AutoSize = True
        Me.lblcomofnciona.Image = CType(resources.GetObject("lblcomofnciona.Image"), System.Drawing.Image)
        Me.lblcomofnciona.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblcomofnciona.Location = New System.Drawing.Point(194, 103)
        Me.lblcomofnciona.Name = "lblcomofnciona"
        Me.lblcomofnciona.Size = New System.Drawing.Size(121, 17)
        Me.lblcomofnciona.TabIndex = 156
        Me.lblcomofnciona.Text = "Como Funciona ?           "
        '
        'optpacote1
        '
        Me.optpacote1.Checked = True
        Me.optpacote1.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optpacote1.Location = New System.Drawing.Point(9, 50)
        Me.optpacote1.Name = "optpacote1"
        Me.optpacote1.Size = New System.Drawing.Size(328, 44)
        Me.optpacote1.TabIndex = 0
        Me.optpacote1.TabStop = True
        Me.optpacote1.Text = "Habilitar Buscas de E-mails"
        Me.optpacote1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optpacote1.UseVisualStyleBackColor = True
        '
        'frametipobusca
        '
        Me.frametipobusca.Controls.Add(Me.cmdatualizaseguimentos)
        Me.frametipobusca.Controls.Add(Me.Label37)
        Me.frametipobusca.Controls.Add(Me.comboseguimento)
        Me.frametipobusca.Enabled = False
        Me.frametipobusca.Location = New System.Drawing.Point(9, 177)
        Me.frametipobusca.Name = "frametipobusca"
        Me.frametipobusca.Size = New System.Drawing.Size(827, 43)
        Me.frametipobusca.TabIndex = 1
        Me.frametipobusca.Visible = False
        '
        'cmdatualizaseguimentos
        '
        Me.cmdatualizaseguimentos.Image = CType(resources.GetObject("cmdatualizaseguimentos.Image"), System.Drawing.Image)
        Me.cmdatualizaseguimentos.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdatualizaseguimentos.Location = New System.Drawing.Point(646, 5)
        Me.cmdatualizaseguimentos.Name = "cmdatualizaseguimentos"
        Me.cmdatualizaseguimentos.Size = New System.Drawing.Size(169, 34)
        Me.cmdatualizaseguimentos.TabIndex = 148
        Me.cmdatualizaseguimentos.Text = "Selecionar Segmentos"
        Me.cmdatualizaseguimentos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdatualizaseguimentos.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(9, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(103, 25)
        Me.Label37.TabIndex = 147
        Me.Label37.Text = "Segmentos:"
        '
        'comboseguimento
        '
        Me.comboseguimento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboseguimento.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboseguimento.FormattingEnabled = True
        Me.comboseguimento.Location = New System.Drawing.Point(139, 5)
        Me.comboseguimento.Name = "comboseguimento"
        Me.comboseguimento.Size = New System.Drawing.Size(501, 33)
        Me.comboseguimento.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Carter One", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(19, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(402, 42)
        Me.Label19.TabIndex = 150
        Me.Label19.Text = "Qual Pacote deseja adquirir ?"
        '
        'cmdcancelapacote
        '
        Me.cmdcancelapacote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdcancelapacote.Image = CType(resources.GetObject("cmdcancelapacote.Image"), System.Drawing.Image)
        Me.cmdcancelapacote.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdcancelapacote.Location = New System.Drawing.Point(408, 374)
        Me.cmdcancelapacote.Name = "cmdcancelapacote"
        Me.cmdcancelapacote.Size = New System.Drawing.Size(267, 33)
        Me.cmdcancelapacote.TabIndex = 147
        Me.cmdcancelapacote.Text = "&Cancelar (Voltar)"
        Me.cmdcancelapacote.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdcancelapacote.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.txtnumerocliente)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.txtdddcliente)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtemailcliente)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtnomecliente)
        Me.Panel1.Location = New System.Drawing.Point(12, 242)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(383, 161)
        Me.Panel1.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Carter One", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(32, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(219, 29)
        Me.Label28.TabIndex = 148
        Me.Label28.Text = "Entre com Seus dados:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(160, 118)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(55, 17)
        Me.Label25.TabIndex = 147
        Me.Label25.Text = "Número:"
        '
        'txtnumerocliente
        '
        Me.txtnumerocliente.Location = New System.Drawing.Point(221, 115)
        Me.txtnumerocliente.MaxLength = 9
        Me.txtnumerocliente.Name = "txtnumerocliente"
        Me.txtnumerocliente.Size = New System.Drawing.Size(148, 24)
        Me.txtnumerocliente.TabIndex = 3
        Me.txtnumerocliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 118)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 17)
        Me.Label23.TabIndex = 145
        Me.Label23.Text = "Telefone:                DDD"
        '
        'txtdddcliente
        '
        Me.txtdddcliente.Location = New System.Drawing.Point(120, 115)
        Me.txtdddcliente.MaxLength = 2
        Me.txtdddcliente.Name = "txtdddcliente"
        Me.txtdddcliente.Size = New System.Drawing.Size(31, 24)
        Me.txtdddcliente.TabIndex = 2
        Me.txtdddcliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 17)
        Me.Label22.TabIndex = 143
        Me.Label22.Text = "E-mail:"
        '
        'txtemailcliente
        '
        Me.txtemailcliente.Location = New System.Drawing.Point(106, 85)
        Me.txtemailcliente.MaxLength = 250
        Me.txtemailcliente.Name = "txtemailcliente"
        Me.txtemailcliente.Size = New System.Drawing.Size(263, 24)
        Me.txtemailcliente.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 55)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(97, 17)
        Me.Label20.TabIndex = 140
        Me.Label20.Text = "Nome Completo:"
        '
        'txtnomecliente
        '
        Me.txtnomecliente.Location = New System.Drawing.Point(106, 52)
        Me.txtnomecliente.MaxLength = 200
        Me.txtnomecliente.Name = "txtnomecliente"
        Me.txtnomecliente.Size = New System.Drawing.Size(263, 24)
        Me.txtnomecliente.TabIndex = 0
        '
        'cmdadquirepacote
        '
        Me.cmdadquirepacote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdadquirepacote.Enabled = False
        Me.cmdadquirepacote.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadquirepacote.Image = CType(resources.GetObject("cmdadquirepacote.Image"), System.Drawing.Image)
        Me.cmdadquirepacote.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdadquirepacote.Location = New System.Drawing.Point(408, 231)
        Me.cmdadquirepacote.Name = "cmdadquirepacote"
        Me.cmdadquirepacote.Size = New System.Drawing.Size(267, 137)
        Me.cmdadquirepacote.TabIndex = 138
        Me.cmdadquirepacote.Text = "&Avançar Aquisição de Pacote"
        Me.cmdadquirepacote.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdadquirepacote.UseVisualStyleBackColor = False
        '
        'framesucesso
        '
        Me.framesucesso.BackColor = System.Drawing.Color.Transparent
        Me.framesucesso.BackgroundImage = CType(resources.GetObject("framesucesso.BackgroundImage"), System.Drawing.Image)
        Me.framesucesso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framesucesso.Controls.Add(Me.lblnomedalista)
        Me.framesucesso.Controls.Add(Me.Label16)
        Me.framesucesso.Controls.Add(Me.cmdutilizalistaparaenvio)
        Me.framesucesso.Controls.Add(Me.cmdsaisalvalista)
        Me.framesucesso.Controls.Add(Me.Label24)
        Me.framesucesso.Controls.Add(Me.lbltotallista3)
        Me.framesucesso.Controls.Add(Me.Label17)
        Me.framesucesso.Controls.Add(Me.cmdsalvalistaemails)
        Me.framesucesso.Controls.Add(Me.listaemails3)
        Me.framesucesso.Location = New System.Drawing.Point(18, 5)
        Me.framesucesso.Name = "framesucesso"
        Me.framesucesso.Size = New System.Drawing.Size(980, 504)
        Me.framesucesso.TabIndex = 145
        Me.framesucesso.Visible = False
        '
        'lblnomedalista
        '
        Me.lblnomedalista.AutoSize = True
        Me.lblnomedalista.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomedalista.Location = New System.Drawing.Point(136, 481)
        Me.lblnomedalista.Name = "lblnomedalista"
        Me.lblnomedalista.Size = New System.Drawing.Size(40, 25)
        Me.lblnomedalista.TabIndex = 142
        Me.lblnomedalista.Text = "----"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 479)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(125, 25)
        Me.Label16.TabIndex = 141
        Me.Label16.Text = "Nome da Lista:"
        '
        'cmdutilizalistaparaenvio
        '
        Me.cmdutilizalistaparaenvio.Image = CType(resources.GetObject("cmdutilizalistaparaenvio.Image"), System.Drawing.Image)
        Me.cmdutilizalistaparaenvio.Location = New System.Drawing.Point(762, 302)
        Me.cmdutilizalistaparaenvio.Name = "cmdutilizalistaparaenvio"
        Me.cmdutilizalistaparaenvio.Size = New System.Drawing.Size(212, 97)
        Me.cmdutilizalistaparaenvio.TabIndex = 140
        Me.cmdutilizalistaparaenvio.Text = "&Utilizar Lista para Envio"
        Me.cmdutilizalistaparaenvio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdutilizalistaparaenvio.UseVisualStyleBackColor = True
        '
        'cmdsaisalvalista
        '
        Me.cmdsaisalvalista.Image = CType(resources.GetObject("cmdsaisalvalista.Image"), System.Drawing.Image)
        Me.cmdsaisalvalista.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsaisalvalista.Location = New System.Drawing.Point(762, 405)
        Me.cmdsaisalvalista.Name = "cmdsaisalvalista"
        Me.cmdsaisalvalista.Size = New System.Drawing.Size(212, 69)
        Me.cmdsaisalvalista.TabIndex = 139
        Me.cmdsaisalvalista.Text = "&Sair"
        Me.cmdsaisalvalista.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.cmdsaisalvalista.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Navy
        Me.Label24.Location = New System.Drawing.Point(145, 42)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(752, 54)
        Me.Label24.TabIndex = 137
        Me.Label24.Text = "Pacote de E-mails Adquirido com Sucesso!!!"
        '
        'lbltotallista3
        '
        Me.lbltotallista3.AutoSize = True
        Me.lbltotallista3.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotallista3.Location = New System.Drawing.Point(620, 481)
        Me.lbltotallista3.Name = "lbltotallista3"
        Me.lbltotallista3.Size = New System.Drawing.Size(38, 25)
        Me.lbltotallista3.TabIndex = 136
        Me.lbltotallista3.Text = "00"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(403, 481)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(202, 25)
        Me.Label17.TabIndex = 135
        Me.Label17.Text = "Total de E-mails da Lista:"
        '
        'cmdsalvalistaemails
        '
        Me.cmdsalvalistaemails.Image = CType(resources.GetObject("cmdsalvalistaemails.Image"), System.Drawing.Image)
        Me.cmdsalvalistaemails.Location = New System.Drawing.Point(762, 134)
        Me.cmdsalvalistaemails.Name = "cmdsalvalistaemails"
        Me.cmdsalvalistaemails.Size = New System.Drawing.Size(212, 166)
        Me.cmdsalvalistaemails.TabIndex = 133
        Me.cmdsalvalistaemails.Text = "Salvar Lista de E-mails em Arquivo"
        Me.cmdsalvalistaemails.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdsalvalistaemails.UseVisualStyleBackColor = True
        '
        'listaemails3
        '
        Me.listaemails3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8})
        Me.listaemails3.FullRowSelect = True
        Me.listaemails3.Location = New System.Drawing.Point(27, 133)
        Me.listaemails3.Name = "listaemails3"
        Me.listaemails3.Size = New System.Drawing.Size(731, 341)
        Me.listaemails3.TabIndex = 138
        Me.listaemails3.UseCompatibleStateImageBehavior = False
        Me.listaemails3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Código"
        Me.ColumnHeader1.Width = 103
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "E-mail"
        Me.ColumnHeader2.Width = 296
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Responsável"
        Me.ColumnHeader3.Width = 243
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
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "CEP"
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Telefone"
        Me.ColumnHeader8.Width = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Navy
        Me.Label18.Location = New System.Drawing.Point(120, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(475, 54)
        Me.Label18.TabIndex = 125
        Me.Label18.Text = "Adquirir Pacote de E-mails"
        '
        'frameadquirepacote
        '
        Me.frameadquirepacote.BackColor = System.Drawing.Color.Transparent
        Me.frameadquirepacote.BackgroundImage = CType(resources.GetObject("frameadquirepacote.BackgroundImage"), System.Drawing.Image)
        Me.frameadquirepacote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.frameadquirepacote.Controls.Add(Me.Label18)
        Me.frameadquirepacote.Controls.Add(Me.frameselecaopacote)
        Me.frameadquirepacote.Controls.Add(Me.frameselecionaseguimentos)
        Me.frameadquirepacote.Location = New System.Drawing.Point(28, 2)
        Me.frameadquirepacote.Name = "frameadquirepacote"
        Me.frameadquirepacote.Size = New System.Drawing.Size(970, 481)
        Me.frameadquirepacote.TabIndex = 3
        Me.frameadquirepacote.Visible = False
        '
        'frameselecionaseguimentos
        '
        Me.frameselecionaseguimentos.BackgroundImage = CType(resources.GetObject("frameselecionaseguimentos.BackgroundImage"), System.Drawing.Image)
        Me.frameselecionaseguimentos.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.frameselecionaseguimentos.Controls.Add(Me.combonomelista3)
        Me.frameselecionaseguimentos.Controls.Add(Me.chkincluiemlista)
        Me.frameselecionaseguimentos.Controls.Add(Me.cmdvoltar)
        Me.frameselecionaseguimentos.Controls.Add(Me.listaseguimentos)
        Me.frameselecionaseguimentos.Controls.Add(Me.Label21)
        Me.frameselecionaseguimentos.Location = New System.Drawing.Point(34, 147)
        Me.frameselecionaseguimentos.Name = "frameselecionaseguimentos"
        Me.frameselecionaseguimentos.Size = New System.Drawing.Size(730, 304)
        Me.frameselecionaseguimentos.TabIndex = 159
        Me.frameselecionaseguimentos.Visible = False
        '
        'combonomelista3
        '
        Me.combonomelista3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combonomelista3.FormattingEnabled = True
        Me.combonomelista3.Location = New System.Drawing.Point(168, 264)
        Me.combonomelista3.Name = "combonomelista3"
        Me.combonomelista3.Size = New System.Drawing.Size(371, 25)
        Me.combonomelista3.TabIndex = 159
        '
        'chkincluiemlista
        '
        Me.chkincluiemlista.AutoSize = True
        Me.chkincluiemlista.Location = New System.Drawing.Point(7, 267)
        Me.chkincluiemlista.Name = "chkincluiemlista"
        Me.chkincluiemlista.Size = New System.Drawing.Size(158, 21)
        Me.chkincluiemlista.TabIndex = 154
        Me.chkincluiemlista.Text = "Incluir em Lista Existente"
        Me.chkincluiemlista.UseVisualStyleBackColor = True
        '
        'cmdvoltar
        '
        Me.cmdvoltar.Image = CType(resources.GetObject("cmdvoltar.Image"), System.Drawing.Image)
        Me.cmdvoltar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdvoltar.Location = New System.Drawing.Point(545, 264)
        Me.cmdvoltar.Name = "cmdvoltar"
        Me.cmdvoltar.Size = New System.Drawing.Size(160, 26)
        Me.cmdvoltar.TabIndex = 153
        Me.cmdvoltar.Text = "Continuar"
        Me.cmdvoltar.UseVisualStyleBackColor = True
        '
        'listaseguimentos
        '
        Me.listaseguimentos.Alignment = System.Windows.Forms.ListViewAlignment.SnapToGrid
        Me.listaseguimentos.AllowColumnReorder = True
        Me.listaseguimentos.BackgroundImageTiled = True
        Me.listaseguimentos.CheckBoxes = True
        Me.listaseguimentos.FullRowSelect = True
        Me.listaseguimentos.Location = New System.Drawing.Point(29, 72)
        Me.listaseguimentos.Name = "listaseguimentos"
        Me.listaseguimentos.Size = New System.Drawing.Size(672, 182)
        Me.listaseguimentos.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.listaseguimentos.TabIndex = 152
        Me.listaseguimentos.UseCompatibleStateImageBehavior = False
        Me.listaseguimentos.View = System.Windows.Forms.View.List
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Carter One", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(137, 19)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(534, 42)
        Me.Label21.TabIndex = 151
        Me.Label21.Text = "Selecione 3 ou + Segmentos na Listagem"
        '
        'frmcadastroemails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1048, 578)
        Me.Controls.Add(Me.framecadastroemails)
        Me.Controls.Add(Me.framesucesso)
        Me.Controls.Add(Me.frameimportaemails)
        Me.Controls.Add(Me.framepaginaweb)
        Me.Controls.Add(Me.frameadquirepacote)
        Me.Font = New System.Drawing.Font("Carter One", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmcadastroemails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Lista de Emails"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.framecadastroemails.ResumeLayout(False)
        Me.framecadastroemails.PerformLayout()
        Me.barraferramentas.ResumeLayout(False)
        Me.barraferramentas.PerformLayout()
        Me.framedadosemail.ResumeLayout(False)
        Me.framedadosemail.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.framelistaemails.ResumeLayout(False)
        Me.framelistaemails.PerformLayout()
        Me.frameimportaemails.ResumeLayout(False)
        Me.frameimportaemails.PerformLayout()
        Me.framenovalista.ResumeLayout(False)
        Me.framenovalista.PerformLayout()
        Me.frameselecionalista.ResumeLayout(False)
        Me.frameselecionalista.PerformLayout()
        Me.framepaginaweb.ResumeLayout(False)
        Me.framepaginaweb.PerformLayout()
        CType(Me.EpError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameselecaopacote.ResumeLayout(False)
        Me.frameopcoespacotes.ResumeLayout(False)
        Me.frameopcoespacotes.PerformLayout()
        Me.framecaptcha.ResumeLayout(False)
        Me.framecaptcha.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.framepacote1.ResumeLayout(False)
        Me.framepacote1.PerformLayout()
        Me.framepacote0.ResumeLayout(False)
        Me.framepacote0.PerformLayout()
        Me.frametipobusca.ResumeLayout(False)
        Me.frametipobusca.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.framesucesso.ResumeLayout(False)
        Me.framesucesso.PerformLayout()
        Me.frameadquirepacote.ResumeLayout(False)
        Me.frameadquirepacote.PerformLayout()
        Me.frameselecionaseguimentos.ResumeLayout(False)
        Me.frameselecionaseguimentos.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
