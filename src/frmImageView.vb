Public Class frmImageView
    ' The image tool (frmMain, View) puts its cropped image into pb1; the form only shows it.
End Class
