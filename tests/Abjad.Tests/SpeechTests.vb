Imports Abjad

Public Class SpeechTests
    <Fact>
    Public Sub ReadAllAndReadSelectedHandTheEditorTextToTheVoice()
        Dim tab As FarsiLibrary.Win.FATabStripItem = Nothing
        Dim before = OnUi(Function() Main.FATabS.SelectedItem)
        Try
            Dim spoken = OnUi(Function()
                                  Main.New_TAB()
                                  tab = Main.FATabS.SelectedItem
                                  Dim rtb = tab.Controls.OfType(Of ExtendedRichTextBox)().First()
                                  rtb.Text = "Hello world" & vbLf & "second line"
                                  rtb.Select(6, 5)
                                  Main.btnReadEng.PerformClick()
                                  Dim all As String = GloalFun.vox.LastText
                                  Main.btnreadselected.PerformClick()
                                  Return {all, GloalFun.vox.LastText}
                              End Function)
            Assert.Equal({"Hello world" & vbLf & "second line", "world"}, spoken)
        Finally
            OnUi(Sub()
                     If tab IsNot Nothing Then Main.FATabS.RemoveTab(tab)
                     Main.FATabS.SelectedItem = before
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub PauseAndPlayPauseAndResumeTheVoice()
        Dim states = OnUi(Function()
                              Main.btnengpause.PerformClick()
                              Dim paused As Boolean = GloalFun.vox.Paused
                              Main.btnengplay.PerformClick()
                              Return {paused, GloalFun.vox.Paused}
                          End Function)
        Assert.Equal({True, False}, states)
    End Sub

    <Fact>
    Public Sub ShortcutToDesktopWritesTheShortcutFile()
        Dim desktop = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim made = Not Directory.Exists(desktop)
        Directory.CreateDirectory(desktop)
        Dim shortcut As String = Nothing
        Try
            OnUi(Sub() Main.btndesktopshortcut.PerformClick())
            Dim name = OnUi(Function() Abjad.My.MyProject.Application.Info.AssemblyName)
            shortcut = Path.Combine(desktop, name & ".lnk")
            Dim text = File.ReadAllText(shortcut)
            Assert.Contains(Application.StartupPath & "\" & name & ".exe", text)
            Assert.Contains(Application.StartupPath & "\fav.ico", text)
        Finally
            If shortcut IsNot Nothing Then File.Delete(shortcut)
            If made Then Directory.Delete(desktop, True)
        End Try
    End Sub
End Class
