Public Class frmImageView

End Class
