Imports Abjad

Public Class SmallClassesTests
    ''' <summary>
    ''' Puts the mouse on the first word of a new tab's editor, opens the editor menu and hovers the
    ''' named dictionary's item; returns that item, filled with the meanings (or the field menus) it lists.
    ''' </summary>
    Private Shared Function HoverDictionary(text As String, dictName As String) As ToolStripMenuItem
        Return OnUi(Function()
                        Dim was = Main.FATabS.SelectedItem
                        Main.New_TAB()
                        Dim tab = Main.FATabS.SelectedItem
                        Try
                            Dim rtb = tab.Controls.OfType(Of ExtendedRichTextBox)().First()
                            rtb.Text = text
                            Dim p = rtb.GetPositionFromCharIndex(1)
                            Raise(rtb, GetType(Control), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y + 2, 0))
                            Main.EeditorCMS.Show(rtb, p)
                            Dim item = Main.EeditorCMS.Items.OfType(Of ToolStripMenuItem)().First(Function(m) m.Text.StartsWith(dictName))
                            Raise(item, GetType(ToolStripItem), "OnMouseEnter", EventArgs.Empty)
                            Return item
                        Finally
                            Main.EeditorCMS.Close()
                            Main.FATabS.RemoveTab(tab)
                            Main.FATabS.SelectedItem = was
                        End Try
                    End Function)
    End Function

    <Fact>
    Public Sub EditorMenuListsTheMeaningsOfTheWordUnderTheMouseByField()
        ' The shipped Urdu dictionary has the fields the Urdu tabs of the word forms write.
        Assert.EndsWith("Urdu.txt", frmDictadder.find_dict(False, 6))
        Dim found = HoverDictionary("پانی بہتا ہے", "Urdu")
        Dim synonyms = found.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(m) m.Text = "مترادفات")
        Assert.Equal({"آب", "جل", "نیر"}, synonyms.DropDownItems.Cast(Of ToolStripItem)().Select(Function(m) m.Text))
    End Sub

    <Fact>
    Public Sub EnglishPluralIsLookedUpAsItsSingular()
        Dim found = HoverDictionary("knives", "English")
        Assert.Equal("Found Word Plural", found.ToolTipText)
        Assert.Equal({"چھری", "چاقو"}, found.DropDownItems.Cast(Of ToolStripItem)().Select(Function(m) m.Text))
        Assert.Equal({"کتاب"}, HoverDictionary("books", "English").DropDownItems.Cast(Of ToolStripItem)().Select(Function(m) m.Text))
    End Sub

    ''' <summary>The bytes of an InPage file: a header, the text block, and other data after it.</summary>
    Private Shared Function InpageFile(ParamArray lines As Integer()()) As String
        Dim bytes As New List(Of Byte)({&HD0, &HCF, &H11, &HE0, &HA1, &HB1, &H1A, &HE1, 0, 0, 4, 0, 3, 0, &HFE, &HFF})
        bytes.AddRange(New Byte(47) {})
        For Each line In lines
            For Each code In line
                ' A letter is 4 and its code; a space is its own byte.
                If code = &H20 Then
                    bytes.Add(&H20)
                Else
                    bytes.AddRange({4, CByte(code)})
                End If
            Next
            bytes.AddRange({&HD, 0, 0, 0, 0})
        Next
        bytes.AddRange({0, 0, 1, 0, 4, 0, &H81, 7, 0, 0})
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".inp")
        IO.File.WriteAllBytes(path, bytes.ToArray())
        Return path
    End Function

    ''' <summary>Opens the file as File › Open does once a .inp file is picked, then converts it.</summary>
    Private Shared Function ImportInpage(path As String, arabic As Boolean) As String
        Return OnUi(Function()
                        Dim was = Main.FATabS.SelectedItem
                        Main.New_TAB()
                        Dim tab = Main.FATabS.SelectedItem
                        Try
                            GloalFun.inpagefile = path
                            Dim dialog = Abjad.My.MyProject.Forms.frminpage
                            dialog.Show()
                            If arabic Then dialog.rbtnArabic.Checked = True
                            dialog.Button1.PerformClick()
                            Return tab.Controls.OfType(Of ExtendedRichTextBox)().First().Text.Replace(vbCr, "")
                        Finally
                            Main.FATabS.RemoveTab(tab)
                            Main.FATabS.SelectedItem = was
                            IO.File.Delete(path)
                        End Try
                    End Function)
    End Function

    <Fact>
    Public Sub InpageFileOpensAsUnicodeUrdu()
        ' پاکستان زندہ باد / اردو ہماری زبان ہے
        Dim path = InpageFile({&H83, &H81, &H9C, &H92, &H84, &H81, &HA0, &H20, &H90, &HA0, &H8B, &HA6, &H20, &H82, &H81, &H8B},
                              {&H81, &H8E, &H8B, &HA2, &H20, &HA6, &H9F, &H81, &H8E, &HA4, &H20, &H90, &H82, &H81, &HA0, &H20, &HA6, &HA5})
        Assert.Equal("پاکستان زندہ باد" & vbLf & "اردو ہماری زبان ہے" & vbLf, ImportInpage(path, False))
    End Sub

    <Fact>
    Public Sub InpageArabicOptionGivesArabicLetterForms()
        ' کتاب ہے: keheh, farsi yeh and goal heh become kaf, yeh and heh.
        Dim path = InpageFile({&H9C, &H84, &H81, &H82, &H20, &HA6, &HA4})
        Assert.Equal("كتاب هي" & vbLf, ImportInpage(path, True))
    End Sub

    <Fact>
    Public Sub ImageTabScrollsOneLineAndStopsAtTheTop()
        Dim ys = OnUi(Function()
                          Dim was = Main.FATabS.SelectedItem
                          Main.btnImageTyping.PerformClick()
                          Dim tab = Main.FATabS.SelectedItem
                          Try
                              Dim panel As Panel = GloalFun.return_panel()
                              CType(GloalFun.return_pb(), PictureBox).Image = New Bitmap(50, 3000)
                              Application.DoEvents()
                              Dim seen As New List(Of Integer)
                              For Each d In {ScrollBarHelper.ScrollDirection.Down, ScrollBarHelper.ScrollDirection.Down,
                                             ScrollBarHelper.ScrollDirection.Up, ScrollBarHelper.ScrollDirection.Up, ScrollBarHelper.ScrollDirection.Up}
                                  ScrollBarHelper.Scroll(panel, d, ScrollBarHelper.ScrollSpeed.Line)
                                  seen.Add(-panel.AutoScrollPosition.Y \ panel.VerticalScroll.SmallChange)
                              Next
                              Return seen
                          Finally
                              Main.FATabS.RemoveTab(tab)
                              Main.FATabS.SelectedItem = was
                          End Try
                      End Function)
        Assert.Equal({1, 2, 1, 0, 0}, ys)
    End Sub

    <Fact>
    Public Sub SilverBlackRepaintsTheToolStrips()
        ' A border and a background pixel of the editor menu, before and after.
        Dim seen = OnUi(Function()
                            Dim menu = Main.EeditorCMS
                            Dim strips As ToolStrip() = {Main.StatusStrip1, menu, Main.ctxTray, Main.TabCMS}
                            Dim oldModes = strips.Select(Function(s) s.RenderMode).ToArray()
                            Dim oldRenderers = strips.Select(Function(s) s.Renderer).ToArray()
                            Dim oldManager = ToolStripManager.Renderer
                            Dim oldBack = Main.BackColor
                            Dim look = Function()
                                           Using bmp As New Bitmap(menu.Width, menu.Height)
                                               menu.DrawToBitmap(bmp, New Rectangle(Point.Empty, menu.Size))
                                               Return {bmp.GetPixel(0, 5), bmp.GetPixel(menu.Width - 10, 10)}
                                           End Using
                                       End Function
                            Try
                                Dim before = look()
                                Main.btnSilverBlack.PerformClick()
                                Return Tuple.Create(ToolStripManager.Renderer, before, look())
                            Finally
                                CType(Main.Ribbon1.Renderer, RibbonProfessionalRenderer).ColorTable = New RibbonProfessionalRenderer().ColorTable
                                Main.BackColor = oldBack
                                ToolStripManager.Renderer = oldManager
                                For i = 0 To strips.Length - 1
                                    If oldModes(i) = ToolStripRenderMode.Custom Then strips(i).Renderer = oldRenderers(i) Else strips(i).RenderMode = oldModes(i)
                                Next
                            End Try
                        End Function)
        Assert.IsType(Of OfficeClassic.OfficeClassicRendrer)(seen.Item1)
        Assert.NotEqual(seen.Item2, seen.Item3)
        Assert.Equal(Color.Black.ToArgb(), seen.Item3(0).ToArgb())
        Dim back = seen.Item3(1)
        Assert.True(back.R = back.G AndAlso back.G = back.B AndAlso back.R < 255, back.ToString())
    End Sub
End Class
