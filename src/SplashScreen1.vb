''' <summary>
''' Sealed class that declares no members of its own in this body.
''' </summary>
Public NotInheritable Class SplashScreen1

  
End Class
