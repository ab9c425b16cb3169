Public Class frmAutocomplete

End Class
