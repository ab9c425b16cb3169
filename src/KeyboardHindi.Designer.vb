<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardHindi
    Inherits OnScreenKeyboard

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "KeyboardHindi"
        Me.Text = "HindiKeyboard"
        Me.ResumeLayout(False)
    End Sub
End Class
