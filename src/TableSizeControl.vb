Public Class TableSizeControl
    Inherits Control
    Public Property CellSize As Integer = 15
    Public Event TableSizeSelected As EventHandler(Of TableSizeEventArgs)
End Class
