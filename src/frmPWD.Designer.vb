<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPWD
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Public WithEvents cmdOk As System.Windows.Forms.Button
    Public WithEvents cmdChiudi As System.Windows.Forms.Button
    Public WithEvents cmdMail As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents lblCodice As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_10 As System.Windows.Forms.Label
	Public WithEvents _lblDescr_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_9 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_7 As System.Windows.Forms.Label
	Public WithEvents _Label1_6 As System.Windows.Forms.Label
	Public WithEvents _Label1_5 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _lblDescr_1 As System.Windows.Forms.Label
	Public WithEvents _lblDescr_0 As System.Windows.Forms.Label
	Public WithEvents lblApp As System.Windows.Forms.Label
#End Region
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPWD))
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdChiudi = New System.Windows.Forms.Button
        Me.cmdMail = New System.Windows.Forms.Button
        Me.cmdStampa = New System.Windows.Forms.Button
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me._Label2_2 = New System.Windows.Forms.Label
        Me._Label2_1 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.lblCodice = New System.Windows.Forms.Label
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._Label1_10 = New System.Windows.Forms.Label
        Me._lblDescr_2 = New System.Windows.Forms.Label
        Me._Label1_9 = New System.Windows.Forms.Label
        Me._Label1_8 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._lblDescr_1 = New System.Windows.Forms.Label
        Me._lblDescr_0 = New System.Windows.Forms.Label
        Me.lblApp = New System.Windows.Forms.Label
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.txtCognome = New System.Windows.Forms.TextBox
        Me.txtSocieta = New System.Windows.Forms.TextBox
        Me.txtIndirizzo = New System.Windows.Forms.TextBox
        Me.txtCAP = New System.Windows.Forms.TextBox
        Me.txtCittà = New System.Windows.Forms.TextBox
        Me.txtProv = New System.Windows.Forms.TextBox
        Me.txtStato = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtMail = New System.Windows.Forms.TextBox
        Me.txtPWD = New System.Windows.Forms.TextBox
        Me.txtSelraRia = New System.Windows.Forms.TextBox
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOk
        '
        Me.cmdOk.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOk.Location = New System.Drawing.Point(428, 471)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOk.Size = New System.Drawing.Size(132, 26)
        Me.cmdOk.TabIndex = 34
        Me.cmdOk.Tag = ""
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdChiudi
        '
        Me.cmdChiudi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdChiudi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdChiudi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdChiudi.Location = New System.Drawing.Point(428, 396)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdChiudi.Size = New System.Drawing.Size(132, 26)
        Me.cmdChiudi.TabIndex = 31
        Me.cmdChiudi.Tag = ""
        Me.cmdChiudi.Text = "&Chiudi"
        Me.cmdChiudi.UseVisualStyleBackColor = True
        '
        'cmdMail
        '
        Me.cmdMail.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMail.Location = New System.Drawing.Point(428, 334)
        Me.cmdMail.Name = "cmdMail"
        Me.cmdMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMail.Size = New System.Drawing.Size(132, 26)
        Me.cmdMail.TabIndex = 30
        Me.cmdMail.Tag = ""
        Me.cmdMail.Text = "&Invia per e-mail"
        Me.cmdMail.UseVisualStyleBackColor = True
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(428, 306)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(132, 26)
        Me.cmdStampa.TabIndex = 29
        Me.cmdStampa.Tag = ""
        Me.cmdStampa.Text = "&Stampa"
        Me.cmdStampa.UseVisualStyleBackColor = True
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._Label2_2)
        Me.Frame2.Controls.Add(Me._Label2_1)
        Me.Frame2.Controls.Add(Me._Label2_0)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(178, 341)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(178, 70)
        Me.Frame2.TabIndex = 27
        Me.Frame2.TabStop = False
        Me.Frame2.Tag = "10014"
        Me.Frame2.Text = "Inviare a: "
        '
        '_Label2_2
        '
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Window
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_2.Location = New System.Drawing.Point(5, 52)
        Me._Label2_2.Name = "_Label2_2"
        Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_2.Size = New System.Drawing.Size(164, 17)
        Me._Label2_2.TabIndex = 37
        Me._Label2_2.Text = "00100 Località Esempio (XX)"
        '
        '_Label2_1
        '
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Window
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_1.Location = New System.Drawing.Point(5, 33)
        Me._Label2_1.Name = "_Label2_1"
        Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_1.Size = New System.Drawing.Size(164, 19)
        Me._Label2_1.TabIndex = 36
        Me._Label2_1.Text = " Via Esempio, 1"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Window
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label2_0.Location = New System.Drawing.Point(5, 17)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(164, 16)
        Me._Label2_0.TabIndex = 28
        Me._Label2_0.Text = "Milelia s.r.l."
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.lblCodice)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(47, 341)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(115, 71)
        Me.Frame1.TabIndex = 25
        Me.Frame1.TabStop = False
        Me.Frame1.Tag = "10013"
        Me.Frame1.Text = "Codice del computer"
        '
        'lblCodice
        '
        Me.lblCodice.BackColor = System.Drawing.Color.White
        Me.lblCodice.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCodice.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCodice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodice.Location = New System.Drawing.Point(21, 34)
        Me.lblCodice.Name = "lblCodice"
        Me.lblCodice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCodice.Size = New System.Drawing.Size(87, 19)
        Me.lblCodice.TabIndex = 26
        Me.lblCodice.Text = "88888888"
        Me.lblCodice.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label1_11
        '
        Me._Label1_11.AutoSize = True
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(507, 237)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(29, 13)
        Me._Label1_11.TabIndex = 35
        Me._Label1_11.Tag = "10022"
        Me._Label1_11.Text = "Prov"
        '
        '_Label1_10
        '
        Me._Label1_10.AutoSize = True
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(44, 478)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(118, 13)
        Me._Label1_10.TabIndex = 33
        Me._Label1_10.Tag = "10019"
        Me._Label1_10.Text = "Password di attivazione"
        '
        '_lblDescr_2
        '
        Me._lblDescr_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblDescr_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDescr_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDescr_2.Location = New System.Drawing.Point(6, 443)
        Me._lblDescr_2.Name = "_lblDescr_2"
        Me._lblDescr_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDescr_2.Size = New System.Drawing.Size(577, 18)
        Me._lblDescr_2.TabIndex = 32
        Me._lblDescr_2.Tag = "10018"
        Me._lblDescr_2.Text = "Se avete ricevuto la password di attivazione, introducetela qui sotto e clickate s" & _
            "u OK"
        '
        '_Label1_9
        '
        Me._Label1_9.AutoSize = True
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(16, 297)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(35, 13)
        Me._Label1_9.TabIndex = 24
        Me._Label1_9.Tag = "10012"
        Me._Label1_9.Text = "E-mail"
        '
        '_Label1_8
        '
        Me._Label1_8.AutoSize = True
        Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_8.Location = New System.Drawing.Point(253, 278)
        Me._Label1_8.Name = "_Label1_8"
        Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_8.Size = New System.Drawing.Size(24, 13)
        Me._Label1_8.TabIndex = 23
        Me._Label1_8.Tag = "10011"
        Me._Label1_8.Text = "Fax"
        '
        '_Label1_7
        '
        Me._Label1_7.AutoSize = True
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(16, 278)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(49, 13)
        Me._Label1_7.TabIndex = 22
        Me._Label1_7.Tag = "10010"
        Me._Label1_7.Text = "Telefono"
        '
        '_Label1_6
        '
        Me._Label1_6.AutoSize = True
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(16, 257)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(32, 13)
        Me._Label1_6.TabIndex = 21
        Me._Label1_6.Tag = "10009"
        Me._Label1_6.Text = "Stato"
        '
        '_Label1_5
        '
        Me._Label1_5.AutoSize = True
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(175, 237)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(28, 13)
        Me._Label1_5.TabIndex = 20
        Me._Label1_5.Tag = "10008"
        Me._Label1_5.Text = "Città"
        '
        '_Label1_4
        '
        Me._Label1_4.AutoSize = True
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(16, 237)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(28, 13)
        Me._Label1_4.TabIndex = 19
        Me._Label1_4.Tag = "10007"
        Me._Label1_4.Text = "CAP"
        '
        '_Label1_3
        '
        Me._Label1_3.AutoSize = True
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(16, 217)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(45, 13)
        Me._Label1_3.TabIndex = 18
        Me._Label1_3.Tag = "10006"
        Me._Label1_3.Text = "Indirizzo"
        '
        '_Label1_2
        '
        Me._Label1_2.AutoSize = True
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(16, 197)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(43, 13)
        Me._Label1_2.TabIndex = 17
        Me._Label1_2.Tag = "10005"
        Me._Label1_2.Text = "Società"
        '
        '_Label1_1
        '
        Me._Label1_1.AutoSize = True
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(16, 177)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(52, 13)
        Me._Label1_1.TabIndex = 16
        Me._Label1_1.Tag = "10004"
        Me._Label1_1.Text = "Cognome"
        '
        '_Label1_0
        '
        Me._Label1_0.AutoSize = True
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(16, 157)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(35, 13)
        Me._Label1_0.TabIndex = 15
        Me._Label1_0.Tag = "10003"
        Me._Label1_0.Text = "Nome"
        '
        '_lblDescr_1
        '
        Me._lblDescr_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblDescr_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDescr_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDescr_1.Location = New System.Drawing.Point(5, 92)
        Me._lblDescr_1.Name = "_lblDescr_1"
        Me._lblDescr_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDescr_1.Size = New System.Drawing.Size(568, 48)
        Me._lblDescr_1.TabIndex = 14
        Me._lblDescr_1.Tag = ""
        Me._lblDescr_1.Text = resources.GetString("_lblDescr_1.Text")
        '
        '_lblDescr_0
        '
        Me._lblDescr_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblDescr_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDescr_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblDescr_0.Location = New System.Drawing.Point(3, 51)
        Me._lblDescr_0.Name = "_lblDescr_0"
        Me._lblDescr_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDescr_0.Size = New System.Drawing.Size(577, 29)
        Me._lblDescr_0.TabIndex = 13
        Me._lblDescr_0.Tag = ""
        Me._lblDescr_0.Text = "Questo programma di proprietà della MILELIA s.r.l. è protetto e richiede una pas" & _
            "sword di attivazione su ogni computer dove viene installato"
        '
        'lblApp
        '
        Me.lblApp.BackColor = System.Drawing.SystemColors.Control
        Me.lblApp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblApp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblApp.Location = New System.Drawing.Point(2, 12)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblApp.Size = New System.Drawing.Size(586, 24)
        Me.lblApp.TabIndex = 12
        Me.lblApp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(102, 154)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(471, 20)
        Me.txtNome.TabIndex = 42
        '
        'txtCognome
        '
        Me.txtCognome.Location = New System.Drawing.Point(102, 174)
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(471, 20)
        Me.txtCognome.TabIndex = 43
        '
        'txtSocieta
        '
        Me.txtSocieta.Location = New System.Drawing.Point(102, 194)
        Me.txtSocieta.Name = "txtSocieta"
        Me.txtSocieta.Size = New System.Drawing.Size(471, 20)
        Me.txtSocieta.TabIndex = 44
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(102, 214)
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(471, 20)
        Me.txtIndirizzo.TabIndex = 45
        '
        'txtCAP
        '
        Me.txtCAP.Location = New System.Drawing.Point(102, 234)
        Me.txtCAP.Name = "txtCAP"
        Me.txtCAP.Size = New System.Drawing.Size(69, 20)
        Me.txtCAP.TabIndex = 46
        '
        'txtCittà
        '
        Me.txtCittà.Location = New System.Drawing.Point(209, 234)
        Me.txtCittà.Name = "txtCittà"
        Me.txtCittà.Size = New System.Drawing.Size(292, 20)
        Me.txtCittà.TabIndex = 47
        '
        'txtProv
        '
        Me.txtProv.Location = New System.Drawing.Point(541, 234)
        Me.txtProv.Name = "txtProv"
        Me.txtProv.Size = New System.Drawing.Size(32, 20)
        Me.txtProv.TabIndex = 48
        '
        'txtStato
        '
        Me.txtStato.Location = New System.Drawing.Point(102, 254)
        Me.txtStato.Name = "txtStato"
        Me.txtStato.Size = New System.Drawing.Size(471, 20)
        Me.txtStato.TabIndex = 49
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(102, 274)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(145, 20)
        Me.txtTel.TabIndex = 50
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(283, 274)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(139, 20)
        Me.txtFax.TabIndex = 51
        '
        'txtMail
        '
        Me.txtMail.Location = New System.Drawing.Point(102, 294)
        Me.txtMail.Name = "txtMail"
        Me.txtMail.Size = New System.Drawing.Size(320, 20)
        Me.txtMail.TabIndex = 52
        '
        'txtPWD
        '
        Me.txtPWD.Location = New System.Drawing.Point(168, 473)
        Me.txtPWD.Name = "txtPWD"
        Me.txtPWD.Size = New System.Drawing.Size(188, 20)
        Me.txtPWD.TabIndex = 53
        '
        'txtSelraRia
        '
        Me.txtSelraRia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSelraRia.Location = New System.Drawing.Point(428, 366)
        Me.txtSelraRia.Name = "txtSelraRia"
        Me.txtSelraRia.Size = New System.Drawing.Size(132, 20)
        Me.txtSelraRia.TabIndex = 54
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmPWD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(616, 505)
        Me.Controls.Add(Me.txtSelraRia)
        Me.Controls.Add(Me.txtPWD)
        Me.Controls.Add(Me.txtMail)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.txtStato)
        Me.Controls.Add(Me.txtProv)
        Me.Controls.Add(Me.txtCittà)
        Me.Controls.Add(Me.txtCAP)
        Me.Controls.Add(Me.txtIndirizzo)
        Me.Controls.Add(Me.txtSocieta)
        Me.Controls.Add(Me.txtCognome)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.cmdChiudi)
        Me.Controls.Add(Me.cmdMail)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me._Label1_11)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me._lblDescr_2)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me._Label1_8)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._lblDescr_1)
        Me.Controls.Add(Me._lblDescr_0)
        Me.Controls.Add(Me.lblApp)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPWD"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "10000"
        Me.Text = "Richiesta password di attivazione"
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents txtCognome As System.Windows.Forms.TextBox
    Friend WithEvents txtSocieta As System.Windows.Forms.TextBox
    Friend WithEvents txtIndirizzo As System.Windows.Forms.TextBox
    Friend WithEvents txtCAP As System.Windows.Forms.TextBox
    Friend WithEvents txtCittà As System.Windows.Forms.TextBox
    Friend WithEvents txtProv As System.Windows.Forms.TextBox
    Friend WithEvents txtStato As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtMail As System.Windows.Forms.TextBox
    Friend WithEvents txtPWD As System.Windows.Forms.TextBox
    Friend WithEvents txtSelraRia As System.Windows.Forms.TextBox
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
