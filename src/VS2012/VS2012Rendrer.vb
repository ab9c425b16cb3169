' Supplies a ToolStrip renderer that paints strips from a fixed table of opaque colors and draws
' item text itself with GDI+. VS2012Rendrer hands a new VS2012 color table to the
' ToolStripProfessionalRenderer base, which reads the table's overridden properties whenever it
' paints backgrounds, borders, grips, margins and separators. Only item text bypasses the base:
' OnRenderItemText turns the item's TextFormatFlags into a StringFormat and draws with
' Graphics.DrawString. Several table properties return other properties of the same table, so
' changing one literal can change colors reported under other names.
Namespace VS2012

''' <summary>
''' Professional renderer whose colors all come from the VS2012 table and whose text drawing is
''' replaced by a StringFormat-based version.
''' </summary>
Public Class VS2012Rendrer
    Inherits Windows.Forms.ToolStripProfessionalRenderer
    Sub New()
        ' The table is bound once here through the base constructor; properties not overridden in
        ' VS2012 keep the ProfessionalColorTable defaults.
        MyBase.New(New VS2012)
    End Sub

    ''' <summary>
    ''' Replaces the base text painting entirely, since MyBase is never called; alignment, reading
    ''' direction and mnemonic display come only from the flags translated below.
    ''' </summary>
    Protected Overrides Sub OnRenderItemText(ByVal e As System.Windows.Forms.ToolStripItemTextRenderEventArgs)
        Dim sf As New System.Drawing.StringFormat()

        ' The RightToLeft bit is tested by masking, so other flags set on the item do not affect
        ' the result.
        Dim rtl As Boolean = (e.TextFormat And TextFormatFlags.RightToLeft) = TextFormatFlags.RightToLeft
        If rtl Then
            ' With DirectionRightToLeft, StringAlignment.Near means the right edge and Far the
            ' left, so the Right flag is flipped to keep the visual side; e.g. an RTL item with
            ' Right set loses it, stays Near, and still lands on the right.
            sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
            ' The And result is nonzero only when Right is set, so subtracting clears it and
            ' adding sets it without disturbing other bits; the changed flags stay on e for the
            ' rest of this call.
            If e.TextFormat And TextFormatFlags.Right Then
                e.TextFormat -= TextFormatFlags.Right
            Else
                e.TextFormat += TextFormatFlags.Right
            End If
        End If

        ' Right becomes Far; otherwise Alignment keeps its default of Near, so centered or
        ' vertical flags are not carried over.
        If (e.TextFormat And TextFormatFlags.Right) = TextFormatFlags.Right Then
            sf.Alignment = StringAlignment.Far
        End If

        ' HidePrefix suppresses the underline under the character after an ampersand; without it
        ' the mnemonic is shown, and in both cases the ampersand itself is not drawn.
        If (e.TextFormat And TextFormatFlags.HidePrefix) = TextFormatFlags.HidePrefix Then
            sf.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Hide
        Else
            sf.HotkeyPrefix = System.Drawing.Text.HotkeyPrefix.Show
        End If

        ' The brush is disposed on exit from the Using block; text is clipped and laid out within
        ' TextRectangle.
        Using brush As New SolidBrush(e.TextColor)
            e.Graphics.DrawString(e.Text, e.TextFont, brush, e.TextRectangle, sf)
        End Using
    End Sub
End Class

''' <summary>
''' Color table for the renderer; every literal has alpha 255, so all colors are opaque, and each
''' getter builds a new Color on every read.
''' </summary>
Class VS2012
    Inherits ProfessionalColorTable

    ''' <summary>
    ''' The three highlight colors below reuse the middle gradient stop of the matching state, so
    ''' editing a GradientMiddle value also moves the highlight; here that resolves to (255, 245,
    ''' 217).
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedHighlight() As System.Drawing.Color
        Get
            Return Me.ButtonSelectedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' Resolves to the literal in ButtonSelectedBorder, (229, 195, 101).
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As System.Drawing.Color
        Get
            Return Me.ButtonSelectedBorder
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedHighlight() As System.Drawing.Color
        Get
            Return Me.ButtonPressedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' Goes through ButtonPressedBorder, which itself returns ButtonSelectedBorder, so pressed
    ''' borders share the selected border literal.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As System.Drawing.Color
        Get
            Return Me.ButtonPressedBorder
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedHighlight() As System.Drawing.Color
        Get
            Return Me.ButtonCheckedGradientMiddle
        End Get
    End Property

    ''' <summary>
    ''' Returns ButtonSelectedBorder rather than a checked-specific border, so checked, pressed and
    ''' selected highlight borders all share one value.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As System.Drawing.Color
        Get
            Return Me.ButtonSelectedBorder
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedBorder() As System.Drawing.Color
        Get
            Return Me.ButtonSelectedBorder
        End Get
    End Property

    ''' <summary>
    ''' The single border literal that ButtonPressedBorder, ButtonCheckedHighlightBorder and both
    ''' highlight-border properties ultimately return; MenuItemBorder repeats the same numbers
    ''' separately.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedBorder() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 229, 195, 101)
        End Get
    End Property

    ''' <summary>
    ''' Begin and Middle of the checked gradient are equal, so only the second half of the fill
    ''' changes color, toward the End value.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 252, 242)
        End Get
    End Property

    ''' <summary>
    ''' ButtonSelectedGradientBegin equals ButtonCheckedGradientEnd, and ButtonSelectedGradientEnd
    ''' equals MenuItemSelected, so these pairs must be edited together to stay matched.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 252, 242)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 245, 217)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 236, 181)
        End Get
    End Property

    ''' <summary>
    ''' All three pressed stops hold the same value, so a pressed button fills with a flat color
    ''' rather than a gradient.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 232, 166)
        End Get
    End Property

    ''' <summary>
    ''' Checked and checked-while-selected backgrounds are identical; only the pressed state below
    ''' differs.
    ''' </summary>
    Public Overrides ReadOnly Property CheckBackground() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 230, 162)
        End Get
    End Property

    Public Overrides ReadOnly Property CheckSelectedBackground() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 230, 162)
        End Get
    End Property

    Public Overrides ReadOnly Property CheckPressedBackground() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 253, 170, 96)
        End Get
    End Property

    ''' <summary>
    ''' Grip dots are drawn from these two colors, dark and light.
    ''' </summary>
    Public Overrides ReadOnly Property GripDark() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 126, 138, 154)
        End Get
    End Property

    Public Overrides ReadOnly Property GripLight() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 227, 230, 232)
        End Get
    End Property

    ''' <summary>
    ''' All three image-margin stops are equal, giving a flat margin; the revealed variant below is
    ''' likewise flat with its own value.
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 223, 236, 239)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 233, 238, 238)
        End Get
    End Property

    ''' <summary>
    ''' Menu strip gradient has only two stops, Begin and End, which differ slightly.
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 162, 176, 202)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 168, 182, 206)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelected() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 255, 236, 181)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemBorder() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 229, 195, 101)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuBorder() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 105, 119, 135)
        End Get
    End Property

    ''' <summary>
    ''' Selected menu items use this two-stop gradient; MenuItemSelected above is the flat color
    ''' used where no gradient applies.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 252, 242, 255)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 254, 227, 148)
        End Get
    End Property

    ''' <summary>
    ''' Pressed menu items use three stops, Middle and End equal; End also equals
    ''' ToolStripDropDownBackground, so an open top-level item can blend into its drop-down.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 207, 211, 218)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 186, 192, 201)
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 186, 192, 201)
        End Get
    End Property

    ''' <summary>
    ''' SeparatorDark holds the higher channel values and SeparatorLight the lower ones; the base
    ''' renderer draws each where its name indicates.
    ''' </summary>
    Public Overrides ReadOnly Property SeparatorDark() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 171, 180, 190)
        End Get
    End Property

    Public Overrides ReadOnly Property SeparatorLight() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 117, 128, 145)
        End Get
    End Property

    ''' <summary>
    ''' Status strip gradient runs between these two values.
    ''' </summary>
    Public Overrides ReadOnly Property StatusStripGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 128, 140, 162)
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 111, 125, 149)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripBorder() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 99, 109, 126)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripDropDownBackground() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 218, 223, 231)
        End Get
    End Property

    ''' <summary>
    ''' ToolStrip background: Middle and End are equal, so the gradient changes only between Begin
    ''' and Middle.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 221, 226, 236)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 203, 210, 226)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 203, 210, 226)
        End Get
    End Property

    ''' <summary>
    ''' Content-panel and panel stops are each pairs of equal values, so both fill flat.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 137, 148, 163)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 137, 148, 163)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 156, 170, 193)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 156, 170, 193)
        End Get
    End Property

    ''' <summary>
    ''' Overflow button: Begin and Middle are equal and the change happens toward End.
    ''' </summary>
    Public Overrides ReadOnly Property OverflowButtonGradientBegin() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 233, 235, 237)
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 233, 235, 237)
        End Get
    End Property

    Public Overrides ReadOnly Property OverflowButtonGradientEnd() As System.Drawing.Color
        Get
            Return Color.FromArgb(255, 208, 213, 217)
        End Get
    End Property

End Class
End Namespace
