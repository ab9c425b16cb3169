Public Class frmFileExplorer

End Class
