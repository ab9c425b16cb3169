' Connects the editor form's formatting toolbar, status bar and context menu to the active rich
' text box. Many buttons only call PerformClick on a matching menu item, so the formatting logic
' stays in the menu handlers. Other handlers first ask Check_rtb whether an editor is available,
' then act on the box that return_rtb gives back. The font list is filled lazily on a background
' thread the first time the pointer enters the font box. Font name and size choices go into
' Myformat rather than straight into the text box.
Imports System.Threading
Imports NHunspell

Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form
#Region "RichTextBoxF"
    ''' <summary>
    ''' The font list is loaded only while the combo box is still empty, which delays loading until
    ''' the user first points at the control.
    ''' </summary>
    Private Sub SelectFontComboBox_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectFontComboBox.MouseEnter
        If SelectFontComboBox.Items.Count = 0 Then
            '_____font_combobox_loading__(
            fonts = SelectFontComboBox.ComboBox
            ' Variable owner drawing hands item height and painting to Fonts_MeasureItem and
            ' Fonts_DrawItem, which are attached just below.
            fonts.DrawMode = DrawMode.OwnerDrawVariable
            AddHandler fonts.MeasureItem, AddressOf Fonts_MeasureItem
            AddHandler fonts.DrawItem, AddressOf Fonts_DrawItem
            fonts.IntegralHeight = True
            ' The worker runs GetFonts off the UI thread. delgAddFonts is assigned before Start is
            ' called, so the delegate already exists when the worker needs it to pass fonts back
            ' to the form.
            Dim thrInit As New Thread(New ThreadStart(AddressOf GetFonts))
            delgAddFonts = New AddFonts(AddressOf delg_AddFonts)
            ' As a background thread, the loader does not keep the process alive if the form
            ' closes while fonts are still loading.
            thrInit.IsBackground = True
            thrInit.Priority = ThreadPriority.Highest
            thrInit.Start()
            '________font_combo_box_loading_____)
        End If
    End Sub

    ''' <summary>
    ''' Clicking anywhere on the box opens the list, so a click does not just place a caret in the
    ''' editable text.
    ''' </summary>
    Private Sub SelectFontComboBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectFontComboBox.Click
        SelectFontComboBox.DroppedDown = True
    End Sub

    Private Sub SelectFontComboBox_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectFontComboBox.DropDownClosed
        ' After a font is picked, focus goes back to the active editor so typing can continue at
        ' once.
        If Check_rtb() = True Then return_rtb().Focus()

    End Sub
    ''' <summary>
    ''' A font name is applied only if it exactly matches an item already in the list. Otherwise the
    ''' text is cleared, so a partial or misspelled name never reaches Myformat. Any exception is
    ''' swallowed silently.
    ''' </summary>
    Private Sub SelectFontComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectFontComboBox.SelectedIndexChanged
        Try
            If fonts.FindStringExact(SelectFontComboBox.Text) > -1 Then
                Myformat.SelectionFontName = SelectFontComboBox.Text
            Else
                SelectFontComboBox.Text = ""


            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enter runs the same exact-match check as a selection change, so a font name typed by hand is
    ''' applied on Enter.
    ''' </summary>
    Private Sub SelectFontComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SelectFontComboBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                If fonts.FindStringExact(SelectFontComboBox.Text) > -1 Then
                    Myformat.SelectionFontName = SelectFontComboBox.Text
                Else
                    SelectFontComboBox.Text = ""


                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Unlike the font box, this handler focuses RichTextBox1 directly instead of going through
    ''' return_rtb.
    ''' </summary>
    Private Sub FontSizeComboBox_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontSizeComboBox.DropDownClosed
        RichTextBox1.Focus()
    End Sub

    Private Sub FontSizeComboBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FontSizeComboBox.Click
        FontSizeComboBox.DroppedDown = True
    End Sub

    Private Sub FontBtn_Click(sender As System.Object, e As System.EventArgs) Handles FontBtn.Click
        If Check_rtb() = True Then change_whole_font(return_rtb())

    End Sub

    ''' <summary>
    ''' Only numeric text is passed on to Myformat. The string is converted implicitly, so "12"
    ''' becomes size 12, while text like "abc" is ignored and the current size stays.
    ''' </summary>
    Private Sub FontSizeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontSizeComboBox.SelectedIndexChanged
        If IsNumeric(FontSizeComboBox.Text) Then
            Myformat.SelectionFontSize = FontSizeComboBox.Text
        End If

    End Sub

    ''' <summary>
    ''' Enter applies a typed size under the same numeric check as choosing an item from the list.
    ''' </summary>
    Private Sub FontSizeComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FontSizeComboBox.KeyDown
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(FontSizeComboBox.Text) Then
                Myformat.SelectionFontSize = FontSizeComboBox.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' The toolbar buttons from here on mostly forward to a menu item with PerformClick, so each
    ''' command has one implementation however it is triggered.
    ''' </summary>
    Private Sub Smallbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Smallbtn.Click
        SmallMenuItem.PerformClick()
    End Sub

    Private Sub BigBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BigBtn.Click
        BigMenuItem.PerformClick()

    End Sub
    Private Sub SuperscriptBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperscriptBtn.Click
        SuperscriptMenuItem.PerformClick()
    End Sub

    Private Sub SubscriptBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubscriptBtn.Click
        SubscriptMenuItem.PerformClick()
    End Sub


    ''' <summary>
    ''' The selected text is replaced with its converted form, and the selection stays in the same
    ''' place.
    ''' </summary>
    Private Sub UperCaceMenuItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UperCaceMenuItems.Click
        If Check_rtb() = True Then return_rtb().SelectedText = StrConv(return_rtb.SelectedText, VbStrConv.Uppercase)
    End Sub

    Private Sub LowerCaseMenuItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowerCaseMenuItems.Click
        If Check_rtb() = True Then return_rtb().SelectedText = StrConv(return_rtb.SelectedText, VbStrConv.Lowercase)
    End Sub

    ''' <summary>
    ''' ProperCase capitalises the first letter of each word, so "hello world" becomes "Hello
    ''' World".
    ''' </summary>
    Private Sub ProperCaceMenuItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProperCaceMenuItems.Click
        If Check_rtb() = True Then return_rtb().SelectedText = StrConv(return_rtb.SelectedText, VbStrConv.ProperCase)
    End Sub

    Private Sub BoldBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldBtn.Click

        BoldMenuItem.PerformClick()

    End Sub

    Private Sub ItalicBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicBtn.Click

        ItalicMenuItem.PerformClick()

    End Sub

    Private Sub UnderlineBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlineBtn.Click
        UnderlineMenuItem.PerformClick()


    End Sub

    Private Sub StrikeoutBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrikeoutBtn.Click
        StrikethroughMenuItem.PerformClick()

    End Sub

    ''' <summary>
    ''' Of the alignment buttons, only this one checks Check_rtb before forwarding to its menu item.
    ''' </summary>
    Private Sub AlignLeftBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignLeftBtn.Click
        If Check_rtb() = True Then
            LeftMenuItem.PerformClick()
        End If

    End Sub

    Private Sub AlignCenterBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignCenterBtn.Click
        CenterMenuItem.PerformClick()

    End Sub

    Private Sub AlignRightBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlignRightBtn.Click
        RightlMenuItem.PerformClick()

    End Sub

    Private Sub JustifyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustifyBtn.Click
        JustifyMenuItem.PerformClick()

    End Sub
    ''' <summary>
    ''' Index 0 is skipped, so choosing the first entry inserts nothing. Any other entry replaces
    ''' the current selection, or is inserted at the caret when nothing is selected.
    ''' </summary>
    Private Sub SymbolsComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymbolsComboBox.SelectedIndexChanged
        If Check_rtb() = True Then
            If SymbolsComboBox.SelectedIndex <> 0 Then
                return_rtb().SelectedText = SymbolsComboBox.Text
                return_rtb().Focus()
            End If

        End If
    End Sub
    ''' <summary>
    ''' A fixed list of single characters is removed from the selected text one by one with Replace,
    ''' and the result is written back over the selection. Text outside the selection is left
    ''' unchanged.
    ''' </summary>
    Private Sub RemoveArabToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveArabToolStripMenuItem.Click
        Dim tamel As String = return_rtb().selectedtext
        tamel = Replace(tamel, "ُ", "")
        tamel = Replace(tamel, "ّ", "")
        tamel = Replace(tamel, "ْ", "")
        tamel = Replace(tamel, "ٰ", "")
        tamel = Replace(tamel, "َ", "")
        tamel = Replace(tamel, "ِ", "")
        tamel = Replace(tamel, "", "")
        tamel = Replace(tamel, "ً", "")

        tamel = Replace(tamel, "ؑ", "")
        return_rtb().selectedtext = tamel
    End Sub

    ''' <summary>
    ''' The reading, explorer, night mode, basket, game and speech buttons below also forward to
    ''' their menu items.
    ''' </summary>
    Private Sub ReadingModeBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadingModeBtn.Click
        ReadingModeMenuItem.PerformClick()

    End Sub

    Private Sub FileExplorerBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileExplorerBtn.Click
        FileExplorerToolStripMenuItem.PerformClick()
    End Sub

    Private Sub NightModeBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NightModeBtn.Click
        NightModeMenuItem.PerformClick()

    End Sub

    Private Sub DropBasketBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropBasketBtn.Click
        DropBasketToolStripMenuItem.PerformClick()

    End Sub

    Private Sub UrduTypingGameBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrduTypingGameBtn.Click

        UrduTypingGameToolStripMenuItem.PerformClick()

    End Sub

    Private Sub ReadToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadToolStripMenuItem1.Click

        ReadToolStripMenuItem.PerformClick()

    End Sub

    Private Sub ReadSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadSelectedToolStripMenuItem.Click

        ReadSelectedMenuItem.PerformClick()

    End Sub

    Private Sub PauseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseToolStripMenuItem1.Click

        PauseToolStripMenuItem.PerformClick()

    End Sub

    Private Sub ResumeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumeToolStripMenuItem1.Click

        ResumeToolStripMenuItem.PerformClick()

    End Sub
    ''' <summary>
    ''' Moving the caret to the end and then calling ScrollToCaret brings the last line into view.
    ''' The same pattern with index 0 brings the top into view.
    ''' </summary>
    Private Sub MoveBottomBtn_Click(sender As System.Object, e As System.EventArgs) Handles MoveBottomBtn.Click
        If Check_rtb() = True Then
            return_rtb().SelectionStart = return_rtb.Text.Length
            return_rtb.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' EM_SCROLL scrolls the view by one line without moving the caret or changing the selection.
    ''' </summary>
    Private Sub MoveDownBtn_Click(sender As System.Object, e As System.EventArgs) Handles MoveDownBtn.Click
        SendMessageLines(return_rtb.Handle, EM_SCROLL, SB_LINEDOWN, 0)
    End Sub

    Private Sub MoveUpBtn_Click(sender As System.Object, e As System.EventArgs) Handles MoveUpBtn.Click
        SendMessageLines(return_rtb.Handle, EM_SCROLL, SB_LINEUP, 0)
    End Sub

    Private Sub MoveTopBtn_Click(sender As System.Object, e As System.EventArgs) Handles MoveTopBtn.Click
        If Check_rtb() = True Then
            return_rtb().SelectionStart = 0
            return_rtb.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Each status bar language item calls its own set_ routine, which switches the editor's input
    ''' language.
    ''' </summary>
    Private Sub PersianToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PersianStatusBarItem.Click
        set_persian()
    End Sub

    Private Sub HindiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HindiStatusBarItem.Click
        set_hindi()


    End Sub

    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishStatusBarItem.Click
        set_languagelocal()

    End Sub

    Private Sub SindhiToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SindhiStatusBarItem.Click
        set_shindi()

    End Sub

    Private Sub PashtoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PashtoStatusBarItem.Click
        set_pashto()
    End Sub

    Private Sub UrduToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrduStatusBarItem.Click
        set_urdu()
    End Sub

    Private Sub ArabicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArabicStatusBarItem.Click
        set_arabic()

    End Sub
    ''' <summary>
    ''' This is a go-to-line box: on Enter it selects the requested line in the active editor and
    ''' shows a wait cursor during the search.
    ''' </summary>
    Private Sub ToolStripTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox1.KeyDown
        If Check_rtb() = True Then

            If e.KeyCode = Keys.Enter Then
                Me.Cursor = Cursors.WaitCursor

                return_rtb().SelectionStart = return_rtb.TextLength
                ' The caret is first moved to the end of the text, so this message call gives the
                ' value for the last position. That value is stored as _TotalLines.
                _TotalLines = SendMessage(return_rtb.Handle, 201, -1, 0)

                Try

                    ' Text that is not a number makes CInt throw. The Catch below only restores
                    ' the cursor, so nothing is selected.
                    _LineToFind = CInt(ToolStripTextBox1.Text)
                    If _LineToFind <= 0 Then
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    ElseIf _LineToFind = 1 Then
                        return_rtb().SelectionStart = 0
                        ' When SendLineSelection(False) yields a length that leaves nothing
                        ' selected, a single character is selected so the jump is still visible.
                        ' The two branches below do the same.
                        return_rtb().SelectionLength = SendLineSelection(False)
                        If return_rtb.SelectedText = "" Then
                            return_rtb().SelectionLength = 1
                        End If
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    ElseIf _LineToFind = (_TotalLines + 1) Then
                        return_rtb().SelectionStart = return_rtb.TextLength - 1
                        return_rtb().SelectionStart = SendLineSelection(True)
                        return_rtb().SelectionLength = SendLineSelection(False)
                        If return_rtb.SelectedText = "" Then
                            return_rtb().SelectionLength = 1
                        End If
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    ElseIf _LineToFind > _TotalLines Then
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If

                    _IncrementChar = 0
                    _IncrementLine = 0
                    _LineToFind = _LineToFind - 1
                    ' The caret moves forward one character at a time, and each step re-queries
                    ' the message until it returns the target value. The search cost therefore
                    ' grows with the distance into the text.
                    While _IncrementLine <> _LineToFind
                        return_rtb().SelectionStart = _IncrementChar
                        _IncrementLine = SendMessage(return_rtb.Handle, 201, -1, 0)
                        _IncrementChar = _IncrementChar + 1
                    End While
                    ' _IncrementChar is incremented once more after the matching query, so
                    ' subtracting 1 puts the caret back on the character that matched.
                    return_rtb().SelectionStart = _IncrementChar - 1
                    return_rtb().SelectionStart = SendLineSelection(True)
                    return_rtb().SelectionLength = SendLineSelection(False)
                    If return_rtb.SelectedText = "" Then
                        return_rtb().SelectionLength = 1
                    End If
                    return_rtb.Focus()
                    Me.Cursor = Cursors.Default
                Catch ex As Exception
                    Me.Cursor = Cursors.Default
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clicking the line indicator fills the go-to box with the caret's current line.
    ''' GetLineFromCharIndex counts from zero, so a caret on the third line shows 2 + 1 = 3.
    ''' </summary>
    Private Sub ToolStripDropDownButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinesStatusBarItem.Click
        If Check_rtb() = True Then
            ToolStripTextBox1.Text = return_rtb.GetLineFromCharIndex(return_rtb.SelectionStart) + 1
        End If
    End Sub

    ''' <summary>
    ''' The context menu commands below pass the active editor to the shared Copy, Cut, Paste,
    ''' Delete and SelectAll helpers, and only when Check_rtb succeeds.
    ''' </summary>
    Private Sub CopyCMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyCMS.Click
        If Check_rtb() = True Then
            Copy(return_rtb)

        End If
    End Sub

    Private Sub CutCMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutCMS.Click
        If Check_rtb() = True Then Cut(return_rtb)
    End Sub

    Private Sub PasteCMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteCMS.Click
        If Check_rtb() = True Then Paste(return_rtb)
    End Sub

    Private Sub DeleteCMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCMS.Click


        If Check_rtb() = True Then Delete(return_rtb)
    End Sub

    Private Sub SelectAllCMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllCMS.Click
        If Check_rtb() = True Then SelectAll(return_rtb)
    End Sub

    Private Sub ToolStripMenuItem10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem10.Click
        KeepMenuItem.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem11_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem11.Click
        GiveMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' check_eng(EditorWord) chooses the dictionary direction. Tab 0 gets the corrected word in its
    ''' English field, with focus on the meaning box. Tab 1 gets the word in its Urdu word field,
    ''' with focus on that same field.
    ''' </summary>
    Private Sub AddToDictionaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToDictionaryCMS.Click
        If check_eng(EditorWord) = True Then
            frmDictadder.rtbengword.Text = correct_word(EditorWord)

            If frmDictadder.Visible = False Then
                frmDictadder.TabControl1.SelectedIndex = 0
                frmDictadder.Show(Me)
                frmDictadder.rtburdumean.Focus()
            Else

                ' If frmDictadder is already open, hiding it and showing it again with this form
                ' as owner brings it forward with the new word. The selected tab and focus are
                ' left as they were.
                frmDictadder.Hide()
                frmDictadder.Show(Me)
            End If
        Else
            frmDictadder.rtburduword.Text = correct_word(EditorWord)
            If frmDictadder.Visible = False Then
                frmDictadder.TabControl1.SelectedIndex = 1
                frmDictadder.Show(Me)
                frmDictadder.rtburduword.Focus()
            Else
                frmDictadder.Hide()
                frmDictadder.Show(Me)
            End If
        End If


    End Sub
#End Region
End Class
