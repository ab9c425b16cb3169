Namespace WordEditor
    Public Class ColorTable
        Inherits ContextMenuStrip
        Public ReadOnly Property SelectedColor As Color = Color.Black
    End Class
End Namespace
