Namespace WordEditor
    Public Class Format
        Public Shared ReadOnly [Single] As Integer = 0
        Public Shared ReadOnly OneAndHalf As Integer = 1
        Public Shared ReadOnly [Double] As Integer = 2
        Public Sub New(handle As IntPtr)
        End Sub
        Public Property SelectionFontName As String
        Public Property SelectionFontSize As Single
        Public Sub SetSelectionLineSpacing(spacing As Integer)
        End Sub
    End Class
End Namespace
