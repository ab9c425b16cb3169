' Handles the editor form's toolbar buttons and related menu items. Most handlers call Check_rtb
' first and, only when it returns True, pass return_rtb to a formatting routine such as
' Number_List or Dash. Many toolbar buttons just forward to a menu item with PerformClick, so the
' menu handler does the work. The template dropdown is built lazily: each folder entry carries its
' path in Tag plus a placeholder child, and hovering over it replaces the placeholder with its
' subfolders and files, whose clicks load an RTF file into a new tab. The typing countdown shares
' m_StopTime, starttimer and the Start/Stop caption of StartToolStripMenuItem with code elsewhere
' in the form.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

    Private Sub RSSReaderMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RSSReaderMenuItem.MouseEnter
        ' The feed list is loaded only when the submenu is still empty, so load_rss runs on the
        ' first hover and not on every later hover.
        If SelectRSSMenuItem.Items.Count = 0 Then
        GloalFun.load_rss()
        End If
    End Sub

    Private Sub AddNewRssMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddNewRssMenuItem.Click
        ' Showing frmrss with Me as owner keeps it above the editor, and the Visible check stops a
        ' second Show call while it is already open.
        If (frmrss.Visible = False) Then
            frmrss.Show(Me)
        End If
    End Sub

    Private Sub start_Type_timer()

        ' The minutes in the combo box, e.g. "5", give a five minute span.
        Dim span As TimeSpan
        ' CDbl is reached only after the caller has checked IsNumeric, so the combo text always
        ' converts here.
        span = TimeSpan.FromMinutes(CDbl(ToolStripComboBox9.Text))
        ' The stop time is measured from this call, so a later reader compares Date.Now against
        ' m_StopTime to get the time left.
        m_StopTime = Date.Now.Add(span)
        StartToolStripMenuItem.Checked = True
        ' The caption doubles as the timer state: StartToolStripMenuItem_Click tests for "Start"
        ' to choose between starting and stopping.
        StartToolStripMenuItem.Text = "Stop"
        ' starttimer is left for the typing code elsewhere in the form to act on; this method does
        ' not enable tmrWait itself.
        starttimer = True
        RemeainingTimeLable.Visible = True
        MsgBox("Countdown will start when you start typing, you can see the remaining time in Status bar")
    End Sub

    Private Sub StartToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click
        If Check_rtb() = True Then
            ' "Start" means no countdown is running; any other caption (set to "Stop" by
            ' start_Type_timer) takes the stop branch below.
            If StartToolStripMenuItem.Text = "Start" Then

                If IsNumeric(ToolStripComboBox9.Text) Then

                    ' A fresh tab is opened before the timer is armed, so the countdown runs
                    ' against a new document rather than the current one.
                    New_TAB()
                    start_Type_timer()

                Else
                msgbox("Please select Time limit from above")
                end if
            Else
                ' Stopping undoes every change start_Type_timer made, and also disables tmrWait
                ' and restores the status label's default text.
                StartToolStripMenuItem.Checked = False
                StartToolStripMenuItem.Text = "Start"
                tmrWait.Enabled = False
                RemeainingTimeLable.Visible = False
                starttimer = False
                RemeainingTimeLable.Text = "Countdown Timer"
            End If
        End If
    End Sub

    Private Sub UrduTypingGameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UrduTypingGameToolStripMenuItem.Click
        ' A new instance is created on each click, so several game windows can be open at once.
        Dim abc As New frmtypinggame
        abc.Show()
    End Sub

    Private Sub UndoBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoBtn.Click
        ' Check_rtb guards the call so Undo receives a rich text box only when one is available;
        ' the same guard is used by the other editing handlers below.
        If Check_rtb() = True Then
            Undo(return_rtb)
        End If
    End Sub

    Private Sub RedoBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RedoBtn.Click
        If Check_rtb() = True Then
            Redo(return_rtb)
        End If
    End Sub

    Private Sub NewBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewBtn.Click
        New_TAB()
    End Sub

    Private Sub OpenBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenBtn.Click
        ' Toolbar buttons like this one forward to the matching menu item with PerformClick, so
        ' the button and the menu share one handler and behave the same.
        OpenNewMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Attached only to file entries built by TemplateFile_MouseEnter, whose Tag holds the full
    ''' file path.
    ''' </summary>
    Private Sub TemplateFile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' Both sides are lower-cased, so "Letter.RTF" matches as well as "Letter.rtf"; other
            ' file types are listed in the menu but do nothing when clicked.
            If LCase(sender.tag.ToString).EndsWith(LCase(".rtf")) = True Then
                ' The template opens in a new tab, and LoadFile reads it as RTF, leaving the
                ' original template file untouched on disk.
                New_TAB()
                If Check_rtb() = True Then
                    return_rtb.LoadFile(sender.tag.ToString, RichTextBoxStreamType.RichText)
                End If

            End If
        Catch ex As Exception
            ' Any failure, such as an unreadable file, ends as a message box instead of
            ' propagating out of the click.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Attached to folder entries; sender is late-bound, so Tag and DropDownItems are resolved at
    ''' run time on the ToolStripMenuItem.
    ''' </summary>
    Private Sub TemplateFile_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

        Try

            ' Folder tags end with "\" and so never end with ".rtf"; this keeps the expansion to
            ' folder entries.
            If LCase(sender.tag.ToString).EndsWith(LCase(".rtf")) = False Then

                ' A count of exactly one means the entry still holds only the placeholder added
                ' when it was created; once it is filled, the placeholder is gone and the folder
                ' is not listed again.
                If sender.DropDownItems.count = 1 Then
                    sender.DropDownItems.clear
                    Dim mydir As String = sender.tag.ToString
                    Dim path1 As DirectoryInfo = New DirectoryInfo(mydir)
                    ' path1 and dicr1 point at the same folder; subfolders are added in this loop
                    ' first, then files in the next, so folders appear above files.
                    Dim dicr1 As IO.DirectoryInfo = New IO.DirectoryInfo(mydir)
                    Dim sdirs As IO.DirectoryInfo
                    For Each sdirs In dicr1.GetDirectories()
                        Dim dircmenuitem As New ToolStripMenuItem()
                        With dircmenuitem
                            .Image = My.Resources.folder
                            .Text = sdirs.Name.ToString
                            ' The trailing backslash is required because the child's own listing
                            ' appends names directly to this Tag.
                            .Tag = mydir + sdirs.Name.ToString + "\"
                            ' The single-space placeholder gives the entry a dropdown arrow before
                            ' its contents are known, and is the marker the count check above
                            ' looks for.
                            .DropDownItems.Add(" ")
                            ' Subfolders reuse this handler, so nesting of any depth expands one
                            ' level per hover.
                            AddHandler dircmenuitem.MouseEnter, AddressOf TemplateFile_MouseEnter


                            sender.DropDownItems.Add(dircmenuitem)

                        End With
                    Next

                    Dim myfile As IO.FileInfo
                    For Each myfile In path1.GetFiles()

                        Dim subitem As New ToolStripMenuItem()
                        With subitem
                            .Image = My.Resources.page_edit
                            .Tag = mydir + myfile.Name.ToString
                            ' The last four characters are dropped to hide the extension, e.g.
                            ' "Letter.rtf" shows as "Letter"; Math.Max keeps a name shorter than
                            ' four characters from giving a negative length, so it shows as empty
                            ' text.
                            .Text = myfile.Name.Substring(0, Math.Max(0, myfile.Name.Length - 4))
                            sender.DropDownItems.add(subitem)
                            AddHandler subitem.Click, AddressOf TemplateFile_Click
                        End With
                    Next

                End If
            End If
       Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Builds only the top level of the template tree: subfolders of the Templates folder beside
    ''' the executable. Files directly in that folder are not listed.
    ''' </summary>
    Private Sub TemplateBtn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TemplateBtn.MouseEnter

        ' The double negative means the list is built only while the button has no items, i.e. on
        ' the first hover.
        If Not TemplateBtn.DropDownItems.Count <> 0 Then
            Dim mydir As String = Application.StartupPath + "\Templates\"
            ' Read as "if the folder exists"; without a Templates folder the dropdown stays empty
            ' and is retried on the next hover.
            If Not IO.Directory.Exists(mydir) = False Then


                Dim dicr1 As IO.DirectoryInfo = New IO.DirectoryInfo(mydir)
                Dim sdirs As IO.DirectoryInfo
                For Each sdirs In dicr1.GetDirectories()
                    Dim dircmenuitem As New ToolStripMenuItem()
                    With dircmenuitem
                        .Image = My.Resources.folder
                        .Text = sdirs.Name.ToString
                        .Tag = mydir + sdirs.Name.ToString + "\"
                        .DropDownItems.Add(" ")
                        AddHandler dircmenuitem.MouseEnter, AddressOf TemplateFile_MouseEnter
                        TemplateBtn.DropDownItems.Add(dircmenuitem)

                    End With
                Next
            End If
        End If
    End Sub

    Private Sub SaveBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        SaveMenuItem.PerformClick()
    End Sub

    Private Sub FindBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindBtn.Click
        If Check_rtb() = True Then
            ' The Visible check keeps one find window; focusing the search box lets the user type
            ' the term straight away.
            If (frmfind.Visible = False) Then
                frmfind.Show(Me)
                frmfind.txtSearchTerm.Focus()
            End If
        End If
    End Sub

    Private Sub CopyBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyBtn.Click
        CopyMenuItem.PerformClick()
    End Sub

    Private Sub CutBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutBtn.Click
        CutMenuItem.PerformClick()
    End Sub

    Private Sub PasteBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteBtn.Click
        PasteMenuItem.PerformClick()
    End Sub

    Private Sub PasteTextToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteTextToolStripMenuItem.Click
        If Check_rtb() = True Then
            If Clipboard.ContainsText() Then
                ' Writing the clipboard text back replaces any rich content with plain text only,
                ' so the following paste inserts the text without its formatting.
                Clipboard.SetText(Clipboard.GetText)
                return_rtb.paste()
            End If
        End If

    End Sub

    Private Sub DeleteBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteBtn.Click
        DeleteMenuItem.PerformClick()
    End Sub

    Private Sub DateTimeBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimeBtn.Click
        TimeDateMenuItem.PerformClick()
    End Sub

    Private Sub InsertPictureBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsertPictureBtn.Click
        InsertImageMenuItem.PerformClick()
    End Sub

    Private Sub ZoomOutBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomOutBtn.Click
        ZoomOutMenuItem.PerformClick()
    End Sub

    Private Sub ZoomInBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomInBtn.Click
        ZoominMenuItem.PerformClick()
    End Sub

    Private Sub InsertTableBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InsertTableBtn.Click
        TableToolStripMenuItem.PerformClick()
    End Sub

    Private Sub lineSpace1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lineSpace1.Click
        If Check_rtb = True Then
            ' The three spacing handlers keep the checked states mutually exclusive, and the
            ' tooltip shows the spacing now in use.
            Myformat.SetSelectionLineSpacing(WordEditor.Format.Single)

            lineSpacing.ToolTipText = "Line Spacing (1)"
            lineSpace1.Checked = True
            lineSpace1pt5.Checked = False
            lineSpace2.Checked = False

        End If
    End Sub

    Private Sub lineSpace1pt5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lineSpace1pt5.Click
        If Check_rtb = True Then
            Myformat.SetSelectionLineSpacing(WordEditor.Format.OneAndHalf)

            lineSpacing.ToolTipText = "Line Spacing (1.5)"
            lineSpace1pt5.Checked = True
            lineSpace1.Checked = False
            lineSpace2.Checked = False

        End If
    End Sub

    Private Sub lineSpace2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lineSpace2.Click
        If Check_rtb = True Then
            Myformat.SetSelectionLineSpacing(WordEditor.Format.Double)

            lineSpacing.ToolTipText = "Line Spacing (2)"
            lineSpace2.Checked = True

            lineSpace1.Checked = False
            lineSpace1pt5.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' ButtonClick fires for the main part of the split button only; the list styles in its
    ''' dropdown use their own handlers below.
    ''' </summary>
    Private Sub btnNumberedList_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNumberedList.ButtonClick
        If Check_rtb() = True Then
            Number_List(return_rtb)
        End If
    End Sub

    Private Sub CapitalLettersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CapitalLettersToolStripMenuItem.Click
        If Check_rtb() = True Then
            CapitalLetters_List(return_rtb)
        End If
    End Sub

    Private Sub SmallLettersToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SmallLettersToolStripMenuItem.Click
        If Check_rtb() = True Then
            SmallLetters_List(return_rtb)
        End If
    End Sub

    Private Sub CapitalRomanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CapitalRomanToolStripMenuItem.Click
        If Check_rtb() = True Then
            CapitalRoman_List(return_rtb)
        End If
    End Sub

    Private Sub SmallRomanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SmallRomanToolStripMenuItem.Click
        If Check_rtb() = True Then
            SmallRoman_List(return_rtb)
        End If
    End Sub

    Private Sub NoneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoneToolStripMenuItem.Click
        If Check_rtb() = True Then
            None_List(return_rtb)
        End If
    End Sub
    ''' <summary>
    ''' Each underline handler passes the rich text box to a routine named after the style chosen.
    ''' </summary>
    Private Sub NormalUnderlineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NormalUnderlineToolStripMenuItem.Click
        If Check_rtb() = True Then
            normal_underline(return_rtb)

        End If
    End Sub


    Private Sub DoubleUnderlineToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleUnderlineToolStripMenuItem.Click
        If Check_rtb() = True Then
            Double_underline(return_rtb)
        End If
    End Sub

    Private Sub DoubleWaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DoubleWaveToolStripMenuItem.Click
        If Check_rtb() = True Then
            DoubleWave(return_rtb)
        End If
    End Sub

    Private Sub DashToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DashToolStripMenuItem.Click
        If Check_rtb() = True Then
            Dash(return_rtb)
        End If
    End Sub


    Private Sub DottedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DottedToolStripMenuItem.Click
        If Check_rtb() = True Then
            Dotted(return_rtb)
        End If
    End Sub

    Private Sub DashDotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DashDotToolStripMenuItem.Click
        If Check_rtb() = True Then
            DashDot(return_rtb)
        End If
    End Sub


    Private Sub DashDotDotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DashDotDotToolStripMenuItem.Click
       If Check_rtb() = True Then
            DashDotDot(return_rtb)
        End If
    End Sub

    Private Sub HeavyWaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HeavyWaveToolStripMenuItem.Click
        If Check_rtb() = True Then
            HeavyWave(return_rtb)
        End If
    End Sub

    Private Sub LongDashToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LongDashToolStripMenuItem.Click
        If Check_rtb() = True Then
            LongDash(return_rtb)
        End If
    End Sub

    Private Sub ThickToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThickToolStripMenuItem.Click
        If Check_rtb() = True Then
            Thick(return_rtb)
        End If
    End Sub

    Private Sub ThickDashToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThickDashToolStripMenuItem.Click
        If Check_rtb() = True Then
            ThickDash(return_rtb)
        End If
    End Sub

    Private Sub ThickDashDotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThickDashDotToolStripMenuItem.Click
        If Check_rtb() = True Then
            ThickDashDot(return_rtb)
        End If
    End Sub

    Private Sub ThickDashDotDotToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThickDashDotDotToolStripMenuItem.Click
        If Check_rtb() = True Then
            ThickDashDotDot(return_rtb)
        End If
    End Sub

    Private Sub ThickDottedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThickDottedToolStripMenuItem.Click
        If Check_rtb() = True Then
            ThickDotted(return_rtb)
        End If
    End Sub

    Private Sub ThickLongDashToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThickLongDashToolStripMenuItem.Click
        If Check_rtb() = True Then
            ThickLongDash(return_rtb)
        End If
    End Sub

    ''' <summary>
    ''' Removes underlining from the selection through None_underline.
    ''' </summary>
    Private Sub NoneToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoneToolStripMenuItem1.Click
        If Check_rtb() = True Then
            None_underline(return_rtb)
        End If
    End Sub


    Private Sub BulitBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BulitBtn.Click
        BuletsMenuItem.PerformClick()
    End Sub

    Private Sub DecreseIndentBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DecreseIndentBtn.Click
        DecreaseIndentMenuItem.PerformClick()
    End Sub

    Private Sub IncreseIndentBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IncreseIndentBtn.Click
        IncreaseIndentMenuItem.PerformClick()
    End Sub
    ''' <summary>
    ''' rtb is untyped, so SelectionColor is bound at run time on whatever control return_rtb gives;
    ''' the colour comes from the picker CTtextcolor.
    ''' </summary>
    Sub change_selected_color(ByVal rtb)
        rtb.SelectionColor = CTtextcolor.SelectedColor

    End Sub
    ''' <summary>
    ''' Same late-bound pattern as change_selected_color, using the picker CTbackcolor for the
    ''' highlight colour.
    ''' </summary>
    Sub change_selected_backcolor(ByVal rtb)
        rtb.SelectionBackColor = CTbackcolor.SelectedColor
    End Sub
    Private Sub TextColorBtn_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextColorBtn.ButtonClick
        If Check_rtb() = True Then
            change_selected_color(return_rtb)
        End If
    End Sub

    Private Sub TextBackColorBtn_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBackColorBtn.ButtonClick
        If Check_rtb() = True Then
            change_selected_backcolor(return_rtb)
        End If
    End Sub

    ''' <summary>
    ''' The button's checked state picks the mode: a cross cursor while the image tool is on, the
    ''' usual I-beam when it is off, with the matching menu item kept in step.
    ''' </summary>
    Private Sub ImageToolBtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImageToolBtn.Click
        If Check_rtb() = True Then

            Dim rtb As Object = return_rtb()

            If ImageToolBtn.Checked = True Then
                rtb.Cursor = Cursors.Cross

                MenuItemImageTool.Checked = True
            Else
                rtb.Cursor = Cursors.IBeam

                MenuItemImageTool.Checked = False
                ' Refresh repaints the box when the tool is turned off.
                rtb.Refresh()
            End If

        End If
    End Sub

    Private Sub QuickStylesBtn_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles QuickStylesBtn.DropDownItemClicked

        Try
            ' Only the fixed "save" entry is handled here; the hosted styles panel is the
            ' dropdown's other item.
            If e.ClickedItem.Text = "Save Selection As New Quick Style" Then
                If Check_rtb() = True Then
                    If Not return_rtb.SelectedText = "" Then
                        ' Clearing Rtf first removes earlier formatting, so the fixed sample text
                        ' takes only the attributes copied next.
                        frmstyles.ExtendedRichTextBox1.Rtf = ""
                        frmstyles.ExtendedRichTextBox1.Text = "نمونہ متن"
                        frmstyles.ExtendedRichTextBox1.SelectAll()
                        ' Font, colours and alignment of the current selection are copied onto the
                        ' whole sample text, which frmAddQuickStyles then shows as a dialog.
                        frmstyles.ExtendedRichTextBox1.SelectionFont = return_rtb.SelectionFont
                        frmstyles.ExtendedRichTextBox1.SelectionColor = return_rtb.SelectionColor
                        frmstyles.ExtendedRichTextBox1.SelectionBackColor = return_rtb.SelectionBackColor
                        frmstyles.ExtendedRichTextBox1.SelectionAlignment = return_rtb.SelectionAlignment
                        ' Setting the selection length to zero removes the highlight so the sample
                        ' shows its true colours.
                        frmstyles.ExtendedRichTextBox1.SelectionLength = 0
                        frmAddQuickStyles.ShowDialog(Me)
                    End If
                Else
                    MsgBox("Please Select Some Text")
                End If
            End If
        Catch ex As Exception
            ' The message adds a hint about mixed fonts, since copying the selection's font is the
            ' step most likely to fail.
            MsgBox(Err.Description & vbNewLine & "Make Sure There Are No Multiple Fonts In Selection")
        End Try

    End Sub

    Private Sub QuickStylesBtn_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuickStylesBtn.DropDownOpening
        If Check_rtb() = True Then
            ' The dropdown is filled only once, while it has no items; later openings reuse the
            ' same hosted panel and entry.
            If QuickStylesBtn.DropDown.Items.Count = 0 Then
                Dim frm As New frmstyles
                ' A form must not be top-level to be placed inside a ToolStripControlHost as a
                ' child control.
                frm.TopLevel = False
                QuickStylesBtn.DropDown.Items.Add(New ToolStripControlHost(frm))
                QuickStylesBtn.DropDown.Items.Add("Save Selection As New Quick Style")
                ' The dropdown is shown and then hidden right after the items are added.
                QuickStylesBtn.ShowDropDown()
                QuickStylesBtn.DropDown.Hide()

            End If
        End If
    End Sub

End Class
