Imports Abjad

''' <summary>frmMain's other events: image-tab menu, drop, resize, help, short-cut text, tray.</summary>
Public Class HandlerTests

    ''' <summary>Answers a file dialog by typing the path into its file-name box and pressing its OK button.</summary>
    Friend Shared Function FileAnswer(path As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub ImageTabOpensZoomsAndScrollsAPicture()
        Dim png = Path.Combine(Path.GetTempPath(), "abjad-scan.bmp")
        Using bmp As New Bitmap(400, 2000)
            bmp.Save(png, Imaging.ImageFormat.Bmp)
        End Using
        OnUi(FileAnswer(png), Sub()
                                  Main.btnImageTyping.PerformClick()
                                  Main.ToolStripMenuItem1.PerformClick()
                              End Sub)
        OnUi(Sub()
                 Dim pb = GloalFun.return_pb()
                 For n = 1 To 750
                     If pb.Image IsNot Nothing AndAlso pb.Image.Height = 2000 Then Exit For
                     Application.DoEvents()
                     Threading.Thread.Sleep(20)
                 Next
                 Assert.Equal(2000, pb.Image.Height)
                 Main.TSCBTranslationImage.Text = "50"
                 Main.TSCBTranslationImage.SelectedIndex = Main.TSCBTranslationImage.Items.IndexOf("50")
                 Assert.Equal(1000, pb.Height)
                 Main.ScrollDownToolStripMenuItem.PerformClick()
                 Dim down = -GloalFun.return_panel().AutoScrollPosition.Y
                 Assert.True(down > 0)
                 Main.ScrollUpToolStripMenuItem.PerformClick()
                 Assert.True(-GloalFun.return_panel().AutoScrollPosition.Y < down)
                 StartupTests.CloseTab()
             End Sub)
        File.Delete(png)
    End Sub

    <Fact>
    Public Sub DroppedFilesOpenEachInANewTab()
        Dim txt = Path.Combine(Path.GetTempPath(), "abjad-drop.txt")
        File.WriteAllText(txt, "dropped text")
        OnUi(Sub()
                 Dim data As New DataObject(DataFormats.FileDrop, New String() {txt})
                 Assert.True(Main.AllowDrop AndAlso Main.FATabS.AllowDrop AndAlso Main.Ribbon1.AllowDrop)
                 Dim enter As New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
                 Raise(Main, GetType(Control), "OnDragEnter", enter)
                 Assert.Equal(DragDropEffects.Copy, enter.Effect)
                 Raise(Main, GetType(Control), "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
                 Assert.Equal(txt, Main.FATabS.SelectedItem.Tag)
                 Assert.Equal("dropped text", GloalFun.return_rtb().Text)
                 StartupTests.CloseTab()
             End Sub)
        File.Delete(txt)
    End Sub

    <Fact>
    Public Sub ResizingSetsTheStylesPerRow()
        OnUi(Sub()
                 Dim old = Main.Size
                 Main.WindowState = FormWindowState.Normal
                 Main.Width = 1100
                 Assert.Equal(5, Main.lststyles.ItemsWideInLargeMode)
                 Main.Width = 900
                 Assert.Equal(1, Main.lststyles.ItemsWideInLargeMode)
                 Main.Size = old
             End Sub)
    End Sub

    <Fact>
    Public Sub HelpButtonsOpenTheAboutBoxAndTheHomePage()
        Dim opened As New List(Of String)
        OnUi(Sub(f)
                 opened.Add(f.GetType().Name)
                 f.DialogResult = If(TypeOf f Is AboutBox1, DialogResult.OK, DialogResult.No)
                 f.Close()
             End Sub, Sub()
                          Main.btnAboutMe.PerformClick()
                          Main.btnHomePage.PerformClick()
                      End Sub)
        Assert.Equal({"AboutBox1", "MessageBoxForm"}, opened)
        OnUi(Sub()
                 Assert.Equal("|IE|", Main.FATabS.SelectedItem.Title)
                 Assert.IsType(Of WebBrowser)(Main.FATabS.SelectedItem.Controls(0))
                 Main.FATabS.RemoveTab(Main.FATabS.SelectedItem)
             End Sub)
    End Sub

    <Fact>
    Public Sub ShortCutTextReplacesTheWordBeforeTheCaretByItsRule()
        OnUi(Sub()
                 Main.btnEditShortcutText.PerformClick()
                 Dim rules = Application.OpenForms.OfType(Of frmShortcutText)().Single()
                 Assert.Contains("pk|پاکستان", rules.UrduListBox1.Items.Cast(Of String))
                 rules.Close()
                 Dim rtb = StartupTests.NewEditor()
                 rtb.Text = "from pk"
                 rtb.Select(7, 0)
                 Dim was = Main.btnShortCutText.Checked
                 Main.btnShortCutText.Checked = False
                 Main.ShortCutTextToolStripMenuItem.PerformClick()
                 Assert.Equal("from pk", rtb.Text)
                 Main.btnShortCutText.Checked = True
                 Main.ShortCutTextToolStripMenuItem.PerformClick()
                 Main.btnShortCutText.Checked = was
                 Assert.Equal("from پاکستان", rtb.Text)
                 StartupTests.CloseTab()
             End Sub)
    End Sub

    <Fact>
    Public Sub AutocompletePanelLauncherOpensTheAutocompleteSettings()
        OnUi(Sub()
                 Raise(Main.pamelautocomplete, GetType(RibbonPanel), "OnButtonMoreClick", EventArgs.Empty)
                 Dim f = Application.OpenForms.OfType(Of frmAutocomplete)().Single()
                 f.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowHidesItToTheTray()
        OnUi(Sub()
                 Main.Close()
                 Assert.False(Main.Visible)
                 Assert.True(Main.NotifyIcon1.Visible)
                 Main.EditorToolStripMenuItem.PerformClick()
                 Assert.True(Main.Visible)
                 Assert.False(Main.NotifyIcon1.Visible)
             End Sub)
    End Sub
End Class
