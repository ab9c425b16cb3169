Namespace OOffice2007Azure

''' <summary>
''' Light azure palette for ToolStripProfessionalRenderer, with warm highlights on selected menu
''' items. Properties not overridden keep the base table's value.
''' </summary>
Class Office2007Azure
    Inherits ProfessionalColorTable

    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 233, 243, 253)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 212, 230, 248)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 190, 216, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripBorder() As Color
        Get
            Return Color.FromArgb(255, 101, 147, 207)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return Color.FromArgb(255, 250, 250, 250)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 213, 228, 242)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 233, 243, 253)
        End Get
    End Property
    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 213, 228, 242)
        End Get
    End Property
    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 190, 216, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 233, 243, 253)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 221, 236, 251)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 212, 230, 248)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            Return Color.FromArgb(255, 101, 147, 207)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return Color.FromArgb(255, 255, 189, 105)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return Color.FromArgb(255, 255, 231, 162)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 255, 244, 204)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 255, 214, 154)
        End Get
    End Property

End Class

End Namespace
