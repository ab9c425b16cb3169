Namespace DarkTheme
    Public Class DarkTheme
        Inherits ProfessionalColorTable
    End Class
End Namespace
