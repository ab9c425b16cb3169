' Shared state and helpers for a multi-language text editor whose main form holds tabbed rich-text
' editors. Language selection goes through the set_* subs, which check one language button, update
' the status bar and call save_settings. save_settings packs the option buttons into a
' 21-character digit string that load_settings reads back by index, so both must keep the same
' positions. return_rtb and its siblings find the editor, panel or picture box inside the selected
' tab, and close_app, write_history, Download_RSS and Detect_AndChange_Language all work through
' it. Clipboard lookup, RSS import, number spelling and text cleanup are standalone helpers.
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports System.Xml
Imports System.Xml.XPath
Imports ExpTreeLib
Module GloalFun
#Region "PaneControl"
    Public ShortCutText() As String
    ''' <summary>
    ''' Chooses which half of a '|Translation|' tab return_rtb returns: True gives the editor in
    ''' Panel1, False the one in Panel2.
    ''' </summary>
    Public SelectedPanel As Boolean
    ''' <summary>
    ''' DisplayClipboardData forwards copied text only while this is True; before that, clipboard
    ''' changes are ignored.
    ''' </summary>
    Public loadComplete As Boolean
    Public caretPosition As Point

    ''' <summary>
    ''' Win32 edit-control message and scroll codes: 181 is EM_SCROLL, whose wParam takes
    ''' SB_LINEDOWN or SB_LINEUP to scroll by one line.
    ''' </summary>
    Public Const EM_SCROLL As Integer = 181
    Public Const SB_LINEDOWN As Integer = 1
    Public Const SB_LINEUP As Integer = 0
    ''' <summary>
    ''' Next window in the clipboard-viewer chain, as returned by SetClipboardViewer;
    ''' ChangeClipboardChain needs it to unhook this window from the chain.
    ''' </summary>
    Public nextClipboardViewer As IntPtr

    Public inpagefile As String
    Public BeAfpath As String = Application.StartupPath + "\startend.txt"
    ''' <summary>
    ''' The trailing backslash is required, because Delete_tmp_files appends bare file names to this
    ''' path.
    ''' </summary>
    Public tmpFilesPath As String = Application.StartupPath & "\tmp\"
#End Region
    ''' <summary>
    ''' Character lists that Detect_AndChange_Language tests, in a fixed order, against the last
    ''' character typed before the caret.
    ''' </summary>
    Public ChrUrdu As New List(Of String)
    Public ChrHindi As New List(Of String)
    Public ChrEnglish As New List(Of String)
    Public ChrArabic As New List(Of String)
    Public ChrSindhi As New List(Of String)
    Public ChrPashto As New List(Of String)

    ''' <summary>
    ''' Comma-separated character sets kept as single strings; Detect_AndChange_Language consults
    ''' only the Chr* lists above, never these strings directly.
    ''' </summary>
    Public Chren As String = "a,b,c,d,e,f,g,h,i,j,k,l,m,n,o,p,q,r,s,t,u,v,w,x,y,z,.?"
    Public Chrhi As String = "अ,आ,इ,ई,उ,ऊ,ए,ऐ,ओ,औ,अं,क,ख,ग,घ,ङ,च,छ,ज,झ,ञ,ट,ठ,ड,ढ,ण,त,थ,द,ध,न,प,फ,ब,भ,म,य,र,ल,व,श,ष,स,ह,क्ष,त्र,ज्ञ,ऋ,ॠ,ऑ,श्र,अः"
    Public Chrur As String = "ا,ب,پ,ت,ٹ,ث,ج,چ,ح,خ,د,ڈ,ذ,ر,ڑ,ز,ژ,س,ش,ص,ض,ط,ظ,ع,غ,ف,ق,ک,گ,ل,م,ن,و,ھ,ی,ے,ء,ئ,ہ,ؤ,۔,؟,۱,۲,۳,۴,۵,۶,۷,۸,۹,۰"
    Public Chrar As String = "ه,ك,ي,ة,ي ۙ,ؤ"
    Public Chrsi As String = "ڱ,چ,ڇڌ,ڏ,ءِ,ڦ,ڙ,ڊٻ,ڻ,۾,ڄ,ٻ,ڳ,ٿ,',؛,ڪ,ڀ,ڃ"
    Public ChrPa As String = "پ,ي,ګ,څ,ې,ټ,ړ ؑ,ښ,ڼ"

    Public keyboardspath As String = Application.StartupPath & "\Keyboards\"
    Public ShortCutTextPath As String = Application.StartupPath & "\Misc\ShortCutText.txt"
    Public EnableDictsPath As String = Application.StartupPath & "\Dict\Enabled\"
    Public DisableDictsPath As String = Application.StartupPath & "\Dict\Disabled\"
    Public SpellCheckPath As String = Application.StartupPath & "\SpellCheck\"
    ''' <summary>
    ''' One Hunspell instance built when the module initializes, from the Urdu .aff/.dic pair in the
    ''' SpellCheck folder, and shared by every caller.
    ''' </summary>
    Public urduspell As New NHunspell.Hunspell(Application.StartupPath & "\SpellCheck\Urdu.aff", Application.StartupPath & "\SpellCheck\Urdu.dic")

    Public typingduration As String = 1
    Public frmdictclose As Boolean = True
    Public GetUserFrmDictCloseCall As Boolean = False

    Public MyDictCollection As New ListBox
    Public frmdicttextfont As Font

    ''' <summary>
    ''' One word per line; set_urdu and Load_Urdulist read it into UrduWordsList and hand the array
    ''' to the autocomplete menu.
    ''' </summary>
    Public UrduWordsListPath As String = Application.StartupPath & "\WordsList\UrduWordsList.txt"
    ''' <summary>
    ''' Output of convert_to_urdu: cleared at the start of each call and left empty when the
    ''' selection is not a convertible number.
    ''' </summary>
    Public urduwords As String
    Public UrduWordsList() As String
#Region "Variables"
    Public m_StopTime As DateTime
    Public starttimer As Boolean
    Public m_clsMRU As New List(Of String)
#End Region
    ''' <summary>
    ''' Holds the copied text only while DisplayClipboardData runs; it is reset to an empty string
    ''' once the lookup is done.
    ''' </summary>
    Public ClipboardWord As String
    Public CurrentKeyboardBtn As Object
#Region "API"
    ''' <summary>
    ''' SendMessageA bound under a separate name, with both message parameters passed as IntPtr.
    ''' </summary>
    Public Declare Function SendMessageLines Lib "user32" Alias "SendMessageA" ( _
      ByVal hwnd As IntPtr, _
      ByVal wMsg As Integer, _
      ByVal wParam As IntPtr, _
      ByVal lParam As IntPtr) As Long

    ''' <summary>
    ''' Adds a window to the clipboard-viewer chain so it receives clipboard-change messages; the
    ''' return value is the next viewer in the chain.
    ''' </summary>
    <DllImport("User32.dll")> _
    Public Function SetClipboardViewer(ByVal hWndNewViewer As Integer) As Integer
    End Function

    <DllImport("User32.dll", CharSet:=CharSet.Auto)> _
    Public Function ChangeClipboardChain(ByVal hWndRemove As IntPtr, ByVal hWndNewNext As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto)> _
    Public Function SendMessage(ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    End Function

    ''' <summary>
    ''' Clipboard-change handler. It forwards copied text to the main form's dictionary lookup only
    ''' when the clipboard dictionary button is checked, loading is complete and this application is
    ''' not the foreground window, so copies made inside the editor itself do not trigger a lookup.
    ''' Text longer than 100 characters is ignored. Every exception, including a failure to read the
    ''' clipboard, is swallowed.
    ''' </summary>
    Public Sub DisplayClipboardData()
        Try
            Dim iData As IDataObject = New DataObject()
            iData = Clipboard.GetDataObject()

            ' Check for text.
            If iData.GetDataPresent(DataFormats.Text) Then
                If frmMain.btnclipboarddict.Checked = True Then
                    If loadComplete = True Then
                        If ProcessIsFocused(Process.GetCurrentProcess().ProcessName) = False Then
                            ClipboardWord = Clipboard.GetText()
                            If ClipboardWord.Length <= 100 Then
                                ' correct_word strips diacritics, punctuation and tabs, so the
                                ' dictionary receives a bare word.
                                ClipboardWord = correct_word(ClipboardWord)
                                frmMain.ClipboardDict(ClipboardWord)
                            End If
                        End If
                        ClipboardWord = ""
                    End If
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    <DllImport("user32.dll")> _
    Private Function GetForegroundWindow() As IntPtr
    End Function

    ''' <summary>
    ''' Returns True when the foreground window is the main window of any running process with the
    ''' given name. Callers pass the current process's name to learn whether the user is working in
    ''' this application. A Nothing or empty name throws ArgumentNullException, and a name with no
    ''' running processes yields False.
    ''' </summary>
    Public Function ProcessIsFocused( _
    ByVal processname As String) As Boolean
        If (processname Is Nothing OrElse _
            processname.Length = 0) Then

            Throw New System.ArgumentNullException("processname")

        End If

        Dim processes() As Process = _
            Process.GetProcessesByName(processname)

        Dim intPtr As IntPtr = GloalFun.GetForegroundWindow()
        For Each inst As Process In processes
            If (inst.MainWindowHandle.Equals(intPtr)) Then
                Return True
            End If
        Next

        Return False

    End Function
#End Region
    ''' <summary>
    ''' Normalizes a word for dictionary lookup. It deletes Arabic-script diacritics, Urdu and ASCII
    ''' punctuation, symbols and tab characters, then trims the outer whitespace. Inner spaces
    ''' survive, so 'کتاب، قلم!' becomes 'کتاب قلم'. The steps only remove characters, so the result
    ''' is never longer than the input. If a step throws, the partly cleaned word is returned.
    ''' </summary>
    Public Function correct_word(ByVal myword As String)
        Try
            myword = Replace(myword, "ُ", "")
            myword = Replace(myword, "ّ", "")
            myword = Replace(myword, "ْ", "")
            myword = Replace(myword, "ٰ", "")
            myword = Replace(myword, "َ", "")
            myword = Replace(myword, "ِ", "")
            myword = Replace(myword, "", "")
            myword = Replace(myword, "ً", "")
            myword = Replace(myword, "'", "")
            myword = Replace(myword, Chr(34), "")
            myword = Replace(myword, "ؑ", "")
            myword = Replace(myword, "؟", "")
            myword = Replace(myword, "٫", "")
            myword = Replace(myword, ",", "")
            myword = Replace(myword, "?", "")
            myword = Replace(myword, "/", "")
            myword = Replace(myword, "\", "")
            myword = Replace(myword, ":", "")
            myword = Replace(myword, ";", "")
            myword = Replace(myword, "-", "")
            myword = Replace(myword, "۔", "")
            myword = Replace(myword, ".", "")
            myword = Replace(myword, "،", "")
            myword = Replace(myword, "(", "")
            myword = Replace(myword, ")", "")

            myword = Replace(myword, "!", "")
            myword = Replace(myword, "@", "")
            myword = Replace(myword, "#", "")
            myword = Replace(myword, "$", "")
            myword = Replace(myword, "%", "")
            myword = Replace(myword, "^", "")
            myword = Replace(myword, "`", "")
            myword = Replace(myword, "~", "")
            myword = Replace(myword, "&", "")
            myword = Replace(myword, "*", "")
            myword = Replace(myword, "_", "")
            myword = Replace(myword, "=", "")
            myword = Replace(myword, "+", "")
            myword = Replace(myword, "[", "")
            myword = Replace(myword, "]", "")
            myword = Replace(myword, "{", "")
            myword = Replace(myword, "}", "")
            ' Chr(9) is the tab character; spaces are not removed, only trimmed from the ends on
            ' the next line.
            myword = Replace(myword, Chr(9), "")

            myword = myword.Trim()
            Return myword
        Catch ex As Exception
            Return myword
        End Try
    End Function
    ''' <summary>
    ''' Returns True when the text contains at least one ASCII letter A–Z in either case, so 'کتابx'
    ''' gives True and 'کتاب' gives False. For an empty or Nothing input neither branch returns, and
    ''' the result is Nothing rather than False.
    ''' </summary>
    Public Function check_eng(ByVal strword As String)
        If strword & "" = "" Then
        Else
            Dim oreg As Match = Regex.Match(strword, "([A-Za-z])", RegexOptions.IgnoreCase)
            If (oreg.Success = True) Then
                Return True
            Else

                Return False
            End If
        End If
    End Function
#Region "Language"
    ''' <summary>
    ''' Shared SAPI text-to-speech voice object, created once with the module.
    ''' </summary>
    Public vox As New SpeechLib.SpVoice
    Public RateOfSpeech As Integer = 1

#End Region
#Region "Write languages"
    ''' <summary>
    ''' Switches the editor to Arabic mode. Exactly one of the seven language buttons ends up
    ''' checked, the autocomplete popup flows right to left, the status bar shows the button's
    ''' caption, and the new state is persisted. The button states must be set before save_settings,
    ''' because it reads them to build the stored string. Errors are swallowed.
    ''' </summary>
    Public Sub set_arabic()
        Try

            frmMain.AutocompleteMenu1.RightToLeft = RightToLeft.Yes
            frmMain.btnarabic.Checked = True
            frmMain.btnSindhi.Checked = False
            frmMain.btnPashto.Checked = False
            frmMain.btnhindi.Checked = False
            frmMain.btnfarsi.Checked = False
            frmMain.btnlocal.Checked = False
            frmMain.btnurdu.Checked = False

            frmMain.LanguageStatusbarItem.Text = frmMain.btnarabic.Text
            save_settings()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as set_arabic for Urdu. In addition, it reloads the Urdu word list into the
    ''' autocomplete menu on each call when the file exists; a missing file leaves the current items
    ''' in place.
    ''' </summary>
    Public Sub set_urdu()
        Try

            frmMain.AutocompleteMenu1.RightToLeft = RightToLeft.Yes
            frmMain.btnarabic.Checked = False
            frmMain.btnSindhi.Checked = False
            frmMain.btnPashto.Checked = False
            frmMain.btnhindi.Checked = False
            frmMain.btnfarsi.Checked = False
            frmMain.btnlocal.Checked = False
            frmMain.btnurdu.Checked = True
            frmMain.LanguageStatusbarItem.Text = frmMain.btnurdu.Text

            save_settings()
            If IO.File.Exists(UrduWordsListPath) = True Then
                UrduWordsList = IO.File.ReadAllLines(UrduWordsListPath)
                frmMain.AutocompleteMenu1.SetAutocompleteItems(UrduWordsList)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Sindhi variant of set_arabic, with the autocomplete popup also right to left; save_settings
    ''' stores it as language code 3.
    ''' </summary>
    Public Sub set_shindi()
        Try

            frmMain.AutocompleteMenu1.RightToLeft = RightToLeft.Yes
            frmMain.btnarabic.Checked = False
            frmMain.btnSindhi.Checked = True
            frmMain.btnPashto.Checked = False
            frmMain.btnhindi.Checked = False
            frmMain.btnfarsi.Checked = False
            frmMain.btnlocal.Checked = False
            frmMain.btnurdu.Checked = False

            frmMain.LanguageStatusbarItem.Text = frmMain.btnSindhi.Text
            save_settings()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Pashto variant of set_arabic, right to left; save_settings stores it as language code 4.
    ''' </summary>
    Public Sub set_pashto()
        Try

            frmMain.AutocompleteMenu1.RightToLeft = RightToLeft.Yes
            frmMain.btnarabic.Checked = False
            frmMain.btnSindhi.Checked = False
            frmMain.btnPashto.Checked = True
            frmMain.btnhindi.Checked = False
            frmMain.btnfarsi.Checked = False
            frmMain.btnlocal.Checked = False
            frmMain.btnurdu.Checked = False

            frmMain.LanguageStatusbarItem.Text = frmMain.btnPashto.Text
            save_settings()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Hindi variant of set_arabic; Devanagari runs left to right, so the autocomplete popup is set
    ''' to RightToLeft.No.
    ''' </summary>
    Public Sub set_hindi()
        Try

            frmMain.AutocompleteMenu1.RightToLeft = RightToLeft.No
            frmMain.btnarabic.Checked = False
            frmMain.btnSindhi.Checked = False
            frmMain.btnPashto.Checked = False
            frmMain.btnhindi.Checked = True
            frmMain.btnfarsi.Checked = False
            frmMain.btnlocal.Checked = False
            frmMain.btnurdu.Checked = False

            frmMain.LanguageStatusbarItem.Text = frmMain.btnhindi.Text
            save_settings()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Persian variant, driven by btnfarsi; save_settings stores it as language code 5.
    ''' </summary>
    Public Sub set_persian()
        Try

            frmMain.AutocompleteMenu1.RightToLeft = RightToLeft.Yes
            frmMain.btnarabic.Checked = False
            frmMain.btnSindhi.Checked = False
            frmMain.btnPashto.Checked = False
            frmMain.btnhindi.Checked = False
            frmMain.btnfarsi.Checked = True
            frmMain.btnlocal.Checked = False
            frmMain.btnurdu.Checked = False


            frmMain.LanguageStatusbarItem.Text = frmMain.btnfarsi.Text
            save_settings()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Left-to-right mode with btnlocal checked; save_settings stores it as code 7, and
    ''' Detect_AndChange_Language switches here for characters found in ChrEnglish.
    ''' </summary>
    Public Sub set_languagelocal()
        Try

            frmMain.AutocompleteMenu1.RightToLeft = RightToLeft.No
            frmMain.btnarabic.Checked = False
            frmMain.btnSindhi.Checked = False
            frmMain.btnPashto.Checked = False
            frmMain.btnhindi.Checked = False
            frmMain.btnfarsi.Checked = False
            frmMain.btnlocal.Checked = True
            frmMain.btnurdu.Checked = False
            frmMain.LanguageStatusbarItem.Text = frmMain.btnlocal.Text

            save_settings()
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "Close Application"
    ''' <summary>
    ''' Walks every tab of the given strip and asks whether to save each modified editor. It records
    ''' caret positions in the history file, removes discarded tabs, then deletes temp files and
    ''' exits the application. tabstrip is late-bound, so it must expose Items, SelectedItem and
    ''' RemoveTab. Choosing Cancel on any prompt sets closeapp to False and returns at once, leaving
    ''' the remaining tabs open and the application running.
    ''' </summary>
    Public Sub close_app(ByVal tabstrip As Object)
        Try
            ' The tabs are copied into a separate list first, because RemoveTab changes
            ' tabstrip.Items while the loop runs; iterating the copy keeps removals from
            ' disturbing the enumeration.
            Dim tabstripitem As New List(Of FarsiLibrary.Win.FATabStripItem)

            For Each ti As FarsiLibrary.Win.FATabStripItem In tabstrip.Items
                tabstripitem.Add(ti)
            Next

            For Each ti As FarsiLibrary.Win.FATabStripItem In tabstripitem
                ' Selecting the tab is required, because return_rtb and write_history act on the
                ' selected item.
                tabstrip.SelectedItem = ti
                If tabstrip.SelectedItem.Title.StartsWith("|Translation|") Or tabstrip.SelectedItem.Title.StartsWith("|Image") Then
                    ' False makes return_rtb pick the editor in Panel2 of the split view.
                    SelectedPanel = False
                    Dim rtb As RichTextBox = return_rtb()
                    If rtb.Modified = True Then
                        Dim result As Integer = MessageBox.Show(tabstrip.SelectedItem.Title & " is not saved do you want to save it?", "Un Saved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                        If result = DialogResult.Yes Then
                            save_file(return_rtb(), tabstrip)
                            write_history()
                        ElseIf result = DialogResult.No Then
                            write_history()
                            tabstrip.RemoveTab(tabstrip.SelectedItem)
                            Continue For
                        ElseIf result = DialogResult.Cancel Then
                            ' Cancel abandons the whole shutdown; closeapp = False records that it
                            ' was abandoned.
                            closeapp = False
                            Exit Sub
                        End If
                    End If
                End If
                ' Only the tab's direct children are checked here, so editors nested inside a
                ' SplitContainer are handled only by the block above.
                For Each ctrl As Control In tabstrip.SelectedItem.Controls

                    If TypeOf (ctrl) Is ExtendedRichTextBox Then
                        Dim rtb As RichTextBox = ctrl
                        If rtb.Modified = True Then
                            Dim result As Integer = MessageBox.Show(frmMain.FATabS.SelectedItem.Title + " is not saved do you want to save it?", "Un Saved", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                            If result = DialogResult.Yes Then
                                save_file(return_rtb(), tabstrip)
                                write_history()
                            ElseIf result = DialogResult.No Then
                                write_history()
                                tabstrip.RemoveTab(tabstrip.SelectedItem)
                            ElseIf result = DialogResult.Cancel Then
                                closeapp = False
                                Exit Sub
                            End If
                        Else
                            ' The editor is unmodified, but its history is still written so the
                            ' caret position is remembered; the tab then closes without a prompt.
                            write_history()
                            tabstrip.RemoveTab(tabstrip.SelectedItem)
                        End If

                    End If
                Next
            Next

            ' Reached only when no prompt was cancelled.
            closeapp = True
            Delete_tmp_files()


            Application.Exit()
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub
#End Region
#Region "History"
    ''' <summary>
    ''' Stores the selected tab's caret position in history.txt, one 'path&lt;TAB&gt;position' line
    ''' per file, for example 'C:\notes\a.txt&lt;TAB&gt;152'. The tab's Tag must hold the file path
    ''' and that file must exist, so unsaved tabs are skipped. A line whose path matches
    ''' case-insensitively is overwritten in place and the whole file is rewritten in UTF-8;
    ''' otherwise a new line is appended.
    ''' </summary>
    Public Sub write_history()
        Try
            Dim pos As Integer = 0
            Dim found As Integer = 0
            Dim hispath As String = Application.StartupPath & "\history.txt"
            If IO.File.Exists(frmMain.FATabS.SelectedItem.Tag) Then
                If IO.File.Exists(hispath) = True Then
                    Dim strHistory() As String = IO.File.ReadAllLines(hispath)
                    For Each line As String In strHistory
                        pos = pos + 1
                        ' Matching on the path plus the tab keeps 'a.txt' from matching a line for
                        ' 'a.txt.bak'.
                        If LCase(line).StartsWith(LCase(frmMain.FATabS.SelectedItem.Tag) & vbTab) Then
                            found = pos
                            ' The line is rebuilt from the Tag's original casing and the editor's
                            ' current SelectionStart.
                            strHistory(pos - 1) = frmMain.FATabS.SelectedItem.Tag & vbTab & return_rtb.SelectionStart
                            IO.File.WriteAllLines(hispath, strHistory, System.Text.Encoding.UTF8)
                            Exit Sub
                        End If
                    Next
                End If
                If found = 0 Then
                    ' The leading newline starts a fresh line. On a new history file this leaves
                    ' an empty first line, which no path can match.
                    My.Computer.FileSystem.WriteAllText(hispath, vbNewLine & frmMain.FATabS.SelectedItem.Tag & vbTab & return_rtb.SelectionStart, True, System.Text.Encoding.UTF8)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region
#Region "Tabstrip"
    ''' <summary>
    ''' Finds the editor in the selected tab by the tab's title prefix. '|Translation|' tabs hold a
    ''' SplitContainer, and SelectedPanel chooses the editor in Panel1 or Panel2. '|Image|' tabs
    ''' keep the editor in Panel2, and other tabs hold it as a direct child. Returns Nothing when
    ''' there are no tabs or no editor is found. The result is untyped, so callers use it
    ''' late-bound, as in return_rtb.SelectionStart.
    ''' </summary>
    Public Function return_rtb()
        If frmMain.FATabS.Items.Count > 0 Then
            If frmMain.FATabS.SelectedItem.Title.StartsWith("|Translation|") = True Then
                For Each ctrl As Control In frmMain.FATabS.SelectedItem.Controls
                    If TypeOf (ctrl) Is SplitContainer Then
                        Dim sc As SplitContainer = ctrl
                        If SelectedPanel = True Then
                            For Each ctrl1 As Control In sc.Panel1.Controls
                                If TypeOf (ctrl1) Is ExtendedRichTextBox Then
                                    Dim rtb As Control = ctrl1
                                    Return rtb
                                End If
                            Next
                        Else
                            For Each ctrl1 As Control In sc.Panel2.Controls
                                If TypeOf (ctrl1) Is ExtendedRichTextBox Then
                                    Dim rtb As Control = ctrl1
                                    Return rtb
                                End If
                            Next
                        End If
                    End If
                Next
            ElseIf frmMain.FATabS.SelectedItem.Title.StartsWith("|Image|") = True Then
                For Each ctrl As Control In frmMain.FATabS.SelectedItem.Controls
                    If TypeOf (ctrl) Is SplitContainer Then
                        Dim sc As SplitContainer = ctrl
                        For Each ctrl1 As Control In sc.Panel2.Controls

                            If TypeOf (ctrl1) Is ExtendedRichTextBox Then
                                Dim rtb As Control = ctrl1
                                Return rtb
                            End If
                        Next
                    End If

                Next
            Else
                For Each ctrl As Control In frmMain.FATabS.SelectedItem.Controls
                    If TypeOf (ctrl) Is ExtendedRichTextBox Then
                        Dim rtb As Control = ctrl

                        Return rtb
                    End If

                Next
            End If
        End If
    End Function
    ''' <summary>
    ''' Reports whether the selected tab holds an ExtendedRichTextBox, either directly or inside a
    ''' panel of a SplitContainer, whatever the tab's title. With no tabs it returns False. When
    ''' tabs exist but no editor is found, the loop ends without a Return and the result is Nothing.
    ''' </summary>
    Public Function Check_rtb()
        If frmMain.FATabS.Items.Count > 0 Then
            For Each ctrl As Control In frmMain.FATabS.SelectedItem.Controls
                If TypeOf (ctrl) Is ExtendedRichTextBox Then
                    Return True
                ElseIf TypeOf (ctrl) Is SplitContainer Then
                    For Each ctrl1 As Control In ctrl.Controls
                        If TypeOf ctrl1 Is SplitterPanel Then
                            For Each ctrl2 As Control In ctrl1.Controls
                                If TypeOf ctrl2 Is ExtendedRichTextBox Then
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
    End Function

#End Region

#Region "Convert numbers to words"
    ''' <summary>
    ''' Spells a digit string one digit at a time in Urdu, each word followed by a space, and spells
    ''' the decimal point as its Urdu word. Digits are replaced before '.', and no replacement word
    ''' contains a digit or a dot, so nothing is replaced twice. Other characters pass through
    ''' unchanged.
    ''' </summary>
    Public Function convert_number_to_urduword(ByVal myNumber As String)
        myNumber = Replace(myNumber, "1", "ایک ")
        myNumber = Replace(myNumber, "2", "دو ")
        myNumber = Replace(myNumber, "3", "تین ")
        myNumber = Replace(myNumber, "4", "چار ")
        myNumber = Replace(myNumber, "5", "پانچ ")
        myNumber = Replace(myNumber, "6", "چھ ")
        myNumber = Replace(myNumber, "7", "سات ")
        myNumber = Replace(myNumber, "8", "آٹھ ")
        myNumber = Replace(myNumber, "9", "نو ")
        myNumber = Replace(myNumber, "0", "صفر ")
        myNumber = Replace(myNumber, ".", "اعشاریہ ")
        Return myNumber
    End Function
    ''' <summary>
    ''' English counterpart of convert_number_to_urduword. Tracing '2.05': '2' gives 'Two .05', then
    ''' '5' and '0' give 'Two .Zero Five ', then '.' gives 'Two Point Zero Five '. There is no place
    ''' value, so '10' reads 'One Zero '.
    ''' </summary>
    Public Function convert_number_to_englishword(ByVal myNumber As String)
        myNumber = Replace(myNumber, "1", "One ")
        myNumber = Replace(myNumber, "2", "Two ")
        myNumber = Replace(myNumber, "3", "Three ")
        myNumber = Replace(myNumber, "4", "Four ")
        myNumber = Replace(myNumber, "5", "Five ")
        myNumber = Replace(myNumber, "6", "Six ")
        myNumber = Replace(myNumber, "7", "Seven ")
        myNumber = Replace(myNumber, "8", "Eight ")
        myNumber = Replace(myNumber, "9", "Nine ")
        myNumber = Replace(myNumber, "0", "Zero ")
        myNumber = Replace(myNumber, ".", "Point ")
        Return myNumber
    End Function
    ''' <summary>
    ''' Converts the selected text of a late-bound editor to Urdu words in urduwords and shows
    ''' NumbersToWordsCMS on success. The integer part goes through Converter in Urdu style, and any
    ''' fractional part is spelled digit by digit. For '12.5', the dot is at position 3, restDot is
    ''' '12', NumberDot is ' .5' and num is 12, giving Converter's words for 12 followed by the
    ''' spelled ' .5'. A selection that is not numeric leaves urduwords empty.
    ''' </summary>
    Public Sub convert_to_urdu(ByVal rtb As Object)
        Dim number As String = rtb.SelectedText
        urduwords = ""
        If IsNumeric(number) Then
            Dim positiondot As Integer
            Try
                Dim restDot As String
                Dim NumberDot As String
                Dim num As Long
                ' InStr returns the 1-based position of the dot, or 0 when there is none, which If
                ' treats as False.
                If InStr(number, ".") Then
                    positiondot = InStr(number, ".")
                    restDot = number.Substring(0, positiondot - 1)
                    NumberDot = " " & number.Substring(positiondot - 1)
                    num = restDot
                End If
                ' Without a dot, num is still 0 here, so this length check passes and the whole
                ' selection becomes num on the next lines. A value outside the Long range throws
                ' there, and the Catch leaves urduwords empty.
                If num.ToString.Length <= 15 Then
                    If InStr(number, ".") = 0 Then
                        num = number
                    End If
                    Dim c As New Converter(num, Converter.ConvertStyle.Urdu)
                    ' When there was no dot, NumberDot is Nothing and the spelled fraction adds no
                    ' text.
                    urduwords = c.Convert() & convert_number_to_urduword(NumberDot)
                    frmMain.NumbersToWordsCMS.Visible = True
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

#End Region
#Region "Save Settings"
    ''' <summary>
    ''' Packs the option buttons into a 21-digit string stored in My.Settings.Setting, at the
    ''' positions load_settings reads. Index 4 is the language code: 1 Arabic, 2 Urdu, 3 Sindhi, 4
    ''' Pashto, 5 Persian, 6 Hindi, 7 local, and 2 when none is checked. The other used indices are
    ''' 5 clipboard dictionary, 9 shortcut text, 12 Urdu spell check, 13 autocomplete, 16 startup,
    ''' 18 mouse-click dictionary, 19 language detection and 20 basket. Every other position is 0,
    ''' including the three reserved variables, which are never assigned.
    ''' </summary>
    Public Sub save_settings()
        Try
            Dim shortcuttext As Integer
            Dim language As Integer
            Dim clipboarddict As Integer
            Dim urduspellcheck As Integer
            Dim autocomplete As Integer
            Dim startup As Integer
            Dim mouseclickdict As Integer
            Dim detectlang As Integer
            Dim basket As Integer
            Dim reserved6 As Integer
            Dim reserved7 As Integer
            Dim reserved8 As Integer

            If frmMain.btnShortCutText.Checked = True Then
                shortcuttext = 1
            Else
                shortcuttext = 0
            End If
            If frmMain.btnarabic.Checked = True Then
                language = 1
            ElseIf frmMain.btnurdu.Checked = True Then
                language = 2
            ElseIf frmMain.btnSindhi.Checked = True Then
                language = 3
            ElseIf frmMain.btnPashto.Checked = True Then
                language = 4
            ElseIf frmMain.btnfarsi.Checked = True Then
                language = 5
            ElseIf frmMain.btnhindi.Checked = True Then
                language = 6
            ElseIf frmMain.btnlocal.Checked = True Then
                language = 7
            Else
                language = 2
            End If
            If frmMain.btnclipboarddict.Checked = True Then
                clipboarddict = 1
            Else
                clipboarddict = 0
            End If
            If frmMain.btnurduspell.Checked = True Then
                urduspellcheck = 1
            Else
                urduspellcheck = 0
            End If
            If frmMain.btnautocomplete.Checked = True Then
                autocomplete = 1
            Else
                autocomplete = 0
            End If
            If frmMain.btnstartup.Checked = True Then
                startup = 1
            Else
                startup = 0
            End If
            If frmMain.btnmouseclickdict.Checked = True Then
                mouseclickdict = 1
            Else
                mouseclickdict = 0
            End If
            If frmMain.chboxdetectlangchange.Checked = True Then
                detectlang = 1
            Else
                detectlang = 0
            End If
            If frmMain.btnbasket.Checked = True Then
                basket = 1
            Else
                basket = 0
            End If

            ' Each Integer is concatenated as one digit. Urdu with only the clipboard dictionary
            ' on yields '000021' followed by fifteen zeros.
            Dim setting As String = 0 & 0 & 0 & 0 & language & clipboarddict & reserved6 & reserved7 & reserved8 & shortcuttext & 0 & 0 & urduspellcheck & autocomplete & 0 & 0 & startup & 0 & mouseclickdict & detectlang & basket
            My.Settings.Setting = setting
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' KeyPress hook that rewrites the typed character through the mapping table of the checked
    ''' language before the editor inserts it. The checks are independent, but the set_* subs keep
    ''' just one button checked, so at most one mapping runs per key. AscW keeps only the first
    ''' character of the mapped value, so each key yields exactly one character.
    ''' </summary>
    Public Sub write_urdu(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' Backspace, Enter, Tab and the other control keys pass through unchanged. With btnlocal
            ' checked, no mapping applies and keys are typed as pressed.
            If Not Char.IsControl(e.KeyChar) Then
                If frmMain.btnurdu.Checked = True Then
                    e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
                End If
                If frmMain.btnPashto.Checked = True Then
                    e.KeyChar = ChrW(AscW(Ascii2pashto.AsciiToPashto(AscW(e.KeyChar))))
                End If
                If frmMain.btnarabic.Checked = True Then
                    e.KeyChar = ChrW(AscW(Ascii2Arabic.AsciiToArabic(AscW(e.KeyChar))))
                End If
                If frmMain.btnSindhi.Checked = True Then
                    e.KeyChar = ChrW(AscW(Ascii2Sindhi.AsciiToSindhi(AscW(e.KeyChar))))
                End If
                If frmMain.btnfarsi.Checked = True Then
                    e.KeyChar = ChrW(AscW(Ascci2Persian.AsciiToPersian(AscW(e.KeyChar))))
                End If
                If frmMain.btnhindi.Checked = True Then
                    e.KeyChar = ChrW(AscW(Asciitohindi.Ascii2Hindi(AscW(e.KeyChar))))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Switches the status strip and three context menus to the ToolStripManager renderer, then
    ''' persists the settings.
    ''' </summary>
    Public Sub render_controls()
        frmMain.StatusStrip1.RenderMode = ToolStripRenderMode.ManagerRenderMode
        frmMain.EeditorCMS.RenderMode = ToolStripRenderMode.ManagerRenderMode
        frmMain.ctxTray.RenderMode = ToolStripRenderMode.ManagerRenderMode
        frmMain.TabCMS.RenderMode = ToolStripRenderMode.ManagerRenderMode
        save_settings()
    End Sub
#Region "get rss feeds"
    ''' <summary>
    ''' Appends a feed's item titles to a late-bound editor under a '_____ title _____' heading. The
    ''' titles are numbered from 1, with a blank line after each. If the URL cannot be loaded or
    ''' parsed, only the heading is left and the method returns. Line breaks and form feeds
    ''' (Chr(12)) inside a title are removed, so each entry stays on one numbered line.
    ''' </summary>
    Public Sub get_rss(ByVal url As String, ByVal rtb As Object, ByVal title As String)
        Try
            rtb.AppendText(vbCrLf & vbCrLf & "_____ " + title + " _____" & vbCrLf)
            Dim i As Integer = 1
            Dim uri As String = url
            Dim current_position As Integer = rtb.SelectionStart
            frmMain.Cursor = Cursors.WaitCursor
            Dim doc As New XmlDocument
            ' With no resolver, DTDs and external entities referenced by the feed are not fetched.
            doc.XmlResolver = Nothing
            Try
                doc.Load(uri)
                frmMain.Cursor = Cursors.Default

            Catch ex As Exception
                frmMain.Cursor = Cursors.Default
                Exit Sub
            End Try

            Dim navigator As XPathNavigator = doc.CreateNavigator
            Try
                ' Only the RSS layout rss/channel/item matches; an Atom feed, whose root element
                ' is feed, loads but selects nothing and leaves just the heading.
                For Each node As XPathNavigator In navigator.Select("/rss/channel/item/title")
                    Dim nodeValue1 As String = node.Value.Trim()
                    nodeValue1 = nodeValue1.Replace(vbCrLf, "")

                    nodeValue1 = nodeValue1.Replace(vbLf, "")
                    nodeValue1 = nodeValue1.Replace(vbCr, "")
                    nodeValue1 = nodeValue1.Replace(Chr(12), "")
                    nodeValue1 = nodeValue1.Replace(Environment.NewLine, "")
                    rtb.AppendText(i & ": " & nodeValue1 & vbCrLf & vbCrLf)

                    i += 1
                Next
                Dim j As Integer = 0
                For Each node As XPathNavigator In navigator.Select("/rss/channel/item/link")
                    Dim nodeValue2 As String = node.Value.Trim()

                    nodeValue2 = nodeValue2.Replace(vbCrLf, "")
                    nodeValue2 = nodeValue2.Replace(vbLf, "")
                    nodeValue2 = nodeValue2.Replace(vbCr, "")
                    nodeValue2 = nodeValue2.Replace(Chr(12), "")
                    nodeValue2 = nodeValue2.Replace(Environment.NewLine, "")
                    j += 1
                Next
                ' Restores SelectionStart to the value recorded right after the heading was
                ' appended.
                rtb.SelectionStart = current_position
            Catch ex As Exception
            End Try
            frmMain.Cursor = Cursors.Default
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Click handler for feed menu items: sender.Tag holds the feed URL and sender.Text its
    ''' caption. When the current editor has unsaved changes, a new tab is opened first. return_rtb
    ''' is evaluated after New_TAB, so the feed goes to whichever editor is then selected.
    ''' </summary>
    Public Sub Download_RSS(ByVal sender As Object, ByVal e As EventArgs)
        Try

            If return_rtb.modified = True Then
                frmMain.New_TAB()
                get_rss(sender.tag, return_rtb, sender.text)
            Else
                get_rss(sender.tag, return_rtb, sender.text)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region

#Region "Load Settings"
    ''' <summary>
    ''' Click handler for the language menu items built in load_settings. The item's Tag is the XML
    ''' file's path, which is applied, saved as AppLanguage, and then the item is marked checked.
    ''' </summary>
    Private Sub Language_Select(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Change_language(sender.tag)
            My.Settings.AppLanguage = sender.tag
            My.Settings.Save()
            sender.checked = True
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the UI from My.Settings.Setting, reading the same character positions save_settings
    ''' writes, so the stored string must be at least 21 characters long. First it builds one menu
    ''' item for each .xml file in the Languages folder. Each item is captioned with the file name
    ''' minus its 4-character extension and tagged with the full path.
    ''' </summary>
    Public Sub load_settings()
        ' The string is captured before any set_* call. Those subs run save_settings, which
        ' overwrites Setting from the buttons' current states, so every later check must read sp
        ' and not the setting.
        Dim sp() As Char = My.Settings.Setting
        If IO.Directory.Exists(Application.StartupPath & "\Languages") Then
            Dim directorydir As New IO.DirectoryInfo(Application.StartupPath & "\Languages")
            For Each tfile As IO.FileInfo In directorydir.GetFiles
                If LCase(tfile.Name).EndsWith(LCase(".xml")) Then
                    Dim languageitem As New ToolStripMenuItem
                    languageitem.Text = tfile.Name.Substring(0, tfile.Name.Length - 4)
                    languageitem.Tag = Application.StartupPath & "\Languages\" & tfile.Name
                    AddHandler languageitem.Click, AddressOf Language_Select
                End If
            Next
        End If
        frmMain.Langswitchercbo.SelectedIndex = My.Settings.LanguageSwitcher
        ' Language code at index 4; any value other than 1–7 falls back to Urdu.
        If sp(4).ToString() = "1" Then
            set_arabic()
        ElseIf sp(4).ToString() = "2" Then
            set_urdu()
        ElseIf sp(4).ToString() = "3" Then
            set_shindi()
        ElseIf sp(4).ToString() = "4" Then
            set_pashto()
        ElseIf sp(4).ToString() = "5" Then
            set_persian()
        ElseIf sp(4).ToString() = "6" Then
            set_hindi()
        ElseIf sp(4).ToString() = "7" Then
            set_languagelocal()
        Else
            set_urdu()
        End If
        If sp(5).ToString() = "1" Then
            frmMain.btnclipboarddict.Checked = True
        Else
            frmMain.btnclipboarddict.Checked = False
        End If
        If Val(sp(9)) = "1" Then
            frmMain.btnShortCutText.Checked = True
        Else
            frmMain.btnShortCutText.Checked = False
        End If
        If sp(12).ToString() = "1" Then
            frmMain.btnurduspell.Checked = True
        Else
            frmMain.btnurduspell.Checked = False
        End If
        If sp(13).ToString() = "1" Then
            frmMain.btnautocomplete.Checked = True
        Else
            frmMain.btnautocomplete.Checked = False
        End If
        If sp(16).ToString() = "1" Then
            frmMain.btnstartup.Checked = True
        Else
            frmMain.btnstartup.Checked = False
        End If
        ' Indices 18 and 19 treat any character other than '0' as on, whereas the earlier checks
        ' require '1'.
        If sp(18).ToString() = "0" Then
            frmMain.btnmouseclickdict.Checked = False
        Else
            frmMain.btnmouseclickdict.Checked = True
        End If
        If sp(19).ToString() = "0" Then
            frmMain.chboxdetectlangchange.Checked = False
        Else
            frmMain.chboxdetectlangchange.Checked = True
        End If
        ' The basket option is restored by clicking the button, so its Click handler runs instead
        ' of only Checked being set. Index 20 is the last position, so Exit Sub here only skips
        ' that click.
        If sp(20).ToString() = "0" Then
            Exit Sub
        Else
            frmMain.btnbasket.PerformClick()
        End If
    End Sub

#End Region

#Region "File Association"

    ''' <summary>
    ''' Registers a file type under HKEY_CLASSES_ROOT. The extension key's default value names
    ''' mainKey, and mainKey's default value is the description. Its shell\open\command runs appPath
    ''' with the file as a quoted '%l' argument, which the shell fills with the file's path.
    ''' DefaultIcon stores iconPath as an expandable string, so environment variables in it are
    ''' resolved. CreateSubKey opens keys that already exist, so rerunning overwrites the values.
    ''' </summary>
    Public Sub AssociateFile(ByVal mainKey As String, ByVal ext As String, ByVal iconPath As String, ByVal fileDescription As String, ByVal appPath As String)
        My.Computer.Registry.ClassesRoot.CreateSubKey(ext).SetValue("", mainKey, Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.ClassesRoot.CreateSubKey(mainKey).SetValue("", fileDescription, Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.ClassesRoot.CreateSubKey(mainKey & "\shell\open\command").SetValue("", appPath + " " + Chr(34) + "%l" + Chr(34) + " ", Microsoft.Win32.RegistryValueKind.String)
        My.Computer.Registry.ClassesRoot.CreateSubKey(mainKey & "\DefaultIcon").SetValue("", iconPath, Microsoft.Win32.RegistryValueKind.ExpandString)
    End Sub
#End Region

#Region "Check if font exist"
    ''' <summary>
    ''' Tests whether a font family is installed. GDI+ substitutes a fallback family when the name
    ''' is unknown, so the created font's Name then differs from the requested one. The comparison
    ''' is an exact, case-sensitive string match, and the Using block disposes the font after the
    ''' check.
    ''' </summary>
    Public Function font_exist(ByVal fontname As String)
        Dim f_size As Single = 12
        Using fe As New Font(fontname, f_size, FontStyle.Regular, GraphicsUnit.Pixel)
            If fe.Name = fontname Then
                Return True
            Else
                Return False
            End If
        End Using
    End Function
#End Region
#Region "Create Shortcut"
    ''' <summary>
    ''' Creates '&lt;AssemblyName&gt;.lnk' in the folder TargetPath through the Windows Script Host
    ''' COM object. The shortcut points at this application's executable in the startup folder and
    ''' uses fav.ico there as its icon.
    ''' </summary>
    Public Function Creat_Shortcut(ByVal TargetPath As String)
        Dim sh As New IWshRuntimeLibrary.WshShell

        Dim sc As IWshRuntimeLibrary.IWshShortcut
        sc = DirectCast(sh.CreateShortcut(TargetPath & "\" & My.Application.Info.AssemblyName & ".lnk"), IWshRuntimeLibrary.IWshShortcut)
        sc.TargetPath = Application.StartupPath & "\" & My.Application.Info.AssemblyName & ".exe"
        sc.IconLocation = Application.StartupPath & "\fav.ico"
        sc.Save()
    End Function
#End Region
    ''' <summary>
    ''' Returns the first Panel found three levels down in the selected tab (SplitContainer, then
    ''' SplitterPanel, then Panel), or Nothing when there is none.
    ''' </summary>
    Public Function return_panel()
        If frmMain.FATabS.Items.Count > 0 Then
            For Each ctrl As Control In frmMain.FATabS.SelectedItem.Controls
                If TypeOf (ctrl) Is SplitContainer Then
                    For Each ctrl1 As Control In ctrl.Controls
                        If TypeOf (ctrl1) Is SplitterPanel Then
                            For Each ctrl2 As Control In ctrl1.Controls
                                If TypeOf (ctrl2) Is Panel Then
                                    Dim rtb As Control = ctrl2
                                    Return rtb
                                End If
                            Next
                        End If
                    Next
                End If
            Next
        End If

    End Function
    ''' <summary>
    ''' Same walk as return_panel one level deeper: returns the first PictureBox held by such a
    ''' Panel, or Nothing.
    ''' </summary>
    Public Function return_pb()
        If frmMain.FATabS.Items.Count > 0 Then
            For Each ctrl As Control In frmMain.FATabS.SelectedItem.Controls
                If TypeOf (ctrl) Is SplitContainer Then
                    For Each ctrl1 As Control In ctrl.Controls
                        If TypeOf (ctrl1) Is SplitterPanel Then
                            For Each ctrl2 As Control In ctrl1.Controls
                                If TypeOf (ctrl2) Is Panel Then
                                    For Each ctrl3 As Control In ctrl2.Controls
                                        If TypeOf (ctrl3) Is PictureBox Then
                                            Dim rtb As Control = ctrl3
                                            Return rtb
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    Next
                End If
            Next
        End If
    End Function
#Region "Open Image"
    ''' <summary>
    ''' Lets the user pick a bitmap, GIF, JPEG or TIFF file and loads it into pb. LoadAsync returns
    ''' before the image is loaded, so load errors surface through the PictureBox's LoadCompleted
    ''' event rather than this Catch, which only covers the dialog and path handling.
    ''' </summary>
    Public Sub open_image_TA(ByVal pb As PictureBox)
        Try
            Dim FD As New OpenFileDialog
            FD.Filter = "Bitmaps (*.bmp), GIFs (*.gif), JPEGs (*.jpg), Tif (*.tif)|*.bmp;*.gif;*.jpg;*.tif|Bitmaps (*.bmp)|*.bmp|GIFs (*.gif)|*.gif|JPEGs (*.jpg)|*.jpg|Tif (*.tif)|*.tif"
            FD.FilterIndex = 1
            If FD.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim FN As String = FD.FileName
                If FN <> "" Then
                    Dim position As Integer = InStrRev(FN, "\")
                    Dim path As String = FN.Substring(0, position)
                    Dim filename As String = Replace(FN, path, "")

                    pb.LoadAsync(FN)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

#End Region
#Region "Change language"
    ''' <summary>
    ''' Reads a UI-language XML file node by node. An 'rtl' element whose 'vl' attribute is 1 makes
    ''' the main form right to left; any other value makes it left to right.
    ''' </summary>
    Public Sub Change_language(ByVal filepath As String)
        Try
            Dim xmlread As XmlReader = Xml.XmlReader.Create(filepath)
            Using (xmlread)
                While xmlread.Read
                    If xmlread.IsStartElement Then
                        If xmlread.Name = "rtl" Then
                            Dim feedText As String = xmlread("vl")
                            If feedText = 1 Then
                                frmMain.RightToLeft = RightToLeft.Yes
                            Else
                                frmMain.RightToLeft = RightToLeft.No
                            End If
                        End If
                        If xmlread.Name = "Item" Then
                            Dim feedText As String = xmlread("number")
                            If xmlread.Read Then
                                Dim entry As String = xmlread.Value.Trim
                            End If
                        End If
                    End If
                End While
            End Using


        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region "Detect language and change"
    ''' <summary>
    ''' Runs only when detection is enabled and the active keyboard layout's culture name contains
    ''' 'en-', such as en-US. It looks at the last non-space character before the caret and switches
    ''' to the language whose list contains it. The lists are tested in the order Urdu, Hindi,
    ''' English, Arabic, Sindhi, Pashto, and the first hit wins. A switch happens only when that
    ''' language is not already checked, so settings are not re-saved and the Urdu word list is not
    ''' reloaded on every key.
    ''' </summary>
    Public Sub Detect_AndChange_Language(ByVal rtb As Object)
        If frmMain.chboxdetectlangchange.Checked = True Then
            If InputLanguage.CurrentInputLanguage.Culture.Name.Contains("en-") Then
                If rtb.Text.Length > 0 Then
                    Dim charpressed As String = return_rtb.Text.Substring(0, rtb.SelectionStart)
                    charpressed = charpressed.Trim
                    If (charpressed.Length <> 0) Then
                        ' Keeps just the final character: text 'ab ' with the caret at 3 trims to
                        ' 'ab' and takes 'b'.
                        charpressed = charpressed.Substring(charpressed.Length - 1)
                    Else
                        ' When the caret is at the start or only spaces precede it, the first
                        ' character of the text is used instead.
                        charpressed = rtb.Text.Substring(0, 1)
                    End If
                    If charpressed <> Nothing Then
                        If ChrUrdu.Contains(charpressed) Then
                            If frmMain.btnurdu.Checked = False Then
                                set_urdu()
                            End If
                        ElseIf ChrHindi.Contains(charpressed) Then
                            If frmMain.btnhindi.Checked = False Then
                                set_hindi()
                            End If
                        ElseIf ChrEnglish.Contains(charpressed) Then
                            If frmMain.btnlocal.Checked = False Then
                                set_languagelocal()
                            End If
                        ElseIf ChrArabic.Contains(charpressed) Then
                            If frmMain.btnarabic.Checked = False Then
                                set_arabic()
                            End If
                        ElseIf ChrSindhi.Contains(charpressed) Then
                            If frmMain.btnSindhi.Checked = False Then
                                set_shindi()
                            End If
                        ElseIf ChrPashto.Contains(charpressed) Then
                            If frmMain.btnPashto.Checked = False Then
                                set_pashto()
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Removes the nine characters Windows does not allow in file names: double quote, ?, &lt;,
    ''' &gt;, /, \, *, | and :. Every other character passes through.
    ''' </summary>
    Public Function replace_Special_chrac(ByVal str As String)
        str = Replace(str, Chr(34), "")
        str = Replace(str, "?", "")
        str = Replace(str, "<", "")
        str = Replace(str, ">", "")
        str = Replace(str, "/", "")
        str = Replace(str, "\", "")
        str = Replace(str, "*", "")
        str = Replace(str, "|", "")
        str = Replace(str, ":", "")
        Return str
    End Function
    ''' <summary>
    ''' Removes the ASCII digits 0–9 only; other digit forms, such as the Urdu digits listed in
    ''' Chrur, are kept.
    ''' </summary>
    Public Function replace_Numbers(ByVal str As String)
        str = Replace(str, "1", "")
        str = Replace(str, "2", "")
        str = Replace(str, "3", "")
        str = Replace(str, "4", "")
        str = Replace(str, "5", "")
        str = Replace(str, "6", "")
        str = Replace(str, "7", "")
        str = Replace(str, "8", "")
        str = Replace(str, "9", "")
        str = Replace(str, "0", "")
        Return str
    End Function
#Region "Load URdu list"

    ''' <summary>
    ''' Fills the autocomplete menu once, acting only while the menu has no items. It applies the
    ''' stored minimum fragment length and popup interval before loading the word list. If the file
    ''' is missing, an error is shown and the menu receives whatever UrduWordsList already holds.
    ''' </summary>
    Public Sub Load_Urdulist()
        If frmMain.AutocompleteMenu1.Items.Length = 0 Then
            frmMain.AutocompleteMenu1.MinFragmentLength = My.Settings.AutoCompleteLength
            frmMain.AutocompleteMenu1.AppearInterval = My.Settings.AutoCompleteInterval
            If IO.File.Exists(UrduWordsListPath) = True Then
                UrduWordsList = IO.File.ReadAllLines(UrduWordsListPath)
            Else
                MsgBox("Urdu Words List Not Found (\WordsList\UrduWordsList.txt)", MsgBoxStyle.Critical, "Error")
            End If
            frmMain.AutocompleteMenu1.SetAutocompleteItems(UrduWordsList)
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Deletes every file directly inside tmpFilesPath and leaves subfolders alone. The Try
    ''' encloses the whole loop, so a missing folder or the first file that cannot be deleted ends
    ''' the cleanup silently and leaves the remaining files.
    ''' </summary>
    Public Sub Delete_tmp_files()
        Try
            Dim dir As IO.DirectoryInfo = New IO.DirectoryInfo(tmpFilesPath)
            For Each dirfile As IO.FileInfo In dir.GetFiles()
                Kill(tmpFilesPath & dirfile.Name)
            Next

        Catch ex As Exception
        End Try
    End Sub

#Region "--Remove Double Spaces--"
    ''' <summary>
    ''' Collapses each run of spaces to one space. A single Replace pass only shortens a run, so the
    ''' loop repeats until no pair remains: five spaces become three, then two, then one. Tabs and
    ''' other whitespace are untouched. A Nothing input makes IndexOf throw, and the Catch returns
    ''' Nothing.
    ''' </summary>
    Public Function remove_double_spaces(ByVal myString As String)
        Try
            While myString.IndexOf("  ") <> -1
                myString = myString.Replace("  ", " ")
            End While
            Return myString
        Catch ex As Exception
            Return myString
        End Try
    End Function
#End Region
End Module
