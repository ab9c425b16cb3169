Imports Abjad

''' <summary>frmMain's start-up and its editor handlers.</summary>
Public Class StartupTests

    ''' <summary>Sends each character to the box as a typed key (WM_CHAR), as the keyboard does.</summary>
    Friend Shared Sub TypeKeys(box As Control, keys As String)
        For Each ch In keys
            Raise(box, GetType(Control), "WndProc", Message.Create(box.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero))
        Next
    End Sub

    ''' <summary>Opens a new tab through the ribbon and returns its editor.</summary>
    Friend Shared Function NewEditor() As ExtendedRichTextBox
        Main.menunew.PerformClick()
        Return Main.FATabS.SelectedItem.Controls.OfType(Of ExtendedRichTextBox)().First()
    End Function

    Friend Shared Sub CloseTab()
        Dim rtb = Main.FATabS.SelectedItem.Controls.OfType(Of ExtendedRichTextBox)().FirstOrDefault()
        If rtb IsNot Nothing Then rtb.Modified = False
        Main.FATabS.RemoveTab(Main.FATabS.SelectedItem)
    End Sub

    <Fact>
    Public Sub MainWindowStartsWithOneEditorTabAndTheGateOpen()
        OnUi(Sub()
                 Assert.True(Main.Visible)
                 Assert.True(GloalFun.loadComplete)
                 Assert.DoesNotContain(Main.testItem, Main.FATabS.Items.Cast(Of FarsiLibrary.Win.FATabStripItem))
                 Assert.Same(Main.FATabS.Items(0).Controls.OfType(Of ExtendedRichTextBox)().First(), GloalFun.return_rtb())
             End Sub)
    End Sub

    <Fact>
    Public Sub TypingInUrduModeGivesUrduLetters()
        OnUi(Sub()
                 Main.btnurdu.PerformClick()
                 Dim rtb = NewEditor()
                 rtb.Text = ""
                 TypeKeys(rtb, "asl" & vbCr & "a")
                 Assert.Equal("اسل" & vbLf & "ا", rtb.Text)
                 CloseTab()
             End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheFileAndSavesAgainInPlace()
        Dim doc = Path.Combine(Path.GetTempPath(), "abjad-save.rtf")
        File.Delete(doc)
        OnUi(HandlerTests.FileAnswer(doc), Sub()
                                               Dim rtb = NewEditor()
                                               rtb.Text = "first"
                                               rtb.Modified = True
                                               Raise(rtb, GetType(Control), "OnTextChanged", EventArgs.Empty)
                                               Assert.Equal("Untitled*", Main.FATabS.SelectedItem.Title)
                                               Main.menusave.PerformClick()
                                           End Sub)
        OnUi(Sub()
                 Assert.Equal(doc, Main.FATabS.SelectedItem.Tag)
                 Assert.Equal("abjad-save.rtf", Main.FATabS.SelectedItem.Title)
                 Assert.Contains("first", File.ReadAllText(doc))
                 GloalFun.return_rtb().Text = "second"
                 Main.btnSave.PerformClick()
                 Assert.Contains("second", File.ReadAllText(doc))
                 CloseTab()
             End Sub)
        File.Delete(doc)
    End Sub

    ''' <summary>The clip is saved through the menu's Save As under a .jpg name.</summary>
    <Fact>
    Public Sub ImageToolDragOffersTheClipMenu()
        ' A lasting folder of its own, left empty: Mono's file dialog can deadlock on Save while it
        ' draws thumbnails, and the next file dialog opens in the folder last used.
        Dim folder = Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "abjad-clip")).FullName
        Dim clip = Path.Combine(folder, "clip.jpg")
        File.Delete(clip)
        OnUi(HandlerTests.FileAnswer(clip), Sub()
                 Dim rtb = NewEditor()
                 Main.btnimagetool.PerformClick()
                 Raise(rtb, GetType(Control), "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                 Raise(rtb, GetType(Control), "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
                 Raise(rtb, GetType(Control), "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 60, 40, 0))
                 Assert.True(Main.CMSimagetool.Visible)
                 Assert.Equal(New Size(55, 35), EditorFunctions.cropBitmap.Size)
                 Main.SaveFileDialog2.InitialDirectory = folder
                 Main.SaveAsToolStripMenuItem.PerformClick()
                 Main.CMSimagetool.Close()
                 Main.btnimagetool.PerformClick()
                 CloseTab()
             End Sub)
        Assert.Equal(New Size(55, 35), Image.FromFile(clip).Size)
        File.Delete(clip)
    End Sub

    <Fact>
    Public Sub MouseClickDictionaryShowsTheWordsMeanings()
        OnUi(Sub()
                 Dim was = Main.btnmouseclickdict.Checked
                 Main.btnmouseclickdict.Checked = True
                 Dim rtb = NewEditor()
                 rtb.Text = "پانی بہتا ہے"
                 Dim p = rtb.GetPositionFromCharIndex(1)
                 Raise(rtb, GetType(Control), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, p.X, p.Y + 2, 0))
                 Raise(rtb, GetType(Control), "OnClick", EventArgs.Empty)
                 Main.btnmouseclickdict.Checked = was
                 Dim popup = Abjad.My.MyProject.Forms.frmdict
                 Assert.True(popup.Visible)
                 Assert.Equal("پانی1", popup.TabControl1.TabPages(0).Text)
                 Assert.Contains("جل", popup.TabControl1.TabPages(0).Controls(0).Text)
                 popup.Hide()
                 CloseTab()
             End Sub)
    End Sub
End Class
