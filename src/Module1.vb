''' <summary>
''' Holds the project's shared state as module fields, computes from it forces, stresses and natural
''' frequencies for a bar arrangement of one or more parallel conductors, and saves and loads that
''' state in a binary project file. calcIcc drives the calculation, and each step reads inputs and
''' earlier results from the module fields. So calcas must run before calcfs, calcz before calcfreq,
''' and calcfm, calcfs, calcz and calcfreq all before calc_V and calcsigma. fig1_icc reads a curve
''' table from the database through gcDb and interpolates it through fintpl2, fintpl1 and fintplin.
''' SalvaProgetto and Leggi write and read the same fields in the same order, as length-prefixed
''' strings after a fixed header.
''' </summary>
Module Module1
    ''' <summary>
    ''' gsFicor is the path that SalvaProgetto and Leggi open; gRevExe is stored right after the
    ''' file header and the Integer placeholder.
    ''' </summary>
    Public gsIntestazione, gsFicor, gRevExe As String 'nella revExe va un codice nome della revez programma e il num della rev
    Public g_Cliente, g_Impianto As String, g_Studiot, g_Quadro As String 'nomi degli elementi del progetto

    ' dati del progetto
    Public gsDataOrdine As String, gsRifOrdine As String, gsCommessa As String, gsNote As String

    ' dati iniziali
    Public gimat As Integer, gSy As Single, gfreq As Single, gI_k As Single, gI_p As Single, gtrifase As Boolean, glargh As Single, galt As Single
    ''' <summary>
    ''' gSiglaSbar is declared as Object, but it is saved through CStr and read back as a String.
    ''' </summary>
    Public gSiglaSbar As Object, gFrotts As Single, gafasi As Single, gLsupp As Single, gncond As Integer, gls As Single
    ' dati interni
    Public gasparz As Single, gd1 As Single, gd2 As Single, gZmod As Single, gZsmod As Single, gvertor As Boolean, gMominerzJ As Single, gMominerzJs As Single, gEmod As Single
    ''' <summary>
    ''' gtiposupp picks coefficients by the values 1 to 5 in calcsigma and calcfreq, gkdist picks
    ''' them by 0 to 6 in calc_c, and gdistanziat and girrigid are only compared with 0 and 1.
    ''' </summary>
    Public gtiposupp As Integer, gdistanziat As Integer, girrigid As Integer, gkdist As Integer, gemmez As Single, gfreqc As Single, gfreqcs As Single, gFm As Single
    Public gfs As Single, gSigmam As Single, gSigmas As Single, gFd1 As Single, gFd2 As Single


    'per gest documenti
    Public g_Salvato As Boolean

    ''' <summary>
    ''' fig1_icc queries through this object, so it must be set before calcIcc runs.
    ''' </summary>
    Public gcDb As clsDb
    Public gsNomeDb As String    ' può diventare attrib del progetto

    Public Sub calcIcc()
        ' With both flags at 1, the sub-span is cleared, and calcfs or calcfreq then replaces a
        ' zero gls with gLsupp. For example, gLsupp = 800 leaves gls = 800 after the run.
        If gdistanziat = 1 And girrigid = 1 Then gls = 0

        calcas()
        calcfm()
        calcfs()
        calcz()
        calcfreq()

        Dim VF, Vr, Vrs, VSigma, Vsigmas As Single
        ' calc_V fills all five factors ByRef from gfreqc, gfreqcs and gI_k, so it must follow
        ' calcfreq.
        calc_V(VF, Vsigmas, Vrs, Vr, VSigma)

        calcsigma(VF, Vsigmas, Vrs, Vr, VSigma)
    End Sub

    ''' <summary>
    ''' Sets gasparz in mm from the center distances between the first conductor and each other one
    ''' (d1+a, 2d1+2a, or 2d1+3a+d2), each divided into the factor read from fig1_icc, and then
    ''' takes the reciprocal. For example, a = 10 mm, d1 = 10 mm and two conductors give galzu =
    ''' 0.02 m and d = 2, so gasparz = 1000 / (k / 0.02) = 20 / k mm.
    ''' </summary>
    Public Sub calcas()

        Dim f As Single
        Dim d, galzu, a, asse As Single
        ' Indexed by conductor number 2 to 4; index 0 and 1 are not used.
        Dim vetf(4) As Single
        Dim i As Integer
        f = galt / 1000
        a = glargh / 1000
        ' The height-to-width ratio is the x value looked up in the table; d, the distance in
        ' widths, selects the curve.
        asse = f / a
        If gncond <= 1 Then
            gasparz = 1
        Else
            gasparz = 0
            For i = 2 To gncond
                If i = 2 Then
                    galzu = gd1 / 1000 + a
                ElseIf i = 3 Then
                    galzu = 2 * gd1 / 1000 + 2 * a
                Else
                    ' From the fourth conductor on, the distance also spans the middle gap gd2.
                    galzu = 2 * gd1 / 1000 + 3 * a + gd2 / 1000
                End If
                d = galzu / a
                vetf(i) = fig1_icc(d, asse)
                gasparz = gasparz + vetf(i) / galzu
            Next i
            ' Turns the summed k over distance, in 1/m, back into a spacing in mm.
            gasparz = 1000 / gasparz
        End If
    End Sub

    ''' <summary>
    ''' Reads table FIG1ICC twice, because an OleDbDataReader is forward-only: the first pass counts
    ''' rows to size the arrays, and the second loads them. The values read before the first Read
    ''' become the curve parameters (ydata), and each later record gives an x in column 0 and one
    ''' value per curve. It then interpolates with x = bd and curve parameter = ad.
    ''' </summary>
    Public Function fig1_icc(ByVal ad As Single, ByVal bd As Single) As Single
        Dim scol As Boolean
        Dim ndati As Integer, ncurv As Integer
        Dim cdata(-1, -1) As Single, xdata(-1) As Single, ydata(-1) As Single
        Dim vet() As Single

        If (scol = False) Then
            Dim rs As System.Data.OleDb.OleDbDataReader
            rs = gcDb.GetInsiemeEPrimoRecord("SELECT * FROM FIG1ICC")
            Dim i, k As Integer
            ndati = 0
            ' Column 0 holds x, so only the remaining columns count as curves.
            ncurv = rs.FieldCount - 1

            'Get the number of rows
            While rs.Read
                ndati = ndati + 1
            End While

            'Set array sizes
            ReDim xdata(ndati)
            ' Arrays are used from index 1; row and column 0 of cdata stay unused.
            ReDim cdata(ndati, ncurv)
            ReDim ydata(ncurv)
            ReDim vet(ncurv + 1)

            rs.Close()
            rs = gcDb.GetInsiemeEPrimoRecord("SELECT * FROM FIG1ICC")

            'legge prima riga dei valori Y che definiscono le cureve
            For i = 1 To rs.FieldCount - 1
                ydata(i) = rs.GetValue(i)
            Next

            k = 0
            While rs.Read
                'Read through the database and load the arrays
                k = k + 1
                xdata(k) = rs.GetValue(0)
                For i = 1 To rs.FieldCount - 1
                    cdata(k, i) = rs.GetValue(i)
                Next
            End While
            rs.Close()
            scol = True
        End If
        '----------------

        ' questa  in pratica è dimens su X e dim su Y del grafo
        fig1_icc = fintpl2(ndati, ncurv, xdata, ydata, cdata, bd, ad)
    End Function

    ''' <summary>
    ''' Picks the first curve whose parameter is strictly greater than cs, so the curv values must
    ''' be ascending. Below the first parameter it uses curve 1, and at or above the last it uses
    ''' the last curve, without extrapolating. Otherwise it interpolates along x on the two
    ''' bracketing curves and then linearly between them by cs. Example: curv = {1, 2, 4} and cs = 3
    ''' give iscur1 = 3, a blend of curves 2 and 3 with weight (3-2)/(4-2) = 0.5. With cs = 2
    ''' exactly, the result equals curve 2.
    ''' </summary>
    Public Function fintpl2(ByVal nx As Integer, ByVal ncurv As Integer, ByVal x() As Single, ByVal curv() As Single, ByVal y(,) As Single, ByVal Xs As Single, ByVal cs As Single) As Single
        Dim iscur1, i As Integer
        Dim y1(), y2() As Single
        Dim ys1, ys2 As Single
        iscur1 = 0
        For i = 1 To ncurv
            If cs < curv(i) Then
                iscur1 = i
                Exit For
            End If
        Next

        If iscur1 = 0 Then
            ReDim y1(nx)
            For i = 1 To nx
                y1(i) = y(i, ncurv)
            Next
            fintpl2 = fintpl1(nx, x, y1, Xs)
        ElseIf iscur1 = 1 Then
            ReDim y1(nx)
            For i = 1 To nx
                y1(i) = y(i, 1)
            Next
            fintpl2 = fintpl1(nx, x, y1, Xs)
        Else
            ReDim y1(nx), y2(nx)
            For i = 1 To nx
                y1(i) = y(i, iscur1 - 1)
                y2(i) = y(i, iscur1)
            Next
            ys1 = fintpl1(nx, x, y1, Xs)
            ys2 = fintpl1(nx, x, y2, Xs)
            fintpl2 = fintplin(curv(iscur1 - 1), ys1, curv(iscur1), ys2, cs)
        End If
    End Function
    '
    Public Function fintpl1(ByVal n As Integer, ByVal x() As Single, ByVal y() As Single, ByVal Xs As Single) As Single
        ' Same bracketing rule on x, which must be ascending. Xs below x(1) returns y(1), Xs at or
        ' above x(n) returns y(n), and otherwise it interpolates between points ia-1 and ia. For
        ' example, x = {1, 2, 3} and Xs = 2.5 use points 2 and 3.
        Dim i, ia As Integer
        ia = 0
        For i = 1 To n
            If Xs < x(i) Then
                ia = i
                Exit For
            End If
        Next

        If ia = 0 Then
            fintpl1 = y(n)
        ElseIf ia = 1 Then
            fintpl1 = y(1)
        Else
            fintpl1 = fintplin(x(ia - 1), y(ia - 1), x(ia), y(ia), Xs)
        End If
    End Function
    '
    Public Function fintplin(ByVal X1 As Single, ByVal y1 As Single, ByVal X2 As Single, ByVal Y2 As Single, ByVal x As Single) As Single
        ' Coincident x values return 1e12 instead of dividing by zero; otherwise the straight line
        ' through both points is evaluated, also outside them.
        Const eps As Double = 0.000000000001
        If Math.Abs(X2 - X1) < eps Then
            fintplin = 1000000000000.0#
        Else
            fintplin = y1 + (x - X1) * (Y2 - y1) / (X2 - X1)
        End If
    End Function

    ''' <summary>
    ''' Main-span force grows with the square of the peak current in kA, times span over phase
    ''' spacing; zero spacing yields 0 instead of dividing by zero. Example: gI_p = 50000, gLsupp =
    ''' 1000 and gafasi = 100 give 0.2*2500*1000/100 = 5000, or 4350 with the three-phase 0.87.
    ''' </summary>
    Public Sub calcfm()
        If gafasi = 0 Then
            gFm = 0
        Else
            If gtrifase Then
                gFm = 0.2 * (gI_p / 1000) ^ 2 * gLsupp / gafasi * 0.87
            Else
                gFm = 0.2 * (gI_p / 1000) ^ 2 * gLsupp / gafasi
            End If
        End If
    End Sub
    'calcola i momemti di ineria ed il modulo di resistenza
    Sub calcz()

        ' h is the dimension in the bending direction, swapped by gvertor. One bar has Z = h^2 b/6
        ' and J = h^3 b/12. Vertical bars, or bars with gkdist at most 1, add up per bar.
        ' Otherwise the group is treated as one section of total depth h1 with the gaps removed,
        ' and J = Z*h1/2. Example: two bars with h = 10 and gd1 = 10 give h1 = 30 and Z =
        ' b/180*(27000 - 1000), about 144.4 b, against 16.7 b for one bar.
        Dim base, h, h1, h2, h3, h4 As Single

        If gvertor Then
            h = galt
            base = glargh
        Else
            h = glargh
            base = galt
        End If
        gZsmod = h ^ 2 * base / 6
        gMominerzJs = h ^ 3 * base / 12

        ' per il supp sbar
        If Not gvertor Then
            If gkdist <= 1 Then     'sbarre affiancate  forza ciascuna sbarra a sostenere il proprio carico
                gZmod = gZsmod * gncond
                gMominerzJ = gMominerzJs * gncond
            Else 'sbarre con distanziale k impone al gruppo di sbarre di lavore monoliticamente
                Select Case gncond
                    Case 1
                        gZmod = gZsmod
                        gMominerzJ = gMominerzJs
                    Case 2
                        h1 = 2 * h + gd1
                        gZmod = base / (6 * h1) * (h1 ^ 3 - gd1 ^ 3)
                        gMominerzJ = gZmod * h1 / 2
                    Case 3
                        h1 = 3 * h + 2 * gd1
                        h2 = h + 2 * gd1
                        ' The h^3 term adds back the middle bar that the h2 gap subtraction took
                        ' out.
                        gZmod = base / (6 * h1) * (h1 ^ 3 - h2 ^ 3 + h ^ 3)
                        gMominerzJ = gZmod * h1 / 2
                    Case 4
                        h1 = 4 * h + 2 * gd1 + gd2
                        h2 = h1 - 2 * h
                        h3 = h2 - 2 * gd1
                        h4 = gd2
                        gZmod = base / (6 * h1) * (h1 ^ 3 - h2 ^ 3 + h3 ^ 3 - h4 ^ 3)
                        gMominerzJ = gZmod * h1 / 2
                End Select
            End If
        Else
            gZmod = gZsmod * gncond
            gMominerzJ = gMominerzJs * gncond
        End If

    End Sub

    ''' <summary>
    ''' k1 and k2 scale the two support forces, and k3 scales the bar stress, by support type. A
    ''' gtiposupp outside 1 to 5 leaves all three at 0, so forces and main stress come out 0. The
    ''' main stress uses gLsupp/(8 gZmod), and the sub-conductor stress uses gfs, gls and 16 gZsmod,
    ''' and only with more than one conductor.
    ''' </summary>
    Sub calcsigma(ByVal VF As Single, ByVal Vsigma As Single, ByVal Vsigmas As Single, ByVal Vr As Single, ByVal Vrs As Single)
        Dim k1, k2, k3 As Single
        Select Case gtiposupp
            Case 1      '1=RIGIDA DA SALDATURE	
                k1 = 0.5
                k2 = 0.5
                k3 = 1.0
            Case 2      '2=DOPPIA ARMATURA	
                k1 = 0.625
                k2 = 0.375
                k3 = 0.73
            Case 3      '3=DIST.RIGIDI	
                k1 = 0.5
                k2 = 0.5
                k3 = 0.5
            Case 4      '4= SULLA STESSA MENSOLA	
                k1 = 1.25
                k2 = 0.375
                k3 = 0.73
            Case 5      'STESSA STRUTTURA
                k1 = 1.1
                k2 = 0.4
                k3 = 0.73
        End Select
        gFd1 = VF * Vr * k1 * gFm
        gFd2 = VF * Vr * k2 * gFm
        gSigmam = Vsigma * Vr * k3 * gFm * gLsupp / (8 * gZmod)
        If gncond > 1 Then
            gSigmas = Vsigmas * Vrs * gfs * gls / (16 * gZsmod)
        Else
            gSigmas = 0
        End If
    End Sub
    ''' <summary>
    ''' Force between sub-conductors of one phase, using the current per conductor gI_p/gncond and
    ''' the effective spacing gasparz from calcas. Example: gI_p = 60000 with two conductors gives
    ''' 0.2*30^2 = 180 times gls/gasparz. A zero gls first becomes the full span.
    ''' </summary>
    Sub calcfs()
        'calcola a seconda che ci sia interposto un separatore o meno
        If gasparz = 0 Or gncond <= 1 Then
            gfs = 0
        Else
            If gls = 0 Then gls = gLsupp
            gfs = 0.2 * (gI_p / (1000 * gncond)) ^ 2 * gls / gasparz
        End If
    End Sub
    '
    Sub calcfreq()
        ' Natural frequency k/L^2 * sqrt(E J / m) in SI units: J in mm^4 times 1e-12 gives m^4,
        ' and massas is the mass per metre of one bar from its section in mm and the density. A
        ' single conductor uses the group J. Several conductors get a sub-span frequency with 3.56
        ' and gls, and a main frequency from one bar's J scaled by calc_c.
        Dim k_sb As Single
        Dim density, massas As Single
        Dim c As Single

        ' gimat 0 selects the copper values; any other value selects aluminium.
        If gimat = 0 Then
            gEmod = 1.1 * 10 ^ 11
            density = 8.9 * 1000 'density cu
        Else
            gEmod = 7 * 10 ^ 10
            density = 2.7 * 1000 'density al
        End If

        Select Case gtiposupp
            Case 1      '1=RIGIDA DA SALDATURE	
                k_sb = 1.57
            Case 2      '2=DOPPIA ARMATURA	
                k_sb = 2.45
            Case 3      '3=DIST.RIGIDI	
                k_sb = 3.56
            Case 4      '4= SULLA STESSA MENSOLA	
                k_sb = 2.45
            Case 5      '5=STESSA STRUTTURA
                k_sb = 3.56
        End Select

        If gls = 0 Then gls = gLsupp

        massas = galt / 1000 * glargh / 1000 * density

        If gncond <= 1 Then
            gfreqc = k_sb / (gLsupp / 1000) ^ 2 * Math.Sqrt(gEmod * gMominerzJ * 10 ^ -12 / massas)
            gfreqcs = 0
        Else
            gfreqcs = 3.56 / (gls / 1000) ^ 2 * Math.Sqrt(gEmod * gMominerzJs * 10 ^ -12 / massas)
            c = calc_c(massas)
            gfreqc = c * k_sb / (gLsupp / 1000) ^ 2 * Math.Sqrt(gEmod * gMominerzJs * 10 ^ -12 / massas)
        End If
    End Sub

    ''' <summary>
    ''' kp steps up with gI_k (15000 gives 1.25). The ratios of the natural frequencies to gfreq
    ''' then pick piecewise factors. Between 0.04 and 0.8, VF takes the larger of two curves and
    ''' Vsigma the smaller of a curve and 1. From 1.2 to 2.74, VF differs between three-phase and
    ''' other systems.
    ''' </summary>
    Sub calc_V(ByRef VF As Single, ByRef Vsigma As Single, ByRef Vsigmas As Single, ByRef Vr As Single, ByRef Vrs As Single)
        Dim kp As Single
        Dim kfreq, krfreq As Single
        Dim analog1 As Double, analog2 As Single

        If gI_k < 6000 Then
            kp = 1.0
        ElseIf gI_k < 10000 Then
            kp = 1.1
        ElseIf gI_k < 20000 Then
            kp = 1.25
        ElseIf gI_k < 50000 Then
            kp = 1.4
        Else
            kp = 1.6
        End If

        kfreq = gfreqc / gfreq
        krfreq = gfreqcs / gfreq

        If kfreq < 0.04 Then
            VF = 0.232 + 3.52 * Math.Exp(-1.45 * kp) + 0.166 * Math.Log10(kfreq)
            Vsigma = 0.0929 + 4.49 * Math.Exp(-1.68 * kp) + 0.0664 * Math.Log10(kfreq)
        ElseIf kfreq < 0.8 Then
            analog1 = 0.839 + 3.52 * Math.Exp(-1.45 * kp) + 0.6 * Math.Log10(kfreq)
            analog2 = 2.38 + 6 * Math.Log10(kfreq)
            If analog1 > analog2 Then
                VF = analog1
            Else
                VF = analog2
            End If
            analog1 = 0.756 + 4.49 * Math.Exp(-1.68 * kp) + 0.54 * Math.Log10(kfreq)
            analog2 = 1.0
            If analog1 < analog2 Then
                Vsigma = analog1
            Else
                Vsigma = analog2
            End If
        ElseIf kfreq < 1.2 Then
            VF = 1.8
            Vsigma = 1.0
        ElseIf kfreq < 1.6 Then
            If gtrifase = True Then
                VF = 1.23 + 7.2 * Math.Log10(kfreq)
            Else
                VF = 1.8
            End If
            Vsigma = 1.0
        ElseIf kfreq < 2.4 Then
            If gtrifase = True Then
                VF = 2.7
            Else
                VF = 1.8
            End If
            Vsigma = 1.0
        ElseIf kfreq < 2.74 Then
            If gtrifase = True Then
                VF = 8.59 - 15.5 * Math.Log10(kfreq)
            Else
                VF = 1.8
            End If
            Vsigma = 1.0
        ElseIf kfreq < 3.0 Then
            VF = 8.59 - 15.5 * Math.Log10(kfreq)
            Vsigma = 1.0
        ElseIf kfreq < 6.0 Then
            VF = 1.5 - 0.646 * Math.Log10(kfreq)
            Vsigma = 1.0
        Else
            VF = 1.0
            Vsigma = 1.0
        End If

        ' Vr is continuous at 0.05: 1 - 0.615*log10(0.05), about 1.80, which meets the 1.8
        ' plateau. It falls to 1 at a ratio of 1.
        If kfreq < 0.05 Then
            Vr = 1.8
        ElseIf kfreq < 1.0 Then
            Vr = 1.0 - 0.615 * Math.Log10(kfreq)
        Else
            Vr = 1.0
        End If


        'parte supp sbar
        If krfreq = 0 Then
            Vsigmas = 0
            Vrs = 0
        Else
            If krfreq < 0.04 Then
                Vsigmas = 0.0929 + 4.49 * Math.Exp(-1.68 * kp) + 0.0664 * Math.Log10(krfreq)
            ElseIf krfreq < 0.8 Then
                analog1 = 0.756 + 4.49 * Math.Exp(-1.68 * kp) + 0.54 * Math.Log10(krfreq)
                analog2 = 1.0
                If analog1 < analog2 Then
                    Vsigmas = analog1
                Else
                    Vsigmas = analog2
                End If
            Else
                Vsigmas = 1
            End If
            If krfreq < 0.05 Then
                Vrs = 1.8
            ElseIf krfreq < 1.0 Then
                Vrs = 1.0 - 0.615 * Math.Log10(krfreq)
            Else
                Vrs = 1.0
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns 1 at once for gkdist 0. Otherwise c = d/sqrt(1 +
    ''' a*gemmez/(gncond*massas*gLsupp/1000)), with d forced to 1 for horizontal bars, or when
    ''' girrigid is 1 and gdistanziat is 0. Example: gkdist 1, gemmez 0.5, two bars, massas 8.9 and
    ''' gLsupp 1000 give 1/sqrt(1 + 1.25/17.8), about 0.967.
    ''' </summary>
    Function calc_c(ByVal massas As Single) As Single
        '-----------------------------------------------------------------------
        ' calc coeff. c dovuto a def del supp

        'NB ----------- seguire i metodi x capire il significato delle variabili
        '-----------------------------------------------------------------------
        Dim a, d As Single

        Select Case gkdist
            Case 0  'k=0
                calc_c = 1
                Exit Function
            Case 1   'k=1
                a = 2.5
                d = 1.0
            Case 2  'k=2
                a = 1.5
                d = 1.75
            Case 3  'k=3
                a = 4.0
                d = 1.75
            Case 4 'k=4
                a = 5.0
                d = 2.14
            Case 5   'k=5
                a = 6.0
                d = 2.46
            Case 6  'k=6
                a = 7.0
                d = 2.77
        End Select

        If (girrigid = 1 And gdistanziat = 0) Then
            d = 1
        ElseIf Not gvertor Then
            d = 1
        End If
        calc_c = d / Math.Sqrt(1 + a * gemmez / (gncond * massas * gLsupp / 1000))
    End Function
    ''' <summary>
    ''' InStr finds only the first point and comma, and whichever comes later is taken as the
    ''' decimal mark. The other mark becomes spaces, which Val skips, so "1.234,5" and "1,234.5"
    ''' both read as 1234.5. A lone comma becomes a point ("3,5" gives 3.5), and strings with only
    ''' points stay as they are.
    ''' </summary>
    Function ValVirg(ByVal s As String) As Single
        'sostituisce un eventuale punto ad una virgola nel separatore decimale di um numero per permettere l conversione var text in numero
        Dim ap, vir, i As Integer
        ap = InStr(s, ".", 0)
        vir = InStr(s, ",", 0)
        If ap = 0 And vir > 0 Then
            Mid(s, vir, 1) = "."
        ElseIf vir > 0 And ap > 0 And vir < ap Then
            'c'è un punto come sep dei decimali
            For i = 1 To Len(s)
                If (Mid(s, i, 1) = ",") Then Mid(s, i, 1) = " "
            Next i
        ElseIf vir > 0 And ap > 0 And vir > ap Then
            ' c'è una virgola come sep dei decimali
            For i = 1 To Len(s)
                If (Mid(s, i, 1) = ".") Then Mid(s, i, 1) = " "
            Next i
            For i = 1 To Len(s)
                If (Mid(s, i, 1) = ",") Then Mid(s, i, 1) = "."
            Next
        End If
        ValVirg = Val(s)
    End Function

    ''' <summary>
    ''' Bands include their upper bound, unlike the strict thresholds for kp in calc_V. For example,
    ''' 8000 falls in the 1.7 band and yields 13600.
    ''' </summary>
    Function icresta(ByVal Ik As Single) As Single
        'calcola il cressta lelle correnti in canale
        Dim fattore As Single

        If Ik <= 3000 Then
            fattore = 1.42
        ElseIf Ik <= 4500 Then
            fattore = 1.47
        ElseIf Ik <= 6000 Then
            fattore = 1.5
        ElseIf Ik <= 10000 Then
            fattore = 1.7
        ElseIf Ik <= 20000 Then
            fattore = 2.0
        ElseIf Ik <= 50000 Then
            fattore = 2.1
        Else
            fattore = 2.2
        End If

        icresta = Ik * fattore
    End Function
#Region "PER GEST_DO"
    ''' <summary>
    ''' Writes a Short length followed by each character, the layout GetS expects. Errors, including
    ''' lengths beyond the Short range, go to a message box and are not passed on to the caller.
    ''' </summary>
    Sub PutS(ByVal iu As Short, ByVal s As String)
        'scrive in iu le stringhe c nella lung è memorizzata
        Dim lu As Short, i As Short
        Dim achar As Char
        Try
            lu = Len(s)
            FilePut(iu, lu)
            For i = 1 To lu
                achar = Mid$(s, i, 1)
                FilePut(iu, achar)
            Next i
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the Short length written by PutS and then that many characters; on error it shows the
    ''' exception and returns an empty string.
    ''' </summary>
    Function GetS(ByVal iu As Short) As String
        'legge m stringhe c nella lung è memorizzata
        Dim lu As Short, i As Short
        Dim achar As Char
        Dim s As String
        Try
            s = ""
            FileGet(iu, lu)
            For i = 1 To lu
                FileGet(iu, achar)
                s = s & achar
            Next i
            GetS = s
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            GetS = ""
        End Try
    End Function

    ''' <summary>
    ''' Every value is written as text through CStr, so conversions follow the current culture, and
    ''' the sequence must stay identical to the reads in Leggi. The Integer after the header is
    ''' always written as 0 and skipped when read.
    ''' </summary>
    Sub SalvaProgetto()
        Dim bidon As Integer
        Dim iu As Integer
        Dim scode As String = "MILELIA srl - DalnoLia - MDA - VersioneFile:"

        bidon = 0
        iu = FreeFile()
        FileOpen(iu, gsFicor, OpenMode.Binary)
        PutS(iu, scode)
        FilePut(iu, bidon)
        PutS(iu, gRevExe)
        PutS(iu, g_Cliente)
        PutS(iu, g_Impianto)
        PutS(iu, g_Studiot)
        PutS(iu, g_Quadro)
        PutS(iu, gsDataOrdine)
        PutS(iu, gsRifOrdine)
        PutS(iu, gsCommessa)
        PutS(iu, gsNote)
        PutS(iu, CStr(gimat))
        PutS(iu, CStr(gSy))
        PutS(iu, CStr(gfreq))
        PutS(iu, CStr(gI_k))
        PutS(iu, CStr(gI_p))
        PutS(iu, CStr(gtrifase))
        PutS(iu, CStr(glargh))
        PutS(iu, CStr(galt))
        PutS(iu, CStr(gSiglaSbar))
        PutS(iu, CStr(gFrotts))
        PutS(iu, CStr(gafasi))
        PutS(iu, CStr(gLsupp))
        PutS(iu, CStr(gncond))
        PutS(iu, CStr(gls))
        PutS(iu, CStr(gasparz))
        PutS(iu, CStr(gd1))
        PutS(iu, CStr(gd2))
        PutS(iu, CStr(gZmod))
        PutS(iu, CStr(gZsmod))
        PutS(iu, CStr(gvertor))
        PutS(iu, CStr(gMominerzJ))
        PutS(iu, CStr(gMominerzJs))
        PutS(iu, CStr(gEmod))
        PutS(iu, CStr(gtiposupp))
        PutS(iu, CStr(gdistanziat))
        PutS(iu, CStr(girrigid))
        PutS(iu, CStr(gkdist))
        PutS(iu, CStr(gemmez))
        PutS(iu, CStr(gfreqc))
        PutS(iu, CStr(gfreqcs))
        PutS(iu, CStr(gFm))
        PutS(iu, CStr(gfs))
        PutS(iu, CStr(gSigmam))
        PutS(iu, CStr(gSigmas))
        PutS(iu, CStr(gFd1))
        PutS(iu, CStr(gFd2))

        ' Marks the in-memory project as matching the file on disk.
        g_Salvato = True
        FileClose(iu)
    End Sub
    ''' <summary>
    ''' The filter and default extension are built from ext. An empty fi starts the dialog on the
    ''' "*.ext" pattern, so a result still holding "*" means nothing was chosen.
    ''' </summary>
    Function SaveAs(ByRef ext As String, ByRef fi As String, ByRef InitDir As String, Optional ByVal Titolo As String = "") As Boolean
        Try
            Dim fdlg As New SaveFileDialog
            fdlg.Title = Titolo
            fdlg.InitialDirectory = InitDir
            fdlg.Filter = "Files " + ext + " (*." + ext + ")|*." + ext
            fdlg.FilterIndex = 1
            fdlg.CheckFileExists = False
            fdlg.DefaultExt = ext
            If fi = "" Then
                fdlg.FileName = "*." + ext
            Else
                fdlg.FileName = fi
            End If
            ' A cancelled dialog, or a name still containing "*", is treated as no file chosen. fi
            ' is returned ByRef.
            If fdlg.ShowDialog() = DialogResult.OK Then fi = fdlg.FileName Else fi = ""
            If (fi = "") Or (InStr(fi, "*") > 0) Then
                SaveAs = False
            Else
                SaveAs = True
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
            SaveAs = False
        End Try
    End Function
    ''' <summary>
    ''' Rejects any file whose first string differs from the header written by SalvaProgetto,
    ''' closing it and returning False before any global is changed. Otherwise it restores the
    ''' fields in save order, with CInt, CSng and CBool parsing each string.
    ''' </summary>
    Function Leggi() As Boolean

        Dim bidon As Integer

        Dim iu As Integer
        Dim sRead As String
        Dim scode As String = "MILELIA srl - DalnoLia - MDA - VersioneFile:"

        bidon = 0
        iu = FreeFile()
        FileOpen(iu, gsFicor, OpenMode.Binary)
        sRead = GetS(iu)

        If sRead <> scode Then
            MsgBox("File non compatibile", MsgBoxStyle.Critical)
            FileClose(iu)
            Leggi = False
            Exit Function
        End If

        FileGet(iu, bidon)
        gRevExe = GetS(iu)
        g_Cliente = GetS(iu)
        g_Impianto = GetS(iu)
        g_Studiot = GetS(iu)
        g_Quadro = GetS(iu)
        gsDataOrdine = GetS(iu)
        gsRifOrdine = GetS(iu)
        gsCommessa = GetS(iu)
        gsNote = GetS(iu)
        gimat = CInt(GetS(iu))
        gSy = CSng(GetS(iu))
        gfreq = CSng(GetS(iu))
        gI_k = CSng(GetS(iu))
        gI_p = CSng(GetS(iu))
        gtrifase = CBool(GetS(iu))
        glargh = CSng(GetS(iu))
        galt = CSng(GetS(iu))
        gSiglaSbar = GetS(iu)
        gFrotts = CSng(GetS(iu))
        gafasi = CSng(GetS(iu))
        gLsupp = CSng(GetS(iu))
        gncond = CInt(GetS(iu))
        gls = CSng(GetS(iu))
        gasparz = CSng(GetS(iu))
        gd1 = CSng(GetS(iu))
        gd2 = CSng(GetS(iu))
        gZmod = CSng(GetS(iu))
        gZsmod = CSng(GetS(iu))
        gvertor = CBool(GetS(iu))
        gMominerzJ = CSng(GetS(iu))
        gMominerzJs = CSng(GetS(iu))
        gEmod = CSng(GetS(iu))
        gtiposupp = CInt(GetS(iu))
        gdistanziat = CInt(GetS(iu))
        girrigid = CInt(GetS(iu))
        gkdist = CInt(GetS(iu))
        gemmez = CSng(GetS(iu))
        gfreqc = CSng(GetS(iu))
        gfreqcs = CSng(GetS(iu))
        gFm = CSng(GetS(iu))
        gfs = CSng(GetS(iu))
        gSigmam = CSng(GetS(iu))
        gSigmas = CSng(GetS(iu))
        gFd1 = CSng(GetS(iu))
        gFd2 = CSng(GetS(iu))

        ' The globals now match the file just read.
        g_Salvato = True
        FileClose(iu)
        Leggi = True
    End Function
#End Region

    Public Sub stampaIcc()
    End Sub

End Module
