' Prints one text message on a single page through a PrintDocument. The constructor sets 20 mm
' margins with SetMarginsMM and then stores the content rectangle in fields. EseguiStampa, called
' with the PrintPage event arguments, draws the message at that rectangle's top-left corner. Each
' method shows exceptions in a message box instead of rethrowing them.
Imports System.Drawing.Printing

Public Class clsStampaScheda
    Private mDoc As PrintDocument
    Private mMessaggio As String
    Private Left As Integer
    Private Right As Integer
    Private Top As Integer
    Private Bottom As Integer
    Private Width As Integer
    Private Height As Integer

    Public Sub New(ByVal pDoc As System.Drawing.Printing.PrintDocument, Messaggio As String)
        Try

            mDoc = pDoc

            ' The margins must be set before the bounds below, because those bounds read the
            ' margins back from DefaultPageSettings.
            Me.SetMarginsMM(20, 20, 20, 20)

            Left = mDoc.DefaultPageSettings.Bounds.Left + pDoc.DefaultPageSettings.Margins.Left
            Right = mDoc.DefaultPageSettings.Bounds.Right - pDoc.DefaultPageSettings.Margins.Right
            Top = mDoc.DefaultPageSettings.Bounds.Top + pDoc.DefaultPageSettings.Margins.Top
            Bottom = mDoc.DefaultPageSettings.Bounds.Bottom - pDoc.DefaultPageSettings.Margins.Bottom
            ' Keeps an extra 10 mm free above the bottom margin: ConvDaMM(10) gives 39.37, which
            ' rounds to 39 hundredths of an inch.
            Bottom = Bottom - ConvDaMM(10)
            Width = Right - Left
            Height = Bottom - Top

            mMessaggio = Messaggio

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' The text is drawn only at Left, Top and is not wrapped to Width or Height. HasMorePages is
    ''' set to False, so the job ends after this page.
    ''' </summary>
    Public Sub EseguiStampa(ByVal PaginaStampa As System.Drawing.Printing.PrintPageEventArgs)
        Try
            Dim nomeFont As String = "Microsoft Sans Serif"
            Dim stileFont As FontStyle = FontStyle.Regular
            Dim f As Font = New Font(nomeFont, 11, stileFont)
            Dim s As SizeF = PaginaStampa.Graphics.MeasureString(mMessaggio, f)
            Dim w As Single = s.Width
            Dim h As Single = s.Height
            PaginaStampa.Graphics.DrawString(mMessaggio, f, Brushes.Black, Left, Top)
            f.Dispose()

            PaginaStampa.HasMorePages = False

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub SetMarginsMM(ByVal Left As Double, ByVal Top As Double, ByVal Right As Double, ByVal Bottom As Double)
        Try
            Dim ss As Single
            Dim tt As Single
            Dim rr As Single
            Dim bb As Single
            Dim newRight As Single
            Dim newBottom As Single
            Dim nuoviMargins As Margins
            Dim nLeft As Integer
            Dim nRight As Integer
            Dim nTop As Integer
            Dim nBottom As Integer

            ' PrintableArea comes from the printer's page settings, while bounds and margins come
            ' from the document's.
            ss = mDoc.PrinterSettings.DefaultPageSettings.PrintableArea.Left
            rr = mDoc.PrinterSettings.DefaultPageSettings.PrintableArea.Right
            tt = mDoc.PrinterSettings.DefaultPageSettings.PrintableArea.Top
            bb = mDoc.PrinterSettings.DefaultPageSettings.PrintableArea.Bottom
            newRight = rr - ss
            newBottom = bb - tt
            nLeft = ConvDaMM(Left)
            nRight = ConvDaMM(Right)
            nTop = ConvDaMM(Top)
            nBottom = ConvDaMM(Bottom)
            ' If the page's right edge minus the requested margin exceeds the printable width, the
            ' margin becomes the right edge minus that width, plus 1. The bottom check does the
            ' same with the printable height.
            If mDoc.DefaultPageSettings.Bounds.Right - nRight > newRight Then _
                nRight = CInt(mDoc.DefaultPageSettings.Bounds.Right - newRight) + 1
            If mDoc.DefaultPageSettings.Bounds.Bottom - nBottom > newBottom Then _
                nBottom = CInt(mDoc.DefaultPageSettings.Bounds.Bottom - newBottom) + 1
            nuoviMargins = New System.Drawing.Printing.Margins(nLeft, nRight, nTop, nBottom)
            mDoc.DefaultPageSettings.Margins = nuoviMargins
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Converts millimetres to hundredths of an inch, the unit of PageSettings bounds and margins.
    ''' For example, 20 mm gives 78.74, which CInt rounds to 79.
    ''' </summary>
    Public Shared Function ConvDaMM(ByVal valMM As Double) As Integer
        Return CInt(valMM / 0.254)
    End Function

End Class
