<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardSindhi
    Inherits OnScreenKeyboard

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "KeyboardSindhi"
        Me.Text = "SindhiKeyboard"
        Me.ResumeLayout(False)
    End Sub
End Class
