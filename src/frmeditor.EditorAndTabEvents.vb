' Event handlers for the editor form that keep the toolbar, menus and status bar in step with the
' active rich text box. They also mark unsaved tabs with an asterisk, send keystrokes and clicks
' to the language and dictionary helpers, and forward duplicate menu commands to their primary
' items. Files dropped on any strip are opened, and tooltips are drawn right to left. Most
' handlers act only when Check_rtb returns True and then work through return_rtb. The handlers
' pass state to each other through form fields such as tmpNum, starttimer, loadComplete,
' countchecked and Myformat.
Imports Abjad.WordEditor
Imports System.Threading
Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every caret move or selection change. It copies the selection's formatting onto each
    ''' toolbar button and its matching menu item, so the two always show the same state. An
    ''' exception anywhere in the first Try, such as one from reading SelectionFont, skips the
    ''' remaining checks and leaves those controls as they were.
    ''' </summary>
    Private Sub rtb_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.SelectionChanged
        If Check_rtb() = True Then
            Try
                GloalFun.Detect_AndChange_Language()
                ' The right-to-left check reflects the setting of the whole control, not the
                ' current selection.
                If return_rtb.RightToLeft = RightToLeft.Yes Then
                    RightToLeftToolStripMenuItem.Checked = True
                Else
                    RightToLeftToolStripMenuItem.Checked = False
                End If
                If return_rtb.SelectionBullet = False Then
                    BulitBtn.Checked = False
                    BuletsMenuItem.Checked = False
                Else
                    BulitBtn.Checked = True
                    BuletsMenuItem.Checked = True
                End If

                If return_rtb.SelectionFont.Bold = True Then
                    BoldBtn.Checked = True
                    BoldMenuItem.Checked = True
                Else
                    BoldBtn.Checked = False
                    BoldMenuItem.Checked = False
                End If
                If return_rtb.SelectionFont.Italic = True Then
                    ItalicBtn.Checked = True
                    ItalicMenuItem.Checked = True
                Else
                    ItalicBtn.Checked = False
                    ItalicMenuItem.Checked = False
                End If
                If return_rtb.SelectionFont.Strikeout = True Then
                    StrikeoutBtn.Checked = True
                    StrikethroughMenuItem.Checked = True
                Else
                    StrikeoutBtn.Checked = False
                    StrikethroughMenuItem.Checked = False

                End If
                If return_rtb.SelectionFont.Underline = True Then
                    UnderlineBtn.Checked = True
                    UnderlineMenuItem.Checked = True
                Else
                    UnderlineBtn.Checked = False
                    UnderlineMenuItem.Checked = False
                End If

                ' Each known alignment checks exactly one button and one menu item and clears the
                ' other six. An unrecognised value clears all eight, so no alignment is shown.
                Select Case return_rtb.SelectionAlignment
                    Case ExtendedRichTextBox.RichTextAlign.Center
                        AlignCenterBtn.Checked = True
                        AlignLeftBtn.Checked = False
                        AlignRightBtn.Checked = False
                        RightlMenuItem.Checked = False
                        CenterMenuItem.Checked = True
                        LeftMenuItem.Checked = False
                        JustifyMenuItem.Checked = False
                        JustifyBtn.Checked = False
                    Case ExtendedRichTextBox.RichTextAlign.Left
                        AlignLeftBtn.Checked = True
                        AlignRightBtn.Checked = False
                        AlignCenterBtn.Checked = False
                        RightlMenuItem.Checked = False
                        CenterMenuItem.Checked = False
                        LeftMenuItem.Checked = True
                        JustifyMenuItem.Checked = False
                        JustifyBtn.Checked = False
                    Case ExtendedRichTextBox.RichTextAlign.Right
                        AlignRightBtn.Checked = True
                        AlignLeftBtn.Checked = False
                        AlignCenterBtn.Checked = False
                        RightlMenuItem.Checked = True
                        CenterMenuItem.Checked = False
                        LeftMenuItem.Checked = False
                        JustifyMenuItem.Checked = False
                        JustifyBtn.Checked = False
                    Case ExtendedRichTextBox.RichTextAlign.Justify
                        JustifyMenuItem.Checked = True
                        JustifyBtn.Checked = True
                        AlignRightBtn.Checked = False
                        AlignLeftBtn.Checked = False
                        AlignCenterBtn.Checked = False
                        RightlMenuItem.Checked = False
                        CenterMenuItem.Checked = False
                        LeftMenuItem.Checked = False
                    Case Else
                        AlignRightBtn.Checked = False
                        AlignLeftBtn.Checked = False
                        AlignCenterBtn.Checked = False
                        RightlMenuItem.Checked = False
                        CenterMenuItem.Checked = False
                        LeftMenuItem.Checked = False
                        JustifyMenuItem.Checked = False
                        JustifyBtn.Checked = False
                End Select

            Catch ex As Exception
            End Try

            ' While the image tool is on, any text selection is collapsed to the caret and focus
            ' is moved to the form.
            If ImageToolBtn.Checked Then
                return_rtb.SelectionLength = 0
                Me.Focus()
            End If
            ' This is a separate Try, so a failure while reading the font cannot undo the toolbar
            ' updates above it.
            Try
                ' The Single size is converted to text by VB, so a size of 10.5 is shown as
                ' "10.5".
                FontSizeComboBox.Text = return_rtb.SelectionFont.Size
                Dim Font As String = return_rtb.SelectionFont.Name.ToString()
                ' In VB, comparing a string with Nothing is the same as comparing it with an empty
                ' string, so an empty font name leaves the combo box unchanged.
                If Font <> Nothing Then
                    SelectFontComboBox.Text = return_rtb.SelectionFont.Name.ToString()
                End If

            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The sender is late-bound, so Tag and focus are resolved at run time. A box tagged
    ''' "TranslationRTB" marks the translation panel as the selected one.
    ''' </summary>
    Private Sub rtb_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.Click
        If sender.tag = "TranslationRTB" Then
            SelectedPanel = True
        Else
            SelectedPanel = False
        End If
        Detect_AndChange_Language()


        ' check_eng chooses between the English and the Urdu lookup for the word under the click.
        ' Either lookup runs only while the dictionary-on-click menu item is checked.
        If check_eng(EditorWord) = True Then
            If OnMouseClickDictionaryToolStripMenuItem.Checked = True Then
                ' tmpNum holds the last word looked up, so clicking the same word again does not
                ' repeat the lookup. Focus goes back to the clicked box after the lookup, and
                ' frmdictclose is set.
                If Not tmpNum = correct_word(EditorWord) Then
                    ClipboardEnglish2(correct_word(EditorWord))
                    tmpNum = correct_word(EditorWord)
                    sender.focus()
                    frmdictclose = True
                End If
            End If

        Else

            If OnMouseClickDictionaryToolStripMenuItem.Checked = True Then
                If Not tmpNum = correct_word(EditorWord) Then
                    ClipboardUrdu2(correct_word(EditorWord))
                    tmpNum = correct_word(EditorWord)

                    sender.focus()
                    frmdictclose = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the character and line counts after every edit in the active box.
    ''' </summary>
    Private Sub rtb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged

        If Check_rtb() = True Then
            ChractersLabel.Text = "Chracters: " & return_rtb.TextLength
            LinesStatusBarItem.Text = return_rtb.Lines.Length & " Lines"
            ' starttimer works as a one-shot switch: the first edit after it is set enables
            ' tmrWait and clears the flag, so later edits do not enable the timer again.
            If starttimer = True Then
                tmrWait.Enabled = True
                starttimer = False
            End If
            ' An untitled tab that has been emptied counts as unmodified, so it shows no asterisk.
            If FATabS.SelectedItem.Tag = "Untitled" AndAlso return_rtb.text = "" Then
                return_rtb.Modified = False
            End If
            Dim tabTitle As String = FATabS.SelectedItem.Title
            ' The title tracks Modified. For example, "notes.txt" becomes "notes.txt*" and returns
            ' to "notes.txt" when Modified is False. The EndsWith checks stop a second asterisk
            ' from being added and stop a real last character from being removed.
            If return_rtb.modified = True Then
                If Not tabTitle.EndsWith("*") Then
                    FATabS.SelectedItem.Title = tabTitle & "*"
                End If
            Else
                If tabTitle.EndsWith("*") Then
                    FATabS.SelectedItem.Title = tabTitle.Substring(0, tabTitle.Length - 1)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Every keystroke in an active box is passed to write_urdu with the same event arguments.
    ''' </summary>
    Private Sub RTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox1.KeyPress
        If Check_rtb() = True Then
            write_urdu(e)
        End If
    End Sub

    ''' <summary>
    ''' This handler and the five after it raise the Click event of a primary menu item, so each
    ''' command's logic lives in one handler.
    ''' </summary>
    Private Sub TabCloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCloseBtn.Click
        CloseToolStripMenuItem.PerformClick()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        NewMenuItem.PerformClick()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenNewMenuItem.PerformClick()
    End Sub

    Private Sub CloseToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem1.Click
        CloseToolStripMenuItem.PerformClick()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveMenuItem.PerformClick()
    End Sub

    Private Sub SaveAsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem1.Click
        SaveAsMenuItem.PerformClick()
    End Sub


    ''' <summary>
    ''' Exit calls close_app directly instead of going through a menu item.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        close_app()
    End Sub


    ''' <summary>
    ''' Double-clicking the tab strip opens a new tab.
    ''' </summary>
    Private Sub FATabS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FATabS.DoubleClick
        New_TAB()
    End Sub

    Private Sub FATabS_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FATabS.MouseDown
        Dim p As New Point(e.X, e.Y)
        For i As Integer = 0 To FATabS.Items.Count - 1

        Next i
    End Sub


    ''' <summary>
    ''' The strip is always stopped from removing the tab itself. Whether the tab actually closes is
    ''' left to close_file.
    ''' </summary>
    Private Sub FATabS_TabStripItemClosing(ByVal e As FarsiLibrary.Win.TabStripItemClosingEventArgs) Handles FATabS.TabStripItemClosing
        e.Cancel = True
        close_file()
    End Sub


    ''' <summary>
    ''' Does nothing until loadComplete is True. After that it updates the caption, the tab title,
    ''' the formatter and the counts for the newly selected tab.
    ''' </summary>
    Private Sub FATabS_TabStripItemSelectionChanged(ByVal e As FarsiLibrary.Win.TabStripItemChangedEventArgs) Handles FATabS.TabStripItemSelectionChanged
        If loadComplete = True Then

            If FATabS.Items.Count > 0 Then
                ' The form caption is set to the tab's Tag, which is either a file path or
                ' "Untitled".
                Text = FATabS.SelectedItem.Tag
                ' A title without "|" whose Tag names an existing file is reset to the bare file
                ' name, so "C:\docs\a.txt" becomes "a.txt".
                If FATabS.SelectedItem.Title.Contains("|") = False Then
                    If System.IO.File.Exists(FATabS.SelectedItem.Tag) Then
                        Dim contents As String = System.IO.Path.GetFileName(FATabS.SelectedItem.Tag)
                        FATabS.SelectedItem.Title = contents
                    End If
                End If

                If Check_rtb() = True Then



                    ' Myformat is rebuilt around the new box's window handle, so formatting
                    ' commands act on the selected tab's box.
                    Myformat = New Format(return_rtb.Handle)
                    return_rtb.focus()
                    ChractersLabel.Text = "Chracters: " & return_rtb.Text.Length
                    LinesStatusBarItem.Text = return_rtb.Lines.Length & " Lines"


                End If

            End If
            ' countchecked is reset on every selection change after loading, even when no tabs
            ' remain.
            countchecked = 0
        End If
    End Sub

    ''' <summary>
    ''' Every strip, the close button and the container pass their drag events to the same two
    ''' helpers, so files can be dropped anywhere on the window chrome.
    ''' </summary>
    Private Sub MenuToolStrip_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MenuToolStrip.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub MenuToolStrip_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MenuToolStrip.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub ToolsToolStrip_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ToolsToolStrip.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub ToolsToolStrip_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ToolsToolStrip.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub FontToolStrip_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FontToolStrip.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub FontToolStrip_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FontToolStrip.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub AddonsToolStrip_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AddonsToolStrip.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub AddonsToolStrip_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles AddonsToolStrip.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub StatusStrip1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles StatusStrip1.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub StatusStrip1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles StatusStrip1.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub TabCloseBtn_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabCloseBtn.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub TabCloseBtn_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabCloseBtn.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub ToolStripContainer1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ToolStripContainer1.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub ToolStripContainer1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ToolStripContainer1.DragEnter
        Drag_enter(e)
    End Sub


    ''' <summary>
    ''' Draws the tooltip in Urdulink at size 12, with text running right to left. The text area is
    ''' 7 pixels narrower than the bounds, which keeps the text away from the right border.
    ''' </summary>
    Private Sub tt_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawToolTipEventArgs) Handles tt.Draw
        e.DrawBackground()
        e.DrawBorder()
        Using sf As New StringFormat
            sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
            Dim rc As New Rectangle(0, 0, e.Bounds.Width - 7, e.Bounds.Height)
            Using drawFont As New Font("Urdulink", 12)
                e.Graphics.DrawString(e.ToolTipText, drawFont, Brushes.Black, rc, sf)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Sets the tooltip size before Draw runs. The text is measured only to get a height, and the
    ''' width is fixed at 175.
    ''' </summary>
    Private Sub tt_Popup(ByVal sender As Object, ByVal e As System.Windows.Forms.PopupEventArgs) Handles tt.Popup
        Dim MyFont As New Font("Urdulink", 12)
        Try
            e.ToolTipSize = TextRenderer.MeasureText(tt.GetToolTip(e.AssociatedControl), MyFont)
            Dim intWidth As Integer = e.ToolTipSize.Width + 50
            If (intWidth > 200) Then intWidth = 200
            ' Integer plus Double gives a Double, which New Size rounds back to an Integer. For
            ' example, 20 + 0.1 = 20.1 becomes 20.
            e.ToolTipSize = New Size(175, e.ToolTipSize.Height + 0.1)
            tt.BackColor = Color.White

        Finally
            ' The measuring font is disposed even when measuring throws.
            MyFont.Dispose()
        End Try
    End Sub


End Class
