Namespace OfficeClassic
    Public Class OfficeClassicRendrer
        Inherits ToolStripProfessionalRenderer
    End Class
End Namespace
