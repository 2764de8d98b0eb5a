<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmaguarde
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmaguarde))
        Me.lblaguarde = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.barraprogresso = New System.Windows.Forms.ProgressBar()
        Me.tempobarra = New System.Windows.Forms.Timer(Me.components)
        Me.temporeiniciasistema = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblaguarde
        '
        Me.lblaguarde.BackColor = System.Drawing.Color.Transparent
        Me.lblaguarde.Location = New System.Drawing.Point(131, 52)
        Me.lblaguarde.Name = "lblaguarde"
        Me.lblaguarde.Size = New System.Drawing.Size(280, 90)
        Me.lblaguarde.TabIndex = 2
        Me.lblaguarde.Text = "Aguarde... Conectando ao Servidor"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(407, 97)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 45)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        '
        'barraprogresso
        '
        Me.barraprogresso.Location = New System.Drawing.Point(127, 11)
        Me.barraprogresso.Name = "barraprogresso"
        Me.barraprogresso.Size = New System.Drawing.Size(284, 38)
        Me.barraprogresso.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.barraprogresso.TabIndex = 3
        Me.barraprogresso.UseWaitCursor = True
        '
        'tempobarra
        '
        Me.tempobarra.Interval = 500
        '
        'temporeiniciasistema
        '
        Me.temporeiniciasistema.Interval = 2000
        '
        'frmaguarde
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(457, 145)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.barraprogresso)
        Me.Controls.Add(Me.lblaguarde)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.Font = New System.Drawing.Font("Carter One", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "frmaguarde"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aguarde..."
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblaguarde As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents barraprogresso As System.Windows.Forms.ProgressBar
    Friend WithEvents tempobarra As System.Windows.Forms.Timer
    Friend WithEvents temporeiniciasistema As System.Windows.Forms.Timer
End Class
