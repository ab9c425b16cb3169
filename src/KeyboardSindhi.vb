Public Class KeyboardSindhi

End Class
