Public Class frmtypinggame

End Class
