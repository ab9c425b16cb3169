' Supplies the colours behind Office2003BlueRendrer: a ProfessionalColorTable whose overrides
' return fixed opaque colours, which the professional renderer uses to paint buttons, checks,
' grips, margins, menus, separators and strips. Any property not overridden here falls back to the
' base table's own colour. A few highlight and border properties return other properties of the
' same table rather than literals, so editing one getter can change several painted parts. Values
' shared across strips are plain duplicated literals and must be edited one by one.
Namespace Office2003Blue

''' <summary>
''' With no access modifier at namespace level the class is Friend, so only code in this assembly,
''' such as Office2003BlueRendrer's constructor, can create it; each getter builds a new Color on
''' every call and keeps no state.
''' </summary>
Class Office2003Blue
    Inherits ProfessionalColorTable

#Region "Button"

    ''' <summary>
    ''' Each highlight colour is taken from the middle stop of the matching gradient, so changing
    ''' ButtonSelectedGradientMiddle also changes this solid highlight.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedHighlight() As Color
        Get
            Return ButtonSelectedGradientMiddle
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedHighlightBorder() As Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedHighlight() As Color
        Get
            Return ButtonPressedGradientMiddle
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedHighlightBorder() As Color
        Get
            Return ButtonPressedBorder
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedHighlight() As Color
        Get
            Return ButtonCheckedGradientMiddle
        End Get
    End Property
    ''' <summary>
    ''' The checked border reuses ButtonSelectedBorder instead of a checked-specific colour, so
    ''' selected, checked and pressed buttons all share one outline.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedHighlightBorder() As Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property
    ''' <summary>
    ''' ButtonPressedHighlightBorder above reads this property, so that chain also ends at
    ''' ButtonSelectedBorder.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedBorder() As Color
        Get
            Return ButtonSelectedBorder
        End Get
    End Property
    ''' <summary>
    ''' Every FromArgb call in this table passes alpha first, and 255 means fully opaque; here that
    ''' is followed by red 0, green 0 and blue 128. MenuItemBorder repeats these four numbers as its
    ''' own literal, so the two are not linked.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 0, 128)
        End Get
    End Property
    ''' <summary>
    ''' The checked gradient runs from Begin through Middle to End; Middle also serves as
    ''' ButtonCheckedHighlight, and ButtonPressedGradientEnd repeats the Begin value.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonCheckedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 223, 154)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 195, 116)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonCheckedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 166, 76)
        End Get
    End Property
    ''' <summary>
    ''' The Begin and End of this selected gradient reappear as literals in
    ''' MenuItemSelectedGradientBegin and MenuItemSelectedGradientEnd, so menu items and buttons
    ''' match only while both copies agree.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 255, 222)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 225, 172)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 203, 136)
        End Get
    End Property
    ''' <summary>
    ''' CheckSelectedBackground and CheckPressedBackground reuse this Begin value as literals.
    ''' </summary>
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 254, 128, 62)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 255, 177, 109)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 223, 154)
        End Get
    End Property
    Public Overrides ReadOnly Property CheckBackground() As Color
        Get
            Return Color.FromArgb(255, 255, 192, 111)
        End Get
    End Property
    ''' <summary>
    ''' Selected and pressed checks return the same colour, so the check area looks the same on
    ''' hover and on press.
    ''' </summary>
    Public Overrides ReadOnly Property CheckSelectedBackground() As Color
        Get
            Return Color.FromArgb(255, 254, 128, 62)
        End Get
    End Property
    Public Overrides ReadOnly Property CheckPressedBackground() As Color
        Get
            Return Color.FromArgb(255, 254, 128, 62)
        End Get
    End Property

#End Region

#Region "Grip"

    Public Overrides ReadOnly Property GripDark() As Color
        Get
            Return Color.FromArgb(255, 39, 65, 118)
        End Get
    End Property

    Public Overrides ReadOnly Property GripLight() As Color
        Get
            Return Color.FromArgb(255, 255, 255, 255)
        End Get
    End Property

#End Region

#Region "ImageMargin"

    ''' <summary>
    ''' The image margin's three stops are copied exactly into ToolStripGradientBegin, Middle and
    ''' End, and its Begin and End also reappear in the pressed menu item gradient.
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 227, 239, 255)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 203, 225, 252)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 123, 164, 224)
        End Get
    End Property
    ''' <summary>
    ''' MenuItemPressedGradientMiddle repeats this Middle value; the Begin and End here are used
    ''' nowhere else in the table.
    ''' </summary>
    Public Overrides ReadOnly Property ImageMarginRevealedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 203, 221, 246)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginRevealedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 161, 197, 249)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginRevealedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 114, 155, 215)
        End Get
    End Property

#End Region

#Region "MenuStrip"

    ''' <summary>
    ''' This Begin and End pair is repeated unchanged for the rafting container, status strip, tool
    ''' strip content panel and tool strip panel, five places in all that must be edited together to
    ''' keep the strips matching.
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 158, 190, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 196, 218, 250)
        End Get
    End Property

#End Region

#Region "MenuItem"

    ''' <summary>
    ''' MenuItemSelected is one solid colour, separate from the selected gradient below, and its
    ''' value appears nowhere else in the table.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return Color.FromArgb(255, 255, 238, 194)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 0, 128)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 45, 150)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 255, 222)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 203, 136)
        End Get
    End Property
    ''' <summary>
    ''' In the pressed menu item gradient, Begin and End equal the image margin's Begin and End,
    ''' while Middle comes from the revealed image margin.
    ''' </summary>
    Public Overrides ReadOnly Property MenuItemPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 227, 239, 255)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 161, 197, 249)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 123, 164, 224)
        End Get
    End Property

#End Region

#Region "RaftingContainer"

    Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 158, 190, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 196, 218, 250)
        End Get
    End Property

#End Region

#Region "Separator"

    Public Overrides ReadOnly Property SeparatorDark() As Color
        Get
            Return Color.FromArgb(255, 106, 140, 203)
        End Get
    End Property
    Public Overrides ReadOnly Property SeparatorLight() As Color
        Get
            Return Color.FromArgb(255, 241, 249, 255)
        End Get
    End Property

#End Region

#Region "StatusStrip"

    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 158, 190, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 196, 218, 250)
        End Get
    End Property

#End Region

#Region "ToolStrip"

    Public Overrides ReadOnly Property ToolStripBorder() As Color
        Get
            Return Color.FromArgb(255, 59, 97, 156)
        End Get
    End Property
    ''' <summary>
    ''' The drop-down background sets red, green and blue each to 246, and no other property shares
    ''' this value.
    ''' </summary>
    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return Color.FromArgb(255, 246, 246, 246)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 227, 239, 255)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 203, 225, 252)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 123, 164, 224)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 158, 190, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 196, 218, 250)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 158, 190, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 196, 218, 250)
        End Get
    End Property

#End Region

#Region "OverflowButton"

    ''' <summary>
    ''' The overflow button gradient's three stops appear nowhere else in the table.
    ''' </summary>
    Public Overrides ReadOnly Property OverflowButtonGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 127, 177, 250)
        End Get
    End Property
    Public Overrides ReadOnly Property OverflowButtonGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 82, 127, 208)
        End Get
    End Property
    Public Overrides ReadOnly Property OverflowButtonGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 0, 53, 145)
        End Get
    End Property

#End Region

End Class

End Namespace
