<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardUrdu
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "KeyboardUrdu"
        Me.ResumeLayout(False)
    End Sub
End Class
