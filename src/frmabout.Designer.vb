<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmabout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmabout))
        Me.frameabout = New System.Windows.Forms.Panel()
        Me.framecomandos = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdremoveemail = New System.Windows.Forms.Button()
        Me.cmdalterastatus = New System.Windows.Forms.Button()
        Me.chkgeralistaemailsdoservidor = New System.Windows.Forms.CheckBox()
        Me.cmdrelatoriosolicitacoes = New System.Windows.Forms.Button()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdgravaversaoservidor = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblnomeaplicativo = New System.Windows.Forms.Label()
        Me.lblversao = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.frameatualiza = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.chkgravarestauraconfiguracoes = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblversaoservidor = New System.Windows.Forms.Label()
        Me.lblversaoatual = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdatualiza = New System.Windows.Forms.Button()
        Me.cmdsai = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.framepacoteadicional = New System.Windows.Forms.Panel()
        Me.lblcaminholocal = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.lblcaminhoweb = New System.Windows.Forms.Label()
        Me.lblplataformaos = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmdbaixapacoteadicional = New System.Windows.Forms.Button()
        Me.cmdsair = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.frameabout.SuspendLayout()
        Me.framecomandos.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameatualiza.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.framepacoteadicional.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frameabout
        '
        Me.frameabout.Controls.Add(Me.framecomandos)
        Me.frameabout.Controls.Add(Me.cmdrelatoriosolicitacoes)
        Me.frameabout.Controls.Add(Me.PictureBox5)
        Me.frameabout.Controls.Add(Me.PictureBox4)
        Me.frameabout.Controls.Add(Me.Label7)
        Me.frameabout.Controls.Add(Me.cmdgravaversaoservidor)
        Me.frameabout.Controls.Add(Me.Label8)
        Me.frameabout.Controls.Add(Me.lblnomeaplicativo)
        Me.frameabout.Controls.Add(Me.lblversao)
        Me.frameabout.Controls.Add(Me.PictureBox2)
        Me.frameabout.Controls.Add(Me.LinkLabel1)
        Me.frameabout.Controls.Add(Me.Label1)
        Me.frameabout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frameabout.Location = New System.Drawing.Point(15, 17)
        Me.frameabout.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.frameabout.Name = "frameabout"
        Me.frameabout.Size = New System.Drawing.Size(500, 328)
        Me.frameabout.TabIndex = 0
        '
        'framecomandos
        '
        Me.framecomandos.Controls.Add(Me.Button1)
        Me.framecomandos.Controls.Add(Me.cmdremoveemail)
        Me.framecomandos.Controls.Add(Me.cmdalterastatus)
        Me.framecomandos.Controls.Add(Me.chkgeralistaemailsdoservidor)
        Me.framecomandos.Location = New System.Drawing.Point(10, 128)
        Me.framecomandos.Name = "framecomandos"
        Me.framecomandos.Size = New System.Drawing.Size(296, 144)
        Me.framecomandos.TabIndex = 53
        Me.framecomandos.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(8, 111)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(275, 33)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "&Localizar Email"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdremoveemail
        '
        Me.cmdremoveemail.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdremoveemail.Image = CType(resources.GetObject("cmdremoveemail.Image"), System.Drawing.Image)
        Me.cmdremoveemail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdremoveemail.Location = New System.Drawing.Point(8, 75)
        Me.cmdremoveemail.Name = "cmdremoveemail"
        Me.cmdremoveemail.Size = New System.Drawing.Size(275, 33)
        Me.cmdremoveemail.TabIndex = 54
        Me.cmdremoveemail.Text = "&Remover Email do Servidor"
        Me.cmdremoveemail.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdremoveemail.UseVisualStyleBackColor = True
        '
        'cmdalterastatus
        '
        Me.cmdalterastatus.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdalterastatus.Image = CType(resources.GetObject("cmdalterastatus.Image"), System.Drawing.Image)
        Me.cmdalterastatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdalterastatus.Location = New System.Drawing.Point(8, 39)
        Me.cmdalterastatus.Name = "cmdalterastatus"
        Me.cmdalterastatus.Size = New System.Drawing.Size(275, 33)
        Me.cmdalterastatus.TabIndex = 53
        Me.cmdalterastatus.Text = "Alterar Status de Email no Servidor (Inativar)"
        Me.cmdalterastatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdalterastatus.UseVisualStyleBackColor = True
        '
        'chkgeralistaemailsdoservidor
        '
        Me.chkgeralistaemailsdoservidor.AutoSize = True
        Me.chkgeralistaemailsdoservidor.Location = New System.Drawing.Point(3, 7)
        Me.chkgeralistaemailsdoservidor.Name = "chkgeralistaemailsdoservidor"
        Me.chkgeralistaemailsdoservidor.Size = New System.Drawing.Size(283, 29)
        Me.chkgeralistaemailsdoservidor.TabIndex = 52
        Me.chkgeralistaemailsdoservidor.Text = "Gerar Lista de Emails do Servidor"
        Me.chkgeralistaemailsdoservidor.UseVisualStyleBackColor = True
        '
        'cmdrelatoriosolicitacoes
        '
        Me.cmdrelatoriosolicitacoes.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdrelatoriosolicitacoes.Image = CType(resources.GetObject("cmdrelatoriosolicitacoes.Image"), System.Drawing.Image)
        Me.cmdrelatoriosolicitacoes.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdrelatoriosolicitacoes.Location = New System.Drawing.Point(218, 278)
        Me.cmdrelatoriosolicitacoes.Name = "cmdrelatoriosolicitacoes"
        Me.cmdrelatoriosolicitacoes.Size = New System.Drawing.Size(134, 41)
        Me.cmdrelatoriosolicitacoes.TabIndex = 51
        Me.cmdrelatoriosolicitacoes.Text = "Relatório de Solicitações"
        Me.cmdrelatoriosolicitacoes.UseVisualStyleBackColor = True
        Me.cmdrelatoriosolicitacoes.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(322, 6)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(133, 136)
        Me.PictureBox5.TabIndex = 50
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(10, 140)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(254, 78)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 49
        Me.PictureBox4.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(274, 193)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 20)
        Me.Label7.TabIndex = 48
        Me.Label7.Text = "Versão do Sistema:"
        '
        'cmdgravaversaoservidor
        '
        Me.cmdgravaversaoservidor.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdgravaversaoservidor.Image = CType(resources.GetObject("cmdgravaversaoservidor.Image"), System.Drawing.Image)
        Me.cmdgravaversaoservidor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdgravaversaoservidor.Location = New System.Drawing.Point(358, 278)
        Me.cmdgravaversaoservidor.Name = "cmdgravaversaoservidor"
        Me.cmdgravaversaoservidor.Size = New System.Drawing.Size(134, 41)
        Me.cmdgravaversaoservidor.TabIndex = 47
        Me.cmdgravaversaoservidor.Text = "Gravar Versão no Servidor"
        Me.cmdgravaversaoservidor.UseVisualStyleBackColor = True
        Me.cmdgravaversaoservidor.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(280, 575)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(164, 20)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "Pressione [ESC] para Sair"
        '
        'lblnomeaplicativo
        '
        Me.lblnomeaplicativo.BackColor = System.Drawing.Color.Transparent
        Me.lblnomeaplicativo.Font = New System.Drawing.Font("Carter One", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnomeaplicativo.ForeColor = System.Drawing.Color.Navy
        Me.lblnomeaplicativo.Location = New System.Drawing.Point(275, 148)
        Me.lblnomeaplicativo.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblnomeaplicativo.Name = "lblnomeaplicativo"
        Me.lblnomeaplicativo.Size = New System.Drawing.Size(204, 36)
        Me.lblnomeaplicativo.TabIndex = 42
        Me.lblnomeaplicativo.Text = "BuscaEmails"
        Me.lblnomeaplicativo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblversao
        '
        Me.lblversao.AutoSize = True
        Me.lblversao.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversao.ForeColor = System.Drawing.Color.Green
        Me.lblversao.Location = New System.Drawing.Point(409, 193)
        Me.lblversao.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblversao.Name = "lblversao"
        Me.lblversao.Size = New System.Drawing.Size(46, 20)
        Me.lblversao.TabIndex = 41
        Me.lblversao.Text = "1.2.1.0"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(10, 25)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(254, 105)
        Me.PictureBox2.TabIndex = 40
        Me.PictureBox2.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(20, 285)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(188, 25)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.site-aplicativo.example"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(45, 239)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(428, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Este Aplicativo é de Propriedade e Autoria de Fulano de Tal ME." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Copyright " & Global.Microsoft.VisualBasic.ChrW(169) & "  Empresa Exem" &
    "plo 2007-2017 -  CNPJ.: 00.000.000/0001-00."
        '
        'frameatualiza
        '
        Me.frameatualiza.BackgroundImage = CType(resources.GetObject("frameatualiza.BackgroundImage"), System.Drawing.Image)
        Me.frameatualiza.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.frameatualiza.Controls.Add(Me.PictureBox1)
        Me.frameatualiza.Controls.Add(Me.chkgravarestauraconfiguracoes)
        Me.frameatualiza.Controls.Add(Me.ProgressBar1)
        Me.frameatualiza.Controls.Add(Me.lblversaoservidor)
        Me.frameatualiza.Controls.Add(Me.lblversaoatual)
        Me.frameatualiza.Controls.Add(Me.Label4)
        Me.frameatualiza.Controls.Add(Me.Label3)
        Me.frameatualiza.Controls.Add(Me.cmdatualiza)
        Me.frameatualiza.Controls.Add(Me.cmdsai)
        Me.frameatualiza.Controls.Add(Me.Label2)
        Me.frameatualiza.Location = New System.Drawing.Point(40, 9)
        Me.frameatualiza.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.frameatualiza.Name = "frameatualiza"
        Me.frameatualiza.Size = New System.Drawing.Size(467, 349)
        Me.frameatualiza.TabIndex = 1
        Me.frameatualiza.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(31, 198)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 58)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 57
        Me.PictureBox1.TabStop = False
        '
        'chkgravarestauraconfiguracoes
        '
        Me.chkgravarestauraconfiguracoes.AutoSize = True
        Me.chkgravarestauraconfiguracoes.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkgravarestauraconfiguracoes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkgravarestauraconfiguracoes.Location = New System.Drawing.Point(165, 224)
        Me.chkgravarestauraconfiguracoes.Name = "chkgravarestauraconfiguracoes"
        Me.chkgravarestauraconfiguracoes.Size = New System.Drawing.Size(286, 24)
        Me.chkgravarestauraconfiguracoes.TabIndex = 56
        Me.chkgravarestauraconfiguracoes.Text = "Gravar e Restaurar Configurações Atuais"
        Me.chkgravarestauraconfiguracoes.UseVisualStyleBackColor = True
        Me.chkgravarestauraconfiguracoes.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(31, 166)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(420, 26)
        Me.ProgressBar1.TabIndex = 55
        '
        'lblversaoservidor
        '
        Me.lblversaoservidor.AutoSize = True
        Me.lblversaoservidor.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversaoservidor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblversaoservidor.Location = New System.Drawing.Point(296, 119)
        Me.lblversaoservidor.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblversaoservidor.Name = "lblversaoservidor"
        Me.lblversaoservidor.Size = New System.Drawing.Size(44, 25)
        Me.lblversaoservidor.TabIndex = 54
        Me.lblversaoservidor.Text = "xxxx"
        '
        'lblversaoatual
        '
        Me.lblversaoatual.AutoSize = True
        Me.lblversaoatual.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblversaoatual.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblversaoatual.Location = New System.Drawing.Point(296, 89)
        Me.lblversaoatual.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblversaoatual.Name = "lblversaoatual"
        Me.lblversaoatual.Size = New System.Drawing.Size(57, 25)
        Me.lblversaoatual.TabIndex = 53
        Me.lblversaoatual.Text = "yyyyy"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(131, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 25)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Versão Servidor:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(134, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 25)
        Me.Label3.TabIndex = 49
        Me.Label3.Text = "Versão Atual:"
        '
        'cmdatualiza
        '
        Me.cmdatualiza.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdatualiza.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdatualiza.Image = CType(resources.GetObject("cmdatualiza.Image"), System.Drawing.Image)
        Me.cmdatualiza.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdatualiza.Location = New System.Drawing.Point(31, 261)
        Me.cmdatualiza.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdatualiza.Name = "cmdatualiza"
        Me.cmdatualiza.Size = New System.Drawing.Size(208, 74)
        Me.cmdatualiza.TabIndex = 48
        Me.cmdatualiza.Text = "&Atualizar"
        Me.cmdatualiza.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdatualiza.UseVisualStyleBackColor = True
        '
        'cmdsai
        '
        Me.cmdsai.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdsai.Image = CType(resources.GetObject("cmdsai.Image"), System.Drawing.Image)
        Me.cmdsai.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsai.Location = New System.Drawing.Point(243, 262)
        Me.cmdsai.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdsai.Name = "cmdsai"
        Me.cmdsai.Size = New System.Drawing.Size(208, 74)
        Me.cmdsai.TabIndex = 47
        Me.cmdsai.Text = "&Sair"
        Me.cmdsai.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdsai.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Carter One", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(132, 45)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(319, 42)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Atualização de Sistema"
        '
        'framepacoteadicional
        '
        Me.framepacoteadicional.BackgroundImage = CType(resources.GetObject("framepacoteadicional.BackgroundImage"), System.Drawing.Image)
        Me.framepacoteadicional.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.framepacoteadicional.Controls.Add(Me.lblcaminholocal)
        Me.framepacoteadicional.Controls.Add(Me.Label13)
        Me.framepacoteadicional.Controls.Add(Me.PictureBox3)
        Me.framepacoteadicional.Controls.Add(Me.ProgressBar2)
        Me.framepacoteadicional.Controls.Add(Me.lblcaminhoweb)
        Me.framepacoteadicional.Controls.Add(Me.lblplataformaos)
        Me.framepacoteadicional.Controls.Add(Me.Label10)
        Me.framepacoteadicional.Controls.Add(Me.cmdbaixapacoteadicional)
        Me.framepacoteadicional.Controls.Add(Me.cmdsair)
        Me.framepacoteadicional.Controls.Add(Me.Label11)
        Me.framepacoteadicional.Location = New System.Drawing.Point(32, 7)
        Me.framepacoteadicional.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.framepacoteadicional.Name = "framepacoteadicional"
        Me.framepacoteadicional.Size = New System.Drawing.Size(467, 349)
        Me.framepacoteadicional.TabIndex = 2
        Me.framepacoteadicional.Visible = False
        '
        'lblcaminholocal
        '
        Me.lblcaminholocal.AutoSize = True
        Me.lblcaminholocal.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcaminholocal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblcaminholocal.Location = New System.Drawing.Point(105, 127)
        Me.lblcaminholocal.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblcaminholocal.Name = "lblcaminholocal"
        Me.lblcaminholocal.Size = New System.Drawing.Size(44, 25)
        Me.lblcaminholocal.TabIndex = 59
        Me.lblcaminholocal.Text = "xxxx"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 127)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 25)
        Me.Label13.TabIndex = 58
        Me.Label13.Text = "Pacote:"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(31, 198)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(128, 58)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 57
        Me.PictureBox3.TabStop = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(31, 166)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(420, 26)
        Me.ProgressBar2.TabIndex = 55
        '
        'lblcaminhoweb
        '
        Me.lblcaminhoweb.AutoSize = True
        Me.lblcaminhoweb.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcaminhoweb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblcaminhoweb.Location = New System.Drawing.Point(251, 0)
        Me.lblcaminhoweb.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblcaminhoweb.Name = "lblcaminhoweb"
        Me.lblcaminhoweb.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblcaminhoweb.Size = New System.Drawing.Size(44, 25)
        Me.lblcaminhoweb.TabIndex = 54
        Me.lblcaminhoweb.Text = "xxxx"
        Me.lblcaminhoweb.Visible = False
        '
        'lblplataformaos
        '
        Me.lblplataformaos.AutoSize = True
        Me.lblplataformaos.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblplataformaos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblplataformaos.Location = New System.Drawing.Point(296, 89)
        Me.lblplataformaos.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.lblplataformaos.Name = "lblplataformaos"
        Me.lblplataformaos.Size = New System.Drawing.Size(57, 25)
        Me.lblplataformaos.TabIndex = 53
        Me.lblplataformaos.Text = "yyyyy"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(134, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 25)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "Plataforma Atual:"
        '
        'cmdbaixapacoteadicional
        '
        Me.cmdbaixapacoteadicional.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdbaixapacoteadicional.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdbaixapacoteadicional.Image = CType(resources.GetObject("cmdbaixapacoteadicional.Image"), System.Drawing.Image)
        Me.cmdbaixapacoteadicional.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdbaixapacoteadicional.Location = New System.Drawing.Point(31, 261)
        Me.cmdbaixapacoteadicional.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdbaixapacoteadicional.Name = "cmdbaixapacoteadicional"
        Me.cmdbaixapacoteadicional.Size = New System.Drawing.Size(208, 74)
        Me.cmdbaixapacoteadicional.TabIndex = 48
        Me.cmdbaixapacoteadicional.Text = "&Baixar"
        Me.cmdbaixapacoteadicional.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdbaixapacoteadicional.UseVisualStyleBackColor = True
        '
        'cmdsair
        '
        Me.cmdsair.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsair.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdsair.Image = CType(resources.GetObject("cmdsair.Image"), System.Drawing.Image)
        Me.cmdsair.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsair.Location = New System.Drawing.Point(243, 262)
        Me.cmdsair.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdsair.Name = "cmdsair"
        Me.cmdsair.Size = New System.Drawing.Size(208, 74)
        Me.cmdsair.TabIndex = 47
        Me.cmdsair.Text = "&Sair"
        Me.cmdsair.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdsair.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Carter One", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(117, 35)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(353, 42)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Baixar Pacote Adicional..."
        '
        'frmabout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 362)
        Me.Controls.Add(Me.frameabout)
        Me.Controls.Add(Me.framepacoteadicional)
        Me.Controls.Add(Me.frameatualiza)
        Me.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 6, 5, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmabout"
        Me.Padding = New System.Windows.Forms.Padding(15, 17, 15, 17)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sobre o ..."
        Me.frameabout.ResumeLayout(False)
        Me.frameabout.PerformLayout()
        Me.framecomandos.ResumeLayout(False)
        Me.framecomandos.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameatualiza.ResumeLayout(False)
        Me.frameatualiza.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.framepacoteadicional.ResumeLayout(False)
        Me.framepacoteadicional.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frameabout As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblversao As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblnomeaplicativo As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents frameatualiza As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdgravaversaoservidor As System.Windows.Forms.Button
    Friend WithEvents cmdatualiza As System.Windows.Forms.Button
    Friend WithEvents cmdsai As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblversaoservidor As System.Windows.Forms.Label
    Friend WithEvents lblversaoatual As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents chkgravarestauraconfiguracoes As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents framepacoteadicional As System.Windows.Forms.Panel
    Friend WithEvents lblcaminholocal As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblcaminhoweb As System.Windows.Forms.Label
    Friend WithEvents lblplataformaos As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdbaixapacoteadicional As System.Windows.Forms.Button
    Friend WithEvents cmdsair As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdrelatoriosolicitacoes As System.Windows.Forms.Button
    Friend WithEvents chkgeralistaemailsdoservidor As System.Windows.Forms.CheckBox
    Friend WithEvents framecomandos As System.Windows.Forms.Panel
    Friend WithEvents cmdremoveemail As System.Windows.Forms.Button
    Friend WithEvents cmdalterastatus As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
