''' <summary>
''' Runs a multi-dictionary lookup window. On load it lists the .txt files in the Dict\Enabled
''' folder, and picking one reads all its lines into SelectedDict, which every search and display
''' step reads afterwards. Each dictionary line holds a word, then a tab, then the rest of the
''' entry. A search filters those lines into lstwords using the match mode and method combos.
''' Selecting a listed word writes its full entries into rtresult, with the alignment chosen by
''' three toolbar buttons that behave as a group. Keystrokes in the search box can be remapped to
''' another script according to the language combo.
''' </summary>
Public Class frmmultidict
    Dim SelectedDict() As String
    Dim DictionaryPath As String

    Private Sub frmmain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CboDict.Items.Clear()
        ' Only files directly in Dict\Enabled under the program folder are listed, and the last
        ' four characters are stripped so the combo shows "Law" for "Law.txt".
        Dim dblist As New IO.DirectoryInfo(Application.StartupPath & "\Dict\Enabled")
        For Each fil As IO.FileInfo In dblist.GetFiles
            If LCase(fil.Name).EndsWith(LCase(".txt")) = True Then CboDict.Items.Add(fil.Name.Substring(0, (fil.Name.Length) - 4)) ' Add item to list, omit the extension
        Next
        ToolStripStatusLabel1.Text = "Total Dictionaries Found: " & CboDict.Items.Count
        If CboDict.Items.Count <> 0 Then
            ' Setting the index fires CboDict_SelectedIndexChanged_1, which loads the first
            ' dictionary into SelectedDict. If no file is found this never happens and
            ' SelectedDict stays unset.
            CboDict.SelectedIndex = 0
        Else
            MsgBox("No Dictionaries Found", MsgBoxStyle.Critical)
        End If
        CboMethod.SelectedIndex = 0
        ' Index 2 is the case Select_Language treats as English, so typed keys are not remapped
        ' until another language is chosen.
        CboLang.SelectedIndex = 2
        cbosearchmethod.SelectedIndex = 0
        ContextMenuStrip1.RightToLeft = Windows.Forms.RightToLeft.No
    End Sub

    Private Sub btnsrch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsrch.Click
        Try
            lstwords.Items.Clear()
            rtresult.Text = vbTab
            Dim pos As Integer
            For Each dict As String In SelectedDict
                pos = InStr(dict, vbTab)
                If InStr(dict, vbTab) <> 0 Then
                    'to search word matching search items exactly
                    If cbosearchmethod.SelectedIndex = 0 Then
                        If CboMethod.SelectedIndex = 0 Then
                            ' Exact mode compares only the text before the tab, ignoring case. For
                            ' "Cat<tab>animal", pos is 4 and Substring(0, 3) is "Cat", so a search
                            ' for "cat" matches.
                            If LCase(dict.Substring(0, pos - 1)) = LCase(rtsrch.Text) Then 'Compare search items with old Urdu dictionary word
                                ' Substring(0, pos) keeps the tab, so the list item for
                                ' "Cat<tab>animal" is "Cat" followed by a tab.
                                ' lstwords_SelectedIndexChanged later uses that text as a prefix,
                                ' so it finds only lines whose word is exactly "Cat", not
                                ' "Catalog".
                                lstwords.Items.Add(dict.Substring(0, pos))
                            End If
                        End If
                        'to search word contains search items
                        If CboMethod.SelectedIndex = 1 Then
                            Dim correctedword As String = correct_word(dict)
                            ' This test runs on the whole line, so text in the definition after
                            ' the tab can also match.
                            If LCase(dict).Contains(LCase(rtsrch.Text)) Then 'Compare search items with old Urdu dictionary word
                                lstwords.Items.Add(dict.Substring(0, pos))
                            End If
                        End If
                    Else
                        If cbosearchmethod.SelectedIndex = 1 Then
                            If CboMethod.SelectedIndex = 0 Then
                                ' The "starts with" mode tests the whole line. A search longer
                                ' than the word can therefore match across the tab into the
                                ' definition.
                                If LCase(dict).StartsWith(LCase(rtsrch.Text)) Then
                                    lstwords.Items.Add(dict.Substring(0, pos))
                                End If
                            End If
                            If CboMethod.SelectedIndex = 1 Then
                                Dim correctedword As String = correct_word(dict)
                                If LCase(correctedword).Contains(LCase(rtsrch.Text)) Then 'Compare search items with old Urdu dictionary word
                                    lstwords.Items.Add(dict.Substring(0, pos))
                                End If
                            End If
                        Else
                            'to search word endswith searchtext
                            If cbosearchmethod.SelectedIndex = 2 Then
                                If CboMethod.SelectedIndex = 0 Then
                                    ' The "ends with" mode looks only at the word before the tab,
                                    ' so definitions never match here.
                                    If LCase(dict.Substring(0, pos - 1)).EndsWith(LCase(rtsrch.Text)) Then
                                        lstwords.Items.Add(dict.Substring(0, pos))
                                    End If
                                End If
                                If CboMethod.SelectedIndex = 1 Then
                                    Dim correctedword As String = correct_word(dict)
                                    If LCase(correctedword).Contains(LCase(rtsrch.Text)) Then 'Compare search items with old Urdu dictionary word
                                        lstwords.Items.Add(dict.Substring(0, pos))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            Next
            ' Sorting is switched on after all items are added, which puts the results in
            ' alphabetical order before the first one is selected.
            lstwords.Sorted = True
            ToolStripStatusLabel1.Text = "Items Found: " & lstwords.Items.Count
            ' Selecting index 0 fires lstwords_SelectedIndexChanged, so the first match's entry
            ' appears at once.
            If lstwords.Items.Count <> 0 Then lstwords.SelectedIndex = 0
        Catch ex As Exception
            ' Any error during the search, such as having no dictionary loaded, is shown as a
            ' message rather than ending the program.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' The three align_ methods check one toolbar button and clear the other two, so the buttons
    ''' act as a radio group. lstwords_SelectedIndexChanged reads them back to decide which
    ''' alignment to reapply.
    ''' </summary>
    Public Sub align_left()
        ToolStripButton6.Checked = False
        ToolStripButton7.Checked = False
        ToolStripButton8.Checked = True
        ' Selecting all text applies the alignment to every paragraph. Select(0, 0) then clears
        ' the selection and puts the caret at the start, and ScrollToCaret brings the view back to
        ' the top.
        rtresult.SelectAll()
        rtresult.SelectionAlignment = HorizontalAlignment.Left
        rtresult.Select(0, 0)
        rtresult.ScrollToCaret()
    End Sub
    Public Sub align_right()
        ToolStripButton6.Checked = True
        ToolStripButton7.Checked = False
        ToolStripButton8.Checked = False
        rtresult.SelectAll()
        rtresult.SelectionAlignment = HorizontalAlignment.Right
        rtresult.Select(0, 0)
        rtresult.ScrollToCaret()
    End Sub
    Public Sub align_center()
        ToolStripButton6.Checked = False
        ToolStripButton7.Checked = True
        ToolStripButton8.Checked = False
        rtresult.SelectAll()
        rtresult.SelectionAlignment = HorizontalAlignment.Center
        rtresult.Select(0, 0)
        rtresult.ScrollToCaret()
    End Sub
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        If frmDictadder.Visible = False Then
            frmDictadder.Show()
        End If
    End Sub

    ' for change font
    Public Sub change_font()
        Try
            'Set FontDialog options and settings.  
            Dim FontD As New FontDialog
            FontD.FontMustExist = True
            FontD.AllowScriptChange = True
            FontD.AllowSimulations = True
            FontD.AllowVectorFonts = True
            FontD.AllowVerticalFonts = True
            ' The dialog starts with rtresult's current colour and font, and they are written back
            ' only when the user presses OK. Cancel leaves the text unchanged.
            FontD.Color = rtresult.ForeColor
            FontD.ShowApply = True
            FontD.ShowColor = True
            FontD.ShowEffects = True
            'Set RichTextBox font.
            FontD.Font = rtresult.Font

            If (FontD.ShowDialog() = DialogResult.OK) Then
                rtresult.Font = FontD.Font
                rtresult.ForeColor = FontD.Color
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub ToolStripMenuItem53_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem53.Click
        change_font()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        change_font()
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        ' Each click adds 1 to the zoom. Once the factor reaches 63 it stops, so one more step can
        ' never take it past 64, the RichTextBox upper limit.
        If rtresult.ZoomFactor >= 63 Then
        Else
            rtresult.ZoomFactor = rtresult.ZoomFactor + 1
        End If
        rtresult.Focus()
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        ' Zooming out is skipped only when the factor is exactly 1. Focus then returns to the
        ' result box so the toolbar click does not keep it.
        If rtresult.ZoomFactor = 1 Then
        Else
            rtresult.ZoomFactor = rtresult.ZoomFactor - 1
        End If
        rtresult.Focus()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        align_left()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        align_center()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        align_right()
    End Sub

    Private Sub rtsrch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtsrch.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Pressing Enter in the search box runs the same search as the button.
            btnsrch.PerformClick()
        End If
    End Sub
    Public Sub Select_Language(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Backspace is left alone so the user can still delete. Any other key is replaced before
        ' it is inserted by passing its code through the mapping function for the chosen language.
        If e.KeyChar <> vbBack Then
            If CboLang.SelectedIndex = 0 Then 'if urdu
                e.KeyChar = ChrW(AscW(AsciiToUrdu(AscW(e.KeyChar))))
                ' The five scripts handled before Hindi switch the search box to right-to-left.
                ' Hindi is remapped but stays left-to-right.
                rtsrch.RightToLeft = Windows.Forms.RightToLeft.Yes
            ElseIf CboLang.SelectedIndex = 1 Then 'arabic
                e.KeyChar = ChrW(AscW(AsciiToArabic(AscW(e.KeyChar))))
                rtsrch.RightToLeft = Windows.Forms.RightToLeft.Yes
            ElseIf CboLang.SelectedIndex = 3 Then 'sindhi
                e.KeyChar = ChrW(AscW(AsciiToSindhi(AscW(e.KeyChar))))
                rtsrch.RightToLeft = Windows.Forms.RightToLeft.Yes
            ElseIf CboLang.SelectedIndex = 4 Then 'pashto
                e.KeyChar = ChrW(AscW(AsciiToPashto(AscW(e.KeyChar))))
                rtsrch.RightToLeft = Windows.Forms.RightToLeft.Yes
            ElseIf CboLang.SelectedIndex = 5 Then 'persian
                e.KeyChar = ChrW(AscW(AsciiToPersian(AscW(e.KeyChar))))
                rtsrch.RightToLeft = Windows.Forms.RightToLeft.Yes
            ElseIf CboLang.SelectedIndex = 6 Then 'hindi
                e.KeyChar = ChrW(AscW(Ascii2Hindi(AscW(e.KeyChar))))
                rtsrch.RightToLeft = Windows.Forms.RightToLeft.No
            Else '2 english
                rtsrch.RightToLeft = Windows.Forms.RightToLeft.No
            End If
        End If
    End Sub
    Private Sub rtsrch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtsrch.KeyPress
        Select_Language(e)
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        AboutBox1.ShowDialog(Me)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        rtsrch.Copy()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        rtsrch.Cut()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        rtsrch.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        rtsrch.SelectAll()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        rtsrch.SelectedText = ""
    End Sub

    Private Sub EditWordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditWordToolStripMenuItem.Click
        If frmdiceditor.Visible = False Then
            frmdiceditor.Show()
        End If
    End Sub

    Private Sub lstwords_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstwords.SelectedIndexChanged
        Try
            ' An empty selection leaves the previous result in place.
            If lstwords.Text <> "" Then
                rtresult.Text = ""
                For Each dict As String In SelectedDict
                    ' Every dictionary line that starts with the selected item is shown, so words
                    ' appearing in several entries list each one. Tabs become line breaks, putting
                    ' the word and each field on its own line.
                    If LCase(dict).StartsWith(LCase(lstwords.Text)) Then
                        dict = Replace(dict, vbTab, vbNewLine)
                        rtresult.AppendText(dict & vbNewLine)
                    End If
                Next
            End If
            ' Replacing the text does not carry the chosen alignment over, so it is reapplied from
            ' whichever button is checked.
            If ToolStripButton8.Checked = True Then align_left()
            If ToolStripButton7.Checked = True Then align_center()
            If ToolStripButton6.Checked = True Then align_right()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub CboDict_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDict.SelectedIndexChanged
        Try
            ' The path is rebuilt from the combo text plus ".txt", mirroring how the list was
            ' built at load time.
            DictionaryPath = Application.StartupPath & "\Dict\Enabled\" & CboDict.Text & ".txt"
            If IO.File.Exists(DictionaryPath) Then
                ' The whole file is read into memory, and later searches scan this array rather
                ' than the disk. Changes made to the file afterwards are only seen after a new
                ' selection.
                SelectedDict = IO.File.ReadAllLines(DictionaryPath)
                ' The main window's current tab is renamed only while its Tag still marks it as
                ' the multi-dictionary tab, so other tabs keep their titles.
                If frmMain.FATabS.SelectedItem.Tag = "|Multi Dictionary|" Then frmMain.FATabS.SelectedItem.Title = "|Dictionary " & CboDict.Text & "|"
            Else
                MsgBox("Dictionary Not Found " & DictionaryPath, MsgBoxStyle.Critical, "Error")
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
End Class
