Imports System.Reflection
Imports DalnoLia

''' <summary>
''' Tests of the printing classes: splitting a table across pages, marked cell text, and the report,
''' preview, about box and help commands.
''' </summary>
Public Class TestStampe

    <Fact>
    Public Sub LaTabellaSiDivideSuDuePagine()
        ' The outline is 40 high for the header plus 10 rows of 30; the column widths sum to 100.
        Dim t As New clsStampaTabella(New Rectangle(50, 100, 600, 40 + 10 * 30), True, 40, 30, {30.0, 30.0, 40.0},
                                      clsStampaTabella.eLineeTabellaStampa.Tutte)
        t.RiempieIntestazione("Grandezza", "Simbolo", "Valore")
        For i = 0 To 9
            t.RiempieRiga(i, "Riga " & i, "F§çd", CStr(i))
        Next
        t.RiempieCella(9, 2, "ultima", 10, True, False, clsAuxStampe.ePosTesto.AllineatoADx)

        ' Up to 170 units fit: the header and four rows take 160 and a fifth row would reach 190,
        ' so four rows stay and six move to t2.
        Dim t2 As clsStampaTabella = t.DividiInDue(40 + 4 * 30 + 10)
        Assert.Equal(4, t.Righe.Count)
        Assert.Equal(6, t2.Righe.Count)
        Assert.Equal(Enumerable.Range(0, 10).Select(Function(i) "Riga " & i),
                     t.Righe.Concat(t2.Righe).Select(Function(r) r(0).Testo))
        ' Rows in t2 are numbered from 0, and a cell keeps its text and bold setting when it
        ' moves.
        Assert.Equal("ultima", t2.Cella(5, 2).Testo)
        Assert.True(t2.Cella(5, 2).Bold)
        ' t2 has no header, so its outline is only its six rows.
        Assert.Equal(6 * 30, t2.RettContorno.Height)

        Dim doc As New PrintDocument()
        Dim pagina As Integer = 0
        AddHandler doc.PrintPage, Sub(s, e)
                                      pagina += 1
                                      If pagina = 1 Then
                                          t.DisegnaLaTabella(e)
                                          ' HasMorePages asks for a second page, where t2 is moved
                                          ' to y 50 before drawing.
                                          e.HasMorePages = True
                                      Else
                                          t2.SpostaInNuovoY(50)
                                          t2.DisegnaLaTabella(e)
                                      End If
                                  End Sub
        Assert.Equal(2, Pagine(doc))
        Assert.Equal(50, t2.Cella(0, 0).Rettangolo.Top)
        ' SpostaInNuovoY moves the cells as well as the outline: t2 then ends at 50 + 180 = 230.
        Assert.Equal(50 + 6 * 30, t2.Bottom)

        ' A row added under a header: the outline reaches the new row.
        t.AggiungeRiga()
        ' t had 4 rows after the split, so one more makes 40 + 150 = 190.
        Assert.Equal(40 + 5 * 30, t.RettContorno.Height)

        ' Room for the header alone: every row moves on, and the header still prints.
        Dim t3 As New clsStampaTabella(New Rectangle(50, 100, 600, 40 + 3 * 30), True, 40, 30, {50.0, 50.0},
                                       clsStampaTabella.eLineeTabellaStampa.Tutte)
        t3.RiempieIntestazione("Grandezza", "Valore")
        t3.RiempieRiga(2, "Riga 2", "3")
        Dim t4 As clsStampaTabella = Nothing
        Dim avviso = RispondeAlMessaggio(Sub()
                                             ' With room for 50, the 40-high header fits but no
                                             ' 30-high row does, so every row goes to t4 in order
                                             ' and the filled row keeps index 2; splitting and
                                             ' printing show no message box.
                                             t4 = t3.DividiInDue(40 + 10)
                                             Dim doc3 As New PrintDocument()
                                             AddHandler doc3.PrintPage, Sub(s, e) t3.DisegnaLaTabella(e)
                                             Pagine(doc3)
                                         End Sub, DialogResult.OK)
        Assert.Null(avviso)
        Assert.Equal(0, t3.Righe.Count)
        Assert.Equal(40, t3.RettContorno.Height)
        Assert.Equal("Riga 2", t4.Cella(2, 0).Testo)
    End Sub

    ''' <summary>
    ''' Returns the first and the last row of the page that Scrive inks for the cell text.
    ''' </summary>
    Private Function RigheScritte(ByVal testo As String) As Tuple(Of Integer, Integer)
        ' The cell is drawn on a white bitmap, and every pixel row holding a dark pixel (red below
        ' 128) is collected.
        Using bmp As New Bitmap(200, 80), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(Color.White)
            Dim c As New clsCellaStampa(New Rectangle(10, 20, 180, 40), Nothing, 14, testo, False, False, clsAuxStampe.ePosTesto.AllineatoASx)
            c.Scrive(g)
            Dim righe = Enumerable.Range(0, bmp.Height).Where(Function(y) Enumerable.Range(0, bmp.Width).Any(Function(x) bmp.GetPixel(x, y).R < 128)).ToList()
            Return Tuple.Create(righe.First(), righe.Last())
        End Using
    End Function

    <Fact>
    Public Sub IlTestoMarcatoSiScriveAPezzi()
        Dim normale = RigheScritte("F§A1")
        ' A ç after § makes the ink end lower than plain text, and a ^ makes it start higher.
        Assert.True(RigheScritte("F§ç1").Item2 > normale.Item2)
        Assert.True(RigheScritte("F§^1").Item1 < normale.Item1)
    End Sub

    <Fact>
    Public Sub LaRelazioneStaInUnaPagina()
        Dim f = NuovoCalcolo()
        ' Four conductors and a note still give a one-page report.
        f.NumericUpDown1.Value = 4
        f.txtNote.Text = "Prova"
        Assert.Equal(1, Pagine(f.PrintDocument1))
    End Sub

    <Fact>
    Public Sub LAnteprimaMostraLaRelazione()
        Dim f = NuovoCalcolo()
        ' The preview dialog is found by its type and cancelled; its caption being returned shows
        ' that it opened, with the form's PrintDocument1 as its document.
        Dim titolo = RispondeAlMessaggio(Sub() f.PrintPreviewToolStripButton.PerformClick(), DialogResult.Cancel, "PrintPreviewDialog")
        Assert.NotNull(titolo)
        Assert.Same(f.PrintDocument1, f.PrintPreviewDialog1.Document)
    End Sub

    <Fact>
    Public Sub InformazioniMostraTitoloEVersione()
        ' The program assembly's own title, company and version attributes are checked directly.
        Dim programma = GetType(frmMain).Assembly
        Assert.Equal("DalnoLia", programma.GetCustomAttribute(Of AssemblyTitleAttribute)().Title)
        Assert.Equal("MILELIA srl", programma.GetCustomAttribute(Of AssemblyCompanyAttribute)().Company)
        Assert.Equal("1.0.0.0", programma.GetName().Version.ToString())

        ' My.Application.Info describes the assembly that was started: here, the tests'.
        Dim avviato = Assembly.GetEntryAssembly()
        Dim a As New AboutBox1()
        a.Show()
        Assert.Equal("Informazioni su " & avviato.GetCustomAttribute(Of AssemblyTitleAttribute)().Title, a.Text)
        Assert.Equal("Versione " & avviato.GetName().Version.ToString(), a.LabelVersion.Text)
        a.Close()
    End Sub

    <Fact>
    Public Sub LIndiceDellAiutoNonFermaIlProgramma()
        Dim f = NuovoCalcolo()
        ' Both help commands must return without an exception or a dialog to answer.
        f.IndiceToolStripMenuItem.PerformClick()
        f.HelpToolStripButton.PerformClick()
    End Sub

End Class
