Imports Abjad

Public Class SpellTests
    Private Const AddToDictionary As String = "ڈکشنری میں اندراج کریں"

    ''' <summary>Opens a new editor tab holding the text, runs the check, then closes the tab.</summary>
    Private Shared Sub InNewTab(text As String, check As Action(Of ExtendedRichTextBox))
        Dim tab As FarsiLibrary.Win.FATabStripItem = Nothing
        Dim before = OnUi(Function() Main.FATabS.SelectedItem)
        Try
            OnUi(Sub()
                     Main.New_TAB()
                     tab = Main.FATabS.SelectedItem
                     tab.Controls.OfType(Of ExtendedRichTextBox)().First().Text = text
                 End Sub)
            check(OnUi(Function() tab.Controls.OfType(Of ExtendedRichTextBox)().First()))
        Finally
            OnUi(Sub()
                     If tab IsNot Nothing Then Main.FATabS.RemoveTab(tab)
                     Main.FATabS.SelectedItem = before
                 End Sub)
        End Try
    End Sub

    ''' <summary>Runs the action, then puts Urdu.dic and the loaded checker back as they were.</summary>
    Private Shared Sub KeepingDictionary(action As Action)
        Dim dic = OnUi(Function() GloalFun.SpellCheckPath & "Urdu.dic")
        Dim saved = File.ReadAllBytes(dic)
        Try
            action()
        Finally
            File.WriteAllBytes(dic, saved)
            GloalFun.urduspell = New NHunspell.Hunspell(GloalFun.SpellCheckPath & "Urdu.aff", GloalFun.SpellCheckPath & "Urdu.dic")
        End Try
    End Sub

    <Fact>
    Public Sub ContextMenuOffersSuggestionsAndAddsTheWordToTheDictionary()
        KeepingDictionary(
            Sub()
                InNewTab("یہ کتابب اچھی ہے",
                    Sub(rtb)
                        Dim items As List(Of String) = Nothing
                        OnUi(Reply(DialogResult.OK),
                             Sub()
                                 Dim spellOn = Main.btnurduspell.Checked
                                 Main.btnurduspell.Checked = True
                                 Try
                                     Dim at = rtb.GetPositionFromCharIndex(rtb.Text.IndexOf("کتابب") + 2)
                                     Raise(rtb, GetType(Control), "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, at.X, at.Y, 0))
                                     Main.EeditorCMS.Show(rtb, at)
                                     items = Main.SpellCheckMenuitem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToList()
                                     Main.SpellCheckMenuitem.DropDownItems(items.Count - 1).PerformClick()
                                 Finally
                                     Main.EeditorCMS.Close()
                                     Main.btnurduspell.Checked = spellOn
                                 End Try
                             End Sub)
                        Assert.Contains("کتاب", items)
                        Assert.Equal(AddToDictionary, items.Last())
                        Assert.EndsWith(vbCrLf & "کتابب", File.ReadAllText(GloalFun.SpellCheckPath & "Urdu.dic"))
                        Assert.True(GloalFun.urduspell.Spell("کتابب"))
                    End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub SpellCheckDialogWalksTheDocumentAndReplacesAWord()
        InNewTab("کتاب اچھی ہے" & vbLf & vbLf & "یہ قلمم ہے",
            Sub(rtb)
                Dim seen As String = Nothing
                OnUi(Sub(f)
                         Dim dialog = TryCast(f, frmSpellChecking)
                         If dialog Is Nothing Then
                             f.Close()
                         Else
                             seen = dialog.rtbInput.Text
                             dialog.lstSuggestion.SelectedItem = "قلم"
                             dialog.BeginInvoke(CType(Sub()
                                                          dialog.btnchange.PerformClick()
                                                          dialog.Close()
                                                      End Sub, MethodInvoker))
                         End If
                     End Sub,
                     Sub() Main.btnSpellCheck.PerformClick())
                Assert.Equal("یہ قلمم ہے", seen)
                Assert.Equal("کتاب اچھی ہے" & vbLf & vbLf & "یہ قلم ہے", OnUi(Function() rtb.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub IgnoreOnceMovesOnToTheNextCopyOfTheWordOnTheLine()
        InNewTab("قلمم اچھی قلمم",
            Sub(rtb)
                OnUi(Sub(f)
                         Dim dialog = TryCast(f, frmSpellChecking)
                         If dialog Is Nothing Then
                             f.Close()
                         Else
                             dialog.BeginInvoke(CType(Sub()
                                                          dialog.btnignoreonce.PerformClick()
                                                          dialog.lstSuggestion.SelectedItem = "قلم"
                                                          dialog.btnchange.PerformClick()
                                                          dialog.Close()
                                                      End Sub, MethodInvoker))
                         End If
                     End Sub,
                     Sub() Main.btnSpellCheck.PerformClick())
                Assert.Equal("قلمم اچھی قلم", OnUi(Function() rtb.Text))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddToDictionaryInTheDialogAcceptsTheWordAndWritesUrduDic()
        KeepingDictionary(
            Sub()
                InNewTab("یہ قلمم ہے",
                    Sub(rtb)
                        OnUi(Sub(f)
                                 Dim dialog = TryCast(f, frmSpellChecking)
                                 If dialog Is Nothing Then
                                     f.Close()
                                 Else
                                     dialog.BeginInvoke(CType(Sub()
                                                                  dialog.btnaddtodict.PerformClick()
                                                                  dialog.Close()
                                                              End Sub, MethodInvoker))
                                 End If
                             End Sub,
                             Sub() Main.btnSpellCheck.PerformClick())
                        Assert.EndsWith(vbCrLf & "قلمم", File.ReadAllText(GloalFun.SpellCheckPath & "Urdu.dic"))
                        Assert.True(GloalFun.urduspell.Spell("قلمم"))
                        Assert.Equal("یہ قلمم ہے", OnUi(Function() rtb.Text))
                    End Sub)
            End Sub)
    End Sub

    <Fact>
    Public Sub SpellCheckDropDownLoadsTheChosenPair()
        Dim aff = OnUi(Function() GloalFun.SpellCheckPath & "Tryout.aff")
        Dim dic = OnUi(Function() GloalFun.SpellCheckPath & "Tryout.dic")
        Dim caption = OnUi(Function() Main.btnurduspell.Text)
        File.WriteAllText(aff, "SET UTF-8" & vbLf)
        File.WriteAllText(dic, "1" & vbLf & "کتابب" & vbLf)
        Try
            OnUi(Sub()
                     Main.btnurduspell.DropDownItems.Clear()
                     Raise(Main.btnurduspell, GetType(System.Windows.Forms.RibbonItem), "OnMouseEnter", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                     Dim names = Main.btnurduspell.DropDownItems.Select(Function(i) i.Text).ToList()
                     Assert.Contains("Urdu", names)
                     CType(Main.btnurduspell.DropDownItems(names.IndexOf("Tryout")), System.Windows.Forms.RibbonButton).PerformClick()
                 End Sub)
            Assert.True(GloalFun.urduspell.Spell("کتابب"))
            Assert.False(GloalFun.urduspell.Spell("کتاب"))
            Assert.Equal("Spell" & ChrW(160) & "Tryout", OnUi(Function() Main.btnurduspell.Text))
        Finally
            OnUi(Sub()
                     Main.btnurduspell.DropDownItems.Clear()
                     Main.btnurduspell.Text = caption
                 End Sub)
            File.Delete(aff)
            File.Delete(dic)
            GloalFun.urduspell = New NHunspell.Hunspell(GloalFun.SpellCheckPath & "Urdu.aff", GloalFun.SpellCheckPath & "Urdu.dic")
        End Try
    End Sub
End Class
