<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmconfiguracoes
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmconfiguracoes))
        Me.frameconfiguracoes = New System.Windows.Forms.Panel()
        Me.cmdgravaarquivo = New System.Windows.Forms.Button()
        Me.cmdsair = New System.Windows.Forms.Button()
        Me.cmdrestaurar = New System.Windows.Forms.Button()
        Me.cmdsalvaconfig = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tabconfiguracoes = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdadquirepacote = New System.Windows.Forms.Button()
        Me.cmdhabilitarpacote = New System.Windows.Forms.Button()
        Me.framecaminhopadrao = New System.Windows.Forms.Panel()
        Me.chkpastapadrao = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtcaminhopadrao = New System.Windows.Forms.TextBox()
        Me.framepacote = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.optpacote0003 = New System.Windows.Forms.RadioButton()
        Me.optpacote0001 = New System.Windows.Forms.RadioButton()
        Me.optpacote0002 = New System.Windows.Forms.RadioButton()
        Me.cmdconfirmahabilitapacote = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtidtransacao = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtemailtransacao = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.chkalternaservidores = New System.Windows.Forms.CheckBox()
        Me.chkpermiteincluir = New System.Windows.Forms.CheckBox()
        Me.chkloopinfinito = New System.Windows.Forms.CheckBox()
        Me.chkalternamecanismo = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txttamanholimite = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.chkignoraerro = New System.Windows.Forms.CheckBox()
        Me.EPError = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.chkignoraspam = New System.Windows.Forms.CheckBox()
        Me.chksomentenaoenviados = New System.Windows.Forms.CheckBox()
        Me.chkincluiresponsavel = New System.Windows.Forms.CheckBox()
        Me.frameconfiguracoes.SuspendLayout()
        Me.tabconfiguracoes.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.framecaminhopadrao.SuspendLayout()
        Me.framepacote.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.EPError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'frameconfiguracoes
        '
        Me.frameconfiguracoes.BackColor = System.Drawing.Color.Transparent
        Me.frameconfiguracoes.BackgroundImage = CType(resources.GetObject("frameconfiguracoes.BackgroundImage"), System.Drawing.Image)
        Me.frameconfiguracoes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.frameconfiguracoes.Controls.Add(Me.cmdgravaarquivo)
        Me.frameconfiguracoes.Controls.Add(Me.cmdsair)
        Me.frameconfiguracoes.Controls.Add(Me.cmdrestaurar)
        Me.frameconfiguracoes.Controls.Add(Me.cmdsalvaconfig)
        Me.frameconfiguracoes.Controls.Add(Me.Label1)
        Me.frameconfiguracoes.Controls.Add(Me.tabconfiguracoes)
        Me.frameconfiguracoes.Location = New System.Drawing.Point(14, 31)
        Me.frameconfiguracoes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.frameconfiguracoes.Name = "frameconfiguracoes"
        Me.frameconfiguracoes.Size = New System.Drawing.Size(790, 523)
        Me.frameconfiguracoes.TabIndex = 0
        '
        'cmdgravaarquivo
        '
        Me.cmdgravaarquivo.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdgravaarquivo.ForeColor = System.Drawing.Color.Black
        Me.cmdgravaarquivo.Image = CType(resources.GetObject("cmdgravaarquivo.Image"), System.Drawing.Image)
        Me.cmdgravaarquivo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdgravaarquivo.Location = New System.Drawing.Point(628, 249)
        Me.cmdgravaarquivo.Name = "cmdgravaarquivo"
        Me.cmdgravaarquivo.Size = New System.Drawing.Size(137, 49)
        Me.cmdgravaarquivo.TabIndex = 68
        Me.cmdgravaarquivo.Text = "&Gravar Arquivo Dados do Servidor"
        Me.cmdgravaarquivo.UseVisualStyleBackColor = True
        '
        'cmdsair
        '
        Me.cmdsair.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsair.ForeColor = System.Drawing.Color.Red
        Me.cmdsair.Image = CType(resources.GetObject("cmdsair.Image"), System.Drawing.Image)
        Me.cmdsair.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsair.Location = New System.Drawing.Point(628, 359)
        Me.cmdsair.Name = "cmdsair"
        Me.cmdsair.Size = New System.Drawing.Size(137, 140)
        Me.cmdsair.TabIndex = 67
        Me.cmdsair.Text = "&Sair"
        Me.cmdsair.UseVisualStyleBackColor = True
        '
        'cmdrestaurar
        '
        Me.cmdrestaurar.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdrestaurar.ForeColor = System.Drawing.Color.Black
        Me.cmdrestaurar.Image = CType(resources.GetObject("cmdrestaurar.Image"), System.Drawing.Image)
        Me.cmdrestaurar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdrestaurar.Location = New System.Drawing.Point(628, 304)
        Me.cmdrestaurar.Name = "cmdrestaurar"
        Me.cmdrestaurar.Size = New System.Drawing.Size(137, 49)
        Me.cmdrestaurar.TabIndex = 66
        Me.cmdrestaurar.Text = "&Restaurar Padrões Fábrica"
        Me.cmdrestaurar.UseVisualStyleBackColor = True
        '
        'cmdsalvaconfig
        '
        Me.cmdsalvaconfig.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsalvaconfig.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdsalvaconfig.Image = CType(resources.GetObject("cmdsalvaconfig.Image"), System.Drawing.Image)
        Me.cmdsalvaconfig.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdsalvaconfig.Location = New System.Drawing.Point(628, 105)
        Me.cmdsalvaconfig.Name = "cmdsalvaconfig"
        Me.cmdsalvaconfig.Size = New System.Drawing.Size(137, 140)
        Me.cmdsalvaconfig.TabIndex = 65
        Me.cmdsalvaconfig.Text = "&Salvar Configurações"
        Me.cmdsalvaconfig.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Carter One", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(149, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(270, 54)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Configurações"
        '
        'tabconfiguracoes
        '
        Me.tabconfiguracoes.Controls.Add(Me.TabPage1)
        Me.tabconfiguracoes.Controls.Add(Me.TabPage2)
        Me.tabconfiguracoes.Controls.Add(Me.TabPage3)
        Me.tabconfiguracoes.Location = New System.Drawing.Point(93, 89)
        Me.tabconfiguracoes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tabconfiguracoes.Name = "tabconfiguracoes"
        Me.tabconfiguracoes.SelectedIndex = 0
        Me.tabconfiguracoes.Size = New System.Drawing.Size(513, 410)
        Me.tabconfiguracoes.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.cmdadquirepacote)
        Me.TabPage1.Controls.Add(Me.cmdhabilitarpacote)
        Me.TabPage1.Controls.Add(Me.framecaminhopadrao)
        Me.TabPage1.Controls.Add(Me.framepacote)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Size = New System.Drawing.Size(505, 380)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Padrões do Sistema"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(12, 115)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(433, 31)
        Me.Button1.TabIndex = 78
        Me.Button1.Text = "ADQUIRIR PACOTE DE DISPAROS"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdadquirepacote
        '
        Me.cmdadquirepacote.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadquirepacote.ForeColor = System.Drawing.Color.Black
        Me.cmdadquirepacote.Image = CType(resources.GetObject("cmdadquirepacote.Image"), System.Drawing.Image)
        Me.cmdadquirepacote.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdadquirepacote.Location = New System.Drawing.Point(12, 78)
        Me.cmdadquirepacote.Name = "cmdadquirepacote"
        Me.cmdadquirepacote.Size = New System.Drawing.Size(433, 31)
        Me.cmdadquirepacote.TabIndex = 73
        Me.cmdadquirepacote.Text = "ADQUIRIR PACOTE DE BUSCA DE E-MAILS"
        Me.cmdadquirepacote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdadquirepacote.UseVisualStyleBackColor = True
        '
        'cmdhabilitarpacote
        '
        Me.cmdhabilitarpacote.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhabilitarpacote.ForeColor = System.Drawing.Color.Black
        Me.cmdhabilitarpacote.Image = CType(resources.GetObject("cmdhabilitarpacote.Image"), System.Drawing.Image)
        Me.cmdhabilitarpacote.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdhabilitarpacote.Location = New System.Drawing.Point(12, 152)
        Me.cmdhabilitarpacote.Name = "cmdhabilitarpacote"
        Me.cmdhabilitarpacote.Size = New System.Drawing.Size(433, 31)
        Me.cmdhabilitarpacote.TabIndex = 72
        Me.cmdhabilitarpacote.Text = "Habilitar Pacote Já Adquirido"
        Me.cmdhabilitarpacote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdhabilitarpacote.UseVisualStyleBackColor = True
        '
        'framecaminhopadrao
        '
        Me.framecaminhopadrao.Controls.Add(Me.chkpastapadrao)
        Me.framecaminhopadrao.Controls.Add(Me.Label9)
        Me.framecaminhopadrao.Controls.Add(Me.txtcaminhopadrao)
        Me.framecaminhopadrao.Location = New System.Drawing.Point(6, 7)
        Me.framecaminhopadrao.Name = "framecaminhopadrao"
        Me.framecaminhopadrao.Size = New System.Drawing.Size(493, 63)
        Me.framecaminhopadrao.TabIndex = 68
        '
        'chkpastapadrao
        '
        Me.chkpastapadrao.AutoSize = True
        Me.chkpastapadrao.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkpastapadrao.Location = New System.Drawing.Point(369, 31)
        Me.chkpastapadrao.Name = "chkpastapadrao"
        Me.chkpastapadrao.Size = New System.Drawing.Size(105, 22)
        Me.chkpastapadrao.TabIndex = 2
        Me.chkpastapadrao.Text = "Pasta Padrão"
        Me.chkpastapadrao.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(186, 18)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Caminho Padrão de Arquivos:"
        '
        'txtcaminhopadrao
        '
        Me.txtcaminhopadrao.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcaminhopadrao.Location = New System.Drawing.Point(6, 27)
        Me.txtcaminhopadrao.Name = "txtcaminhopadrao"
        Me.txtcaminhopadrao.Size = New System.Drawing.Size(348, 26)
        Me.txtcaminhopadrao.TabIndex = 0
        '
        'framepacote
        '
        Me.framepacote.Controls.Add(Me.Label2)
        Me.framepacote.Controls.Add(Me.optpacote0003)
        Me.framepacote.Controls.Add(Me.optpacote0001)
        Me.framepacote.Controls.Add(Me.optpacote0002)
        Me.framepacote.Controls.Add(Me.cmdconfirmahabilitapacote)
        Me.framepacote.Controls.Add(Me.Label4)
        Me.framepacote.Controls.Add(Me.txtidtransacao)
        Me.framepacote.Controls.Add(Me.Label3)
        Me.framepacote.Controls.Add(Me.txtemailtransacao)
        Me.framepacote.Location = New System.Drawing.Point(12, 189)
        Me.framepacote.Name = "framepacote"
        Me.framepacote.Size = New System.Drawing.Size(484, 184)
        Me.framepacote.TabIndex = 77
        Me.framepacote.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 25)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Habilitando Pacote"
        '
        'optpacote0003
        '
        Me.optpacote0003.AutoSize = True
        Me.optpacote0003.Location = New System.Drawing.Point(271, 107)
        Me.optpacote0003.Name = "optpacote0003"
        Me.optpacote0003.Size = New System.Drawing.Size(127, 21)
        Me.optpacote0003.TabIndex = 79
        Me.optpacote0003.Text = "Pacote de Disparos"
        Me.optpacote0003.UseVisualStyleBackColor = True
        '
        'optpacote0001
        '
        Me.optpacote0001.AutoSize = True
        Me.optpacote0001.Location = New System.Drawing.Point(147, 107)
        Me.optpacote0001.Name = "optpacote0001"
        Me.optpacote0001.Size = New System.Drawing.Size(102, 21)
        Me.optpacote0001.TabIndex = 78
        Me.optpacote0001.Text = "Lista de Emails"
        Me.optpacote0001.UseVisualStyleBackColor = True
        '
        'optpacote0002
        '
        Me.optpacote0002.AutoSize = True
        Me.optpacote0002.Checked = True
        Me.optpacote0002.Location = New System.Drawing.Point(14, 107)
        Me.optpacote0002.Name = "optpacote0002"
        Me.optpacote0002.Size = New System.Drawing.Size(115, 21)
        Me.optpacote0002.TabIndex = 77
        Me.optpacote0002.TabStop = True
        Me.optpacote0002.Text = "Busca de E-mails"
        Me.optpacote0002.UseVisualStyleBackColor = True
        '
        'cmdconfirmahabilitapacote
        '
        Me.cmdconfirmahabilitapacote.Font = New System.Drawing.Font("Carter One", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdconfirmahabilitapacote.ForeColor = System.Drawing.Color.Black
        Me.cmdconfirmahabilitapacote.Image = CType(resources.GetObject("cmdconfirmahabilitapacote.Image"), System.Drawing.Image)
        Me.cmdconfirmahabilitapacote.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdconfirmahabilitapacote.Location = New System.Drawing.Point(123, 135)
        Me.cmdconfirmahabilitapacote.Name = "cmdconfirmahabilitapacote"
        Me.cmdconfirmahabilitapacote.Size = New System.Drawing.Size(310, 31)
        Me.cmdconfirmahabilitapacote.TabIndex = 76
        Me.cmdconfirmahabilitapacote.Text = "Habilitar Pacote"
        Me.cmdconfirmahabilitapacote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdconfirmahabilitapacote.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 18)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "ID da Transação:"
        '
        'txtidtransacao
        '
        Me.txtidtransacao.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtidtransacao.Location = New System.Drawing.Point(123, 70)
        Me.txtidtransacao.Name = "txtidtransacao"
        Me.txtidtransacao.Size = New System.Drawing.Size(310, 26)
        Me.txtidtransacao.TabIndex = 74
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 18)
        Me.Label3.TabIndex = 71
        Me.Label3.Text = "E-mail:"
        '
        'txtemailtransacao
        '
        Me.txtemailtransacao.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtemailtransacao.Location = New System.Drawing.Point(123, 38)
        Me.txtemailtransacao.Name = "txtemailtransacao"
        Me.txtemailtransacao.Size = New System.Drawing.Size(310, 26)
        Me.txtemailtransacao.TabIndex = 69
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkalternaservidores)
        Me.TabPage2.Controls.Add(Me.chkpermiteincluir)
        Me.TabPage2.Controls.Add(Me.chkloopinfinito)
        Me.TabPage2.Controls.Add(Me.chkalternamecanismo)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txttamanholimite)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(505, 380)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Busca de Emails"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'chkalternaservidores
        '
        Me.chkalternaservidores.AutoSize = True
        Me.chkalternaservidores.Location = New System.Drawing.Point(23, 149)
        Me.chkalternaservidores.Name = "chkalternaservidores"
        Me.chkalternaservidores.Size = New System.Drawing.Size(230, 21)
        Me.chkalternaservidores.TabIndex = 140
        Me.chkalternaservidores.Text = "Alternar Servidores Automaticamente"
        Me.chkalternaservidores.UseVisualStyleBackColor = True
        '
        'chkpermiteincluir
        '
        Me.chkpermiteincluir.AutoSize = True
        Me.chkpermiteincluir.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkpermiteincluir.Location = New System.Drawing.Point(23, 117)
        Me.chkpermiteincluir.Name = "chkpermiteincluir"
        Me.chkpermiteincluir.Size = New System.Drawing.Size(298, 22)
        Me.chkpermiteincluir.TabIndex = 5
        Me.chkpermiteincluir.Text = "Pemitir Incluir Lista de E-mails antes da busca"
        Me.chkpermiteincluir.UseVisualStyleBackColor = True
        '
        'chkloopinfinito
        '
        Me.chkloopinfinito.AutoSize = True
        Me.chkloopinfinito.Enabled = False
        Me.chkloopinfinito.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkloopinfinito.Location = New System.Drawing.Point(101, 80)
        Me.chkloopinfinito.Name = "chkloopinfinito"
        Me.chkloopinfinito.Size = New System.Drawing.Size(335, 22)
        Me.chkloopinfinito.TabIndex = 4
        Me.chkloopinfinito.Text = "Continuar Busca com Loop Infinito (Mecânismo 05)"
        Me.chkloopinfinito.UseVisualStyleBackColor = True
        '
        'chkalternamecanismo
        '
        Me.chkalternamecanismo.AutoSize = True
        Me.chkalternamecanismo.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkalternamecanismo.Location = New System.Drawing.Point(23, 52)
        Me.chkalternamecanismo.Name = "chkalternamecanismo"
        Me.chkalternamecanismo.Size = New System.Drawing.Size(316, 22)
        Me.chkalternamecanismo.TabIndex = 3
        Me.chkalternamecanismo.Text = "Alternar Mecânismos de Busca Automaticamente"
        Me.chkalternamecanismo.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(294, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Caracteres"
        '
        'txttamanholimite
        '
        Me.txttamanholimite.Location = New System.Drawing.Point(241, 17)
        Me.txttamanholimite.Name = "txttamanholimite"
        Me.txttamanholimite.Size = New System.Drawing.Size(47, 24)
        Me.txttamanholimite.TabIndex = 1
        Me.txttamanholimite.Text = "60"
        Me.txttamanholimite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(215, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Limitar tamanho de emails localizados:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chkignoraspam)
        Me.TabPage3.Controls.Add(Me.chksomentenaoenviados)
        Me.TabPage3.Controls.Add(Me.chkincluiresponsavel)
        Me.TabPage3.Controls.Add(Me.chkignoraerro)
        Me.TabPage3.Location = New System.Drawing.Point(4, 26)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(505, 380)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Envio de E-mail"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chkignoraerro
        '
        Me.chkignoraerro.AutoSize = True
        Me.chkignoraerro.Font = New System.Drawing.Font("Carter One", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkignoraerro.Location = New System.Drawing.Point(36, 23)
        Me.chkignoraerro.Name = "chkignoraerro"
        Me.chkignoraerro.Size = New System.Drawing.Size(401, 22)
        Me.chkignoraerro.TabIndex = 4
        Me.chkignoraerro.Text = "Ignorar Erro de Envio saltando ao próximo endereço de e-mail"
        Me.chkignoraerro.UseVisualStyleBackColor = True
        '
        'EPError
        '
        Me.EPError.ContainerControl = Me
        '
        'chkignoraspam
        '
        Me.chkignoraspam.AutoSize = True
        Me.chkignoraspam.Checked = True
        Me.chkignoraspam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkignoraspam.ForeColor = System.Drawing.Color.Maroon
        Me.chkignoraspam.Location = New System.Drawing.Point(36, 110)
        Me.chkignoraspam.Name = "chkignoraspam"
        Me.chkignoraspam.Size = New System.Drawing.Size(168, 21)
        Me.chkignoraspam.TabIndex = 146
        Me.chkignoraspam.Text = "Ignorar Detecção de Spam"
        Me.chkignoraspam.UseVisualStyleBackColor = True
        '
        'chksomentenaoenviados
        '
        Me.chksomentenaoenviados.AutoSize = True
        Me.chksomentenaoenviados.Checked = True
        Me.chksomentenaoenviados.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chksomentenaoenviados.ForeColor = System.Drawing.Color.Olive
        Me.chksomentenaoenviados.Location = New System.Drawing.Point(36, 83)
        Me.chksomentenaoenviados.Name = "chksomentenaoenviados"
        Me.chksomentenaoenviados.Size = New System.Drawing.Size(218, 21)
        Me.chksomentenaoenviados.TabIndex = 145
        Me.chksomentenaoenviados.Text = "Somente Ativos, ainda não Enviados"
        Me.chksomentenaoenviados.UseVisualStyleBackColor = True
        '
        'chkincluiresponsavel
        '
        Me.chkincluiresponsavel.AutoSize = True
        Me.chkincluiresponsavel.ForeColor = System.Drawing.Color.Green
        Me.chkincluiresponsavel.Location = New System.Drawing.Point(36, 53)
        Me.chkincluiresponsavel.Name = "chkincluiresponsavel"
        Me.chkincluiresponsavel.Size = New System.Drawing.Size(181, 21)
        Me.chkincluiresponsavel.TabIndex = 144
        Me.chkincluiresponsavel.Text = "Incluir Nome do Responsável"
        Me.chkincluiresponsavel.UseVisualStyleBackColor = True
        '
        'frmconfiguracoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(814, 598)
        Me.Controls.Add(Me.frameconfiguracoes)
        Me.Font = New System.Drawing.Font("Carter One", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmconfiguracoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurações do Sistema"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frameconfiguracoes.ResumeLayout(False)
        Me.frameconfiguracoes.PerformLayout()
        Me.tabconfiguracoes.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.framecaminhopadrao.ResumeLayout(False)
        Me.framecaminhopadrao.PerformLayout()
        Me.framepacote.ResumeLayout(False)
        Me.framepacote.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.EPError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents frameconfiguracoes As System.Windows.Forms.Panel
    Friend WithEvents framecaminhopadrao As System.Windows.Forms.Panel
    Friend WithEvents chkpastapadrao As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtcaminhopadrao As System.Windows.Forms.TextBox
    Friend WithEvents cmdsair As System.Windows.Forms.Button
    Friend WithEvents cmdrestaurar As System.Windows.Forms.Button
    Friend WithEvents cmdsalvaconfig As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tabconfiguracoes As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtemailtransacao As System.Windows.Forms.TextBox
    Friend WithEvents cmdadquirepacote As System.Windows.Forms.Button
    Friend WithEvents cmdhabilitarpacote As System.Windows.Forms.Button
    Friend WithEvents framepacote As System.Windows.Forms.Panel
    Friend WithEvents cmdconfirmahabilitapacote As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtidtransacao As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EPError As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmdgravaarquivo As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txttamanholimite As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents optpacote0001 As System.Windows.Forms.RadioButton
    Friend WithEvents optpacote0002 As System.Windows.Forms.RadioButton
    Friend WithEvents chkalternamecanismo As System.Windows.Forms.CheckBox
    Friend WithEvents chkloopinfinito As System.Windows.Forms.CheckBox
    Friend WithEvents chkpermiteincluir As System.Windows.Forms.CheckBox
    Friend WithEvents chkalternaservidores As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents optpacote0003 As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chkignoraerro As System.Windows.Forms.CheckBox
    Friend WithEvents chkignoraspam As System.Windows.Forms.CheckBox
    Friend WithEvents chksomentenaoenviados As System.Windows.Forms.CheckBox
    Friend WithEvents chkincluiresponsavel As System.Windows.Forms.CheckBox
End Class
