Public Class KeyboardUrdu

End Class
