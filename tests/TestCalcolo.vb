Imports DalnoLia

''' <summary>
''' Tests of how frmMain turns its inputs into globals and results; most build a form with
''' NuovoCalcolo, while calc_V is driven only through the globals it reads.
''' </summary>
Public Class TestCalcolo

    <Fact>
    Public Sub NuovoChiedeDiSalvareEPoiRimetteIValoriIniziali()
        Dim f = NuovoCalcolo()
        Assert.Equal("50", f.txtFrequenza.Text)
        f.txtCliente.Text = "Rossi"
        f.txtFrequenza.Text = "60"
        f.RadioButtonAl.Checked = True
        f.NumericUpDown1.Value = 3

        ' Cancel on the save question leaves the calculation as typed.
        Dim domanda = RispondeAlMessaggio(Sub() f.NuovoToolStripMenuItem.PerformClick(), DialogResult.Cancel)
        Assert.Equal("Salvare il calcolo prima di iniziarne uno nuovo ?", domanda)
        Assert.Equal("Rossi", f.txtCliente.Text)
        ' Yes, then no file chosen: the calculation stays.
        gsFicor = ""
        ' The outer call answers Yes to the question and the inner one cancels the file dialog;
        ' with gsFicor empty nothing is saved, so New does not go on.
        RispondeAlMessaggio(Sub() RispondeAlMessaggio(Sub() f.NuovoToolStripMenuItem.PerformClick(), DialogResult.Cancel, "DialogForm"), DialogResult.Yes)
        Assert.Equal("Rossi", f.txtCliente.Text)

        ' The toolbar button takes the same path; No discards the data and every field returns to
        ' its starting value: copper with Rp02 260, one conductor, three-phase.
        RispondeAlMessaggio(Sub() f.NewToolStripButton.PerformClick(), DialogResult.No)
        Assert.Equal("", f.txtCliente.Text)
        Assert.Equal("", g_Cliente)
        Assert.Equal("50", f.txtFrequenza.Text)
        Assert.True(f.RadioButtonCu.Checked)
        Assert.Equal("260", f.txtRp02.Text)
        Assert.Equal(1, f.NumericUpDown1.Value)
        Assert.True(f.RadioButtonSi.Checked)
        Assert.True(gtrifase)
        Assert.True(g_Salvato)
    End Sub

    <Fact>
    Public Sub LaCorrenteDiPiccoVieneDaIcresta()
        Dim f = NuovoCalcolo()
        f.txtIccsimm.Text = "25"
        ' The field is in kA and the global in A: 25 becomes 25000.
        Assert.Equal(25000, gI_k)
        Assert.Equal("53", f.txtIccCresta.Text)
        ' icresta gives 52500 A here (factor 2.1), yet the field shows 53 and gI_p holds 53000,
        ' the shown kA value times 1000.
        Assert.Equal(53000, gI_p)
        Assert.Equal(52500, icresta(25000), 1)
        ' The bounds are inclusive: the factor changes just above them.
        Assert.Equal(40000, icresta(20000), 1)
        Assert.Equal(105000, icresta(50000), 1)
        Assert.Equal(50001 * 2.2, icresta(50001), 1)
        f.RadioButtonNo.Checked = True
        Assert.False(gtrifase)
    End Sub

    <Fact>
    Public Sub IlMaterialeDaRp02EINumeriPrendonoVirgolaOPunto()
        Dim f = NuovoCalcolo()
        f.RadioButtonAl.Checked = True
        ' Choosing aluminium writes its Rp02 of 71 into the field and into gSy; choosing copper
        ' again restores 260.
        Assert.Equal("71", f.txtRp02.Text)
        Assert.Equal(71, gSy)
        f.RadioButtonCu.Checked = True
        Assert.Equal(260, gSy)
        ' A comma decimal typed in the field reaches galt as 100.5.
        f.txtH.Text = "100,5"
        Assert.Equal(100.5, galt, 3)
        ' Whichever of comma and point comes last is the decimal mark and the other is dropped as
        ' a thousands mark, as the three cases show.
        Assert.Equal(1234.5, ValVirg("1.234,5"), 3)
        Assert.Equal(1234.5, ValVirg("1,234.5"), 3)
        Assert.Equal(1.5, ValVirg("1,5"), 3)
    End Sub

    <Fact>
    Public Sub IlNumeroDiConduttoriMostraD1ED2()
        Dim f = NuovoCalcolo()
        ' Panel_d1 is hidden for one conductor and shown for two; txtd2 is still hidden at two and
        ' shown at four.
        Assert.False(Mostrato(f.Panel_d1))
        f.NumericUpDown1.Value = 2
        Assert.True(Mostrato(f.Panel_d1))
        Assert.False(Mostrato(f.txtd2))
        f.NumericUpDown1.Value = 4
        Assert.True(Mostrato(f.txtd2))
        ' d2 below the bar width is raised to it when the user leaves the box, not while typing.
        f.txtB.Text = "10"
        f.txtd2.Text = "1"
        Assert.Equal("1", f.txtd2.Text)
        f.txtd2.Text = "12"
        Assert.Equal(12, gd2)
        f.txtd2.Text = "5"
        ' OnValidating is raised by reflection, as leaving the box would: 5 is below B = 10, so
        ' the field and gd2 both become 10.
        GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtd2, {New ComponentModel.CancelEventArgs()})
        Assert.Equal("10", f.txtd2.Text)
        Assert.Equal(10, gd2)
        f.optOrizzontale.Checked = True
        Assert.True(gvertor)
    End Sub

    <Fact>
    Public Sub IDistanzialiDividonoLaCampata()
        Dim f = NuovoCalcolo()
        f.txtInterasseSupporti.Text = "1000"
        f.NumericUpDown1.Value = 2
        ' The spacer tab is enabled only once spacers are chosen.
        Assert.False(f.tbDistanziali.Enabled)
        f.optDistanziatoriSi.Checked = True
        Assert.True(f.tbDistanziali.Enabled)
        f.opt3dist.Checked = True
        Assert.Equal(3, gkdist)
        ' Three spacers split the 1000 mm span into 3 + 1 parts: gls = 1000 / 4 = 250 mm.
        Assert.Equal(250, gls, 3)
        f.txtMassa.Text = "0,5"
        Assert.Equal(0.5, gemmez, 3)
    End Sub

    <Fact>
    Public Sub IRisultatiSiApronoSoloConIDatiCompleti()
        Dim f = NuovoCalcolo()
        f.txtH.Text = "100"
        f.txtB.Text = "10"
        f.txtInterassi.Text = "200"
        f.opt3supp.Checked = True
        ' The three-support option is stored as 4 in gtiposupp.
        Assert.Equal(4, gtiposupp)
        f.txtInterasseSupporti.Text = ""
        Assert.False(f.tbRisultati.Enabled)
        ' With the support span empty the results tab is disabled, and a click on it leaves the
        ' selection on the first tab.
        ClicScheda(f, 5)
        Assert.Equal(0, f.TabControl1.SelectedIndex)
        f.txtInterasseSupporti.Text = "1000"
        Assert.True(f.tbRisultati.Enabled)
    End Sub

    ''' <summary>
    ''' 100 x 10 mm copper, vertical, 50 Hz, Icw 25 kA three-phase (Ipk 53 kA as the program sets
    ''' it), a = 200 mm, L = 1000 mm on two supports. By hand: Fm = 0.2 * 53² * 1000 / 200 * 0.87
    ''' = 2443.8 N; J = 10³ * 100 / 12 mm⁴, m = 8.9 kg/m, fc = 1.57 * sqrt(1.1e11 * J * 1e-12 / m)
    ''' = 15.93 Hz; fc/f = 0.3187 and kp = 1.4 give VF = 1.0033, Vσ = 0.9152, Vr = 1.3054; then
    ''' Fd = VF * Vr * 0.5 * Fm = 1600.4 N and σm = Vσ * Vr * Fm * L / (8 * 1666.7) = 219.0 N/mm².
    ''' </summary>
    <Fact>
    Public Sub RisultatiDiUnConduttorePerFase()
        Dim f = NuovoCalcolo()
        f.txtFrequenza.Text = "50"
        f.txtIccsimm.Text = "25"
        f.RadioButtonSi.Checked = True
        f.txtH.Text = "100"
        f.txtB.Text = "10"
        f.RadioButtonCu.Checked = True
        f.optVerticale.Checked = True
        f.txtInterassi.Text = "200"
        f.txtInterasseSupporti.Text = "1000"
        f.opt2supp.Checked = True
        f.TextFn.Text = "10000"
        ClicScheda(f, 5)

        ' Fm = 2443.8 N is shown rounded to a whole number.
        Assert.Equal("2444", f.lblFm.Text)
        Assert.InRange(gfreqc, 15.9, 15.97)
        Assert.InRange(gFd1, 1599.5, 1601.5)
        Assert.InRange(gFd2, 1599.5, 1601.5)
        Assert.InRange(gSigmam, 218.6, 219.4)
        ' With one conductor per phase there is no sub-conductor stress, and its force and check
        ' labels stay hidden.
        Assert.Equal(0, gSigmas)
        Assert.Equal("Positivo", f.lblOk1.Text)
        Assert.Equal("Positivo", f.lblOk3.Text)
        Assert.False(Mostrato(f.lblFs))
        Assert.False(Mostrato(f.lblOk2))

        ' A support rating of 500 N, below the Fd of about 1600 N found above, and aluminium with
        ' its lower Rp02 turn both checks to Negativo.
        f.TextFn.Text = "500"
        f.RadioButtonAl.Checked = True
        ClicScheda(f, 5)
        Assert.Equal("Negativo", f.lblOk3.Text)
        Assert.Equal("Negativo", f.lblOk1.Text)
    End Sub

    <Fact>
    Public Sub RisultatiDiDueConduttoriDallaTabellaFig1()
        Dim f = NuovoCalcolo()
        f.txtIccsimm.Text = "25"
        f.txtH.Text = "100"
        f.txtB.Text = "10"
        f.txtInterassi.Text = "200"
        f.txtInterasseSupporti.Text = "1000"
        f.NumericUpDown1.Value = 2
        f.txtd1.Text = "10"
        f.optDistanziatoriSi.Checked = True
        f.opt1dist.Checked = True
        f.opt2supp.Checked = True
        ClicScheda(f, 5)

        ' b/d = 10 and a1s/d = 2 give k1s = 0.4207, so as = 20 mm / 0.4207.
        Assert.InRange(gasparz, 47.5, 47.6)
        ' The force per sub-conductor uses half the peak, 53 / 2 = 26.5 kA, and the span between
        ' spacers, 1000 / (1 + 1) = 500 mm: 0.2 * 26.5² * 500 / 47.55 ≈ 1477 N.
        Assert.InRange(gfs, 0.2 * 26.5 ^ 2 * 500 / 47.6, 0.2 * 26.5 ^ 2 * 500 / 47.5)
        Assert.True(Mostrato(f.lblFs))
        ' The labels show the globals formatted as "#0", rounded to whole units; the check reads
        ' Negativo when gSigmas exceeds gSy.
        Assert.Equal(Format(gfs, "#0"), f.lblFs.Text)
        Assert.Equal(Format(gfreqcs, "#0"), f.lblfcs.Text)
        Assert.True(gSigmas > 0)
        Assert.Equal(Format(gSigmas, "#0"), f.lblSigmas.Text)
        Assert.True(Mostrato(f.lblOk2))
        Assert.Equal(If(gSigmas > gSy, "Negativo", "Positivo"), f.lblOk2.Text)
    End Sub

    <Fact>
    Public Sub Fig1InterpolaEAiBordiPrendeLaCurvaEstrema()
        NuovoCalcolo()
        ' fig1_icc takes a1s/d then b/d; on a grid point it returns the table value.
        Assert.Equal(0.4207, fig1_icc(2, 10), 4)
        ' Midway between grid points in both directions, the result is the mean of the four
        ' surrounding values.
        Assert.Equal((0.4883 + 0.4207 + 0.5586 + 0.4874) / 4, fig1_icc(2.25, 9), 4)
        ' Outside the table the nearest edge curve is used, in either argument.
        Assert.Equal(0.9623, fig1_icc(50, 10), 4)
        Assert.Equal(0.2499, fig1_icc(0.5, 10), 4)
        Assert.Equal(0.2485, fig1_icc(2, 40), 4)
    End Sub

    <Fact>
    Public Sub Fintpl1TieneIValoriAgliEstremi()
        Dim x() As Single = {0, 1, 2, 3}
        Dim y() As Single = {0, 10, 20, 40}
        ' With n = 3, 0.5 gives 10 and not the 5 that a line from x(0) would give, so values below
        ' x(1) are held at y(1); 1.5 interpolates to 15 and 5 is held at y(3) = 40.
        Assert.Equal(10, fintpl1(3, x, y, 0.5))
        Assert.Equal(15, fintpl1(3, x, y, 1.5))
        Assert.Equal(40, fintpl1(3, x, y, 5))
    End Sub

    <Fact>
    Public Sub CalcVSegueIlRapportoDiFrequenza()
        Dim VF, Vsigma, Vsigmas, Vr, Vrs As Single
        ' calc_V reads the globals set here and returns the five factors in its arguments.
        gI_k = 25000
        gfreq = 50
        gfreqcs = 0

        ' fc/f = 70 / 50 = 1.4 gives the three-phase VF 1.23 + 7.2 * log10(1.4) ≈ 2.28 and Vr 1;
        ' gfreqcs of 0 makes both sub-conductor factors 0.
        gfreqc = 70
        gtrifase = True
        calc_V(VF, Vsigma, Vsigmas, Vr, Vrs)
        Assert.Equal(1.23 + 7.2 * Math.Log10(1.4), VF, 3)
        Assert.Equal(1, Vr)
        Assert.Equal(0, Vsigmas)
        Assert.Equal(0, Vrs)
        gtrifase = False
        calc_V(VF, Vsigma, Vsigmas, Vr, Vrs)
        ' At the same ratio a single-phase system gets VF 1.8.
        Assert.Equal(1.8, VF, 3)

        gfreqc = 400
        ' fc/f = 400 / 50 = 8 gives VF and Vσ of 1.
        calc_V(VF, Vsigma, Vsigmas, Vr, Vrs)
        Assert.Equal(1, VF)
        Assert.Equal(1, Vsigma)

        gfreqc = 1
        gfreqcs = 100
        ' fc/f = 1 / 50 = 0.02 gives VF ≈ 0.232 + 0.462 − 0.282 = 0.412 and Vr 1.8, while fcs/f =
        ' 100 / 50 = 2 gives 1 for both sub-conductor factors.
        calc_V(VF, Vsigma, Vsigmas, Vr, Vrs)
        Assert.Equal(0.232 + 3.52 * Math.Exp(-1.45 * 1.4) + 0.166 * Math.Log10(0.02), VF, 3)
        Assert.Equal(1.8, Vr, 3)
        Assert.Equal(1, Vsigmas)
        Assert.Equal(1, Vrs)

        ' Below a ratio of 1 the factors grow towards 1.8 as the ratio falls.
        gfreqc = 25
        gfreqcs = 25
        calc_V(VF, Vsigma, Vsigmas, Vr, Vrs)
        ' fc/f = 25 / 50 = 0.5 gives 1 − 0.615 * log10(0.5) ≈ 1.185, for Vr and Vrs alike.
        Assert.Equal(1 - 0.615 * Math.Log10(0.5), Vr, 3)
        Assert.Equal(1 - 0.615 * Math.Log10(0.5), Vrs, 3)
    End Sub

End Class
