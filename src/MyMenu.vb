''' <summary>
''' A context menu that draws its items with MyRenderer, which keeps the default professional
''' colours and draws item text with GDI+, applying only the right-to-left flag.
''' </summary>
Public Class MyMenu
    Inherits ContextMenuStrip
    Public Sub New()
        Renderer = New MyRenderer
    End Sub
End Class

Public Class MyRenderer
    Inherits ToolStripProfessionalRenderer


    Protected Overrides Sub OnRenderItemText(ByVal e As ToolStripItemTextRenderEventArgs)
        Dim format As New StringFormat()
        ' The alignment and hotkey bits are never read, so the StringFormat keeps Near alignment
        ' and its default prefix handling.
        Dim RightToLeft As Boolean = ((e.TextFormat And TextFormatFlags.RightToLeft) <> 0)

        If RightToLeft Then
            format.FormatFlags = StringFormatFlags.DirectionRightToLeft
        End If

        Using brush As New SolidBrush(e.TextColor)

            e.Graphics.DrawString(e.Text, e.TextFont, brush, New RectangleF(e.TextRectangle.Location, e.TextRectangle.Size), format)
        End Using
        format.Dispose()
    End Sub
End Class
