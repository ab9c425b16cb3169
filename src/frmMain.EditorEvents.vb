' These handlers keep the ribbon's toggle buttons, font boxes, status labels and tab title in step
' with the rich text box's selection and text, and route the editor's context menu items either to
' existing ribbon buttons or to direct edits on the box that return_rtb2 gives. Most handlers
' first call Check_rtb2 or Check_rtb and do nothing when it returns False. Cropping spans three
' mouse events: rtb_MouseDown records the start point, builds a dashed pen and snapshots the box
' into crobPictureBox; rtb_MouseMove sets cropWidth and cropHeight and draws the rectangle;
' rtb_MouseUp copies that rectangle of the snapshot into cropBitmap and shows CMSimagetool.
' rtb_MouseMove also keeps EditorWord, the word under the pointer, which rtb_Click passes through
' correct_word for the dictionary lookup. The before/after submenu entries are built once from
' startend.txt lines of the form "before|after".
Imports Microsoft.VisualBasic.ControlChars
Imports System.IO
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Drawing
Imports System.Windows.Forms

Imports Spelling
Imports System.Threading


Imports Animator

Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    Private Sub rtb_SelectionChanged(sender As Object, e As System.EventArgs) _
            Handles RichTextBox1.SelectionChanged
        If Check_rtb2() = True Then
            ' Any exception in this block is swallowed, so a failed read leaves the buttons as
            ' they were, and the image-tool step after End Try still runs.
            Try
                'detect and change en or ar
                Detect_AndChange_Language(return_rtb2)
                ' Each toggle below is written only when it differs from the selection's state, so
                ' a caret move that changes nothing sets no Checked property.
                If return_rtb2.RightToLeft = RightToLeft.Yes Then
                    If Not btnrighttoleft.Checked Then
                        btnrighttoleft.Checked = True
                    End If
                Else
                    If btnrighttoleft.Checked Then
                        btnrighttoleft.Checked = False
                    End If
                End If
                If return_rtb2.SelectionBullet = False Then
                    If btnbullet.Checked Then
                        btnbullet.Checked = False
                    End If
                Else
                    If Not btnbullet.Checked Then
                        btnbullet.Checked = True
                    End If
                End If

                ' When SelectionFont is Nothing the Else branch runs and the button shows
                ' unchecked; the italic, strikeout and underline checks below follow the same
                ' rule.
                If return_rtb2.SelectionFont IsNot Nothing AndAlso return_rtb2.SelectionFont.Bold = True Then
                    If Not btnbold.Checked Then
                        btnbold.Checked = True
                    End If
                Else
                    If btnbold.Checked Then
                        btnbold.Checked = False
                    End If
                End If

                If return_rtb2.SelectionFont IsNot Nothing AndAlso return_rtb2.SelectionFont.Italic = True Then
                    If Not btnitalic.Checked Then
                        btnitalic.Checked = True
                    End If
                Else
                    If btnitalic.Checked Then
                        btnitalic.Checked = False
                    End If
                End If

                If return_rtb2.SelectionFont IsNot Nothing AndAlso return_rtb2.SelectionFont.Strikeout = True Then
                    If Not btnstrike.Checked Then
                        btnstrike.Checked = True
                    End If
                Else
                    If btnstrike.Checked Then
                        btnstrike.Checked = False
                    End If
                End If

                If return_rtb2.SelectionFont IsNot Nothing AndAlso return_rtb2.SelectionFont.Underline = True Then
                    If Not btnunderline.Checked Then
                        btnunderline.Checked = True
                    End If
                Else
                    If btnunderline.Checked Then
                        btnunderline.Checked = False
                    End If
                End If

                ' For each of the four known alignments exactly one of the four alignment buttons
                ' ends up checked; any other value falls to Case Else, which clears all four.
                Select Case return_rtb2.SelectionAlignment
                    Case ExtendedRichTextBox.RichTextAlign.Center
                        If btnalignleft.Checked Then
                            btnalignleft.Checked = False
                        End If
                        If btnalignright.Checked Then
                            btnalignright.Checked = False
                        End If
                        If Not btnaligncenter.Checked Then
                            btnaligncenter.Checked = True
                        End If
                        If btnalign.Checked Then
                            btnalign.Checked = False
                        End If
                    Case ExtendedRichTextBox.RichTextAlign.Left
                        If Not btnalignleft.Checked Then
                            btnalignleft.Checked = True
                        End If
                        If btnalignright.Checked Then
                            btnalignright.Checked = False
                        End If
                        If btnaligncenter.Checked Then
                            btnaligncenter.Checked = False
                        End If
                        If btnalign.Checked Then
                            btnalign.Checked = False
                        End If
                    Case ExtendedRichTextBox.RichTextAlign.Right
                        If btnalignleft.Checked Then
                            btnalignleft.Checked = False
                        End If
                        If Not btnalignright.Checked Then
                            btnalignright.Checked = True
                        End If
                        If btnaligncenter.Checked Then
                            btnaligncenter.Checked = False
                        End If
                        If btnalign.Checked Then
                            btnalign.Checked = False
                        End If
                    Case ExtendedRichTextBox.RichTextAlign.Justify
                        If btnalignleft.Checked Then
                            btnalignleft.Checked = False
                        End If
                        If btnalignright.Checked Then
                            btnalignright.Checked = False
                        End If
                        If btnaligncenter.Checked Then
                            btnaligncenter.Checked = False
                        End If
                        If Not btnalign.Checked Then
                            btnalign.Checked = True
                        End If
                    Case Else
                        If btnalignleft.Checked Then
                            btnalignleft.Checked = False
                        End If
                        If btnalignright.Checked Then
                            btnalignright.Checked = False
                        End If
                        If btnaligncenter.Checked Then
                            btnaligncenter.Checked = False
                        End If
                        If btnalign.Checked Then
                            btnalign.Checked = False
                        End If
                End Select


                ' With no single selection font, both boxes are emptied so they do not keep
                ' showing the previous font.
                If return_rtb2.SelectionFont Is Nothing Then
                    cbofontsize.TextBoxText = ""
                    cbofont.TextBoxText = ""
                Else
                    ' The Single size is compared as text and assigned through implicit
                    ' conversion, so a 12-point selection puts "12" in the box.
                    If cbofontsize.TextBoxText <> return_rtb2.SelectionFont.Size.ToString Then
                        cbofontsize.TextBoxText = return_rtb2.SelectionFont.Size
                    End If
                    Dim mystr As String = return_rtb2.SelectionFont.Name
                    ' VB compares a string with Nothing as if it were "", so an empty font name
                    ' leaves cbofont unchanged.
                    If mystr <> Nothing Then
                        If cbofont.TextBoxText <> return_rtb2.SelectionFont.Name Then
                            cbofont.TextBoxText = return_rtb2.SelectionFont.Name
                        End If
                    End If
                End If
            Catch ex As Exception

            End Try
            ' While the image tool is on, every selection change collapses back to a caret and
            ' focus moves to the form, so a mouse drag leaves no highlighted text.
            If btnimagetool.Checked Then
                return_rtb2.SelectionLength = 0
                Me.Focus()
            End If
        End If
    End Sub

    Private Sub rtb_Click(sender As Object, e As System.EventArgs) Handles RichTextBox1.Click
        EeditorCMS.Tag = "Done"
        ' SelectedPanel is True only when the click came from the box tagged "TranslationRTB"; any
        ' other box clears it.
        If sender.tag = "TranslationRTB" Then
            SelectedPanel = True
        Else
            SelectedPanel = False
        End If
        ' tmpNum holds the last word sent to ClipboardDict, so repeated clicks on the same word
        ' look it up once; a different corrected word triggers a new lookup and becomes the new
        ' tmpNum.
        If btnmouseclickdict.Checked Then
            If Not tmpNum = correct_word(EditorWord) Then
                ClipboardDict(correct_word(EditorWord))
                tmpNum = correct_word(EditorWord)
                sender.focus()
                frmdictclose = True
            End If
        End If
    End Sub

    Private Sub rtb_TextChanged(sender As Object, e As System.EventArgs) Handles RichTextBox1.TextChanged
        If Check_rtb2() = True Then
            ' For empty text Lines is an empty array, so the bar shows "0 Lines".
            ChractersLabel.Text = "Chracters: " & return_rtb2.TextLength
            LinesStatusBarItem.Text = return_rtb2.Lines.Length & " Lines"
            ' starttimer acts as a one-shot: the first text change after it is set enables
            ' tmrWait, and the flag is cleared so later changes do not re-enable it here.
            If starttimer = True Then
                tmrWait.Enabled = True
                starttimer = False
            End If
            ' An Untitled tab whose text has been emptied again counts as unmodified, so the
            ' asterisk below is removed.
            If FATabS.SelectedItem.Tag = "Untitled" AndAlso return_rtb2.text = "" Then
                return_rtb.Modified = False
            End If
            ' The title's trailing "*" mirrors Modified: "Notes" becomes "Notes*" on the first
            ' change and turns back to "Notes" when Modified is False again.
            Dim str As String = FATabS.SelectedItem.Title
            If return_rtb.modified = True Then
                If Not str.EndsWith("*") Then
                    FATabS.SelectedItem.Title = str & "*"
                End If
            Else
                If str.EndsWith("*") Then
                    FATabS.SelectedItem.Title = str.Substring(0, str.Length() - 1)
                End If
            End If
        End If
    End Sub


    Private Sub RTB_KeyPress(sender As Object, e As KeyPressEventArgs) Handles RichTextBox1.KeyPress
        If Check_rtb2() = True Then
            ' Every key press in the box goes to write_urdu with the event arguments, so it can
            ' act on the typed key before the box handles it.
            write_urdu(e)
        End If
    End Sub

    ''' <summary>
    ''' Copy, cut and select all reuse the ribbon buttons through PerformClick, while paste and
    ''' delete below act on return_rtb2 directly.
    ''' </summary>
    Private Sub CopyCMS_Click(sender As System.Object, e As System.EventArgs) Handles CopyCMS.Click
        btncopy.PerformClick()
    End Sub

    Private Sub CutCMS_Click(sender As System.Object, e As System.EventArgs) Handles CutCMS.Click
        btncut.PerformClick()
    End Sub

    Private Sub PasteCMS_Click(sender As System.Object, e As System.EventArgs) Handles PasteCMS.Click
        If Check_rtb2() = True Then Paste(return_rtb2)
    End Sub

    Private Sub DeleteCMS_Click(sender As System.Object, e As System.EventArgs) Handles DeleteCMS.Click
        If Check_rtb2() = True Then
            ' Replacing the selection with "" removes it; with no selection the text stays the
            ' same.
            return_rtb2.selectedtext = ""
        End If
    End Sub

    Private Sub SelectAllCMS_Click(sender As System.Object, e As System.EventArgs) _
            Handles SelectAllCMS.Click
        btnselect.PerformClick()
    End Sub

    Private Sub SelectedTextToolStripMenuItem_MouseEnter(sender As System.Object, e As System.EventArgs) _
            Handles SelectedTextToolStripMenuItem.MouseEnter
        ' The submenu is built only while it holds a single item; once filled it has more, so
        ' later hovers skip the build, and rules saved afterwards are not added by this method.
        If SelectedTextToolStripMenuItem.DropDownItems.Count = 1 Then


            Dim toolStripSeparator2 As New ToolStripSeparator
            Dim add As New ToolStripMenuItem
            Dim del_edit As New ToolStripMenuItem

            Dim toolStripSeparator4 As New ToolStripSeparator

            ' Every added item is tagged "BeAf:", separators included, which marks them as the
            ' generated part of the submenu.
            toolStripSeparator2.Tag = "BeAf:"
            SelectedTextToolStripMenuItem.DropDownItems.Add(toolStripSeparator2)

            ' A missing startend.txt still yields the separators and the Add and Delete/Edit
            ' items; lines without "|" are skipped.
            If IO.File.Exists(Application.StartupPath & "\startend.txt") Then
                Dim alldictionaries As String() = IO.File.ReadAllLines(Application.StartupPath & "\startend.txt")
                If alldictionaries.Length > 0 Then
                    For Each strs As String In alldictionaries
                        Dim im As New ToolStripMenuItem
                        If strs.Contains("|") Then
                            AddHandler im.Click, AddressOf BeAf_Click
                            ' The whole line becomes the item text; BeAf_Click splits it at the
                            ' first "|" when clicked.
                            im.Text = strs
                            im.ToolTipText = "Add before and after selected text"
                            im.Tag = "BeAf:"
                            SelectedTextToolStripMenuItem.DropDownItems.Add(im)
                        End If
                    Next
                End If
            End If

            del_edit.Tag = "BeAf:"
            del_edit.Text = "Delete/Edit Rule"
            AddHandler del_edit.Click, AddressOf DeleteBaAf_Click

            add.Text = "Add New Rule"
            add.Tag = "BeAf:"
            AddHandler add.Click, AddressOf AddNewBaAf_Click

            toolStripSeparator4.Tag = "BeAf:"
            ' Final order after the original item: separator, one entry per rule, Add New Rule,
            ' Delete/Edit Rule, separator.
            SelectedTextToolStripMenuItem.DropDownItems.Add(add)
            SelectedTextToolStripMenuItem.DropDownItems.Add(del_edit)
            SelectedTextToolStripMenuItem.DropDownItems.Add(toolStripSeparator4)
        End If

    End Sub

    Private Sub DeleteBaAf_Click(sender As System.Object, e As System.EventArgs)
        Dim btn As New frmDelEditBeAf
        ' The delete/edit form is modal, while the add form below is opened modeless with Show.
        btn.ShowDialog(Me)
    End Sub

    Private Sub AddNewBaAf_Click(sender As System.Object, e As System.EventArgs)
        Dim btn As New frmAddNewBeAf
        btn.Show(Me)
    End Sub

    Private Sub BeAf_Click(sender As System.Object, e As System.EventArgs)
        If Check_rtb2() = True Then
            ' InStr returns the 1-based position of "|", or 0 when absent, and any nonzero value
            ' converts to True.
            If InStr(sender.text, "|") Then
                ' With text "<b>|</b>", InStr gives 4, so be is Substring(0, 3) = "<b>" and af is
                ' Substring(4) = "</b>".
                Dim before As Integer = InStr(sender.text, "|")
                Dim be As String = sender.text.substring(0, before - 1)
                Dim af As String = sender.text.substring(before)
                Dim sendedtext As String = return_rtb2.selectedtext
                ' One trailing and one leading space are moved outside the wrapping: selecting
                ' "word " with that rule gives "<b>word</b> ".
                If sendedtext.EndsWith(" ") Then
                    sendedtext = sendedtext.Substring(0, sendedtext.Length - 1)
                    af &= " "
                End If
                If sendedtext.StartsWith(" ") Then
                    sendedtext = sendedtext.Substring(1)
                    be = " " & be
                End If
                ' With an empty selection the pair is inserted at the caret with nothing between
                ' them.
                return_rtb2.selectedtext = be & sendedtext & af
            End If
        End If
    End Sub

    Private Sub NumbersToWordsCMS_Click(sender As System.Object, e As System.EventArgs) _
            Handles NumbersToWordsCMS.Click
        If Check_rtb2() = True Then
            ' The selection is replaced only when there is selected text and urduwords is not
            ' empty.
            If Not return_rtb2.SelectedText = "" Then
                If Not urduwords = "" Then
                    return_rtb2.SelectedText = urduwords
                End If
            End If
        End If
    End Sub

    Private Sub EeditorCMS_Closed(sender As System.Object, _
                                  e As System.Windows.Forms.ToolStripDropDownClosedEventArgs) _
            Handles EeditorCMS.Closed

        ' The menu items are copied to a list first, so removing items does not change the
        ' collection being enumerated.
        Dim itemList As New List(Of ToolStripMenuItem)
        For Each o As Object In EeditorCMS.Items
            If TypeOf o Is ToolStripMenuItem Then
                itemList.Add(DirectCast(o, ToolStripMenuItem))
            End If
        Next
        For Each TSM As ToolStripMenuItem In itemList
            ' An item whose Tag is Nothing compares equal to "" in VB and is skipped; items whose
            ' tag starts with "field" are removed on every close of the menu.
            If Not TSM.Tag = "" Then
                If TSM.Tag.ToString.StartsWith("field") Then

                    EeditorCMS.Items.Remove(TSM)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' On each key down the autocomplete list is loaded if the menu is still empty; when the words
    ''' file is missing, an error box shows and SetAutocompleteItems gets UrduWordsList as it
    ''' already stands.
    ''' </summary>
    Private Sub rtb_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RichTextBox1.KeyDown

        'Intellisens Words List
        If AutocompleteMenu1.Items.Length = 0 Then
            If File.Exists(UrduWordsListPath) Then
                UrduWordsList = File.ReadAllLines(UrduWordsListPath)
            Else
                MsgBox("Urdu Words List Not Found (\WordsList\UrduWordsList.txt)", MsgBoxStyle.Critical, "Error")
            End If
            AutocompleteMenu1.SetAutocompleteItems(UrduWordsList)
        End If


        ' On image tabs, whose titles start with "|Image|", F2 and F3 click the scroll down and
        ' scroll up items.
        If FATabS.SelectedItem.Title.StartsWith("|Image|") Then

            If e.KeyCode = Keys.F2 Then
                ScrollDownToolStripMenuItem.PerformClick()
            End If

            If e.KeyCode = Keys.F3 Then
                ScrollUpToolStripMenuItem.PerformClick()
            End If

        End If

        If btnreadingmde.Checked = True Then
            ' Escape leaves reading mode by clicking its button again.
            If e.KeyCode = Keys.Escape = True Then
                btnreadingmde.PerformClick()
            End If
        End If

    End Sub

    Private Sub rtb_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseDown

        ' Unlike rtb_Click, the translation box sets SelectedPanel only on a right press, while
        ' any press in another box clears it.
        If sender.tag = "TranslationRTB" = True Then
            If e.Button = Windows.Forms.MouseButtons.Right Then
                GloalFun.SelectedPanel = True
            End If
        Else
            GloalFun.SelectedPanel = False
        End If

        If Check_rtb() = True Then
            If btnimagetool.Checked = True Then
                Try
                    If e.Button = Windows.Forms.MouseButtons.Left Then
                        ' cropX and cropY are in the box's client coordinates; a fresh dashed pen
                        ' is made on each left press, and rtb_MouseMove draws only once cropPen
                        ' exists.
                        cropX = e.X
                        cropY = e.Y


                        cropPen = New Pen(cropPenColor, cropPenSize)
                        cropPen.DashStyle = Drawing2D.DashStyle.DashDotDot

                        Me.Cursor = Cursors.Cross
                    End If

                    ' The caret is hidden and both controls redrawn before RtbToBitmap runs, so
                    ' the snapshot shows the box without the caret.
                    ' HideCaret is user32: where it is missing (Mono on Linux) the caret shows in
                    ' the snapshot instead of stopping it.
                    Try
                        HideCaret(return_rtb.Handle)
                    Catch ex As Exception
                    End Try
                    crobPictureBox.Refresh()
                    return_rtb.Refresh()
                    ' The snapshot is retaken on every button press, not only the left one, so
                    ' crobPictureBox.Image matches the box as shown when the drag starts.
                    crobPictureBox.Image = RtbToBitmap(return_rtb)

                Catch ex As Exception
                End Try

            End If
        End If
    End Sub

    Private Sub rtb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.MouseLeave
    End Sub

    Private Sub rtb_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseUp
        If Check_rtb() = True Then
            If btnimagetool.Checked = True Then
                Try
                    Me.Cursor = Cursors.Default

                    Try
                        ' A click without a rightward drag gives no crop; Exit Sub also skips the
                        ' format-painter step below. A zero or negative cropHeight makes new
                        ' Bitmap throw, which the Catch swallows, so no menu shows.
                        If cropWidth < 1 Then Exit Sub
                        Dim cropRect As New Rectangle(cropX, cropY, cropWidth, cropHeight)

                        ' The snapshot is scaled to the picture box size, and cropRect, taken in
                        ' the rich text box's coordinates, indexes this scaled copy.
                        Dim destBitmap As New Bitmap(Me.crobPictureBox.Image, crobPictureBox.Width, Me.crobPictureBox.Height)
                        cropBitmap = New Bitmap(cropWidth, cropHeight)

                        Dim g As Graphics = Graphics.FromImage(cropBitmap)
                        g.InterpolationMode = InterpolationMode.HighQualityBicubic
                        g.PixelOffsetMode = PixelOffsetMode.HighQuality
                        g.CompositingQuality = CompositingQuality.HighQuality
                        ' Copies the source rectangle to the origin of cropBitmap: with cropX 10,
                        ' cropY 20, width 100 and height 50, source pixels 10 to 109 across and 20
                        ' to 69 down land at 0,0.
                        g.DrawImage(destBitmap, 0, 0, cropRect, GraphicsUnit.Pixel)

                        ' The image-tool menu opens at the drag's start point, relative to
                        ' return_rtb.
                        CMSimagetool.Show(return_rtb, cropX, cropY)

                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            End If
            ' With the format painter on, the selection made with the mouse takes the kept format.
            If btnformat.Checked = True AndAlso return_rtb.SelectionLength > 0 Then
                give_font(return_rtb())
                ' The painter turns off after one use, so each activation formats one selection.
                btnformat.Checked = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the word under the mouse: wordStart is its first index, cursorAt the index under the
    ''' pointer and wordEnd the count from cursorAt to the word's end; isEnd is set when the word
    ''' runs to the end of the text. While the image tool is on, a left drag draws the crop
    ''' rectangle that rtb_MouseUp cuts.
    ''' </summary>
    Private Sub rtb_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseMove
        Dim txt As String = sender.Text
        cursorAt = sender.GetCharIndexFromPosition(e.Location)
        wordStart = cursorAt
        ' For "ab cd" with the pointer on index 4, wordStart walks back to 3 and last forward to
        ' 5, giving EditorWord "cd", wordEnd 1 and isEnd True; on the space at index 2, wordStart
        ' reaches 0 and last stays 2, so EditorWord is "ab".
        Do While wordStart > 0 AndAlso Not Char.IsWhiteSpace(txt(wordStart - 1))
            wordStart -= 1
        Loop
        Dim last As Integer = cursorAt
        Do While last < txt.Length AndAlso Not Char.IsWhiteSpace(txt(last))
            last += 1
        Loop
        wordEnd = last - cursorAt
        isEnd = (last = txt.Length)
        EditorWord = txt.Substring(wordStart, last - wordStart)

        If btnimagetool.Checked = True AndAlso e.Button = Windows.Forms.MouseButtons.Left AndAlso cropPen IsNot Nothing Then
            ' Width and height are measured from the press point, so a drag left or up makes them
            ' negative.
            cropWidth = e.X - cropX
            cropHeight = e.Y - cropY
            ' Refresh first repaints the box, erasing the previous rectangle; the one drawn next
            ' is not kept and vanishes on the next repaint.
            sender.Refresh()
            Using g As Graphics = sender.CreateGraphics()
                g.DrawRectangle(cropPen, cropX, cropY, cropWidth, cropHeight)
            End Using
        End If
    End Sub

    ''' <summary>Records where a pan of the image-tab picture starts (pb_MouseMove drags from it).</summary>
    Private Sub pb_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        ' Bound to the form's own MouseDown, so e.X and e.Y are in the form's client coordinates.
        m_PanStartPoint = New Point(e.X, e.Y)
    End Sub

End Class
