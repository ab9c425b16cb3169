Imports Abjad

''' <summary>
''' The forms frmMain opens from its ribbon (image view, feeds, shortcuts, learned words, file
''' explorer, typing game), the dictionary entry forms and the spell checker's Change All.
''' </summary>
Public Class FormsTests
    ReadOnly EnglishDict As String = "English|Urdu" & vbLf & "apple" & vbTab & "سیب" & vbLf & "book" & vbTab & "کتاب" & vbLf & "apple" & vbTab & "ایک پھل" & vbLf & "zoo" & vbTab & "چڑیا گھر"
    ReadOnly UrduDict As String = "اردو|ادائیگی|زبان|صیغہ|مترادفات|انگریزی|مرکبات" & vbLf & "کتاب" & vbTab & "kitab" & vbTab & "عربی" & vbTab & "مؤنث" & vbTab & "صحیفہ" & vbTab & "book" & vbTab & "کتاب خانہ"

    ''' <summary>
    ''' Points the program's data paths (dictionaries, spell check, word list) at a new temporary
    ''' folder while the action runs, so that tests neither see nor touch the files beside the exe.
    ''' </summary>
    Private Shared Sub WithData(action As Action(Of String))
        Dim folder = Path.Combine(Path.GetTempPath(), "abjad-forms-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "Enabled"))
        Dim saved = {EnableDictsPath, DisableDictsPath, SpellCheckPath, UrduWordsListPath}
        EnableDictsPath = folder & "/Enabled/"
        DisableDictsPath = folder & "/Disabled/"
        SpellCheckPath = folder & "/SpellCheck/"
        UrduWordsListPath = folder & "/UrduWordsList.txt"
        Try
            action(folder)
        Finally
            EnableDictsPath = saved(0)
            DisableDictsPath = saved(1)
            SpellCheckPath = saved(2)
            UrduWordsListPath = saved(3)
            Directory.Delete(folder, True)
        End Try
    End Sub

    Private Shared Function Lines(ParamArray parts() As String) As String()
        Return File.ReadAllLines(Path.Combine(parts))
    End Function

    ''' <summary>An answer that closes each message box with OK and counts it.</summary>
    Private Shared Function Counting(shown As List(Of String)) As Action(Of Form)
        Return Sub(f)
                   shown.Add(f.Text)
                   f.DialogResult = DialogResult.OK
                   f.Close()
               End Sub
    End Function

    <Fact>
    Public Sub ImageViewShowsTheClippedImage()
        OnUi(Sub()
            Dim clip As New Bitmap(30, 20)
            cropBitmap = clip
            Main.ViewToolStripMenuItem.PerformClick()
            Dim viewer = Abjad.My.MyProject.Forms.frmImageView
            Assert.True(viewer.Visible)
            Assert.Same(clip, viewer.pb1.Image)
            viewer.Close()
            cropBitmap = Nothing
        End Sub)
    End Sub

    <Fact>
    Public Sub AddedFeedIsListedBySelectFeedAndReadIntoTheEditor()
        Dim rss = Path.Combine(Application.StartupPath, "rss.txt")
        Dim aside = rss & "." & Guid.NewGuid().ToString("N")
        Dim feed = Path.GetTempFileName()
        File.WriteAllText(feed, "<rss><channel><title>T</title><item><title>First headline</title><link>a</link></item><item><title>Second headline</title></item></channel></rss>")
        If File.Exists(rss) Then File.Move(rss, aside)
        Try
            OnUi(Sub()
                Main.btnRssNews.DropDownItems.Clear()
                Main.btnrss.PerformClick()
                Dim frm = Abjad.My.MyProject.Forms.frmrss
                frm.txttitle.Text = "Local Feed"
                frm.txturl.Text = feed
                frm.btnadd.PerformClick()
                Assert.Equal({"Local Feed" & vbTab & feed}, File.ReadAllLines(rss))

                Raise(Main.btnRssNews, GetType(RibbonItem), "OnMouseEnter", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                Dim item = Main.btnRssNews.DropDownItems.OfType(Of RibbonButton)().Single()
                Assert.Equal("Local Feed", item.Text)
                Dim before = Main.FATabS.SelectedItem
                Main.New_TAB()
                Dim tab = Main.FATabS.SelectedItem
                Try
                    item.PerformClick()
                    Dim text = tab.Controls.OfType(Of ExtendedRichTextBox)().Single().Text
                    Assert.Contains("_____ Local Feed _____", text)
                    Assert.Contains("1: First headline", text)
                    Assert.Contains("2: Second headline", text)
                Finally
                    Main.FATabS.RemoveTab(tab)
                    Main.FATabS.SelectedItem = before
                    Main.btnRssNews.DropDownItems.Clear()
                End Try
            End Sub)
        Finally
            File.Delete(rss)
            If File.Exists(aside) Then File.Move(aside, rss)
            File.Delete(feed)
        End Try
    End Sub

    <Fact>
    Public Sub ShortcutEditorSavesValidShortcutsAndRefusesOthers()
        Dim settings = Abjad.My.MySettings.Default
        Dim original = OnUi(Function() settings.NewMenuItemSC)
        Dim shown As New List(Of String)
        Try
            OnUi(Counting(shown), Sub()
                Main.btnShortcutEditor.PerformClick()
                Dim frm = Abjad.My.MyProject.Forms.frmShortcutEditor
                Assert.True(frm.Visible)
                frm.lstshortcuts.Items("NewMenuItemSC").Selected = True
                ' A letter alone is no menu shortcut: refused, the old keys stay.
                Raise(frm.txtkeys, GetType(Control), "OnKeyDown", New KeyEventArgs(Keys.N))
                frm.btnset.PerformClick()
                Assert.Single(shown)
                Assert.Equal(original, frm.lstshortcuts.Items("NewMenuItemSC").Tag)

                Raise(frm.txtkeys, GetType(Control), "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.F7))
                frm.btnset.PerformClick()
                frm.btnsave.PerformClick()
                Assert.False(frm.Visible)
                settings.Reload()
                Assert.Equal(Keys.Control Or Keys.Shift Or Keys.F7, settings.NewMenuItemSC)
            End Sub)
        Finally
            OnUi(Sub()
                settings.NewMenuItemSC = original
                settings.Save()
            End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub LearnWordsAddsNewWordsToTheListAndTheAutocompleteMenu()
        WithData(Sub(folder)
            File.WriteAllText(UrduWordsListPath, "کتاب" & vbLf)
            Dim settings = Abjad.My.MySettings.Default
            Dim shown As New List(Of String)
            OnUi(Counting(shown), Sub()
                Dim menu = Main.AutocompleteMenu1
                Dim restore = {menu.Items, menu.MinFragmentLength, menu.AppearInterval, settings.AutoCompleteLength, settings.AutoCompleteInterval}
                Try
                    Main.btnNewwords.PerformClick()
                    Dim frm = Abjad.My.MyProject.Forms.frmAutocomplete
                    Assert.True(frm.Visible)
                    frm.txtword.Text = "قلم"
                    frm.btnadd.PerformClick()
                    Assert.Equal({"کتاب", "قلم"}, File.ReadAllLines(UrduWordsListPath))
                    Assert.Contains("قلم", Main.AutocompleteMenu1.Items)
                    ' A word already listed is not added again.
                    frm.txtword.Text = "کتاب"
                    frm.btnadd.PerformClick()
                    Assert.Single(shown)
                    Assert.Equal(2, File.ReadAllLines(UrduWordsListPath).Length)

                    frm.numlength.Value = 3
                    frm.numinterval.Value = 450
                    frm.btnsettings.PerformClick()
                    Assert.Equal("3", settings.AutoCompleteLength)
                    Assert.Equal("450", settings.AutoCompleteInterval)
                    Assert.Equal(3, Main.AutocompleteMenu1.MinFragmentLength)
                    Assert.Equal(450, Main.AutocompleteMenu1.AppearInterval)
                    frm.Close()
                Finally
                    menu.SetAutocompleteItems(restore(0))
                    menu.MinFragmentLength = restore(1)
                    menu.AppearInterval = restore(2)
                    settings.AutoCompleteLength = restore(3)
                    settings.AutoCompleteInterval = restore(4)
                    settings.Save()
                End Try
            End Sub)
        End Sub)
    End Sub

    <Fact>
    Public Sub FileExplorerBrowsesFoldersAndOpensATextFileInANewTab()
        WithData(Sub(folder)
            Directory.CreateDirectory(Path.Combine(folder, "explore", "sub"))
            Dim note = Path.Combine(folder, "explore", "note.txt")
            File.WriteAllText(note, "hello explorer")
            File.WriteAllText(Path.Combine(folder, "explore", "picture.png"), "")
            OnUi(Sub()
                Dim before = Main.FATabS.SelectedItem
                Main.btnexplorer.Checked = False
                Main.btnexplorer.PerformClick()
                Dim explorerTab = Main.FATabS.SelectedItem
                Dim opened As FarsiLibrary.Win.FATabStripItem = Nothing
                Try
                    Dim explorer = explorerTab.Controls.OfType(Of frmFileExplorer)().Single()
                    ' Under Mono a list view with no window yet keeps no selection; the tab strip
                    ' stand-in does not yet put its tabs on the main window.
                    Dim handle = explorer.lstfiles.Handle
                    explorer.txtpath.Text = Path.Combine(folder, "explore")
                    Raise(explorer.txtpath, GetType(Control), "OnKeyDown", New KeyEventArgs(Keys.Enter))
                    Assert.Equal({"sub", "note.txt"}, explorer.lstfiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))

                    explorer.lstfiles.Items(0).Selected = True
                    Raise(explorer.lstfiles, GetType(ListView), "OnItemActivate", EventArgs.Empty)
                    Assert.Empty(explorer.lstfiles.Items)
                    explorer.btnup.PerformClick()
                    Assert.Equal(2, explorer.lstfiles.Items.Count)

                    explorer.lstfiles.Items(1).Selected = True
                    Raise(explorer.lstfiles, GetType(ListView), "OnItemActivate", EventArgs.Empty)
                    opened = Main.FATabS.SelectedItem
                    Assert.NotSame(explorerTab, opened)
                    Assert.Equal(note, opened.Tag)
                    Assert.Equal("hello explorer", opened.Controls.OfType(Of ExtendedRichTextBox)().Single().Text)
                Finally
                    If opened IsNot Nothing AndAlso opened IsNot explorerTab Then Main.FATabS.RemoveTab(opened)
                    Main.FATabS.RemoveTab(explorerTab)
                    Main.FATabS.SelectedItem = before
                    Main.btnexplorer.Checked = False
                End Try
            End Sub)
        End Sub)
    End Sub

    <Fact>
    Public Sub TypingGameCountsRightAndWrongWords()
        WithData(Sub(folder)
            File.WriteAllText(UrduWordsListPath, "کتاب" & vbLf & vbLf)
            OnUi(Sub()
                Main.btntypinggame.PerformClick()
                Dim game = Application.OpenForms.OfType(Of frmtypinggame)().Last()
                Try
                    Assert.Equal("کتاب", game.lblword.Text)
                    game.txttype.Text = "کتاب"
                    game.btncheck.PerformClick()
                    game.txttype.Text = "کتب"
                    game.btncheck.PerformClick()
                    Assert.Equal("Right: 1", game.lblright.Text)
                    Assert.Equal("Wrong: 1", game.lblwrong.Text)
                    Assert.Equal("", game.txttype.Text)
                Finally
                    game.Close()
                End Try
            End Sub)
        End Sub)
    End Sub

    <Fact>
    Public Sub NewWordAddsAnEnglishEntryThatEditWordFindsAgain()
        ' The dictionary tab lists the dictionaries beside the exe, so that folder must exist.
        Dim made = {"Dict", "Dict/Enabled"}.Select(Function(d) Path.Combine(Application.StartupPath, d)).Where(Function(d) Not Directory.Exists(d)).ToArray()
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "Dict", "Enabled"))
        Try
            WithData(Sub(folder)
                File.WriteAllText(EnableDictsPath & "English.txt", EnglishDict)
                File.WriteAllText(EnableDictsPath & "Urdu.txt", UrduDict)
                OnUi(Reply(DialogResult.OK), Sub()
                    Dim before = Main.FATabS.SelectedItem
                    Main.btndict.PerformClick()
                    Dim tab = Main.FATabS.SelectedItem
                    Try
                        Dim dict = tab.Controls.OfType(Of frmmultidict)().Single()
                        dict.NewToolStripMenuItem.PerformClick()
                        Dim adder = Abjad.My.MyProject.Forms.frmDictadder
                        Assert.True(adder.Visible)
                        adder.rtbengword.Text = "pen"
                        adder.rtburdumean.Text = "قلم" & vbLf & vbLf & " خامہ "
                        adder.Button1.PerformClick()
                        Assert.Equal("pen" & vbTab & "قلم, خامہ", Lines(EnableDictsPath, "English.txt").Last())
                        Assert.Equal("", adder.rtbengword.Text)
                        adder.Close()

                        dict.EditWordToolStripMenuItem.PerformClick()
                        Dim editor = Abjad.My.MyProject.Forms.frmdiceditor
                        editor.TabControl1.SelectedIndex = 1
                        editor.rtbengword.Text = "pen"
                        editor.ToolStripButton3.PerformClick()
                        Assert.Equal({"قلم, خامہ"}, editor.rtbengllines.Lines.Where(Function(l) l <> ""))
                        editor.Close()
                    Finally
                        Main.FATabS.RemoveTab(tab)
                        Main.FATabS.SelectedItem = before
                    End Try
                End Sub)
            End Sub)
        Finally
            For Each d In made.Reverse()
                Directory.Delete(d)
            Next
        End Try
    End Sub

    <Fact>
    Public Sub EnterInTheAddWordFormStartsANewMeaningLine()
        OnUi(Sub()
            Dim adder = Abjad.My.MyProject.Forms.frmDictadder
            adder.Show()
            adder.rtburdumean.Text = ""
            StartupTests.TypeKeys(adder.rtburdumean, "a" & vbCr & "s")
            Assert.Equal("ا" & vbLf & "س", adder.rtburdumean.Text)
            Assert.Equal("ا, س", adder.join_lines(adder.rtburdumean))
            adder.Close()
        End Sub)
    End Sub

    <Fact>
    Public Sub UrduEntriesGoOnlyToAnUrduDictionaryWithAllTheirFields()
        WithData(Sub(folder)
            File.WriteAllText(EnableDictsPath & "English.txt", EnglishDict)
            File.WriteAllText(EnableDictsPath & "UrduShort.txt", "اردو|معنی" & vbLf & "کتاب" & vbTab & "صحیفہ")
            Dim shown As New List(Of String)
            OnUi(Counting(shown), Sub()
                Dim adder = Abjad.My.MyProject.Forms.frmDictadder
                adder.Show()
                adder.TabControl1.SelectedIndex = 1
                adder.rtburduword.Text = "قلم"
                adder.rtburdupron.Text = "qalam"
                adder.rtburduenglish.Text = "pen" & vbLf & "quill"
                ' No Urdu dictionary has the six fields: a message, and no file changes.
                adder.Button2.PerformClick()
                Assert.Single(shown)
                Assert.Equal(2, Lines(EnableDictsPath, "UrduShort.txt").Length)
                Assert.Equal(5, Lines(EnableDictsPath, "English.txt").Length)

                File.WriteAllText(EnableDictsPath & "Urdu.txt", UrduDict)
                adder.Button2.PerformClick()
                Assert.Equal("قلم" & vbTab & "qalam" & vbTab & vbTab & vbTab & vbTab & "pen, quill" & vbTab, Lines(EnableDictsPath, "Urdu.txt").Last())
                Assert.Equal("", adder.rtburduenglish.Text)
                adder.Close()
            End Sub)
        End Sub)
    End Sub

    <Fact>
    Public Sub DictionaryEditorFindsAndSavesAnUrduEntry()
        WithData(Sub(folder)
            File.WriteAllText(EnableDictsPath & "English.txt", EnglishDict)
            File.WriteAllText(EnableDictsPath & "Urdu.txt", UrduDict & vbLf & "قلم" & vbTab & "qalam")
            File.WriteAllText(EnableDictsPath & "Urdu.names", "کتاب")
            OnUi(Reply(DialogResult.OK), Sub()
                Dim editor = Abjad.My.MyProject.Forms.frmdiceditor
                editor.Show()
                editor.TabControl1.SelectedIndex = 0
                editor.rtburduword.Text = "کتاب"
                editor.ToolStripButton6.PerformClick()
                Assert.Equal(":لفظ: کتاب", editor.rtburdulines.Lines(0))
                Assert.Equal(":انگریزی: book", editor.rtburdulines.Lines(5))
                editor.rtburdulines.Text = editor.rtburdulines.Text.Replace(":انگریزی: book", ":انگریزی: book, volume")
                editor.SaveToolStripButton.PerformClick()
                Assert.Equal({UrduDict.Split(CChar(vbLf))(0), "کتاب" & vbTab & "kitab" & vbTab & "عربی" & vbTab & "مؤنث" & vbTab & "صحیفہ" & vbTab & "book, volume" & vbTab & "کتاب خانہ", "قلم" & vbTab & "qalam"},
                             Lines(EnableDictsPath, "Urdu.txt"))
                ' The word list frmMain built from the old file is dropped.
                Assert.False(File.Exists(EnableDictsPath & "Urdu.names"))
                editor.Close()
            End Sub)
        End Sub)
    End Sub

    <Fact>
    Public Sub EnglishEditorSavePutsTheEntriesWhereTheWordWasAndEmptyDeletesIt()
        WithData(Sub(folder)
            File.WriteAllText(EnableDictsPath & "English.txt", EnglishDict)
            OnUi(Reply(DialogResult.OK), Sub()
                Dim editor = Abjad.My.MyProject.Forms.frmdiceditor
                editor.Show()
                editor.TabControl1.SelectedIndex = 1
                editor.rtbengword.Text = "Apple"
                editor.ToolStripButton3.PerformClick()
                Assert.Equal({"سیب", "ایک پھل"}, editor.rtbengllines.Lines.Where(Function(l) l <> ""))
                editor.rtbengllines.Text = "سیب, سیو" & vbLf & vbLf
                editor.ToolStripButton2.PerformClick()
                Assert.Equal({"English|Urdu", "Apple" & vbTab & "سیب, سیو", "book" & vbTab & "کتاب", "zoo" & vbTab & "چڑیا گھر"}, Lines(EnableDictsPath, "English.txt"))

                editor.rtbengword.Text = "book"
                editor.rtbengllines.Text = ""
                editor.ToolStripButton2.PerformClick()
                Assert.Equal({"English|Urdu", "Apple" & vbTab & "سیب, سیو", "zoo" & vbTab & "چڑیا گھر"}, Lines(EnableDictsPath, "English.txt"))
                editor.Close()
            End Sub)
        End Sub)
    End Sub

    <Fact>
    Public Sub SpellCheckChangeAllReplacesEveryWholeWord()
        WithData(Sub(folder)
            Directory.CreateDirectory(DisableDictsPath)
            Directory.CreateDirectory(SpellCheckPath)
            File.WriteAllText(SpellCheckPath & "t.aff", "SET UTF-8" & vbLf & "TRY abcdefghijklmnopqrstuvwxyz" & vbLf)
            File.WriteAllText(SpellCheckPath & "t.dic", "2" & vbLf & "cat" & vbLf & "dog" & vbLf)
            OnUi(Sub()
                Dim speller = urduspell
                urduspell = New NHunspell.Hunspell(SpellCheckPath & "t.aff", SpellCheckPath & "t.dic")
                Dim before = Main.FATabS.SelectedItem
                Main.New_TAB()
                Dim tab = Main.FATabS.SelectedItem
                Try
                    Dim doc = tab.Controls.OfType(Of ExtendedRichTextBox)().Single()
                    doc.Text = "kat dog kat katz" & vbLf & "kat"
                    Dim suggested As String = Nothing
                    OnUi(Sub(f)
                        Dim checker = TryCast(f, frmSpellChecking)
                        If checker Is Nothing Then
                            Reply(DialogResult.OK)(f)
                        Else
                            suggested = String.Join(",", checker.lstSuggestion.Items.Cast(Of String)())
                            checker.lstSuggestion.SelectedItem = "cat"
                            checker.btnchangeall.PerformClick()
                            checker.Close()
                        End If
                    End Sub, Sub() Main.btnSpellCheck.PerformClick())
                    Assert.Contains("cat", If(suggested, "").Split(","c))
                    ' "katz" holds the word but is another word: it stays.
                    Assert.Equal("cat dog cat katz" & vbLf & "cat", doc.Text)
                Finally
                    Main.FATabS.RemoveTab(tab)
                    Main.FATabS.SelectedItem = before
                    urduspell = speller
                End Try
            End Sub)
        End Sub)
    End Sub
End Class
