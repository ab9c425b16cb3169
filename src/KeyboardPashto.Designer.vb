<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardPashto
    Inherits OnScreenKeyboard

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "KeyboardPashto"
        Me.Text = "PashtoKeyboard"
        Me.ResumeLayout(False)
    End Sub
End Class
