' Manages the editor's tabs. It closes the selected tab, asking to save first when its text box is
' modified, and opens new untitled tabs. Each new tab gets a text box and a one-minute timer that
' share a generated tag. On each tick, the timer uses that tag to find its box and save it to a
' temporary file, and it disposes itself once no box matches. The file also collects fonts that
' offer all four styles and passes clipboard-viewer chain messages along.
Imports NHunspell
Imports System.Security.Permissions
Imports System.Threading


Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

    Sub close_file()

        ' With only one tab left, closing goes through close_app instead of removing the tab.
        If FATabS.Items.Count > 1 Then
            ' The file explorer tab is recognised by its tag, and its menu check mark is cleared
            ' when it closes.
            If FATabS.SelectedItem.Tag = "|| File Explorer ||" Then
                FATabS.RemoveTab(FATabS.SelectedItem)
                FileExplorerToolStripMenuItem.Checked = False
                If FATabS.Items.Count < 1 Then
                    New_TAB()
                End If
            ElseIf Check_rtb() = True Then


                ' A box with unsaved edits gets a Yes/No/Cancel prompt before it closes, while an
                ' unmodified one closes straight away.
                If return_rtb.Modified = True Then

                    Dim Show As Integer = MessageBox.Show(FATabS.SelectedItem.Title & " is not saved do you want to save it?", "Un Saved",
                                            MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question _
                                            )
                    If Show = DialogResult.Yes Then
                        save_file(return_rtb)
                        ' close_file runs again after saving so the box's Modified state is
                        ' checked afresh; if it is still set, the prompt appears again.
                        close_file()

                    ElseIf Show = DialogResult.No Then
                        file_closer()
                    ElseIf Show = DialogResult.Cancel Then

                    End If

                Else
                    file_closer()

                End If

            Else
                ' A tab without a text box is closed only when its tag starts with "|"; any other
                ' such tab stays open.
                If FATabS.SelectedItem.Tag.ToString.StartsWith("|") Then

                    FATabS.RemoveTab(FATabS.SelectedItem)
                    If FATabS.Items.Count < 1 Then
                        New_TAB()
                    End If
                Else

                End If

            End If
        Else
            close_app()
        End If


    End Sub

    Sub file_closer()

        ' History is written and the box's handlers are detached before the tab is removed, while
        ' the box can still be reached through return_rtb.
        If Check_rtb() = True Then
            write_history()
            Dim rtb As ExtendedRichTextBox = return_rtb()
            RemoveHandler rtb.KeyPress, AddressOf RTB_KeyPress
            RemoveHandler rtb.MouseDown, AddressOf rtb_MouseDown
            RemoveHandler rtb.MouseMove, AddressOf rtb_MouseMove
            RemoveHandler rtb.MouseUp, AddressOf rtb_MouseUp
            RemoveHandler rtb.SelectionChanged, AddressOf rtb_SelectionChanged
            RemoveHandler rtb.TextChanged, AddressOf rtb_TextChanged
            RemoveHandler rtb.KeyDown, AddressOf rtb_KeyDown
            FATabS.RemoveTab(FATabS.SelectedItem)
        End If
    End Sub
    ''' <summary>
    ''' rtb is late-bound, so SaveFile is resolved at run time; any exception is caught and ignored,
    ''' and that tick writes nothing.
    ''' </summary>
    Sub save_temp_files(ByVal filename As String, rtb As Object)
        Try
            rtb.SaveFile(filename, RichTextBoxStreamType.RichText)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Looks in each tab's direct children and in Panel2 of any SplitContainer for the box whose
    ''' tag equals this timer's tag. It saves the box as rich text to tmpFilesPath plus the cleaned
    ''' tab title plus the cleaned tag plus ".rtf.tmp". Exit Sub after the first match keeps the
    ''' timer alive.
    ''' </summary>
    Private Sub MyTabTimer_Tick(sender As Object, e As EventArgs)
        If FATabS.Items.Count > 0 Then
            Dim tabs As New List(Of FarsiLibrary.Win.FATabStripItem)
            For Each tab As FarsiLibrary.Win.FATabStripItem In FATabS.Items
                For Each Child_Control As Control In tab.Controls
                    If TypeOf Child_Control Is ExtendedRichTextBox Then
                        If Child_Control.Tag = sender.tag Then
                            save_temp_files(tmpFilesPath & replace_Special_chrac(tab.Title.ToString) _
                                            & replace_Special_chrac(Child_Control.Tag) & ".rtf.tmp", Child_Control)
                            Exit Sub
                        End If

                    ElseIf TypeOf Child_Control Is SplitContainer Then
                        Dim mysplt1 As SplitContainer = CType(Child_Control, SplitContainer)
                        For Each ChildControl As Control In mysplt1.Panel2.Controls

                            If TypeOf ChildControl Is ExtendedRichTextBox Then
                                If ChildControl.Tag = sender.tag Then
                                    save_temp_files(tmpFilesPath & replace_Special_chrac(tab.Title.ToString) _
                                                    & replace_Special_chrac(ChildControl.Tag) & ".rtf.tmp", ChildControl)
                                    Exit Sub
                                End If

                            End If
                        Next
                    End If
                Next

            Next

        End If

        ' No box carries this timer's tag any more, so its tab is closed and the timer is released.
        Dim tabTimer As System.Windows.Forms.Timer = TryCast(sender, System.Windows.Forms.Timer)
        If tabTimer IsNot Nothing Then
            RemoveHandler tabTimer.Tick, AddressOf MyTabTimer_Tick
            tabTimer.Stop()
            tabTimer.Dispose()
        End If

    End Sub

    Public Sub New_TAB()


        ' The tag is the current date-time text with "/" and ":" removed, followed by "_" and the
        ' tab count before this tab is added, for example "_3" when three tabs are already open.
        Dim tag As String = Replace(Date.Now.ToString, "/", "")
        tag = Replace(tag, ":", "") & "_" & FATabS.Items.Count


        Dim rtb As New ExtendedRichTextBox
        Dim tsp As New FarsiLibrary.Win.FATabStripItem

        Dim Timerr As New System.Windows.Forms.Timer()
        ' 60000 ms, so each tab is written to its temporary file once a minute.
        Timerr.Interval = 60000 'a minute
        AddHandler Timerr.Tick, AddressOf MyTabTimer_Tick
        Timerr.Tag = tag
        tsp.Title = "Untitled"
        tsp.Tag = "Untitled"
        tsp.Image = My.Resources.fav

        FATabS.Items.Add(tsp)

        tsp.Controls.Add(rtb)
        ' This is the same tag as the timer's, and it is how MyTabTimer_Tick pairs the timer with
        ' this box.
        rtb.Tag = tag
        rtb.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        rtb.Dock = System.Windows.Forms.DockStyle.Fill
        rtb.Font = RichTextBox1.Font
        rtb.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        rtb.AutoWordSelection = True
        rtb.EnableAutoDragDrop = True
        rtb.ContextMenuStrip = EeditorCMS
        ' Autocomplete is attached only if the menu option is checked when the tab is created;
        ' tabs opened earlier or later are not changed here.
        If EnabledAutoCompleteMenuItem.Checked = True Then
            AutocompleteMenu1.SetAutocompleteMenu(rtb, AutocompleteMenu1)
        End If
        AddHandler rtb.KeyPress, AddressOf RTB_KeyPress
        AddHandler rtb.MouseDown, AddressOf rtb_MouseDown
        AddHandler rtb.MouseMove, AddressOf rtb_MouseMove
        AddHandler rtb.MouseUp, AddressOf rtb_MouseUp
        AddHandler rtb.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler rtb.TextChanged, AddressOf rtb_TextChanged
        AddHandler rtb.KeyDown, AddressOf rtb_KeyDown
        AddHandler rtb.Click, AddressOf rtb_Click
        AddHandler rtb.MouseLeave, AddressOf rtb_MouseLeave

        FATabS.SelectedItem = tsp
        ' Clearing Modified means a new empty tab closes without a save prompt.
        rtb.Modified = False

        rtb.Focus()

        ' The timer starts last, after the box and tab are fully set up and tagged.
        Timerr.Enabled = True

    End Sub

    Sub GetFonts()
        Dim FontCount As Integer = 0
        ' Keeps only families that offer regular, bold, italic and underline, growing ffNames by
        ' one slot per match.
        Dim fontFamilies() As FontFamily = FontFamily.Families()
        For i As Integer = 0 To fontFamilies.Length - 1
            Dim fontobj As FontFamily = fontFamilies(i)
            If fontobj.IsStyleAvailable(FontStyle.Regular) _
                AndAlso fontobj.IsStyleAvailable(FontStyle.Bold) _
                AndAlso fontobj.IsStyleAvailable(FontStyle.Italic) _
                AndAlso fontobj.IsStyleAvailable(FontStyle.Underline) Then
                FontCount += 1
                Array.Resize(ffNames, FontCount)
                ffNames(FontCount - 1) = fontobj.Name
            End If
        Next i

        ' Fonts are handed over only when the form still exists and at least one family matched;
        ' Me.Invoke runs delgAddFonts on the form's thread.
        If Me.IsDisposed OrElse ffNames Is Nothing Then
        Else
            Me.Invoke(delgAddFonts)
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        ' The form acts as a clipboard viewer, so handled messages are passed to
        ' nextClipboardViewer instead of MyBase, keeping the chain of viewers working.
        Select Case m.Msg
            ' WM_DRAWCLIPBOARD: the clipboard contents changed
            Case &H308
                DisplayClipboardData()
                SendMessage(nextClipboardViewer, m.Msg, m.WParam, m.LParam)
                Exit Select

                ' WM_CHANGECBCHAIN: a window left the clipboard viewer chain
            Case &H30D
                ' If the window leaving the chain is the next viewer, the one after it (LParam)
                ' becomes the new next viewer. Otherwise the message is passed down the chain.
                If m.WParam = nextClipboardViewer Then
                    nextClipboardViewer = m.LParam
                Else
                    SendMessage(nextClipboardViewer, m.Msg, m.WParam, m.LParam)
                End If

                ' catch all
            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub
End Class
