' Manages the editor's tabs, its quick-style gallery and its dictionary pop-up. The active rich
' text box is found by the selected tab's title prefix: translation and image tabs hold it inside
' a split container, and other tabs hold it directly. Each new tab gets a one-minute timer whose
' Tag equals its box's Tag, and the tick handler uses that shared value to find the box and
' autosave it as RTF. Quick styles are RTF files in the Styles folder. The rtbstyles box is a
' scratch box used to draw their thumbnails, to copy formatting into them and to apply them to the
' current selection.
Imports System.IO
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports System.Collections.Generic
Imports System.Security.Cryptography
Imports NHunspell
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports ExpTreeLib
Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Finds the active tab's box on each call, so callers that use it several times repeat the
    ''' search. Translation tabs use Panel1 when SelectedPanel is set and Panel2 otherwise; image
    ''' tabs use Panel2 only. With no tabs or no matching box the function ends without a Return and
    ''' yields Nothing.
    ''' </summary>
    Private Function return_rtb2()
        If FATabS.Items.Count > 0 Then
            Dim frt As Object
            Dim SplitC As SplitContainer
            If FATabS.SelectedItem.Title.StartsWith("|Translation|") Then
                For Each c1 As Control In FATabS.SelectedItem.Controls
                    If TypeOf c1 Is SplitContainer Then

                        SplitC = c1
                        If SelectedPanel Then
                            For Each c2 As Control In SplitC.Panel1.Controls
                                If TypeOf c2 Is ExtendedRichTextBox Then
                                    frt = c2
                                    Return frt
                                End If
                            Next
                        Else
                            For Each c2 As Control In SplitC.Panel2.Controls
                                If TypeOf c2 Is ExtendedRichTextBox Then
                                    frt = c2
                                    Return frt
                                End If
                            Next
                        End If


                    End If
                Next
            ElseIf FATabS.SelectedItem.Title.StartsWith("|Image|") Then
                For Each c1 As Control In FATabS.SelectedItem.Controls
                    If TypeOf c1 Is SplitContainer Then

                        SplitC = c1
                        For Each c2 As Control In SplitC.Panel2.Controls
                            If TypeOf c2 Is ExtendedRichTextBox Then
                                frt = c2
                                Return frt
                            End If
                        Next



                    End If
                Next
            Else

                For Each c1 As Control In FATabS.SelectedItem.Controls
                    If TypeOf c1 Is ExtendedRichTextBox Then
                        frt = c1
                        Return frt
                    End If
                Next
            End If

        End If
    End Function
    ''' <summary>
    ''' Creating the directory does nothing when it already exists. rtb is late-bound, so any object
    ''' with a matching SaveFile works. Any failure is ignored without a message, so a failed
    ''' autosave never interrupts editing.
    ''' </summary>
    Public Sub save_temp_files(ByVal filename As String, ByVal rtb As Object)
        Try
            System.IO.Directory.CreateDirectory(tmpFilesPath)
            rtb.SaveFile(filename, System.Windows.Forms.RichTextBoxStreamType.RichText)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The sender's Tag links the timer to its box. The first box with that Tag is saved to
    ''' tmpFilesPath plus the cleaned tab title, the cleaned tag and ".rtf.tmp". Inside split
    ''' containers only Panel2 is searched.
    ''' </summary>
    Private Sub MyTabTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        If FATabS.Items.Count > 0 Then
            Dim sp As System.Windows.Forms.SplitContainer
            Dim taglist As New List(Of FarsiLibrary.Win.FATabStripItem)
            For Each item As FarsiLibrary.Win.FATabStripItem In FATabS.Items
                For Each c1 As Control In item.Controls
                    If TypeOf c1 Is ExtendedRichTextBox Then
                        If c1.Tag = sender.tag Then
                            save_temp_files(tmpFilesPath & replace_Special_chrac(item.Title.ToString) & replace_Special_chrac(c1.Tag) & ".rtf.tmp", c1)
                            Return
                        End If
                    ElseIf TypeOf c1 Is SplitContainer Then
                        sp = c1
                        For Each c2 As Control In sp.Panel2.Controls
                            If TypeOf c2 Is ExtendedRichTextBox Then
                                If c2.Tag = sender.tag Then
                                    save_temp_files(tmpFilesPath & replace_Special_chrac(item.Title.ToString) & replace_Special_chrac(c2.Tag) & ".rtf.tmp", c2)
                                    Return
                                End If
                            End If
                        Next

                    End If

                Next

            Next
        End If
        ' No box carries this timer's tag any more, so its tab is closed; disposing the timer stops it.
        sender.Dispose()
    End Sub


    ''' <summary>
    ''' Removing slashes and colons from the current time lets the name be used in a file name. The
    ''' tab count, read before the new tab is added, is appended so two tabs made in the same second
    ''' still differ.
    ''' </summary>
    Public Sub New_TAB()
        Dim uniquename As String = Replace(Now.ToString, "/", "")
        uniquename = Replace(uniquename, ":", "")
        uniquename = uniquename & "_" & FATabS.Items.Count
        Dim rtb As New ExtendedRichTextBox
        Dim newtab As New FarsiLibrary.Win.FATabStripItem()
        Dim newtabtimer As New System.Windows.Forms.Timer
        ' 60000 ms makes the autosave run once a minute.
        newtabtimer.Interval = 60000
        AddHandler newtabtimer.Tick, AddressOf MyTabTimer_Tick
        newtabtimer.Tag = uniquename

        newtab.Title = "Untitled"
        newtab.Tag = "Untitled"
        newtab.Image = My.Resources.fav
        FATabS.Items.Add(newtab)
        newtab.Controls.Add(rtb)
        rtb.Tag = uniquename
        rtb.RightToLeft = Windows.Forms.RightToLeft.Yes
        rtb.Dock = DockStyle.Fill

        ' Every new box starts with the same font as RichTextBox1.
        rtb.Font = RichTextBox1.Font

        rtb.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        rtb.AutoWordSelection = True
        rtb.EnableAutoDragDrop = True
        rtb.ContextMenuStrip = EeditorCMS
        ' The autocomplete menu is attached only if the button is checked when the tab is created;
        ' later toggles do not reach boxes that already exist.
        If btnautocomplete.Checked = True Then AutocompleteMenu1.SetAutocompleteMenu(rtb, AutocompleteMenu1)
        AddHandler rtb.KeyPress, AddressOf rtb_KeyPress
        AddHandler rtb.MouseDown, AddressOf rtb_MouseDown
        AddHandler rtb.MouseMove, AddressOf rtb_MouseMove
        AddHandler rtb.MouseUp, AddressOf rtb_MouseUp
        AddHandler rtb.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler rtb.TextChanged, AddressOf rtb_TextChanged
        AddHandler rtb.KeyDown, AddressOf rtb_KeyDown
        AddHandler rtb.Click, AddressOf rtb_Click
        AddHandler rtb.MouseLeave, AddressOf rtb_MouseLeave
        FATabS.SelectedItem = newtab
        ' Modified is cleared after the starting text is set, so that text does not count as an
        ' unsaved edit.
        rtb.Text = "بسم اللہ الرحمن الرحیم"
        rtb.Modified = False

        rtb.Focus()
        ' The timer starts last, after the box is in place and tagged, so its first tick can find
        ' it.
        newtabtimer.Enabled = True
    End Sub



    ''' <summary>
    ''' Checks both panels of a split container, unlike return_rtb2, which picks one. It returns
    ''' False only when there are no tabs. Before loadComplete, or when no box is found, it ends
    ''' without a Return and yields Nothing, which callers comparing with True treat as false.
    ''' </summary>
    Private Function Check_rtb2()
        If loadComplete Then
            If FATabS.Items.Count > 0 Then
                For Each ctrl As Control In FATabS.SelectedItem.Controls
                    If TypeOf ctrl Is ExtendedRichTextBox Then
                        Return True
                    ElseIf TypeOf ctrl Is SplitContainer Then
                        For Each cc As Control In ctrl.Controls
                            If TypeOf cc Is SplitterPanel Then
                                For Each c As Control In cc.Controls

                                    If TypeOf c Is ExtendedRichTextBox Then

                                        Return True
                                    End If
                                Next
                            End If

                        Next
                    End If
                Next
            Else
                Return False
            End If
        Else
        End If
    End Function
    ''' <summary>
    ''' For each .rtf file, checked without regard to case, the style is loaded into rtbstyles and
    ''' its formatting is read from the full selection. An 86x62 thumbnail is drawn: a rounded 80x62
    ''' box at (3,3) filled with the style's back colour, outlined in white and then wheat, with the
    ''' file name in the style's font and colour.
    ''' </summary>
    Sub InitLists()
        If Directory.Exists(Application.StartupPath & "\Styles") Then
            Dim di As New IO.DirectoryInfo(Application.StartupPath & "\Styles")
            Dim lb As New RibbonButtonList()
            For Each fi As FileInfo In di.GetFiles
                Dim btn As New RibbonButton()
                Dim btn2 As New RibbonButton()
                If LCase(fi.Name).EndsWith(LCase(".rtf")) Then
                    rtbstyles.LoadFile(Application.StartupPath & "\Styles\" & fi.Name, RichTextBoxStreamType.RichText)
                    rtbstyles.SelectAll()
                    Dim r As New Rectangle(3, 3, 80, 62)
                    Using pathsmall As GraphicsPath = RibbonProfessionalRenderer.RoundRectangle(r, 4)
                        Dim rc As New Rectangle(0, 0, 86, 62)
                        Using path As GraphicsPath = RibbonProfessionalRenderer.RoundRectangle(rc, 4)
                            Dim img As New Bitmap(86, 62)
                            Using g As Graphics = Graphics.FromImage(img)
                                g.SmoothingMode = SmoothingMode.AntiAlias
                                Using brush As New SolidBrush(rtbstyles.SelectionBackColor)
                                    g.FillPath(brush, pathsmall)

                                End Using
                                Using pen1 As New Pen(Color.White, 3)
                                    g.DrawPath(pen1, pathsmall)

                                End Using

                                g.DrawPath(Pens.Wheat, pathsmall)


                                ' Substring drops the last four characters, the ".rtf" extension,
                                ' so "Heading.rtf" is shown as "Heading".
                                g.DrawString(Convert.ToString(fi.Name.Substring(0, fi.Name.Length - 4)), New Font(rtbstyles.SelectionFont.Name, rtbstyles.SelectionFont.Size, rtbstyles.SelectionFont.Style), New SolidBrush(rtbstyles.SelectionColor), New Point(5, 5))
                            End Using
                            AddHandler btn.Click, AddressOf btn_Click
                            AddHandler btn2.Click, AddressOf btn_Click
                            AddHandler btn2.MouseEnter, AddressOf lststyles_mouseEnter
                            AddHandler btn2.MouseLeave, AddressOf lststyles_mouseout
                            AddHandler btn.MouseEnter, AddressOf lststyles_mouseEnter
                            AddHandler btn.MouseLeave, AddressOf lststyles_mouseout

                            ' Both buttons share the same bitmap. btn goes into the ribbon gallery
                            ' and btn2 into the drop-down list, and both carry the style name as
                            ' Tag for change_fontStyleTemp.
                            Dim g1 As Image = img
                            btn2.Image = g1
                            lb.Buttons.Add(btn2)
                            btn.Image = img
                            btn.Tag = fi.Name.Substring(0, fi.Name.Length - 4)
                            btn2.Tag = fi.Name.Substring(0, fi.Name.Length - 4)
                            btn.MinSizeMode = RibbonElementSizeMode.Large
                            lststyles.Buttons.Add(btn)
                        End Using
                    End Using
                End If
            Next
            ' The drop-down list shows 5 items per row in large mode, and the drop-down is sized 5
            ' by 3.
            lb.ItemsWideInLargeMode = 5
            lb.ItemsSizeInDropwDownMode = New Size(5, 3)

            lststyles.DropDownItems.Add(lb)
            ' A final drop-down entry saves the current selection's formatting as a new style.
            Dim btn3 As New RibbonButton
            btn3.Text = "Save Selection As New Quick Style"
            lststyles.DropDownItems.Add(btn3)
            AddHandler btn3.Click, AddressOf lststyles_DropDownClicked
        End If

    End Sub
    Private Sub lststyles_mouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub lststyles_mouseout(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' rtbstyles is reset to sample text, and the selection's font, colours and alignment are
    ''' copied onto all of it before frmAddQuickStyles opens modally. An empty selection does
    ''' nothing, and the catch message points to mixed fonts in the selection.
    ''' </summary>
    Private Sub lststyles_DropDownClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Check_rtb2() = True Then
                If return_rtb2.SelectedText <> "" Then
                    rtbstyles.Rtf = ""
                    rtbstyles.Text = "نمونہ متن"
                    rtbstyles.SelectAll()
                    rtbstyles.SelectionFont = return_rtb2.SelectionFont
                    rtbstyles.SelectionColor = return_rtb2.SelectionColor
                    rtbstyles.SelectionBackColor = return_rtb2.SelectionBackColor
                    rtbstyles.SelectionAlignment = return_rtb2.SelectionAlignment
                    rtbstyles.SelectionLength = 0
                    frmAddQuickStyles.ShowDialog(Me)
                End If

            Else
                MsgBox("Please Select Some Text")
            End If


        Catch ex As Exception
            MsgBox(Err.Description & vbNewLine & "Make Sure There Are No Multiple Fonts In Selection")
        End Try
    End Sub
    ''' <summary>
    ''' sender.Tag names the style file. The style RTF is loaded, its text is replaced by the user's
    ''' selection and selected, and that formatted RTF is pasted back over the selection. Any error
    ''' is ignored silently.
    ''' </summary>
    Public Sub change_fontStyleTemp(ByVal sender)
        Try
            If Check_rtb2() = True Then
                If File.Exists(Application.StartupPath & "\Styles\" & sender.tag & ".rtf") Then
                    If return_rtb2().SelectedText.length > 0 Then
                        rtbstyles.LoadFile(Application.StartupPath & "\Styles\" & sender.tag & ".rtf", RichTextBoxStreamType.RichText)
                        rtbstyles.Text = return_rtb2.selectedtext
                        rtbstyles.SelectAll()
                        return_rtb2.SelectedRtf = rtbstyles.SelectedRtf

                        return_rtb2.Focus()
                    End If

                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Shared by the gallery buttons and the drop-down buttons, since both carry the style name in
    ''' Tag.
    ''' </summary>
    Private Sub btn_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        change_fontStyleTemp(sender)


        ConfirmChangeStyle = False
    End Sub

    ''' <summary>
    ''' Looks the word up in every enabled dictionary (MyDictCollection, as Search_Dicts does) and
    ''' shows the frmdict pop-up with one tab per matching entry, titled with the word and a running
    ''' number; each field of the entry follows the field name of the dictionary's header line.
    ''' </summary>
    Public Sub ClipboardDict(ByVal StrSearch As String)
        ' The dictionaries are loaded before each lookup so MyDictCollection is filled.
        Load_Dicts()
        Dim k As Integer = 1
        ' The old pages are disposed with their boxes, so repeated lookups free their handles.
        Dim oldPages As New List(Of TabPage)(frmdict.TabControl1.TabPages.Cast(Of TabPage)())
        frmdict.TabControl1.TabPages.Clear()
        oldPages.ForEach(Sub(p) p.Dispose())
        ' The tab control's Tag keeps the searched word for the popup's read-aloud button.
        frmdict.TabControl1.Tag = StrSearch
        For Each d In MyDictCollection.Items
            ' The first data line of each dictionary is its header, with field names separated by
            ' "|".
            Dim fields() As String = d.DictData(0).Split("|")
            For Each wor As String In d.DictData
                ' Matching is a case-insensitive prefix that includes the tab, so "cat" matches
                ' "cat<tab>…" but not "catalog<tab>…".
                If LCase(wor).StartsWith(LCase(StrSearch & vbTab)) Then
                    Dim tp As New TabPage
                    Dim rtb As New RichTextBox
                    rtb.Name = "RichTextBox" & k
                    tp.Text = StrSearch & k
                    frmdict.TabControl1.TabPages.Add(tp)
                    tp.Controls.Add(rtb)
                    rtb.Dock = DockStyle.Fill
                    rtb.Font = My.Settings.DictFont
                    AddHandler rtb.MouseEnter, AddressOf dicrtb_MouseEnter
                    AddHandler rtb.MouseLeave, AddressOf dicrtb_MouseLeave
                    Dim s() As String = wor.Split(vbTab)
                    ' Column 0 is the word itself, so output starts at column 1. Each column is
                    ' preceded by the header field with the same index, without "*", when the
                    ' header has that many fields.
                    For c As Integer = 1 To s.Length - 1
                        If c < fields.Length Then rtb.AppendText(Replace(fields(c), "*", "") & vbNewLine)
                        ' The comma-separated meanings are shown one per line.
                        rtb.AppendText(Replace(s(c), ", ", vbNewLine) & vbNewLine)
                    Next
                    k = k + 1
                End If
            Next
        Next
        If frmdict.TabControl1.TabPages.Count > 0 Then
            ' Right-to-left layout is turned off only when check_eng reports the word as English.
            frmdict.TabControl1.RightToLeftLayout = Not check_eng(StrSearch)
            show_frmdict()
        Else
            frmdict.Hide()
        End If
    End Sub

    ''' <summary>
    ''' The pop-up sits at the bottom of the working area, on the side away from the cursor. For
    ''' example, in a 1920-wide area with a 400-wide pop-up, x is 1520; a cursor at X 1500 is past
    ''' 960, so the pop-up goes to the left edge instead.
    ''' </summary>
    Public Sub show_frmdict()
        Dim srect As Rectangle = System.Windows.Forms.SystemInformation.WorkingArea
        Dim x As Integer = srect.Left + srect.Width - frmdict.Width
        Dim y As Integer = srect.Top + srect.Height - frmdict.Height
        If Cursor.Position.X > (srect.Width / 2) Then
            frmdict.Location = New Point(0, y)
        Else
            frmdict.Location = New Point(x, y)
        End If
        frmdict.Show()
    End Sub
    Private Sub dicrtb_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub dicrtb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class
