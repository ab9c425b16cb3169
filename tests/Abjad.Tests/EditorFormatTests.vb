Imports Abjad

''' <summary>
''' The editor's own classes (ExtendedRichTextBox, WordEditor.Format, ColorTable, PrintRichText,
''' TableSizeControl) driven through frmMain's ribbon buttons and handlers, each on a tab of its own.
''' </summary>
Public Class EditorFormatTests
    Private Shared ReadOnly Serif As String = FontFamily.GenericSerif.Name
    Private Shared ReadOnly Mono As String = FontFamily.GenericMonospace.Name

    ''' <summary>Opens a tab holding text, runs test on its editor, then closes the tab.</summary>
    Private Shared Sub WithEditor(text As String, test As Action(Of ExtendedRichTextBox), Optional answer As Action(Of Form) = Nothing)
        Dim run As Action = Sub()
                                Dim before = Main.FATabS.SelectedItem
                                Main.New_TAB()
                                Dim tab = Main.FATabS.SelectedItem
                                Try
                                    Dim box = tab.Controls.OfType(Of ExtendedRichTextBox).First
                                    box.Text = text
                                    test(box)
                                Finally
                                    Main.FATabS.RemoveTab(tab)
                                    If Main.FATabS.Items.Contains(before) Then Main.FATabS.SelectedItem = before
                                End Try
                            End Sub
        If answer Is Nothing Then OnUi(run) Else OnUi(answer, run)
    End Sub

    Private Shared Sub PickFont(combo As RibbonComboBox, handler As String, text As String)
        Raise(Main, GetType(frmMain), handler, combo, New RibbonItemEventArgs(New RibbonButton(text)))
    End Sub

    Private Shared Function FontAt(box As RichTextBox, start As Integer, length As Integer) As Font
        box.Select(start, length)
        Return box.SelectionFont
    End Function

    <Fact>
    Public Sub BoldItalicAndUnderlineButtonsStyleTheSelection()
        WithEditor("one two", Sub(box)
                                  box.Select(4, 3)
                                  Main.btnbold.PerformClick()
                                  Main.btnitalic.PerformClick()
                                  Main.btnunderline.PerformClick()
                                  Assert.Equal(FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline, FontAt(box, 4, 3).Style)
                                  Assert.True(Main.btnbold.Checked AndAlso Main.btnitalic.Checked AndAlso Main.btnunderline.Checked)
                                  Assert.Equal(FontStyle.Regular, FontAt(box, 0, 3).Style)
                                  box.Select(4, 3)
                                  Main.btnbold.PerformClick()
                                  Assert.Equal(FontStyle.Italic Or FontStyle.Underline, FontAt(box, 4, 3).Style)
                              End Sub)
    End Sub

    <Fact>
    Public Sub FormatPainterGivesTheKeptFormatToTheNextMouseSelection()
        WithEditor("alpha beta gamma", Sub(box)
                                           box.Select(6, 4)
                                           box.SelectionFont = New Font(Serif, 12, FontStyle.Bold Or FontStyle.Italic)
                                           Main.btnformat.PerformClick()
                                           box.Select(11, 5)
                                           Raise(box, GetType(Control), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                                           Assert.Equal("alpha beta gamma", box.Text)
                                           Assert.Equal(FontStyle.Bold Or FontStyle.Italic, FontAt(box, 11, 5).Style)
                                           Assert.False(Main.btnformat.Checked)
                                       End Sub)
    End Sub

    <Fact>
    Public Sub GoToLineOneIsTheFirstLine()
        WithEditor("one" & vbLf & "two" & vbLf & "three", Sub(box)
                                                              Main.ToolStripTextBox1.Text = "2"
                                                              Main.LinesStatusBarItem.PerformClick()
                                                              Assert.Equal(4, box.SelectionStart)
                                                          End Sub)
    End Sub

    <Fact>
    Public Sub UnderlineDropDownUnderlinesEachRunAndNoneTakesItOff()
        WithEditor("one two", Sub(box)
                                  box.Select(0, 3)
                                  box.SelectionFont = New Font(Serif, 12, FontStyle.Bold)
                                  Raise(Main, GetType(frmMain), "btnunderline_MouseEnter_1", Main.btnunderline, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                                  box.SelectAll()
                                  CType(CType(Main.btnunderline.DropDownItems(0), RibbonButtonList).Buttons(0), RibbonButton).PerformClick()
                                  Assert.Equal({FontStyle.Bold Or FontStyle.Underline, FontStyle.Underline}, {FontAt(box, 0, 3).Style, FontAt(box, 4, 3).Style})
                                  box.SelectAll()
                                  CType(Main.btnunderline.DropDownItems(1), RibbonButton).PerformClick()
                                  Assert.Equal({FontStyle.Bold, FontStyle.Regular}, {FontAt(box, 0, 3).Style, FontAt(box, 4, 3).Style})
                              End Sub)
    End Sub

    <Fact>
    Public Sub FontCombosSetFaceAndSizeOfTheSelection()
        WithEditor("one two", Sub(box)
                                  box.Select(4, 3)
                                  PickFont(Main.cbofont, "cbofont_DropDownItemClicked", Serif)
                                  PickFont(Main.cbofontsize, "cbofontsize_DropDownItemClicked", "20")
                                  Assert.Equal(Serif, FontAt(box, 4, 3).Name)
                                  Assert.Equal(20.0F, FontAt(box, 4, 3).Size)
                                  Assert.NotEqual(20.0F, FontAt(box, 0, 3).Size)
                              End Sub)
    End Sub

    <Fact>
    Public Sub FaceAndSizeChangeRunByRunKeepingEachRunsOtherAttributes()
        WithEditor("alpha beta" & vbLf & "gamma", Sub(box)
                                                      box.Select(0, 5)
                                                      box.SelectionFont = New Font(FontFamily.GenericSansSerif.Name, 10, FontStyle.Bold)
                                                      box.SelectionColor = Color.Red
                                                      box.Select(6, 4)
                                                      box.SelectionFont = New Font(Mono, 14, FontStyle.Italic)
                                                      box.Select(11, 5)
                                                      box.SelectionFont = New Font(Serif, 12, FontStyle.Strikeout)
                                                      box.SelectAll()
                                                      PickFont(Main.cbofontsize, "cbofontsize_DropDownItemClicked", "18")
                                                      Assert.Equal(0, box.SelectionStart)
                                                      Assert.Equal(box.TextLength, box.SelectedText.Length)
                                                      Dim gamma = FontAt(box, 11, 5)
                                                      Assert.Equal({Serif, "18", "Strikeout"}, {gamma.Name, gamma.Size.ToString, gamma.Style.ToString})
                                                      box.SelectAll()
                                                      PickFont(Main.cbofont, "cbofont_DropDownItemClicked", Serif)
                                                      Dim alpha = FontAt(box, 0, 5), beta = FontAt(box, 6, 4)
                                                      Assert.Equal({Serif, "18", "Bold"}, {alpha.Name, alpha.Size.ToString, alpha.Style.ToString})
                                                      Assert.Equal({Serif, "18", "Italic"}, {beta.Name, beta.Size.ToString, beta.Style.ToString})
                                                      box.Select(0, 5)
                                                      Assert.Equal(Color.Red.ToArgb, box.SelectionColor.ToArgb)
                                                  End Sub)
    End Sub

    <Fact>
    Public Sub GrowAndShrinkChangeAOneFontSelectionByOnePoint()
        WithEditor("one two", Sub(box)
                                  box.SelectAll()
                                  box.SelectionFont = New Font(Serif, 12)
                                  Main.btnfontbig.PerformClick()
                                  Assert.Equal(13.0F, FontAt(box, 0, 7).Size)
                                  Main.btnfontsmall.PerformClick()
                                  Main.btnfontsmall.PerformClick()
                                  Assert.Equal(11.0F, FontAt(box, 0, 7).Size)
                              End Sub)
    End Sub

    <Fact>
    Public Sub ColourDropDownsColourAndHighlightTheSelection()
        WithEditor("one two", Sub(box)
                                  box.Select(4, 3)
                                  Dim swatch = Function(table As WordEditor.ColorTable, c As Color) table.Items.Cast(Of ToolStripItem).First(Function(i) Color.Equals(i.Tag, c))
                                  Raise(Main.CTtextcolor, GetType(ToolStrip), "OnItemClicked", New ToolStripItemClickedEventArgs(swatch(Main.CTtextcolor, Color.Red)))
                                  Raise(Main.CTbackcolor, GetType(ToolStrip), "OnItemClicked", New ToolStripItemClickedEventArgs(swatch(Main.CTbackcolor, Color.Yellow)))
                                  box.Select(4, 3)
                                  Assert.Equal(Color.Red.ToArgb, box.SelectionColor.ToArgb)
                                  Assert.Equal(Color.Yellow.ToArgb, box.SelectionBackColor.ToArgb)
                                  box.Select(0, 3)
                                  Assert.NotEqual(Color.Red.ToArgb, box.SelectionColor.ToArgb)
                              End Sub)
    End Sub

    <Fact>
    Public Sub MoreColoursOpensTheColourDialogAndCancelKeepsTheColour()
        Dim dialogs As New List(Of String)
        WithEditor("one two", Sub(box)
                                  box.Select(4, 3)
                                  Dim more = Main.CTtextcolor.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "More Colours")
                                  Dim before = Main.CTtextcolor.SelectedColor
                                  Raise(Main.CTtextcolor, GetType(ToolStrip), "OnItemClicked", New ToolStripItemClickedEventArgs(more))
                                  Assert.Equal(before, Main.CTtextcolor.SelectedColor)
                                  box.Select(4, 3)
                                  Assert.NotEqual(Color.Red.ToArgb, box.SelectionColor.ToArgb)
                              End Sub, Sub(f)
                                           dialogs.Add(f.GetType.Name)
                                           Reply(DialogResult.Cancel)(f)
                                       End Sub)
        Assert.Equal(1, dialogs.Count)
    End Sub

    <Fact>
    Public Sub BulletButtonPutsBulletsOnTheSelectedParagraphsAndTakesThemOff()
        WithEditor("one" & vbLf & "two" & vbLf & "three", Sub(box)
                                                               box.Select(1, 5)
                                                               Main.btnbullet.PerformClick()
                                                               Assert.Equal({"•" & vbTab & "one", "•" & vbTab & "two", "three"}, box.Lines)
                                                               Assert.True(Main.btnbullet.Checked)
                                                               Assert.True(box.SelectionBullet)
                                                               Main.btnbullet.PerformClick()
                                                               Assert.Equal({"one", "two", "three"}, box.Lines)
                                                               Assert.False(Main.btnbullet.Checked)
                                                           End Sub)
    End Sub

    <Fact>
    Public Sub NumberListsNumberEachParagraphAndNumbersAgainRemovesAnyList()
        WithEditor("one" & vbLf & "two" & vbLf & "three", Sub(box)
                                                               Raise(Main, GetType(frmMain), "btnnumbers_MouseEnter", Main.btnnumbers, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                                                               Dim lists = CType(Main.btnnumbers.DropDownItems(0), RibbonButtonList).Buttons
                                                               box.SelectAll()
                                                               CType(lists(0), RibbonButton).PerformClick()
                                                               Assert.Equal({"(1)" & vbTab & "one", "(2)" & vbTab & "two", "(3)" & vbTab & "three"}, box.Lines)
                                                               Assert.Equal(box.TextLength, box.SelectedText.Length)
                                                               CType(lists(3), RibbonButton).PerformClick()
                                                               Assert.Equal({"(I)" & vbTab & "one", "(II)" & vbTab & "two", "(III)" & vbTab & "three"}, box.Lines)
                                                               box.Select(10, 0)
                                                               CType(lists(0), RibbonButton).PerformClick()
                                                               Assert.Equal({"(I)" & vbTab & "one", "two", "(III)" & vbTab & "three"}, box.Lines)
                                                               Assert.Equal(8, box.SelectionStart)
                                                               box.SelectAll()
                                                               CType(lists(1), RibbonButton).PerformClick()
                                                               Assert.Equal({"(A)" & vbTab & "one", "(B)" & vbTab & "two", "(C)" & vbTab & "three"}, box.Lines)
                                                               CType(lists(4), RibbonButton).PerformClick()
                                                               Assert.Equal({"(i)" & vbTab & "one", "(ii)" & vbTab & "two", "(iii)" & vbTab & "three"}, box.Lines)
                                                               CType(Main.btnnumbers.DropDownItems(1), RibbonButton).PerformClick()
                                                               Assert.Equal({"one", "two", "three"}, box.Lines)
                                                           End Sub)
    End Sub

    <Fact>
    Public Sub AlignmentButtonsAlignTheParagraphAndFollowTheCaret()
        WithEditor("first" & vbLf & "second", Sub(box)
                                                  box.Select(1, 0)
                                                  Main.btnaligncenter.PerformClick()
                                                  Assert.Equal(ExtendedRichTextBox.RichTextAlign.Center, box.SelectionAlignment)
                                                  box.Select(8, 0)
                                                  Main.btnalignright.PerformClick()
                                                  Assert.Equal(HorizontalAlignment.Right, CType(box, RichTextBox).SelectionAlignment)
                                                  Dim checks = Function() {Main.btnalignleft.Checked, Main.btnaligncenter.Checked, Main.btnalignright.Checked, Main.btnalign.Checked}
                                                  box.Select(2, 0)
                                                  Assert.Equal({False, True, False, False}, checks())
                                                  box.Select(9, 0)
                                                  Assert.Equal({False, False, True, False}, checks())
                                                  ' HorizontalAlignment has no Justify: a justified paragraph reads back as Left.
                                                  Main.btnalign.PerformClick()
                                                  Assert.Equal(ExtendedRichTextBox.RichTextAlign.Left, box.SelectionAlignment)
                                              End Sub)
    End Sub

    ''' <summary>Pages shown by the print preview window, copied before it closes.</summary>
    Private Shared Function PreviewPages(pages As List(Of Bitmap)) As Action(Of Form)
        Return Sub(f)
                   For Each p In f.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of PictureBox))
                       pages.Add(New Bitmap(p.Image))
                   Next
                   f.Close()
               End Sub
    End Function

    Private Shared Function CountPixels(page As Bitmap, match As Func(Of Color, Boolean)) As Integer
        Dim n = 0
        For y = 100 To 300
            For x = 0 To page.Width - 1
                If match(page.GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function

    <Fact>
    Public Sub PrintPreviewShowsTheDocumentInItsColours()
        Dim pages As New List(Of Bitmap)
        WithEditor("Red words and black words", Sub(box)
                                                    box.SelectAll()
                                                    box.SelectionFont = New Font(Serif, 24)
                                                    box.Select(0, 9)
                                                    box.SelectionColor = Color.Red
                                                    Main.menubtnprintpreview.PerformClick()
                                                End Sub, PreviewPages(pages))
        Assert.Equal(1, pages.Count)
        Assert.True(CountPixels(pages(0), Function(c) c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80) > 100)
        Assert.True(CountPixels(pages(0), Function(c) c.R < 80 AndAlso c.G < 80 AndAlso c.B < 80) > 100)
    End Sub

    <Fact>
    Public Sub LongTextGoesOnPageAfterPageWithoutGivenPageSettings()
        Dim pages As New List(Of Bitmap)
        WithEditor(String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(n) "line " & n)),
                   Sub(box) Call New WordEditor.PrintRichText(box, Nothing).PrintPreviewDlg(), PreviewPages(pages))
        Assert.True(pages.Count > 1)
        Assert.All(pages, Sub(p) Assert.True(CountPixels(p, Function(c) c.R < 80 AndAlso c.G < 80 AndAlso c.B < 80) > 50))
    End Sub

    <Fact>
    Public Sub TableGridShowsThePickedSizeAndInsertsATableOfIt()
        WithEditor("abc", Sub(box)
                              box.Select(3, 0)
                              Dim grid = CType(Main.hosttable.HostedControl, TableSizeControl)
                              Dim cell = grid.CellSize
                              Raise(grid, GetType(Control), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 2 * cell + 3, 3 * cell + 3, 0))
                              Assert.Equal("3 x 4 Table", grid.Text)
                              Raise(grid, GetType(Control), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 2 * cell + 3, 3 * cell + 3, 0))
                              ' Mono's RTF reader keeps a table's rows as paragraphs and drops its cells.
                              Assert.Equal(4, box.Text.Count(Function(c) c = ControlChars.Lf))
                              Raise(grid, GetType(Control), "OnMouseLeave", EventArgs.Empty)
                              Assert.Equal("Insert Table", grid.Text)
                          End Sub)
    End Sub
End Class
