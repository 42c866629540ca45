Imports System.IO
Imports System.Reflection

''' <summary>
''' Tests of start-up and of licence activation; the dialog tests go through keyMDA with a fresh
''' frmPWD by way of ConAttivazione.
''' </summary>
Public Class TestAttivazione

    <Fact>
    Public Sub AvvioCreaFrmMain()
        Dim app As New DalnoLia.My.MyApplication()
        ' OnCreateMainForm and MainForm are not public, so both are reached by reflection to check
        ' that the start-up form is frmMain.
        GetType(DalnoLia.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Assert.IsType(Of DalnoLia.frmMain)(GetType(DalnoLia.My.MyApplication).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app))
    End Sub

    <Fact>
    Public Sub RichiestaMostraIlCodiceEConservaIDati()
        Dim codice As String = Nothing
        ' With no password typed, keyMDA answers False even after Ok.
        Assert.False(ConAttivazione(Sub(d)
                                        codice = d.lblCodice.Text
                                        d.txtNome.Text = "Mario"
                                        d.txtCittà.Text = "Lecco"
                                    End Sub))
        Dim serie As String = DalnoLia.LeggiSerNo()
        Assert.Matches("^[0-9A-F]{8}$", serie)
        ' The computer code is the hex of the character codes of the first four characters of the
        ' serial: a serial starting "1A2B" would show "31413242".
        Assert.Equal(String.Concat(serie.Take(4).Select(Function(c) Hex(Asc(c)))), codice)

        Dim nome As String = Nothing, citta As String = Nothing
        ' A new frmPWD still shows the name and city typed in the first one, so these data outlive
        ' the dialog instance.
        ConAttivazione(Sub(d)
                           nome = d.txtNome.Text
                           citta = d.txtCittà.Text
                       End Sub)
        Assert.Equal("Mario", nome)
        Assert.Equal("Lecco", citta)
    End Sub

    <Fact>
    Public Sub LaLetteraSiStampaSuUnaPagina()
        Dim n As Integer
        ConAttivazione(Sub(d)
                           Dim doc As New PrintDocument()
                           ' The test's own PrintDocument is set in place of the dialog's and
                           ' printed through a preview controller; the letter must fit one page.
                           GetType(DalnoLia.frmPWD).GetProperty("mPrintDocScheda", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(d, doc)
                           n = Pagine(doc)
                       End Sub)
        Assert.Equal(1, n)
    End Sub

    <Fact>
    Public Sub LaRichiestaPerEmailFinisceNellaPostaInUscita()
        Dim uscita As String = Path.Combine(Path.GetDirectoryName(GetType(DalnoLia.frmPWD).Assembly.Location), "outbox")
        ' The outbox is emptied first so that Assert.Single counts only the message sent here.
        If Directory.Exists(uscita) Then Directory.Delete(uscita, True)
        Dim codice As String = Nothing
        Dim avviso As String = Nothing
        ConAttivazione(Sub(d)
                           codice = d.lblCodice.Text
                           d.txtSelraRia.Text = "ufficio@milelia.example"
                           d.cmdMail.PerformClick()
                           ' The malformed address yields a warning and no second file.
                           d.txtSelraRia.Text = "@x"
                           avviso = RispondeAlMessaggio(Sub() d.cmdMail.PerformClick(), DialogResult.OK)
                       End Sub)
        Dim messaggi = Directory.GetFiles(uscita)
        Assert.Single(messaggi)
        Dim testo As String = File.ReadAllText(messaggi(0))
        Assert.Contains("To: ufficio@milelia.example", testo)
        Assert.Contains("Subject: Richiesta attivazione DalnoLia", testo)
        ' Headers and body are split at the first blank line; the body is Base64 UTF-8, and
        ' FromBase64String skips the leading line breaks that Substring keeps.
        Dim corpo As String = Text.Encoding.UTF8.GetString(Convert.FromBase64String(testo.Substring(testo.IndexOf(vbCrLf & vbCrLf))))
        Assert.Contains("Codice del computer " & codice, corpo)
        Assert.StartsWith("Parametri connessione Internet non impostati", avviso)
    End Sub

    <Fact>
    Public Sub UnaPasswordErrataVieneRifiutata()
        Dim esito As Boolean = True
        ' The wrong password brings up a refusal, answered Cancel, and keyMDA returns False.
        Dim avviso As String = RispondeAlMessaggio(Sub() esito = ConAttivazione(Sub(d) d.txtPWD.Text = "00000000FFFF"), DialogResult.Cancel)
        Assert.Equal("Spiacente ! La password di attivazione è errata.", avviso)
        Assert.False(esito)
    End Sub

    <Fact>
    Public Sub UnaChiaveConLaDataPassataEScaduta()
        Dim chiave As String = "000000000000"
        Dim esito As Boolean = True
        ' DecodificaCodice is called alone, with no dialog; for this key it shows the expiry
        ' message and returns False.
        Dim avviso As String = RispondeAlMessaggio(Sub() esito = DalnoLia.DecodificaCodice(chiave), DialogResult.OK)
        Assert.Equal("L'attivazione di questo software è scaduta", avviso)
        Assert.False(esito)
    End Sub

End Class
