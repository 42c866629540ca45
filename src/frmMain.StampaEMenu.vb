' Keeps the calculation's shared global values in step with the main window, prints a one-page
' report of them, and starts a new calculation. Edits flow one way through TextChanged handlers,
' which copy box text into globals, while RiempiCampi pushes the globals back into the controls.
' KeyPress handlers and g_Salvato track whether there are unsaved changes: typing clears the flag,
' RiempiCampi sets it, and nuovo reads it before discarding anything. The stiffening and spacer
' option handlers share girrigid, gdistanziat, gkdist and the enabled state of tbDistanziali, so
' the order in which their options are checked matters. Stampe and the preview button both lead to
' PrintDocument1_PrintPage, which draws the report from the same globals.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'indirizzo del file di help

    Private Sub txtStudiotec_TextChanged(sender As Object, e As EventArgs) Handles txtStudiotec.TextChanged
        'mettere in una variabile il contenuto della casella
        g_Studiot = txtStudiotec.Text
    End Sub

    ''' <summary>
    ''' KeyPress fires only for keys the user types, not for Text set in code, so RiempiCampi and
    ''' nuovo do not clear the saved flag through this handler.
    ''' </summary>
    Private Sub txtOrdine_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtOrdine.KeyPress
        g_Salvato = False
    End Sub

    ''' <summary>
    ''' TextChanged fires for every change, including assignments in code, so gsRifOrdine always
    ''' mirrors the box.
    ''' </summary>
    Private Sub txtOrdine_TextChanged(sender As Object, e As EventArgs) Handles txtOrdine.TextChanged
        gsRifOrdine = txtOrdine.Text
    End Sub

    Private Sub txtDataOrdine_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDataOrdine.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtDataOrdine_TextChanged(sender As Object, e As EventArgs) Handles txtDataOrdine.TextChanged
        gsDataOrdine = txtDataOrdine.Text
    End Sub

    Private Sub txtCommessa_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCommessa.KeyPress
        g_Salvato = False
    End Sub

    Private Sub txtCommessa_TextChanged(sender As Object, e As EventArgs) Handles txtCommessa.TextChanged
        gsCommessa = txtCommessa.Text
    End Sub

    Private Sub txtNote_TextChanged(sender As Object, e As EventArgs) Handles txtNote.TextChanged
        gsNote = txtNote.Text
    End Sub

    ''' <summary>
    ''' Copies the globals into the controls. Each text assignment raises its TextChanged handler,
    ''' which writes the same value back into its global, so the round trip leaves the string
    ''' globals unchanged.
    ''' </summary>
    Public Sub RiempiCampi()
        'riempie i campi di testo con il contenuto variabile

        txtCliente.Text = g_Cliente
        ' RiempiCampi ends by setting g_Salvato to True, so a form that has just been filled
        ' counts as saved.
        txtImpianto.Text = g_Impianto
        txtQuadro.Text = g_Quadro
        txtStudiotec.Text = g_Studiot
        txtOrdine.Text = gsRifOrdine
        txtDataOrdine.Text = gsDataOrdine
        txtCommessa.Text = gsCommessa
        txtNote.Text = gsNote

        ' "#0.0" always shows one decimal and at least one integer digit, so a frequency of 50
        ' appears as "50.0".
        txtFrequenza.Text = Format(gfreq, "#0.0")
        ' Worked example: gI_k = 31500 gives 31.5, shown as "31.5".
        txtIccsimm.Text = Format(gI_k / 1000, "#0.0")    'corrente simmetrica da Arms a kA
        txtIccCresta.Text = Format(gI_p / 1000, "#0.0")

        If gtrifase Then
            RadioButtonSi.Checked = True
        Else
            RadioButtonNo.Checked = True
        End If

        txtH.Text = Format(galt, "#0.0")
        txtB.Text = Format(glargh, "#0.0")
        txtSigla.Text = CStr(gSiglaSbar)

        ' Only 0 selects RadioButtonCu; any other value of gimat selects RadioButtonAl. The report
        ' uses the same test to print "Rame" or "Alluminio".
        If gimat = 0 Then
            RadioButtonCu.Checked = True
        Else
            RadioButtonAl.Checked = True
        End If

        txtRp02.Text = Format(gSy, "#0.0")
        ' This box uses "#0", so no decimals appear, while the printed report shows gFrotts with
        ' "#0.0".
        TextFn.Text = Format(gFrotts, "#0")

        ' The count must be set and SetNumeroConduttori run before d1 and d2 are filled. Those
        ' boxes are written only if already visible, so a hidden box keeps its old text.
        ' NumericUpDown.Value throws ArgumentOutOfRangeException if gncond lies outside the
        ' control's Minimum..Maximum.
        ' The count and the options below run their handlers, which reset girrigid, gdistanziat
        ' and gkdist, so the loaded values are kept here and used instead.
        Dim irrigid As Integer = girrigid, distanziat As Integer = gdistanziat, kdist As Integer = gkdist
        NumericUpDown1.Value = gncond
        SetNumeroConduttori()

        If txtd1.Visible Then txtd1.Text = Format(gd1, "#0.0")
        If txtd2.Visible Then txtd2.Text = Format(gd2, "#0.0")

        ' A True gvertor checks optOrizzontale, which matches the "Orizzontali" text the report
        ' prints for the same flag.
        If gvertor Then
            optOrizzontale.Checked = True
        Else
            optVerticale.Checked = True
        End If

        SetImmaginiBarre()

        txtInterassi.Text = Format(gafasi, "#0.0")

        ' Uses the copy saved before the handlers ran, not girrigid. Checking the option runs its
        ' handler, which sets girrigid back to the same convention: 0 for Si, 1 for No.
        If irrigid = 0 Then
            optIrrigidSi.Checked = True
        Else
            optIrrigidNo.Checked = True
        End If

        ' Same pattern as above: 0 checks Si, and any other saved value checks No, whose handler
        ' stores 1.
        If distanziat = 0 Then
            optDistanziatoriSi.Checked = True
        Else
            optDistanziatoriNo.Checked = True
        End If

        txtInterasseSupporti.Text = Format(gLsupp, "#0.0")

        ' Restored before the Select because the No handlers above can set gkdist to 0 when both
        ' stiffening and spacers are No.
        gkdist = kdist
        ' Values outside 1..6, such as the 0 written by the No handlers, check no option and leave
        ' the earlier radio state as it was.
        Select Case gkdist
            Case Is = 1
                opt1dist.Checked = True
            Case Is = 2
                opt2dist.Checked = True
            Case Is = 3
                opt3dist.Checked = True
            Case Is = 4
                opt4dist.Checked = True
            Case Is = 5
                opt5dist.Checked = True
            Case Is = 6
                opt6dist.Checked = True
        End Select

        txtMassa.Text = Format(gemmez, "#0.0")

        ' Only 1 to 5 are mapped. Any other gtiposupp leaves the support options as they were.
        Select Case gtiposupp
            Case Is = 1
                opt2supp.Checked = True
            Case Is = 2
                optSupportoIncastro.Checked = True
            Case Is = 3
                opt2incastri.Checked = True
            Case Is = 4
                opt3supp.Checked = True
            Case Is = 5
                opt4supp.Checked = True
        End Select

        ' Set last, after every programmatic change above, so the freshly loaded calculation is
        ' not reported as unsaved.
        g_Salvato = True

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, and only the check is acted on. Either Si
    ''' option turns the spacer tab back on.
    ''' </summary>
    Private Sub optIrrigidSi_CheckedChanged(sender As Object, e As EventArgs) Handles optIrrigidSi.CheckedChanged
        'se sbarra irrigidita allora imposta variabile calcolo a zero(convenzione vuole così) e abilita tabDistanziali
        If optIrrigidSi.Checked Then
            girrigid = 0
            tbDistanziali.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' gkdist is zeroed and the spacer tab disabled only when both stiffening and spacers are No.
    ''' With stiffening No and spacers Si, the tab stays enabled.
    ''' </summary>
    Private Sub optIrrigidNo_CheckedChanged(sender As Object, e As EventArgs) Handles optIrrigidNo.CheckedChanged
        If (optIrrigidNo.Checked) Then
            girrigid = 1
            ' The check depends on the order of events. In nuovo, optIrrigidNo is checked before
            ' optDistanziatoriNo, so if spacers were still Si at that moment, the disabling
            ' happens later in optDistanziatoriNo_CheckedChanged.
            If (optDistanziatoriNo.Checked) Then
                gkdist = 0
                tbDistanziali.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets gdistanziat to 0 for Si, the same convention girrigid uses.
    ''' </summary>
    Private Sub optDistanziatoriSi_CheckedChanged(sender As Object, e As EventArgs) Handles optDistanziatoriSi.CheckedChanged
        If optDistanziatoriSi.Checked Then
            gdistanziat = 0
            tbDistanziali.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of optIrrigidNo_CheckedChanged: it needs the other option to be No as well before
    ''' clearing gkdist and the tab.
    ''' </summary>
    Private Sub optDistanziatoriNo_CheckedChanged(sender As Object, e As EventArgs) Handles optDistanziatoriNo.CheckedChanged
        If optDistanziatoriNo.Checked Then
            gdistanziat = 1
            If optIrrigidNo.Checked Then
                gkdist = 0
                tbDistanziali.Enabled = False
            End If
        End If
    End Sub

    Private Sub StampaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StampaToolStripMenuItem.Click
        Stampe()
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the toolbar button. Any result other than OK, including Cancel,
    ''' returns without printing.
    ''' </summary>
    Public Sub Stampe()

        ' False selects the older style of print dialog rather than the extended one.
        PrintDialog1.UseEXDialog = False

        Dim result As DialogResult = PrintDialog1.ShowDialog(Me)

        If result <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' Print raises PrintDocument1's PrintPage event, which draws the whole report.
        PrintDocument1.Print()

    End Sub

    ''' <summary>
    ''' mDistAcc gets a new clsStampaAccessori at the start of every job on PrintDocDistAcc, bound
    ''' to that document.
    ''' </summary>
    Private Sub PrintDocDistAcc_BeginPrint(sender As Object, e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocDistAcc.BeginPrint
        mDistAcc = New clsStampaAccessori(PrintDocDistAcc, False, False)
    End Sub

    Private Sub PrintToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripButton.Click
        Stampe()
    End Sub

    'metodo stampa
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Draws the whole report on one page. YPosizione is a running vertical cursor that each
        ' row advances. Fonts and pens are created on every call and disposed at the end.
        Dim fontTitolo As New Drawing.Font("Arial Black", 18)
        Dim font18 As New Drawing.Font("Arial", 18, FontStyle.Bold)

        Dim font12B As New Drawing.Font("Arial", 12, FontStyle.Bold)
        Dim font12 As New Drawing.Font("Arial", 12)

        Dim font10 As New Drawing.Font("Arial", 10)
        Dim font11grass As New Drawing.Font("Arial", 11, FontStyle.Bold)

        '***inizio la stampa
        Dim oPenBlack, oPenRed As Drawing.Pen
        Dim stringa, TestoEsito As String
        Dim YPosizione, w, w2, larghCornice As Single
        Dim xSimboli, xValori, xUnita, altCornice, sx1, xValoriProgetto, sx0, interlinea As Single 'variabili per le linee

        'definisco variabili fondamentali
        YPosizione = 340
        ' From here on, coordinates, pen widths and MeasureString results are in millimetres,
        ' while font sizes stay in points.
        e.Graphics.PageUnit = Drawing.GraphicsUnit.Millimeter

        'creo penne
        oPenBlack = New Drawing.Pen(Brushes.Black, 0.1)
        oPenRed = New Drawing.Pen(Brushes.Red, 0.1)

        'Stampo il titolo-----------------------------------------------
        YPosizione = 10
        sx0 = 15 : altCornice = 275 : larghCornice = 175
        ' The frame spans x 15–190 mm and y 10–285 mm; 190 is the right end of the header line.
        e.Graphics.DrawRectangle(oPenBlack, sx0, YPosizione, larghCornice, altCornice)

        'stampo la stringa di intestazione
        YPosizione += 2
        ' The header starts at x 17, 2 mm inside the frame's left edge. The date goes at x 170 on
        ' the same baseline.
        e.Graphics.DrawString(gsIntestazione, font12B, Brushes.Black, 17, YPosizione)

        'stampo Data
        e.Graphics.DrawString(DateTime.Today.ToShortDateString, font10, Brushes.Black, 170, YPosizione)
        YPosizione += 5
        e.Graphics.DrawLine(oPenBlack, 15, YPosizione, 190, YPosizione)

        'stampo indicazione ordine del cliente ecc ecc
        interlinea = 5 'definisce l'interlinea delle stringhe
        xValoriProgetto = 50 'colonna dei valori
        ' Each project row steps down by interlinea, 5 mm. Labels sit at x 17 and values at x 50.
        YPosizione += interlinea
        e.Graphics.DrawString("Ordine:", font10, Brushes.Black, 17, YPosizione)
        ' If gsDataOrdine is empty, the line still reads "<order> del " with nothing after it.
        e.Graphics.DrawString(gsRifOrdine & " del " & gsDataOrdine, font10, Brushes.Black, xValoriProgetto, YPosizione)
        YPosizione += interlinea
        e.Graphics.DrawString("Commessa:", font10, Brushes.Black, 17, YPosizione)
        e.Graphics.DrawString(gsCommessa, font10, Brushes.Black, xValoriProgetto, YPosizione)
        YPosizione += interlinea
        e.Graphics.DrawString("Cliente:", font10, Brushes.Black, 17, YPosizione)
        e.Graphics.DrawString(g_Cliente, font10, Brushes.Black, xValoriProgetto, YPosizione)
        YPosizione += interlinea
        e.Graphics.DrawString("Impianto:", font10, Brushes.Black, 17, YPosizione)
        e.Graphics.DrawString(g_Impianto, font10, Brushes.Black, xValoriProgetto, YPosizione)
        YPosizione += interlinea
        e.Graphics.DrawString("Quadro:", font10, Brushes.Black, 17, YPosizione)
        e.Graphics.DrawString(g_Quadro, font10, Brushes.Black, xValoriProgetto, YPosizione)
        YPosizione += interlinea
        e.Graphics.DrawString("Studio tecnico:", font10, Brushes.Black, 17, YPosizione)
        e.Graphics.DrawString(g_Studiot, font10, Brushes.Black, xValoriProgetto, YPosizione)
        YPosizione += interlinea
        e.Graphics.DrawString("Note:", font10, Brushes.Black, 17, YPosizione)
        e.Graphics.DrawString(gsNote, font10, Brushes.Black, xValoriProgetto, YPosizione)
        'calcolo la grafdezza dell'etichetta note
        If gsNote <> "" Then
            ' DrawString without a layout rectangle breaks lines only at explicit line breaks.
            ' MeasureString counts those lines, so the rule below lands under the last line of the
            ' notes. With empty notes, one line height is used instead.
            YPosizione += e.Graphics.MeasureString(gsNote, font10).Height
        Else
            YPosizione += e.Graphics.MeasureString("Note:", font10).Height
        End If

        'disegno una linea
        e.Graphics.DrawLine(oPenBlack, sx0, YPosizione, sx0 + larghCornice, YPosizione)
        YPosizione += 2

        '---------------------stampa titoli verifiche
        'stampo Titoli della stampa
        stringa = "VERIFICA DINAMICA SBARRE SECONDO CEI EN 60865-1 (CEI 11.26 - IEC 865-1)"
        w = e.Graphics.MeasureString(stringa, font11grass).Width
        w2 = e.Graphics.MeasureString(stringa, font11grass).Height
        ' Centres the title in the frame: sx1 = 15 + (175 − w) / 2. For example, w = 155 mm gives
        ' sx1 = 25.
        sx1 = sx0 + (larghCornice - w) / 2
        e.Graphics.DrawString(stringa, font11grass, Brushes.Black, sx1, YPosizione)
        ' The title's measured height plus 2 mm moves the cursor below the title before the rule
        ' is drawn.
        YPosizione += w2 + 2
        e.Graphics.DrawLine(oPenBlack, sx0, YPosizione, sx0 + larghCornice, YPosizione)

        '--------------------stampo dati verifiche
        sx1 = 17 : xSimboli = 125 : xValori = 145 : xUnita = 160
        ' Data rows use four columns: description at x 17, symbol at 125, value at 145 and unit at
        ' 160.
        YPosizione += 2
        e.Graphics.DrawString("Sigla sbarra", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString(CStr(gSiglaSbar), font10, Brushes.Black, xValori, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Frequenza", font10, Brushes.Black, sx1, YPosizione)
        ' This uses "#0", so the frequency prints without decimals, for example 49.8 prints as
        ' "50".
        e.Graphics.DrawString(Format(gfreq, "#0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("Hz", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Corrente nominale ammissibile di breve durata", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Icw", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format((gI_k / 1000), "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("kA", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Corrente nominale ammissibile di picco", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Ipk", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format((gI_p / 1000), "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("kA", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Tipo di corto circuito", font10, Brushes.Black, sx1, YPosizione)
        If gtrifase Then
            e.Graphics.DrawString("Trifase", font10, Brushes.Black, xValori, YPosizione)
        Else
            e.Graphics.DrawString("Monofase", font10, Brushes.Black, xValori, YPosizione)
        End If

        YPosizione += interlinea
        e.Graphics.DrawString("Altezza sbarra", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("H", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(galt, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("mm", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Spessore sbarra", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("b", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(glargh, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("mm", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Numero conduttori per fase", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("n", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gncond, "#0"), font10, Brushes.Black, xValori, YPosizione)
        ' The d1 row appears only when gncond > 1, and the d2 row only when gncond is exactly 4.
        ' With 2 or 3 conductors, only d1 is printed.
        If gncond > 1 Then
            YPosizione += interlinea
            e.Graphics.DrawString("Distanza tra subconduttori", font10, Brushes.Black, sx1, YPosizione)
            e.Graphics.DrawString("d1", font10, Brushes.Black, xSimboli, YPosizione)
            e.Graphics.DrawString(Format(gd1, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
            e.Graphics.DrawString("mm", font10, Brushes.Black, xUnita, YPosizione)
            If gncond = 4 Then
                YPosizione += interlinea
                e.Graphics.DrawString("Distanza tra gruppi di subconduttori", font10, Brushes.Black, sx1, YPosizione)
                e.Graphics.DrawString("d2", font10, Brushes.Black, xSimboli, YPosizione)
                e.Graphics.DrawString(Format(gd2, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
                e.Graphics.DrawString("mm", font10, Brushes.Black, xUnita, YPosizione)
            End If
        End If

        YPosizione += interlinea
        e.Graphics.DrawString("Materiale conduttore", font10, Brushes.Black, sx1, YPosizione)
        If gimat = 0 Then
            e.Graphics.DrawString("Rame", font10, Brushes.Black, xValori, YPosizione)
        Else
            e.Graphics.DrawString("Alluminio", font10, Brushes.Black, xValori, YPosizione)
        End If

        YPosizione += interlinea
        e.Graphics.DrawString("Carico snervamento minimo", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Rp02", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gSy, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("N/mm²", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Carico di rottura dei supporti", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Fn", font10, Brushes.Black, xSimboli, YPosizione)
        ' The breaking load is printed with one decimal here but with none in the final check
        ' line.
        e.Graphics.DrawString(Format(gFrotts, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("N", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Disposizione dei conduttori", font10, Brushes.Black, sx1, YPosizione)
        If gvertor Then
            e.Graphics.DrawString("Orizzontali", font10, Brushes.Black, xValori, YPosizione)
        Else
            e.Graphics.DrawString("Verticali", font10, Brushes.Black, xValori, YPosizione)
        End If

        YPosizione += interlinea
        e.Graphics.DrawString("Interasse tra le fasi", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("a", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gafasi, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("mm", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Interasse tra i supporti", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("L", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gLsupp, "#0.0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("mm", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Disposizione dei supporti", font10, Brushes.Black, sx1, YPosizione)
        ' A gtiposupp outside 1..5 leaves the value column of this row blank.
        Select Case gtiposupp
            Case Is = 1
                e.Graphics.DrawString("2 appoggi", font10, Brushes.Black, xValori, YPosizione)
            Case Is = 2
                e.Graphics.DrawString("appoggio-incastro", font10, Brushes.Black, xValori, YPosizione)
            Case Is = 3
                e.Graphics.DrawString("2 incastri", font10, Brushes.Black, xValori, YPosizione)
            Case Is = 4
                e.Graphics.DrawString("3 appoggi", font10, Brushes.Black, xValori, YPosizione)
            Case Is = 5
                e.Graphics.DrawString("4 appoggi", font10, Brushes.Black, xValori, YPosizione)
        End Select

        ' Advances by one measured text line rather than interlinea, so the rule sits just below
        ' the last row.
        YPosizione += e.Graphics.MeasureString("2 appoggi", font10).Height
        e.Graphics.DrawLine(oPenBlack, sx0, YPosizione, sx0 + larghCornice, YPosizione)

        YPosizione += 2
        e.Graphics.DrawString("Forza elettrodinamica tra i conduttori principali", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Fm", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gFm, "#0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("N", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Forza elettrodinamica tra i subconduttori", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Fs", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gfs, "#0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("N", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Massima forza sui supporti", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Fd1", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gFd1, "#0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("N", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Minima forza sui supporti", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Fd2", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gFd2, "#0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("N", font10, Brushes.Black, xUnita, YPosizione)

        YPosizione += interlinea
        e.Graphics.DrawString("Frequenza propria dei conduttori principali", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("fc", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gfreqc, "#0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("Hz", font10, Brushes.Black, xUnita, YPosizione)

        ' Subconductor results (fcs, and Ss below) are printed only for bundles of more than one
        ' conductor.
        If gncond > 1 Then
            YPosizione += interlinea
            e.Graphics.DrawString("Frequenza propria dei subconduttori", font10, Brushes.Black, sx1, YPosizione)
            e.Graphics.DrawString("fcs", font10, Brushes.Black, xSimboli, YPosizione)
            e.Graphics.DrawString(Format(gfreqcs, "#0"), font10, Brushes.Black, xValori, YPosizione)
            e.Graphics.DrawString("Hz", font10, Brushes.Black, xUnita, YPosizione)
        End If

        YPosizione += interlinea
        e.Graphics.DrawString("Sollecitazione di flessione nei conduttori principali", font10, Brushes.Black, sx1, YPosizione)
        e.Graphics.DrawString("Sm", font10, Brushes.Black, xSimboli, YPosizione)
        e.Graphics.DrawString(Format(gSigmam, "#0"), font10, Brushes.Black, xValori, YPosizione)
        e.Graphics.DrawString("N/mm²", font10, Brushes.Black, xUnita, YPosizione)

        If gncond > 1 Then
            YPosizione += interlinea
            e.Graphics.DrawString("Sollecitazione di flessione nei subconduttori", font10, Brushes.Black, sx1, YPosizione)
            e.Graphics.DrawString("Ss", font10, Brushes.Black, xSimboli, YPosizione)
            e.Graphics.DrawString(Format(gSigmas, "#0"), font10, Brushes.Black, xValori, YPosizione)
            e.Graphics.DrawString("N/mm²", font10, Brushes.Black, xUnita, YPosizione)
        End If

        ' "AA" is measured only to get the height of one line of font10.
        YPosizione += e.Graphics.MeasureString("AA", font10).Height
        e.Graphics.DrawLine(oPenBlack, sx0, YPosizione, sx0 + larghCornice, YPosizione)

        'esito verifiche finali
        YPosizione += interlinea
        ' The limit is 1.5 × gSy. Worked example: gSy = 200 gives 300, and Sm + Ss = 180 + 120 =
        ' 300 gives "Positivo", because only a strictly greater sum is "Negativo".
        stringa = "Verifica: Sm + Ss = " + Format(gSigmam + gSigmas, "#0") + " N/mm²  < 1.5 Rp02 = " + Format(1.5 * gSy, "#0") + " N/mm²"
        e.Graphics.DrawString(stringa, font11grass, Brushes.Black, sx1, YPosizione)

        If gSigmam + gSigmas > 1.5 * gSy Then
            TestoEsito = "Negativo"
        Else
            TestoEsito = "Positivo"
        End If

        ' The verdict is drawn at the symbol column, x 125, on the same line as the check text.
        e.Graphics.DrawString(TestoEsito, font11grass, Brushes.Black, xSimboli, YPosizione)

        ' For bundles, the subconductor stress alone is compared against gSy itself, not 1.5 ×
        ' gSy.
        If gncond > 1 Then
            YPosizione += interlinea
            stringa = "Verifica: Ss = " + Format(gSigmas, "#0") + " N/mm²  < Rp02 = " + Format(gSy, "#0") + " N/mm²"
            e.Graphics.DrawString(stringa, font11grass, Brushes.Black, sx1, YPosizione)

            If gSigmas > gSy Then
                TestoEsito = "Negativo"
            Else
                TestoEsito = "Positivo"
            End If
            e.Graphics.DrawString(TestoEsito, font11grass, Brushes.Black, xSimboli, YPosizione)
        End If

        ' The support check is printed only when a breaking load above 0 was entered. It compares
        ' the maximum force gFd1, and a value equal to gFrotts still gives "Positivo".
        If gFrotts > 0 Then
            YPosizione += interlinea
            stringa = "Verifica: Fd = " + Format(gFd1, "#0") + " N  < Fn = " + Format(gFrotts, "#0") + " N"
            e.Graphics.DrawString(stringa, font11grass, Brushes.Black, sx1, YPosizione)

            If gFd1 > gFrotts Then
                TestoEsito = "Negativo"
            Else
                TestoEsito = "Positivo"
            End If
            e.Graphics.DrawString(TestoEsito, font11grass, Brushes.Black, xSimboli, YPosizione)
        End If

        ' The report is always a single page. Rows past the frame's lower edge at 285 mm are drawn
        ' off the frame, not moved to a new page.
        e.HasMorePages = False

        ' Everything was created with New inside this handler, so it is all released here on each
        ' call.
        fontTitolo.Dispose() : font18.Dispose() : font12B.Dispose() : font12.Dispose() : font10.Dispose() : font11grass.Dispose()
        oPenBlack.Dispose() : oPenRed.Dispose()
    End Sub

    Private Sub PrintPreviewToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles PrintPreviewToolStripButton.Click
        ' The preview raises the same PrintPage handler, but the printer dialog in Stampe is not
        ' shown.
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub EsciToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EsciToolStripMenuItem.Click
        ' Close goes through the form's normal closing sequence.
        Close()
    End Sub

    Private Sub NewToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripButton.Click
        nuovo()
    End Sub

    Private Sub NuovoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NuovoToolStripMenuItem.Click
        nuovo()
    End Sub

    ''' <summary>
    ''' If there are unsaved changes, the user is asked first. Cancel keeps everything, Yes saves
    ''' first, and No discards the changes. After that, the controls are reset and InizializzaNuovo
    ''' runs.
    ''' </summary>
    Private Sub nuovo()
        Dim rsp As MsgBoxResult
        If Not g_Salvato Then
            rsp = MsgBox("Salvare il calcolo prima di iniziarne uno nuovo ?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
            If rsp = MsgBoxResult.Cancel Then
                Exit Sub
            End If
            If rsp = MsgBoxResult.Yes Then
                Salva()
                ' No file chosen: nothing was saved, so the calculation stays.
                If Not g_Salvato Then Exit Sub
            End If
        End If

        'resetto le caselle di testo e gli opzioni
        txtB.Text = ""
        ' Clearing txtNote, txtOrdine, txtDataOrdine, txtCommessa and txtStudiotec also empties
        ' gsNote, gsRifOrdine, gsDataOrdine, gsCommessa and g_Studiot through their TextChanged
        ' handlers.
        txtH.Text = ""
        txtCliente.Text = ""
        txtCommessa.Text = ""
        txtd1.Text = ""
        txtd2.Text = ""
        txtDataOrdine.Text = ""
        txtFrequenza.Text = ""
        txtIccCresta.Text = ""
        txtIccsimm.Text = ""
        txtImpianto.Text = ""
        txtInterasseSupporti.Text = ""
        txtInterassi.Text = ""
        txtMassa.Text = ""
        txtNote.Text = ""
        txtOrdine.Text = ""
        txtQuadro.Text = ""
        txtRp02.Text = ""
        txtSigla.Text = ""
        txtStudiotec.Text = ""
        RadioButtonSi.Checked = True
        ' Setting Value to 1 needs 1 to lie within the control's Minimum..Maximum. This raises the
        ' count handlers, which reset girrigid, gdistanziat and gkdist as noted in RiempiCampi.
        NumericUpDown1.Value = 1
        optVerticale.Checked = True
        ' Stiffening is set to No before spacers. The second assignment's handler then sees both
        ' No, zeroes gkdist and disables tbDistanziali.
        optIrrigidNo.Checked = True
        optDistanziatoriNo.Checked = True
        opt2supp.Checked = True
        TextFn.Text = ""

        InizializzaNuovo()

    End Sub

    Private Sub InformazioniSuToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles InformazioniSuToolStripMenuItem.Click
        ' Opens the About box modally through its My.Forms default instance.
        My.Forms.AboutBox1.ShowDialog()
    End Sub

    Private Sub IndiceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IndiceToolStripMenuItem.Click
        ' Opens the index of the help file in helpfile, with this form as the parent. The toolbar
        ' button below does the same.
        Help.ShowHelpIndex(Me, helpfile)
    End Sub

    Private Sub HelpToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripButton.Click
        Help.ShowHelpIndex(Me, helpfile)
    End Sub
End Class
