' Two unrelated jobs share this part of the form. The first is dictionary lookup: Load_Dicts reads
' tab-separated text files once into MyDictCollection, caching each file's headwords in a
' companion ".names" file, and Search_Dicts later searches those loaded dictionaries to fill the
' editor context menu. The plural-to-singular helpers reduce a word by suffix rules and check each
' candidate against such a headword list. The second is a set of event handlers for the tab strip,
' menus and toolbar. They forward to shared routines such as New_TAB, close_file and save_file, or
' to the menu items' own click handlers, and act on the rich text box that return_rtb2 returns.
Imports System.IO
Imports System.Collections.Generic
Imports System.Text
Imports FarsiLibrary.Win
Imports NHunspell
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports Microsoft.Win32
Imports ExpTreeLib
Imports Abjad.WordEditor


Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Tries up to three suffix rules in turn to reach a singular form. A pass runs only while the
    ''' current candidate is missing from WordNames, and each pass starts again from the original
    ''' word. The result of the last pass is returned even when it is not in the list. For example,
    ''' "knives" first gives "knif"; if that is not listed, the second pass gives "knife", and if
    ''' "knife" is listed the third pass is skipped.
    ''' </summary>
    Function English_plural_singular(ByVal word As String, ByVal WordNames() As String)
        If word <> "" Then
            ' Lowercasing happens before any lookup, so WordNames must hold lowercase entries to
            ' match. An empty input returns Nothing instead of a string.
            word = LCase(word)
            Dim oword As String = word
            ' If the lowercased word is already a headword, every later check also passes and the
            ' word comes back unchanged.
            If CheckIfWordExistinArray(word, WordNames) = False Then
                word = oword
                ' The first pass covers "wolves" -> "wolf", "feet" -> "foot" and trailing "s".
                ' A word ending in "s" never gets the "ee" replacement here.
                If word.EndsWith("ves") Then
                    word = word.Substring(0, word.Length - 3) & "f"
                ElseIf word.Contains("ee") AndAlso Not word.EndsWith("s") Then
                    ' This replaces every "ee" in the word, not just the last one.
                    word = word.Replace("ee", "oo")
                ElseIf word.EndsWith("s") Then
                    word = word.Substring(0, word.Length - 1)

                End If
            End If
            ' The second pass handles "-ves" to "-fe" and a plain "-es" drop. For "boxes", pass
            ' one gave "boxe"; this pass gives "box".
            If CheckIfWordExistinArray(word, WordNames) = False Then
                word = oword
                If word.EndsWith("ves") Then
                    word = word.Substring(0, word.Length - 3) & "fe"
                ElseIf word.EndsWith("es") Then
                    word = word.Substring(0, word.Length - 2)
                End If
            End If
            ' The final pass only knows "-ies" to "-y". For a word with no "-ies" ending, the
            ' reset on the next line means the lowercased original is returned. For example,
            ' "cities" gives "citie", then "citi", then "city", and "city" is returned whether or
            ' not it is listed.
            If CheckIfWordExistinArray(word, WordNames) = False Then
                word = oword
                If word.EndsWith("ies") Then
                    word = word.Substring(0, word.Length - 3) & "y"
                End If
            End If
            Return word
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Uses the same three-pass scheme as the English version, with Urdu suffixes and no case
    ''' change. A word already in WordNames is returned as given. A word matching no rule in the
    ''' last pass comes back as the original.
    ''' </summary>
    Function Urdu_plural_singular(ByVal word As String, ByVal WordNames() As String)

        If word <> "" Then
            Dim oword As String = word
            ' Each branch swaps a fixed ending for another letter or strips it. Only the first
            ' matching ending in the chain applies within a pass.
            If CheckIfWordExistinArray(word, WordNames) = False Then
                word = oword
                If word.EndsWith("وں") Then
                    word = word.Substring(0, word.Length - 2) & "ا"
                ElseIf word.EndsWith("ؤں") Then
                    word = word.Substring(0, word.Length - 2)
                ElseIf word.EndsWith("ے") Then
                    word = word.Substring(0, word.Length - 1) & "ہ"
                ElseIf word.EndsWith("یات") Then
                    word = word.Substring(0, word.Length - 3)
                End If
            End If
            If CheckIfWordExistinArray(word, WordNames) = False Then
                word = oword
                If word.EndsWith("وں") Then
                    word = word.Substring(0, word.Length - 2) & "ہ"
                ElseIf word.EndsWith("ے") Then
                    word = word.Substring(0, word.Length - 1) & "ا"
                End If
            End If
            If CheckIfWordExistinArray(word, WordNames) = False Then
                word = oword
                ' The last resort strips the final two characters for any of the listed endings,
                ' without adding a replacement letter.
                If word.EndsWith("وں") _
                    Or word.EndsWith("اں") _
                    Or word.EndsWith("یں") _
                    Or word.EndsWith("ین") _
                    Or word.EndsWith("ات") Then
                    word = word.Substring(0, word.Length - 2)
                End If
            End If
            Return word
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Array.IndexOf uses default string equality, so a match is exact and case-sensitive. The
    ''' Boolean comes back through an untyped function result.
    ''' </summary>
    Function CheckIfWordExistinArray(ByVal word As String, ByVal mystr() As String)
        If Array.IndexOf(mystr, word) > -1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Rebuilds the dictionary results for srch. tempdictmenu serves as a scratch collection that
    ''' is cleared first, filled by load_searched_data for each eligible dictionary, and then moved
    ''' into the editor context menu.
    ''' </summary>
    Public Sub Search_Dicts(ByVal srch As String)
        tempdictmenu.Items.Clear()

        For i = 0 To MyDictCollection.Items.Count - 1
            ' A "Done" tag on the context menu stops the search between dictionaries. The menu is
            ' closed and nothing collected so far is added.
            If EeditorCMS.Tag = "Done" Then
                EeditorCMS.Close()
                Exit Sub
            End If
            Dim WordNames() As String
            WordNames = MyDictCollection.Items.Item(i).WordNames

            ' A dictionary is searched only when check_eng gives the same answer for its language
            ' tag and for the search text. This way English words are looked up only in
            ' dictionaries that check_eng classes as English, and the rest only in the others.
            If check_eng(MyDictCollection.Items.Item(i).dictlang) = True AndAlso check_eng(srch) = True Then
                load_searched_data(srch, WordNames)
            ElseIf check_eng(MyDictCollection.Items.Item(i).dictlang) = False AndAlso check_eng(srch) = False Then
                load_searched_data(srch, WordNames)
            End If
            ' Letting pending UI messages run between dictionaries keeps the form responsive. It
            ' is also what lets a change to the context menu's Tag be seen at the check at the top
            ' of the loop.
            Application.DoEvents()
        Next
        ' The items are copied to an array before AddRange because a ToolStripItem has one owner.
        ' Adding it to EeditorCMS removes it from tempdictmenu, which would change the collection
        ' while it was being read. With no results the array is empty and nothing is added.
        Dim toolarr(tempdictmenu.Items.Count - 1) As ToolStripItem
        tempdictmenu.Items.CopyTo(toolarr, 0)
        EeditorCMS.Items.AddRange(toolarr)
    End Sub
    ''' <summary>
    ''' Loading happens only while the collection is empty, so repeated calls do not duplicate
    ''' dictionaries. EnableDictsPath is joined to file names by plain concatenation, so it must end
    ''' with a path separator.
    ''' </summary>
    Public Sub Load_Dicts()
        If MyDictCollection.Items.Count = 0 Then
            If Directory.Exists(EnableDictsPath) Then
                Dim mydirinfo As New IO.DirectoryInfo(EnableDictsPath)
                For Each files As IO.FileInfo In mydirinfo.GetFiles
                    Dim d As New DictionaryItem
                    ' Only ".txt" files are loaded, with the extension compared
                    ' case-insensitively. Other files in the folder are ignored.
                    If LCase(files.Name).EndsWith(".txt") Then
                        Dim allines() As String = File.ReadAllLines(EnableDictsPath & files.Name)
                        ' When the ".names" cache is missing, it is built from the text before the
                        ' first tab on each line. Lines without a tab contribute nothing. An
                        ' existing cache is reused as-is, even if the ".txt" file has changed.
                        If File.Exists(EnableDictsPath & files.Name.Substring(0, files.Name.Length - 4) & ".names") = False Then
                            Dim templist As New List(Of String)

                            For Each ms As String In allines
                                Dim mystring As String = ms
                                If InStr(mystring, vbTab) Then
                                    ' InStr is 1-based, so the tab's position minus one is the
                                    ' headword length. For "apple<TAB>fruit", InStr gives 6 and
                                    ' Substring(0, 5) gives "apple".
                                    Dim tempint As Integer = InStr(mystring, vbTab)
                                    mystring = mystring.Substring(0, tempint - 1)
                                    templist.Add(mystring)
                                End If

                            Next
                            IO.File.WriteAllLines(EnableDictsPath & files.Name.Substring(0, files.Name.Length - 4) & ".names", templist.ToArray)

                        End If
                        Dim templen As Integer
                        Dim templang As String
                        d.WordNames = IO.File.ReadAllLines(EnableDictsPath & files.Name.Substring(0, files.Name.Length - 4) & ".names")
                        ' The first line must carry the language tag before its first "|", for
                        ' example "eng|..." gives "eng". A file whose first line lacks "|" is not
                        ' added, although its ".names" file has already been written.
                        If allines(0).Contains("|") Then
                            templen = allines(0).IndexOf("|"c)
                            templang = allines(0).Substring(0, templen)
                            d.DictLang = templang
                            d.DictName = files.Name
                            d.DictData = allines
                            MyDictCollection.Items.Add(d)
                        End If

                    End If

                Next

            End If
        End If
    End Sub
    Private Sub FATabS_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles FATabS.DoubleClick
        New_TAB()
    End Sub

    Private Sub FATabS_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FATabS.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub FATabS_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FATabS.DragEnter
        Drag_enter(e)
    End Sub

    ''' <summary>
    ''' Keeps the picture box sized to the full area of the tab strip.
    ''' </summary>
    Private Sub FATabS_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles FATabS.Resize
        crobPictureBox.Width = FATabS.Width
        crobPictureBox.Height = FATabS.Height
    End Sub

    ''' <summary>
    ''' The tab strip's own close is cancelled so that close_file alone decides what happens to the
    ''' tab and its contents.
    ''' </summary>
    Private Sub FATabS_TabStripItemClosing(ByVal e As FarsiLibrary.Win.TabStripItemClosingEventArgs) Handles FATabS.TabStripItemClosing
        e.Cancel = True
        close_file()

    End Sub

    Private Sub FATabS_TabStripItemSelectionChanged(ByVal e As FarsiLibrary.Win.TabStripItemChangedEventArgs) Handles FATabS.TabStripItemSelectionChanged

        ' Selection changes are ignored until loadComplete is set, so tab events raised while the
        ' form is still being built do nothing here.
        If loadComplete = True Then

            If FATabS.Items.Count > 0 Then
                Me.Text = FATabS.SelectedItem.Tag

                ' The form caption takes the tab's Tag as a path. A tab whose title has no "|" and
                ' whose Tag names an existing file is retitled to just that file name.
                If FATabS.SelectedItem.Title.Contains("|") = False Then
                    Dim spliteed As String
                    If IO.File.Exists(FATabS.SelectedItem.Tag) = True Then
                        spliteed = Path.GetFileName(FATabS.SelectedItem.Tag)
                        FATabS.SelectedItem.Title = spliteed
                    End If
                End If
                ' A new Format object is bound to the selected editor's window handle. The box is
                ' then focused, and the character and line counts in the status bar are refreshed
                ' for the newly selected document.
                If Check_rtb() = True Then

                    myformat = New Format(return_rtb2.Handle)
                    return_rtb2.focus()
                    ChractersLabel.Text = "Chracters: " & return_rtb2.Text.Length
                    LinesStatusBarItem.Text = return_rtb2.Lines.Length & " Lines"
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The item with this fixed Urdu caption appends the current word to the Urdu.dic file and to
    ''' the in-memory urduspell list, so the word is accepted at once without reloading the
    ''' dictionary. Every other item is treated as a suggested replacement for the selection.
    ''' </summary>
    Private Sub SpellCheckMenuitem_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles SpellCheckMenuitem.DropDownItemClicked
        If e.ClickedItem.Text = "ڈکشنری میں اندراج کریں" Then
            If IO.File.Exists(Application.StartupPath & "\SpellCheck\Urdu.dic") Then
                ' The text is written in append mode with UTF-8 encoding. The word is preceded by
                ' CRLF so it starts on a new line after the file's last entry.
                My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\SpellCheck\Urdu.dic", vbCrLf & correct_word(EditorWord), True, Encoding.UTF8)
                urduspell.Add(correct_word(EditorWord))
            Else
                MsgBox("Urdu Spell Check Dictionary Not Found, Please Reinstall Application", MsgBoxStyle.Critical, "Spell Check")
            End If
        Else
            If Check_rtb2() = True Then
                replace_Selection(correct_word(e.ClickedItem.Text), return_rtb2)
            End If

        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        menunew.PerformClick()
    End Sub

    ''' <summary>
    ''' When the current box has unsaved changes, a new tab is created before open_File runs.
    ''' Otherwise the file is opened without creating a tab first.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        If return_rtb2.Modified = True Then
            New_TAB()
            open_File(return_rtb2, FATabS)
        Else
            open_File(return_rtb2, FATabS)
        End If
    End Sub

    Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem1.Click
        menuclose.PerformClick()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        menusave.PerformClick()
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        close_app2()
    End Sub

    Private Sub SaveAsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem1.Click
        menusaveas.PerformClick()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        close_app2()
    End Sub

    ''' <summary>
    ''' Restores the form from the notification area by showing it maximized and hiding the tray
    ''' icon. Any error is shown as a message box instead of being raised.
    ''' </summary>
    Private Sub EditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditorToolStripMenuItem.Click
        Try
            Me.Show()
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            NotifyIcon1.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Try
            Me.Show()
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            NotifyIcon1.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub menunew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menunew.Click
        New_TAB()

    End Sub

    Private Sub menuexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuexit.Click
        close_app2()
    End Sub

    Private Sub menuclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuclose.Click
        close_file()
    End Sub

    Private Sub menusaveas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menusaveas.Click
        If Check_rtb2() = True Then
            first_save(return_rtb2, FATabS)
        End If
    End Sub

    Private Sub menusave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menusave.Click
        If Check_rtb2() = True Then

            save_file(return_rtb2, FATabS)
        End If
    End Sub

    ''' <summary>
    ''' Print, page setup and preview each build a PrintRichText from the current editor and the
    ''' shared mypageSettings. As a result, page settings chosen in the setup dialog carry over to
    ''' the next print or preview.
    ''' </summary>
    Private Sub menubtnprint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menubtnprint.Click
        If Check_rtb2() = True Then
            If printRtf Is Nothing Then
                printRtf = New PrintRichText(return_rtb2, mypageSettings)
            End If
            printRtf = New PrintRichText(return_rtb2, mypageSettings)
            printRtf.PrintDialog()
        End If
    End Sub

    Private Sub rtbprintsetiings_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbprintsetiings.Click
        Try
            If Check_rtb2() = True Then
                If printRtf Is Nothing Then
                    printRtf = New PrintRichText(return_rtb2, mypageSettings)
                End If
                printRtf = New PrintRichText(return_rtb2, mypageSettings)
                printRtf.PageSetupDlg()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub menubtnprintpreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menubtnprintpreview.Click
        Try
            If Check_rtb2() = True Then


                printRtf = New PrintRichText(return_rtb2, mypageSettings)
                printRtf.PrintPreviewDlg()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub menuopenmulti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuopenmulti.Click
        open_Multifiles()
    End Sub

    Private Sub menuopen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuopen.Click
        OpenToolStripMenuItem.PerformClick()
    End Sub


    ''' <summary>
    ''' The shortcut editor is shown as an owned window only if it is not already visible, so
    ''' repeated clicks do not reopen it.
    ''' </summary>
    Private Sub btnShortcutEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShortcutEditor.Click
        If frmShortcutEditor.Visible = False Then
            frmShortcutEditor.Show(Me)
        End If
    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        close_app2()
    End Sub

    ''' <summary>
    ''' Several toolbar buttons simply raise the matching menu item's Click event, so each action's
    ''' logic lives in one handler.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        menunew.PerformClick()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        menusave.PerformClick()
    End Sub

    Private Sub btnundo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnundo.Click
        If Check_rtb2() = True Then
            Undo(return_rtb2)
        End If
    End Sub

    Private Sub btnredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnredo.Click
        If Check_rtb2() = True Then
            Redo(return_rtb2)
        End If
    End Sub


    Private Sub btnprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprint.Click
        menubtnprint.PerformClick()
    End Sub

    Private Sub btnopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnopen.Click
        OpenToolStripMenuItem.PerformClick()
    End Sub

    Private Sub btnzoomdefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnzoomdefault.Click
        defultzoom(return_rtb2)
    End Sub

    Private Sub btnzoomin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnzoomin.Click
        zoomin(return_rtb2)
    End Sub

    Private Sub btnzoomout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnzoomout.Click
        zoomout(return_rtb2)
    End Sub

    Private Sub btnCloseTop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseTop.Click
        close_file()
    End Sub

    ''' <summary>
    ''' Toggles the image tool. Its checked state and the editor's cursor change together, a cross
    ''' while active and an I-beam otherwise, and a repaint follows.
    ''' </summary>
    Private Sub btnimagetool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnimagetool.Click
        If Check_rtb2() = True Then
            If btnimagetool.Checked = True Then
                btnimagetool.Checked = False
                return_rtb2.Cursor = Cursors.IBeam
            Else
                btnimagetool.Checked = True
                return_rtb2.Cursor = Cursors.Cross
            End If
            return_rtb2.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The editor is held as Object, so SelectionColor and Focus are resolved late-bound at run
    ''' time.
    ''' </summary>
    Private Sub CTtextcolor_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CTtextcolor.ItemClicked

        If Check_rtb2() = True Then
            Dim rtbselectedtext As Object = return_rtb2()
            ' "More Colours" closes the palette drop-down and opens a ColorDialog seeded with the
            ' selection's current color. A cancelled dialog leaves the color unchanged. Any other
            ' item applies the palette's selected color directly.
            If e.ClickedItem.Text = "More Colours" Then
                btntxtcolor1.DropDown.Close()
                Dim colorpicktxt As ColorDialog = New ColorDialog
                colorpicktxt.Color = rtbselectedtext.SelectionColor
                If colorpicktxt.ShowDialog = Windows.Forms.DialogResult.OK Then
                    rtbselectedtext.SelectionColor = colorpicktxt.Color

                End If
            Else
                rtbselectedtext.SelectionColor = CTtextcolor.SelectedColor
            End If
            colorts.Refresh()
            rtbselectedtext.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Mirrors the text-color handler but sets SelectionBackColor. It likewise refreshes the color
    ''' strip and returns focus to the editor.
    ''' </summary>
    Private Sub CTbackcolor_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CTbackcolor.ItemClicked

        If Check_rtb2() = True Then
            Dim rtbselectedtext As Object = return_rtb2()
            If e.ClickedItem.Text = "More Colours" Then
                btnbackcolor1.DropDown.Close()
                Dim colorpickbk As ColorDialog = New ColorDialog
                colorpickbk.Color = rtbselectedtext.SelectionBackColor
                If colorpickbk.ShowDialog = Windows.Forms.DialogResult.OK Then
                    rtbselectedtext.SelectionBackColor = colorpickbk.Color
                End If
            Else
                rtbselectedtext.SelectionBackColor = CTbackcolor.SelectedColor
            End If

            colorts.Refresh()
            rtbselectedtext.Focus()

        End If

    End Sub


    Private Sub btnpaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpaste.Click
        If Check_rtb2() = True Then

            Paste(return_rtb2)
        End If
    End Sub

    ''' <summary>
    ''' Only the clipboard's plain text replaces the selection, so formatting is dropped. If the
    ''' clipboard holds no text, GetText returns an empty string and the selection is simply
    ''' deleted.
    ''' </summary>
    Private Sub btnpastetext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpastetext.Click
        If Check_rtb2() = True Then
            Dim pastetext As String = Clipboard.GetText
            return_rtb2.selectedtext = pastetext

        End If

    End Sub


    Private Sub btnCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncut.Click
        If Check_rtb2() = True Then
            Cut(return_rtb2)

        End If

    End Sub

    Private Sub btncopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncopy.Click
        If Check_rtb2() = True Then
            Copy(return_rtb2)

        End If
    End Sub


    ''' <summary>
    ''' The format-keeping toggle calls keep_font only when it turns on. Turning it off just clears
    ''' the check.
    ''' </summary>
    Private Sub btnformat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnformat.Click
        If btnformat.Checked = True Then
            btnformat.Checked = False
        Else
            btnformat.Checked = True
            keep_font(return_rtb())

        End If
    End Sub


End Class
