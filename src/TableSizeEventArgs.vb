''' <summary>
''' Event data that carries one Size fixed at construction and exposes it read-only through
''' SelectedSize.
''' </summary>
Public Class TableSizeEventArgs
    Inherits EventArgs
    Public Sub New(ByVal selectedSize As Size)
        m_selectedSize = selectedSize
    End Sub

    Private m_selectedSize As Size

    Public ReadOnly Property SelectedSize() As Size
        Get
            Return m_selectedSize
        End Get
    End Property

End Class
