' Checks activation and price codes against the serial number of the C: volume, and stores the
' activation code in the registry. keyMDA drives the flow: it reads the stored code, or shows
' frmPWD to fill the shared gsCodKey when none is stored, then validates the code through
' DecodificaCodice. Both decoders take the first four characters of the hex serial from
' LeggiSerNo. Each character's code plus a two-digit hex pair from the code must equal a fixed
' target. The activation decoder also reads an expiry day count from the digits after the eighth.
Imports System.Runtime.InteropServices


Module Chiave
    ''' <summary>
    ''' keyMDA fills this with the two-digit hex code of each of the first four serial characters
    ''' before frmPWD is shown. Element 0 is never used.
    ''' </summary>
    Public hHex(4) As String
    Public gsCodKey As String
    Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" _
        (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, _
        ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, _
        ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, _
        ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer _
        ) As Integer

    ''' <summary>
    ''' Returns False if any of the four pairs misses its target or the expiry date has passed. It
    ''' warns when fewer than 30 days remain. Padding the ByRef argument to eight characters also
    ''' changes the caller's string.
    ''' </summary>
    Public Function DecodificaCodice(ByRef test As String) As Boolean
        'DECODIFICA IL CODICE ATTIVAZIONE
        On Error GoTo L0
        Dim ss As String
        Dim sChar As String
        Dim Vi(4) As Short
        Dim Vu(4) As Short
        Dim vd(4) As Short
        Dim Vf(4) As Short
        Dim iX As Short
        Dim DataChiave As Date
        Dim gsDATASCADENZA As String
        Dim vNumber As Integer
        Dim Diff As Integer
        Dim NumCodice As String
        Dim numX As Integer

        NumCodice = LeggiSerNo()

        For iX = 1 To 4
            sChar = Mid(NumCodice, iX, 1)
            vd(iX) = Asc(sChar)
            Vi(iX) = vd(iX)
        Next iX
        Vf(1) = 251
        Vf(2) = 252
        Vf(3) = 253
        Vf(4) = 254

        DecodificaCodice = True

        If Len(test) < 8 Then
            test = test & New String("0", 8 - Len(test))
        End If

        For iX = 1 To 4
            ss = Mid(test, (iX - 1) * 2 + 1, 2)
            Vu(iX) = Val("&H" & ss)
            vd(iX) = Vi(iX) + Vu(iX)
            If vd(iX) <> Vf(iX) Then DecodificaCodice = False
        Next iX

        ' Everything after the eighth character is a hex count of days added to 1 January 2000 to
        ' get the expiry date; for example "1E" is 30 days, giving 31 January 2000.
        ss = Mid(test, 9)
        vNumber = Convert.ToInt32(ss, 16)
        DataChiave = DateAdd(DateInterval.Day, vNumber, New Date(2000, 1, 1))
        ' Diff counts whole days from now until expiry, so a negative value means the key has
        ' already expired.
        Diff = DateDiff(DateInterval.Day, Now, DataChiave)
        If Diff < 0 Then
            DecodificaCodice = False
            MsgBox("L'attivazione di questo software è scaduta", vbExclamation)
        Else
            If Diff < 30 Then
                MsgBox("L'attivazione di questo software scadrà tra " & Diff & " giorni", vbExclamation)
            End If
        End If
        Exit Function
L0:
        MsgBox("Chiave.DecodificaCodice" & vbCrLf & "Errore: " & Err.Number & vbCrLf & Err.Description, vbCritical)
    End Function

    ''' <summary>
    ''' Uses the same pair check as DecodificaCodice but with a different target table and no expiry
    ''' part, so any characters past the eighth are ignored.
    ''' </summary>
    Public Function DecodificaCodicePrezzi(ByRef test As String) As Boolean
        'DECODIFICA IL CODICE PREZZI
        On Error GoTo L0
        Dim ss As String
        Dim sChar As String
        Dim Vi(4) As Short
        Dim Vu(4) As Short
        Dim vd(4) As Short
        Dim Vf(4) As Short
        Dim iX As Short
        Dim NumCodice As String

        NumCodice = LeggiSerNo()

        For iX = 1 To 4
            sChar = Mid(NumCodice, iX, 1)
            vd(iX) = Asc(sChar)
            Vi(iX) = vd(iX)
        Next iX
        Vf(1) = 138
        Vf(2) = 148
        Vf(3) = 135
        Vf(4) = 114

        DecodificaCodicePrezzi = True

        If Len(test) < 8 Then
            test = test & New String("0", 8 - Len(test))
        End If

        For iX = 1 To 4
            ss = Mid(test, (iX - 1) * 2 + 1, 2)
            Vu(iX) = Val("&H" & ss)
            vd(iX) = Vi(iX) + Vu(iX)
            If vd(iX) <> Vf(iX) Then DecodificaCodicePrezzi = False
        Next iX

        Exit Function
L0:
        MsgBox("Chiave.DecodificaCodicePrezzi" & vbCrLf & "Errore: " & Err.Number & vbCrLf & Err.Description, vbCritical)
    End Function

    Public Function keyMDA() As Boolean
        On Error GoTo L0
        Dim sChar As String
        Dim iX As Short
        Dim vd As Short
        Dim testoRI As String
        Dim bMsg As String
        Dim NumCodice As String

        bMsg = "Spiacente ! La password di attivazione è errata."
        keyMDA = False

        gsCodKey = ""

        ' Repeats until a stored or entered code passes. A stored code that fails is cleared, so
        ' the next pass prompts the user for a new one.
        While True
            testoRI = GetSetting("Gross_MDA", "Secure", "Chiave", "")
            If testoRI = "" Then
                NumCodice = LeggiSerNo()

                '=== anti-crakking stuff
                For iX = 1 To 4
                    sChar = Mid(NumCodice, iX, 1)
                    vd = Asc(sChar)
                    hHex(iX) = MyFormatFix(Hex(vd), 2)
                Next iX
                '=== display password entry frame
                frmPWD.ShowDialog()
                ' A blank entry abandons activation and returns False.
                If Len(Trim(gsCodKey)) = 0 Then
                    SaveSetting("Gross_MDA", "Secure", "Chiave", "")
                    Exit Function
                End If
                If Not DecodificaCodice(gsCodKey) Then
                    SaveSetting("Gross-MDA", "Secure", "Chiave", " ")
                    ' Only Retry goes back to the prompt; any other answer returns False.
                    If MsgBox(bMsg, vbOKCancel Or vbCritical Or vbRetryCancel) = vbRetry Then
                        Continue While
                    Else
                        Exit Function
                    End If
                Else
                    SaveSetting("Gross_MDA", "Secure", "Chiave", gsCodKey)
                    Exit While
                End If
            Else
                NumCodice = testoRI
                If Len(NumCodice) < 8 Then NumCodice = NumCodice & New String("0", 8 - Len(NumCodice))
                If Not DecodificaCodice(NumCodice) Then
                    SaveSetting("Gross_MDA", "Secure", "Chiave", "")
                Else
                    Exit While
                End If
            End If
        End While
        keyMDA = True
        Exit Function
L0:
        Cursor.Current = Cursors.Default
        MsgBox("Errore" & Err.Number & vbCrLf & Err.Description & vbCrLf & "keyMDA ", vbCritical)
    End Function

    ''' <summary>
    ''' Asks Windows for the C: volume serial number and returns it as uppercase hex, left-padded
    ''' with zeros to eight digits, so the decoders can always read four characters.
    ''' </summary>
    Public Function LeggiSerNo() As String
        On Error GoTo L0
        Dim l As Integer = 256
        Dim VolumeNameBuffer As String = New String(CType(vbNullChar, Char), l)
        Dim FileSystemNameBuffer As String = New String(CType(vbNullChar, Char), l)
        Dim SerialNumber As Integer
        Dim MaxFileNameLength As Integer
        Dim FileSystemFlags As Integer
        Dim r As Integer

        Dim cRoot As String

        cRoot = "C:\"

        GetVolumeInformation(cRoot, VolumeNameBuffer, l, SerialNumber, MaxFileNameLength, FileSystemFlags, FileSystemNameBuffer, l)

        LeggiSerNo = Hex(SerialNumber)
        If Len(LeggiSerNo) < 8 Then
            LeggiSerNo = New String("0", 8 - Len(LeggiSerNo)) & LeggiSerNo
        End If


        Exit Function
L0:
        MsgBox("Chiave.LeggiSerNo" & vbCrLf & "Errore: " & Err.Number & vbCrLf & Err.Description, vbCritical)

    End Function

    ''' <summary>
    ''' Fits s to exactly lg characters. Shorter strings are padded on the left with spaces, and
    ''' longer ones keep only their last lg characters; for example ("ABC", 2) gives "BC".
    ''' </summary>
    Function MyFormatFix(s As String, lg As Integer) As String
        Dim returnValue As String = ""

        If s.Length < lg Then
            returnValue = s.PadLeft(lg)
        ElseIf s.Length > lg Then
            returnValue = s.Remove(0, s.Length - lg)
        Else
            returnValue = s
        End If

        Return returnValue

    End Function

End Module
