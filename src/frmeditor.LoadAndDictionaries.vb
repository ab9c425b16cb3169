' Saves the recently used file list to a text file on close and reloads it on the next load. It
' also looks words up in tab-separated dictionary lines held in UrduDicWord and EngDicWord. The
' lookups either fill context-menu dropdowns (getUrdu, getEnglish) or build one tab per match in
' frmdict (ClipboardUrdu2, ClipboardEnglish2). Each lookup first calls its load routine, and the
' tab builders clear old tabs before adding new ones. Separate helpers find the
' ExtendedRichTextBox in the selected FATabS tab and switch the local language when a non-English
' keyboard layout becomes active.
Imports System.Media
Imports FarsiLibrary
Imports AutocompleteMenuNS
Imports System.Resources
Imports System.Linq
Imports System.ComponentModel

Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

#Region " Form Method "

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        ' Lines that are empty, name a file that no longer exists, or repeat an earlier entry are
        ' skipped, so the list only holds distinct existing paths.
        If System.IO.File.Exists(MRUPath) Then
            'set MRU List
            Dim mrulist As String() = System.IO.File.ReadAllLines(MRUPath)
            For Each file As String In mrulist
                If Not String.IsNullOrEmpty(file) Then
                    If System.IO.File.Exists(file) Then
                        If Not m_clsMRU.Contains(file) Then
                            m_clsMRU.Add(file)
                        End If
                    End If
                End If
            Next
        End If

        ' UpdateMRU is called only when at least one path survived the filtering.
        If m_clsMRU.Count > 0 Then
            UpdateMRU()
        End If

    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)

        MyBase.OnFormClosing(e)
        ' The file is deleted and then rebuilt line by line with AppendAllText, which creates it
        ' on the first append. If m_clsMRU is empty, nothing is appended and no file remains.
        If System.IO.File.Exists(MRUPath) Then
            System.IO.File.Delete(MRUPath)
        End If

        For Each file As String In m_clsMRU
            System.IO.File.AppendAllText(MRUPath, file + vbNewLine)
        Next

    End Sub

    ''' <summary>
    ''' Each dictionary line is the search word, a tab, then up to six tab-separated fields. Field 1
    ''' is the pronunciation; fields 2 and 3 are joined into the information item; fields 4, 5 and 6
    ''' are comma lists for synonyms, English meanings and compounds. Matching ignores case, and
    ''' every matching line adds to the same menus.
    ''' </summary>
    Sub getUrdu(ByVal StrSearch As String)
        ' v and w keep the values from the last matching line, because later matches overwrite
        ' them.
        Dim v As String = Nothing
        Dim w As String = Nothing
        Try
            load_urdu_dict()
            For Each wor As String In UrduDicWord

                If LCase(wor).StartsWith(LCase(StrSearch & vbTab)) Then

                    ' Only the first occurrence of the key and its tab is removed, so field text
                    ' that happens to contain the same word stays intact.
                    wor = Replace(wor, StrSearch & vbTab, "", Count:=1)
                    ' A space right after a tab is dropped so fields do not start with a blank.
                    Dim abc As String = Replace(wor, vbTab & " ", vbTab)
                    Dim s() As String = abc.Split(vbTab)
                    Dim c As Integer = 1

                    For Each word As String In s

                        ' c counts fields from 1. Fields past the sixth are read but ignored.
                        If c = 1 Then

                            If word <> Nothing Then
                                Dim pronounce As String
                                pronounce = word
                                tsmpronounce_.DropDownItems.Add(pronounce)
                            End If

                        End If


                        If c = 2 Then
                            v = word

                        End If

                        If c = 3 Then
                            w = word

                        End If

                        If c = 4 Then ''mutradifat

                            If word <> Nothing Then

                                ' A trailing comma is appended and ", " is collapsed to ",". For
                                ' example, "a, b" becomes "a,b," and splits into "a", "b" and "",
                                ' and the empty last piece is filtered out below.
                                Dim Newword As String = Replace(word & ",", ", ", ",")
                                Dim words() As String = Newword.Split(",")

                                For Each m_word As String In words

                                    ' Items longer than 100 characters are cut to 100 and given
                                    ' "...", so the dropdown stays narrow.
                                    If m_word.Length > 100 Then
                                        m_word = m_word.Substring(0, 100) & "..."
                                    End If
                                    If m_word <> " " And m_word <> "" Then
                                        Dim wordcount As Integer

                                        If m_word.Length > 100 Then
                                            m_word = m_word.Substring(0, 100) & "..."
                                        End If
                                        wordcount = tsmmutradifat_.DropDownItems.Count
                                        ' The count text acts as a cap. With
                                        ' TSMutradifatcount.Text "5", items are added until the
                                        ' dropdown holds 5, and then the comparison stops further
                                        ' adds. If the text is not an integer string, it never
                                        ' matches, and every item is added.
                                        If wordcount.ToString <> TSMutradifatcount.Text Then tsmmutradifat_.DropDownItems.Add(m_word)
                                    End If

                                Next
                            End If
                        End If


                        If c = 5 Then ''انگریزی

                            If word <> Nothing Then

                                Dim Newword As String = Replace(word & ",", ", ", ",")
                                Dim words() As String = Newword.Split(",")

                                For Each m_word As String In words

                                    If m_word.Length > 100 Then
                                        m_word = m_word.Substring(0, 100) & "..."
                                    End If
                                    If m_word <> " " And m_word <> "" Then
                                        Dim wordcount As Integer
                                        wordcount = tsmenglish_.DropDownItems.Count
                                        ' The English list is capped the same way, by the
                                        ' TSEnglishcount text.
                                        If wordcount.ToString <> TSEnglishcount.Text Then tsmenglish_.DropDownItems.Add(m_word)
                                    End If

                                Next
                            End If
                        End If

                        If c = 6 Then 'مرکبات 

                            If word <> Nothing Then
                                Dim Newword As String = Replace(word & ",", ", ", ",")
                                Dim words() As String = Newword.Split(",")

                                For Each m_word As String In words

                                    If m_word.Length > 100 Then
                                        m_word = m_word.Substring(0, 100) & "..."
                                    End If
                                    If m_word <> " " And m_word <> "" Then
                                        Dim wordcount As Integer
                                        wordcount = tsmmurkabat_.DropDownItems.Count
                                        ' Compounds are capped by the TSMmurakabatcount text.
                                        If wordcount.ToString <> TSMmurakabatcount.Text Then tsmmurkabat_.DropDownItems.Add(m_word)
                                    End If

                                Next

                            End If

                        End If

                        c = c + 1
                    Next
                End If
            Next

            Dim temp2 As String
            temp2 = v & w
            ' The information item is added only when fields 2 and 3 together are neither empty
            ' nor a single space.
            If temp2 <> " " And temp2 <> "" Then
                tsmmalomat_.DropDownItems.Add(v & w)
                TSMEditWord.Visible = True
            End If

            ''check to load images for the word
            If System.IO.File.Exists(Application.StartupPath & "\Dict\Urdu_images\" & StrSearch & ".jpg") Then
                Dim f As New Form
                Dim p As New Panel
                Dim pic As New PictureBox

                f.TopLevel = False
                tsmmalomat_.DropDown.Items.Add(New ToolStripControlHost(f))
                f.FormBorderStyle = Windows.Forms.FormBorderStyle.None

                f.Controls.Add(p)
                p.AutoScroll = True
                p.Controls.Add(pic)

                ' AutoSize makes the PictureBox take the image's full size. The panel and form are
                ' then limited to at most 250 high and 550 wide, and larger images scroll. A
                ' 300×400 image gives a 250-high, 417-wide host.
                pic.SizeMode = PictureBoxSizeMode.AutoSize
                pic.Load(Application.StartupPath & "\Dict\Urdu_images\" & StrSearch & ".jpg")

                If pic.Image.Height > 250 Then
                    p.Height = 250
                    f.Height = 250
                Else
                    p.Height = pic.Image.Height
                    f.Height = pic.Image.Height
                End If

                If pic.Image.Width > 550 Then
                    p.Width = 550
                    f.Width = 550
                Else
                    p.Width = pic.Image.Width + 17
                    f.Width = pic.Image.Width + 17
                End If
            End If

            ' Empty submenus are hidden. Any non-empty one hides AddToDictionaryCMS and shows
            ' TSMEditWord. AddToDictionaryCMS therefore stays visible only when the pronunciation
            ' menu and every later checked menu are all empty.
            If tsmpronounce_.DropDownItems.Count <= 0 Then
                tsmpronounce_.Visible = False
                AddToDictionaryCMS.Visible = True

            Else
                AddToDictionaryCMS.Visible = False
                TSMEditWord.Visible = True
            End If
            If tsmmutradifat_.DropDownItems.Count <= 0 Then
                tsmmutradifat_.Visible = False

            Else
                AddToDictionaryCMS.Visible = False
                TSMEditWord.Visible = True
            End If
            If tsmenglish_.DropDownItems.Count <= 0 Then
                tsmenglish_.Visible = False

            Else
                AddToDictionaryCMS.Visible = False
                TSMEditWord.Visible = True
            End If

            If tsmmalomat_.DropDownItems.Count <= 0 Then
                tsmmalomat_.Visible = False

            Else
                AddToDictionaryCMS.Visible = False
                TSMEditWord.Visible = True
            End If

            If tsmmurkabat_.DropDownItems.Count <= 0 Then
                tsmmurkabat_.Visible = False

            Else
                AddToDictionaryCMS.Visible = False
                TSMEditWord.Visible = True
            End If
        Catch ex As Exception
            ' Any failure in parsing or image loading is reported in a message box, and the menus
            ' keep whatever was added before the failure.
            MsgBox(Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Returns the first full English line whose start matches the search word plus a tab, ignoring
    ''' case, or Nothing when none does. It does not call load_eng_dict, so it searches whatever
    ''' EngDicWord already holds.
    ''' </summary>
    Function getmean(ByVal StrSearch As String)
        getmean = Nothing
        Try
            For Each wor As String In EngDicWord

                If LCase(wor).StartsWith(LCase(StrSearch & vbTab)) Then


                    Return wor
                End If

            Next
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Function

    Sub getEnglish(ByVal StrSearch As String)

        Try
            load_eng_dict()
            For Each wor As String In EngDicWord

                If LCase(wor).StartsWith(LCase(StrSearch & vbTab)) Then
                    ' The line is lowercased before the key is removed, so the meanings added to
                    ' the menu are lowercase.
                    wor = Replace(LCase(wor), LCase(StrSearch) & vbTab, "")
                    ' This uses the same trailing-comma split as getUrdu: empty pieces are skipped
                    ' and long ones are cut to 100 characters.
                    Dim words() As String = Replace(wor & ",", ", ", ",").Split(",")

                    For Each word2 As String In words

                        If word2 <> " " And word2 <> "" Then
                            Dim wordLength As Integer
                            If word2.Length > 100 Then
                                word2 = word2.Substring(0, 100) & "..."
                            End If

                            wordLength = tsmurdu_.DropDownItems.Count
                            ' The Urdu menu is capped by the TSEnglishcount text, as in getUrdu.
                            If wordLength.ToString <> TSEnglishcount.Text Then tsmurdu_.DropDownItems.Add(word2)

                        End If
                    Next

                End If
            Next
            ' With no meanings, the menu is hidden and the add-to-dictionary item is shown.
            ' Otherwise the menu and the edit item are shown.
            If tsmurdu_.DropDownItems.Count <= 0 Then
                tsmurdu_.Visible = False
                AddToDictionaryCMS.Visible = True

            Else
                tsmurdu_.Visible = True
                TSMEditWord.Visible = True
            End If
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub

    ''' <summary>
    ''' Builds one tab per matching Urdu line in frmdict, each with a docked rich text box that
    ''' shows the fields under Urdu headings. Tabs are titled with the search word plus a running
    ''' number k starting at 1, so two matches for a word give titles ending in 1 and 2.
    ''' </summary>
    Sub ClipboardUrdu2(ByVal StrSearch As String)
        load_urdu_dict()
        Dim k As Integer = 1

        ClearDictTabs()

        For Each wor As String In UrduDicWord

            If LCase(wor).StartsWith(LCase(StrSearch & vbTab)) Then

                wor = Replace(wor, StrSearch & vbTab, "", Count:=1)

                Dim tp As New TabPage
                Dim rtb As New RichTextBox

                rtb.Name = "RichTextBox" & k
                tp.Text = StrSearch & k
                frmdict.TabControl1.TabPages.Add(tp)
                tp.Controls.Add(rtb)

                rtb.RightToLeft = Windows.Forms.RightToLeft.No
                rtb.Dock = DockStyle.Fill
                rtb.Font = My.Settings.DictFont
                AddHandler rtb.MouseEnter, AddressOf dicrtb_MouseEnter

                AddHandler rtb.MouseLeave, AddressOf dicrtb_MouseLeave
                ' Text is right-aligned for the Urdu parts. The alignment is switched to left only
                ' for the English section and back to right for compounds.
                rtb.SelectionAlignment = HorizontalAlignment.Right

                Dim abc As String = Replace(wor, vbTab & " ", vbTab)
                Dim s() As String = abc.Split(vbTab)
                Dim c As Integer = 1
                For Each word As String In s

                    If c = 1 Then
                        ' The pronunciation line ends with the Urdu full stop. Fields 2 and 3 then
                        ' share one line.
                        rtb.AppendText(word & "۔" & vbNewLine)
                    End If
                    If c = 2 Then
                        rtb.AppendText(word & " ")
                    End If

                    If c = 3 Then
                        rtb.AppendText(word & vbNewLine)
                    End If

                    If c = 4 Then
                        rtb.AppendText("مترادفات" & vbNewLine & word & vbNewLine)

                    End If

                    If c = 5 Then
                        rtb.AppendText("انگریزی ترجمہ" & vbNewLine)
                        rtb.SelectionAlignment = HorizontalAlignment.Left
                        ' English meanings and compounds are shown one per line by turning ", "
                        ' into line breaks.
                        word = Replace(word, ", ", vbNewLine)

                        rtb.AppendText(word & vbNewLine)


                    End If
                    If c = 6 Then 'مرکبات 
                        rtb.SelectionAlignment = HorizontalAlignment.Right
                        word = Replace(word, ", ", vbNewLine)
                        rtb.AppendText("مرکبات" & vbNewLine & word)
                    End If
                    c = c + 1
                Next
                ' color_rtb runs after all text is appended, so it sees the finished content.
                color_rtb(rtb)
                k = k + 1
            End If
        Next

        ' Right-to-left tab layout is set for Urdu results. With no match, the dictionary form is
        ' hidden rather than shown empty.
        If frmdict.TabControl1.TabPages.Count > 0 Then
            frmdict.TabControl1.RightToLeftLayout = True
            show_frmdict()
            frmdict.ToolStrip2.Focus()
        Else
            frmdict.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Builds one tab per matching English line. Unlike the Urdu version, the whole line, key
    ''' included, is shown unparsed. TabControl1.Tag keeps the search word.
    ''' </summary>
    Sub ClipboardEnglish2(ByVal StrSearch As String)
        load_eng_dict()
        ClearDictTabs()

        Dim k As Integer = 1

        For Each wor As String In EngDicWord

            If LCase(wor).StartsWith(LCase(StrSearch & vbTab)) Then

                Dim tp As New TabPage
                Dim rtb As New RichTextBox

                tp.Text = StrSearch & k
                frmdict.TabControl1.TabPages.Add(tp)
                frmdict.TabControl1.Tag = StrSearch
                tp.Controls.Add(rtb)

                rtb.RightToLeft = Windows.Forms.RightToLeft.No
                rtb.Dock = DockStyle.Fill
                rtb.Font = frmdicttextfont
                rtb.SelectionAlignment = HorizontalAlignment.Right
                ' This later assignment replaces the frmdicttextfont value set two lines above.
                rtb.Font = My.Settings.DictFont
                rtb.AppendText(wor)
                rtb.Name = "RichTextBox" & k
                AddHandler rtb.MouseEnter, AddressOf dicrtb_MouseEnter

                AddHandler rtb.MouseLeave, AddressOf dicrtb_MouseLeave
                k = k + 1
            End If
        Next

        Dim pos As System.Drawing.Point = Cursor.Position

        ' English results use left-to-right tab layout. With no match, frmdict is closed.
        If frmdict.TabControl1.TabPages.Count > 0 Then
            frmdict.TabControl1.RightToLeftLayout = False
            show_frmdict()
        Else
            frmdict.Close()
        End If

    End Sub

    ''' <summary>
    ''' The pages are copied to a list first because the collection is cleared before disposal, and
    ''' disposing also frees each page's rich text box.
    ''' </summary>
    Private Sub ClearDictTabs()
        Dim pages As New List(Of TabPage)(frmdict.TabControl1.TabPages.Cast(Of TabPage)())
        frmdict.TabControl1.TabPages.Clear()
        For Each p As TabPage In pages
            p.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Places frmdict in the bottom corner of the working area on the side away from the cursor.
    ''' With a 1920-wide area and a 400-wide form, x is 1520. A cursor at X 1200 is past 960, so the
    ''' form goes to the left edge at 0; otherwise it goes to x.
    ''' </summary>
    Sub show_frmdict()

        Dim rect As Rectangle = SystemInformation.WorkingArea
        Dim x As Integer = rect.Left + rect.Width - frmdict.Width
        Dim y As Integer = rect.Top + rect.Height - frmdict.Height

        If Cursor.Position.X > (rect.Width / 2) Then
            frmdict.Location = New Point(0, y)
        Else
            frmdict.Location = New Point(x, y)
        End If
        frmdict.Show()
    End Sub

    ''' <summary>
    ''' Finds the editor box in the selected tab. In "|Translation|" tabs, SelectedPanel chooses
    ''' Panel1 (True) or Panel2 of the split container. "|Image|" tabs always use Panel2. Other tabs
    ''' look at direct child controls. Returns Nothing when there are no tabs or no box is found.
    ''' </summary>
    Function return_rtb()
        Dim rtb As Object

        If FATabS.Items.Count > 0 Then
            If FATabS.SelectedItem.Title.StartsWith("|Translation|") = True Then

                For Each c As Control In FATabS.SelectedItem.Controls

                    If TypeOf c Is Windows.Forms.SplitContainer Then
                        Dim panel As SplitContainer = c
                        If SelectedPanel = True Then
                            For Each cd As Control In panel.Panel1.Controls
                                If TypeOf cd Is ExtendedRichTextBox Then
                                    rtb = cd
                                    Return rtb
                                End If
                            Next
                        Else
                            For Each cd As Control In panel.Panel2.Controls
                                If TypeOf cd Is ExtendedRichTextBox Then
                                    rtb = cd
                                    Return rtb
                                End If
                            Next
                        End If

                    End If
                Next

            ElseIf FATabS.SelectedItem.Title.StartsWith("|Image|") = True Then
                For Each c As Control In FATabS.SelectedItem.Controls

                    If TypeOf c Is Windows.Forms.SplitContainer Then
                        Dim panel As SplitContainer = c
                        For Each cd As Control In panel.Panel2.Controls
                            If TypeOf cd Is ExtendedRichTextBox Then
                                rtb = cd
                                Return rtb
                            End If
                        Next

                    End If
                Next
            Else
                For Each c As Control In FATabS.SelectedItem.Controls
                    If TypeOf c Is ExtendedRichTextBox Then
                        rtb = c
                        Return rtb
                    End If
                Next

            End If


        End If

    End Function

    ''' <summary>
    ''' Returns True when the selected tab holds an ExtendedRichTextBox, directly or inside any
    ''' split container panel, and False when there are no tabs. When tabs exist but none holds a
    ''' box, the function reaches its end and returns Nothing.
    ''' </summary>
    Function Check_rtb()

        If FATabS.Items.Count > 0 Then
            For Each c As Control In FATabS.SelectedItem.Controls

                If TypeOf c Is ExtendedRichTextBox Then
                    Return True

                End If
                If TypeOf c Is Windows.Forms.SplitContainer Then
                    For Each c1 As Control In c.Controls
                        If TypeOf c1 Is Windows.Forms.SplitterPanel Then

                            For Each cd As Control In c1.Controls
                                If TypeOf cd Is ExtendedRichTextBox Then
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

#Region " RichTextBox Handlers "
    Private Sub frmeditor_InputLanguageChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.InputLanguageChangedEventArgs) Handles Me.InputLanguageChanged

        ' Any culture whose name lacks "en-", such as "ur-PK", triggers set_languagelocal. Culture
        ' names like "en-US" leave the language as is.
        If InputLanguage.CurrentInputLanguage.Culture.Name.Contains("en-") = False Then
            set_languagelocal()

        End If


    End Sub

#End Region

End Class
