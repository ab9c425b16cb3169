Imports System.Drawing.Printing
Namespace WordEditor
    Public Class PrintRichText
        Public Sub New(rtb As RichTextBox, pageSettings As PageSettings)
        End Sub
        Public Sub PrintDialog()
        End Sub
        Public Sub PageSetupDlg()
        End Sub
        Public Sub PrintPreviewDlg()
        End Sub
    End Class
End Namespace
