Public Class KeyboardArabic

End Class
