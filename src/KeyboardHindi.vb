Public Class KeyboardHindi

End Class
