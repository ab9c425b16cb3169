<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardUrdu
    Inherits OnScreenKeyboard

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "KeyboardUrdu"
        Me.Text = "UrduKeyboard"
        Me.ResumeLayout(False)
    End Sub
End Class
