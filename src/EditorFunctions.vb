' Shared editor routines work on a rich text box passed in as Object, so every member access on it
' is late bound, and on the tabs of frmMain.FATabS, where a tab's Tag holds the file path (or
' "Untitled") and its Title the shown name. Opening comes from a dialog, the recent list, a drop
' or a path into open_File, which rejects a path already held by a tab and dispatches by extension
' to open_text_file or open_rich_text_file. Those fill the box, set the tab, add the path to
' m_clsMRU and move the caret to the position stored in history.txt. Saving goes through
' save_file, which hands "Untitled" tabs to first_save, and a "|" in a Title makes saving depend
' on GloalFun.SelectedPanel. Formatting helpers change the selection or the whole box and set the
' matching frmMain toolbar buttons to agree, while the font combo draw handlers share the fonts,
' fontSize and br fields.
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Module EditorFunctions
    ''' <summary>
    ''' Used only by increse_font_size and decrese_font_size, which set its SelectionFontSize; it
    ''' must be assigned before those run, because their Try blocks discard any exception and the
    ''' size then stays as it was.
    ''' </summary>
    Public Myformat As WordEditor.Format
    ''' <summary>
    ''' Win32 PostMessageA queues a message to the window and returns at once without waiting for it
    ''' to be handled; wParam and lParam are passed as 32-bit Integers.
    ''' </summary>
    Public Declare Function PostMessageA Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    ''' <summary>
    ''' Bar selectors for GetScrollPos's nBar: 0 reads the horizontal bar and 1 the vertical one.
    ''' </summary>
    Public Const SBS_HORZ = 0
    Public Const SBS_VERT = 1
    ''' <summary>
    ''' Scroll messages and their wParam codes; for the two thumb codes, Win32 carries the thumb
    ''' position in the high word of wParam, so wParam is the code plus the position shifted left by
    ''' 16.
    ''' </summary>
    Public Const WM_HSCROLL = &H114
Public Const WM_VSCROLL = &H115
Public Const SB_THUMBPOSITION = 4
Public Const SB_THUMBTRACK = 5
    ''' <summary>
    ''' Returns the current position of the scroll box on the bar chosen by nBar (SBS_HORZ or
    ''' SBS_VERT).
    ''' </summary>
    Declare Function GetScrollPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal nBar As Integer) As Integer
    ''' <summary>
    ''' Win32 counts HideCaret calls, so each call has to be matched by a ShowCaret before the caret
    ''' becomes visible again.
    ''' </summary>
    Declare Function HideCaret Lib "user32.dll" (ByVal hwnd As IntPtr) As Integer
    Public Closeapp As Boolean = False
    ''' <summary>
    ''' Word bounds read by replace_Selection when nothing is selected: the word starts at
    ''' wordStart, and its length is cursorAt - wordStart + wordEnd unless isEnd is True, in which
    ''' case the selection runs to the end of the text.
    ''' </summary>
    Public cursorAt As Integer
    Public wordEnd As Integer
    Public isEnd As Boolean
    Public wordStart As Integer
    Public EditorWord As String

    ''' <summary>
    ''' The loops in UpdateMRU and GoToLineAndColumn declare their own i, so they never change this
    ''' module field.
    ''' </summary>
    Public i As Int16 = 0
    ''' <summary>
    ''' Returns the handle of the window that contains the given screen point; Point is passed by
    ''' value as two Integers, matching the native POINT layout.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="WindowFromPoint")>
    Public Function WindowFromPoint(ByVal pnt As Point) As IntPtr
    End Function

Public tmpword As String
    Public tempCnt As Boolean
    Public bm_dest As Bitmap
    Public bm_source As Bitmap

    ''' <summary>
    ''' Crop rectangle and pen settings; cropPen is not created in this module, and cropPenSize,
    ''' cropDashStyle and cropPenColor hold its defaults of 3 pixels, a solid line and blue.
    ''' </summary>
    Public cropX As Integer
    Public cropY As Integer
    Public cropWidth As Integer
    Public cropHeight As Integer
    Public oCropX As Integer
    Public oCropY As Integer
    Public cropPenSize As Integer = 3
    Public cropDashStyle As DashStyle = Drawing2D.DashStyle.Solid
    Public cropPenColor As Color = Color.Blue
    Public cropBitmap As Bitmap
    Public cropPen As Pen

    Public tmppoint As Point

    ''' <summary>
    ''' Takes a screen capture of the area where the box is shown, so whatever is drawn over the box
    ''' at that moment is copied too; the caller owns the returned Bitmap and has to dispose it.
    ''' </summary>
    Public Function RtbToBitmap(ByVal rtb As RichTextBox) As Bitmap
        ' Forces any pending paint of the box to finish, so the capture shows the current text and
        ' not the previous frame.
        rtb.Update()
        Dim result = New Bitmap(rtb.Width, rtb.Height)


        ' The box's client origin is converted to screen coordinates, and a block of rtb.Size
        ' starting there is copied to the bitmap's top-left corner.
        Using g = Graphics.FromImage(result)
            ' Set size to RichTextBox's size. 
            g.CopyFromScreen(rtb.PointToScreen(Point.Empty), Point.Empty, rtb.Size)
            ' Set location on screen with PointToScreen. 

            ' Copy from screen to Bitmap. 


        End Using

        Return result

    End Function



    ''' <summary>
    ''' Moves Path to the newest end of the recent list; removing it first means the same path
    ''' string is never listed twice, and re-opening a listed file only changes its place.
    ''' </summary>
    Public Sub AddToMRU(ByVal Path As String)
        If m_clsMRU.Contains(Path) Then m_clsMRU.Remove(Path)
        m_clsMRU.Add(Path)
        ' Keeps at most 15 entries by dropping the oldest at index 0; for example, a list of 15
        ' that gets a new path reaches 16, and one pass removes the entry at index 0.
        Do While m_clsMRU.Count > 15
            m_clsMRU.RemoveAt(0)
        Loop

        ' The ribbon list is rebuilt after every change, so it always mirrors m_clsMRU.
        UpdateMRU()

    End Sub

    ''' <summary>
    ''' Rebuilds the ribbon's recent items from scratch, walking m_clsMRU from its last index down
    ''' to 0 so the newest file is shown first.
    ''' </summary>
    Public Sub UpdateMRU()
        Dim xItems As New List(Of System.Windows.Forms.RibbonOrbRecentItem)
        Dim x As System.Windows.Forms.RibbonOrbRecentItem

        frmMain.Ribbon1.OrbDropDown.RecentItems.Clear()
        For i As Integer = m_clsMRU.Count - 1 To 0 Step -1
            Dim s As String = m_clsMRU.Item(i)
            ' Only the file name is shown, while the Tag keeps "MRU:" plus the full path, which
            ' mnuFileMRU_Click strips again.
            x = New RibbonOrbRecentItem(System.IO.Path.GetFileName(s))
            x.Tag = "MRU:" & s
            ' The old items were cleared above, so handlers are attached only to the items that
            ' now exist.
            AddHandler x.Click, AddressOf mnuFileMRU_Click
            frmMain.Ribbon1.OrbDropDown.RecentItems.Add(x)
        Next

    End Sub

    ''' <summary>
    ''' Opens a recent file; if the box from GloalFun.return_rtb holds unsaved changes, a new tab is
    ''' made first so that text is not replaced.
    ''' </summary>
    Public Sub mnuFileMRU_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If Not GloalFun.Check_rtb() = True Then
                Exit Sub
            End If
            ' Substring(4) removes the four-character "MRU:" prefix that UpdateMRU put in front of
            ' the path; for example, "MRU:notes.txt" yields "notes.txt".
            Dim Path As String = DirectCast(sender, RibbonOrbRecentItem).Tag.ToString().Substring(4)
            If GloalFun.return_rtb.Modified = True Then
                frmMain.New_TAB()
                open_File(GloalFun.return_rtb(), Path)
            Else

                open_File(GloalFun.return_rtb(), Path)
            End If

        Catch ex As Exception
            ' Err mirrors the caught exception in Visual Basic, so its Description is the message
            ' of ex.
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Opens a known path into rtb; it returns early with a message when any tab's Tag already
    ''' equals FilePath, and it runs write_history before that check.
    ''' </summary>
    Public Sub open_File(ByVal rtb As Object, ByVal FilePath As String)
        Try
            write_history()
            Dim filename As String = System.IO.Path.GetFileName(FilePath)
            For Each item In frmMain.FATabS.Items
                If item.tag = FilePath Then
                    MsgBox("File " & FilePath & " Already Opened")
                    Exit Sub
                End If

            Next
            ' Lower-casing both sides makes the extension match case-insensitive, so "NOTES.TXT"
            ' loads as plain text; .rtf and .tmp both load as RTF, and .inp or any other extension
            ' loads nothing here.
            If LCase(FilePath).EndsWith(LCase(".txt")) Then
                open_text_file(rtb, filename, FilePath)
            ElseIf LCase(FilePath).EndsWith(LCase(".rtf")) Then
                open_rich_text_file(rtb, filename, FilePath)
            ElseIf LCase(FilePath).EndsWith(LCase(".tmp")) Then
                open_rich_text_file(rtb, filename, FilePath)
            ElseIf LCase(FilePath).EndsWith(LCase(".inp")) Then
            End If

            ' BeginInvoke queues RunFix on the UI thread, so the caret reset runs after the
            ' current handler returns and the loaded text is in place; the box passed is the one
            ' current when the call is queued.
            frmMain.BeginInvoke(New Action(Of ExtendedRichTextBox)(AddressOf RunFix), GloalFun.return_rtb())


        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' The executable's full path with its extension changed to ".mru", in the same folder; for
    ''' example, "Editor.exe" becomes "Editor.mru".
    ''' </summary>
    Public ReadOnly Property MRUPath() As String
        Get
            Return System.IO.Path.ChangeExtension(Application.ExecutablePath, ".mru")
        End Get
    End Property

    ''' <summary>
    ''' Opens every dropped path in a new tab; FileDrop data is an array of path strings, and
    ''' Nothing entries are skipped.
    ''' </summary>
    Public Sub Get_Draged_files(ByVal e As System.Windows.Forms.DragEventArgs)
        Try
            Dim fs As Array = e.Data.GetData(DataFormats.FileDrop)
            For Each path In fs
                If Not path Is Nothing Then
                    frmMain.New_TAB()
                    open_File(GloalFun.return_rtb(), CStr(path))
                End If

            Next

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Accepting only file drops gives the Copy cursor just for files; for anything else, None
    ''' refuses the drop, so the DragDrop event is not raised.
    ''' </summary>
    Public Sub Drag_enter(ByVal e As DragEventArgs)
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Saves the selected tab according to its Tag: "Untitled" goes to first_save, a .txt path is
    ''' written as UTF-8 text, a .rtf path is saved as RTF, and any other path is not written.
    ''' </summary>
    Public Sub save_file(ByVal rtb As Object, ByVal tabstrip As Object)
        Try

            ' The title is read before saving so that a trailing "*" can be removed afterwards.
            Dim title As String = tabstrip.SelectedItem.Title
            If tabstrip.SelectedItem.Tag = "Untitled" Then
                first_save(rtb, tabstrip)


            ElseIf LCase(tabstrip.SelectedItem.Tag).EndsWith(LCase(".txt")) Then
                Dim p As String = tabstrip.SelectedItem.Tag
                ' When the Title contains "|", the text is written only while
                ' GloalFun.SelectedPanel is False; otherwise the user gets a message and nothing
                ' is saved.
                If Not tabstrip.SelectedItem.Title.Contains("|") Then
                    ' WriteAllText is called with append set to True, so the old file is deleted
                    ' first; without Kill, the text would be added after the old contents.
                    If IO.File.Exists(p) Then
                        Kill(p)
                    End If
                    My.Computer.FileSystem.WriteAllText(p, rtb.Text, True, System.Text.Encoding.UTF8)

                Else
                    If GloalFun.SelectedPanel = False Then
                        If IO.File.Exists(p) Then
                            Kill(p)

                        End If
                        My.Computer.FileSystem.WriteAllText(p, rtb.Text, True, System.Text.Encoding.UTF8)
                    Else
                        MsgBox("Only below file can be saved.")
                        Exit Sub
                    End If
                End If
                ' After a successful write, Modified is cleared and one trailing "*" is removed;
                ' for example, "notes.txt*" becomes "notes.txt".
                rtb.Modified = False
                If title.EndsWith("*") Then
                    tabstrip.SelectedItem.Title = title.Substring(0, title.Length - 1)
                End If
            Else
                ' RichTextBox.SaveFile with only a path writes RTF; the "*" is removed only if
                ' this branch got past the SelectedPanel check without exiting.
                If LCase(tabstrip.SelectedItem.Tag).EndsWith(LCase(".rtf")) Then
                    If frmMain.FATabS.SelectedItem.Title.Contains("|") = False Then
                        rtb.SaveFile(tabstrip.SelectedItem.Tag)
                        rtb.Modified = False

                    Else
                        If GloalFun.SelectedPanel = False Then
                            rtb.SaveFile(tabstrip.SelectedItem.Tag)
                            rtb.Modified = False
                        Else
                            MsgBox("Only below file can be saved.")
                            Exit Sub
                        End If
                    End If
                    If title.EndsWith("*") Then
                        tabstrip.SelectedItem.Title = title.Substring(0, title.Length - 1)
                    End If
                End If

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' Asks for a new name for an "Untitled" tab and saves the box there, changing the tab's Tag to
    ''' the new path and, for a tab without "|", its Title to the new file name.
    ''' </summary>
    Public Sub first_save(ByVal rtb As Object, ByVal tabstrip As Object)
        Try
            Dim savefile As New SaveFileDialog()
            If Not tabstrip.SelectedItem.Title.Contains("|") Then
                If GloalFun.SelectedPanel = True Then
                    MsgBox("Only below file can be saved.")
                    Exit Sub
                End If
            End If

            ' The filter has two entries and FilterIndex counts from 1, so index 1 is RTF and
            ' index 2 is text.
            savefile.Filter = "Rich Text Files|*.rtf|Text Files|*.txt*"
            If (savefile.ShowDialog() = DialogResult.OK) Then
                Dim tit As String = System.IO.Path.GetFileName(savefile.FileName)
                ' For the text filter, ".txt" is added if missing, so "notes" becomes "notes.txt",
                ' and the title is taken again from the new name.
                If savefile.FilterIndex = 2 Then
                    If Not LCase(savefile.FileName).EndsWith(LCase(".txt")) Then
                        savefile.FileName = savefile.FileName & ".txt"
                        tit = System.IO.Path.GetFileName(savefile.FileName)
                    End If
                    If Not tabstrip.SelectedItem.Title.Contains("|") Then

                        ' Delete-then-append, as in save_file, so the file holds only the current
                        ' text.
                        If IO.File.Exists(savefile.FileName) Then
                            Kill(savefile.FileName)

                        End If
                        My.Computer.FileSystem.WriteAllText(savefile.FileName, rtb.Text, True, System.Text.Encoding.UTF8)

                        ' A tab without "|" takes both the new Title and Tag; a tab with "|" gets
                        ' only the new Tag and keeps its title.
                        tabstrip.SelectedItem.Title = tit
                        tabstrip.SelectedItem.Tag = savefile.FileName


                    Else
                        If GloalFun.SelectedPanel = False Then
                            If IO.File.Exists(savefile.FileName) Then
                                Kill(savefile.FileName)

                            End If
                            My.Computer.FileSystem.WriteAllText(savefile.FileName, rtb.Text, True, System.Text.Encoding.UTF8)
                            frmMain.FATabS.SelectedItem.Tag = savefile.FileName

                        Else
                            MsgBox("Only below file can be saved.")
                            Exit Sub
                        End If
                    End If
                    rtb.Modified = False

                    If tabstrip.SelectedItem.Title.EndsWith("*") Then
                        tabstrip.SelectedItem.Title = tabstrip.SelectedItem.Title.Substring(0, tabstrip.SelectedItem.Title.Length - 1)
                    End If
                End If
                ' This branch is chosen by the saved name ending in .rtf, not by FilterIndex, so a
                ' text save, whose name now ends in ".txt", never enters it.
                If LCase(savefile.FileName).EndsWith(LCase(".rtf")) Then
                    If Not tabstrip.SelectedItem.Title.Contains("|") Then
                        rtb.SaveFile(savefile.FileName)
                        tabstrip.SelectedItem.Title = tit
                        tabstrip.SelectedItem.Tag = savefile.FileName
                    Else
                        If GloalFun.SelectedPanel = False Then
                            rtb.SaveFile(savefile.FileName)
                            tabstrip.SelectedItem.Tag = savefile.FileName

                        Else
                            MsgBox("Only below file can be saved.")
                        End If
                    End If
                    rtb.Modified = False

                    If tabstrip.SelectedItem.Title.EndsWith("*") Then
                        tabstrip.SelectedItem.Title = tabstrip.SelectedItem.Title.Substring(0, tabstrip.SelectedItem.Title.Length - 1)
                    End If

                End If

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try


    End Sub

    ''' <summary>
    ''' Passing frmMain.FATabS, which is not a String, makes overload resolution pick the dialog
    ''' version of open_File; a new tab is made first if the current box is modified.
    ''' </summary>
    Public Sub open_newfile()
        If Not GloalFun.Check_rtb() = True Then
            Exit Sub
        End If


        If GloalFun.return_rtb.Modified = True Then
            frmMain.New_TAB()
            open_File(GloalFun.return_rtb(), frmMain.FATabS)
        Else

            open_File(GloalFun.return_rtb(), frmMain.FATabS)
        End If

    End Sub
    ''' <summary>
    ''' Puts the caret at offset 0 and scrolls there; Get_History then moves it to the stored
    ''' position if history.txt has one for this tab.
    ''' </summary>
    Public Sub RunFix(ByVal rtfControl As Object)
        rtfControl.Select(0, 0)
        rtfControl.ScrollToCaret()
        Get_History()


    End Sub
    ''' <summary>
    ''' Opens several files, each .txt or .rtf in its own new tab; the dialog result is not checked,
    ''' because a fresh dialog that is cancelled has no FileNames and the loop then runs zero times.
    ''' </summary>
    Public Sub open_Multifiles()
        Try
            Dim openFiles As New OpenFileDialog()
            openFiles.Multiselect = True
            With openFiles
                .Filter = "Rich Text Files (*.rtf)|*.rtf| Text Files (*.txt)|*.txt| Inpage Files (*.inp)|*.inp"

                .CheckFileExists = True
                .CheckPathExists = True
                .ValidateNames = True
                .DereferenceLinks = True
                .ShowDialog(frmMain)

                For Each file As String In openFiles.FileNames
                    ' A file already held by a tab is reported and skipped through the nextfile
                    ' label, which goes straight on to the next name.
                    For Each item In frmMain.FATabS.Items
                        If item.tag = file Then
                            MsgBox("File " & file & " Already Opened")
                            GoTo nextfile
                        End If

                    Next
                    ' Only existing .txt and .rtf files get a tab; an .inp file chosen through the
                    ' filter is passed over here.
                    If IO.File.Exists(file) Then
                        Dim filename As String = System.IO.Path.GetFileName(file)
                        If LCase(file).EndsWith(LCase(".txt")) Then
                            frmMain.New_TAB()
                            open_text_file(GloalFun.return_rtb(), filename, file)

                        ElseIf LCase(file).EndsWith(LCase(".rtf")) Then
                            frmMain.New_TAB()
                            open_rich_text_file(GloalFun.return_rtb(), filename, file)
                        End If
                    End If

                    ' Queued for every name that was not a duplicate, using whichever box
                    ' GloalFun.return_rtb gives at that moment.
                    frmMain.BeginInvoke(New Action(Of ExtendedRichTextBox)(AddressOf RunFix), GloalFun.return_rtb())
nextfile:
                Next
            End With
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the caret for the current tab from history.txt in the startup folder, where each
    ''' line is a path, a tab character and a character position; only the first matching line is
    ''' used.
    ''' </summary>
    Public Sub Get_History()
        If GloalFun.Check_rtb = True Then

            Dim StartPos As Integer = 0
            Dim d As Integer = 0
            Dim path As String = Application.StartupPath & "\" & "history.txt"
            If IO.File.Exists(path) Then
                Dim CurrLine As String
                Dim ind As Integer


                Dim AllLines As String() = System.IO.File.ReadAllLines(path)
                For Each CurrLine In AllLines
                    ' The tab character after the path stops a prefix match, so a line for
                    ' "a.txt.bak" does not count for "a.txt"; the comparison ignores case.
                    If LCase(CurrLine).StartsWith(LCase(frmMain.FATabS.SelectedItem.Tag) & vbTab) Then


                        ' InStr counts from 1 and Substring counts from 0, so Substring(ind)
                        ' starts just after the tab; for "C:\n.txt" + tab + "120", the tab is at
                        ' position 9 and Substring(9) gives "120".
                        ind = InStr(CurrLine, vbTab)
                        If ind > 1 Then
                            CurrLine = CurrLine.Substring(ind)

                            ' The string is converted to the Integer position when it is assigned
                            ' to SelectionStart.
                            GloalFun.return_rtb.SelectionStart = CurrLine
                            GloalFun.return_rtb.ScrollToCaret()
                            GloalFun.return_rtb.Focus()
                        End If

                        Exit For

                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Loads RTF into the box; LoadFile with RichText throws on content that is not RTF, which the
    ''' callers' Try blocks report with a message.
    ''' </summary>
    Public Sub open_rich_text_file(ByVal rtb As Object, ByVal filename As String, ByVal filepath As String)

        rtb.LoadFile(filepath, RichTextBoxStreamType.RichText)
        ' A tab without "|" takes the file's name and path; a tab with "|" gets only the path, and
        ' only while SelectedPanel is False.
        If Not frmMain.FATabS.SelectedItem.Title.Contains("|") Then
            frmMain.FATabS.SelectedItem.Title = filename
            frmMain.FATabS.SelectedItem.Tag = filepath
        Else

            If GloalFun.SelectedPanel = False Then
                frmMain.FATabS.SelectedItem.Tag = filepath
            End If
        End If
        frmMain.Text = filepath
        AddToMRU(filepath)
        ' Loading sets the box's text, so Modified is cleared here to mark the freshly opened file
        ' as unchanged.
        rtb.Modified = False
        Get_History()
    End Sub
    Public Sub open_text_file(ByVal rtb As Object, ByVal filename As String, ByVal filepath As String)

        ' Reads the whole file as UTF-8 into Text, which replaces any earlier text and formatting.
        rtb.Text = My.Computer.FileSystem.ReadAllText(filepath, System.Text.Encoding.UTF8)
        If Not frmMain.FATabS.SelectedItem.Title.Contains("|") Then
            frmMain.FATabS.SelectedItem.Title = filename
            frmMain.FATabS.SelectedItem.Tag = filepath
        Else
            If GloalFun.SelectedPanel = False Then
                frmMain.FATabS.SelectedItem.Tag = filepath
            End If
        End If


        frmMain.Text = filepath
        AddToMRU(filepath)
        Get_History()
        rtb.Modified = False

    End Sub

    ''' <summary>
    ''' Open through a dialog: if the chosen file exists and no tab already holds it, the box is
    ''' cleared and the file is loaded by extension; a cancelled dialog leaves FileName empty,
    ''' File.Exists is False, and nothing happens.
    ''' </summary>
    Public Sub open_File(ByVal rtb As Object, ByVal tabstrip As Object)
        Dim openfile As New OpenFileDialog()
        With openfile
            .Filter = "Rich Text Files (*.rtf)|*.rtf| Text Files (*.txt)|*.txt| Inpage Files (*.inp)|*.inp"

            .CheckFileExists = True
            .CheckPathExists = True
            .ValidateNames = True
            .DereferenceLinks = True
            .ShowDialog(frmMain)

            If IO.File.Exists(.FileName) Then
                For Each item In tabstrip.Items
                    If item.tag = .FileName Then
                        MsgBox("File " & .FileName & " Already Opened")
                        Exit Sub
                    End If

                Next
                ' Clearing happens before the extension check, so an .inp choice also empties the
                ' box.
                rtb.Rtf = ""

                Dim filename As String = System.IO.Path.GetFileName(.FileName)

                If LCase(.FileName).EndsWith(LCase(".txt")) Then
                    open_text_file(rtb, filename, .FileName)

                ElseIf LCase(.FileName).EndsWith(LCase(".rtf")) Then
                    open_rich_text_file(rtb, filename, .FileName)

                ElseIf LCase(.FileName).EndsWith(LCase(".inp")) Then
                    ' An .inp file goes to frminpage through inpagefile; the tab becomes
                    ' "Untitled" so a later save goes to first_save, and Modified is set to True
                    ' so the text counts as unsaved. Only one such file is handled while frminpage
                    ' is visible.
                    If Not frminpage.Visible Then
                        inpagefile = .FileName
                        tabstrip.SelectedItem.Tag = "Untitled"
                        If Not tabstrip.SelectedItem.Title.Contains("|") Then
                            tabstrip.SelectedItem.Title = "Untitled"

                        End If

                        frminpage.Show()
                        rtb.Modified = True
                    Else
                        MsgBox("Already one file still in waiting")
                    End If

                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' The dialog starts with the box's color, so on Cancel it still holds that color and the saved
    ''' setting is unchanged; on OK the whole box gets the new ForeColor.
    ''' </summary>
    Public Sub change_text_color(ByVal rtb As Object)
        Dim colordevalog As New ColorDialog()
        colordevalog.Color = rtb.ForeColor
        If colordevalog.ShowDialog() = DialogResult.OK Then
            rtb.ForeColor = colordevalog.Color
        End If
        My.Settings.txtforecolor = colordevalog.Color
        My.Settings.Save()
        rtb.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as change_text_color, applied to BackColor and the txtbackcolor setting.
    ''' </summary>
    Public Sub change_back_color(ByVal rtb As Object)
        Dim colordevalog As New ColorDialog()
        colordevalog.Color = rtb.BackColor
        If colordevalog.ShowDialog() = DialogResult.OK Then
            rtb.BackColor = colordevalog.Color
        End If
        My.Settings.txtbackcolor = colordevalog.Color
        My.Settings.Save()
        rtb.Focus()

    End Sub

    ''' <summary>
    ''' The dialog starts from the box's ForeColor, not the selection's color, and only the
    ''' selection is recolored on OK.
    ''' </summary>
    Public Sub change_selectedtext_color(ByVal rtb As Object)
        Dim colordevalog As New ColorDialog()
        colordevalog.Color = rtb.ForeColor
        If colordevalog.ShowDialog() = DialogResult.OK Then
            rtb.SelectionColor = colordevalog.Color
        End If
        rtb.Focus()

    End Sub
    ''' <summary>
    ''' The selection's background is set on OK; the dialog is again seeded from the box's
    ''' ForeColor.
    ''' </summary>
    Public Sub change_selectedBack_color(ByVal rtb As Object)
        Dim colordevalog As New ColorDialog()
        colordevalog.Color = rtb.ForeColor
        If colordevalog.ShowDialog() = DialogResult.OK Then
            rtb.SelectionBackColor = colordevalog.Color
        End If
        rtb.Focus()

    End Sub

    ''' <summary>
    ''' SelectionFont is Nothing when the selection mixes fonts, and then nothing changes. The style
    ''' is toggled by arithmetic on the FontStyle flags, which works because Strikeout (8) is
    ''' subtracted only when set and added only when clear; for example, Bold plus Strikeout (1 + 8
    ''' = 9) minus 8 gives 1.
    ''' </summary>
    Public Sub strike_text(ByVal rtb As Object)
        If rtb.SelectionFont IsNot Nothing Then
            Dim oldfont As Font = rtb.SelectionFont
            Dim newfont As Drawing.FontStyle
            If rtb.SelectionFont.Strikeout = True Then
                newfont = oldfont.Style - FontStyle.Strikeout
                frmMain.btnstrike.Checked = False
            Else
                newfont = oldfont.Style + FontStyle.Strikeout
                frmMain.btnstrike.Checked = True
            End If
            rtb.SelectionFont = New Font(oldfont.FontFamily, oldfont.Size, newfont)
            rtb.focus()
        End If
    End Sub

    ''' <summary>
    ''' Bold toggles the same way with flag value 1; for example, Italic (2) plus Bold gives 3, and
    ''' the toolbar button follows the new state.
    ''' </summary>
    Public Sub bold_text(ByVal rtb As Object)
        If rtb.SelectionFont IsNot Nothing Then
            Dim oldfont As Font = rtb.SelectionFont
            Dim newfont As Drawing.FontStyle

            If rtb.SelectionFont.Bold = True Then
                newfont = oldfont.Style - FontStyle.Bold
                frmMain.btnbold.Checked = False
            Else
                newfont = oldfont.Style + FontStyle.Bold
                frmMain.btnbold.Checked = True
            End If
            rtb.SelectionFont = New Font(oldfont.FontFamily, oldfont.Size, newfont)
            rtb.focus()
        End If
    End Sub
    ''' <summary>
    ''' Italic toggles the same way with flag value 2.
    ''' </summary>
    Public Sub italic_text(ByVal rtb As Object)
        If rtb.SelectionFont IsNot Nothing Then
            Dim oldfont As Font = rtb.SelectionFont
            Dim newfont As Drawing.FontStyle

            If rtb.SelectionFont.Italic = True Then
                newfont = oldfont.Style - FontStyle.Italic
                frmMain.btnitalic.Checked = False
            Else
                newfont = oldfont.Style + FontStyle.Italic
                frmMain.btnitalic.Checked = True
            End If
            rtb.SelectionFont = New Font(oldfont.FontFamily, oldfont.Size, newfont)
            rtb.focus()
        End If
    End Sub

    ''' <summary>
    ''' Underline toggles the same way with flag value 4.
    ''' </summary>
    Public Sub underline_text(ByVal rtb As Object)

        If rtb.SelectionFont IsNot Nothing Then
            Dim oldfont As Font = rtb.SelectionFont
            Dim newfont As Drawing.FontStyle
            If rtb.SelectionFont.Underline = True Then
                newfont = oldfont.Style - FontStyle.Underline
                frmMain.btnunderline.Checked = False
            Else
                newfont = oldfont.Style + FontStyle.Underline
                frmMain.btnunderline.Checked = True
            End If
            rtb.SelectionFont = New Font(oldfont.FontFamily, oldfont.Size, newfont)
            rtb.focus()
        End If

    End Sub

    ''' <summary>
    ''' Inserts an image by placing it on the clipboard and pasting it, so whatever the clipboard
    ''' held before is replaced; nothing is pasted if the box refuses the bitmap format.
    ''' </summary>
    Public Sub IsertPicture(ByVal rtb As Object)
        Try
            ' Create OpenFileDialog
            Dim x As New OpenFileDialog()

            ' Set filter options and filter index.
            x.Filter = "Bitmaps (*.bmp), GIFs (*.gif), JPEGs (*.jpg)|*.bmp;*.gif;*.jpg|Bitmaps (*.bmp)|*.bmp|GIFs (*.gif)|*.gif|JPEGs (*.jpg)|*.jpg"
            ' Index 1 is the first, combined entry, which shows all three image types.
            x.FilterIndex = 1

            ' Call ShowDialog
            If x.ShowDialog() = DialogResult.OK Then
                Dim picture As String = x.FileName
                Using pic As New System.Drawing.Bitmap(picture)

                    System.Windows.Forms.Clipboard.SetImage(pic)

                    Dim Fmt = DataFormats.GetFormat(System.Windows.Forms.DataFormats.Bitmap)
                    If rtb.CanPaste(Fmt) Then
                        rtb.Paste(Fmt)
                        rtb.focus()
                    End If
                End Using
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is seeded with the selection's font and color; on OK both are applied to the
    ''' selection only.
    ''' </summary>
    Public Sub change_font(ByVal rtb As Object)
        Dim fontdevalog As New FontDialog()

        fontdevalog.FontMustExist = True
        fontdevalog.AllowScriptChange = True
        fontdevalog.AllowSimulations = True
        fontdevalog.AllowVectorFonts = True
        fontdevalog.AllowVerticalFonts = True

        fontdevalog.Color = rtb.SelectionColor
        fontdevalog.ShowApply = True
        fontdevalog.ShowColor = True
        fontdevalog.ShowEffects = True

        fontdevalog.Font = rtb.SelectionFont
        If fontdevalog.ShowDialog() = DialogResult.OK Then
            rtb.SelectionFont = fontdevalog.Font
            rtb.SelectionColor = fontdevalog.Color
            rtb.focus()
        End If

    End Sub
    ''' <summary>
    ''' Changes the font and text color of the whole box and keeps them in the textfont and
    ''' txtforecolor settings; any exception is discarded, leaving the box as it was.
    ''' </summary>
    Public Sub change_whole_font(ByVal rtb As Object)
        Try

            Dim fontdevalog As New FontDialog()
            fontdevalog.FontMustExist = True
            fontdevalog.AllowScriptChange = True
            fontdevalog.AllowSimulations = True
            fontdevalog.AllowVectorFonts = True
            fontdevalog.AllowVerticalFonts = True


            fontdevalog.Color = rtb.ForeColor
            fontdevalog.ShowApply = True
            fontdevalog.ShowColor = True
            fontdevalog.ShowEffects = True

            fontdevalog.Font = rtb.Font
            If fontdevalog.ShowDialog() = DialogResult.OK Then
                rtb.Font = fontdevalog.Font
                rtb.ForeColor = fontdevalog.Color
                rtb.focus()
                My.Settings.textfont = fontdevalog.Font
                My.Settings.txtforecolor = fontdevalog.Color
                My.Settings.Save()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Public Sub keep_font(ByVal rtb As Object)
        ' Reading Handle creates the hidden Keep1's window, as RichEdit does on first use; Mono's box
        ' selects its whole text only once that window exists.
        Dim keepHandle As IntPtr = frmMain.Keep1.Handle
        ' keep_font has to run before give_font: clearing Rtf first leaves Keep1 holding only the
        ' copied selection with its formatting.
        frmMain.Keep1.Rtf = ""
        frmMain.Keep1.Rtf = rtb.SelectedRtf
    End Sub

    Public Sub give_font(ByVal rtb As Object)
        ' The target's plain text replaces all of Keep1's text as a selection, so it takes Keep1's
        ' formatting (Mono's box resets the format when Text is set), and the result then replaces
        ' the target selection.
        frmMain.Keep1.SelectAll()
        frmMain.Keep1.SelectedText = rtb.selectedtext
        frmMain.Keep1.SelectAll()
        rtb.SelectedRtf = frmMain.Keep1.SelectedRtf
    End Sub

    ''' <summary>
    ''' Replaces the selection with the chosen word but keeps a separator at either end of the old
    ''' selection. The separators are space, the Urdu full stop and comma, ASCII punctuation, CR and
    ''' LF; for example, a selection of " word," with "new" becomes " new,". SelectedText must not
    ''' be empty, since Substring on an empty string throws.
    ''' </summary>
    Public Sub add_from_RTM(ByVal myclickeditem As String, ByVal rtb As Object)
        Dim opbreak As String = "۔ ،,`~@#$%^&*()-_+=[]{}" & vbCrLf & vbLf & vbCr & vbLf
        If InStr(opbreak, rtb.SelectedText.Substring(rtb.SelectedText.Length - 1)) Then
            myclickeditem &= rtb.SelectedText.Substring(rtb.SelectedText.Length - 1)
        End If

        If InStr(opbreak, rtb.SelectedText.Substring(0, 1)) Then
            myclickeditem = rtb.SelectedText.Substring(0, 1) & myclickeditem
        End If

        rtb.SelectedText = myclickeditem

    End Sub
    ''' <summary>
    ''' In Visual Basic, a String compared with Nothing treats Nothing as "", so an empty word is
    ''' also skipped.
    ''' </summary>
    Public Sub replace_Selection(ByVal myclickeditem As String, ByVal rtb As Object)
        If myclickeditem <> Nothing Then

            ' With no selection, the word around the caret is selected first from the bounds in
            ' the module fields; for example, wordStart 10, cursorAt 13 and wordEnd 2 select 5
            ' characters from offset 10.
            If rtb.SelectedText = "" Then
                If isEnd = True Then
                    ' Select stops at the end of the text, so using Text.Length as the length
                    ' reaches the end from any wordStart.
                    rtb.Select(wordStart, rtb.Text.Length)
                Else
                    rtb.Select(wordStart, cursorAt - wordStart + wordEnd)
                End If

                add_from_RTM(myclickeditem, rtb)
            Else
                add_from_RTM(myclickeditem, rtb)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The four alignment buttons act as one group: the other three are cleared and the Justify
    ''' button is checked, and each flag is written only when it differs.
    ''' </summary>
    Public Sub justify_text_align(ByVal rtb As Object)
        rtb.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Justify

        If frmMain.btnalignleft.Checked Then
            frmMain.btnalignleft.Checked = False
        End If
        If frmMain.btnalignright.Checked Then
            frmMain.btnalignright.Checked = False
        End If
        If frmMain.btnaligncenter.Checked Then
            frmMain.btnaligncenter.Checked = False
        End If
        If Not frmMain.btnalign.Checked Then
            frmMain.btnalign.Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Same group logic with the left button checked; the alignment is applied after the buttons
    ''' are set.
    ''' </summary>
    Public Sub left_text_align(ByVal rtb As Object)
        If Not frmMain.btnalignleft.Checked Then
            frmMain.btnalignleft.Checked = True
        End If
        If frmMain.btnalignright.Checked Then
            frmMain.btnalignright.Checked = False
        End If
        If frmMain.btnaligncenter.Checked Then
            frmMain.btnaligncenter.Checked = False
        End If
        If frmMain.btnalign.Checked Then
            frmMain.btnalign.Checked = False
        End If

        rtb.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Left

    End Sub

    Public Sub right_text_align(ByVal rtb As Object)
        If frmMain.btnalignleft.Checked Then
            frmMain.btnalignleft.Checked = False
        End If
        If Not frmMain.btnalignright.Checked Then
            frmMain.btnalignright.Checked = True
        End If
        If frmMain.btnaligncenter.Checked Then
            frmMain.btnaligncenter.Checked = False
        End If
        If frmMain.btnalign.Checked Then
            frmMain.btnalign.Checked = False
        End If
        rtb.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right

    End Sub

    Public Sub center_text_align(ByVal rtb As Object)
        If frmMain.btnalignleft.Checked Then
            frmMain.btnalignleft.Checked = False
        End If
        If frmMain.btnalignright.Checked Then
            frmMain.btnalignright.Checked = False
        End If
        If Not frmMain.btnaligncenter.Checked Then
            frmMain.btnaligncenter.Checked = True
        End If
        If frmMain.btnalign.Checked Then
            frmMain.btnalign.Checked = False
        End If
        rtb.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Center
    End Sub

    ''' <summary>
    ''' Toggles numbering: any list type in the cases below removes the list, and only a paragraph
    ''' outside them, including ListType.None, gets Numbers with the NumberInPar style.
    ''' </summary>
    Public Sub Number_List(ByVal rtb As Object)
        Dim list1 As New ExtendedRichTextBox.ParaListStyle
        Select Case rtb.SelectionListType.Type
            Case ExtendedRichTextBox.ParaListStyle.ListType.SmallLetters
                None_List(rtb)
            Case ExtendedRichTextBox.ParaListStyle.ListType.CapitalLetters
                None_List(rtb)
            Case ExtendedRichTextBox.ParaListStyle.ListType.SmallRoman
                None_List(rtb)
            Case ExtendedRichTextBox.ParaListStyle.ListType.CapitalRoman
                None_List(rtb)
            Case ExtendedRichTextBox.ParaListStyle.ListType.Bullet
                None_List(rtb)
            Case ExtendedRichTextBox.ParaListStyle.ListType.Numbers
                None_List(rtb)
            Case ExtendedRichTextBox.ParaListStyle.ListType.CharBullet
                None_List(rtb)
            Case Else
                list1.Type = ExtendedRichTextBox.ParaListStyle.ListType.Numbers
                list1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberInPar
                rtb.SelectionListType = list1

        End Select
    End Sub
    ''' <summary>
    ''' This list setter and the three after it always apply their type with the NumberInPar style
    ''' and never toggle it off.
    ''' </summary>
    Public Sub CapitalLetters_List(ByVal rtb As Object)
        Dim list1 As New ExtendedRichTextBox.ParaListStyle
        list1.Type = ExtendedRichTextBox.ParaListStyle.ListType.CapitalLetters
        list1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberInPar
        rtb.SelectionListType = list1
    End Sub
    Public Sub CapitalRoman_List(ByVal rtb As Object)
        Dim list1 As New ExtendedRichTextBox.ParaListStyle
        list1.Type = ExtendedRichTextBox.ParaListStyle.ListType.CapitalRoman
        list1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberInPar
        rtb.SelectionListType = list1
    End Sub
    Public Sub SmallLetters_List(ByVal rtb As Object)
        Dim list1 As New ExtendedRichTextBox.ParaListStyle
        list1.Type = ExtendedRichTextBox.ParaListStyle.ListType.SmallLetters
        list1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberInPar
        rtb.SelectionListType = list1
    End Sub
    Public Sub SmallRoman_List(ByVal rtb As Object)
        Dim list1 As New ExtendedRichTextBox.ParaListStyle
        list1.Type = ExtendedRichTextBox.ParaListStyle.ListType.SmallRoman
        list1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberInPar
        rtb.SelectionListType = list1
    End Sub
    ''' <summary>
    ''' Removes list formatting by setting the type to None; the style value is also passed along
    ''' with it.
    ''' </summary>
    Public Sub None_List(ByVal rtb As Object)
        Dim list1 As New ExtendedRichTextBox.ParaListStyle
        list1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
        list1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        rtb.SelectionListType = list1
    End Sub
    ''' <summary>
    ''' The fonts combo and the last measured size are shared by both owner-draw handlers, so fonts
    ''' must be set before the handlers run.
    ''' </summary>
    Public fonts As ComboBox
 Public fontSize As SizeF
    ''' <summary>
    ''' Sizes each combo item by measuring its name drawn in its own family at 12 points. Width and
    ''' height are truncated and then padded by 2; for example, a height of 18.7 gives 20. The item
    ''' at index 5 gets 2 more pixels.
    ''' </summary>
    Public Sub Fonts_MeasureItem(sender As Object, e As System.Windows.Forms.MeasureItemEventArgs)

        If e.Index > -1 Then
            Dim fnt As New Font(fonts.Items(e.Index).ToString, 12, _
        FontStyle.Regular, GraphicsUnit.Point)

            Try
                fontSize = e.Graphics.MeasureString(fonts.Items(e.Index).ToString, fnt)

            Finally

                ' A Font is created and disposed for each item, so measuring many names does not
                ' keep GDI+ font handles alive.
                If fnt IsNot Nothing Then
                    fnt.Dispose()
                End If

            End Try

            e.ItemWidth = CInt(Fix(fontSize.Width))
            e.ItemHeight = CInt(Fix(fontSize.Height)) + 2

            If e.Index = 5 Then
                e.ItemHeight += 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws each font name in its own family: a selected item uses the system highlight background
    ''' and white text, and other items fill their back color and use black text.
    ''' </summary>
    Public Sub Fonts_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs)
        If e.Index > -1 Then
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                e.DrawBackground()
                br = Brushes.White
            Else
                Using bgBrush As New SolidBrush(e.BackColor)
                    e.Graphics.FillRectangle(bgBrush, e.Bounds)
                End Using
                br = Brushes.Black

            End If

            Dim fnt As New Font(fonts.Items(e.Index).ToString, 12, _
        FontStyle.Regular, GraphicsUnit.Point)
            Try
                e.Graphics.DrawString(fonts.Items(e.Index).ToString, _
                                  fnt, br, e.Bounds, StringFormat.GenericDefault)
            Finally
                If fnt IsNot Nothing Then
                    fnt.Dispose()
                End If
            End Try
            ' The item at index 8 gets two gray lines, 3 and 1 pixels above its bottom edge, drawn
            ' across its full width.
            If e.Index = 8 Then
                Dim pn As Pen
                pn = New Pen(Color.Gray)
                e.Graphics.DrawLine(pn, New Point(e.Bounds.Left, e.Bounds.Y + e.Bounds.Height - 3), _
       New Point(e.Bounds.Left + e.Bounds.Width, e.Bounds.Y + _
       e.Bounds.Height - 3))
                e.Graphics.DrawLine(pn, New Point(e.Bounds.Left, e.Bounds.Y + e.Bounds.Height - 1), _
          New Point(e.Bounds.Left + e.Bounds.Width, e.Bounds.Y + _
          e.Bounds.Height - 1))
                pn.Dispose()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Set on every draw to Brushes.White or Brushes.Black; these are shared system brushes and
    ''' must not be disposed.
    ''' </summary>
    Public br As Brush
    ''' <summary>
    ''' Installed family names; delg_AddFonts does nothing while this is Nothing.
    ''' </summary>
    Public ffNames() As String
    ''' <summary>
    ''' Adds each listed Urdu font that ffNames contains, in the listed order, then appends all of
    ''' ffNames, so those fonts show twice; for example, 200 names that include 3 of them give 203
    ''' items. Array.IndexOf matches names exactly, including case.
    ''' </summary>
    Public Sub delg_AddFonts()
        Dim urdufonts() As String
        If Not ffNames Is Nothing Then
            urdufonts = New String() {"Naskh Unicode", "Jaben Unicode", "Jameel Noori Nastaleeq", "Jameel Unicode", _
                      "Nafees Naskh", "Nafees Pakistani Naskh", "Nafees Nastaleeq", "Tehreer", _
                      "UrduLink", "AlQalam Taj Nastaleeq"}
            For Each s As String In urdufonts
                If Array.IndexOf(ffNames, s) > -1 Then
                    fonts.Items.Add(s)
                End If
            Next

            fonts.Items.AddRange(ffNames)
        End If

    End Sub

    ''' <summary>
    ''' A delegate for a Sub with no arguments, matching delg_AddFonts.
    ''' </summary>
    Public delgAddFonts As AddFonts
    Public Delegate Sub AddFonts()

    ''' <summary>
    ''' Undo runs only when CanUndo allows it, and focus returns to the box so typing continues
    ''' after a toolbar click.
    ''' </summary>
    Public Sub Undo(ByVal richtextbox As Object)
        If richtextbox.CanUndo Then
            richtextbox.Undo()
        End If
        richtextbox.Focus()
    End Sub

    ''' <summary>
    ''' Same pattern as Undo, for Redo.
    ''' </summary>
    Public Sub Redo(ByVal richtextbox As Object)
        If richtextbox.Canredo Then
            richtextbox.redo()
        End If
        richtextbox.Focus()

    End Sub

    Public Sub Copy(ByVal rtb As Object)
        rtb.Copy()
        rtb.Focus()
    End Sub
    Public Sub Paste(ByVal rtb As Object)
        rtb.paste()
        rtb.Focus()
    End Sub
    ''' <summary>
    ''' Assigning "" to SelectedText removes the selection; with nothing selected, the text is
    ''' unchanged.
    ''' </summary>
    Public Sub Delete(ByVal rtb As Object)
        rtb.SelectedText = ""
        rtb.Focus()
    End Sub
    Public Sub Cut(ByVal rtb As Object)
        rtb.cut()
        rtb.Focus()
    End Sub

    Public Sub SelectAll(ByVal rtb As Object)
        rtb.SelectAll()
        rtb.Focus()
    End Sub

    ''' <summary>
    ''' SelectionIndent is in pixels, so each call moves the selected paragraphs 5 pixels left and
    ''' increse_indent moves them 5 pixels right.
    ''' </summary>
    Public Sub decrese_indent(ByVal rtb As Object)
        rtb.SelectionIndent = rtb.SelectionIndent - 5
        rtb.focus()
    End Sub
    Public Sub increse_indent(ByVal rtb As Object)
        rtb.SelectionIndent = rtb.SelectionIndent + 5
        rtb.focus()

    End Sub
    ''' <summary>
    ''' Toggles bullets on the selection, and the bullet button is set to match the new state.
    ''' </summary>
    Public Sub insert_bullets(ByVal rtb As Object)
        If rtb.SelectionBullet = False Then
            rtb.SelectionBullet = True
            If Not frmMain.btnbullet.Checked Then
                frmMain.btnbullet.Checked = True
            End If

        Else
            rtb.SelectionBullet = False
            If frmMain.btnbullet.Checked Then
                frmMain.btnbullet.Checked = False
            End If

        End If
    End Sub

    ''' <summary>
    ''' Drops all styles but keeps the family and size; as above, it does nothing when the selection
    ''' mixes fonts.
    ''' </summary>
    Public Sub normal_font(ByVal rtb As Object)
        Try
            If rtb.SelectionFont IsNot Nothing Then
                Dim oldfont As Font = rtb.SelectionFont
                Dim newfont As Drawing.FontStyle

                newfont = FontStyle.Regular

                rtb.SelectionFont = New Font(oldfont.FontFamily, oldfont.Size, newfont)
                rtb.focus()
            End If

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Raises the selection size by one point through Myformat, for example 12 to 13; if
    ''' SelectionFont is Nothing, the exception is discarded and nothing changes.
    ''' </summary>
    Public Sub increse_font_size(ByVal rtb As Object)
        Try
            Myformat.SelectionFontSize = rtb.SelectionFont.Size + 1
            rtb.focus()

        Catch ex As Exception

        End Try

    End Sub

    Public Sub decrese_font_size(ByVal rtb As Object)
        Try
            Myformat.SelectionFontSize = rtb.SelectionFont.Size - 1
            rtb.focus()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' SelectionCharOffset is in pixels and accumulates, so three calls raise the text by 3, and
    ''' subscript lowers it the same way.
    ''' </summary>
    Public Sub superscript(ByVal rtb As Object)
        rtb.SelectionCharOffset += 1
        rtb.Focus()
    End Sub
    Public Sub subscript(ByVal rtb As Object)
        rtb.SelectionCharOffset -= 1
        rtb.Focus()
    End Sub

    ''' <summary>
    ''' RichTextBox accepts zoom factors strictly between 1/64 and 64, so stepping stops once 63 is
    ''' reached; starting from 1, the factor stays a whole number.
    ''' </summary>
    Public Sub zoomin(ByVal rtb As Object)
        Try
            If Not rtb.ZoomFactor >= 63 Then
                rtb.ZoomFactor += 1

            End If
            rtb.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Steps down by 1 only while the factor is above 1, so steps from a whole number stop at 1.
    ''' </summary>
    Public Sub zoomout(ByVal rtb As Object)
        Try
            If rtb.ZoomFactor > 1 Then
                rtb.ZoomFactor -= 1
            End If

            rtb.Focus()
        Catch ex As Exception
        End Try

    End Sub

    Public Sub defultzoom(ByVal rtb As Object)
        Try
            rtb.ZoomFactor = 1

            rtb.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Each setter below applies one ExtendedRichTextBox underline style to the selection, and
    ''' None_underline removes it.
    ''' </summary>
    Public Sub normal_underline(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Normal
    End Sub
    Public Sub Double_underline(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Double
    End Sub
    Public Sub DoubleWave(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.DoubleWave
    End Sub
    Public Sub Dash(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Dash
    End Sub
    Public Sub Dotted(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Dotted
    End Sub
    Public Sub DashDot(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.DashDot
    End Sub
    Public Sub DashDotDot(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.DashDotDot
    End Sub

    Public Sub HeavyWave(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.HeavyWave
    End Sub
    Public Sub LongDash(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.LongDash
    End Sub
    Public Sub Thick(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.Thick
    End Sub

    Public Sub ThickDash(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.ThickDash
    End Sub

    Public Sub ThickDashDotDot(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.ThickDashDotDot
    End Sub

    Public Sub ThickLongDash(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.ThickLongDash
    End Sub

    Public Sub None_underline(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.None
    End Sub

    Public Sub ThickDotted(ByVal rtb As Object)
        rtb.SelectionUnderlineStyle = ExtendedRichTextBox.UnderlineStyle.ThickDotted
    End Sub

#Region "GoToLineAndColumn"
    Public Sub GoToLineAndColumn(ByVal RTB As RichTextBox, ByVal Line As Integer, ByVal Column As Integer)
        Dim i, Chars As Integer
        If Line > RTB.Lines.Length Then Exit Sub

        If Line > -1 Then
            Chars = 0
            For i = 0 To Line - 1
                Chars = Chars + RTB.Lines(i).Length + 1
            Next
            RTB.Focus()

            RTB.Select(Chars + Column, 0)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Builds a minimal RTF table as the function's result: one row definition gives NoOfCol right
    ''' cell edges at colCnt * (500 + TblWidth) twips, then each row adds NoOfCol cells. For
    ''' example, 2 columns, 1 row and width 1000 give
    ''' "{\rtf1\trowd\cellx1500\cellx3000\intbl\cell\cell\row}".
    ''' </summary>
    Public Function tablertf(ByVal NoOfCol As Integer, ByVal NoOfRow As Integer, ByVal TblWidth As Integer) As String
        Dim rowCnt, colCnt As Integer
        tablertf = "{\rtf1\trowd"
        'Create Columns
        For colCnt = 1 To NoOfCol
            tablertf &= "\cellx" & (colCnt * (500 + TblWidth)).ToString
        Next

        'create Rows
        For rowCnt = 1 To NoOfRow
            tablertf &= "\intbl"

            For colCnt = 1 To NoOfCol
                tablertf &= "\cell"

            Next
            tablertf &= "\row"
        Next
        tablertf &= "}"

    End Function

End Module
