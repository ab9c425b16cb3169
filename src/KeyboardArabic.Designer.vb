<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardArabic
    Inherits OnScreenKeyboard

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.Name = "KeyboardArabic"
        Me.Text = "ArabicKeyboard"
        Me.ResumeLayout(False)
    End Sub
End Class
