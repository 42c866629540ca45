' Helpers that draw text and images onto a GDI+ Graphics surface for printed pages, plus a wrapper
' that sets the Windows default printer and a converter from millimetres to hundredths of an inch.
' ScriveTxtRettangolo is the main entry point: depending on the ePosTesto value it shortens text
' with TroncaTesto or TroncaFile, shrinks the font with RiduceFont, or hands off to
' ScriveTxtMultilineaRettangolo, which wraps lines through SpezzaTesto and SpezzaParola.
' SetTxtMultilineaRettangolo does the same wrapping but returns the laid-out lines as
' clsCellaStampa objects instead of drawing them. The XY writers each draw one run at a point and
' return the X where the next run should start, so normal, superscript, subscript and Symbol-font
' runs can be chained on one line. Errors are shown in a message box and a fallback value is
' returned instead of rethrowing, and no state is kept between calls.
Option Strict Off
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Collections.Generic

Public Class clsAuxStampe

    ''' <summary>
    ''' Bound to the ANSI export of winspool.drv; the Win32 function returns nonzero on success and
    ''' zero on failure, so callers test the Integer against 0.
    ''' </summary>
    Public Declare Ansi Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Integer

    ''' <summary>
    ''' Returns the API result directly; an exception raised by the call is reported and mapped to
    ''' 0, the same value the API uses for failure.
    ''' </summary>
    Public Shared Function ImpostaStampanteDiDefault(ByVal NomeStampante As String) As Integer
        Try
            Return SetDefaultPrinter(NomeStampante)
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' A newly constructed PrinterSettings is bound to the system default printer, so its
    ''' PrinterName is the current default; nothing is printed or changed.
    ''' </summary>
    Public Shared Function GetDefaultPrinter() As String
        Dim pd As New System.Drawing.Printing.PrinterSettings

        Return pd.PrinterName
    End Function

    ''' <summary>
    ''' Converts millimetres to hundredths of an inch, the unit .NET printing uses for page bounds
    ''' and margins, so 25.4 mm gives 100. With Option Strict Off the Double result is rounded to
    ''' Integer on return, so 10 mm gives 39.37 and returns 39.
    ''' </summary>
    Public Shared Function ConvDaMM(ByVal valMM As Double) As Integer
        Return valMM / 0.254
    End Function

    ''' <summary>
    ''' Layout modes read by ScriveTxtRettangolo. The FontRidotto members shrink the font to fit
    ''' instead of cutting the text, TipoFile shortens a path in the middle, and Multilinea wraps.
    ''' Any mode that its alignment branches do not match is drawn left-aligned.
    ''' </summary>
    Public Enum ePosTesto
        AllineatoASx
        AllineatoADx
        Centrato
        Troncato
        TipoFile
        FontRidottoASx
        FontRidottoADx
        FontRidottoCentrato
        Multilinea
        ImmagineDaFile
    End Enum

    ''' <summary>
    ''' Cuts characters off the end, one at a time, until the measured width fits, and adds no
    ''' ellipsis. Widths are compared after rounding to Integer, so text up to half a unit too wide
    ''' is accepted. A zero or negative width returns an empty string, and so does a text that never
    ''' fits.
    ''' </summary>
    Public Shared Function TroncaTesto(ByVal Txt As String, ByVal gr As Graphics, ByVal fnt As Font, ByVal width As Single) As String
        Try
            Dim sf As SizeF
            If width <= 0 Then Return ""
            sf = gr.MeasureString(Txt, fnt)
            Do While CInt(sf.Width) > CInt(width)
                Txt = Txt.Remove(Txt.Length - 1, 1)
                If Txt.Length = 0 Then Exit Do
                sf = gr.MeasureString(Txt, fnt)
            Loop
            Return Txt
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Tries sizes 0.1 point smaller each time until the text fits the width or the size drops to
    ''' 0.1, disposing each rejected font. The returned Font is new and belongs to the caller. On an
    ''' exception the original fnt0 is returned instead, so the caller cannot assume it got a
    ''' separate instance.
    ''' </summary>
    Public Shared Function RiduceFont(ByVal Txt As String, ByVal gr As Graphics, ByVal fnt0 As Font, ByVal width As Single) As Font
        Try
            Dim s As Single = fnt0.Size
            Dim fnt As String = fnt0.Name
            Dim FontNew As Font = New Font(fnt, s)
            ' And, unlike AndAlso, evaluates both sides, so the measurement still runs when the
            ' size guard is already false.
            While gr.MeasureString(Txt, FontNew).Width > width And s > 0.1
                s -= 0.1F
                FontNew.Dispose()
                FontNew = New Font(fnt, s)
            End While
            Return FontNew
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return fnt0
        End Try
    End Function

    ''' <summary>
    ''' Shortens a Windows path by dropping characters from the start of its directory part and
    ''' putting "..." after the first three characters, keeping the file name whole. Example:
    ''' C:\Dati\Progetti\file.txt splits into C:\, Dati\Progetti and \file.txt, and the first step
    ''' gives C:\...ati\Progetti\file.txt. If the directory part empties, the loop stops at
    ''' C:\...\file.txt even when that is still too wide. A text that already fits is returned
    ''' without dots.
    ''' </summary>
    Public Shared Function TroncaFile(ByVal Txt As String, ByVal gr As Graphics, ByVal fnt As Font, ByVal width As Single) As String
        Try
            Dim sf As SizeF
            If width <= 0 Then Return ""
            Dim i As Integer = Txt.LastIndexOf("\")
            ' When the last backslash is at index 3 or earlier, as in C:\file.txt, there is no
            ' directory to shorten, so the text is returned as is. The same happens for text with
            ' no backslash, where the index is -1.
            If i <= 3 Then Return Txt
            Dim TxtDrive As String = Txt.Substring(0, 3)
            Dim TxtNomeFile As String = Txt.Substring(i)
            Dim TxtDirectory As String = Txt.Substring(3, i - 3)
            sf = gr.MeasureString(Txt, fnt)
            Do While sf.Width > width
                TxtDirectory = TxtDirectory.Remove(0, 1)
                Txt = TxtDrive & "..." & TxtDirectory & TxtNomeFile
                If TxtDirectory.Length = 0 Then Exit Do
                sf = gr.MeasureString(Txt, fnt)
            Loop
            Return Txt
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Draws one or two lines of black text in Rett. Text wider than the rectangle is either cut,
    ''' with TroncaTesto or TroncaFile applied to both lines, or drawn in a smaller font chosen from
    ''' Testo alone, which Testo2 then shares. An empty Testo draws nothing even when Testo2 is set.
    ''' </summary>
    Public Shared Sub ScriveTxtRettangolo(ByVal gr As Graphics, ByVal Rett As Rectangle, ByVal Testo As String, ByVal Testo2 As String, ByVal Posizione As ePosTesto, ByVal Bold As Boolean, ByVal Italic As Boolean, ByVal FontSize As Single)
        If Testo = "" Then Exit Sub
        Try
            If Posizione = ePosTesto.Multilinea Then
                ' Multilinea ignores Testo2 and Italic and uses the wrapping routine; the
                ' rectangle that routine returns is discarded here.
                ScriveTxtMultilineaRettangolo(gr, Rett, Testo, Bold, FontSize)
                Exit Sub
            End If
            Dim fnt As String
            Dim FontStile As FontStyle
            Dim fntNormale As Font
            Dim sf As SizeF
            Dim Width, Height As Single
            Dim X, Y As Single

            FontStile = FontStyle.Regular
            ' FontStyle members are distinct bit flags, so adding them gives the same result as
            ' Or.
            If Bold Then FontStile += FontStyle.Bold
            If Italic Then FontStile += FontStyle.Italic

            fnt = "Microsoft Sans Serif"

            If Not Posizione = ePosTesto.FontRidottoADx And Not Posizione = ePosTesto.FontRidottoASx And Not Posizione = ePosTesto.FontRidottoCentrato Then
                fntNormale = New Font(fnt, FontSize, FontStile)
                If Posizione = ePosTesto.TipoFile Then
                    Testo = TroncaFile(Testo, gr, fntNormale, Rett.Width)
                    If Not Testo2 = "" Then Testo2 = TroncaFile(Testo2, gr, fntNormale, Rett.Width)
                Else
                    Testo = TroncaTesto(Testo, gr, fntNormale, Rett.Width)
                    If Not Testo2 = "" Then Testo2 = TroncaTesto(Testo2, gr, fntNormale, Rett.Width)
                End If
            Else
                Dim f As New Font(fnt, FontSize, FontStile)
                fntNormale = RiduceFont(Testo, gr, f, Rett.Width)
            End If
            ' Only Testo is measured; the X and the line height used in the two-line case both
            ' come from it.
            sf = gr.MeasureString(Testo, fntNormale)
            Width = sf.Width
            Height = sf.Height

            Dim sfrm As New System.Drawing.StringFormat
            sfrm.Alignment = StringAlignment.Near
            sfrm.LineAlignment = StringAlignment.Center

            If Posizione = ePosTesto.AllineatoASx Or Posizione = ePosTesto.FontRidottoASx Or Posizione = ePosTesto.TipoFile Or Posizione = ePosTesto.Troncato Then
                X = Rett.Left
            ElseIf Posizione = ePosTesto.AllineatoADx Or Posizione = ePosTesto.FontRidottoADx Then
                ' Right edge minus the measured width, rounded to Integer. X matters only when two
                ' lines are drawn, because a single line is placed by the StringFormat alignment
                ' inside Rett.
                X = Rett.Right - CInt(Width)
                sfrm.Alignment = StringAlignment.Far
            ElseIf Posizione = ePosTesto.Centrato Or Posizione = ePosTesto.FontRidottoCentrato Then
                X = Rett.Left + (Rett.Width - Width) / 2
                sfrm.Alignment = StringAlignment.Center

            Else
                X = Rett.Left
            End If

            If Testo2 = "" Then
                gr.DrawString(Testo, fntNormale, Brushes.Black, Rett, sfrm)
            Else
                ' Centres the two-line block vertically using twice the first line's height. With
                ' Top 100, Height 50 and a line height of 15, the first line starts at 110 and the
                ' second at 125. Both lines start at the same X, so the second line is positioned
                ' by the first line's width, not its own.
                Y = Rett.Top + (Rett.Height - 2 * Height) / 2
                gr.DrawString(Testo, fntNormale, Brushes.Black, X, Y)
                Y += Height
                gr.DrawString(Testo2, fntNormale, Brushes.Black, X, Y)
            End If

        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps Testo to Rett.Width and draws each line left-aligned, stacked down from Rett's
    ''' top-left corner, with every line given the height of the tallest one and no clipping to
    ''' Rett.Height. Returns the area used: the same origin, a width of at least Rett.Width, and a
    ''' height from Rett.Y to the bottom of the last line, so three 14-unit lines give 42. On an
    ''' exception Rett is returned unchanged.
    ''' </summary>
    Public Shared Function ScriveTxtMultilineaRettangolo(ByVal gr As Graphics, ByVal Rett As Rectangle, ByVal Testo As String, ByVal Bold As Boolean, ByVal FontSize As Single) As Rectangle
        Try
            Dim TestoArray() As String
            Dim FntNrm As Font
            Dim sfrm As System.Drawing.StringFormat
            Dim Width, Height, W, H As Integer
            Dim fnt As String
            Dim sz As SizeF
            Dim i, j As Integer
            Dim RC, RetAux As Rectangle
            Dim APt As Point


            fnt = "Microsoft Sans Serif"
            If Bold Then FntNrm = New Font(fnt, FontSize, FontStyle.Bold) Else FntNrm = New Font(fnt, FontSize)

            TestoArray = SpezzaTesto(gr, FntNrm, Testo, Rett.Width)
            Width = 0
            Height = 0
            j = TestoArray.Length
            For Each st As String In TestoArray
                sz = gr.MeasureString(st, FntNrm)
                ' W and H are Integers, so the measured sizes are rounded here.
                W = sz.Width
                H = sz.Height

                Width = Math.Max(Width, W)
                Height = Math.Max(Height, H)
            Next
            APt = Rett.Location
            sfrm = New System.Drawing.StringFormat
            sfrm.Alignment = StringAlignment.Near
            sfrm.LineAlignment = StringAlignment.Center

            For i = 0 To j - 1
                RC.Location = APt
                RC.Width = Width + 10
                RC.Height = Height
                gr.DrawString(TestoArray(i), FntNrm, Brushes.Black, RC, sfrm)
                ' The next line starts at the bottom of this one, so lines are spaced by the
                ' common height.
                APt.Y = RC.Bottom
            Next
            RetAux.X = Rett.X
            RetAux.Y = Rett.Y
            If Rett.Width > Width Then
                RetAux.Width = Rett.Width
            Else
                RetAux.Width = Width
            End If

            RetAux.Height = RC.Bottom - Rett.Y
            Return RetAux
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
        Return Rett
    End Function


    ''' <summary>
    ''' Does the same wrapping and stacking as ScriveTxtMultilineaRettangolo but draws nothing: each
    ''' line becomes a left-aligned clsCellaStampa whose rectangle the caller can draw later. All
    ''' cells reference the same Font instance. If an exception occurs, the cells built so far are
    ''' returned, possibly still without rectangles.
    ''' </summary>
    Public Shared Function SetTxtMultilineaRettangolo(ByVal gr As Graphics, ByVal Rett As Rectangle, ByVal Testo As String, ByVal Bold As Boolean, ByVal FontSize As Single) As List(Of clsCellaStampa)
        Dim LstCelle As New List(Of clsCellaStampa)
        Try
            Dim TestoArray() As String
            Dim FntNrm As Font
            Dim sfrm As System.Drawing.StringFormat
            Dim Width, Height, W, H As Integer
            Dim fnt As String
            Dim sz As SizeF
            Dim i, j As Integer
            Dim RC As Rectangle
            Dim APt As Point

            fnt = "Microsoft Sans Serif"
            If Bold Then FntNrm = New Font(fnt, FontSize, FontStyle.Bold) Else FntNrm = New Font(fnt, FontSize)

            TestoArray = SpezzaTesto(gr, FntNrm, Testo, Rett.Width)
            Width = 0
            Height = 0
            j = TestoArray.Length
            For Each st As String In TestoArray
                sz = gr.MeasureString(st, FntNrm)
                W = sz.Width
                H = sz.Height
                Width = Math.Max(Width, W)
                Height = Math.Max(Height, H)

                Dim Cella As New clsCellaStampa
                Cella.PosizioneTesto = ePosTesto.AllineatoASx
                Cella.Bold = Bold
                Cella.Fnt = FntNrm
                Cella.FontSize = FontSize
                Cella.Testo = st
                LstCelle.Add(Cella)
            Next
            ' Unlike the drawing version, the cell width is at least Rett.Width and gets no extra
            ' margin.
            If Width < Rett.Width Then Width = Rett.Width

            APt = Rett.Location
            sfrm = New System.Drawing.StringFormat
            sfrm.Alignment = StringAlignment.Near
            sfrm.LineAlignment = StringAlignment.Center

            ' Rectangles are assigned in a second pass because the common height is known only
            ' after every line has been measured.
            For i = 0 To j - 1
                RC.Location = APt
                RC.Width = Width
                RC.Height = Height
                LstCelle.Item(i).Rettangolo = RC
                APt.Y = RC.Bottom
            Next
            Return LstCelle
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
        Return LstCelle
    End Function
    ''' <summary>
    ''' Splits Testo at CRLF into paragraphs, then word-wraps each one to Width. A paragraph that
    ''' fits is kept whole with a trailing space appended. Otherwise words are added while they fit,
    ''' and a word wider than Width is cut into pieces by SpezzaParola. Lines gather in a 100-slot
    ''' array that is trimmed to the number used, and an empty Testo yields one line holding a
    ''' single space.
    ''' </summary>
    Public Shared Function SpezzaTesto(ByVal gr As Graphics, ByVal FontNormale As Font, ByVal Testo As String, Width As Integer) As String()
        Dim MaxRighe As Integer = 100
        Dim Indice As Integer = -1
        Dim ElencoRighe() As String = {}


        Try
            Array.Resize(ElencoRighe, MaxRighe)
            Dim Righe() As String = Split(Testo, vbCrLf)

            For Each riga As String In Righe

                Dim SZ As SizeF = gr.MeasureString(riga, FontNormale)
                Dim L As Integer = SZ.Width
                Dim H As Integer = SZ.Height
                If L <= Width Then
                    Indice += 1
                    ElencoRighe(Indice) = riga & " "
                Else
                    ' Example, with room for "uno due" but not "uno due tre": uno fits, then uno
                    ' due fits, then adding tre overflows. So "uno due" is emitted and tre starts
                    ' the next line, which is emitted after the loop. Wrapped lines get no
                    ' trailing space.
                    Dim Parole() As String = Split(riga, " ")
                    Dim RigaNormale As String = ""
                    Dim RigaAttuale As String = ""
                    For i = 0 To Parole.Length - 1
                        If RigaAttuale <> "" Then
                            RigaAttuale += " "
                        End If
                        RigaAttuale += Parole(i)
                        SZ = gr.MeasureString(RigaAttuale, FontNormale)
                        L = SZ.Width
                        If L > Width Then
                            ' A first word that is too wide leaves no line before it.
                            If RigaNormale <> "" Then
                                Indice += 1
                                ElencoRighe(Indice) = RigaNormale
                            End If
                            RigaAttuale = Parole(i)
                            SZ = gr.MeasureString(RigaAttuale, FontNormale)
                            L = SZ.Width
                            ' For a non-negative Width this ends, because SpezzaParola returns an
                            ' empty remainder when not even one character fits, and an empty
                            ' string measures zero wide.
                            Do While L > Width
                                Dim Parola1 As String = ""
                                Dim Parola2 As String = ""
                                SpezzaParola(gr, FontNormale, RigaAttuale, Width, Parola1, Parola2)
                                Indice += 1
                                ElencoRighe(Indice) = Parola1
                                RigaAttuale = Parola2
                                SZ = gr.MeasureString(RigaAttuale, FontNormale)
                                L = SZ.Width
                            Loop
                            ' The last piece of a split word stays open as the current line, so
                            ' the following words are appended to it.
                            RigaNormale = RigaAttuale
                        Else
                            RigaNormale = RigaAttuale
                        End If
                        If Indice >= MaxRighe Then Exit For
                    Next
                    If RigaNormale <> "" Then
                        Indice += 1
                        ElencoRighe(Indice) = RigaNormale
                    End If
                End If
                If Indice >= MaxRighe Then Exit For
            Next
            ' Indice is the index of the last line written, so Indice + 1 is the number of lines
            ' filled.
            Array.Resize(ElencoRighe, Indice + 1)
            Return ElencoRighe
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
        Return ElencoRighe
    End Function

    ''' <summary>
    ''' Finds the longest prefix of Testo that fits Width, trying lengths from the whole text down
    ''' to one character, and returns it in Parola1 with the rest in Parola2. If not even one
    ''' character fits, Parola1 is the whole text and Parola2 is empty.
    ''' </summary>
    Public Shared Sub SpezzaParola(ByVal gr As Graphics, ByVal FontNormale As Font, ByVal Testo As String, Width As Integer, ByRef Parola1 As String, ByRef Parola2 As String)
        Dim i As Integer
        Try
            Parola1 = Testo
            Parola2 = ""
            For i = Testo.Length To 1 Step -1
                Dim SZ As SizeF = gr.MeasureString(Testo.Substring(0, i), FontNormale)
                Dim L As Integer = SZ.Width
                If L <= Width Then
                    Parola1 = Testo.Substring(0, i)
                    Parola2 = Testo.Substring(i)
                    Exit For
                End If
            Next
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a superscript run at three quarters of FontSize, raised by 15% of the height of an "A"
    ''' in the full-size font. Returns X plus the run's width so the caller can continue from there.
    ''' Example: FontSize 12 draws at 9 points, and if the A measures 18 high, Y moves up 2.7. Empty
    ''' text or an error returns X unchanged.
    ''' </summary>
    Public Shared Function ScrivetTestoApiceXY(ByVal gr As Graphics, ByVal Testo As String, ByVal X As Single, ByVal Y As Single, ByVal FontSize As Single, ByVal Bold As Boolean, ByVal Italic As Boolean) As Single
        If Testo = "" Then Return X
        Try
            Dim fnt As String
            Dim FontStile As FontStyle
            Dim fntNormale, fntPiccolo As Font
            Dim sf As SizeF
            Dim w, Size, H As Single

            FontStile = FontStyle.Regular
            If Bold Then FontStile += FontStyle.Bold
            If Italic Then FontStile += FontStyle.Italic

            fnt = "Microsoft Sans Serif"

            Size = FontSize * 0.75
            fntPiccolo = New Font(fnt, Size, FontStile)
            fntNormale = New Font(fnt, FontSize, FontStile)
            sf = gr.MeasureString("A", fntNormale)
            H = sf.Height
            sf = gr.MeasureString(Testo, fntPiccolo)
            w = sf.Width
            Y -= 0.15 * H
            gr.DrawString(Testo, fntPiccolo, Brushes.Black, X, Y)
            Return X + w
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return X
        End Try
    End Function

    ''' <summary>
    ''' Subscript counterpart of ScrivetTestoApiceXY: it uses the same 75% font but lowers the run
    ''' by half the full-size height, so with an 18-unit A the run drops 9 units.
    ''' </summary>
    Public Shared Function ScrivetTestoPediceXY(ByVal gr As Graphics, ByVal Testo As String, ByVal X As Single, ByVal Y As Single, ByVal FontSize As Single, ByVal Bold As Boolean, ByVal Italic As Boolean) As Single
        If Testo = "" Then Return X
        Try
            Dim fnt As String
            Dim FontStile As FontStyle
            Dim fntNormale, fntPiccolo As Font
            Dim sf As SizeF
            Dim w, Size, H As Single

            FontStile = FontStyle.Regular
            If Bold Then FontStile += FontStyle.Bold
            If Italic Then FontStile += FontStyle.Italic

            fnt = "Microsoft Sans Serif"

            Size = FontSize * 0.75
            fntPiccolo = New Font(fnt, Size, FontStile)
            fntNormale = New Font(fnt, FontSize, FontStile)
            sf = gr.MeasureString("A", fntNormale)
            H = sf.Height
            sf = gr.MeasureString(Testo, fntPiccolo)
            w = sf.Width
            Y += 0.5 * H
            gr.DrawString(Testo, fntPiccolo, Brushes.Black, X, Y)
            Return X + w
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return X
        End Try
    End Function

    ''' <summary>
    ''' Draws a full-size run at X, Y and returns the X after it. The width comes from
    ''' MeasureString, which includes some padding, so chained runs get a small gap.
    ''' </summary>
    Public Shared Function ScrivetTestoNormaleXY(ByVal gr As Graphics, ByVal Testo As String, ByVal X As Single, ByVal Y As Single, ByVal FontSize As Single, ByVal Bold As Boolean, ByVal Italic As Boolean) As Single
        If Testo = "" Then Return X
        Try
            Dim fnt As String
            Dim FontStile As FontStyle
            Dim fntNormale As Font
            Dim sf As SizeF
            Dim w As Single

            FontStile = FontStyle.Regular
            If Bold Then FontStile += FontStyle.Bold
            If Italic Then FontStile += FontStyle.Italic

            fnt = "Microsoft Sans Serif"

            fntNormale = New Font(fnt, FontSize, FontStile)
            sf = gr.MeasureString(Testo, fntNormale)
            w = sf.Width
            gr.DrawString(Testo, fntNormale, Brushes.Black, X, Y)
            Return X + w
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return X
        End Try

    End Function

    ''' <summary>
    ''' Same as ScrivetTestoNormaleXY but in the Symbol font, whose glyphs for Latin letters are
    ''' Greek, so "a" is drawn as alpha.
    ''' </summary>
    Public Shared Function ScrivetTestoGrecoXY(ByVal gr As Graphics, ByVal Testo As String, ByVal X As Single, ByVal Y As Single, ByVal FontSize As Single, ByVal Bold As Boolean, ByVal Italic As Boolean) As Single
        If Testo = "" Then Return X
        Try
            Dim fnt As String
            Dim FontStile As FontStyle
            Dim fntNormale As Font
            Dim sf As SizeF
            Dim w As Single

            FontStile = FontStyle.Regular
            If Bold Then FontStile += FontStyle.Bold
            If Italic Then FontStile += FontStyle.Italic

            fnt = "Symbol"

            fntNormale = New Font(fnt, FontSize, FontStile)
            sf = gr.MeasureString(Testo, fntNormale)
            w = sf.Width
            gr.DrawString(Testo, fntNormale, Brushes.Black, X, Y)
            Return X + w
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
            Return X
        End Try

    End Function

    ''' <summary>
    ''' Loads the image file, stretches it to the given box regardless of its aspect ratio, and
    ''' disposes it. A missing or unreadable file makes FromFile throw; the error is reported in a
    ''' message box and nothing is drawn.
    ''' </summary>
    Public Shared Sub DisegnaImmagine(ByVal gr As Graphics, FileImmagini As String, iX As Integer, iY As Integer, iWidth As Integer, iHeight As Integer)
        Try
            Dim Immagine As Image = System.Drawing.Image.FromFile(FileImmagini)
            If Not Immagine Is Nothing Then
                gr.DrawImage(Immagine, CSng(iX), CSng(iY), CSng(iWidth), CSng(iHeight))
                ' Released at once, so the file is not left locked.
                Immagine.Dispose()
            End If
        Catch ex As System.Exception
            MsgBox(ex.ToString(), MsgBoxStyle.Critical)
        End Try
    End Sub

End Class
