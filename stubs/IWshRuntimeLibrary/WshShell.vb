' Stand-in for the Windows Script Host COM interop IWshRuntimeLibrary (desktop shortcut). Save writes the
' shortcut as a plain text file, not a Windows .lnk: "TargetPath=<target>" and "IconLocation=<icon>" lines.
Namespace IWshRuntimeLibrary
    Public Interface IWshShortcut
        Property TargetPath As String
        Property IconLocation As String
        Sub Save()
    End Interface
    Public Class WshShell
        Public Function CreateShortcut(PathLink As String) As Object
            Return New WshShortcut With {.FullName = PathLink}
        End Function
    End Class
    Friend Class WshShortcut
        Implements IWshShortcut
        Public Property FullName As String
        Public Property TargetPath As String Implements IWshShortcut.TargetPath
        Public Property IconLocation As String Implements IWshShortcut.IconLocation
        Public Sub Save() Implements IWshShortcut.Save
            IO.File.WriteAllLines(FullName, {"TargetPath=" & TargetPath, "IconLocation=" & IconLocation})
        End Sub
    End Class
End Namespace
