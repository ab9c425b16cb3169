Public Class frmeditkeyboard

End Class
