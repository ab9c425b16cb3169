Public Class frmrss

End Class
