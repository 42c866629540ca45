Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaConNomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.StampaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.EsciToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformazioniSuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tbDatiGen = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonNo = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSi = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtIccCresta = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIccsimm = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFrequenza = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.txtCommessa = New System.Windows.Forms.TextBox()
        Me.txtDataOrdine = New System.Windows.Forms.TextBox()
        Me.txtOrdine = New System.Windows.Forms.TextBox()
        Me.txtStudiotec = New System.Windows.Forms.TextBox()
        Me.txtQuadro = New System.Windows.Forms.TextBox()
        Me.txtImpianto = New System.Windows.Forms.TextBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.tbDatisbarra = New System.Windows.Forms.TabPage()
        Me.txtB = New System.Windows.Forms.TextBox()
        Me.txtH = New System.Windows.Forms.TextBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel_d2 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtd2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel_d1 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtd1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextFn = New System.Windows.Forms.TextBox()
        Me.txtRp02 = New System.Windows.Forms.TextBox()
        Me.RadioButtonAl = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCu = New System.Windows.Forms.RadioButton()
        Me.txtSigla = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbDisposizione = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtInterasseSupporti = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxDistanz = New System.Windows.Forms.GroupBox()
        Me.optDistanziatoriNo = New System.Windows.Forms.RadioButton()
        Me.optDistanziatoriSi = New System.Windows.Forms.RadioButton()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.GroupBoxIrrigid = New System.Windows.Forms.GroupBox()
        Me.optIrrigidNo = New System.Windows.Forms.RadioButton()
        Me.optIrrigidSi = New System.Windows.Forms.RadioButton()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtInterassi = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pctDisposizione = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optOrizzontale = New System.Windows.Forms.RadioButton()
        Me.optVerticale = New System.Windows.Forms.RadioButton()
        Me.tbDistanziali = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtMassa = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.opt6dist = New System.Windows.Forms.RadioButton()
        Me.opt5dist = New System.Windows.Forms.RadioButton()
        Me.opt4dist = New System.Windows.Forms.RadioButton()
        Me.opt3dist = New System.Windows.Forms.RadioButton()
        Me.opt2dist = New System.Windows.Forms.RadioButton()
        Me.opt1dist = New System.Windows.Forms.RadioButton()
        Me.pctIrrigidimenti = New System.Windows.Forms.PictureBox()
        Me.tbSupporti = New System.Windows.Forms.TabPage()
        Me.pctSupporti = New System.Windows.Forms.PictureBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.opt4supp = New System.Windows.Forms.RadioButton()
        Me.opt3supp = New System.Windows.Forms.RadioButton()
        Me.opt2incastri = New System.Windows.Forms.RadioButton()
        Me.optSupportoIncastro = New System.Windows.Forms.RadioButton()
        Me.opt2supp = New System.Windows.Forms.RadioButton()
        Me.tbRisultati = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.lblOk3 = New System.Windows.Forms.Label()
        Me.lblOk2 = New System.Windows.Forms.Label()
        Me.lblOk1 = New System.Windows.Forms.Label()
        Me.lblUnitVerFn = New System.Windows.Forms.Label()
        Me.lblVerFn = New System.Windows.Forms.Label()
        Me.lblUnitSigmasVerif = New System.Windows.Forms.Label()
        Me.lblVerRp = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.lblVer15Rp = New System.Windows.Forms.Label()
        Me.lblVerSymbFn = New System.Windows.Forms.Label()
        Me.lblRp02 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lblVerFd = New System.Windows.Forms.Label()
        Me.lblVerSigmas = New System.Windows.Forms.Label()
        Me.lblVerSigamSigmas = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lblDescRisSigmas = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.lblUnitSigmas = New System.Windows.Forms.Label()
        Me.lblSigmas = New System.Windows.Forms.Label()
        Me.lblSymbSigmas = New System.Windows.Forms.Label()
        Me.lblDescSigmas = New System.Windows.Forms.Label()
        Me.lblUnitSigmam = New System.Windows.Forms.Label()
        Me.lblRisSigmam = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblUnitFcs = New System.Windows.Forms.Label()
        Me.lblfcs = New System.Windows.Forms.Label()
        Me.lblSymbFcs = New System.Windows.Forms.Label()
        Me.lblDescFcs = New System.Windows.Forms.Label()
        Me.lblUnitFc = New System.Windows.Forms.Label()
        Me.lblrisFc = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblUnitFd2 = New System.Windows.Forms.Label()
        Me.lblRisFd2 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lblUnitFd1 = New System.Windows.Forms.Label()
        Me.lblRisFd1 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblUnitFs = New System.Windows.Forms.Label()
        Me.lblFs = New System.Windows.Forms.Label()
        Me.lblSimbFs = New System.Windows.Forms.Label()
        Me.lblDescFs = New System.Windows.Forms.Label()
        Me.lblUnitFm = New System.Windows.Forms.Label()
        Me.lblFm = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tbDatiGen.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.tbDatisbarra.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel_d2.SuspendLayout()
        Me.Panel_d1.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDisposizione.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxDistanz.SuspendLayout()
        Me.GroupBoxIrrigid.SuspendLayout()
        CType(Me.pctDisposizione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.tbDistanziali.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.pctIrrigidimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSupporti.SuspendLayout()
        CType(Me.pctSupporti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.tbRisultati.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 491)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(851, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolStripMenuItem3})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(851, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovoToolStripMenuItem, Me.ApriToolStripMenuItem, Me.SalvaToolStripMenuItem1, Me.SalvaConNomeToolStripMenuItem, Me.ToolStripMenuItem1, Me.StampaToolStripMenuItem, Me.ToolStripMenuItem2, Me.EsciToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NuovoToolStripMenuItem
        '
        Me.NuovoToolStripMenuItem.Name = "NuovoToolStripMenuItem"
        Me.NuovoToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.NuovoToolStripMenuItem.Text = "Nuovo"
        '
        'ApriToolStripMenuItem
        '
        Me.ApriToolStripMenuItem.Name = "ApriToolStripMenuItem"
        Me.ApriToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ApriToolStripMenuItem.Text = "Apri"
        '
        'SalvaToolStripMenuItem1
        '
        Me.SalvaToolStripMenuItem1.Name = "SalvaToolStripMenuItem1"
        Me.SalvaToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.SalvaToolStripMenuItem1.Text = "Salva"
        '
        'SalvaConNomeToolStripMenuItem
        '
        Me.SalvaConNomeToolStripMenuItem.Name = "SalvaConNomeToolStripMenuItem"
        Me.SalvaConNomeToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SalvaConNomeToolStripMenuItem.Text = "Salva con nome"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(155, 6)
        '
        'StampaToolStripMenuItem
        '
        Me.StampaToolStripMenuItem.Name = "StampaToolStripMenuItem"
        Me.StampaToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.StampaToolStripMenuItem.Text = "Stampa"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(155, 6)
        '
        'EsciToolStripMenuItem
        '
        Me.EsciToolStripMenuItem.Name = "EsciToolStripMenuItem"
        Me.EsciToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.EsciToolStripMenuItem.Text = "Esci"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndiceToolStripMenuItem, Me.InformazioniSuToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem3.Text = "?"
        '
        'IndiceToolStripMenuItem
        '
        Me.IndiceToolStripMenuItem.Name = "IndiceToolStripMenuItem"
        Me.IndiceToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.IndiceToolStripMenuItem.Text = "Indice"
        '
        'InformazioniSuToolStripMenuItem
        '
        Me.InformazioniSuToolStripMenuItem.Name = "InformazioniSuToolStripMenuItem"
        Me.InformazioniSuToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.InformazioniSuToolStripMenuItem.Text = "Informazioni su"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.PrintPreviewToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(851, 25)
        Me.ToolStrip.TabIndex = 7
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "Nuovo"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Apri"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Salva"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "Stampa"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintPreviewToolStripButton.Image = CType(resources.GetObject("PrintPreviewToolStripButton.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        Me.PrintPreviewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintPreviewToolStripButton.Text = "Anteprima di stampa"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.HelpToolStripButton.Text = "?"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbDatiGen)
        Me.TabControl1.Controls.Add(Me.tbDatisbarra)
        Me.TabControl1.Controls.Add(Me.tbDisposizione)
        Me.TabControl1.Controls.Add(Me.tbDistanziali)
        Me.TabControl1.Controls.Add(Me.tbSupporti)
        Me.TabControl1.Controls.Add(Me.tbRisultati)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.Location = New System.Drawing.Point(0, 49)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(851, 442)
        Me.TabControl1.TabIndex = 8
        '
        'tbDatiGen
        '
        Me.tbDatiGen.Controls.Add(Me.GroupBox10)
        Me.tbDatiGen.Controls.Add(Me.GroupBox9)
        Me.tbDatiGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDatiGen.Location = New System.Drawing.Point(4, 25)
        Me.tbDatiGen.Name = "tbDatiGen"
        Me.tbDatiGen.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDatiGen.Size = New System.Drawing.Size(843, 413)
        Me.tbDatiGen.TabIndex = 0
        Me.tbDatiGen.Text = "Dati generali"
        Me.tbDatiGen.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RadioButtonNo)
        Me.GroupBox10.Controls.Add(Me.RadioButtonSi)
        Me.GroupBox10.Controls.Add(Me.Label8)
        Me.GroupBox10.Controls.Add(Me.Label5)
        Me.GroupBox10.Controls.Add(Me.txtIccCresta)
        Me.GroupBox10.Controls.Add(Me.Label6)
        Me.GroupBox10.Controls.Add(Me.Label3)
        Me.GroupBox10.Controls.Add(Me.txtIccsimm)
        Me.GroupBox10.Controls.Add(Me.Label4)
        Me.GroupBox10.Controls.Add(Me.Label2)
        Me.GroupBox10.Controls.Add(Me.txtFrequenza)
        Me.GroupBox10.Controls.Add(Me.Label1)
        Me.GroupBox10.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox10.Location = New System.Drawing.Point(8, 217)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(827, 193)
        Me.GroupBox10.TabIndex = 13
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Dati tecnici generali"
        '
        'RadioButtonNo
        '
        Me.RadioButtonNo.AutoSize = True
        Me.RadioButtonNo.Location = New System.Drawing.Point(476, 147)
        Me.RadioButtonNo.Name = "RadioButtonNo"
        Me.RadioButtonNo.Size = New System.Drawing.Size(44, 20)
        Me.RadioButtonNo.TabIndex = 23
        Me.RadioButtonNo.Text = "No"
        Me.RadioButtonNo.UseVisualStyleBackColor = True
        '
        'RadioButtonSi
        '
        Me.RadioButtonSi.AutoSize = True
        Me.RadioButtonSi.Checked = True
        Me.RadioButtonSi.Location = New System.Drawing.Point(429, 147)
        Me.RadioButtonSi.Name = "RadioButtonSi"
        Me.RadioButtonSi.Size = New System.Drawing.Size(38, 20)
        Me.RadioButtonSi.TabIndex = 22
        Me.RadioButtonSi.TabStop = True
        Me.RadioButtonSi.Text = "Sì"
        Me.RadioButtonSi.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(102, 151)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 16)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Corto circuito trifase"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(526, 108)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Hz"
        '
        'txtIccCresta
        '
        Me.txtIccCresta.Location = New System.Drawing.Point(434, 108)
        Me.txtIccCresta.Name = "txtIccCresta"
        Me.txtIccCresta.Size = New System.Drawing.Size(86, 22)
        Me.txtIccCresta.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(102, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(271, 16)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Corrente nominale ammissibile di picco (Ipk)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(526, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "kA"
        '
        'txtIccsimm
        '
        Me.txtIccsimm.Location = New System.Drawing.Point(434, 68)
        Me.txtIccsimm.Name = "txtIccsimm"
        Me.txtIccsimm.Size = New System.Drawing.Size(86, 22)
        Me.txtIccsimm.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(102, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(315, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Corrente nominale ammissibile di breve durata (Icw)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(526, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Hz"
        '
        'txtFrequenza
        '
        Me.txtFrequenza.Location = New System.Drawing.Point(434, 29)
        Me.txtFrequenza.Name = "txtFrequenza"
        Me.txtFrequenza.Size = New System.Drawing.Size(86, 22)
        Me.txtFrequenza.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(102, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Frequenza"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtNote)
        Me.GroupBox9.Controls.Add(Me.txtCommessa)
        Me.GroupBox9.Controls.Add(Me.txtDataOrdine)
        Me.GroupBox9.Controls.Add(Me.txtOrdine)
        Me.GroupBox9.Controls.Add(Me.txtStudiotec)
        Me.GroupBox9.Controls.Add(Me.txtQuadro)
        Me.GroupBox9.Controls.Add(Me.txtImpianto)
        Me.GroupBox9.Controls.Add(Me.txtCliente)
        Me.GroupBox9.Controls.Add(Me.Label41)
        Me.GroupBox9.Controls.Add(Me.Label38)
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.Label36)
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Label34)
        Me.GroupBox9.Controls.Add(Me.Label33)
        Me.GroupBox9.Controls.Add(Me.Label32)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox9.Location = New System.Drawing.Point(8, 19)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(827, 189)
        Me.GroupBox9.TabIndex = 12
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Dati progetto"
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(564, 122)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(237, 61)
        Me.txtNote.TabIndex = 15
        '
        'txtCommessa
        '
        Me.txtCommessa.Location = New System.Drawing.Point(564, 87)
        Me.txtCommessa.Name = "txtCommessa"
        Me.txtCommessa.Size = New System.Drawing.Size(237, 22)
        Me.txtCommessa.TabIndex = 14
        '
        'txtDataOrdine
        '
        Me.txtDataOrdine.Location = New System.Drawing.Point(564, 58)
        Me.txtDataOrdine.Name = "txtDataOrdine"
        Me.txtDataOrdine.Size = New System.Drawing.Size(237, 22)
        Me.txtDataOrdine.TabIndex = 13
        '
        'txtOrdine
        '
        Me.txtOrdine.Location = New System.Drawing.Point(564, 29)
        Me.txtOrdine.Name = "txtOrdine"
        Me.txtOrdine.Size = New System.Drawing.Size(237, 22)
        Me.txtOrdine.TabIndex = 12
        '
        'txtStudiotec
        '
        Me.txtStudiotec.Location = New System.Drawing.Point(101, 116)
        Me.txtStudiotec.Name = "txtStudiotec"
        Me.txtStudiotec.Size = New System.Drawing.Size(350, 22)
        Me.txtStudiotec.TabIndex = 11
        '
        'txtQuadro
        '
        Me.txtQuadro.Location = New System.Drawing.Point(101, 87)
        Me.txtQuadro.Name = "txtQuadro"
        Me.txtQuadro.Size = New System.Drawing.Size(350, 22)
        Me.txtQuadro.TabIndex = 10
        '
        'txtImpianto
        '
        Me.txtImpianto.Location = New System.Drawing.Point(101, 58)
        Me.txtImpianto.Name = "txtImpianto"
        Me.txtImpianto.Size = New System.Drawing.Size(350, 22)
        Me.txtImpianto.TabIndex = 9
        '
        'txtCliente
        '
        Me.txtCliente.Location = New System.Drawing.Point(101, 29)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(350, 22)
        Me.txtCliente.TabIndex = 8
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(483, 122)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(37, 16)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "Note"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(483, 90)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(77, 16)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Commessa"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(482, 32)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(48, 16)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "Ordine"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(482, 61)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(78, 16)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Data ordine"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 90)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 16)
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "Quadro"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 119)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(92, 16)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "Studio tecnico"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(6, 61)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(59, 16)
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "Impianto"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(49, 16)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Cliente"
        '
        'tbDatisbarra
        '
        Me.tbDatisbarra.Controls.Add(Me.txtB)
        Me.tbDatisbarra.Controls.Add(Me.txtH)
        Me.tbDatisbarra.Controls.Add(Me.PictureBox6)
        Me.tbDatisbarra.Controls.Add(Me.GroupBox1)
        Me.tbDatisbarra.Controls.Add(Me.Label16)
        Me.tbDatisbarra.Controls.Add(Me.Label15)
        Me.tbDatisbarra.Controls.Add(Me.TextFn)
        Me.tbDatisbarra.Controls.Add(Me.txtRp02)
        Me.tbDatisbarra.Controls.Add(Me.RadioButtonAl)
        Me.tbDatisbarra.Controls.Add(Me.RadioButtonCu)
        Me.tbDatisbarra.Controls.Add(Me.txtSigla)
        Me.tbDatisbarra.Controls.Add(Me.Label14)
        Me.tbDatisbarra.Controls.Add(Me.Label13)
        Me.tbDatisbarra.Controls.Add(Me.Label12)
        Me.tbDatisbarra.Controls.Add(Me.Label11)
        Me.tbDatisbarra.Controls.Add(Me.Label10)
        Me.tbDatisbarra.Controls.Add(Me.Label9)
        Me.tbDatisbarra.Controls.Add(Me.Label7)
        Me.tbDatisbarra.Location = New System.Drawing.Point(4, 25)
        Me.tbDatisbarra.Name = "tbDatisbarra"
        Me.tbDatisbarra.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDatisbarra.Size = New System.Drawing.Size(843, 413)
        Me.tbDatisbarra.TabIndex = 1
        Me.tbDatisbarra.Text = "Dati sbarra"
        Me.tbDatisbarra.UseVisualStyleBackColor = True
        '
        'txtB
        '
        Me.txtB.Location = New System.Drawing.Point(107, 166)
        Me.txtB.Name = "txtB"
        Me.txtB.Size = New System.Drawing.Size(40, 22)
        Me.txtB.TabIndex = 1
        '
        'txtH
        '
        Me.txtH.Location = New System.Drawing.Point(107, 87)
        Me.txtH.Name = "txtH"
        Me.txtH.Size = New System.Drawing.Size(40, 22)
        Me.txtH.TabIndex = 1
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.SezioneSbarra
        Me.PictureBox6.Location = New System.Drawing.Point(23, 24)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(95, 174)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 15
        Me.PictureBox6.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel_d2)
        Me.GroupBox1.Controls.Add(Me.Panel_d1)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 213)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 141)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Conduttori per fase"
        '
        'Panel_d2
        '
        Me.Panel_d2.Controls.Add(Me.Label21)
        Me.Panel_d2.Controls.Add(Me.txtd2)
        Me.Panel_d2.Controls.Add(Me.Label22)
        Me.Panel_d2.Controls.Add(Me.Label23)
        Me.Panel_d2.Location = New System.Drawing.Point(444, 104)
        Me.Panel_d2.Name = "Panel_d2"
        Me.Panel_d2.Size = New System.Drawing.Size(143, 31)
        Me.Panel_d2.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(95, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 16)
        Me.Label21.TabIndex = 14
        Me.Label21.Text = "mm"
        '
        'txtd2
        '
        Me.txtd2.Location = New System.Drawing.Point(35, 5)
        Me.txtd2.Name = "txtd2"
        Me.txtd2.Size = New System.Drawing.Size(51, 22)
        Me.txtd2.TabIndex = 13
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(16, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 13)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 8)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 16)
        Me.Label23.TabIndex = 11
        Me.Label23.Text = "d"
        '
        'Panel_d1
        '
        Me.Panel_d1.Controls.Add(Me.Label20)
        Me.Panel_d1.Controls.Add(Me.txtd1)
        Me.Panel_d1.Controls.Add(Me.Label19)
        Me.Panel_d1.Controls.Add(Me.Label18)
        Me.Panel_d1.Location = New System.Drawing.Point(444, 64)
        Me.Panel_d1.Name = "Panel_d1"
        Me.Panel_d1.Size = New System.Drawing.Size(143, 31)
        Me.Panel_d1.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(95, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 16)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "mm"
        '
        'txtd1
        '
        Me.txtd1.Location = New System.Drawing.Point(35, 5)
        Me.txtd1.Name = "txtd1"
        Me.txtd1.Size = New System.Drawing.Size(51, 22)
        Me.txtd1.TabIndex = 13
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(16, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(3, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 16)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "d"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(481, 36)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(38, 22)
        Me.NumericUpDown1.TabIndex = 9
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(379, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 16)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "N.conduttori"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Yellow
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(13, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(34, 94)
        Me.Panel1.TabIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = My.Resources.Resources.img1
        Me.PictureBox1.InitialImage = My.Resources.Resources.img1
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 83)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Yellow
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox2)
        Me.Panel2.Location = New System.Drawing.Point(53, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(57, 94)
        Me.Panel2.TabIndex = 6
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = My.Resources.Resources.img2
        Me.PictureBox2.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(47, 82)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Yellow
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Location = New System.Drawing.Point(116, 31)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(70, 94)
        Me.Panel3.TabIndex = 5
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = My.Resources.Resources.img3
        Me.PictureBox3.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(60, 83)
        Me.PictureBox3.TabIndex = 3
        Me.PictureBox3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Yellow
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Location = New System.Drawing.Point(192, 31)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(114, 94)
        Me.Panel4.TabIndex = 4
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Yellow
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = My.Resources.Resources.img2piu2
        Me.PictureBox4.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(104, 84)
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(585, 119)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 16)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "N"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(585, 90)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "N/mm²"
        '
        'TextFn
        '
        Me.TextFn.Location = New System.Drawing.Point(507, 116)
        Me.TextFn.Name = "TextFn"
        Me.TextFn.Size = New System.Drawing.Size(62, 22)
        Me.TextFn.TabIndex = 11
        '
        'txtRp02
        '
        Me.txtRp02.Location = New System.Drawing.Point(507, 87)
        Me.txtRp02.Name = "txtRp02"
        Me.txtRp02.Size = New System.Drawing.Size(62, 22)
        Me.txtRp02.TabIndex = 11
        '
        'RadioButtonAl
        '
        Me.RadioButtonAl.AutoSize = True
        Me.RadioButtonAl.Location = New System.Drawing.Point(555, 63)
        Me.RadioButtonAl.Name = "RadioButtonAl"
        Me.RadioButtonAl.Size = New System.Drawing.Size(38, 20)
        Me.RadioButtonAl.TabIndex = 10
        Me.RadioButtonAl.Text = "Al"
        Me.RadioButtonAl.UseVisualStyleBackColor = True
        '
        'RadioButtonCu
        '
        Me.RadioButtonCu.AutoSize = True
        Me.RadioButtonCu.Checked = True
        Me.RadioButtonCu.Location = New System.Drawing.Point(507, 63)
        Me.RadioButtonCu.Name = "RadioButtonCu"
        Me.RadioButtonCu.Size = New System.Drawing.Size(42, 20)
        Me.RadioButtonCu.TabIndex = 9
        Me.RadioButtonCu.TabStop = True
        Me.RadioButtonCu.Text = "Cu"
        Me.RadioButtonCu.UseVisualStyleBackColor = True
        '
        'txtSigla
        '
        Me.txtSigla.Location = New System.Drawing.Point(507, 34)
        Me.txtSigla.Name = "txtSigla"
        Me.txtSigla.Size = New System.Drawing.Size(203, 22)
        Me.txtSigla.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(466, 93)
        Me.Label14.Margin = New System.Windows.Forms.Padding(0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "p02"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(271, 119)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(192, 16)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Carico di rottura dei supporti Fn"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(271, 90)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(201, 16)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Carico di snervamento minimo R"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(271, 63)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 16)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Materiale conduttore"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(271, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 16)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Sigla sbarra"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(153, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "mm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(153, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "mm"
        '
        'tbDisposizione
        '
        Me.tbDisposizione.Controls.Add(Me.GroupBox4)
        Me.tbDisposizione.Controls.Add(Me.GroupBox3)
        Me.tbDisposizione.Controls.Add(Me.GroupBox2)
        Me.tbDisposizione.Location = New System.Drawing.Point(4, 25)
        Me.tbDisposizione.Name = "tbDisposizione"
        Me.tbDisposizione.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDisposizione.Size = New System.Drawing.Size(843, 413)
        Me.tbDisposizione.TabIndex = 2
        Me.tbDisposizione.Text = "Disposizione"
        Me.tbDisposizione.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.txtInterasseSupporti)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 228)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(754, 139)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(628, 65)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(30, 16)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "mm"
        '
        'txtInterasseSupporti
        '
        Me.txtInterasseSupporti.Location = New System.Drawing.Point(550, 62)
        Me.txtInterasseSupporti.Name = "txtInterasseSupporti"
        Me.txtInterasseSupporti.Size = New System.Drawing.Size(72, 22)
        Me.txtInterasseSupporti.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(386, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(158, 16)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Interasse tra i supporti L ="
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.Supporti
        Me.PictureBox5.InitialImage = My.Resources.Resources.Supporti
        Me.PictureBox5.Location = New System.Drawing.Point(22, 29)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(315, 98)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBoxDistanz)
        Me.GroupBox3.Controls.Add(Me.GroupBoxIrrigid)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.txtInterassi)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.pctDisposizione)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 66)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(754, 156)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'GroupBoxDistanz
        '
        Me.GroupBoxDistanz.Controls.Add(Me.optDistanziatoriNo)
        Me.GroupBoxDistanz.Controls.Add(Me.optDistanziatoriSi)
        Me.GroupBoxDistanz.Controls.Add(Me.Label70)
        Me.GroupBoxDistanz.Location = New System.Drawing.Point(389, 97)
        Me.GroupBoxDistanz.Name = "GroupBoxDistanz"
        Me.GroupBoxDistanz.Size = New System.Drawing.Size(269, 47)
        Me.GroupBoxDistanz.TabIndex = 5
        Me.GroupBoxDistanz.TabStop = False
        '
        'optDistanziatoriNo
        '
        Me.optDistanziatoriNo.AutoSize = True
        Me.optDistanziatoriNo.Checked = True
        Me.optDistanziatoriNo.Location = New System.Drawing.Point(206, 16)
        Me.optDistanziatoriNo.Name = "optDistanziatoriNo"
        Me.optDistanziatoriNo.Size = New System.Drawing.Size(44, 20)
        Me.optDistanziatoriNo.TabIndex = 2
        Me.optDistanziatoriNo.TabStop = True
        Me.optDistanziatoriNo.Text = "No"
        Me.optDistanziatoriNo.UseVisualStyleBackColor = True
        '
        'optDistanziatoriSi
        '
        Me.optDistanziatoriSi.AutoSize = True
        Me.optDistanziatoriSi.Location = New System.Drawing.Point(162, 16)
        Me.optDistanziatoriSi.Name = "optDistanziatoriSi"
        Me.optDistanziatoriSi.Size = New System.Drawing.Size(38, 20)
        Me.optDistanziatoriSi.TabIndex = 1
        Me.optDistanziatoriSi.Text = "Sì"
        Me.optDistanziatoriSi.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(4, 18)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(81, 16)
        Me.Label70.TabIndex = 0
        Me.Label70.Text = "Distanziatori"
        '
        'GroupBoxIrrigid
        '
        Me.GroupBoxIrrigid.Controls.Add(Me.optIrrigidNo)
        Me.GroupBoxIrrigid.Controls.Add(Me.optIrrigidSi)
        Me.GroupBoxIrrigid.Controls.Add(Me.Label68)
        Me.GroupBoxIrrigid.Location = New System.Drawing.Point(389, 49)
        Me.GroupBoxIrrigid.Name = "GroupBoxIrrigid"
        Me.GroupBoxIrrigid.Size = New System.Drawing.Size(269, 47)
        Me.GroupBoxIrrigid.TabIndex = 4
        Me.GroupBoxIrrigid.TabStop = False
        '
        'optIrrigidNo
        '
        Me.optIrrigidNo.AutoSize = True
        Me.optIrrigidNo.Checked = True
        Me.optIrrigidNo.Location = New System.Drawing.Point(206, 16)
        Me.optIrrigidNo.Name = "optIrrigidNo"
        Me.optIrrigidNo.Size = New System.Drawing.Size(44, 20)
        Me.optIrrigidNo.TabIndex = 2
        Me.optIrrigidNo.TabStop = True
        Me.optIrrigidNo.Text = "No"
        Me.optIrrigidNo.UseVisualStyleBackColor = True
        '
        'optIrrigidSi
        '
        Me.optIrrigidSi.AutoSize = True
        Me.optIrrigidSi.Location = New System.Drawing.Point(162, 16)
        Me.optIrrigidSi.Name = "optIrrigidSi"
        Me.optIrrigidSi.Size = New System.Drawing.Size(38, 20)
        Me.optIrrigidSi.TabIndex = 1
        Me.optIrrigidSi.Text = "Sì"
        Me.optIrrigidSi.UseVisualStyleBackColor = True
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(4, 18)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(150, 16)
        Me.Label68.TabIndex = 0
        Me.Label68.Text = "Elementi di irrigidimento"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(628, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 16)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "mm"
        '
        'txtInterassi
        '
        Me.txtInterassi.Location = New System.Drawing.Point(550, 21)
        Me.txtInterassi.Name = "txtInterassi"
        Me.txtInterassi.Size = New System.Drawing.Size(72, 22)
        Me.txtInterassi.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(386, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(143, 16)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Interasse tra le fasi  a ="
        '
        'pctDisposizione
        '
        Me.pctDisposizione.Image = My.Resources.Resources.OrizzontaliQuadruple
        Me.pctDisposizione.Location = New System.Drawing.Point(13, 21)
        Me.pctDisposizione.Name = "pctDisposizione"
        Me.pctDisposizione.Size = New System.Drawing.Size(325, 99)
        Me.pctDisposizione.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pctDisposizione.TabIndex = 0
        Me.pctDisposizione.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optOrizzontale)
        Me.GroupBox2.Controls.Add(Me.optVerticale)
        Me.GroupBox2.Location = New System.Drawing.Point(287, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 42)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'optOrizzontale
        '
        Me.optOrizzontale.AutoSize = True
        Me.optOrizzontale.Location = New System.Drawing.Point(101, 16)
        Me.optOrizzontale.Name = "optOrizzontale"
        Me.optOrizzontale.Size = New System.Drawing.Size(92, 20)
        Me.optOrizzontale.TabIndex = 1
        Me.optOrizzontale.TabStop = True
        Me.optOrizzontale.Text = "Orizzontale"
        Me.optOrizzontale.UseVisualStyleBackColor = True
        '
        'optVerticale
        '
        Me.optVerticale.AutoSize = True
        Me.optVerticale.Location = New System.Drawing.Point(6, 16)
        Me.optVerticale.Name = "optVerticale"
        Me.optVerticale.Size = New System.Drawing.Size(79, 20)
        Me.optVerticale.TabIndex = 0
        Me.optVerticale.TabStop = True
        Me.optVerticale.Text = "Verticale"
        Me.optVerticale.UseVisualStyleBackColor = True
        '
        'tbDistanziali
        '
        Me.tbDistanziali.Controls.Add(Me.GroupBox6)
        Me.tbDistanziali.Controls.Add(Me.GroupBox5)
        Me.tbDistanziali.Controls.Add(Me.pctIrrigidimenti)
        Me.tbDistanziali.Location = New System.Drawing.Point(4, 25)
        Me.tbDistanziali.Name = "tbDistanziali"
        Me.tbDistanziali.Padding = New System.Windows.Forms.Padding(3)
        Me.tbDistanziali.Size = New System.Drawing.Size(843, 413)
        Me.tbDistanziali.TabIndex = 3
        Me.tbDistanziali.Text = "Dist./Elem irrigidimento"
        Me.tbDistanziali.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.txtMassa)
        Me.GroupBox6.Controls.Add(Me.Label28)
        Me.GroupBox6.Location = New System.Drawing.Point(23, 344)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(628, 53)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(293, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(24, 16)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Kg"
        '
        'txtMassa
        '
        Me.txtMassa.Location = New System.Drawing.Point(213, 19)
        Me.txtMassa.Name = "txtMassa"
        Me.txtMassa.Size = New System.Drawing.Size(74, 22)
        Me.txtMassa.TabIndex = 1
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(23, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(159, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Massa di un distanziatore"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.opt6dist)
        Me.GroupBox5.Controls.Add(Me.opt5dist)
        Me.GroupBox5.Controls.Add(Me.opt4dist)
        Me.GroupBox5.Controls.Add(Me.opt3dist)
        Me.GroupBox5.Controls.Add(Me.opt2dist)
        Me.GroupBox5.Controls.Add(Me.opt1dist)
        Me.GroupBox5.Location = New System.Drawing.Point(19, 11)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(633, 206)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Configurazione"
        '
        'opt6dist
        '
        Me.opt6dist.AutoSize = True
        Me.opt6dist.Location = New System.Drawing.Point(38, 159)
        Me.opt6dist.Name = "opt6dist"
        Me.opt6dist.Size = New System.Drawing.Size(433, 20)
        Me.opt6dist.TabIndex = 5
        Me.opt6dist.TabStop = True
        Me.opt6dist.Text = "6 distanziatori o elem. irrigidimento con interasse = 1/7 della campata"
        Me.opt6dist.UseVisualStyleBackColor = True
        '
        'opt5dist
        '
        Me.opt5dist.AutoSize = True
        Me.opt5dist.Location = New System.Drawing.Point(38, 133)
        Me.opt5dist.Name = "opt5dist"
        Me.opt5dist.Size = New System.Drawing.Size(433, 20)
        Me.opt5dist.TabIndex = 4
        Me.opt5dist.TabStop = True
        Me.opt5dist.Text = "5 distanziatori o elem. irrigidimento con interasse = 1/6 della campata"
        Me.opt5dist.UseVisualStyleBackColor = True
        '
        'opt4dist
        '
        Me.opt4dist.AutoSize = True
        Me.opt4dist.Location = New System.Drawing.Point(38, 107)
        Me.opt4dist.Name = "opt4dist"
        Me.opt4dist.Size = New System.Drawing.Size(433, 20)
        Me.opt4dist.TabIndex = 3
        Me.opt4dist.TabStop = True
        Me.opt4dist.Text = "4 distanziatori o elem. irrigidimento con interasse = 1/5 della campata"
        Me.opt4dist.UseVisualStyleBackColor = True
        '
        'opt3dist
        '
        Me.opt3dist.AutoSize = True
        Me.opt3dist.Location = New System.Drawing.Point(38, 81)
        Me.opt3dist.Name = "opt3dist"
        Me.opt3dist.Size = New System.Drawing.Size(433, 20)
        Me.opt3dist.TabIndex = 2
        Me.opt3dist.TabStop = True
        Me.opt3dist.Text = "3 distanziatori o elem. irrigidimento con interasse = 1/4 della campata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.opt3dist.UseVisualStyleBackColor = True
        '
        'opt2dist
        '
        Me.opt2dist.AutoSize = True
        Me.opt2dist.Location = New System.Drawing.Point(38, 55)
        Me.opt2dist.Name = "opt2dist"
        Me.opt2dist.Size = New System.Drawing.Size(397, 20)
        Me.opt2dist.TabIndex = 1
        Me.opt2dist.TabStop = True
        Me.opt2dist.Text = "2 distanziatori o elem. di irrigidimento a 1/4 e 3/4 della campata"
        Me.opt2dist.UseVisualStyleBackColor = True
        '
        'opt1dist
        '
        Me.opt1dist.AutoSize = True
        Me.opt1dist.Location = New System.Drawing.Point(38, 29)
        Me.opt1dist.Name = "opt1dist"
        Me.opt1dist.Size = New System.Drawing.Size(382, 20)
        Me.opt1dist.TabIndex = 0
        Me.opt1dist.TabStop = True
        Me.opt1dist.Text = "Un distanziatore o elemento di irrigidimento a metà campata"
        Me.opt1dist.UseVisualStyleBackColor = True
        '
        'pctIrrigidimenti
        '
        Me.pctIrrigidimenti.Image = My.Resources.Resources.Distanziali1
        Me.pctIrrigidimenti.Location = New System.Drawing.Point(22, 241)
        Me.pctIrrigidimenti.Name = "pctIrrigidimenti"
        Me.pctIrrigidimenti.Size = New System.Drawing.Size(629, 73)
        Me.pctIrrigidimenti.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctIrrigidimenti.TabIndex = 1
        Me.pctIrrigidimenti.TabStop = False
        '
        'tbSupporti
        '
        Me.tbSupporti.Controls.Add(Me.pctSupporti)
        Me.tbSupporti.Controls.Add(Me.GroupBox7)
        Me.tbSupporti.Location = New System.Drawing.Point(4, 25)
        Me.tbSupporti.Name = "tbSupporti"
        Me.tbSupporti.Padding = New System.Windows.Forms.Padding(3)
        Me.tbSupporti.Size = New System.Drawing.Size(843, 413)
        Me.tbSupporti.TabIndex = 4
        Me.tbSupporti.Text = "Dati supporto"
        Me.tbSupporti.UseVisualStyleBackColor = True
        '
        'pctSupporti
        '
        Me.pctSupporti.Image = My.Resources.Resources.Supporti4
        Me.pctSupporti.Location = New System.Drawing.Point(12, 278)
        Me.pctSupporti.Name = "pctSupporti"
        Me.pctSupporti.Size = New System.Drawing.Size(803, 55)
        Me.pctSupporti.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pctSupporti.TabIndex = 1
        Me.pctSupporti.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.opt4supp)
        Me.GroupBox7.Controls.Add(Me.opt3supp)
        Me.GroupBox7.Controls.Add(Me.opt2incastri)
        Me.GroupBox7.Controls.Add(Me.optSupportoIncastro)
        Me.GroupBox7.Controls.Add(Me.opt2supp)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(803, 252)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'opt4supp
        '
        Me.opt4supp.AutoSize = True
        Me.opt4supp.Location = New System.Drawing.Point(21, 187)
        Me.opt4supp.Name = "opt4supp"
        Me.opt4supp.Size = New System.Drawing.Size(356, 20)
        Me.opt4supp.TabIndex = 4
        Me.opt4supp.TabStop = True
        Me.opt4supp.Text = "Campata multipla con 4 o più supporti a distanza uguale"
        Me.opt4supp.UseVisualStyleBackColor = True
        '
        'opt3supp
        '
        Me.opt3supp.AutoSize = True
        Me.opt3supp.Location = New System.Drawing.Point(21, 141)
        Me.opt3supp.Name = "opt3supp"
        Me.opt3supp.Size = New System.Drawing.Size(324, 20)
        Me.opt3supp.TabIndex = 3
        Me.opt3supp.TabStop = True
        Me.opt3supp.Text = "Campata multipla con 3 supporti a distanza uguale"
        Me.opt3supp.UseVisualStyleBackColor = True
        '
        'opt2incastri
        '
        Me.opt2incastri.AutoSize = True
        Me.opt2incastri.Location = New System.Drawing.Point(21, 97)
        Me.opt2incastri.Name = "opt2incastri"
        Me.opt2incastri.Size = New System.Drawing.Size(320, 20)
        Me.opt2incastri.TabIndex = 2
        Me.opt2incastri.TabStop = True
        Me.opt2incastri.Text = "Campata unica incastrata a entrambe le estremità"
        Me.opt2incastri.UseVisualStyleBackColor = True
        '
        'optSupportoIncastro
        '
        Me.optSupportoIncastro.AutoSize = True
        Me.optSupportoIncastro.Location = New System.Drawing.Point(21, 58)
        Me.optSupportoIncastro.Name = "optSupportoIncastro"
        Me.optSupportoIncastro.Size = New System.Drawing.Size(407, 20)
        Me.optSupportoIncastro.TabIndex = 1
        Me.optSupportoIncastro.TabStop = True
        Me.optSupportoIncastro.Text = "Campata unica incastrata a una estremità e appoggiata sull'altra"
        Me.optSupportoIncastro.UseVisualStyleBackColor = True
        '
        'opt2supp
        '
        Me.opt2supp.AutoSize = True
        Me.opt2supp.Location = New System.Drawing.Point(21, 21)
        Me.opt2supp.Name = "opt2supp"
        Me.opt2supp.Size = New System.Drawing.Size(338, 20)
        Me.opt2supp.TabIndex = 0
        Me.opt2supp.TabStop = True
        Me.opt2supp.Text = "Campata unica appoggiata su entrambe le estremità"
        Me.opt2supp.UseVisualStyleBackColor = True
        '
        'tbRisultati
        '
        Me.tbRisultati.Controls.Add(Me.GroupBox8)
        Me.tbRisultati.Controls.Add(Me.lblUnitSigmas)
        Me.tbRisultati.Controls.Add(Me.lblSigmas)
        Me.tbRisultati.Controls.Add(Me.lblSymbSigmas)
        Me.tbRisultati.Controls.Add(Me.lblDescSigmas)
        Me.tbRisultati.Controls.Add(Me.lblUnitSigmam)
        Me.tbRisultati.Controls.Add(Me.lblRisSigmam)
        Me.tbRisultati.Controls.Add(Me.Label55)
        Me.tbRisultati.Controls.Add(Me.Label56)
        Me.tbRisultati.Controls.Add(Me.lblUnitFcs)
        Me.tbRisultati.Controls.Add(Me.lblfcs)
        Me.tbRisultati.Controls.Add(Me.lblSymbFcs)
        Me.tbRisultati.Controls.Add(Me.lblDescFcs)
        Me.tbRisultati.Controls.Add(Me.lblUnitFc)
        Me.tbRisultati.Controls.Add(Me.lblrisFc)
        Me.tbRisultati.Controls.Add(Me.Label47)
        Me.tbRisultati.Controls.Add(Me.Label48)
        Me.tbRisultati.Controls.Add(Me.lblUnitFd2)
        Me.tbRisultati.Controls.Add(Me.lblRisFd2)
        Me.tbRisultati.Controls.Add(Me.Label43)
        Me.tbRisultati.Controls.Add(Me.Label44)
        Me.tbRisultati.Controls.Add(Me.lblUnitFd1)
        Me.tbRisultati.Controls.Add(Me.lblRisFd1)
        Me.tbRisultati.Controls.Add(Me.Label39)
        Me.tbRisultati.Controls.Add(Me.Label40)
        Me.tbRisultati.Controls.Add(Me.lblUnitFs)
        Me.tbRisultati.Controls.Add(Me.lblFs)
        Me.tbRisultati.Controls.Add(Me.lblSimbFs)
        Me.tbRisultati.Controls.Add(Me.lblDescFs)
        Me.tbRisultati.Controls.Add(Me.lblUnitFm)
        Me.tbRisultati.Controls.Add(Me.lblFm)
        Me.tbRisultati.Controls.Add(Me.Label31)
        Me.tbRisultati.Controls.Add(Me.Label30)
        Me.tbRisultati.Location = New System.Drawing.Point(4, 25)
        Me.tbRisultati.Name = "tbRisultati"
        Me.tbRisultati.Padding = New System.Windows.Forms.Padding(3)
        Me.tbRisultati.Size = New System.Drawing.Size(843, 413)
        Me.tbRisultati.TabIndex = 5
        Me.tbRisultati.Text = "Risultati"
        Me.tbRisultati.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.lblOk3)
        Me.GroupBox8.Controls.Add(Me.lblOk2)
        Me.GroupBox8.Controls.Add(Me.lblOk1)
        Me.GroupBox8.Controls.Add(Me.lblUnitVerFn)
        Me.GroupBox8.Controls.Add(Me.lblVerFn)
        Me.GroupBox8.Controls.Add(Me.lblUnitSigmasVerif)
        Me.GroupBox8.Controls.Add(Me.lblVerRp)
        Me.GroupBox8.Controls.Add(Me.Label67)
        Me.GroupBox8.Controls.Add(Me.lblVer15Rp)
        Me.GroupBox8.Controls.Add(Me.lblVerSymbFn)
        Me.GroupBox8.Controls.Add(Me.lblRp02)
        Me.GroupBox8.Controls.Add(Me.Label64)
        Me.GroupBox8.Controls.Add(Me.lblVerFd)
        Me.GroupBox8.Controls.Add(Me.lblVerSigmas)
        Me.GroupBox8.Controls.Add(Me.lblVerSigamSigmas)
        Me.GroupBox8.Controls.Add(Me.Label63)
        Me.GroupBox8.Controls.Add(Me.lblDescRisSigmas)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Location = New System.Drawing.Point(17, 262)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(773, 131)
        Me.GroupBox8.TabIndex = 32
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Verifiche"
        '
        'lblOk3
        '
        Me.lblOk3.BackColor = System.Drawing.Color.Red
        Me.lblOk3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOk3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOk3.ForeColor = System.Drawing.Color.White
        Me.lblOk3.Location = New System.Drawing.Point(447, 86)
        Me.lblOk3.Name = "lblOk3"
        Me.lblOk3.Size = New System.Drawing.Size(143, 19)
        Me.lblOk3.TabIndex = 45
        Me.lblOk3.Text = "Negativo"
        Me.lblOk3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblOk3.Visible = False
        '
        'lblOk2
        '
        Me.lblOk2.BackColor = System.Drawing.Color.Green
        Me.lblOk2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOk2.ForeColor = System.Drawing.Color.White
        Me.lblOk2.Location = New System.Drawing.Point(447, 57)
        Me.lblOk2.Name = "lblOk2"
        Me.lblOk2.Size = New System.Drawing.Size(143, 19)
        Me.lblOk2.TabIndex = 44
        Me.lblOk2.Text = "Positivo"
        Me.lblOk2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOk1
        '
        Me.lblOk1.BackColor = System.Drawing.Color.Green
        Me.lblOk1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOk1.ForeColor = System.Drawing.Color.White
        Me.lblOk1.Location = New System.Drawing.Point(447, 29)
        Me.lblOk1.Name = "lblOk1"
        Me.lblOk1.Size = New System.Drawing.Size(143, 19)
        Me.lblOk1.TabIndex = 43
        Me.lblOk1.Text = "Positivo"
        Me.lblOk1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUnitVerFn
        '
        Me.lblUnitVerFn.AutoSize = True
        Me.lblUnitVerFn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitVerFn.Location = New System.Drawing.Point(358, 88)
        Me.lblUnitVerFn.Name = "lblUnitVerFn"
        Me.lblUnitVerFn.Size = New System.Drawing.Size(19, 18)
        Me.lblUnitVerFn.TabIndex = 42
        Me.lblUnitVerFn.Text = "N"
        Me.lblUnitVerFn.Visible = False
        '
        'lblVerFn
        '
        Me.lblVerFn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerFn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerFn.Location = New System.Drawing.Point(276, 86)
        Me.lblVerFn.Name = "lblVerFn"
        Me.lblVerFn.Size = New System.Drawing.Size(65, 20)
        Me.lblVerFn.TabIndex = 41
        Me.lblVerFn.Visible = False
        '
        'lblUnitSigmasVerif
        '
        Me.lblUnitSigmasVerif.AutoSize = True
        Me.lblUnitSigmasVerif.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitSigmasVerif.Location = New System.Drawing.Point(358, 57)
        Me.lblUnitSigmasVerif.Name = "lblUnitSigmasVerif"
        Me.lblUnitSigmasVerif.Size = New System.Drawing.Size(54, 18)
        Me.lblUnitSigmasVerif.TabIndex = 40
        Me.lblUnitSigmasVerif.Text = "N/mm²"
        '
        'lblVerRp
        '
        Me.lblVerRp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerRp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerRp.Location = New System.Drawing.Point(276, 55)
        Me.lblVerRp.Name = "lblVerRp"
        Me.lblVerRp.Size = New System.Drawing.Size(65, 20)
        Me.lblVerRp.TabIndex = 39
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(358, 29)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(54, 18)
        Me.Label67.TabIndex = 38
        Me.Label67.Text = "N/mm²"
        '
        'lblVer15Rp
        '
        Me.lblVer15Rp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVer15Rp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVer15Rp.Location = New System.Drawing.Point(276, 27)
        Me.lblVer15Rp.Name = "lblVer15Rp"
        Me.lblVer15Rp.Size = New System.Drawing.Size(65, 20)
        Me.lblVer15Rp.TabIndex = 37
        '
        'lblVerSymbFn
        '
        Me.lblVerSymbFn.AutoSize = True
        Me.lblVerSymbFn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerSymbFn.Location = New System.Drawing.Point(177, 87)
        Me.lblVerSymbFn.Name = "lblVerSymbFn"
        Me.lblVerSymbFn.Size = New System.Drawing.Size(51, 18)
        Me.lblVerSymbFn.TabIndex = 36
        Me.lblVerSymbFn.Text = "≤ Fn ="
        Me.lblVerSymbFn.Visible = False
        '
        'lblRp02
        '
        Me.lblRp02.AutoSize = True
        Me.lblRp02.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRp02.Location = New System.Drawing.Point(177, 55)
        Me.lblRp02.Name = "lblRp02"
        Me.lblRp02.Size = New System.Drawing.Size(69, 18)
        Me.lblRp02.TabIndex = 35
        Me.lblRp02.Text = "≤ Rp02 ="
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(177, 26)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(93, 18)
        Me.Label64.TabIndex = 34
        Me.Label64.Text = "≤ 1.5 Rp02 ="
        '
        'lblVerFd
        '
        Me.lblVerFd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerFd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerFd.Location = New System.Drawing.Point(96, 86)
        Me.lblVerFd.Name = "lblVerFd"
        Me.lblVerFd.Size = New System.Drawing.Size(65, 20)
        Me.lblVerFd.TabIndex = 33
        Me.lblVerFd.Visible = False
        '
        'lblVerSigmas
        '
        Me.lblVerSigmas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerSigmas.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerSigmas.Location = New System.Drawing.Point(96, 54)
        Me.lblVerSigmas.Name = "lblVerSigmas"
        Me.lblVerSigmas.Size = New System.Drawing.Size(65, 20)
        Me.lblVerSigmas.TabIndex = 32
        '
        'lblVerSigamSigmas
        '
        Me.lblVerSigamSigmas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerSigamSigmas.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerSigamSigmas.Location = New System.Drawing.Point(96, 27)
        Me.lblVerSigamSigmas.Name = "lblVerSigamSigmas"
        Me.lblVerSigamSigmas.Size = New System.Drawing.Size(65, 20)
        Me.lblVerSigamSigmas.TabIndex = 31
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(52, 87)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(38, 18)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "Fd ="
        Me.Label63.Visible = False
        '
        'lblDescRisSigmas
        '
        Me.lblDescRisSigmas.AutoSize = True
        Me.lblDescRisSigmas.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescRisSigmas.Location = New System.Drawing.Point(52, 55)
        Me.lblDescRisSigmas.Name = "lblDescRisSigmas"
        Me.lblDescRisSigmas.Size = New System.Drawing.Size(38, 18)
        Me.lblDescRisSigmas.TabIndex = 1
        Me.lblDescRisSigmas.Text = "σs ="
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(13, 26)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(77, 18)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "σm + σs ="
        '
        'lblUnitSigmas
        '
        Me.lblUnitSigmas.AutoSize = True
        Me.lblUnitSigmas.Location = New System.Drawing.Point(652, 226)
        Me.lblUnitSigmas.Name = "lblUnitSigmas"
        Me.lblUnitSigmas.Size = New System.Drawing.Size(48, 16)
        Me.lblUnitSigmas.TabIndex = 31
        Me.lblUnitSigmas.Text = "N/mm²"
        '
        'lblSigmas
        '
        Me.lblSigmas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSigmas.Location = New System.Drawing.Point(581, 225)
        Me.lblSigmas.Name = "lblSigmas"
        Me.lblSigmas.Size = New System.Drawing.Size(65, 20)
        Me.lblSigmas.TabIndex = 30
        '
        'lblSymbSigmas
        '
        Me.lblSymbSigmas.AutoSize = True
        Me.lblSymbSigmas.Location = New System.Drawing.Point(534, 226)
        Me.lblSymbSigmas.Name = "lblSymbSigmas"
        Me.lblSymbSigmas.Size = New System.Drawing.Size(33, 16)
        Me.lblSymbSigmas.TabIndex = 29
        Me.lblSymbSigmas.Text = "σs ="
        '
        'lblDescSigmas
        '
        Me.lblDescSigmas.AutoSize = True
        Me.lblDescSigmas.Location = New System.Drawing.Point(13, 226)
        Me.lblDescSigmas.Name = "lblDescSigmas"
        Me.lblDescSigmas.Size = New System.Drawing.Size(290, 16)
        Me.lblDescSigmas.TabIndex = 28
        Me.lblDescSigmas.Text = "Sollecitazione di flessione sui conduttori parziali" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblUnitSigmam
        '
        Me.lblUnitSigmam.AutoSize = True
        Me.lblUnitSigmam.Location = New System.Drawing.Point(652, 197)
        Me.lblUnitSigmam.Name = "lblUnitSigmam"
        Me.lblUnitSigmam.Size = New System.Drawing.Size(48, 16)
        Me.lblUnitSigmam.TabIndex = 27
        Me.lblUnitSigmam.Text = "N/mm²"
        '
        'lblRisSigmam
        '
        Me.lblRisSigmam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRisSigmam.Location = New System.Drawing.Point(581, 196)
        Me.lblRisSigmam.Name = "lblRisSigmam"
        Me.lblRisSigmam.Size = New System.Drawing.Size(65, 20)
        Me.lblRisSigmam.TabIndex = 26
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(534, 197)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(37, 16)
        Me.Label55.TabIndex = 25
        Me.Label55.Text = "σm ="
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(13, 197)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(301, 16)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "Sollecitazione di flessione sui conduttori principali"
        '
        'lblUnitFcs
        '
        Me.lblUnitFcs.AutoSize = True
        Me.lblUnitFcs.Location = New System.Drawing.Point(652, 168)
        Me.lblUnitFcs.Name = "lblUnitFcs"
        Me.lblUnitFcs.Size = New System.Drawing.Size(24, 16)
        Me.lblUnitFcs.TabIndex = 23
        Me.lblUnitFcs.Text = "Hz"
        '
        'lblfcs
        '
        Me.lblfcs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblfcs.Location = New System.Drawing.Point(581, 167)
        Me.lblfcs.Name = "lblfcs"
        Me.lblfcs.Size = New System.Drawing.Size(65, 20)
        Me.lblfcs.TabIndex = 22
        '
        'lblSymbFcs
        '
        Me.lblSymbFcs.AutoSize = True
        Me.lblSymbFcs.Location = New System.Drawing.Point(534, 168)
        Me.lblSymbFcs.Name = "lblSymbFcs"
        Me.lblSymbFcs.Size = New System.Drawing.Size(35, 16)
        Me.lblSymbFcs.TabIndex = 21
        Me.lblSymbFcs.Text = "fcs ="
        '
        'lblDescFcs
        '
        Me.lblDescFcs.AutoSize = True
        Me.lblDescFcs.Location = New System.Drawing.Point(13, 168)
        Me.lblDescFcs.Name = "lblDescFcs"
        Me.lblDescFcs.Size = New System.Drawing.Size(289, 16)
        Me.lblDescFcs.TabIndex = 20
        Me.lblDescFcs.Text = "Frequenza di oscillazione dei conduttori parziali"
        '
        'lblUnitFc
        '
        Me.lblUnitFc.AutoSize = True
        Me.lblUnitFc.Location = New System.Drawing.Point(652, 139)
        Me.lblUnitFc.Name = "lblUnitFc"
        Me.lblUnitFc.Size = New System.Drawing.Size(24, 16)
        Me.lblUnitFc.TabIndex = 19
        Me.lblUnitFc.Text = "Hz"
        '
        'lblrisFc
        '
        Me.lblrisFc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblrisFc.Location = New System.Drawing.Point(581, 138)
        Me.lblrisFc.Name = "lblrisFc"
        Me.lblrisFc.Size = New System.Drawing.Size(65, 20)
        Me.lblrisFc.TabIndex = 18
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(534, 139)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(28, 16)
        Me.Label47.TabIndex = 17
        Me.Label47.Text = "fc ="
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(13, 139)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(300, 16)
        Me.Label48.TabIndex = 16
        Me.Label48.Text = "Frequenza di oscillazione dei conduttori principali"
        '
        'lblUnitFd2
        '
        Me.lblUnitFd2.AutoSize = True
        Me.lblUnitFd2.Location = New System.Drawing.Point(652, 110)
        Me.lblUnitFd2.Name = "lblUnitFd2"
        Me.lblUnitFd2.Size = New System.Drawing.Size(18, 16)
        Me.lblUnitFd2.TabIndex = 15
        Me.lblUnitFd2.Text = "N"
        '
        'lblRisFd2
        '
        Me.lblRisFd2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRisFd2.Location = New System.Drawing.Point(581, 109)
        Me.lblRisFd2.Name = "lblRisFd2"
        Me.lblRisFd2.Size = New System.Drawing.Size(65, 20)
        Me.lblRisFd2.TabIndex = 14
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(534, 110)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 16)
        Me.Label43.TabIndex = 13
        Me.Label43.Text = "Fd2 ="
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 110)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(456, 16)
        Me.Label44.TabIndex = 12
        Me.Label44.Text = "Minima forza elettrodinamica sui supporti reggisbarre (appoggi di estremità)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblUnitFd1
        '
        Me.lblUnitFd1.AutoSize = True
        Me.lblUnitFd1.Location = New System.Drawing.Point(652, 81)
        Me.lblUnitFd1.Name = "lblUnitFd1"
        Me.lblUnitFd1.Size = New System.Drawing.Size(18, 16)
        Me.lblUnitFd1.TabIndex = 11
        Me.lblUnitFd1.Text = "N"
        '
        'lblRisFd1
        '
        Me.lblRisFd1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRisFd1.Location = New System.Drawing.Point(581, 80)
        Me.lblRisFd1.Name = "lblRisFd1"
        Me.lblRisFd1.Size = New System.Drawing.Size(65, 20)
        Me.lblRisFd1.TabIndex = 10
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(534, 81)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 16)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "Fd1 ="
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(13, 81)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(510, 16)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Massima forza elettrodinamica sui supporti reggisbarre (appoggi intermedi o incast" & _
    "ri)"
        '
        'lblUnitFs
        '
        Me.lblUnitFs.AutoSize = True
        Me.lblUnitFs.Location = New System.Drawing.Point(652, 52)
        Me.lblUnitFs.Name = "lblUnitFs"
        Me.lblUnitFs.Size = New System.Drawing.Size(18, 16)
        Me.lblUnitFs.TabIndex = 7
        Me.lblUnitFs.Text = "N"
        '
        'lblFs
        '
        Me.lblFs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFs.Location = New System.Drawing.Point(581, 51)
        Me.lblFs.Name = "lblFs"
        Me.lblFs.Size = New System.Drawing.Size(65, 20)
        Me.lblFs.TabIndex = 6
        '
        'lblSimbFs
        '
        Me.lblSimbFs.AutoSize = True
        Me.lblSimbFs.Location = New System.Drawing.Point(534, 52)
        Me.lblSimbFs.Name = "lblSimbFs"
        Me.lblSimbFs.Size = New System.Drawing.Size(33, 16)
        Me.lblSimbFs.TabIndex = 5
        Me.lblSimbFs.Text = "Fs ="
        '
        'lblDescFs
        '
        Me.lblDescFs.AutoSize = True
        Me.lblDescFs.Location = New System.Drawing.Point(13, 52)
        Me.lblDescFs.Name = "lblDescFs"
        Me.lblDescFs.Size = New System.Drawing.Size(268, 16)
        Me.lblDescFs.TabIndex = 4
        Me.lblDescFs.Text = "Forza elettrodinamica tra i conduttori parziali"
        '
        'lblUnitFm
        '
        Me.lblUnitFm.AutoSize = True
        Me.lblUnitFm.Location = New System.Drawing.Point(652, 23)
        Me.lblUnitFm.Name = "lblUnitFm"
        Me.lblUnitFm.Size = New System.Drawing.Size(18, 16)
        Me.lblUnitFm.TabIndex = 3
        Me.lblUnitFm.Text = "N"
        '
        'lblFm
        '
        Me.lblFm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFm.Location = New System.Drawing.Point(581, 23)
        Me.lblFm.Name = "lblFm"
        Me.lblFm.Size = New System.Drawing.Size(65, 20)
        Me.lblFm.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(534, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 16)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "Fm ="
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(13, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(279, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Forza elettrodinamica tra i conduttori principali"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(851, 513)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "DalnoLia"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tbDatiGen.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.tbDatisbarra.ResumeLayout(False)
        Me.tbDatisbarra.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel_d2.ResumeLayout(False)
        Me.Panel_d2.PerformLayout()
        Me.Panel_d1.ResumeLayout(False)
        Me.Panel_d1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDisposizione.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxDistanz.ResumeLayout(False)
        Me.GroupBoxDistanz.PerformLayout()
        Me.GroupBoxIrrigid.ResumeLayout(False)
        Me.GroupBoxIrrigid.PerformLayout()
        CType(Me.pctDisposizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tbDistanziali.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.pctIrrigidimenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSupporti.ResumeLayout(False)
        CType(Me.pctSupporti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.tbRisultati.ResumeLayout(False)
        Me.tbRisultati.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
