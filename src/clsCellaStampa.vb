''' <summary>
''' Holds the rectangle, font settings, text and placement of one printed cell and draws it on a
''' Graphics through the clsAuxStampe helpers. Scrive takes one of three paths. When the placement
''' is ImmagineDaFile it draws an image. When the text contains "§" it draws styled segments.
''' Otherwise it writes the text inside the rectangle. SpostaInVerticale moves the stored rectangle,
''' so calling it before Scrive changes where the cell is drawn.
''' </summary>
Public Class clsCellaStampa
    Private mRettangolo As Rectangle
    Public Property Rettangolo() As Rectangle
        Get
            Return Me.mRettangolo
        End Get
        Set(ByVal value As Rectangle)
            Me.mRettangolo = value
        End Set
    End Property

    Private mFont As Font
    Public Property Fnt() As Font
        Get
            Return Me.mFont
        End Get
        Set(ByVal value As Font)
            Me.mFont = value
        End Set
    End Property

    Private mFontSize As Single = 8.0F
    Public Property FontSize() As Single
        Get
            Return Me.mFontSize
        End Get
        Set(ByVal value As Single)
            Me.mFontSize = value
        End Set
    End Property

    Private mTesto As String = ""
    Public Property Testo() As String
        Get
            Return Me.mTesto
        End Get
        Set(ByVal value As String)
            Me.mTesto = value
        End Set
    End Property

    Private mBold As Boolean = False
    Public Property Bold() As Boolean
        Get
            Return Me.mBold
        End Get
        Set(ByVal value As Boolean)
            Me.mBold = value
        End Set
    End Property

    Private mItalic As Boolean = False
    Public Property Italic() As Boolean
        Get
            Return Me.mItalic
        End Get
        Set(ByVal value As Boolean)
            Me.mItalic = value
        End Set
    End Property

    ''' <summary>
    ''' Posizione centrata
    ''' </summary>
    Private mPosizioneTesto As clsAuxStampe.ePosTesto = clsAuxStampe.ePosTesto.Centrato
    Public Property PosizioneTesto() As clsAuxStampe.ePosTesto
        Get
            Return Me.mPosizioneTesto
        End Get
        Set(ByVal value As clsAuxStampe.ePosTesto)
            Me.mPosizioneTesto = value
        End Set
    End Property


    ''' <summary>
    ''' costruttore 
    ''' </summary>
    Public Sub New(ByVal Rettangolo As Rectangle, ByVal Fnt As Font, ByVal FontSize As Single, ByVal Testo As String, ByVal Bold As Boolean, ByVal Italic As Boolean, ByVal PosizioneTesto As clsAuxStampe.ePosTesto)

        Me.mRettangolo = Rettangolo
        Me.mFont = Fnt
        Me.mFontSize = FontSize
        Me.mTesto = Testo
        Me.mBold = Bold
        Me.mItalic = Italic
        Me.mPosizioneTesto = PosizioneTesto
    End Sub
    ''' <summary>
    ''' Leaves the field defaults: an empty rectangle, a Nothing font, size 8, empty text, neither
    ''' bold nor italic, and centred placement.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Scrive questa cella con tutti i testi
    ''' </summary>
    Public Sub Scrive(ByVal gr As Graphics)

        ' For images, the text is passed as the image argument along with the rectangle's bounds,
        ' and nothing else is drawn.
        If (Me.mPosizioneTesto = clsAuxStampe.ePosTesto.ImmagineDaFile) Then
            clsAuxStampe.DisegnaImmagine(gr, Testo, mRettangolo.Left, mRettangolo.Top, mRettangolo.Width, mRettangolo.Height)
            Exit Sub
        End If

        ' "§" starts a two-character code. The text is split into groups that are printed left to
        ' right from the rectangle's top-left corner, and the placement setting is ignored.
        If (Me.mTesto.Contains("§")) Then

            Dim i As Integer
            Dim Car2 As String
            Dim Stringa As String
            Dim CarSpeciale As New List(Of String)
            Dim ListaTesti As New List(Of String)

            'riempo le liste
            i = -1
            'per evitare che rompa per qualche carattere nascosto ?!?
            CarSpeciale.Add("§A")
            ' The "§A" seed keeps CarSpeciale(i) paired with ListaTesti(i). The group before the
            ' first "§" gets this code, which falls through to normal text.
            Stringa = ""
            ' Example: "ab§^2c" gives ListaTesti = {"ab","2c"} and CarSpeciale = {"§A","§^"}. The
            ' extra increment after a "§" skips the code's second character.
            Do While i < Me.mTesto.Length - 1
                i = i + 1
                If (Me.mTesto.Substring(i, 1) = "§") Then
                    'carattere 'speciale -> Lascio in memoria il guppo di carateri precedenti
                    ListaTesti.Add(Stringa)
                    Stringa = ""
                    ' Math.Min keeps Substring in range when "§" is the last character. The code
                    ' is then just "§", and the empty group that follows is skipped when drawing.
                    CarSpeciale.Add(Me.mTesto.Substring(i, Math.Min(2, Me.mTesto.Length - i)))
                    i = i + 1
                Else
                    Stringa = Stringa & Me.mTesto.Substring(i, 1)
                End If
            Loop
            'lasciom in memoria l'ultima stringa
            ListaTesti.Add(Stringa)

            Dim x As Single
            Dim y As Single

            x = mRettangolo.Left
            y = mRettangolo.Top
            'stampo i gruppi
            For i = 0 To ListaTesti.Count - 1
                ' Empty groups come from a leading "§" or from two codes in a row. They draw
                ' nothing but still use up an index, so the pairing stays aligned.
                If (ListaTesti(i) <> "") Then
                    'prendo il gruppo, vedo il carattere precedente e il fonto che gli è associato
                    Car2 = CarSpeciale(i)
                    ' Each helper returns the x where its text ended, so the next group continues
                    ' from there while y stays at the top. Unrecognised codes are drawn as normal
                    ' text.
                    Select Case Car2
                        Case "§^"
                            'prendo i caratteri Ansi e visualizzo gli eventuali caratteri
                            x = clsAuxStampe.ScrivetTestoApiceXY(gr, ListaTesti(i), x, y, Me.mFontSize, Me.mBold, Me.mItalic)
                        Case "§ç"
                            x = clsAuxStampe.ScrivetTestoPediceXY(gr, ListaTesti(i), x, y, Me.mFontSize, Me.mBold, Me.mItalic)
                        Case "§G"
                            x = clsAuxStampe.ScrivetTestoGrecoXY(gr, ListaTesti(i), x, y, Me.mFontSize, Me.mBold, Me.mItalic)
                        Case Else
                            x = clsAuxStampe.ScrivetTestoNormaleXY(gr, ListaTesti(i), x, y, Me.mFontSize, Me.mBold, Me.mItalic)
                    End Select
                End If
            Next i
            Exit Sub
        End If
        ' Plain text is laid out inside the rectangle according to PosizioneTesto, with an empty
        ' string as the fourth argument.
        clsAuxStampe.ScriveTxtRettangolo(gr, mRettangolo, mTesto, "", Me.mPosizioneTesto, Me.mBold, Me.mItalic, mFontSize)
    End Sub

    ''' <summary>
    ''' sposta in verticale
    ''' </summary>
    Public Sub SpostaInVerticale(ByVal Dy As Integer)
        ' Rectangle is a structure, so Offset is called on the field itself to change the stored
        ' value. Only the vertical position moves, and a positive Dy moves the cell down.
        mRettangolo.Offset(0, Dy)
    End Sub


End Class
