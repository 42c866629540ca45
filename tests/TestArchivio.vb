Imports System.IO
Imports System.Reflection
Imports DalnoLia

''' <summary>
''' Tests of the clsDb data layer and of saving and reading calculations; they share the program's
''' globals such as gsFicor, g_Cliente and g_Salvato, so most begin with NuovoCalcolo to put those
''' back to a new calculation.
''' </summary>
Public Class TestArchivio

    <Fact>
    Public Sub LoStratoDatiLeggeEScriveLeTabelle()
        NuovoCalcolo()
        ' The test works on a temporary copy of the database that gsNomeDb names after
        ' NuovoCalcolo, so the change to C3 and the PROVA table never reach the program's own
        ' file; backslashes become the platform separator so the copy also works where it is "/".
        Dim copia As String = Path.GetTempFileName()
        File.Copy(gsNomeDb.Replace("\", Path.DirectorySeparatorChar), copia, True)
        Dim db As New clsDb(copia, "DB_PASSWORD")
        Assert.True(db.ConnectionStateOpen)

        ' GetInsiemeEPrimoRecord hands back a reader already on the first row, so its fields are
        ' read with no call to Read; it is closed before the other queries run.
        Dim rs = db.GetInsiemeEPrimoRecord("SELECT * FROM FIG1ICC")
        Assert.Equal(1.0, CDbl(rs.GetValue(1)))
        Assert.Equal(20.0, CDbl(rs.GetValue(rs.FieldCount - 1)))
        rs.Close()
        Assert.Equal(18, db.Contarecord("FIG1ICC", ""))
        Assert.Equal(0.4207, CDbl(db.GetValue("SELECT C3 FROM FIG1ICC WHERE BD = 10", "C3")), 4)

        Dim t As DataTable = db.GetTable("SELECT BD, C3 FROM FIG1ICC WHERE BD = 10")
        t.Rows(0)("C3") = 0.5
        ' PutTable writes the edited DataTable back, matching rows on the key column BD; reading
        ' C3 again proves that the row for BD = 10 now holds 0.5.
        Assert.True(db.PutTable(t, "FIG1ICC", "BD"))
        Assert.Equal(0.5, CDbl(db.GetValue("SELECT C3 FROM FIG1ICC WHERE BD = 10", "C3")), 4)

        ' A row with empty date and yes/no fields is written with NULLs; text columns take
        ' Unicode parameters and binary ones a binary type.
        db.ExecuteCommand("CREATE TABLE PROVA (ID INTEGER, DATA DATETIME, FATTO BOOLEAN, TESTO TEXT(50), DATI BLOB)")
        db.ExecuteCommand("INSERT INTO PROVA (ID, DATA, FATTO) VALUES (1, '2026-12-15', 1)")
        t = db.GetTable("SELECT ID, DATA, FATTO FROM PROVA")
        t.Rows(0)("DATA") = DBNull.Value
        t.Rows(0)("FATTO") = DBNull.Value
        Dim esito As Boolean
        ' PutDataRow must store the nulls without showing any message box, which is why the
        ' captured text is Nothing, and it must report True.
        Assert.Null(RispondeAlMessaggio(Sub() esito = db.PutDataRow(t.Rows(0), "PROVA", "ID"), DialogResult.OK))
        Assert.True(esito)
        ' GetValue gives "" for a NULL field, so an empty string here shows that the cleared date
        ' was written as NULL.
        Assert.Equal("", db.GetValue("SELECT DATA FROM PROVA", "DATA"))
        Dim campi = db.ElencoCampiTabella("PROVA")
        ' ElencoCampiTabella lists the columns in table order: index 3 is TESTO and index 4 is
        ' DATI.
        Assert.Equal(SqlDbType.NVarChar, campi(3).Tipo)
        Assert.Equal(SqlDbType.VarBinary, campi(4).Tipo)
        db.ChiudiConnessione()
        File.Delete(copia)
    End Sub

    <Fact>
    Public Sub UnArchivioMancanteNonSiApre()
        Dim db As clsDb = Nothing
        ' A missing file makes the constructor show a warning, answered OK, instead of throwing;
        ' the object is still built, with its connection closed, and queries on it return "".
        Dim avviso = RispondeAlMessaggio(Sub() db = New clsDb(Path.Combine(Path.GetTempPath(), "manca.mdb"), ""), DialogResult.OK)
        Assert.NotNull(avviso)
        Assert.False(db.ConnectionStateOpen)
        Assert.Equal("", db.GetValue("SELECT C3 FROM FIG1ICC", "C3"))
    End Sub

    <Fact>
    Public Sub UnCalcoloSalvatoSiRilegge()
        Dim f = NuovoCalcolo()
        f.txtCliente.Text = "Rossi"
        f.txtH.Text = "80"
        f.txtB.Text = "10"
        f.RadioButtonAl.Checked = True
        f.NumericUpDown1.Value = 2
        f.txtd1.Text = "12"
        f.txtInterassi.Text = "250"
        f.txtInterasseSupporti.Text = "900"
        f.opt3supp.Checked = True
        f.optDistanziatoriSi.Checked = True
        f.opt3dist.Checked = True
        ' A cancelled file dialog chooses no file, even when a name was proposed.
        Dim nome As String = "prova.gros"
        Dim scelto As Boolean = True
        ' The file dialog is found by its type name DialogForm and cancelled, so SaveAs returns
        ' False.
        RispondeAlMessaggio(Sub() scelto = SaveAs("gros", nome, ""), DialogResult.Cancel, "DialogForm")
        Assert.False(scelto)
        ' With gsFicor already set, SalvaProgetto writes to that path; no dialog is answered here.
        gsFicor = Path.Combine(Path.GetTempPath(), "prova.gros")
        SalvaProgetto()

        Dim g = NuovoCalcolo()
        ' New is clicked on a form with no changes and with no dialog answered, so it must not ask
        ' to save.
        g.NuovoToolStripMenuItem.PerformClick()
        Assert.Equal("", g.txtCliente.Text)
        ' The form shows other stiffener and spacer choices than the file holds.
        g.NumericUpDown1.Value = 2
        g.optIrrigidSi.Checked = True
        ' Leggi loads the file into the globals and RiempiCampi copies them into g's controls;
        ' both are needed before the fields can be checked.
        Assert.True(Leggi())
        g.RiempiCampi()
        Assert.Equal("Rossi", g.txtCliente.Text)
        Assert.Equal(80, ValVirg(g.txtH.Text))
        Assert.Equal(12, ValVirg(g.txtd1.Text))
        Assert.Equal(900, ValVirg(g.txtInterasseSupporti.Text))
        Assert.True(g.RadioButtonAl.Checked)
        Assert.Equal(2, g.NumericUpDown1.Value)
        Assert.True(g.opt3supp.Checked)
        ' The stiffener choice comes from the file, which had none, not from the Si set on g
        ' before reading.
        Assert.True(g.optIrrigidNo.Checked)
        Assert.True(g.optDistanziatoriSi.Checked)
        Assert.True(g.opt3dist.Checked)
        Assert.Equal(3, gkdist)
        Assert.True(g_Salvato)
    End Sub

    <Fact>
    Public Sub UnAltroFileVieneRifiutato()
        NuovoCalcolo().txtCliente.Text = "Bianchi"
        gsFicor = Path.Combine(Path.GetTempPath(), "altro.gros")
        SalvaProgetto()
        ' Another program's header: "MILELIA" becomes "XILELIA".
        Dim dati = File.ReadAllBytes(gsFicor)
        dati(2) = AscW("X"c)
        File.WriteAllBytes(gsFicor, dati)
        Dim esito As Boolean = True
        ' Leggi shows "File non compatibile", returns False and leaves g_Cliente as the save left
        ' it.
        Dim avviso = RispondeAlMessaggio(Sub() esito = Leggi(), DialogResult.OK)
        Assert.Equal("File non compatibile", avviso)
        Assert.False(esito)
        Assert.Equal("Bianchi", g_Cliente)
    End Sub

    <Fact>
    Public Sub UscireChiedeDiSalvare()
        Dim f = NuovoCalcolo()
        ' Changing the frequency leaves the calculation unsaved, so closing asks.
        f.txtFrequenza.Text = "60"
        Dim chiusura As New FormClosingEventArgs(CloseReason.UserClosing, False)
        ' OnFormClosing is raised by reflection because the form is never shown; Cancel in the
        ' save question must set Cancel and keep the window.
        Dim chiude = GetType(Form).GetMethod("OnFormClosing", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim domanda = RispondeAlMessaggio(Sub() chiude.Invoke(f, {chiusura}), DialogResult.Cancel)
        Assert.Equal("Salvare il calcolo prima di chiudere ?", domanda)
        Assert.True(chiusura.Cancel)
        chiusura = New FormClosingEventArgs(CloseReason.UserClosing, False)
        ' No closes without saving, so Cancel stays False.
        RispondeAlMessaggio(Sub() chiude.Invoke(f, {chiusura}), DialogResult.No)
        Assert.False(chiusura.Cancel)
        ' Yes, then no file chosen: nothing is saved, so the window stays open.
        gsFicor = ""
        chiusura = New FormClosingEventArgs(CloseReason.UserClosing, False)
        ' The outer call answers Yes to the save question; the inner one cancels the file dialog
        ' that follows because gsFicor is empty.
        RispondeAlMessaggio(Sub() RispondeAlMessaggio(Sub() chiude.Invoke(f, {chiusura}), DialogResult.Cancel, "DialogForm"), DialogResult.Yes)
        Assert.True(chiusura.Cancel)
        Assert.False(g_Salvato)
    End Sub

End Class
