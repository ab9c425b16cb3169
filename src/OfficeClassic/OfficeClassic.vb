Namespace OfficeClassic

''' <summary>
''' Silver palette with black borders for ToolStripProfessionalRenderer, the tool-strip half of
''' the Silver Black theme. Properties not overridden keep the base table's value.
''' </summary>
Class OfficeClassic
    Inherits ProfessionalColorTable

    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 245, 245, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 222, 222, 222)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 192, 192, 192)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 0, 0)
        End Get
    End Property
    Public Overrides ReadOnly Property ToolStripDropDownBackground() As Color
        Get
            Return Color.FromArgb(255, 240, 240, 240)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 224, 224, 224)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 192, 192, 192)
        End Get
    End Property
    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 224, 224, 224)
        End Get
    End Property
    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 160, 160, 160)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 245, 245, 245)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 222, 222, 222)
        End Get
    End Property
    Public Overrides ReadOnly Property ImageMarginGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 192, 192, 192)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 0, 0)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 0, 0)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelected() As Color
        Get
            Return Color.FromArgb(255, 200, 200, 200)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 232, 232, 232)
        End Get
    End Property
    Public Overrides ReadOnly Property MenuItemSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 176, 176, 176)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedBorder() As Color
        Get
            Return Color.FromArgb(255, 0, 0, 0)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 232, 232, 232)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 208, 208, 208)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonSelectedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 176, 176, 176)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientBegin() As Color
        Get
            Return Color.FromArgb(255, 128, 128, 128)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientMiddle() As Color
        Get
            Return Color.FromArgb(255, 160, 160, 160)
        End Get
    End Property
    Public Overrides ReadOnly Property ButtonPressedGradientEnd() As Color
        Get
            Return Color.FromArgb(255, 192, 192, 192)
        End Get
    End Property
    Public Overrides ReadOnly Property SeparatorDark() As Color
        Get
            Return Color.FromArgb(255, 64, 64, 64)
        End Get
    End Property
    Public Overrides ReadOnly Property SeparatorLight() As Color
        Get
            Return Color.FromArgb(255, 255, 255, 255)
        End Get
    End Property

End Class

End Namespace
