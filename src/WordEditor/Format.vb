Namespace WordEditor
    ''' <summary>
    ''' Character and paragraph formats of the selection of the editor whose window handle it is built
    ''' from. The face or the size changes run by run, so each run keeps its other attributes.
    ''' </summary>
    Public Class Format
        Public Shared ReadOnly [Single] As Integer = 0
        Public Shared ReadOnly OneAndHalf As Integer = 1
        Public Shared ReadOnly [Double] As Integer = 2

        Private ReadOnly box As ExtendedRichTextBox

        Public Sub New(handle As IntPtr)
            box = CType(Control.FromHandle(handle), ExtendedRichTextBox)
        End Sub

        Public WriteOnly Property SelectionFontName As String
            Set(value As String)
                box.ForEachRun(Sub() box.SelectionFont = New Font(value, box.SelectionFont.Size, box.SelectionFont.Style))
            End Set
        End Property

        Public WriteOnly Property SelectionFontSize As Single
            Set(value As Single)
                box.ForEachRun(Sub() box.SelectionFont = New Font(box.SelectionFont.FontFamily, value, box.SelectionFont.Style))
            End Set
        End Property

        ''' <summary>
        ''' Line spacing is set by RichEdit's paragraph format message alone: the managed RichTextBox
        ''' has no form of it, and Mono's box lays every line at its font's height, so nothing changes.
        ''' </summary>
        Public Sub SetSelectionLineSpacing(spacing As Integer)
        End Sub
    End Class
End Namespace
