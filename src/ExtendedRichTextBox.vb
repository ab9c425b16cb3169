Imports System.Text.RegularExpressions

''' <summary>
''' The editor of every tab: a RichTextBox that also takes the paragraph and character formats the
''' ribbon sets. Everything is built on the managed RichTextBox API (Select, SelectionFont,
''' SelectionCharOffset, SelectedText), so it runs where RichEdit's format messages do not exist.
''' </summary>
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

    Private Const BulletChar As Integer = &H2022

    ''' <summary>
    ''' A list marker at the start of a paragraph, ended by a tab: a symbol (bullet), "(label)" or
    ''' "label)", where the label is a number, letters or a Roman numeral.
    ''' </summary>
    Private Shared ReadOnly ListMarker As New Regex("\G(?:([^\w\s])|\(([0-9]+|[a-zA-Z]+)\)|([0-9]+|[a-zA-Z]+)\))\t")

    ''' <summary>While True, the selection moves made to format run by run raise no SelectionChanged.</summary>
    Private walking As Boolean

    Protected Overrides Sub OnSelectionChanged(e As EventArgs)
        If Not walking Then MyBase.OnSelectionChanged(e)
    End Sub

    ''' <summary>
    ''' Runs action once for each run of the selection that has one font and one colour, with that run
    ''' selected (once, at the caret, when nothing is selected), then selects the selection again.
    ''' A run stays within one line, as Mono's box reads the font of a selection over more than one
    ''' line from the first line alone, and paragraph ends are left out, as a font set on one there
    ''' reaches the first character of the next line.
    ''' </summary>
    Friend Sub ForEachRun(action As Action)
        Dim text = Me.Text
        ' Mono's SelectionLength counts two characters for each paragraph end, SelectedText one.
        Dim start = SelectionStart, length = SelectedText.Length
        walking = True
        Try
            If length = 0 Then
                action()
                Return
            End If
            Dim pos = start
            Do While pos < start + length
                If text(pos) = ControlChars.Lf Then
                    pos += 1
                    Continue Do
                End If
                Dim limit = start + length
                Dim lineEnd = text.IndexOf(ControlChars.Lf, pos)
                If lineEnd >= 0 Then limit = Math.Min(limit, lineEnd)
                Dim nextLine = GetFirstCharIndexFromLine(GetLineFromCharIndex(pos) + 1)
                If nextLine > pos Then limit = Math.Min(limit, nextLine)
                ' SelectionFont is Nothing and SelectionColor Empty over more than one, so the longest
                ' run from pos is found by halving.
                Dim good = 1, bad = limit - pos + 1, size = bad - 1
                Do While bad - good > 1
                    Me.Select(pos, size)
                    If SelectionFont IsNot Nothing AndAlso SelectionColor <> Color.Empty Then good = size Else bad = size
                    size = (good + bad) \ 2
                Loop
                Me.Select(pos, good)
                action()
                pos += good
            Loop
        Finally
            Me.Select(start, length)
            walking = False
        End Try
    End Sub

    ''' <summary>
    ''' HorizontalAlignment has no Justify: justified paragraphs are set, and read back, as Left.
    ''' </summary>
    Public Shadows Property SelectionAlignment As RichTextAlign
        Get
            Select Case MyBase.SelectionAlignment
                Case HorizontalAlignment.Center
                    Return RichTextAlign.Center
                Case HorizontalAlignment.Right
                    Return RichTextAlign.Right
                Case Else
                    Return RichTextAlign.Left
            End Select
        End Get
        Set(value As RichTextAlign)
            Select Case value
                Case RichTextAlign.Center
                    MyBase.SelectionAlignment = HorizontalAlignment.Center
                Case RichTextAlign.Right
                    MyBase.SelectionAlignment = HorizontalAlignment.Right
                Case Else
                    MyBase.SelectionAlignment = HorizontalAlignment.Left
            End Select
        End Set
    End Property

    ''' <summary>
    ''' The list of the selected paragraphs. The managed box has no numbered paragraphs (and Mono's
    ''' none with bullets), so each paragraph starts with its marker as text: "•", "(1)", "a)", "(iv)"...
    ''' followed by a tab, in the font and colour of the paragraph's first character. Setting a list
    ''' replaces any marker the paragraphs have; None removes it.
    ''' </summary>
    Public Property SelectionListType As ParaListStyle
        Get
            Dim list As New ParaListStyle
            Dim text = Me.Text
            Dim m = ListMarker.Match(text, ParagraphStart(text, SelectionStart))
            If m.Success Then
                If m.Groups(1).Success Then
                    list.BulletCharCode = AscW(m.Groups(1).Value)
                    list.Type = If(list.BulletCharCode = BulletChar, ParaListStyle.ListType.Bullet, ParaListStyle.ListType.CharBullet)
                Else
                    If m.Groups(2).Success Then list.Style = ParaListStyle.ListStyle.NumberInPar
                    Dim label = m.Groups(2).Value & m.Groups(3).Value
                    Dim capital = Char.IsUpper(label(0))
                    If Char.IsDigit(label(0)) Then
                        list.Type = ParaListStyle.ListType.Numbers
                    ElseIf label.ToLower.Trim("ivxlcdm".ToCharArray) = "" AndAlso (label.Length > 1 OrElse label.ToLower = "i") Then
                        ' Lists start at "a" or "i": a single other letter is read as a letter.
                        list.Type = If(capital, ParaListStyle.ListType.CapitalRoman, ParaListStyle.ListType.SmallRoman)
                    Else
                        list.Type = If(capital, ParaListStyle.ListType.CapitalLetters, ParaListStyle.ListType.SmallLetters)
                    End If
                End If
            End If
            Return list
        End Get
        Set(value As ParaListStyle)
            Dim text = Me.Text
            Dim start = SelectionStart, length = SelectedText.Length
            Dim first = ParagraphStart(text, start)
            Dim lastStart = ParagraphStart(text, start + Math.Max(length - 1, 0))
            Dim starts As New List(Of Integer) From {first}
            Dim i = text.IndexOf(ControlChars.Lf, first)
            Do While i >= 0 AndAlso i < lastStart
                starts.Add(i + 1)
                i = text.IndexOf(ControlChars.Lf, i + 1)
            Loop
            Dim number = If(value.NumberingStart > 0, value.NumberingStart, 1)
            Dim firstShift, shift As Integer
            Dim changed As Boolean
            walking = True
            Try
                ' From the last paragraph back, so the starts of the earlier ones stay where they are.
                For n = starts.Count - 1 To 0 Step -1
                    Dim p = starts(n)
                    Dim oldLength = ListMarker.Match(text, p).Length
                    Dim mark = MarkerText(value, number + n)
                    ' A selection from the paragraph's start keeps its marker; a caret goes after it.
                    If n = 0 AndAlso Not (start = p AndAlso length > 0) Then
                        firstShift = If(start >= p + oldLength, mark.Length - oldLength, p + mark.Length - start)
                    End If
                    If text.Substring(p, oldLength) <> mark Then
                        Me.Select(p + oldLength, If(p + oldLength < text.Length AndAlso text(p + oldLength) <> ControlChars.Lf, 1, 0))
                        Dim font = SelectionFont, color = SelectionColor
                        Me.Select(p, oldLength)
                        SelectedText = mark
                        Me.Select(p, mark.Length)
                        If font IsNot Nothing Then SelectionFont = font
                        If color <> Color.Empty Then SelectionColor = color
                        shift += mark.Length - oldLength
                        changed = True
                    End If
                Next
            Finally
                walking = False
            End Try
            If changed Then Me.Select(start + firstShift, If(length = 0, 0, Math.Max(length + shift - firstShift, 0)))
        End Set
    End Property

    ''' <summary>Mono's box draws no bullets, so bullets are the bullet list of SelectionListType.</summary>
    Public Shadows Property SelectionBullet As Boolean
        Get
            Return SelectionListType.Type = ParaListStyle.ListType.Bullet
        End Get
        Set(value As Boolean)
            SelectionListType = New ParaListStyle With {.Type = If(value, ParaListStyle.ListType.Bullet, ParaListStyle.ListType.None)}
        End Set
    End Property

    ''' <summary>
    ''' A managed font has only one underline: every style but None underlines each run of the
    ''' selection with it, None removes it.
    ''' </summary>
    Public Property SelectionUnderlineStyle As UnderlineStyle
        Get
            Return If(SelectionFont IsNot Nothing AndAlso SelectionFont.Underline, UnderlineStyle.Normal, UnderlineStyle.None)
        End Get
        Set(value As UnderlineStyle)
            ForEachRun(Sub()
                           Dim style = SelectionFont.Style And Not FontStyle.Underline
                           If value <> UnderlineStyle.None Then style = style Or FontStyle.Underline
                           SelectionFont = New Font(SelectionFont, style)
                       End Sub)
        End Set
    End Property

    ''' <summary>
    ''' Bold, italic, underline and strikeout of each run of the selection; its face and size stay.
    ''' A link is no font style and has no managed form, so Link is not kept.
    ''' </summary>
    Public Property SelectionCharStyle As CharStyle
        Get
            Dim f = SelectionFont
            Return New CharStyle With {.Bold = f IsNot Nothing AndAlso f.Bold, .Italic = f IsNot Nothing AndAlso f.Italic,
                                       .Underline = f IsNot Nothing AndAlso f.Underline, .Strikeout = f IsNot Nothing AndAlso f.Strikeout}
        End Get
        Set(value As CharStyle)
            Dim style = FontStyle.Regular
            If value.Bold Then style = style Or FontStyle.Bold
            If value.Italic Then style = style Or FontStyle.Italic
            If value.Underline Then style = style Or FontStyle.Underline
            If value.Strikeout Then style = style Or FontStyle.Strikeout
            ForEachRun(Sub() SelectionFont = New Font(SelectionFont, style))
        End Set
    End Property

    ''' <summary>
    ''' Superscript and subscript raise or lower the selection by a third of its font's height
    ''' (SelectionCharOffset, which Mono's box keeps at 0).
    ''' </summary>
    Public Property SelectionOffsetType As OffsetType
        Get
            Return If(SelectionCharOffset > 0, OffsetType.Superscript, If(SelectionCharOffset < 0, OffsetType.Subscript, OffsetType.None))
        End Get
        Set(value As OffsetType)
            Dim offset = If(SelectionFont, Font).Height \ 3
            SelectionCharOffset = If(value = OffsetType.Superscript, offset, If(value = OffsetType.Subscript, -offset, 0))
        End Set
    End Property

    ' Line spacing and the space before and after a paragraph have no managed form (they are
    ' RichEdit's paragraph format message alone), so they are only kept here.
    Public Property SelectionLineSpacing As ParaLineSpacing
    Public Property SelectionSpaceAfter As Integer
    Public Property SelectionSpaceBefore As Integer

    ''' <summary>Start of the paragraph that holds the character at index; paragraphs end with vbLf.</summary>
    Private Shared Function ParagraphStart(text As String, index As Integer) As Integer
        If index <= 0 OrElse text.Length = 0 Then Return 0
        Return text.LastIndexOf(ControlChars.Lf, Math.Min(index, text.Length) - 1) + 1
    End Function

    ''' <summary>The marker of the list item number n, with its tab; "" for no list.</summary>
    Private Shared Function MarkerText(list As ParaListStyle, n As Integer) As String
        Dim label As String
        Select Case list.Type
            Case ParaListStyle.ListType.None
                Return ""
            Case ParaListStyle.ListType.Bullet
                Return ChrW(BulletChar) & vbTab
            Case ParaListStyle.ListType.CharBullet
                Return ChrW(If(list.BulletCharCode > 0, list.BulletCharCode, BulletChar)) & vbTab
            Case ParaListStyle.ListType.SmallLetters, ParaListStyle.ListType.CapitalLetters
                label = ""
                Do While n > 0
                    n -= 1
                    label = ChrW(AscW("a"c) + n Mod 26) & label
                    n \= 26
                Loop
            Case ParaListStyle.ListType.SmallRoman, ParaListStyle.ListType.CapitalRoman
                label = ""
                Dim values = {1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1}
                Dim numerals = {"m", "cm", "d", "cd", "c", "xc", "l", "xl", "x", "ix", "v", "iv", "i"}
                For k = 0 To values.Length - 1
                    Do While n >= values(k)
                        label &= numerals(k)
                        n -= values(k)
                    Loop
                Next
            Case Else
                label = n.ToString
        End Select
        If list.Type = ParaListStyle.ListType.CapitalLetters OrElse list.Type = ParaListStyle.ListType.CapitalRoman Then label = label.ToUpper
        If list.Style = ParaListStyle.ListStyle.NumberInPar Then Return "(" & label & ")" & vbTab
        Return label & ")" & vbTab
    End Function
End Class
