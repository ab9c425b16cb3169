Namespace UrduTextRendrer

''' <summary>
''' Draws ToolStrip item text with Graphics.DrawString, using a StringFormat built from the item's
''' TextFormatFlags instead of the base renderer's drawing.
''' </summary>
Public Class UrduTextRendrer
    Inherits Windows.Forms.ToolStripProfessionalRenderer
    Protected Overrides Sub OnRenderItemText(ByVal e As System.Windows.Forms.ToolStripItemTextRenderEventArgs)
        Dim sf As New System.Drawing.StringFormat()

        ' Tests only the RightToLeft bit; when it is clear, the text format is left unchanged and
        ' drawn left-to-right.
        Dim rtl As Boolean = (e.TextFormat And TextFormatFlags.RightToLeft) = TextFormatFlags.RightToLeft
        If rtl Then
            sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
            ' 2 is TextFormatFlags.Right. Under DirectionRightToLeft, Near and Far swap sides, so
            ' the flag is flipped: right-aligned text then stays Near, which draws at the right
            ' edge.
            If e.TextFormat And TextFormatFlags.Right Then
                e.TextFormat -= TextFormatFlags.Right
            Else
                e.TextFormat += TextFormatFlags.Right
            End If
        End If

        ' Checked after the flip, so a left-aligned RTL item gains Right, gets Far, and Far under
        ' DirectionRightToLeft puts it at the left edge.
        If (e.TextFormat And TextFormatFlags.Right) = TextFormatFlags.Right Then
            sf.Alignment = StringAlignment.Far
        End If

        ' HidePrefix decides whether an ampersand hotkey marker is hidden or shown as an
        ' underline.
        If (e.TextFormat And TextFormatFlags.HidePrefix) = TextFormatFlags.HidePrefix Then
            sf.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide
        Else
            sf.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show
        End If

        Using brush As New SolidBrush(e.TextColor)
            e.Graphics.DrawString(e.Text, e.TextFont, brush, e.TextRectangle, sf)
        End Using
    End Sub
End Class

End Namespace
