Namespace OfficeClassic
''' <summary>
''' The tool-strip renderer of the Silver Black theme: the OfficeClassic colours, with the
''' right-to-left-aware item text of the Office2003Blue renderer.
''' </summary>
Public Class OfficeClassicRendrer
    Inherits Office2003Blue.Office2003BlueRendrer
    Public Sub New()
        MyBase.New(New OfficeClassic())
    End Sub
End Class
End Namespace
