' Prepares the main form for a new project by setting global defaults, opening the database file
' that sits in the startup folder, and copying the global calculation values into the input
' controls. Text boxes are filled through Format, and radio buttons are picked from numeric codes
' held in globals. The conductor count control is reset to its minimum before SetNumeroConduttori
' is called. Once every control is filled, the project is marked as saved, verifdati runs, the
' general data tab is shown and Loading is cleared.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub InizializzaNuovo()
        ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::
        'Inizializzazione variabili globali
        ':::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::::

        girrigid = 1
        gdistanziat = 1
        gsIntestazione = "MILELIA srl"


        Me.Icon = My.Resources.Milelia256
        gRevExe = My.Application.Info.Version.ToString


        gsNomeDb = Application.StartupPath & "\Milelia.mdb"
        Dim pwd As String
        pwd = "DB_PASSWORD"
        gcDb = New clsDb(gsNomeDb, pwd)

        ' A frequency of zero or below falls back to 50 before it is displayed.
        If (gfreq <= 0) Then
            gfreq = 50
        End If
        txtFrequenza.Text = Format(gfreq, "#0")
        ' Both currents are shown divided by 1000 and rounded by "#0", so a gI_k of 25400 displays
        ' as 25.
        txtIccsimm.Text = Format(gI_k / 1000, "#0")
        txtIccCresta.Text = Format(gI_p / 1000, "#0")


        Me.RadioButtonSi.Checked = True
        gimat = 0
        gSy = 260
        txtRp02.Text = Format(gSy, "")
        ' gimat was set to 0 just above, so this branch selects the copper button.
        If gimat = 0 Then
            Me.RadioButtonCu.Checked = True
        Else
            Me.RadioButtonAl.Checked = True
        End If
        txtB.Text = Format(glargh, "")
        txtH.Text = Format(galt, "")
        txtSigla.Text = gSiglaSbar
        TextFn.Text = Format(gFrotts, "")
        NumericUpDown1.Value = NumericUpDown1.Minimum
        SetNumeroConduttori()
        txtd1.Text = Format(gd1, "")
        txtd2.Text = Format(gd2, "")
        If gvertor Then
            optOrizzontale.Checked = True
        Else
            optVerticale.Checked = True
        End If

        txtInterassi.Text = Format(gafasi, "")
        txtInterasseSupporti.Text = Format(gLsupp, "")
        txtMassa.Text = Format(gemmez, "")

        ' A code outside 1 to 5 leaves every support option unchanged.
        Select Case gtiposupp
            Case 1
                opt2supp.Checked = True
            Case 2
                optSupportoIncastro.Checked = True
            Case 3
                opt2incastri.Checked = True
            Case 4
                opt3supp.Checked = True
            Case 5
                opt4supp.Checked = True
        End Select

        ' Values above 6 match no case and, like zero or below, change no option.
        If gkdist > 0 Then
            Select Case gkdist
                Case 1
                    opt1dist.Checked = True
                Case 2
                    opt2dist.Checked = True
                Case 3
                    opt3dist.Checked = True
                Case 4
                    opt4dist.Checked = True
                Case 5
                    opt5dist.Checked = True
                Case 6
                    opt6dist.Checked = True
            End Select
        End If


        ' girrigid was set to 1 at the start, so the No option is the one selected here.
        If girrigid = 0 Then
            optIrrigidSi.Checked = True
        Else
            optIrrigidNo.Checked = True
        End If
        g_Salvato = True

        verifdati()

        TabControl1.SelectTab(tbDatiGen)

        Loading = False

        ToolStripStatusLabel1.Text = "Introdurre i dati del progetto e quelli dell'impianto"

    End Sub


End Class
