<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'in questo modulo sono dichariate alcune variabili utili per varie operazioni
    Private mDistAcc As clsStampaAccessori
    ''' <summary>
    ''' Created by its field initializer, which runs before the constructor body, so this public
    ''' DataSet already exists when InitializeComponent is called and stays non-Nothing unless
    ''' someone reassigns it.
    ''' </summary>
    Public dts As New DataSet
    ''' <summary>
    ''' A new BindingSource starts with no DataSource, so anything bound to it shows no rows until a
    ''' source is assigned; as a public field it can also be replaced from outside, which would
    ''' leave earlier bindings on the old instance.
    ''' </summary>
    Public bds As New BindingSource
    ''' <summary>
    ''' Holds only a bare file name with no folder, so where it resolves depends on how the name is
    ''' combined with a path when the help is opened.
    ''' </summary>
    Dim helpfile As String = "DalnoLia.CHM"
    ''' <summary>
    ''' Starts as False, as every Boolean field does until code sets it.
    ''' </summary>
    Private Loading As Boolean

    ''' <summary>
    ''' By the time this body runs, the field initializers for dts, bds and helpfile have already
    ''' executed, so those objects are available to InitializeComponent and to anything it triggers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form cleanup still runs even if disposing the
        ' components container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing True),
            ' not during finalization; AndAlso skips the call when no container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing the same flag on lets the base Form tell explicit disposal apart from
            ' finalization while it releases its own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods with a Handles clause receive their events;
    ''' assigning a new object to one of these fields moves those handlers to the new object and
    ''' detaches them from the old one.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaConNomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StampaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EsciToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InformazioniSuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tbDatiGen As System.Windows.Forms.TabPage
    Friend WithEvents tbDatisbarra As System.Windows.Forms.TabPage
    Friend WithEvents tbDisposizione As System.Windows.Forms.TabPage
    Friend WithEvents tbDistanziali As System.Windows.Forms.TabPage
    Friend WithEvents tbSupporti As System.Windows.Forms.TabPage
    Friend WithEvents tbRisultati As System.Windows.Forms.TabPage
    Friend WithEvents txtH As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtB As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextFn As System.Windows.Forms.TextBox
    Friend WithEvents txtRp02 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButtonAl As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonCu As System.Windows.Forms.RadioButton
    Friend WithEvents txtSigla As System.Windows.Forms.TextBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_d2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtImpianto As System.Windows.Forms.TextBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    ''' <summary>
    ''' PrintDocument, PrintPreviewDialog, PrintDialog and PageSetupDialog are separate objects;
    ''' being WithEvents, the PrintDocument can raise PrintPage to a Handles method that draws each
    ''' page, both for preview and for real printing.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox

End Class
