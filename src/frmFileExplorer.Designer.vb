<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileExplorer
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmFileExplorer"
        Me.ResumeLayout(False)
    End Sub
End Class
