Public Class ExtendedRichTextBox
    Inherits RichTextBox

    Public Enum RichTextAlign
        Unknown = 0
        Left = 1
        Right = 2
        Center = 3
        Justify = 4
    End Enum

    Public Enum UnderlineStyle
        None
        Normal
        [Double]
        Dotted
        Dash
        DashDot
        DashDotDot
        Thick
        DoubleWave
        HeavyWave
        LongDash
        ThickDash
        ThickDashDotDot
        ThickDotted
        ThickLongDash
    End Enum

    Public Enum OffsetType
        None
        Superscript
        Subscript
    End Enum

    Public Class CharStyle
        Public Property Bold As Boolean
        Public Property Italic As Boolean
        Public Property Link As Boolean
        Public Property Strikeout As Boolean
        Public Property Underline As Boolean
    End Class

    Public Class ParaLineSpacing
        Public Enum LineSpacingStyle
            Unknown
        End Enum
        Public Property ExactSpacing As Integer
        Public Property SpacingStyle As LineSpacingStyle
    End Class

    Public Class ParaListStyle
        Public Enum ListType
            None
            Bullet
            Numbers
            SmallLetters
            CapitalLetters
            SmallRoman
            CapitalRoman
            CharBullet
        End Enum
        Public Enum ListStyle
            NumberAndParenthesis
            NumberInPar
        End Enum
        Public Property BulletCharCode As Integer
        Public Property NumberingStart As Integer
        Public Property Style As ListStyle
        Public Property Type As ListType
    End Class

    Public Property SelectionCharStyle As CharStyle
    Public Property SelectionLineSpacing As ParaLineSpacing
    Public Property SelectionListType As ParaListStyle
    Public Property SelectionOffsetType As OffsetType
    Public Property SelectionSpaceAfter As Integer
    Public Property SelectionSpaceBefore As Integer
    Public Property SelectionUnderlineStyle As UnderlineStyle
    Public Shadows Property SelectionAlignment As RichTextAlign
End Class
