Option Explicit On
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that PrintDocDistAcc_BeginPrint, which handles its BeginPrint event,
    ''' runs at the start of each print job started on it.
    ''' </summary>
    Private WithEvents PrintDocDistAcc As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Prompts only while g_Salvato is False. Cancel keeps the form open, No lets it close without
    ''' saving, and Yes calls Salva but still cancels the close if g_Salvato is False afterwards.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Risposta As Integer

        If Not g_Salvato Then
            Risposta = MsgBox("Salvare il calcolo prima di chiudere ?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If Risposta = MsgBoxResult.Cancel Then
                e.Cancel = True
                Exit Sub

            ElseIf Risposta = MsgBoxResult.Yes Then
                Salva()
                ' No file chosen: nothing was saved, so the window stays open.
                e.Cancel = Not g_Salvato
            End If
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim NoKey As Boolean
        Dim NomeFile As String
        Dim c1 As String

        NoKey = False

        ' Loading stays True until InizializzaNuovo clears it at its end, so handlers such as
        ' txtFrequenza_TextChanged skip their write-back while the form is first filled.
        Loading = True

        ' The marker file is looked up in the current working directory, which need not be the
        ' executable's folder used for the database.
        NomeFile = CurDir() & "\MarioRossi.txt"

        If My.Computer.FileSystem.FileExists(NomeFile) Then
            c1 = My.Computer.FileSystem.ReadAllText(NomeFile)
            ' Only text exactly equal to the marker, with nothing else in the file, skips the key
            ' check; any other content behaves as if the file were absent.
            If c1 = "SALTACHIAVE" Then
                NoKey = True
            End If
        End If
        If Not NoKey Then

            ' When keyMDA returns False, End stops the program at once, so InizializzaNuovo never
            ' runs and no form data is set up.
            If Not keyMDA() Then
                End
            End If

        End If

        InizializzaNuovo()
    End Sub

    ''' <summary>
    ''' Enables the results tab only when glargh, galt, gLsupp, gafasi and gtiposupp are all
    ''' positive, so a blank or zero entry in any of them disables it. The text-box and support
    ''' handlers call it after each change, and TabControl1_Click reads the Enabled state it leaves.
    ''' </summary>
    Public Sub verifdati()

        If (glargh > 0 And galt > 0 And gLsupp > 0 And gafasi > 0 And gtiposupp > 0) Then
            tbRisultati.Enabled = True
        Else
            tbRisultati.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' A disabled TabPage can still be selected by clicking its header, so this handler sends the
    ''' user back to the general-data tab while the results tab is disabled.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click

        If TabControl1.SelectedTab Is tbRisultati Then
            If Not tbRisultati.Enabled Then
                TabControl1.SelectTab(tbDatiGen)
                Exit Sub
            End If
        End If


        ' Each tab sets its own hint in the status strip, and the results tab also recomputes and
        ' redraws its values below.
        If TabControl1.SelectedTab Is tbDatiGen Then
            ToolStripStatusLabel1.Text = "Introdurre i dati del progetto e quelli dell'impianto"
        ElseIf TabControl1.SelectedTab Is tbDatisbarra Then
            ToolStripStatusLabel1.Text = "Definire le dimensioni ed il tipo di sbarra"
        ElseIf TabControl1.SelectedTab Is tbDisposizione Then
            ToolStripStatusLabel1.Text = "Definire la disposizione e gli interassi"
        ElseIf TabControl1.SelectedTab Is tbDistanziali Then
            ToolStripStatusLabel1.Text = "Definire la configurazione dei distanziali"
        ElseIf TabControl1.SelectedTab Is tbSupporti Then
            ToolStripStatusLabel1.Text = "Definire la configurazione dei supporti"
        ElseIf TabControl1.SelectedTab Is tbRisultati Then
            ToolStripStatusLabel1.Text = "Risultati della verifica"

            ' calcIcc runs on every click on the results tab, before any label below reads gFm,
            ' gfs, gfreqcs, gSigmas or the support forces.
            calcIcc()
            lblFm.Text = Format(gFm, "#0")

            ' Fs, fcs, the subconductor stress and their units are shown only with more than one
            ' conductor per phase, matching the rows the printed report adds for that case.
            If gncond > 1 Then

                lblFs.Visible = True
                lblfcs.Visible = True
                lblSigmas.Visible = True

                lblDescFs.Visible = True
                lblDescFcs.Visible = True
                lblDescSigmas.Visible = True

                lblSimbFs.Visible = True
                lblSymbFcs.Visible = True
                lblSymbSigmas.Visible = True

                lblUnitFs.Visible = True
                lblRp02.Visible = True
                lblDescRisSigmas.Visible = True

                lblUnitFcs.Visible = True
                lblUnitSigmas.Visible = True
                lblUnitSigmasVerif.Visible = True

                lblFs.Text = Format(gfs, "#0")
                lblfcs.Text = Format(gfreqcs, "#0")
                lblSigmas.Text = Format(gSigmas, "#0")
                Label18.Visible = True
            Else
                lblFs.Visible = False
                lblfcs.Visible = False
                lblSigmas.Visible = False

                lblDescFs.Visible = False
                lblDescFcs.Visible = False
                lblDescSigmas.Visible = False

                lblSimbFs.Visible = False
                lblSymbFcs.Visible = False
                lblSymbSigmas.Visible = False

                lblRp02.Visible = False
                lblUnitFs.Visible = False
                lblUnitFcs.Visible = False
                lblUnitSigmas.Visible = False
                lblUnitSigmasVerif.Visible = False


                lblDescRisSigmas.Visible = False
                Label18.Visible = False
            End If

            ' The subconductor check passes when gSigmas is at most gSy. With gSy 260, a gSigmas
            ' of 260 gives Positivo and 261 gives Negativo.
            If gncond > 1 Then
                lblVerSigmas.Visible = True
                lblVerRp.Visible = True
                lblOk2.Visible = True

                lblVerSigmas.Text = Format(gSigmas, "#0")
                lblVerRp.Text = Format(gSy, "#0")

                If gSigmas > gSy Then
                    lblOk2.Text = "Negativo"
                    lblOk2.BackColor = Color.Red
                Else
                    lblOk2.Text = "Positivo"
                    lblOk2.BackColor = Color.Green
                End If
            Else
                lblVerSigmas.Visible = False
                lblVerRp.Visible = False
                lblOk2.Visible = False
            End If

            ' The support check is shown only for a positive gFrotts and compares it with gFd1.
            ' Against a gFrotts of 1000, a gFd1 of 1200 gives Negativo and 900 gives Positivo.
            If gFrotts > 0 Then
                Label63.Visible = True

                Label16.Visible = True
                lblVerFn.Visible = True
                lblVerFd.Visible = True
                lblVerSymbFn.Visible = True
                lblUnitVerFn.Visible = True
                lblOk3.Visible = True

                lblVerFn.Text = Format(gFrotts, "#0")
                lblVerFd.Text = Format(gFd1, "#0")

                If gFd1 > gFrotts Then
                    lblOk3.Text = "Negativo"
                    lblOk3.BackColor = Color.Red
                Else
                    lblOk3.Text = "Positivo"
                    lblOk3.BackColor = Color.Green
                End If

            Else
                Label16.Visible = False
                lblVerFn.Visible = False
                lblVerFd.Visible = False
                lblVerSymbFn.Visible = False
                lblUnitVerFn.Visible = False
                lblOk3.Visible = False
                Label63.Visible = False
            End If

        End If

        ' These labels sit outside the results-tab branch, so they are rewritten on every tab
        ' click with whatever the globals held after the last calcIcc.
        lblRisFd1.Text = Format(gFd1, "#0")
        lblRisFd2.Text = Format(gFd2, "#0")
        lblrisFc.Text = Format(gfreqc, "#0")
        lblRisSigmam.Text = Format(gSigmam, "#0")

        lblVerSigamSigmas.Text = Format(gSigmam + gSigmas, "#0")
        lblVerSigmas.Text = Format(gSigmas, "#0")
        lblVer15Rp.Text = Format(1.5 * gSy, "#0")

        ' The main check adds gSigmas whatever the conductor count, even when its row is hidden.
        ' For example, gSigmam 300, gSigmas 0 and gSy 260 give 300 against 390, so Positivo.
        If gSigmam + gSigmas > 1.5 * gSy Then
            lblOk1.Text = "Negativo"
            lblOk1.BackColor = Color.Red
        Else
            lblOk1.Text = "Positivo"
            lblOk1.BackColor = Color.Green
        End If

    End Sub


    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' KeyPress fires only for keys typed into the box, so a value written from code does not mark
    ''' the calculation unsaved through this handler.
    ''' </summary>
    Private Sub txtFrequenza_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFrequenza.KeyPress
        g_Salvato = False
    End Sub

    ''' <summary>
    ''' While Loading, InizializzaNuovo is filling the box, so neither g_Salvato nor gfreq is
    ''' touched. Afterwards every change, including one made from code, clears g_Salvato.
    ''' </summary>
    Private Sub txtFrequenza_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrequenza.TextChanged
        If Loading Then
            Exit Sub
        End If
        g_Salvato = False
        gfreq = ValVirg(txtFrequenza.Text)
    End Sub

    Private Sub txtIccsimm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIccsimm.KeyPress
        g_Salvato = False
    End Sub

    ''' <summary>
    ''' The box shows kA and gI_k holds amperes, so 25 becomes 25000. gI_k is updated even while
    ''' Loading. Only outside Loading is the peak box refilled from icresta(gI_k) divided by 1000,
    ''' and that box's own TextChanged then stores gI_p.
    ''' </summary>
    Private Sub txtIccsimm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIccsimm.TextChanged
        gI_k = ValVirg(txtIccsimm.Text) * 1000

        If Not Loading Then
            txtIccCresta.Text = Format(icresta(gI_k) / 1000, "#0")
        End If
    End Sub

    Private Sub txtIccCresta_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIccCresta.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtIccCresta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIccCresta.TextChanged
        ' Also runs when txtIccsimm_TextChanged rewrites this box, so gI_p follows the derived
        ' peak until the user types a different value; 63 becomes 63000.
        gI_p = ValVirg(txtIccCresta.Text) * 1000
    End Sub

    Private Sub RadioButtonSi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonSi.CheckedChanged
        g_Salvato = False
        ' Both option buttons write gtrifase. When the selection moves, both handlers run and set
        ' the same value: True for Si and False for No.
        gtrifase = RadioButtonSi.Checked
    End Sub

    Private Sub RadioButtonNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonNo.CheckedChanged
        g_Salvato = False
        gtrifase = Not RadioButtonNo.Checked
    End Sub

    Private Sub txtH_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtH.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtH.TextChanged
        ' verifdati runs on every change, so clearing the height disables the results tab
        ' immediately.
        galt = ValVirg(txtH.Text)
        verifdati()
    End Sub
    Private Sub txtB_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtB.KeyPress
        g_Salvato = False
    End Sub
    Private Sub txtB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtB.TextChanged
        ' A width above d1 or d2 copies the width text into that box, whose handler stores it. For
        ' example, gd1 5 and a new width of 10 make txtd1 read 10 and gd1 become 10.
        glargh = ValVirg(txtB.Text)

        If gd1 < glargh Then 'les dimensions des barres ont ete changes, revoir d1 et d2
            txtd1.Text = txtB.Text
        End If
        If gd2 < glargh Then
            txtd2.Text = txtB.Text
        End If
        verifdati()

    End Sub
    Private Sub txtSigla_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSigla.KeyPress
        g_Salvato = False

    End Sub
    Private Sub txtSigla_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSigla.TextChanged
        gSiglaSbar = txtSigla.Text
    End Sub

    Private Sub txtRp02_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRp02.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtRp02_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRp02.TextChanged
        ' Also written by the material buttons, which put 260 or 71 here; a typed value stays
        ' until a material button is checked again.
        gSy = ValVirg(txtRp02.Text)
    End Sub


    Private Sub TextFn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextFn.KeyPress
        g_Salvato = False
    End Sub

    Private Sub TextFn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextFn.TextChanged
        ' A blank or zero gFrotts hides the support-force check on the results tab and leaves it
        ' out of the printed report.
        gFrotts = ValVirg(TextFn.Text)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        SetNumeroConduttori()
    End Sub

    ''' <summary>
    ''' Reads the conductor count and shows the d2 inputs only from four upward, and the d1 panel
    ''' with the stiffener and spacer groups only above one. With one conductor it clears gkdist and
    ''' disables the spacer tab. With zero or less it stops before the panels, the picture and
    ''' g_Salvato are touched.
    ''' </summary>
    Sub SetNumeroConduttori()

        gncond = NumericUpDown1.Value

        If gncond < 4 Then
            Label22.Visible = False
            Label21.Visible = False
            Label23.Visible = False

            txtd2.Visible = False
        Else
            Label22.Visible = True
            Label21.Visible = True
            Label23.Visible = True

            txtd2.Visible = True
            txtd2.Text = Format(gd2, "")
        End If

        If gncond <= 1 Then
            Panel_d1.Visible = False 'ferme panel d2
            GroupBoxIrrigid.Visible = False 'ferme Irrigid
            GroupBoxDistanz.Visible = False 'ferme distanz
            tbDistanziali.Hide()
            gkdist = 0
            tbDistanziali.Enabled = False
            If gncond <= 0 Then
                Exit Sub
            End If
        Else
            Panel_d1.Visible = True 'ouvre panel d2
            txtd1.Text = Format(gd1, "")
            GroupBoxIrrigid.Visible = True 'ouvre Irrigid
            GroupBoxDistanz.Visible = True 'ouvre distanz
            ' Above one conductor both No options are forced, discarding any earlier stiffener or
            ' spacer choice. When that changes a selection, their handlers set girrigid and
            ' gdistanziat to 1, reset gkdist and disable the spacer tab, which is why RiempiCampi
            ' keeps its loaded values aside.
            optDistanziatoriNo.Checked = True
            optIrrigidNo.Checked = True

        End If

        ' All four panels go white and only the one matching gncond turns yellow; a count above
        ' four highlights none.
        Panel1.BackColor = Color.White
        Panel2.BackColor = Color.White
        Panel3.BackColor = Color.White
        Panel4.BackColor = Color.White

        Select Case gncond
            Case 1
                Panel1.BackColor = Color.Yellow
            Case 2
                Panel2.BackColor = Color.Yellow
            Case 3
                Panel3.BackColor = Color.Yellow
            Case 4
                Panel4.BackColor = Color.Yellow
        End Select
        SetImmaginiBarre()
        g_Salvato = False
    End Sub

    ''' <summary>
    ''' Checking copper sets gimat to 0 and resets gSy to 260, overwriting any value typed in
    ''' txtRp02; only the button being checked acts.
    ''' </summary>
    Private Sub RadioButtonCu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonCu.CheckedChanged
        If RadioButtonCu.Checked Then
            gimat = 0
            gSy = 260
            txtRp02.Text = Format(gSy, "")
            g_Salvato = False
        End If
    End Sub

    ''' <summary>
    ''' Checking aluminium sets gimat to 1 and resets gSy to 71 in the same way.
    ''' </summary>
    Private Sub RadioButtonAl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonAl.CheckedChanged
        If RadioButtonAl.Checked Then
            gimat = 1
            gSy = 71
            txtRp02.Text = Format(gSy, "")
            g_Salvato = False
        End If
    End Sub

    Private Sub txtd1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtd1.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtd1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtd1.TextChanged
        ' Unlike txtd2, any value is stored here, including one below the bar width.
        gd1 = ValVirg(txtd1.Text)
    End Sub

    Private Sub txtd2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtd2.KeyPress
        g_Salvato = False
    End Sub

    ''' <summary>
    ''' Handles both TextChanged and Validating, and e is a CancelEventArgs only on Validating,
    ''' which tells the two apart. A value of at least glargh is stored in gd2 and a smaller one
    ''' never is. With glargh 10, typing 1 and then 12 leaves gd2 unchanged after the 1 and stores
    ''' 12.
    ''' </summary>
    Private Sub txtd2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtd2.TextChanged, txtd2.Validating
        If ValVirg(txtd2.Text) >= glargh Then
            gd2 = ValVirg(txtd2.Text)

        ElseIf TypeOf e Is System.ComponentModel.CancelEventArgs Then
            ' A value below the bar width is raised to it when the box is left, not at each
            ' keystroke, so that a longer number can still be typed.
            txtd2.Text = txtB.Text
        End If

    End Sub
    ''' <summary>
    ''' gvertor False stands for vertical here, and the picture is refreshed for the current
    ''' conductor count.
    ''' </summary>
    Private Sub optVerticale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVerticale.CheckedChanged
        If optVerticale.Checked Then
            gvertor = False
            SetImmaginiBarre()
        End If
    End Sub

    Private Sub optOrizzontale_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optOrizzontale.CheckedChanged
        If optOrizzontale.Checked Then
            gvertor = True
            SetImmaginiBarre()
        End If
    End Sub

    ''' <summary>
    ''' Chooses one of eight pictures from gncond 1 to 4 and gvertor; any other count leaves the
    ''' picture as it was.
    ''' </summary>
    Sub SetImmaginiBarre()
        Select Case gncond
            Case 1
                If Not gvertor Then
                    pctDisposizione.Image = My.Resources.VerticaliSingole
                Else
                    pctDisposizione.Image = My.Resources.OrizzontaliSingole
                End If

            Case 2
                If Not gvertor Then
                    pctDisposizione.Image = My.Resources.VerticaliDoppie
                Else
                    pctDisposizione.Image = My.Resources.OrizzontaliDoppie
                End If

            Case 3
                If Not gvertor Then
                    pctDisposizione.Image = My.Resources.VerticaliTriple
                Else
                    pctDisposizione.Image = My.Resources.OrizzontaliTriple
                End If

            Case 4
                If Not gvertor Then
                    pctDisposizione.Image = My.Resources.VerticaliQuadruple
                Else
                    pctDisposizione.Image = My.Resources.OrizzontaliQuadruple
                End If
        End Select
    End Sub

    Private Sub txtInterassi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInterassi.KeyPress
        g_Salvato = False
    End Sub

    ''' <summary>
    ''' Unlike txtFrequenza, this handler has no Loading test, so filling the box from code also
    ''' clears g_Salvato before verifdati runs.
    ''' </summary>
    Private Sub txtInterassi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInterassi.TextChanged
        g_Salvato = False
        gafasi = ValVirg(txtInterassi.Text)
        verifdati()
    End Sub


    Private Sub txtInterasseSupporti_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInterasseSupporti.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtInterasseSupporti_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInterasseSupporti.TextChanged
        g_Salvato = False
        gLsupp = ValVirg(txtInterasseSupporti.Text)
        verifdati()
    End Sub

    ''' <summary>
    ''' Each spacer option stores its count k in gkdist and sets gls to gLsupp divided by k + 1, so
    ''' gLsupp 900 gives 450 with one and 300 with two. gls is fixed when the option is checked, so
    ''' a later change of gLsupp leaves it as it was.
    ''' </summary>
    Private Sub opt1dist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt1dist.CheckedChanged
        If opt1dist.Checked Then
            g_Salvato = False
            pctIrrigidimenti.Image = My.Resources.Distanziali1
            gkdist = 1
            gls = gLsupp / 2
        End If

    End Sub

    Private Sub opt2dist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2dist.CheckedChanged
        If opt2dist.Checked Then
            pctIrrigidimenti.Image = My.Resources.Distanziali2
            g_Salvato = False
            gkdist = 2
            gls = gLsupp / 3
        End If

    End Sub

    Private Sub opt3dist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt3dist.CheckedChanged
        If opt3dist.Checked Then
            pctIrrigidimenti.Image = My.Resources.Distanziali3
            g_Salvato = False
            gkdist = 3
            gls = gLsupp / 4
        End If

    End Sub

    Private Sub opt4dist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt4dist.CheckedChanged
        If opt4dist.Checked Then
            pctIrrigidimenti.Image = My.Resources.Distanziali4
            g_Salvato = False
            gkdist = 4
            gls = gLsupp / 5
        End If
    End Sub

    Private Sub opt5dist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt5dist.CheckedChanged
        If opt5dist.Checked Then
            pctIrrigidimenti.Image = My.Resources.Distanziali5
            g_Salvato = False
            gkdist = 5
            gls = gLsupp / 6
        End If
    End Sub

    Private Sub opt6dist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt6dist.CheckedChanged
        If opt6dist.Checked Then
            pctIrrigidimenti.Image = My.Resources.Distanziali6
            g_Salvato = False
            gkdist = 6
            gls = gLsupp / 7
        End If

    End Sub

    Private Sub txtMassa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMassa.KeyPress
        g_Salvato = False
    End Sub

    ''' <summary>
    ''' The mass box clears g_Salvato on any change, including text written from code.
    ''' </summary>
    Private Sub txtMassa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMassa.TextChanged
        g_Salvato = False
        gemmez = ValVirg(txtMassa.Text)
    End Sub

    ''' <summary>
    ''' Each support option stores its code in gtiposupp (1 to 5, the same codes the report and
    ''' RiempiCampi map back) and re-runs verifdati, because a gtiposupp of 0 keeps the results tab
    ''' disabled.
    ''' </summary>
    Private Sub opt2supp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2supp.CheckedChanged
        If opt2supp.Checked Then
            g_Salvato = False
            gtiposupp = 1
            pctSupporti.Image = My.Resources.Supporti2

            verifdati()
        End If

    End Sub

    Private Sub optSupportoIncastro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSupportoIncastro.CheckedChanged
        If optSupportoIncastro.Checked Then
            g_Salvato = False
            gtiposupp = 2
            pctSupporti.Image = My.Resources.SupportoIncastro

            verifdati()
        End If
    End Sub

    Private Sub opt2incastri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt2incastri.CheckedChanged
        If opt2incastri.Checked Then
            g_Salvato = False
            gtiposupp = 3
            pctSupporti.Image = My.Resources.Incastri2

            verifdati()
        End If

    End Sub

    Private Sub opt3supp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt3supp.CheckedChanged
        If opt3supp.Checked Then
            g_Salvato = False
            gtiposupp = 4
            pctSupporti.Image = My.Resources.Supporti3

            verifdati()
        End If

    End Sub

    Private Sub opt4supp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt4supp.CheckedChanged
        If opt4supp.Checked Then
            g_Salvato = False
            gtiposupp = 5
            pctSupporti.Image = My.Resources.Supporti4

            verifdati()

        End If

    End Sub


    Private Sub SalvaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaToolStripMenuItem1.Click
        Salva()
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Salva()
    End Sub

    ''' <summary>
    ''' Asks for a file only when gsFicor is empty. If that dialog is cancelled, gsFicor stays empty
    ''' and SalvaProgetto is not called.
    ''' </summary>
    Sub Salva()

        If gsFicor = "" Then
            Dim sCurPath As String
            sCurPath = ""
            Dim filename As String
            filename = ""
            Dim strEstensione As String
            strEstensione = "gros"
            ' filename is read after SaveAs returns True and becomes the project's file name for
            ' later saves.
            If SaveAs(strEstensione, filename, sCurPath, "") Then
                sCurPath = Strings.Left(filename, InStrRev(filename, IO.Path.DirectorySeparatorChar) - 1)
                gsFicor = filename
            End If
        End If

        If gsFicor = "" Then
            Exit Sub
        End If

        SalvaProgetto()
    End Sub

    ''' <summary>
    ''' Always shows the dialog. If it is cancelled, gsFicor keeps any earlier name and the project
    ''' is saved there again; with no earlier name nothing is saved.
    ''' </summary>
    Private Sub SalvaConNomeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalvaConNomeToolStripMenuItem.Click
        Dim sCurPath As String
        sCurPath = ""
        Dim filename As String
        filename = ""
        Dim strEstensione As String
        strEstensione = "gros"


        If SaveAs(strEstensione, filename, sCurPath, "") Then
            sCurPath = Strings.Left(filename, InStrRev(filename, IO.Path.DirectorySeparatorChar) - 1)
            gsFicor = filename
        End If

        If gsFicor = "" Then
            Exit Sub
        End If

        SalvaProgetto()

    End Sub

    ''' <summary>
    ''' gsFicor is overwritten even on cancel, when TrovaFile returns an empty string, so a
    ''' cancelled open clears the current file name and the next save asks for one. RiempiCampi runs
    ''' after Leggi to copy the globals into the controls.
    ''' </summary>
    Private Sub ApriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriToolStripMenuItem.Click
        gsFicor = TrovaFile()
        If gsFicor <> "" Then
            Leggi()
            RiempiCampi()
        End If
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        gsFicor = TrovaFile()
        If gsFicor <> "" Then
            Leggi()
            RiempiCampi()

        End If
    End Sub


    ''' <summary>
    ''' Returns the chosen path, or an empty string on cancel, and on OK also sets gsFicor itself.
    ''' InitialDirectory becomes everything before the last separator, so D:\calc\a.gros gives
    ''' D:\calc for the next open.
    ''' </summary>
    Public Function TrovaFile() As String
        With OpenFileDialog1
            .FileName = ""
            .DefaultExt = "gros"
            .Filter = "Files GROS (*.gros) | *.gros"

            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                gsFicor = .FileName
                .InitialDirectory = Strings.Left(gsFicor, InStrRev(gsFicor, IO.Path.DirectorySeparatorChar) - 1)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Return gsFicor
            Else
                Return ""
            End If
        End With
    End Function

    ''' <summary>
    ''' The project-description boxes follow the same split: KeyPress marks the calculation unsaved,
    ''' and TextChanged copies the text into the global that the report prints.
    ''' </summary>
    Private Sub txtCliente_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCliente.KeyPress
        g_Salvato = False
    End Sub
    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        g_Cliente = txtCliente.Text
    End Sub
    Private Sub txtImpianto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImpianto.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtImpianto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImpianto.TextChanged
        g_Impianto = txtImpianto.Text
    End Sub

    Private Sub txtQuadro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuadro.KeyPress
        g_Salvato = False
    End Sub


    Private Sub txtQuadro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuadro.TextChanged
        g_Quadro = txtQuadro.Text
    End Sub


    ''' <summary>
    ''' For this box a mouse click, not a key press, marks the calculation unsaved, so clicking into
    ''' it clears g_Salvato even without typing.
    ''' </summary>
    Private Sub txtStudiotec_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtStudiotec.MouseClick
        g_Salvato = False
    End Sub

End Class
