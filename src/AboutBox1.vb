''' <summary>
''' Fills this about dialog from the assembly's metadata when the form loads and closes it when OK
''' is clicked. If no title attribute is set, the caption falls back to the assembly name without
''' its extension.
''' </summary>
Public NotInheritable Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Impostare il titolo della finestra di dialogo
        Dim ApplicationTitle As String
        ' An unset title comes back as an empty string. In that case the assembly file name is
        ' used instead, giving a caption such as "Informazioni su <name>".
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("Informazioni su {0}", ApplicationTitle)
        ' Inizializzare le informazioni sul testo della finestra di dialogo
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format("Versione {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
        TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

    Private Sub TableLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TableLayoutPanel.Paint

    End Sub
End Class
