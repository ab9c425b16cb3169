' Builds the editor's right-click dictionary menus for the word under the caret or the current
' selection. When the menu is opening, it reloads the dictionaries and offers Urdu spelling
' suggestions. Once it has opened, it stores the cleaned word in the shared field tmpword and
' searches the dictionaries, and load_searched_data adds one menu entry per matching dictionary,
' tagged "field" plus its collection index. Each entry starts with a single blank placeholder and
' is filled lazily by DictMenu_MouseEnter, which re-reads tmpword and that dictionary's lines.
' Items whose column is marked with "*" get a click handler that replaces the editor selection
' with the item's text.
Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    Private Sub DictMenu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only builds when the entry holds at most one item, i.e. the blank placeholder from
        ' load_searched_data; once two or more meanings are added, later hovers keep the existing
        ' list instead of rebuilding it.
        If Not sender.DropDownItems.Count > 1 Then
            Dim urduletter() As Char = My.Settings.Setting
            Dim isvalid As Boolean = False
            sender.DropDownItems.clear()
            Dim searchword As String = tmpword
            Dim itemfound As Boolean = False
            ' The tag "fieldN" written by load_searched_data yields N, the index of this
            ' dictionary in MyDictCollection.
            Dim ipast As Integer = Replace(sender.tag, "field", "")
            Dim foundword As String() = MyDictCollection.Items(ipast).DictData
            ' load_searched_data sets this tooltip when the word matched only after
            ' plural/singular conversion, so the same conversion is repeated here before scanning
            ' the lines.
            If sender.ToolTipText = "Found Word Plural" Then
                If check_eng(searchword) = True Then
                    searchword = English_plural_singular(searchword, MyDictCollection.Items(ipast).WordNames)
                Else
                    searchword = Urdu_plural_singular(searchword, MyDictCollection.Items(ipast).WordNames)
                End If
            End If
            Dim getdata() As String
            ' The first dictionary line is a header of "|"-separated column names; a header
            ' without "|" closes the menu and aborts, and any header with "|" gives at least two
            ' fields, so getdata(1) below always exists.
            If foundword(0).Contains("|") Then
                getdata = foundword(0).Split("|")
            Else
                EeditorCMS.Close()
                MsgBox("Dictionaries are seems to be old. Contact with programer.")
                Exit Sub
            End If
            ' Only lines containing a tab (headword, tab, meanings) can match. Method 0 needs the
            ' whole headword followed by a tab, and method 1 accepts the word anywhere in the
            ' line; both ignore case. Any other method value lets every tabbed line through.
            For Each indword In foundword
                If indword.Contains(vbTab) Then
                    If My.Settings.DictSearchMethod = 0 Then
                        If LCase(indword).StartsWith(LCase(searchword & vbTab)) Then
                        Else
                            GoTo nextitem
                        End If
                    ElseIf My.Settings.DictSearchMethod = 1 Then
                        If LCase(indword).Contains(LCase(searchword)) Then
                        Else
                            GoTo nextitem
                        End If
                    End If
                Else
                    GoTo nextitem
                End If
                ' On the first matching line, a header with three or more fields creates one
                ' submenu per column after the first, tagged "field" plus the column number so the
                ' multi-column branch can find it. For a two-field header, a "*" in the column
                ' name only appends " *" to the dictionary's caption.
                If Not itemfound Then

                    If getdata.Length > 2 Then
                        For i = 1 To getdata.Length - 1
                            Dim submenu As New ToolStripMenuItem
                            If check_eng(getdata(0)) = True Then
                                submenu.RightToLeft = Windows.Forms.RightToLeft.No
                            End If
                            submenu.Tag = "field" & i
                            submenu.Text = getdata(i)
                            sender.dropdownitems.add(submenu)
                            isvalid = True
                        Next
                    ElseIf getdata(1).Contains("*") Then
                        sender.text = sender.text & " *"
                    End If
                    itemfound = True
                End If
                ' Single-column dictionaries list each comma-separated meaning directly under the
                ' dictionary entry.
                If Not isvalid Then
                    'language editing
                    Dim mydets() As String = Replace(indword & ",", ", ", ",").Split(",")
                    For Each AtdictValue In mydets
                        If AtdictValue = " " Or AtdictValue = "" Then
                            Continue For
                        End If

                        ' Truncation happens before the headword is cut off below, so the
                        ' 100-character limit also counts the headword on the first piece.
                        If AtdictValue.Length > 100 Then
                            AtdictValue = AtdictValue.Substring(0, 100) & "..."
                        End If

                        'Add value to the menuitem
                        Dim atdictitem As New ToolStripMenuItem
                        ' InStr is 1-based, so Substring(tabindex) starts just after the tab:
                        ' "book\tkitab" gives tab position 5 and leaves "kitab", with "book" kept
                        ' as the tooltip.
                        If AtdictValue.Contains(vbTab) Then
                            Dim tabindex As Integer = InStr(AtdictValue, vbTab)
                            AtdictValue = AtdictValue.Substring(tabindex)
                        End If
                        atdictitem.Text = AtdictValue
                        If indword.Contains(vbTab) Then
                            Dim tabindex As Integer = InStr(indword, vbTab)
                            atdictitem.ToolTipText = indword.Substring(0, tabindex - 1)
                        End If
                        ' Each meaning is also looked up in the dictionary named by
                        ' My.Settings.MyMiddleDict, and that dictionary's meanings for it become a
                        ' nested submenu; the search stops at the first dictionary with that name.
                        For Each txdct In MyDictCollection.Items
                            If My.Settings.MyMiddleDict = txdct.dictname Then
                                Dim getword() As String = txdct.DictData
                                For Each sgw In getword
                                    If LCase(sgw).StartsWith(LCase(AtdictValue & vbTab)) Then
                                        ' The whole line is lowercased before the prefix is
                                        ' removed, so nested meanings appear in lower case.
                                        sgw = Replace(LCase(sgw), LCase(AtdictValue) & vbTab, "")
                                        Dim compositholemeaning As String() = Replace(sgw & ",", ", ", ",").Split(",")
                                        For Each fmeaning In compositholemeaning
                                            If Not fmeaning = "" Then
                                                ' Both the nested list and the top list stop growing
                                                ' once they reach My.Settings.TotalDictItemsLenght
                                                ' items; later meanings are dropped silently.
                                                If Not atdictitem.DropDownItems.Count = My.Settings.TotalDictItemsLenght Then
                                                    atdictitem.DropDownItems.Add(fmeaning)
                                                End If
                                            End If
                                        Next
                                    End If
                                Next
                                Exit For
                            End If
                        Next
                        ' The " *" caption set from the header marks meanings that can be clicked
                        ' to replace the editor selection.
                        If sender.text.ToString.Contains("*") Then
                            atdictitem.Tag = "*"
                            AddHandler atdictitem.Click, AddressOf Dict_DropDownItemClicked
                        End If

                        If Not sender.DropDownItems.count = My.Settings.TotalDictItemsLenght Then
                            sender.DropDownItems.Add(atdictitem)
                        End If

                    Next
                    Application.DoEvents()
                Else

                    ' Multi-column dictionaries: tab part i holds the meanings for column i and
                    ' goes under the submenu tagged "field" plus i. Parts with no matching submenu
                    ' are ignored.
                    Dim tabparts As String() = indword.Split(vbTab)
                    For i = 1 To tabparts.Length - 1
                        For Each Aitem In sender.DropDownItems
                            If Aitem.tag = "field" & i Then
                                For Each sitmdata In Replace(tabparts(i) & ",", ", ", ",").Split(",")
                                    If Not sitmdata = "" Then
                                        If Not sitmdata = " " Then
                                            If Not sitmdata = "" Then
                                                If sitmdata.Length > 100 Then
                                                    sitmdata = sitmdata.Substring(0, 100) & "..."
                                                End If
                                                Dim newmenuitem As New ToolStripMenuItem
                                                newmenuitem.Text = sitmdata
                                                Dim vtabindex As Integer = InStr(indword, vbTab)
                                                newmenuitem.ToolTipText = indword.Substring(0, vtabindex - 1)
                                                ' The star check uses the column submenu's caption,
                                                ' i.e. the header column name, so each column can be
                                                ' insertable on its own.
                                                If Aitem.text.ToString.Contains("*") Then
                                                    newmenuitem.Tag = "*"
                                                    AddHandler newmenuitem.Click, AddressOf Dict_DropDownItemClicked
                                                End If
                                                If Not Aitem.DropDownItems.count = My.Settings.TotalDictItemsLenght Then
                                                    Aitem.DropDownItems.Add(newmenuitem)
                                                End If
                                            End If
                                        End If
                                    End If

                                Next
                            End If
                        Next
                    Next
                End If
nextitem:
            Next
            ' An optional picture named after the searched word is shown inside the drop-down by
            ' hosting a borderless child form that contains a scrolling panel.
            If IO.File.Exists(Application.StartupPath & "\Dict\Urdu_images\" & searchword & ".jpg") Then
                Dim NumPicForm As New Form
                Dim NumPicPnl As New Panel
                Dim NumPic As New PictureBox
                NumPicForm.TopLevel = False
                sender.DropDown.Items.Add(New ToolStripControlHost(NumPicForm))
                NumPicForm.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                NumPicForm.Controls.Add(NumPicPnl)
                NumPicPnl.AutoScroll = True
                NumPicPnl.Controls.Add(NumPic)
                NumPic.SizeMode = PictureBoxSizeMode.AutoSize
                NumPic.Load(Application.StartupPath & "\Dict\Urdu_images\" & searchword & ".jpg")
                ' The visible area is capped at 250 by 550 pixels: an 800x300 image shows as
                ' 550x250 with scrolling, while a 200x100 image gives 217x100, the width gaining
                ' 17 pixels.
                If NumPic.Image.Height > 250 Then
                    NumPicPnl.Height = 250
                    NumPicForm.Height = 250
                Else
                    NumPicPnl.Height = NumPic.Image.Height
                    NumPicForm.Height = NumPic.Image.Height
                End If
                If NumPic.Image.Width > 550 Then
                    NumPicPnl.Width = 550
                    NumPicForm.Width = 550
                Else
                    NumPicPnl.Width = NumPic.Image.Width + 17
                    NumPicForm.Width = NumPic.Image.Width + 17
                End If

            End If
        End If
    End Sub


    Private Sub DictMean_mouseenters(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs only for items whose tag contains "*"; the cleaned item text replaces the current
    ''' selection in the editor returned by return_rtb2.
    ''' </summary>
    Private Sub Dict_DropDownItemClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        If Check_rtb2() = True Then
            If sender.tag.ToString.Contains("*") Then
                replace_Selection(correct_word(sender.text), return_rtb2)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Switches an entry to right-to-left display while the pointer moves over it, unless its text
    ''' is English.
    ''' </summary>
    Private Sub Dict_ItemMouseMove(ByVal sender As Object, ByVal e As System.EventArgs)
        If check_eng(sender.text) = False Then
            sender.RightToLeft = Windows.Forms.RightToLeft.Yes
        End If
    End Sub

    ''' <summary>
    ''' Runs after Opening. With no selection it searches EditorWord; otherwise it converts the
    ''' selection with convert_to_urdu and searches that, and words over 100 characters are never
    ''' searched. Either way, tmpword is left holding the searched word for DictMenu_MouseEnter.
    ''' </summary>
    Private Sub EeditorCMS_Opened(ByVal sender As Object, ByVal e As System.EventArgs) Handles EeditorCMS.Opened
        If Check_rtb2() = True Then
            If return_rtb2.SelectedText = "" Then
                If Not EditorWord = "" Then
                    If EditorWord.Length <= 100 Then
                        'Only search when words legth is 100 or less.
                        EditorWord = correct_word(EditorWord)
                        tmpword = correct_word(EditorWord)

                        Search_Dicts(tmpword)
                    End If
                End If
            Else
                If Not return_rtb2.SelectedText = "" Then
                    If Not return_rtb2.SelectedText.Length > 100 Then
                        convert_to_urdu(return_rtb2)

                        tmpword = correct_word(return_rtb2.SelectedText)
                        EditorWord = tmpword
                        Search_Dicts(tmpword)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the menu tag, reloads the dictionaries and hides the spelling menu before each
    ''' opening. Suggestions appear only for a non-English EditorWord, when the Urdu spelling button
    ''' is checked and the word fails the check; a fixed Urdu item is always added last.
    ''' </summary>
    Private Sub EeditorCMS_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles EeditorCMS.Opening
        If Check_rtb2() = True Then
            EeditorCMS.Tag = ""
            Load_Dicts()
            SpellCheckMenuitem.DropDownItems.Clear()
            SpellCheckMenuitem.Visible = False
            If Not EditorWord = "" Then
                If check_eng(EditorWord) = False Then
                    If btnurduspell.Checked = True Then
                        Dim urdu As Boolean = urduspell.Spell(EditorWord)
                        If urdu = False Then
                            Dim strSuggest() As String = Nothing
                            Dim sugList As List(Of String) = urduspell.Suggest(EditorWord)

                            For Each item In sugList
                                SpellCheckMenuitem.DropDownItems.Add(item)
                            Next

                            SpellCheckMenuitem.DropDownItems.Add("ڈکشنری میں اندراج کریں")
                            SpellCheckMenuitem.Visible = True
                        End If
                    End If
                Else
                    SpellCheckMenuitem.Visible = False
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' Adds one menu entry for the dictionary at index i if srch is among WordNames: an exact match
    ''' for method 0, a substring match for method 1. On a miss it retries once with the
    ''' plural/singular form and then gives up.
    ''' </summary>
    Sub load_searched_data(ByVal srch As String, ByVal WordNames() As String)
        Dim EnglishPluralFound As Boolean
        Dim loadeditem As Boolean
        Do
            If My.Settings.DictSearchMethod = 0 Then
                If CheckIfWordExistinArray(LCase(srch), WordNames) = True Then
                    loadeditem = True
                Else
                    loadeditem = False
                End If
            End If
            If My.Settings.DictSearchMethod = 1 Then
                For Each sd In WordNames
                    If LCase(sd).Contains(LCase(srch)) Then
                        loadeditem = True
                        Exit For
                    Else
                        loadeditem = False
                    End If
                Next

            End If
            If loadeditem Then
                Dim myitem As New ToolStripMenuItem
                ' The caption is the dictionary name without its last four characters, so a name
                ' shorter than four characters would throw here.
                myitem.Text = MyDictCollection.Items(i).DictName.ToString.Substring(0, MyDictCollection.Items(i).DictName.ToString.Length - 4)
                myitem.tag = "field" & i
                If EnglishPluralFound Then
                    myitem.ToolTipText = "Found Word Plural"
                End If
                ' The blank item makes the entry show a submenu arrow and keeps its item count at
                ' one, which lets DictMenu_MouseEnter fill it on the first hover.
                myitem.DropDownItems.Add("")
                AddHandler myitem.MouseEnter, AddressOf DictMenu_MouseEnter
                AddHandler myitem.MouseMove, AddressOf Dict_ItemMouseMove

                tempdictmenu.Items.Add(myitem)
                Exit Do
            Else
                'Search in Plural/Singular
                If Not EnglishPluralFound Then
                    If check_eng(srch) = True Then
                        srch = English_plural_singular(srch, WordNames)
                    Else
                        srch = Urdu_plural_singular(srch, WordNames)
                    End If
                    EnglishPluralFound = True
                Else
                    Exit Do
                End If
            End If
        Loop
    End Sub

End Class
