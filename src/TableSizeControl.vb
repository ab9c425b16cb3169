''' <summary>
''' The grid under the Table button: hovering marks the cells up to the pointer and shows the size
''' picked as the control's Text, and a click raises TableSizeSelected with that size.
''' </summary>
Public Class TableSizeControl
    Inherits Control

    Private Const GridColumns As Integer = 10
    Private Const GridRows As Integer = 8
    Private m_cellSize As Integer = 15
    ''' <summary>Columns and rows under the pointer; empty while it is outside the grid.</summary>
    Private picked As Size

    Public Event TableSizeSelected As EventHandler(Of TableSizeEventArgs)

    Public Sub New()
        DoubleBuffered = True
        Text = "Insert Table"
        SetSize()
    End Sub

    Public Property CellSize As Integer
        Get
            Return m_cellSize
        End Get
        Set(value As Integer)
            m_cellSize = value
            SetSize()
            Invalidate()
        End Set
    End Property

    Private Sub SetSize()
        Size = New Size(GridColumns * m_cellSize + 1, GridRows * m_cellSize + FontHeight + 6)
    End Sub

    Private Function SizeAt(p As Point) As Size
        If p.X < 0 OrElse p.Y < 0 OrElse p.X >= GridColumns * m_cellSize OrElse p.Y >= GridRows * m_cellSize Then Return Size.Empty
        Return New Size(p.X \ m_cellSize + 1, p.Y \ m_cellSize + 1)
    End Function

    Private Sub Pick(s As Size)
        If s <> picked Then
            picked = s
            Text = If(s.IsEmpty, "Insert Table", s.Width & " x " & s.Height & " Table")
            Invalidate()
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        Pick(SizeAt(e.Location))
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        Pick(Size.Empty)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dim s = SizeAt(e.Location)
        If e.Button = MouseButtons.Left AndAlso Not s.IsEmpty Then RaiseEvent TableSizeSelected(Me, New TableSizeEventArgs(s))
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        For c = 0 To GridColumns - 1
            For r = 0 To GridRows - 1
                Dim cell As New Rectangle(c * m_cellSize, r * m_cellSize, m_cellSize, m_cellSize)
                e.Graphics.FillRectangle(If(c < picked.Width AndAlso r < picked.Height, SystemBrushes.Highlight, SystemBrushes.Window), cell)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, cell)
            Next
        Next
        TextRenderer.DrawText(e.Graphics, Text, Font, New Point(2, GridRows * m_cellSize + 3), ForeColor)
    End Sub
End Class
