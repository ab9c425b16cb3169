<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardHindi
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "KeyboardHindi"
        Me.ResumeLayout(False)
    End Sub
End Class
