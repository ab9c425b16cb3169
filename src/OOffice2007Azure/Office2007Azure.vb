Namespace OOffice2007Azure
    Public Class Office2007Azure
        Inherits ProfessionalColorTable
    End Class
End Namespace
