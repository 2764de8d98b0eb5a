Imports UOL.PAGSEGURO
Imports System.Windows.Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmcadastroemails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declares the form's controls as Friend fields marked WithEvents, so that any method in the
    ''' class can subscribe to a control's events with a Handles clause. Those subscriptions follow
    ''' the field: assigning a new control to it moves the handlers to the new instance. Until a
    ''' control is assigned, each field is Nothing, and reading one earlier throws a
    ''' NullReferenceException. Panels group the controls into separate areas of the window.
    ''' </summary>
    Friend WithEvents framecadastroemails As System.Windows.Forms.Panel
    Friend WithEvents barraferramentas As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdnovocadastro As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdsalvaemail As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdvoltacadastro As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdavancacadastro As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdexcluircadastro As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdsaijanela As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optstatuscadastro1 As System.Windows.Forms.RadioButton
    Friend WithEvents optstatuscadastro2 As System.Windows.Forms.RadioButton
    Friend WithEvents optstatuscadastro0 As System.Windows.Forms.RadioButton
    Friend WithEvents txtresponsavel As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdcomprapacote As System.Windows.Forms.Button
    Friend WithEvents lbldatacadastro As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblcodigo As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents framedadosemail As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents cmdexcluirlista As System.Windows.Forms.Button
    Friend WithEvents cmdgeranovalista As System.Windows.Forms.Button
    Friend WithEvents combonomelista As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtpalavras As System.Windows.Forms.TextBox
    Friend WithEvents lbltags As System.Windows.Forms.Label
    Friend WithEvents framelistaemails As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ColumnHeader field shows as a column only after it is added to the ListView's Columns
    ''' collection. In Details view, an item's Text fills the first column and its SubItems fill the
    ''' rest by index, so reordering the columns changes which value shows where.
    ''' </summary>
    Friend WithEvents listaemails As System.Windows.Forms.ListView
    Friend WithEvents colcodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colemail As System.Windows.Forms.ColumnHeader
    Friend WithEvents colresponsavel As System.Windows.Forms.ColumnHeader
    Friend WithEvents colreferencia As System.Windows.Forms.ColumnHeader
    Friend WithEvents coldatacadastro As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdabrecadastro As System.Windows.Forms.Button
    Friend WithEvents cmdsaibuscalista As System.Windows.Forms.Button
    Friend WithEvents cmdbuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents frameimportaemails As System.Windows.Forms.Panel
    Friend WithEvents optopcaolista0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents framenovalista As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtnomelista As System.Windows.Forms.TextBox
    Friend WithEvents frameselecionalista As System.Windows.Forms.Panel
    Friend WithEvents combonomelista2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents optopcaolista1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdsair As System.Windows.Forms.Button
    Friend WithEvents cmdimportalista As System.Windows.Forms.Button
    Friend WithEvents colstatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents optstatuscadastro3 As System.Windows.Forms.RadioButton
    Friend WithEvents optstatuscadastro4 As System.Windows.Forms.RadioButton
    Friend WithEvents framepaginaweb As System.Windows.Forms.Panel
    Friend WithEvents cmdstatus As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdcrialistalocalizada As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' An ErrorProvider shows an icon beside any control that SetError has given a message, with
    ''' the message as its tooltip.
    ''' </summary>
    Friend WithEvents EpError As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmdbusca As System.Windows.Forms.Button
    Friend WithEvents txtbusca As System.Windows.Forms.TextBox
    Friend WithEvents cmdsaiaguardando As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer
    Dim classebuscaprodutos As New Dadosprodutos
    Dim classebuscaemail As New Dadosemails
    Dim classebuscacompras As New Dadoscompras
    Dim classebuscadisparos As New Dadosdisparos
    Dim code As String = "" 'texto do captcha
    Dim rand As New Random
End Class
