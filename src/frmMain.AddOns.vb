' Handlers for the add-on commands on the ribbon and status bar of frmMain: night and reading
' modes, translation and image tabs, RSS, speech, a typing test, explorer, basket, dictionary,
' navigation and language switching. Several handlers build tabs in FATabS at runtime and wire
' their boxes to the shared rtb_* editor handlers. Titles of these built tabs contain "|", which
' the night-mode handler uses to refuse them. Most editor commands run only when Check_rtb2
' returns True, then act on return_rtb2. The typing test spreads its state over typingduration,
' m_StopTime and starttimer across four handlers.
Imports FarsiLibrary.Win
Imports System.Threading
Imports System.IO
Imports NHunspell
Imports SpeechLib
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports AutocompleteMenuNS

Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

#Region "Night Mode"
    ''' <summary>
    ''' Copies the current document into a new tab shown white on black, and leaves the source tab
    ''' untouched.
    ''' </summary>
    Private Sub btnNightMode_Click(sender As Object, e As EventArgs) Handles btnNightMode.Click
        Dim myflag As Boolean = Check_rtb2()
        If myflag = True Then
            ' The RTF is captured before New_TAB runs, so the text and formatting can be put into
            ' the box return_rtb2 gives after the new tab exists.
            Dim myrtfstring As String = return_rtb2.rtf
            Dim titleTab As String = FATabS.SelectedItem.Title
            ' Every add-on tab built in this class has a "|" in its title, as does a tab already
            ' in night mode, so all of them are refused here.
            If titleTab.Contains("|") = False Then
                New_TAB()

                FATabS.SelectedItem.Image = My.Resources.contrast

                return_rtb2.RightToLeft = RightToLeft.No
                return_rtb2.rtf = myrtfstring
                return_rtb2.BackColor = Color.Black
                return_rtb2.ForeColor = Color.White

                ' The tab is tagged "Addon", and the title gains "|| Night Mode ||", so applying
                ' night mode again to this tab is refused.
                DirectCast(FATabS.SelectedItem, FarsiLibrary.Win.FATabStripItem).Tag = "Addon"
                FATabS.SelectedItem.Title = titleTab & " || Night Mode ||"

            Else

                MsgBox("Sorry no Night Mode for this tab")
            End If


        End If

    End Sub

#End Region
#Region "Reading Mode"
    ''' <summary>
    ''' Toggles a reading layout using the button's checked state: checked means reading mode is on,
    ''' so a click restores the normal layout.
    ''' </summary>
    Private Sub btnreadingmde_Click(sender As Object, e As EventArgs) Handles btnreadingmde.Click
        If btnreadingmde.Checked Then


            btnreadingmde.Checked = False

            StatusStrip1.Show()
            MaximizeBox = True
            MinimizeBox = True
            Ribbon1.Minimized = False
            FATabS.Location = New Point(6, 155)
            ' The offset 180 leaves room for the full ribbon above the tabs; reading mode uses 90
            ' because the ribbon is minimized.
            FATabS.Height = Me.Height - 180

            Me.WindowState = FormWindowState.Maximized
        Else
            ' The form is hidden while the layout changes and shown again at the end. Both tab
            ' heights are computed from the form's height before the window state changes.
            Me.Hide()
            Ribbon1.Minimized = True
            FATabS.Location = New Point(6, 57)
            FATabS.Height = Me.Height - 90

            btnreadingmde.Checked = True

            StatusStrip1.Hide()
            ' Going to Minimized and then Maximized, after the caption buttons are turned off,
            ' re-applies the maximized state with the new settings.
            Me.WindowState = FormWindowState.Minimized
            MaximizeBox = False
            MinimizeBox = False

            Me.WindowState = FormWindowState.Maximized
            Me.Show()

        End If

    End Sub

#End Region
#Region "Translation"
    ''' <summary>
    ''' Builds a two-pane translation tab: the upper pane (Panel1, since the splitter is horizontal)
    ''' holds rtb2 and the lower pane holds rtb1.
    ''' </summary>
    Private Sub btntexttranslation_Click(sender As Object, e As EventArgs) Handles btntexttranslation.Click
        ' The name is the current time in the culture's format with "/" and ":" removed, then "_"
        ' and the tab count. Two clicks within one second on a changed tab count still differ,
        ' because the count grows with each added tab.
        Dim uniquename As String = Now.ToString
        uniquename = Replace(uniquename, "/", "")
        uniquename = Replace(uniquename, ":", "")
        uniquename = uniquename & "_" & FATabS.Items.Count

        ' A one-minute timer is made for each tab. Its Tag equals rtb1's Tag, which is the only
        ' link between the timer and the box.
        Dim newtabtimer As New System.Windows.Forms.Timer
        newtabtimer.Interval = 60000
        AddHandler newtabtimer.Tick, AddressOf MyTabTimer_Tick
        newtabtimer.Tag = uniquename

        Dim newtab As New FarsiLibrary.Win.FATabStripItem


        Dim rtb1 As New ExtendedRichTextBox
        Dim rtb2 As New ExtendedRichTextBox

        Dim newSplit As New SplitContainer
        newSplit.Orientation = Orientation.Horizontal

        newtab.Title = "|Translation|"
        newtab.Tag = "Untitled"
        newtab.Image = My.Resources.book_open
        FATabS.Items.Add(newtab)
        newtab.Controls.Add(newSplit)

        newSplit.Dock = DockStyle.Fill

        ' rtb1 gets the same setup and the same shared handlers as a normal editor box.
        ' Autocomplete is attached only if the ribbon toggle is on when the tab is created.
        newSplit.Panel2.Controls.Add(rtb1)
        rtb1.RightToLeft = RightToLeft.Yes
        rtb1.Dock = DockStyle.Fill
        rtb1.Font = RichTextBox1.Font
        rtb1.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None

        rtb1.AutoWordSelection = True
        rtb1.EnableAutoDragDrop = True
        rtb1.ContextMenuStrip = EeditorCMS
        rtb1.Tag = uniquename


        If btnautocomplete.Checked Then
            AutocompleteMenu1.SetAutocompleteMenu(rtb1, AutocompleteMenu1)
        End If


        AddHandler rtb1.KeyPress, AddressOf RTB_KeyPress
        AddHandler rtb1.MouseDown, AddressOf rtb_MouseDown
        AddHandler rtb1.MouseMove, AddressOf rtb_MouseMove
        AddHandler rtb1.MouseUp, AddressOf rtb_MouseUp
        AddHandler rtb1.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler rtb1.TextChanged, AddressOf rtb_TextChanged
        AddHandler rtb1.KeyDown, AddressOf rtb_KeyDown


        AddHandler rtb1.Click, AddressOf rtb_Click

        ' Modified is cleared after setup, so the new empty tab does not start out as changed.
        rtb1.Modified = False

        newSplit.Panel1.Controls.Add(rtb2)
        ' rtb2 is tagged "TranslationRTB" rather than with the unique name, so the timer's Tag
        ' matches only rtb1.
        rtb2.Tag = "TranslationRTB"

        rtb2.RightToLeft = RightToLeft.Yes
        rtb2.Dock = DockStyle.Fill
        rtb2.Font = RichTextBox1.Font
        rtb2.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None

        rtb2.AutoWordSelection = True
        rtb2.EnableAutoDragDrop = True
        rtb2.ContextMenuStrip = EeditorCMS
        If btnautocomplete.Checked Then
            AutocompleteMenu1.SetAutocompleteMenu(rtb2, AutocompleteMenu1)
        End If


        AddHandler rtb2.KeyPress, AddressOf RTB_KeyPress
        AddHandler rtb2.MouseDown, AddressOf rtb_MouseDown
        AddHandler rtb2.MouseMove, AddressOf rtb_MouseMove
        AddHandler rtb2.MouseUp, AddressOf rtb_MouseUp
        AddHandler rtb2.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler rtb2.TextChanged, AddressOf rtb_TextChanged
        AddHandler rtb2.KeyDown, AddressOf rtb_KeyDown

        AddHandler rtb2.Click, AddressOf rtb_Click

        rtb2.Modified = False

        ' The tab is selected before focusing rtb2 so the focus lands in the visible pane. The
        ' timer is started last, once both boxes are wired.
        FATabS.SelectedItem = newtab
        rtb2.Focus()
        SelectedPanel = True
        newtabtimer.Enabled = True
    End Sub

#End Region
#Region "Screenshot Translation"
    ''' <summary>
    ''' Builds an image tab: a scrollable panel holding a picture box on top, and an editor box
    ''' below for typing text read from the picture.
    ''' </summary>
    Private Sub btnImageTyping_Click(sender As Object, e As EventArgs) Handles btnImageTyping.Click

        Dim uniquename As String = Now.ToString
        uniquename = Replace(uniquename, "/", "")
        uniquename = Replace(uniquename, ":", "")
        uniquename = uniquename & "_" & FATabS.Items.Count

        Dim newtabtimer As New System.Windows.Forms.Timer
        newtabtimer.Interval = 60000
        AddHandler newtabtimer.Tick, AddressOf MyTabTimer_Tick
        newtabtimer.Tag = uniquename

        Dim rtb1 As New ExtendedRichTextBox
        Dim pb As New PictureBox
        Dim pan As New Panel
        Dim splt As New SplitContainer
        Dim newtab As New FarsiLibrary.Win.FATabStripItem

        ' The tab is added to FATabS before its title and controls are set, which is the reverse
        ' of the translation tab's order.
        FATabS.Items.Add(newtab)
        newtab.Title = "|Image|"
        newtab.Tag = "Untitled"

        newtab.Controls.Add(splt)
        newtab.Image = My.Resources.image_edit

        splt.Orientation = Orientation.Horizontal

        splt.Dock = DockStyle.Fill
        splt.Panel1.Controls.Add(pan)
        pan.Dock = DockStyle.Fill
        pan.Controls.Add(pb)
        ' AutoScroll on the panel, together with the AutoSize picture box, gives scroll bars when
        ' the image is larger than the pane.
        pan.AutoScroll = True

        pan.ContextMenuStrip = CMSTranslationImage
        pb.ContextMenuStrip = CMSTranslationImage

        pb.SizeMode = PictureBoxSizeMode.AutoSize
        ' Mouse-down and mouse-move on the picture box drive drag-to-scroll (see pb_MouseMove).
        AddHandler pb.MouseDown, AddressOf pb_MouseDown
        AddHandler pb.MouseMove, AddressOf pb_MouseMove


        splt.Panel2.Controls.Add(rtb1)
        rtb1.RightToLeft = RightToLeft.Yes
        rtb1.Dock = DockStyle.Fill
        rtb1.Font = RichTextBox1.Font
        rtb1.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None

        rtb1.AutoWordSelection = True
        rtb1.EnableAutoDragDrop = True
        rtb1.ContextMenuStrip = EeditorCMS
        rtb1.Tag = uniquename

        If btnautocomplete.Checked Then AutocompleteMenu1.SetAutocompleteMenu(rtb1, AutocompleteMenu1)

        AddHandler rtb1.KeyPress, AddressOf RTB_KeyPress
        AddHandler rtb1.MouseDown, AddressOf rtb_MouseDown
        AddHandler rtb1.MouseMove, AddressOf rtb_MouseMove
        AddHandler rtb1.MouseUp, AddressOf rtb_MouseUp
        AddHandler rtb1.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler rtb1.TextChanged, AddressOf rtb_TextChanged
        AddHandler rtb1.KeyDown, AddressOf rtb_KeyDown
        AddHandler rtb1.Click, AddressOf rtb_Click

        FATabS.SelectedItem = newtab
        ' Fixed text is placed in the box, then Modified is reset so that this text does not count
        ' as an edit.
        rtb1.Text = "آپ اوپر خالی جگہ پر رائٹ کلک کر کے تصویر کھول سکتے ہیں۔"
        rtb1.Modified = False
        rtb1.Focus()
        newtabtimer.Enabled = True
    End Sub

#End Region
#Region "Screen Gesture"

    ''' <summary>
    ''' Drags the image panel while the left button is held, measuring from m_PanStartPoint. Through
    ''' Handles Me.MouseMove it also runs for mouse moves over the form itself.
    ''' </summary>
    Private Sub pb_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove

        If e.Button = Windows.Forms.MouseButtons.Left Then

            Dim intPanX As Integer = m_PanStartPoint.X - e.X
            Dim intPanY As Integer = m_PanStartPoint.Y - e.Y


            ' AutoScrollPosition reads back as negative values but is set with positive ones, so
            ' subtracting the read value adds the current offset. Example: start X 100, mouse X 80
            ' gives intPanX 20; a reading of -50 gives 20 - (-50) = 70, so the view moves 20
            ' pixels further.
            return_panel.AutoScrollPosition = New System.Drawing.Point((intPanX - return_panel.AutoScrollPosition.X), (intPanY - return_panel.AutoScrollPosition.Y))

        End If

    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        open_image_TA(return_pb)
    End Sub
    ''' <summary>
    ''' Zooms the picture: "Orignal" (spelled as the combo item) restores the natural size, and a
    ''' number is a percentage. Other text is ignored, and nothing happens without an image.
    ''' </summary>
    Private Sub TSCBTranslationImage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSCBTranslationImage.SelectedIndexChanged
        If Not return_pb.Image Is Nothing Then
            If TSCBTranslationImage.Text = "Orignal" Then
                return_pb.SizeMode = PictureBoxSizeMode.AutoSize
            Else
                If IsNumeric(TSCBTranslationImage.Text) = True Then
                    return_pb.SizeMode = PictureBoxSizeMode.StretchImage
                    ' Example: an 800x600 image at "50" becomes 400x300. The string is converted
                    ' implicitly for the multiplication, and the Double result is rounded into
                    ' Width and Height.
                    return_pb.Width = (return_pb.Image.Width * TSCBTranslationImage.Text) / 100
                    return_pb.Height = (return_pb.Image.Height * TSCBTranslationImage.Text) / 100
                End If
            End If
        End If
    End Sub
    Private Sub ScrollDownToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollDownToolStripMenuItem.Click
        ScrollBarHelper.Scroll(return_panel, ScrollBarHelper.ScrollDirection.Down, ScrollBarHelper.ScrollSpeed.Line)
    End Sub
    Private Sub ScrollUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScrollUpToolStripMenuItem.Click
        ScrollBarHelper.Scroll(return_panel, ScrollBarHelper.ScrollDirection.Up, ScrollBarHelper.ScrollSpeed.Line)
    End Sub
#End Region
#Region "RSS"
    Private Sub btnrss_Click(sender As Object, e As EventArgs) Handles btnrss.Click


        ' Only one RSS window is shown, owned by this form; a click while it is visible does
        ' nothing.
        If frmrss.Visible = False Then

            frmrss.Show(Me)


        End If

    End Sub
    ''' <summary>
    ''' Fills the RSS drop-down once, on the first hover, from rss.txt in the startup folder; later
    ''' hovers keep the existing items.
    ''' </summary>
    Private Sub btnRssNews_MouseEnter(sender As Object, e As MouseEventArgs) Handles btnRssNews.MouseEnter
        If btnRssNews.DropDownItems.Count = 0 Then

            Dim txtstr As String
            Dim vpos As Integer
            Dim btnDTitle As RibbonButton
            Dim btnRTitle As String
            If File.Exists(Application.StartupPath & "\rss.txt") Then


                For Each txtstr In File.ReadAllLines(Application.StartupPath & "\rss.txt")

                    ' Only lines containing a tab are used. The text before the first tab becomes
                    ' the button text, and the rest becomes its Tag.
                    If InStr(txtstr, Chr(9)) Then
                        'Chr(9) is tab
                        vpos = InStr(txtstr, Chr(9))
                        ' InStr is 1-based, so vpos - 1 is the title's length. Example: "News" +
                        ' tab + "abc" gives vpos 5, title "News" and Tag "abc".
                        btnRTitle = txtstr.Substring(0, vpos - 1)
                        ' Replace removes every occurrence of title-plus-tab in the line, not only
                        ' the leading one.
                        txtstr = Replace(txtstr, btnRTitle & Chr(9), "")

                        btnDTitle = New RibbonButton
                        btnDTitle.Text = btnRTitle
                        btnDTitle.Tag = txtstr
                        ' Every generated button shares Download_RSS, which tells the buttons
                        ' apart by their Tag.
                        AddHandler btnDTitle.Click, AddressOf Download_RSS
                        btnRssNews.DropDownItems.Add(btnDTitle)

                    End If

                Next
            End If
        End If

    End Sub
#End Region
#Region "ReadEnglish"
    Private Sub btnReadEng_Click(sender As Object, e As EventArgs) Handles btnReadEng.Click
        Dim flag As Boolean = Check_rtb2()
        If flag = True Then
            Try
                ' Speech is asynchronous, so Speak returns at once and play and pause can act on
                ' it. Any exception from the voice is ignored.
                vox.Speak(return_rtb2.Text, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub btnreadselected_Click(sender As Object, e As EventArgs) Handles btnreadselected.Click
        Dim flag As Boolean = Check_rtb2()
        If flag = True Then
            Try
                vox.Speak(return_rtb2.selectedtext, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub btnengplay_Click(sender As Object, e As EventArgs) Handles btnengplay.Click
        ' Resume and Pause act on the same vox object that the two read commands speak through.
        vox.Resume()
    End Sub

    Private Sub btnengpause_Click(sender As Object, e As EventArgs) Handles btnengpause.Click
        vox.Pause()
    End Sub

#End Region
#Region "Typing Test"
    Private Sub cbotypingtest_DropDownItemClicked(sender As Object, e As RibbonItemEventArgs) Handles cbotypingtest.DropDownItemClicked
        ' The chosen number (1 to 20) is stored as the test length in minutes, and
        ' start_Type_timer reads it.
        typingduration = e.Item.Text
    End Sub


    Private Sub cbotypingtest_MouseEnter(sender As Object, e As MouseEventArgs) Handles cbotypingtest.MouseEnter
        ' The list of minutes 1 to 20 is built only on the first hover. It uses the class field i
        ' as its counter.
        If cbotypingtest.DropDownItems.Count = 0 Then
            Dim ribitem As RibbonButton
            i = 1
            Do
                ribitem = New RibbonButton
                ribitem.Text = i
                cbotypingtest.DropDownItems.Add(ribitem)
                i += 1
            Loop While i <= 20
        End If
    End Sub

    ''' <summary>
    ''' One button serves as both start and stop; its caption decides which. Starting opens a new
    ''' tab for the test.
    ''' </summary>
    Private Sub btnstarttypingtest_Click(sender As Object, e As EventArgs) Handles btnstarttypingtest.Click
        Dim flag As Boolean = Check_rtb2()
        If flag = True Then
            If btnstarttypingtest.Text = "Start Test" Then
                New_TAB()
                start_Type_timer()
            Else
                ' Stopping resets the button, disables tmrWait, clears starttimer and hides the
                ' countdown label.
                btnstarttypingtest.Text = "Start Test"
                btnstarttypingtest.Checked = False
                tmrWait.Enabled = False
                RemeainingTimeLable.Visible = False
                starttimer = False

                RemeainingTimeLable.Text = "Countdown Timer"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the deadline and shows the label, but does not enable tmrWait; only the flag starttimer
    ''' is raised here.
    ''' </summary>
    Private Sub start_Type_timer()
        ' Example: typingduration 5 gives "0:05:00", a span of five minutes added to the current
        ' time.
        Dim timeString As String = "0:0" & typingduration & ":00"
        Dim time As TimeSpan = TimeSpan.Parse(timeString)
        m_StopTime = Now.Add(time)
        btnstarttypingtest.Checked = True
        btnstarttypingtest.Text = "Stop"

        starttimer = True
        RemeainingTimeLable.Visible = True
        MsgBox("Countdown will start when you start typing, you can see the remaining time in Status bar")
    End Sub

    ''' <summary>
    ''' Updates the countdown each tick, and ends the test once the deadline has passed.
    ''' </summary>
    Private Sub tmrWait_Tick(sender As Object, e As EventArgs) Handles tmrWait.Tick

        Dim flag As Boolean = Check_rtb2()
        If flag = True Then

            Dim remaining As TimeSpan = m_StopTime.Subtract(Now)

            ' Rebuilding from Hours, Minutes and Seconds drops the milliseconds, so the label
            ' shows whole seconds only.
            remaining = New TimeSpan(remaining.Hours, remaining.Minutes, remaining.Seconds)

            '-- Stop at zero to avoid negative output.
            If remaining.TotalSeconds < 0 Then remaining = TimeSpan.Zero

            RemeainingTimeLable.Text = remaining.ToString()


            ' Reaching zero resets the button and the timer the same way a manual stop does, then
            ' reports the result.
            If remaining.TotalSeconds <= 0 Then
                RemeainingTimeLable.Visible = False
                btnstarttypingtest.Text = "Start Test"
                btnstarttypingtest.Checked = False
                tmrWait.Enabled = False

                ' m_StopTime is reset to the default Date, so no deadline remains from the
                ' finished test.
                m_StopTime = New Date
                ' The count is the full text length of return_rtb, including spaces and line
                ' breaks.
                MsgBox("You have typed " & return_rtb.Text.Length & " Chracters in " & typingduration & " Minutes")
            End If
        End If

    End Sub
#End Region
#Region "Files Explorer"
    ''' <summary>
    ''' Only one explorer tab is opened while the button stays checked; this handler never unchecks
    ''' it.
    ''' </summary>
    Private Sub btnexplorer_Click(sender As Object, e As EventArgs) Handles btnexplorer.Click
        If btnexplorer.Checked = False Then
            Dim frm As New frmFileExplorer
            ' TopLevel must be False before a form can be added as a child control of the tab.
            frm.TopLevel = False

            Dim newtab As New FarsiLibrary.Win.FATabStripItem

            newtab.Title = "|File Explorer|"
            newtab.Tag = "|| File Explorer ||"
            newtab.Image = My.Resources.folder
            FATabS.Items.Add(newtab)
            newtab.Controls.Add(frm)
            frm.Dock = DockStyle.Fill
            frm.Show()
            FATabS.SelectedItem = newtab

            btnexplorer.Checked = True
        End If
    End Sub
#End Region
#Region "Files Basket"
    ''' <summary>
    ''' Toggles the basket window by the button's checked state. save_settings runs after either
    ''' branch.
    ''' </summary>
    Private Sub btnbasket_Click(sender As Object, e As EventArgs) Handles btnbasket.Click
        If btnbasket.Checked = True Then
            frmDropBasket.Close()
            btnbasket.Checked = False
        Else

            btnbasket.Checked = True
            frmDropBasket.Show()
        End If
        save_settings()
    End Sub
#End Region
#Region "Multi Dictionary"
    ''' <summary>
    ''' Each click adds another dictionary tab, and there is no single-instance check here.
    ''' </summary>
    Private Sub btndict_Click(sender As Object, e As EventArgs) Handles btndict.Click
        Dim frm As New frmmultidict
        frm.TopLevel = False

        Dim newtab As New FarsiLibrary.Win.FATabStripItem

        newtab.Image = My.Resources.book_addresses
        newtab.Tag = "|Multi Dictionary|"
        FATabS.Items.Add(newtab)
        newtab.Controls.Add(frm)
        frm.Dock = DockStyle.Fill
        frm.StatusStrip1.RenderMode = ToolStripRenderMode.ManagerRenderMode
        frm.Show()
        ' The title is set after Show, from whatever text CboDict holds at that point.
        newtab.Title = "|Dictionary " & frm.CboDict.Text & "|"
        FATabS.SelectedItem = newtab

    End Sub
#End Region
#Region "Type Game"
    Private Sub btntypinggame_Click(sender As Object, e As EventArgs) Handles btntypinggame.Click
        Dim frm As New frmtypinggame

        frm.Show()
    End Sub
#End Region
#Region "Move DOwn to end of line"
    Private Sub MoveDownBtn_Click(sender As Object, e As EventArgs) Handles MoveDownBtn.Click
        ' Up and down both send message 181 to the current box, differing only in the third
        ' argument (1 here, 0 for up).
        SendMessageLines(return_rtb2.Handle, 181, 1, 0)

    End Sub

    Private Sub MoveBottomBtn_Click(sender As Object, e As EventArgs) Handles MoveBottomBtn.Click
        Dim flag As Boolean = Check_rtb2
        If flag = True Then
            ' Putting the caret at Text.Length and then calling ScrollToCaret brings the end of
            ' the document into view.
            return_rtb2.SelectionStart = return_rtb2.Text.Length
            return_rtb2.ScrollToCaret()
        End If
    End Sub

    Private Sub MoveTopBtn_Click(sender As Object, e As EventArgs) Handles MoveTopBtn.Click
        Dim flag As Boolean = Check_rtb
        If flag = True Then
            return_rtb2.SelectionStart = 0
            return_rtb2.ScrollToCaret()
        End If
    End Sub


    Private Sub MoveUpBtn_Click(sender As Object, e As EventArgs) Handles MoveUpBtn.Click
        SendMessageLines(return_rtb2.Handle, 181, 0, 0)

    End Sub
#End Region
#Region "Status Bar Language"
    Private Sub EnglishStatusBarItem_Click(sender As Object, e As EventArgs) Handles EnglishStatusBarItem.Click
        set_languagelocal()
    End Sub
    Private Sub HindiStatusBarItem_Click(sender As Object, e As EventArgs) Handles HindiStatusBarItem.Click
        set_hindi()
    End Sub
    Private Sub PersianStatusBarItem_Click(sender As Object, e As EventArgs) Handles PersianStatusBarItem.Click
        set_persian()
    End Sub
    Private Sub SindhiStatusBarItem_Click(sender As Object, e As EventArgs) Handles SindhiStatusBarItem.Click
        set_shindi()
    End Sub
    Private Sub PashtoStatusBarItem_Click(sender As Object, e As EventArgs) Handles PashtoStatusBarItem.Click
        set_pashto()
    End Sub
    Private Sub UrduStatusBarItem_Click(sender As Object, e As EventArgs) Handles UrduStatusBarItem.Click
        set_urdu()
    End Sub
    Private Sub ArabicStatusBarItem_Click(sender As Object, e As EventArgs) Handles ArabicStatusBarItem.Click
        set_arabic()
    End Sub
#End Region
#Region "STatus bar Line Picker"
    ''' <summary>
    ''' Pressing Enter in the line box runs the same code as clicking the Go item.
    ''' </summary>
    Private Sub ToolStripTextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            LinesStatusBarItem.PerformClick()
        End If
    End Sub

    Private Sub LinesStatusBarItem_Click(sender As Object, e As EventArgs) Handles LinesStatusBarItem.Click
        Dim myflag As Boolean = Check_rtb2()
        If myflag = True Then
            ' Input that passes IsNumeric is rounded by CInt (2.5 becomes 2), and values outside
            ' the Integer range make CInt throw. Line 1 is index 0; the column is always 0.
            If IsNumeric(ToolStripTextBox1.Text) Then
                EditorFunctions.GoToLineAndColumn(return_rtb, CInt(ToolStripTextBox1.Text) - 1, 0)
            End If
        End If
    End Sub
#End Region

#Region "Spell Check"
    Private Sub btnSpellCheck_Click(sender As Object, e As EventArgs) Handles btnSpellCheck.Click
        Dim newfrm As New frmSpellChecking
        newfrm.ShowDialog(Me)
    End Sub


#End Region
#Region "GOTo Ribbon Item"
    Private Sub btngoto_Click(sender As Object, e As EventArgs) Handles btngoto.Click
        ' Opens the status-bar drop-down that holds the line-number box.
        LinesStatusBarItem.ShowDropDown()
    End Sub
#End Region
#Region "Uploading Task"


    ''' <summary>
    ''' Puts cropBitmap on the clipboard as an image. If that fails, the error is ignored and
    ''' nothing is copied.
    ''' </summary>
    Private Sub CopyToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        Try
            Clipboard.SetImage(cropBitmap)
            return_rtb2.Refresh()
        Catch ex As Exception

        End Try
    End Sub

#End Region
End Class
