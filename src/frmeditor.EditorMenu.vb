' Handles the editor's context menu: opening it spell-checks the word under the cursor and fills a
' suggestion submenu, then shows the Urdu or English dictionary submenus, which getUrdu or
' getEnglish fill, depending on whether check_eng judges the word or selection to be English.
' Closing the menu empties and hides those submenus so the next opening starts clean. Clicks on
' submenu entries write the chosen text back into the box that return_rtb returns, after Check_rtb
' passes. A submenu that wraps the selection is built on first hover from "prefix|suffix" lines in
' startend.txt. The handlers share tmpword, EditorWord, urduwords and GloalFun.SelectedPanel.
Imports ExpTreeLib
Imports System.IO
Imports System.Collections.Generic
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports NHunspell

Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends the word to the dictionary editor, putting English words in the English box on tab 1
    ''' and other words in the Urdu box on tab 0; the tab is only switched when the editor is
    ''' hidden.
    ''' </summary>
    Private Sub EditWordToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMEditWord.Click

        If check_eng(tmpword) = True Then
            frmdiceditor.rtbengword.Text = correct_word(tmpword)
            If frmdiceditor.Visible = False Then
                frmdiceditor.TabControl1.SelectedIndex = 1
                frmdiceditor.Show(Me)
            Else
                ' Hiding first and then calling Show(Me) again brings an editor that is already
                ' open back in front of this form.
                frmdiceditor.Hide()
                frmdiceditor.Show(Me)
            End If
        Else
            frmdiceditor.rtburduword.Text = correct_word(tmpword)
            If frmdiceditor.Visible = False Then
                frmdiceditor.TabControl1.SelectedIndex = 0
                frmdiceditor.Show(Me)
            Else
                frmdiceditor.Hide()
                frmdiceditor.Show(Me)
            End If
        End If

        ' Clearing tmpword keeps the next edit from reusing this word.
        tmpword = ""
    End Sub

    ''' <summary>
    ''' Undoes everything EeditorCMS_Opening added or showed, so stale entries never carry over to
    ''' the next word.
    ''' </summary>
    Private Sub EeditorCMS_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripDropDownClosingEventArgs) Handles EeditorCMS.Closing
        tsmpronounce_.DropDownItems.Clear()
        tsmmutradifat_.DropDownItems.Clear()
        tsmenglish_.DropDownItems.Clear()
        tsmmalomat_.DropDownItems.Clear()
        tsmmurkabat_.DropDownItems.Clear()
        tsmurdu_.DropDownItems.Clear()
        tsmpronounce_.Visible = False
        tsmmutradifat_.Visible = False
        tsmenglish_.Visible = False
        tsmmalomat_.Visible = False
        tsmmurkabat_.Visible = False
        tsmurdu_.Visible = False
        TSMEditWord.Visible = False
        AddToDictionaryCMS.Visible = False
    End Sub

    Private Sub EeditorCMS_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles EeditorCMS.Opening

        If Check_rtb() = True Then
            ' Suggestions are rebuilt on each opening and stay hidden unless the word below fails
            ' the Urdu check.
            SpellCheckMenuitem.DropDownItems.Clear()
            SpellCheckMenuitem.Visible = False
            If EditorWord <> "" Then
                ' Only non-English words are checked, and only while the Urdu spell check toggle
                ' is on.
                If check_eng(EditorWord) = False Then
                    If UrduToolStripMenuItem.Checked = True Then
                        Dim Spell = GloalFun.urduspell.Spell(EditorWord)
                        If Spell = False Then
                            Dim sug As List(Of [String]) = Nothing
                            sug = GloalFun.urduspell.Suggest(EditorWord)
                            For Each item In sug
                                SpellCheckMenuitem.DropDownItems.Add(item)
                            Next
                            ' This caption is compared by exact text in
                            ' SpellCheckMenuitem_DropDownItemClicked, so the two literals must
                            ' stay identical.
                            SpellCheckMenuitem.DropDownItems.Add("ڈکشنری میں اندراج کریں")
                            SpellCheckMenuitem.Visible = True
                        End If
                    End If
                Else
                    SpellCheckMenuitem.Visible = False
                End If
            End If

            ' With no selection, the word under the cursor is looked up, and only if it has at
            ' most 100 characters.
            If return_rtb.SelectedText = "" Then
                If EditorWord <> "" Then
                    If EditorWord.Length <= 100 Then
                        ' EditorWord is overwritten with the corrected form, which is also what
                        ' the add-to-dictionary entry later writes.
                        EditorWord = correct_word(EditorWord)
                        If check_eng(EditorWord) = True Then
                            If EnglishDictionaryMenuItem.Checked = True Then
                                tsmpronounce_.Visible = False
                                tsmmutradifat_.Visible = False
                                tsmenglish_.Visible = False
                                tsmmalomat_.Visible = False
                                tsmmurkabat_.Visible = False
                                tsmurdu_.Visible = True

                                ' For an English word only the tsmurdu_ submenu is shown, and
                                ' getEnglish fills it.
                                getEnglish(EditorWord)
                            End If
                        Else
                            If UrduDictionaryMenuItem.Checked = True Then
                                tsmpronounce_.Visible = True
                                tsmmutradifat_.Visible = True
                                tsmenglish_.Visible = True
                                tsmmalomat_.Visible = True
                                tsmmurkabat_.Visible = True
                                tsmurdu_.Visible = False
                                ' For a non-English word the five Urdu submenus are shown and
                                ' getUrdu fills them.
                                getUrdu(EditorWord)
                            End If
                        End If
                    End If
                End If
            ElseIf Not return_rtb.SelectedText.Length > 100 Then
                ' The box is converted before the selection is read, so the lookup uses the
                ' converted text.
                convert_to_urdu(return_rtb)
                EditorWord = correct_word(return_rtb.SelectedText)
                If check_eng(EditorWord) = True Then
                    If EnglishDictionaryMenuItem.Checked = True Then
                        tsmpronounce_.Visible = False
                        tsmmutradifat_.Visible = False
                        tsmenglish_.Visible = False
                        tsmmalomat_.Visible = False
                        tsmmurkabat_.Visible = False
                        tsmurdu_.Visible = True

                        getEnglish(EditorWord)
                    End If
                Else
                    If UrduDictionaryMenuItem.Checked = True Then
                        tsmpronounce_.Visible = True
                        tsmmutradifat_.Visible = True
                        tsmenglish_.Visible = True
                        tsmmalomat_.Visible = True
                        tsmmurkabat_.Visible = True
                        tsmurdu_.Visible = False
                        getUrdu(EditorWord)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub tsmmurkabat__DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmmurkabat_.DropDownItemClicked
        If Check_rtb() = True Then
            ' The clicked entry replaces the current selection.
            replace_Selection(correct_word(e.ClickedItem.Text), return_rtb)
        End If

    End Sub

    Private Sub tsmmutradifat__DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmmutradifat_.DropDownItemClicked
        If Check_rtb() = True Then
            replace_Selection(correct_word(e.ClickedItem.Text), return_rtb)
        End If
    End Sub


    Private Sub tsmenglish__DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmenglish_.DropDownItemClicked
        ' English and Urdu entries are written only on a tab whose title starts with
        ' "|Translation|" and while SelectedPanel is True; the flag is reset before writing, so a
        ' second click does nothing until it is set again.
        If FATabS.SelectedItem.Title.StartsWith("|Translation|") Then
            If GloalFun.SelectedPanel = True Then
                If Check_rtb() = True Then
                    GloalFun.SelectedPanel = False
                    return_rtb.selectedtext = correct_word(e.ClickedItem.Text)
                End If
            End If
        End If
    End Sub

    Private Sub tsmurdu__DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsmurdu_.DropDownItemClicked
        If FATabS.SelectedItem.Title.StartsWith("|Translation|") Then
            If GloalFun.SelectedPanel = True Then
                If Check_rtb() = True Then
                    GloalFun.SelectedPanel = False
                    return_rtb.selectedtext = correct_word(e.ClickedItem.Text)
                End If
            End If
        End If
    End Sub

#Region "Selected Menu Item"

    Private Sub DeleteBaAf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The edit/delete rule form is modal, while the add form at AddNewBaAf_Click is not.
        Dim frmDBA As New frmDelEditBeAf
        frmDBA.ShowDialog(Me)

    End Sub

    Private Sub AddNewBaAf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmANBA As New frmAddNewBeAf
        frmANBA.Show(Me)

    End Sub

    ''' <summary>
    ''' Wraps the selection using a menu text of the form "prefix|suffix". InStr is 1-based, so
    ''' Substring(0, value - 1) is the text before the bar and Substring(value) the text after it.
    ''' For "(|)" and the selection " word ", endstr is "(" and startstr is ")", and the result is "
    ''' (word) ".
    ''' </summary>
    Private Sub BeAf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim startstr, selectText, endstr As String

        If Check_rtb() = True Then
            If InStr(sender.text, "|") Then
                Dim value As Integer
                value = InStr(sender.text, "|")
                endstr = sender.text.substring(0, value - 1)
                startstr = sender.text.substring(value)

                selectText = return_rtb.selectedtext

                ' Only one space at each end is moved outside the wrapping, so the surrounding
                ' spacing is kept.
                If selectText.EndsWith(" ") Then
                    selectText = selectText.Substring(0, selectText.Length - 1)
                    startstr = startstr & " "
                End If

                If selectText.StartsWith(" ") Then
                    selectText = selectText.Substring(1)
                    endstr = " " & endstr
                End If

                return_rtb.selectedtext = endstr & selectText & startstr

            End If
        End If
    End Sub


    ''' <summary>
    ''' The rule items are built only when the dropdown holds exactly one item; afterwards the count
    ''' is higher, so later edits to startend.txt are not reloaded by this handler.
    ''' </summary>
    Private Sub SelectedTextToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectedTextToolStripMenuItem.MouseEnter

        If SelectedTextToolStripMenuItem.DropDownItems.Count = 1 Then


            Dim newBA As New System.Windows.Forms.ToolStripSeparator
            Dim newBAAddNew As New ToolStripMenuItem
            Dim newBADe As New ToolStripMenuItem
            Dim seperator As New System.Windows.Forms.ToolStripSeparator
            'add seperatore with tag
            newBA.Tag = "BeAf:"

            SelectedTextToolStripMenuItem.DropDownItems.Add(newBA)

            If System.IO.File.Exists(Application.StartupPath & "\startend.txt") Then
                Dim lines As String() = System.IO.File.ReadAllLines(Application.StartupPath & "\startend.txt")
                If lines.Length > 0 Then

                    For Each str As String In lines
                        Dim dynamictShi As New ToolStripMenuItem
                        ' Lines without a bar are skipped, because BeAf_Click needs the bar to
                        ' split prefix from suffix.
                        If str.Contains("|") Then
                            'add with handler
                            AddHandler dynamictShi.Click, AddressOf BeAf_Click
                            'add with text
                            dynamictShi.Text = str
                            dynamictShi.ToolTipText = "Add before and after selected text"
                            dynamictShi.Tag = "BeAf:"

                            SelectedTextToolStripMenuItem.DropDownItems.Add(dynamictShi)
                        End If
                    Next

                End If
            End If

            'add with tag
            newBADe.Tag = "BeAf:"
            'add with text
            newBADe.Text = "Delete/Edit Rule"
            'add with handler
            AddHandler newBADe.Click, AddressOf DeleteBaAf_Click

            newBAAddNew.Text = "Add New Rule"
            newBAAddNew.Tag = "BeAf:"
            AddHandler newBAAddNew.Click, AddressOf AddNewBaAf_Click

            seperator.Tag = "BeAf:"
            SelectedTextToolStripMenuItem.DropDownItems.Add(newBAAddNew)
            SelectedTextToolStripMenuItem.DropDownItems.Add(newBADe)
            SelectedTextToolStripMenuItem.DropDownItems.Add(seperator)
        End If


    End Sub


    ''' <summary>
    ''' Replaces the selection with urduwords, which is set outside this file, and hides the item
    ''' after use; nothing happens if either one is empty.
    ''' </summary>
    Private Sub NumbersToWordsCMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumbersToWordsCMS.Click
        If Check_rtb() = True Then
            If Not return_rtb.SelectedText = "" Then
                If Not urduwords = "" Then
                    return_rtb.SelectedText = urduwords
                    NumbersToWordsCMS.Visible = False
                End If
            End If
        End If
    End Sub

#End Region

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpellCheckBtn.Click

        If Check_rtb() = True Then
            ' The whole text of the box is passed to CheckSpelling, not just the selection.
            Dim selectedText As String = return_rtb.text
            GloalFun.CheckSpelling(selectedText, return_rtb)
        End If
    End Sub

    Private Sub SpellCheckMenuitem_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles SpellCheckMenuitem.DropDownItemClicked


        ' The add-to-dictionary entry saves EditorWord only while Urdu checking is on; any other
        ' entry replaces the selection.
        If e.ClickedItem.Text = "ڈکشنری میں اندراج کریں" Then
            If UrduToolStripMenuItem.Checked = True Then
                If IO.File.Exists(Application.StartupPath & "\SpellCheck\urdu.dic") Then
                    ' The word is appended to urdu.dic in UTF-8 on a new CRLF line, and then added
                    ' to the loaded speller so it counts as correct at once without reloading.
                    My.Computer.FileSystem.WriteAllText((Application.StartupPath & "\SpellCheck\urdu.dic"), "" & Chr(13) & Chr(10) & correct_word(EditorWord), True, System.Text.Encoding.UTF8)
                    urduspell.Add(correct_word(EditorWord))
                Else
                    MsgBox("Urdu Spell Check Dictionary Not Found, Please Reinstall Application", MsgBoxStyle.Critical, "Spell Check")
                End If

            End If
        Else
            If Check_rtb() = True Then
                replace_Selection(correct_word(e.ClickedItem.Text), return_rtb)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Flips the Checked state by hand; EeditorCMS_Opening reads it to decide whether to run the
    ''' Urdu spell check.
    ''' </summary>
    Private Sub UrduToolStripMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles UrduToolStripMenuItem.Click
        If UrduToolStripMenuItem.Checked = True Then
            UrduToolStripMenuItem.Checked = False
        Else
            UrduToolStripMenuItem.Checked = True
        End If
    End Sub



End Class
