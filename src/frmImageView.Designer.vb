<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImageView
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb1 As System.Windows.Forms.PictureBox

    Private Sub InitializeComponent()
        Me.pb1 = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        Me.pb1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pb1.Name = "pb1"
        Me.Controls.Add(Me.pb1)
        Me.Name = "frmImageView"
        Me.ResumeLayout(False)
    End Sub
End Class
