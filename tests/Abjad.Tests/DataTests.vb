Imports Abjad

''' <summary>The data files shipped beside the exe, read by their jobs, and the slips mended on the way.</summary>
Public Class DataTests

    Private Shared ReadOnly Hover As New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)

    <Fact>
    Public Sub SymbolsDropDownListsTheMiscFilesAndInsertsTheSymbol()
        OnUi(Sub()
                 Raise(Main.Ribbon1, GetType(Control), "OnMouseEnter", EventArgs.Empty)
                 Dim items = Main.btnsymbols.DropDownItems.ToList()
                 Dim titles = items.OfType(Of RibbonSeparator).Select(Function(s) s.Text).ToList()
                 Assert.Equal({"My Collection", "List of Symbols"}, titles)
                 Dim list = CType(items(items.IndexOf(items.First(Function(x) x.Text = "List of Symbols")) + 1), RibbonButtonList)
                 Dim rtb = StartupTests.NewEditor()
                 rtb.Text = ""
                 CType(list.Buttons.First(Function(b) b.Tag = "§"), RibbonButton).PerformClick()
                 Assert.Equal("§", rtb.Text)
                 StartupTests.CloseTab()
             End Sub)
    End Sub

    <Fact>
    Public Sub QuickStylesGalleryListsTheStylesFolder()
        OnUi(Sub()
                 Dim styles = Main.lststyles.Buttons.Select(Function(b) CStr(b.Tag)).ToList()
                 Assert.Equal({"Emphasis", "Heading", "Quote"}, styles.OrderBy(Function(s) s))
             End Sub)
    End Sub

    <Fact>
    Public Sub TemplateFromATemplatesFolderOpensInANewTab()
        OnUi(Sub()
                 Raise(Main.btnTemplate, GetType(RibbonItem), "OnMouseEnter", Hover)
                 Dim folder = CType(Main.btnTemplate.DropDownItems.First(Function(x) x.Text = "Letters"), RibbonButton)
                 Raise(folder, GetType(RibbonItem), "OnMouseEnter", Hover)
                 Dim before = Main.FATabS.Items.Count
                 CType(folder.DropDownItems.First(Function(x) x.Text = "Letter"), RibbonButton).PerformClick()
                 Assert.Equal(before + 1, Main.FATabS.Items.Count)
                 Assert.Contains("Dear Sir", GloalFun.return_rtb().Text)
                 StartupTests.CloseTab()
             End Sub)
    End Sub

    <Fact>
    Public Sub SelectedTextRuleWrapsTheSelection()
        OnUi(Sub()
                 Raise(Main, GetType(frmMain), "SelectedTextToolStripMenuItem_MouseEnter", Main, EventArgs.Empty)
                 Dim rtb = StartupTests.NewEditor()
                 rtb.Text = "one two"
                 rtb.Select(4, 3)
                 Main.SelectedTextToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(x) x.Text = "(|)").PerformClick()
                 Assert.Equal("one (two)", rtb.Text)
                 StartupTests.CloseTab()
             End Sub)
    End Sub

    <Fact>
    Public Sub AutosaveCreatesTheTmpFolderForItsCopy()
        Dim tmp = Path.Combine(Application.StartupPath, "tmp")
        OnUi(Sub()
                 Dim rtb = StartupTests.NewEditor()
                 If Directory.Exists(tmp) Then Directory.Delete(tmp, True)
                 Dim timer As New Windows.Forms.Timer With {.Tag = rtb.Tag}
                 Raise(Main, GetType(frmMain), "MyTabTimer_Tick", timer, EventArgs.Empty)
                 Assert.Single(Directory.GetFiles(tmp, "*" & rtb.Tag & ".rtf.tmp"))
                 StartupTests.CloseTab()
             End Sub)
    End Sub

    <Fact>
    Public Sub MenuItemsReachTheirOwnButtonAndShortcut()
        OnUi(Sub()
                 Dim clicked As String = ""
                 Dim sup As EventHandler = Sub(s, e) clicked = "superscript"
                 AddHandler Main.btnsuperscript.Click, sup
                 Main.SuperscriptMenuItem.PerformClick()
                 RemoveHandler Main.btnsuperscript.Click, sup
                 Assert.Equal("superscript", clicked)
                 Assert.Equal(Abjad.My.MySettings.Default.HindiLanguageMenuItemSC, Main.HindiLanguageMenuItem.ShortcutKeys)
                 Assert.NotEqual(Main.ZoominMenuItem.ShortcutKeys, Main.HindiLanguageMenuItem.ShortcutKeys)
             End Sub)
    End Sub

    <Fact>
    Public Sub RuleFormIsLeftToRightInHindiMode()
        OnUi(Sub()
                 Main.btnhindi.PerformClick()
                 Dim f As New frmAddNewBeAf
                 f.Show()
                 Assert.Equal(RightToLeft.No, f.ExtendedRichTextBox1.RightToLeft)
                 f.Close()
                 Main.btnurdu.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub EnterInTheFindBoxFindsTheNextMatch()
        OnUi(Sub()
                 Dim rtb = StartupTests.NewEditor()
                 rtb.Text = "cat dog cat"
                 rtb.Select(0, 0)
                 Dim f As New frmfind
                 f.Show()
                 f.txtSearchTerm.Text = "cat"
                 Raise(f.txtSearchTerm, GetType(Control), "OnKeyDown", New KeyEventArgs(Keys.Enter))
                 Assert.Equal(8, rtb.SelectionStart)
                 f.Close()
                 StartupTests.CloseTab()
             End Sub)
    End Sub

    <Fact>
    Public Sub ReplaceAllPutsInTheTextAsTypedAndABadWildcardPatternIsReported()
        OnUi(Reply(DialogResult.OK), Sub()
                                         Dim rtb = StartupTests.NewEditor()
                                         rtb.Text = "f(x) costs 5"
                                         Main.btnreplace.PerformClick()
                                         Dim f = Abjad.My.MyProject.Forms.frmFindReplace
                                         f.searchTextBox.Text = "5"
                                         f.replaceTextBox.Text = "$0.50"
                                         f.replaceAllButton.PerformClick()
                                         Assert.Equal("f(x) costs $0.50", rtb.Text)
                                         f.useWildcardsCheckBox.Checked = True
                                         f.searchTextBox.Text = "f(x"
                                         f.findButton.PerformClick()
                                         f.useWildcardsCheckBox.Checked = False
                                         f.Close()
                                         StartupTests.CloseTab()
                                     End Sub)
    End Sub

    <Fact>
    Public Sub BasketOpensFromTheRibbonAndTextDroppedOnItOpensOneTab()
        OnUi(Sub()
                 Main.btnbasket.PerformClick()
                 Dim basket = Abjad.My.MyProject.Forms.frmDropBasket
                 Try
                     ' The caret-hiding timer ticks while the basket is open (user32 is missing here).
                     Raise(basket, GetType(frmDropBasket), "Timer1_Tick", basket.Timer1, EventArgs.Empty)
                     Dim before = Main.FATabS.Items.Count
                     basket.RichTextBox1.Text = "basket text"
                     Assert.Equal(before + 1, Main.FATabS.Items.Count)
                     Assert.Equal("basket text", GloalFun.return_rtb().Text)
                     StartupTests.CloseTab()
                 Finally
                     Main.btnbasket.PerformClick()
                 End Try
             End Sub)
    End Sub
End Class
