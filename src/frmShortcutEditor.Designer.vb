<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShortcutEditor
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "frmShortcutEditor"
        Me.ResumeLayout(False)
    End Sub
End Class
