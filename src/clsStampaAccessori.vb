Imports System.Drawing.Printing

''' <summary>
''' Stores the print document and the two Boolean flags given to its constructor in three private
''' fields.
''' </summary>
Public Class clsStampaAccessori
    Private mDoc As PrintDocument
    Private mDistanziali As Boolean
    Private mAccessori As Boolean

    Public Sub New(ByVal pDoc As System.Drawing.Printing.PrintDocument, ByVal bDistanziali As Boolean, ByVal bAccessori As Boolean)
        mDoc = pDoc
        mDistanziali = bDistanziali
        mAccessori = bAccessori
    End Sub

End Class
