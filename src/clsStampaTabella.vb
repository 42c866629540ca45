Imports System.Drawing.Printing

Partial Public Class clsStampaTabella
    Private mDoc As PrintDocument
    Private mIntestazione As List(Of clsCellaStampa)
    Private mRiga As List(Of clsCellaStampa)
    Private mRighe As List(Of List(Of clsCellaStampa))
    Private mLineaIntest As Boolean
    Private mLineeOrizz As Boolean
    Private mLineeVert As Boolean
    Private mLarghColonne() As Integer
    Private mLarghColonnePerc() As Double
    Private mnColonne As Integer
    Private mnRighe As Integer
    Private mRettContorno As Rectangle
    Private mAltRighe As Integer

    Private mbIntestazione As Boolean
    Private mhIntestazione As Integer
    Private mLinee As eLineeTabellaStampa
    Private mMaxNumeroRigheInseribili As Integer

    Public Enum eLineeTabellaStampa
        Nessuna = 0
        SoloIntestazione = 1
        SoloVerticali = 2
        IntestazioneEVerticali = 3
        IntestazioneEOrizzontali = 4
        Tutte = 5
        SoloContorno = 6
    End Enum

    Public Sub New(ByVal RettContorno As Rectangle,
                   ByVal bIntestazione As Boolean, ByVal hIntestazione As Integer,
                   ByVal hRighe As Integer,
                   ByVal LColonnePerc As Double(),
                   ByVal Linee As eLineeTabellaStampa)
        Dim Sinistra, Sopra As Integer
        Dim c As clsCellaStampa
        Try
            mRettContorno = RettContorno
            mbIntestazione = bIntestazione
            mhIntestazione = hIntestazione
            mLinee = Linee
            mAltRighe = hRighe
            'Larghezza colonne: applico le percentuali
            mnColonne = LColonnePerc.Length
            ' A copy, so that AdattaLarghColonna rewrites the last percentage here and not in the
            ' caller's array.
            mLarghColonnePerc = LColonnePerc.Clone()
            ReDim Preserve mLarghColonne(mnColonne - 1)
            For i = 0 To mnColonne - 1
                ' Assigning to an Integer rounds to the nearest whole number. With three columns
                ' at 33.33 on a width of 500, each becomes 167, which totals 501 before the last
                ' column is adjusted.
                mLarghColonne(i) = mLarghColonnePerc(i) / 100 * RettContorno.Width
            Next
            'Verifico che la larghezza delle colonne copra tutto il rettangolo
            AdattaLarghColonna(mnColonne - 1)
            'Intestazione
            If bIntestazione Then
                mIntestazione = New List(Of clsCellaStampa)
                'Cerco le coordinate della prima cella
                Sinistra = RettContorno.Left
                Sopra = RettContorno.Top
                For iC = 0 To mnColonne - 1
                    c = New clsCellaStampa
                    c.Rettangolo = New Rectangle(Sinistra, Sopra, mLarghColonne(iC), hIntestazione)
                    mIntestazione.Add(c)
                    Sinistra += mLarghColonne(iC)
                Next
                ' Fix drops a partly fitting row. A height of 500 with a 40 header and rows of 45
                ' gives 460 / 45 = 10.2, so 10 rows. A row height of 0 makes the quotient
                ' infinite, CInt throws, and the cells are never created.
                mnRighe = CInt(Fix((mRettContorno.Height - hIntestazione) / mAltRighe))
            Else
                mnRighe = CInt(Fix(mRettContorno.Height / mAltRighe))
            End If
            ' This is the row count computed at construction. Later additions or splits do not
            ' change it here.
            mMaxNumeroRigheInseribili = mnRighe 'Inizialmente posso inserire nRighe
            'Righe e celle
            CreaCelle()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub New(ByVal RettContorno As Rectangle,
                   ByVal bIntestazione As Boolean, ByVal hIntestazione As Integer,
                   ByVal nRighe As Integer, ByVal nColonne As Integer,
                   ByVal Linee As eLineeTabellaStampa)
        Dim Sinistra, Sopra As Integer
        Dim c As clsCellaStampa
        Try
            mRettContorno = RettContorno
            mbIntestazione = bIntestazione
            mhIntestazione = hIntestazione
            mLinee = Linee
            'Minimo mnc=1
            If nColonne = 0 Then nColonne = 1
            mnColonne = nColonne
            mnRighe = nRighe
            'Larghezza colonne
            ReDim Preserve mLarghColonne(nColonne - 1)
            ReDim Preserve mLarghColonnePerc(nColonne - 1)
            For i = 0 To nColonne - 1
                mLarghColonnePerc(i) = 100 / nColonne
                mLarghColonne(i) = mLarghColonnePerc(i) / 100 * RettContorno.Width
            Next
            'Verifico che la larghezza delle colonne copra tutto il rettangolo
            AdattaLarghColonna(nColonne - 1)
            'Intestazione
            If bIntestazione Then
                mIntestazione = New List(Of clsCellaStampa)
                'Cerco le coordinate della prima cella
                Sinistra = RettContorno.Left
                Sopra = RettContorno.Top
                For iC = 0 To nColonne - 1
                    c = New clsCellaStampa
                    c.Rettangolo = New Rectangle(Sinistra, Sopra, mLarghColonne(iC), hIntestazione)
                    mIntestazione.Add(c)
                    Sinistra += mLarghColonne(iC)
                Next
                ' Fix truncates, so the rows together stay within the space. A height of 500 with a
                ' 40 header and 7 rows gives 460 / 7 = 65.7, so 65, for a total of 455.
                mAltRighe = CInt(Fix((mRettContorno.Height - hIntestazione) / nRighe))
            Else
                mAltRighe = CInt(Fix(mRettContorno.Height / nRighe))
            End If
            mMaxNumeroRigheInseribili = mnRighe 'Inizialmente posso inserire nRighe
            'Creo le righe e le celle
            CreaCelle()
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Tabella di nRighe righe alte hRighe a partire da Left/Top: il contorno racchiude solo
    ''' l'intestazione e quelle righe, Height non conta.
    ''' </summary>
    Public Sub New(ByVal Left As Integer, ByVal Top As Integer, ByVal Width As Integer, ByVal Height As Integer,
                   ByVal bIntestazione As Boolean, ByVal hIntestazione As Integer,
                   ByVal hRighe As Integer, ByVal nRighe As Integer,
                   ByVal LColonnePerc As Double(),
                   ByVal Linee As eLineeTabellaStampa)
        Me.New(New Rectangle(Left, Top, Width, If(bIntestazione, hIntestazione, 0) + nRighe * hRighe),
               bIntestazione, hIntestazione, hRighe, LColonnePerc, Linee)
    End Sub

    Public ReadOnly Property LarghColonnePerc As Double()
        Get
            Return mLarghColonnePerc
        End Get
    End Property

    Public ReadOnly Property NumeroColonne As Integer
        Get
            Return mnColonne
        End Get
    End Property

    Public ReadOnly Property AltezzaRighe As Integer
        Get
            Return mAltRighe
        End Get
    End Property

    Public ReadOnly Property TipoLinee As eLineeTabellaStampa
        Get
            Return mLinee
        End Get
    End Property

    Public ReadOnly Property AltezzaIntestazione As Integer
        Get
            Return mhIntestazione
        End Get
    End Property

    Public ReadOnly Property RettContorno As Rectangle
        Get
            Return mRettContorno
        End Get
    End Property

    Public ReadOnly Property bIntestazione As Boolean
        Get
            Return mbIntestazione
        End Get
    End Property

    Public Property Intestazione As List(Of clsCellaStampa)
        Get
            Return mIntestazione
        End Get
        Set(ByVal value As List(Of clsCellaStampa))
            mIntestazione = value
        End Set
    End Property

    Default Public Property Riga(ByVal iR As Integer) As List(Of clsCellaStampa)
        Get
            ' Out-of-range indexes return Nothing, and the setter ignores them without an error.
            If iR < 0 Or iR >= mnRighe Then Return Nothing
            Return mRighe(iR)
        End Get
        Set(ByVal value As List(Of clsCellaStampa))
            If iR < 0 Or iR >= mnRighe Then Exit Property
            mRighe(iR) = value
        End Set
    End Property

    Public Property Righe As List(Of List(Of clsCellaStampa))
        Get
            Return mRighe
        End Get
        Set(value As List(Of List(Of clsCellaStampa)))
            mRighe = value
        End Set
    End Property

    Public Property Cella(ByVal iR As Integer, ByVal iC As Integer) As clsCellaStampa
        Get
            ' Both indexes are checked against the counters, not against the lists' actual sizes.
            If iR < 0 Or iR >= mnRighe Then Return Nothing
            If iC < 0 Or iC >= mnColonne Then Return Nothing
            Return mRighe(iR)(iC)
        End Get
        Set(ByVal value As clsCellaStampa)
            If iR < 0 Or iR >= mnRighe Then Exit Property
            If iC < 0 Or iC >= mnColonne Then Exit Property
            mRighe(iR)(iC) = value
        End Set
    End Property

    Public ReadOnly Property MaxRigheInseribili As Integer
        Get
            Return mMaxNumeroRigheInseribili
        End Get
    End Property

    Public ReadOnly Property Height As Integer
        Get
            Dim lH As Integer = 0
            If mbIntestazione Then lH = mhIntestazione
            For i = 0 To mRighe.Count - 1
                ' The height sums the first cell of each row, so every row must have at least one
                ' cell.
                lH += mRighe(i)(0).Rettangolo.Height
            Next
            Return lH
        End Get
    End Property

    Public ReadOnly Property Top As Integer
        Get
            Return mRettContorno.Top
        End Get
    End Property

    Public ReadOnly Property Bottom As Integer
        Get
            ' Bottom comes from the summed row heights, not from the stored rectangle.
            Return mRettContorno.Top + Height
        End Get
    End Property

    Private Sub CreaCelle()
        Dim Sinistra, Sopra As Integer
        Dim c As clsCellaStampa
        Try
            mRighe = New List(Of List(Of clsCellaStampa))
            'Se l'altezza delle righe è troppo piccola esco.
            If mAltRighe < 4 Then Exit Sub
            'Cerco le coordinate della prima cella
            Sopra = mRettContorno.Top
            If mbIntestazione Then Sopra += mhIntestazione
            For iR = 0 To mnRighe - 1
                'Ad ogni riga torno a sinistra ad inizializzare la colonna.
                Sinistra = mRettContorno.Left
                mRiga = New List(Of clsCellaStampa)
                For iC = 0 To mnColonne - 1
                    c = New clsCellaStampa
                    c.Rettangolo = New Rectangle(Sinistra, Sopra, mLarghColonne(iC), mAltRighe)
                    mRiga.Add(c)
                    Sinistra += mLarghColonne(iC)
                Next
                mRighe.Add(mRiga)
                Sopra += mAltRighe
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Crea le celle nella riga iR, se esistono già, le cancella e ricrea, altrimenti le crea
    ''' </summary>
    ''' <param name="iR">indice della riga da attivare (0 based)</param>
    Private Sub CreaCelleRiga(ByVal iR As Integer)
        Dim Sinistra, Sopra As Integer
        Dim c As clsCellaStampa
        Try
            Sopra = mRettContorno.Top
            'Se l'altezza delle righe è troppo piccola esco.
            If mAltRighe < 4 Then Exit Sub
            'Cerco le coordinate della prima cella
            If mbIntestazione Then Sopra += mhIntestazione
            ' The position comes from the index: the top plus the header plus iR times the row
            ' height.
            For i = 0 To iR - 1
                Sopra += mAltRighe
            Next
            'Inizializzo
            Sinistra = mRettContorno.Left
            mRiga = New List(Of clsCellaStampa)
            For iC = 0 To mnColonne - 1
                c = New clsCellaStampa
                c.Rettangolo = New Rectangle(Sinistra, Sopra, mLarghColonne(iC), mAltRighe)
                mRiga.Add(c)
                Sinistra += mLarghColonne(iC)
            Next
            ' This always appends. The row lands at index iR only when iR equals the current row
            ' count, which is how AggiungeRiga calls it.
            mRighe.Add(mRiga)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub AdattaLarghColonna(ByVal nC As Integer)
        Dim SumProgLarg As Integer
        Try
            'Adatto la larghezza dell'ultima colonna in modo che arrivi fino in fondo al rettangolo
            SumProgLarg = 0
            For i = 0 To mnColonne - 1
                If i <> nC Then SumProgLarg += mLarghColonne(i)
            Next
            ' The last column takes whatever width is left, so the columns end exactly on the
            ' right border despite rounding. In the example above, 500 - 334 gives 166.
            mLarghColonne(nC) = mRettContorno.Width - SumProgLarg
            ' The percentage is recomputed so LarghColonnePerc matches the width actually used:
            ' 166 / 500 * 100 = 33.2.
            mLarghColonnePerc(nC) = mLarghColonne(nC) / mRettContorno.Width * 100
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Divide la tabella in due parti, la seconda parte si sposta nella pagina successiva
    ''' </summary>
    ''' <param name="AltMax">Altezza massima disponibile</param>
    ''' <returns>Restituisce la seconda parte già riempita con i dati della tabella originale</returns>
    Public Function DividiInDue(ByVal AltMax As Integer) As clsStampaTabella
        Dim nRighePrimaPagina As Integer
        Dim T2 As clsStampaTabella
        Try
            'Calcolo le nuove dimensioni della tabella che rimane nella prima pagina
            nRighePrimaPagina = 0
            ' The header stays with the first part, so its height comes out of the available
            ' space.
            AltMax = AltMax - mhIntestazione 'Tolgo l'altezza dell'intestazione
            ' Integer division keeps only whole rows. With AltMax 300, a 40 header and rows of 45,
            ' 260 \ 45 gives 5 rows that stay on this page.
            nRighePrimaPagina = AltMax \ mAltRighe 'Numero righe che possono stare nella pagina
            'Creo la tabella T2, oggetto della soluzione
            T2 = New clsStampaTabella(mRettContorno.Left, mRettContorno.Top, mRettContorno.Width, mRettContorno.Height,
                                      False, 0, mAltRighe, mnRighe - nRighePrimaPagina, mLarghColonnePerc, mLinee)
            'Riempio la tabella T2 con le righe che non entrano nella prima pagina 
            For iR = nRighePrimaPagina To mnRighe - 1
                For iC = 0 To mnColonne - 1
                    ' Text and formatting are copied, and row indexes restart from 0 in the new
                    ' table.
                    T2.RiempieCella(iR - nRighePrimaPagina, iC, mRighe(iR)(iC).Testo, mRighe(iR)(iC).FontSize,
                                        mRighe(iR)(iC).Bold, mRighe(iR)(iC).Italic, mRighe(iR)(iC).PosizioneTesto)
                Next
            Next
            'Rimuovo le righe che sono state inserite nella seconda tabella dalla prima
            'Aggiorno le dimensioni della tabella originaria T1
            mRighe.RemoveRange(nRighePrimaPagina, mnRighe - nRighePrimaPagina)
            mnRighe = mRighe.Count
            ' The height runs from the top, including any header, to the bottom of the last
            ' remaining row. If no row remains, only the header stays.
            If mnRighe > 0 Then
                mRettContorno.Height = mRighe(mnRighe - 1)(0).Rettangolo.Bottom - RettContorno.Top
            Else
                mRettContorno.Height = If(mbIntestazione, mhIntestazione, 0)
            End If
            DividiInDue = T2
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            DividiInDue = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Disegna sulla pagina l'oggetto tabella, compreso le linee
    ''' </summary>
    ''' <param name="Pagina">Stream della pagina di stampa</param>
    Public Sub DisegnaLaTabella(ByVal Pagina As PrintPageEventArgs)
        Dim L, T, R, B As Integer
        Dim c, ci As clsCellaStampa
        Try
            'Disegno con le linee
            If mLinee <> eLineeTabellaStampa.Nessuna Then
                ' The outline is drawn for every style except Nessuna, and SoloContorno relies on
                ' this.
                Pagina.Graphics.DrawRectangle(Pens.Black, mRettContorno)
            End If
            'Dimensioni della tabella
            L = mRettContorno.Left
            R = mRettContorno.Right
            T = mRettContorno.Top
            B = mRettContorno.Bottom
            'Disegno intestazione
            If mbIntestazione AndAlso (mLinee = eLineeTabellaStampa.IntestazioneEOrizzontali Or
                                   mLinee = eLineeTabellaStampa.IntestazioneEVerticali Or
                                   mLinee = eLineeTabellaStampa.SoloIntestazione Or
                                   mLinee = eLineeTabellaStampa.Tutte) Then
                'Cerco il rettangolo totale dell'intestazione
                c = mIntestazione(0) 'Disegno la linea che separa intesazione dalle righe 
                T = c.Rettangolo.Bottom
                B = T
                Pagina.Graphics.DrawLine(Pens.Black, L, T, R, B)
            End If
            'Disegno le linee orizzontali
            If mLinee = eLineeTabellaStampa.IntestazioneEOrizzontali Or
               mLinee = eLineeTabellaStampa.Tutte Then
                ' The loop variable is the mRiga field, so after drawing, mRiga holds the last
                ' row.
                For Each mRiga In mRighe 'Disegno le linee orizzontali delle righe
                    c = mRiga(0)
                    T = c.Rettangolo.Bottom
                    B = T
                    ' A line is drawn under every row, including the last, where it falls on the
                    ' outline's bottom when the heights match.
                    Pagina.Graphics.DrawLine(Pens.Black, L, T, R, B)
                Next
            End If
            'Disegno le linee verticali
            If mLinee = eLineeTabellaStampa.IntestazioneEVerticali Or
                mLinee = eLineeTabellaStampa.SoloVerticali Or
                mLinee = eLineeTabellaStampa.Tutte Then
                T = mRettContorno.Top
                B = mRettContorno.Bottom
                ' Dividers sit at each cell's right edge in the first row, or in the header when no
                ' row is left, and span the whole outline, header included.
                For Each ci In If(mRighe.Count > 0, mRighe(0), mIntestazione) 'Disegno le linee verticali fra le colonne basandomi sulla prima riga
                    L = ci.Rettangolo.Right
                    R = L
                    Pagina.Graphics.DrawLine(Pens.Black, L, T, R, B)
                Next
            End If
            'Stampo i valori delle celle
            If mbIntestazione Then 'Intestazione
                For Each c In mIntestazione
                    ' Empty texts are skipped, so blank cells draw nothing.
                    If c.Testo <> "" Then c.Scrive(Pagina.Graphics)
                Next
            End If
            For Each mRiga In mRighe 'Valori delle righe
                For Each ci In mRiga
                    If ci.Testo <> "" Then ci.Scrive(Pagina.Graphics)
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SetBoldCell(ByVal iR As Integer, ByVal iC As Integer, ByVal Bold As Boolean)
        Try
            ' A bad index ends up in the message box, not with the caller.
            mRighe(iR)(iC).Bold = Bold
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SetItalicCell(ByVal iR As Integer, ByVal iC As Integer, ByVal Italic As Boolean)
        Try
            mRighe(iR)(iC).Italic = Italic
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SetBoldRow(ByVal iR As Integer, ByVal Bold As Boolean)
        Try
            For iC = 0 To mnColonne - 1
                SetBoldCell(iR, iC, Bold)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SetItalicRow(ByVal iR As Integer, ByVal Italic As Boolean)
        Try
            For iC = 0 To mnColonne - 1
                SetItalicCell(iR, iC, Italic)
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SetBoldIntestazione(ByVal Bold As Boolean)
        Try
            For iC = 0 To mnColonne - 1
                mIntestazione(iC).Bold = Bold
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub RiempieCella(ByVal iR As Integer, ByVal iC As Integer, ByVal Testo As String, ByVal Fontsize As Single,
                            ByVal Bold As Boolean, ByVal Italic As Boolean, ByVal PosizioneTesto As clsAuxStampe.ePosTesto)
        Dim c As clsCellaStampa
        Try
            ' Rows past the end are ignored silently. A bad column index throws and shows the
            ' message box.
            If iR < mRighe.Count Then
                c = mRighe(iR)(iC)
                c.Bold = Bold
                c.Italic = Italic
                c.FontSize = Fontsize
                c.PosizioneTesto = PosizioneTesto
                c.Testo = Testo
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub RiempieCellaIntestazione(ByVal iC As Integer, ByVal Testo As String, ByVal Fontsize As Single,
                                        ByVal Bold As Boolean, ByVal Italic As Boolean, ByVal PosizioneTesto As clsAuxStampe.ePosTesto)
        Dim c As clsCellaStampa
        Try
            c = mIntestazione(iC)
            c.Italic = Italic
            c.Bold = Bold
            c.FontSize = Fontsize
            c.PosizioneTesto = PosizioneTesto
            c.Testo = Testo
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub RiempieRiga(ByVal iR As Integer, ByVal ParamArray Testo() As String)
        Try
            For i = 0 To Testo.Length - 1
                ' Extra texts are ignored. With fewer texts, the remaining cells keep their
                ' previous text.
                If i < mnColonne Then
                    mRighe(iR)(i).Testo = Testo(i)
                Else
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub RiempieIntestazione(ByVal ParamArray Testo() As String)
        Try
            For i = 0 To Testo.Length - 1
                If i < mnColonne Then
                    mIntestazione(i).Testo = Testo(i)
                Else
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Sposta la tabella al nuovo top
    ''' </summary>
    ''' <param name="newTop">La coordinata Y della parte TOP della tabella.</param>
    Public Sub SpostaInNuovoY(ByVal newTop As Integer)
        Dim Dy As Integer
        Dim oldTop = mRettContorno.Top
        ' For a table at 100 moved to 600, Dy is 500. Every cell and the outline shift by that
        ' amount.
        Dy = newTop - oldTop
        SpostaY(Dy)
    End Sub

    Public Sub SpostaY(ByVal Dy As Integer)
        Dim c As clsCellaStampa
        Dim lR As List(Of clsCellaStampa)
        ' Header cells move only when the table has a header, because otherwise mIntestazione is
        ' not created.
        If mbIntestazione Then
            For Each c In mIntestazione
                c.SpostaInVerticale(Dy)
            Next
        End If
        For Each lR In mRighe
            For Each c In lR
                c.SpostaInVerticale(Dy)
            Next
        Next
        ' mRettContorno is a field, so Offset changes it in place. On the RettContorno property it
        ' would change only a returned copy.
        mRettContorno.Offset(0, Dy)
    End Sub

    Public Sub AggiungeRiga()
        Try
            ' The counter is raised first so that the new row's index is mnRighe - 1.
            mnRighe += 1
            ' The new height counts the header and the rows. Eleven rows of 45 under a 40 header
            ' give 535.
            mRettContorno.Height = If(mbIntestazione, mhIntestazione, 0) + mnRighe * mAltRighe
            CreaCelleRiga(mnRighe - 1)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
