' Stand-in for the desktop mail client that SendFileTo.MAPI drove through MAPI, which this
' machine lacks. It hands the message to System.Net.Mail, which delivers it as an .eml file into
' the folder "outbox" beside DalnoLia.exe: that folder stands for the mail client's outbox.
Imports System.IO
Imports System.Net.Mail

Namespace SendFileTo

    Public Class MAPI
        Private mDestinatari As New List(Of String)

        Public Sub AddRecipientTo(ByVal email As String)
            mDestinatari.Add(email)
        End Sub

        ''' <summary>
        ''' Returns 0 when the message is in the outbox, non-zero when it could not be delivered.
        ''' </summary>
        Public Function SendMailDirect(ByVal strSubject As String, ByVal strBody As String) As Integer
            Try
                Dim cartella As String = Path.Combine(Path.GetDirectoryName(GetType(MAPI).Assembly.Location), "outbox")
                Directory.CreateDirectory(cartella)
                Using msg As New MailMessage()
                    msg.From = New MailAddress(Environment.UserName & "@localhost")
                    For Each d As String In mDestinatari
                        msg.To.Add(d)
                    Next
                    msg.Subject = strSubject
                    msg.Body = strBody
                    Dim client As New SmtpClient()
                    client.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                    client.PickupDirectoryLocation = cartella
                    client.Send(msg)
                End Using
                Return 0
            Catch ex As Exception
                Return 1
            End Try
        End Function
    End Class

End Namespace
