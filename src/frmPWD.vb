' Lets the user fill in contact details and request an activation password, either by mail or on
' paper. On load, stored values are read from the settings store into shared gs variables and
' copied into the text boxes. Each TextChanged handler then writes edits back to its variable, and
' the form saves them all when it closes. ComponiMessaggio turns those variables into the request
' letter. The mail button sends that letter through MAPI, and the print button hands it to a
' clsStampaScheda inside a PrintDocument's BeginPrint and PrintPage events.
Option Strict Off
Option Explicit On 
Imports System.Drawing.Printing
Friend Class frmPWD
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the request letter from the current gs values, so it reflects whatever the text boxes
    ''' held when mail or print was triggered. Every line is prefixed with vbCrLf, so the text
    ''' starts with a line break, and a bare vbCrLf adds an empty line between blocks.
    ''' </summary>
    Private Function ComponiMessaggio() As String
        Dim Subj As String

        Subj = ""

        Subj &= vbCrLf & "Spett."

        Subj &= vbCrLf & "Milelia srl"
        Subj &= vbCrLf & "Via Esempio, 1"
        Subj &= vbCrLf & "00100 Località Esempio (XX)"
        Subj &= vbCrLf & "Italy"
        Subj &= vbCrLf

        ' The letter is headed by the city from the form and today's date, which Format renders in
        ' the system's short-date style.
        Subj &= vbCrLf & gsCitta & ", " & Format(Now, "short date")
        Subj &= vbCrLf

        Subj &= vbCrLf & "Oggetto: " & My.Application.Info.Title
        Subj &= vbCrLf

        Subj &= vbCrLf & "Vogliate per favore inviarci la password di attivazione per il programma in oggetto al seguente nominativo:"
        Subj &= vbCrLf

        ' Each label is followed by one or two tabs so the values line up in one column; Cognome
        ' and Telefono take a single tab.
        Subj &= vbCrLf & "Nome" & vbTab & vbTab & gsNome
        Subj &= vbCrLf & "Cognome" & vbTab & gsCognome
        Subj &= vbCrLf & "Società" & vbTab & vbTab & gsSocieta
        Subj &= vbCrLf & "Indirizzo" & vbTab & vbTab & gsIndirizzo
        Subj &= vbCrLf & "CAP" & vbTab & vbTab & gsCAP
        Subj &= vbCrLf & "Città" & vbTab & vbTab & gsCitta
        Subj &= vbCrLf & "Prov." & vbTab & vbTab & gsProvincia
        Subj &= vbCrLf & "Stato" & vbTab & vbTab & gsStato
        Subj &= vbCrLf & "Telefono" & vbTab & gsTelefono
        Subj &= vbCrLf & "Fax" & vbTab & vbTab & gsFax
        Subj &= vbCrLf & "Email" & vbTab & vbTab & gsEmail
        Subj &= vbCrLf

        ' The computer code is the four hHex entries joined with no separator. It is the same
        ' string the Load handler shows in lblCodice, so the code in the letter matches the one on
        ' screen.
        Subj &= vbCrLf & "Codice del computer " & hHex(1) & hHex(2) & hHex(3) & hHex(4)
        Subj &= vbCrLf

        Subj &= vbCrLf & "Distinti saluti"

        ComponiMessaggio = Subj


    End Function

    Private Sub cmdChiudi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
    Private Sub cmdMail_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMail.Click
        Dim indirizzo As String
        Dim retval As Integer
        Dim Subj As String

        ' The recipient comes from txtSelraRia, which Load fills from gsIndirizzoEtaPerPWD.
        indirizzo = txtSelraRia.Text

        ' Rejects an empty address or one whose '@' is missing or comes first. For example, "x@y"
        ' has InStr 2 and passes, while "@y" gives 1 and "xy" gives 0, so both are refused. Or
        ' evaluates both sides, and InStr on an empty string returns 0, so that causes no error.
        If indirizzo = "" Or (InStr(indirizzo, "@") < 2) Then
            MsgBox("Parametri connessione Internet non impostati. Impostarli e riprovare", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The message is sent with MAPI to the address typed in txtSelraRia.
        Dim MM As New SendFileTo.MAPI

        MM.AddRecipientTo(indirizzo)
        Subj = ComponiMessaggio()

        ' The fixed subject and the composed letter go out as one message to the single recipient
        ' added above, and the returned status is stored in retval.
        retval = MM.SendMailDirect("Richiesta attivazione DalnoLia", Subj)

    End Sub
    Private Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Me.Close()
    End Sub
    Private Sub cmdStampa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStampa.Click
        ' The extended dialog style is set before ShowDialog so it applies to this display.
        PrintDialog1.UseEXDialog = True
        Dim MyResult As DialogResult
        Dim MyPrt As String

        MyResult = PrintDialog1.ShowDialog()
        MyPrt = PrintDialog1.PrinterSettings.PrinterName

        ' If the result is DialogResult.OK then print the document.
        If (MyResult <> DialogResult.OK) Then
            Return
        End If

        Dim Prt As String
        Prt = PrintDocument1.PrinterSettings.PrinterName

        ' A new PrintDocument is assigned to the WithEvents field on every print, so its
        ' BeginPrint and PrintPage events reach the handlers below. It takes the printer chosen in
        ' the dialog rather than PrintDocument1's settings. Print() raises BeginPrint and then
        ' PrintPage once per page.
        mPrintDocScheda = New PrintDocument
        mPrintDocScheda.PrinterSettings = PrintDialog1.PrinterSettings
        mPrintDocScheda.Print()
    End Sub
    Private Sub frmPWD_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Each field is read from the Secure section of the settings store and defaults to an
        ' empty string when the key is absent. The key names must match those written in
        ' FormClosed, or the values will not round-trip.
        gsNome = GetSetting("DrasaLor", "Secure", "Nome", "")
        gsCognome = GetSetting("DrasaLor", "Secure", "Cognome", "")
        gsSocieta = GetSetting("DrasaLor", "Secure", "Società", "")
        gsIndirizzo = GetSetting("DrasaLor", "Secure", "Indirizzo", "")
        gsCAP = GetSetting("DrasaLor", "Secure", "CAP", "")
        gsCitta = GetSetting("DrasaLor", "Secure", "Città", "")
        gsProvincia = GetSetting("DrasaLor", "Secure", "Provincia", "")
        gsStato = GetSetting("DrasaLor", "Secure", "Stato", "")

        gsTelefono = GetSetting("DrasaLor", "Secure", "Telefono", "")
        gsFax = GetSetting("DrasaLor", "Secure", "Fax", "")
        gsEmail = GetSetting("DrasaLor", "Secure", "Email", "")

        lblApp.Text = My.Application.Info.Title

        lblCodice.Text = hHex(1) & hHex(2) & hHex(3) & hHex(4)
        ' Setting each text box raises its TextChanged handler, which writes the same value back
        ' into its gs variable, so the round trip leaves the variables unchanged.
        txtNome.Text = gsNome
        txtCognome.Text = gsCognome
        txtSocieta.Text = gsSocieta
        txtIndirizzo.Text = gsIndirizzo
        txtCAP.Text = gsCAP
        txtCittà.Text = gsCitta
        txtStato.Text = gsStato

        txtTel.Text = gsTelefono
        txtFax.Text = gsFax
        txtMail.Text = gsEmail

        txtProv.Text = gsProvincia

        txtSelraRia.Text = gsIndirizzoEtaPerPWD

    End Sub
    Private Sub frmPWD_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' All contact fields are saved on every close, whichever button closed the form, together
        ' with gsCodKey under the PWD key. The saved values are the gs variables, which the
        ' TextChanged handlers keep current.
        SaveSetting("DrasaLor", "Secure", "Nome", gsNome)
        SaveSetting("DrasaLor", "Secure", "Cognome", gsCognome)
        SaveSetting("DrasaLor", "Secure", "Società", gsSocieta)
        SaveSetting("DrasaLor", "Secure", "Indirizzo", gsIndirizzo)
        SaveSetting("DrasaLor", "Secure", "CAP", gsCAP)
        SaveSetting("DrasaLor", "Secure", "Città", gsCitta)
        SaveSetting("DrasaLor", "Secure", "Provincia", gsProvincia)
        SaveSetting("DrasaLor", "Secure", "Stato", gsStato)

        SaveSetting("DrasaLor", "Secure", "Telefono", gsTelefono)
        SaveSetting("DrasaLor", "Secure", "Fax", gsFax)
        SaveSetting("DrasaLor", "Secure", "Email", gsEmail)
        SaveSetting("DrasaLor", "Secure", "PWD", gsCodKey)
    End Sub
    Private Sub txtCAP_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsCAP = txtCAP.Text
    End Sub
    Private Sub txtCittà_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsCitta = txtCittà.Text
    End Sub
    Private Sub txtCognome_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsCognome = txtCognome.Text
    End Sub
    Private Sub txtFax_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsFax = txtFax.Text
    End Sub
    Private Sub txtIndirizzo_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsIndirizzo = txtIndirizzo.Text
    End Sub
    Private Sub txtMail_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsEmail = txtMail.Text
    End Sub
    Private Sub txtNome_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsNome = txtNome.Text
    End Sub
    Private Sub txtProv_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsProvincia = txtProv.Text
    End Sub
    Private Sub txtPWD_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsCodKey = Trim(txtPWD.Text)
    End Sub
    Private Sub txtSocieta_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsSocieta = txtSocieta.Text
    End Sub
    Private Sub txtStato_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsStato = txtStato.Text
    End Sub
    Private Sub txtTel_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs)
        gsTelefono = txtTel.Text
    End Sub
    ''' <summary>
    ''' These handlers keep each gs variable in step with its text box as the user types.
    ''' ComponiMessaggio and FormClosed can therefore use the latest edits without reading the
    ''' controls.
    ''' </summary>
    Private Sub txtNome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNome.TextChanged
        gsNome = txtNome.Text
    End Sub
    Private Sub txtCognome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCognome.TextChanged
        gsCognome = txtCognome.Text
    End Sub
    Private Sub txtSocieta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSocieta.TextChanged
        gsSocieta = txtSocieta.Text
    End Sub
    Private Sub txtIndirizzo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIndirizzo.TextChanged
        gsIndirizzo = txtIndirizzo.Text
    End Sub
    Private Sub txtCAP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCAP.TextChanged
        gsCAP = txtCAP.Text
    End Sub
    Private Sub txtCittà_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCittà.TextChanged
        gsCitta = txtCittà.Text
    End Sub
    Private Sub txtProv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProv.TextChanged
        gsProvincia = txtProv.Text
    End Sub
    Private Sub txtStato_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStato.TextChanged
        gsStato = txtStato.Text
    End Sub
    Private Sub txtTel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTel.TextChanged
        gsTelefono = txtTel.Text
    End Sub
    Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
        gsFax = txtFax.Text
    End Sub
    Private Sub txtMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMail.TextChanged
        gsEmail = txtMail.Text
    End Sub
    Private Sub lblCodice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCodice.Click

    End Sub
    ''' <summary>
    ''' Every keystroke copies the password box into gsCodKey, which FormClosed saves under the PWD
    ''' key.
    ''' </summary>
    Private Sub txtPWD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPWD.TextChanged
        gsCodKey = txtPWD.Text
    End Sub


    ''' <summary>
    ''' Holds the page-drawing object that BeginPrint creates; PrintPage relies on it being assigned
    ''' before the first page is drawn.
    ''' </summary>
    Private mStampaScheda As clsStampaScheda

    Private WithEvents mPrintDocScheda As PrintDocument

    ''' <summary>
    ''' Composes the letter once per print job, before any page is drawn, and pairs it with the
    ''' document in a new clsStampaScheda. If an exception occurs, the wait cursor is turned off and
    ''' the full exception text is shown in a critical message box.
    ''' </summary>
    Private Sub mPrintDocScheda_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles mPrintDocScheda.BeginPrint
        Try
            Dim Messaggio As String

            Messaggio = ComponiMessaggio()

            mStampaScheda = New clsStampaScheda(mPrintDocScheda, Messaggio)

        Catch ex As Exception
            Application.UseWaitCursor = False
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub mPrintDocScheda_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles mPrintDocScheda.PrintPage

        ' Drawing of each page is handed entirely to clsStampaScheda, which receives the page
        ' event arguments with their Graphics and margins.
        mStampaScheda.EseguiStampa(e)

    End Sub

End Class
