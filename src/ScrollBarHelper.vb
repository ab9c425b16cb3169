Public Class ScrollBarHelper
    Public Enum ScrollDirection
        Up
        Down
    End Enum
    Public Enum ScrollSpeed
        Line
    End Enum
    Public Shared Sub Scroll(target As Control, direction As ScrollDirection, speed As ScrollSpeed)
    End Sub
End Class
