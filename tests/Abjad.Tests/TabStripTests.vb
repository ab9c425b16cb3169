Imports Abjad
Imports FarsiLibrary.Win

''' <summary>
''' The document tabs (FATabS): new tabs, switching, the close button and the header row. The caption
''' and close_file paths pass the loadComplete gate that frmMain's start-up opens.
''' </summary>
Public Class TabStripTests

    Private Shared Function NewTab() As FATabStripItem
        Main.menunew.PerformClick()
        Return Main.FATabS.SelectedItem
    End Function

    Private Shared Function CloseButtonOf(tab As FATabStripItem) As Button
        Return Main.FATabS.Controls.OfType(Of Button)().Single(Function(b) b.Tag Is tab)
    End Function

    ' Mouse input as the strip receives it (its protected On... handlers).
    Private Shared Sub Mouse(handler As String, e As EventArgs)
        Raise(Main.FATabS, GetType(FATabStrip), handler, e)
    End Sub

    <Fact>
    Public Sub NewTabsShowTheirTitleAndSwitchingSetsTheCaption()
        Dim path = IO.Path.GetTempFileName()
        OnUi(Sub()
                 Dim first = NewTab()
                 Dim second = NewTab()
                 Try
                     Assert.Equal("Untitled", second.Title)
                     Assert.True(second.Visible)
                     Assert.False(first.Visible)
                     ' A saved document's tab holds its path: the caption shows it, the title its file name.
                     first.Tag = path
                     Main.FATabS.SelectedItem = first
                     Assert.Equal(path, Main.Text)
                     Assert.Equal(IO.Path.GetFileName(path), first.Title)
                     Assert.True(first.Visible)
                     Assert.False(second.Visible)
                     Main.FATabS.SelectedItem = second
                     Assert.Equal("Untitled", Main.Text)
                 Finally
                     Main.FATabS.RemoveTab(second)
                     Main.FATabS.RemoveTab(first)
                 End Try
             End Sub)
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub CloseButtonAsksToSaveAModifiedDocumentAndClosesItsOwnTab()
        Dim prompts As New List(Of String)
        Dim answer As DialogResult
        Dim logAndReply As Action(Of Form) = Sub(f)
                                                 prompts.Add(f.Text)
                                                 Reply(answer)(f)
                                             End Sub
        Dim first As FATabStripItem = Nothing
        Dim second As FATabStripItem = Nothing
        OnUi(Sub()
                 first = NewTab()
                 first.Controls.OfType(Of ExtendedRichTextBox)().Single().Modified = True
                 second = NewTab()
             End Sub)
        Try
            ' The button of a tab that is not selected: Cancel keeps it, No closes it and not the selected one.
            answer = DialogResult.Cancel
            OnUi(logAndReply, Sub() CloseButtonOf(first).PerformClick())
            Assert.Equal({"Un Saved"}, prompts)
            Assert.True(OnUi(Function() Main.FATabS.Items.Contains(first)))
            answer = DialogResult.No
            OnUi(logAndReply, Sub() CloseButtonOf(first).PerformClick())
            Assert.Equal(2, prompts.Count)
            Assert.False(OnUi(Function() Main.FATabS.Items.Contains(first)))
            Assert.Same(second, OnUi(Function() Main.FATabS.SelectedItem))
        Finally
            OnUi(Sub()
                     Main.FATabS.RemoveTab(first)
                     Main.FATabS.RemoveTab(second)
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub ClickOnAHeaderSelectsAndDoubleClickOnTheEmptyRowOpensATab()
        OnUi(Sub()
                 Dim strip = Main.FATabS
                 Dim selected = strip.SelectedItem
                 Dim count = strip.Items.Count
                 Mouse("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 2, 3, 8, 0))
                 Mouse("OnDoubleClick", EventArgs.Empty)
                 Assert.Same(strip.Items(0), strip.SelectedItem)
                 Assert.Equal(count, strip.Items.Count)
                 Mouse("OnMouseDown", New MouseEventArgs(MouseButtons.Left, 2, strip.Width - 3, 8, 0))
                 Mouse("OnDoubleClick", EventArgs.Empty)
                 Assert.Equal(count + 1, strip.Items.Count)
                 Assert.Equal("Untitled", strip.SelectedItem.Title)
                 strip.RemoveTab(strip.SelectedItem)
                 strip.SelectedItem = selected
             End Sub)
    End Sub
End Class
