Public Class KeyboardPashto

End Class
