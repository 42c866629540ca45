Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests need to drive the program as its user does: the globals of Module1 are shared,
''' so the tests run one at a time.
''' </summary>
Module Aiuti

    ''' <summary>
    ''' Runs azione; the first dialog of type tipo it opens (a message box unless told otherwise) is
    ''' answered with risposta. Returns the message box's text, or the dialog's caption; Nothing
    ''' when none opened.
    ''' </summary>
    Function RispondeAlMessaggio(ByVal azione As Action, ByVal risposta As DialogResult, Optional ByVal tipo As String = "MessageBoxForm") As String
        Dim testo As String = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.GetType().Name = tipo Then
                                       t.Stop()
                                       Dim campo As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                       testo = If(campo Is Nothing, f.Text, CStr(campo.GetValue(f)))
                                       f.DialogResult = risposta
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            t.Stop()
        End Try
        Return testo
    End Function

    ''' <summary>
    ''' The user's click on a tab: selects it and raises the tab control's Click.
    ''' </summary>
    Sub ClicScheda(ByVal f As DalnoLia.frmMain, ByVal indice As Integer)
        f.TabControl1.SelectedIndex = indice
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.TabControl1, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' A control's own Visible setting: the form is never shown, so Visible itself is always False.
    ''' </summary>
    Function Mostrato(ByVal c As Control) As Boolean
        Return CBool(GetType(Control).GetField("is_visible", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(c))
    End Function

    ''' <summary>
    ''' Prints the document through a PreviewPrintController and returns the number of pages.
    ''' </summary>
    Function Pagine(ByVal doc As PrintDocument) As Integer
        Dim anteprima As New PreviewPrintController()
        doc.PrintController = anteprima
        doc.Print()
        Return anteprima.GetPreviewPageInfo().Length
    End Function

    ''' <summary>
    ''' A new calculation as the program starts one, behind the licence check.
    ''' </summary>
    Function NuovoCalcolo() As DalnoLia.frmMain
        Dim f As New DalnoLia.frmMain()
        f.InizializzaNuovo()
        Return f
    End Function

    ''' <summary>
    ''' Runs keyMDA with a new frmPWD: azione acts on the dialog once it shows, then the dialog is
    ''' closed as its Ok button does. Returns keyMDA's answer.
    ''' </summary>
    Function ConAttivazione(ByVal azione As Action(Of DalnoLia.frmPWD)) As Boolean
        DalnoLia.My.MyProject.Forms.frmPWD = Nothing
        Dim dlg As DalnoLia.frmPWD = DalnoLia.My.MyProject.Forms.frmPWD
        AddHandler dlg.Shown, Sub()
                                  azione(dlg)
                                  dlg.cmdOk.PerformClick()
                              End Sub
        Return DalnoLia.keyMDA()
    End Function

End Module
