' Stand-in for the Windows Script Host COM interop IWshRuntimeLibrary (desktop shortcut).
Namespace IWshRuntimeLibrary
    Public Interface IWshShortcut
        Property TargetPath As String
        Property IconLocation As String
        Sub Save()
    End Interface
    Public Class WshShell
        Public Function CreateShortcut(PathLink As String) As Object
            Return Nothing
        End Function
    End Class
End Namespace
