Public Class frmShortcutEditor

End Class
