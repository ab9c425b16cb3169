Namespace Office2003Blue
Public Class Office2003BlueRendrer
    Inherits ToolStripProfessionalRenderer
    Public Sub New()
        MyBase.New(New Office2003Blue())
    End Sub

    ''' <summary>Lets another theme draw its strips with its own colour table and this renderer's text.</summary>
    Protected Sub New(ByVal table As ProfessionalColorTable)
        MyBase.New(table)
    End Sub

    Protected Overrides Sub OnRenderItemText(ByVal e As ToolStripItemTextRenderEventArgs)
        Dim format As New StringFormat()
        Dim RightToLeft As Boolean = ((e.TextFormat And TextFormatFlags.RightToLeft) = TextFormatFlags.RightToLeft)

        If RightToLeft Then
            format.FormatFlags = StringFormatFlags.DirectionRightToLeft

            ' DirectionRightToLeft mirrors Near and Far, so the Right flag is flipped first:
            ' right-aligned text then stays Near, the right edge, and left-aligned text goes Far.
            If (e.TextFormat And TextFormatFlags.Right) = TextFormatFlags.Right Then
                e.TextFormat -= TextFormatFlags.Right
            Else
                e.TextFormat += TextFormatFlags.Right
            End If
        End If

        If (e.TextFormat And TextFormatFlags.Right) = TextFormatFlags.Right Then
            format.Alignment = StringAlignment.Far
        End If

        ' Otherwise "&" marks the underlined hotkey.
        If (e.TextFormat And TextFormatFlags.HidePrefix) = TextFormatFlags.HidePrefix Then
            format.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Hide
        Else
            format.HotkeyPrefix = Drawing.Text.HotkeyPrefix.Show
        End If

        Using brush As New SolidBrush(e.TextColor)

            e.Graphics.DrawString(e.Text, e.TextFont, brush, CType(e.TextRectangle, RectangleF), format)
        End Using
        format.Dispose()
    End Sub
End Class
End Namespace
