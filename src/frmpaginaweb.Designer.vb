<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmpaginaweb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmpaginaweb))
        Me.paginaweb = New System.Windows.Forms.WebBrowser()
        Me.frameinformacoes = New System.Windows.Forms.Panel()
        Me.lblemailcliente = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblcoditem = New System.Windows.Forms.Label()
        Me.lblvalor = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblnomeproduto = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.frameinformacoes.SuspendLayout()
        Me.SuspendLayout()
        '
        'paginaweb
        '
        Me.paginaweb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.paginaweb.Location = New System.Drawing.Point(0, 0)
        Me.paginaweb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.paginaweb.Name = "paginaweb"
        Me.paginaweb.Size = New System.Drawing.Size(880, 603)
        Me.paginaweb.TabIndex = 127
        '
        'frameinformacoes
        '
        Me.frameinformacoes.Controls.Add(Me.lblemailcliente)
        Me.frameinformacoes.Controls.Add(Me.Label1)
        Me.frameinformacoes.Controls.Add(Me.lblcoditem)
        Me.frameinformacoes.Controls.Add(Me.lblvalor)
        Me.frameinformacoes.Controls.Add(Me.Label38)
        Me.frameinformacoes.Controls.Add(Me.lblnomeproduto)
        Me.frameinformacoes.Controls.Add(Me.Label36)
        Me.frameinformacoes.Location = New System.Drawing.Point(0, 0)
        Me.frameinformacoes.Name = "frameinformacoes"
        Me.frameinformacoes.Size = New System.Drawing.Size(389, 119)
        Me.frameinformacoes.TabIndex = 128
        Me.frameinformacoes.Visible = False
        '
        'lblemailcliente
        '
        Me.lblemailcliente.AutoSize = True
        Me.lblemailcliente.Location = New System.Drawing.Point(66, 18)
        Me.lblemailcliente.Name = "lblemailcliente"
        Me.lblemailcliente.Size = New System.Drawing.Size(72, 13)
        Me.lblemailcliente.TabIndex = 168
        Me.lblemailcliente.Text = "lblemailcliente"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "E-mail:"
        '
        'lblcoditem
        '
        Me.lblcoditem.AutoSize = True
        Me.lblcoditem.Location = New System.Drawing.Point(131, 44)
        Me.lblcoditem.Name = "lblcoditem"
        Me.lblcoditem.Size = New System.Drawing.Size(31, 13)
        Me.lblcoditem.TabIndex = 166
        Me.lblcoditem.Text = "0000"
        '
        'lblvalor
        '
        Me.lblvalor.AutoSize = True
        Me.lblvalor.Location = New System.Drawing.Point(77, 98)
        Me.lblvalor.Name = "lblvalor"
        Me.lblvalor.Size = New System.Drawing.Size(28, 13)
        Me.lblvalor.TabIndex = 165
        Me.lblvalor.Text = "0,00"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 98)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(54, 13)
        Me.Label38.TabIndex = 164
        Me.Label38.Text = "Valor R$ :"
        '
        'lblnomeproduto
        '
        Me.lblnomeproduto.AutoSize = True
        Me.lblnomeproduto.Location = New System.Drawing.Point(13, 70)
        Me.lblnomeproduto.Name = "lblnomeproduto"
        Me.lblnomeproduto.Size = New System.Drawing.Size(79, 13)
        Me.lblnomeproduto.TabIndex = 163
        Me.lblnomeproduto.Text = "lblnomeproduto"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(12, 44)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(96, 13)
        Me.Label36.TabIndex = 162
        Me.Label36.Text = "Produto Solicitado:"
        '
        'frmpaginaweb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(880, 603)
        Me.Controls.Add(Me.frameinformacoes)
        Me.Controls.Add(Me.paginaweb)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmpaginaweb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BuscaEmails - Aquisição de Pacote - Pagamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.frameinformacoes.ResumeLayout(False)
        Me.frameinformacoes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents paginaweb As System.Windows.Forms.WebBrowser
    Friend WithEvents frameinformacoes As System.Windows.Forms.Panel
    Friend WithEvents lblemailcliente As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblcoditem As System.Windows.Forms.Label
    Friend WithEvents lblvalor As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lblnomeproduto As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
End Class
