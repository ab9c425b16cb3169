''' <summary>
''' Walks the document in return_rtb one line at a time, copying each line into rtbInput and
''' checking its space-separated words with the shared urduspell object. CheckSpelling stops at the
''' first misspelled word not in IgnoreList. It lists suggestions for that word, colours it red in
''' rtbInput and selects the same span in the document. Between calls, countchecked and pos hold the
''' point to resume from. Each button handler changes or ignores that selection and then calls
''' CheckSpelling again on the same line. When a line has no errors left, get_next_line loads the
''' next non-blank line, and after the last line the form reports completion and closes.
''' </summary>
Public Class frmSpellChecking
    ''' <summary>
    ''' Number of lines in the document, read once on load; get_next_line stops when mycurrentline
    ''' reaches mylinecount - 1.
    ''' </summary>
    Dim mylinecount As Integer
    Dim mycurrentline As Integer
    Dim spelltext() As String = Nothing
    Dim correct As Boolean = True
    Dim suggestions As List(Of String)
    ''' <summary>
    ''' Words added by Ignore All; the match is exact and case-sensitive, and the list lasts only as
    ''' long as this form.
    ''' </summary>
    Dim IgnoreList As New List(Of String)
    ''' <summary>
    ''' The word last flagged, used by Ignore All, Change All and Add to Dictionary; get_next_line
    ''' resets it to empty.
    ''' </summary>
    Dim ErrorWordTem As String = ""
    ''' <summary>
    ''' Index of the next word to check in the current line, so repeated CheckSpelling calls resume
    ''' after the last flagged word instead of starting over.
    ''' </summary>
    Dim countchecked As Integer = 0
    ''' <summary>
    ''' Character offset in rtbInput where the last flagged word was found; the next search starts
    ''' after it.
    ''' </summary>
    Dim pos As Integer = 0
    Private Sub CheckSpelling(ByVal inputText As String)
        Try

            lstSuggestion.Items.Clear()
            inputText = inputText.Trim
            inputText = remove_double_spaces(inputText)
            If inputText = "" Then
                get_next_line()
                Exit Sub
            End If
            ' Words are split on single spaces only, so the index i below matches the position of
            ' the word in the line.
            spelltext = inputText.Replace(vbCrLf, " ").Split(" ")
            ' Every word in this line has already been checked, so the dialog moves on.
            If countchecked >= spelltext.Length Then
                get_next_line()
                Exit Sub
            End If
            Dim ErrorFound As Boolean
            For i As Integer = countchecked To spelltext.Length - 1

                countchecked += 1
                Dim Word As String = spelltext(i)
                ' Skips empty and line-break tokens, which the split can produce from leading,
                ' trailing or repeated separators.
                If Word.Length >= 1 AndAlso Word <> "" AndAlso Word <> " " AndAlso Word <> vbCrLf AndAlso Word <> vbNewLine AndAlso Word <> ChrW(10) Then

                    correct = urduspell.Spell(Word)

                    If Not correct AndAlso Not IgnoreList.Contains(Word) Then
                        ErrorFound = True

                        ErrorWordTem = Word
                        lstSuggestion.Items.AddRange(urduspell.Suggest(ErrorWordTem).ToArray)
                        Dim myword As String = Word

                        ' After the first word, the search starts past the previous word so that
                        ' an earlier copy of the same text is not matched again.
                        If pos <> 0 OrElse i > 0 Then
                            pos = rtbInput.Find(myword, pos + correct_word(spelltext(i - 1)).Length, RichTextBoxFinds.MatchCase)

                        Else
                            pos = rtbInput.Find(myword, pos, RichTextBoxFinds.MatchCase)
                        End If
                        If pos < 0 Then
                            pos = 0
                        Else
                            ' Mono's Find does not select the match as the .NET one does.
                            rtbInput.Select(pos, myword.Length)
                        End If

                        ' This loop always runs exactly once, because pos has been forced to zero
                        ' or above and the body ends with Exit For.
                        While pos <> -1
                            If rtbInput.SelectedText = myword Then
                                rtbInput.SelectionLength = myword.Length
                                rtbInput.SelectionColor = Color.Red


                                rtbInput.ScrollToCaret()

                                Dim mystart As Integer = 0

                                For j As Integer = 0 To mycurrentline - 1
                                    mystart = mystart + (return_rtb.Lines(j).Length + 1)
                                Next

                                return_rtb.Focus()

                                return_rtb.Select(mystart + pos, myword.Length) 'here the text within lines is selected!
                            End If
                            ' Leaves the word loop at the first error, so ErrorFound stays True
                            ' and the form waits on this line for the user.
                            Exit For

                        End While
                    End If
                End If
                ' Reached only for words that were not flagged, so after a clean pass ErrorFound
                ' is False.
                ErrorFound = False
            Next
            ' With no error left in the line, the dialog moves to the next line, and may close at
            ' the end of the document.
            If ErrorFound = False Then get_next_line()
            ' The correction buttons are enabled only when the speller offered at least one
            ' suggestion.
            If lstSuggestion.Items.Count > 0 Then
                lstSuggestion.SelectedIndex = 0
                btnchange.Enabled = True
                btnchangeall.Enabled = True
                btnmanual.Enabled = True
            Else
                btnmanual.Enabled = False
                btnchange.Enabled = False
                btnchangeall.Enabled = False
            End If

        Catch ex As Exception
            ' On any failure the suggestion list is cleared and the correction buttons are
            ' disabled before the message is shown.
            lstSuggestion.Items.Clear()
            btnmanual.Enabled = False
            btnchange.Enabled = False
            btnchangeall.Enabled = False
            MessageBox.Show(ex.Message, "Spell Check")
        End Try
    End Sub
    Private Sub frmSpellChecking_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Check_rtb() = True Then
            If Not return_rtb.text = "" Then

                ' Each .dic file in SpellCheckPath becomes a dictionary choice, named without its
                ' four-character extension.
                If IO.Directory.Exists(SpellCheckPath) = True Then


                    Dim myDir As New IO.DirectoryInfo(SpellCheckPath)

                    Dim x As IO.FileInfo
                    For Each x In myDir.GetFiles

                        If LCase(x.Name).EndsWith(".dic") = True Then
                            cbodict.Items.Add(x.Name.Substring(0, x.Name.Length - 4))
                        End If

                    Next

                    ' The check boxes copy the document's font and direction so that the text
                    ' shows the same way.
                    rtbInput.Font = return_rtb.font
                    rtbInput.RightToLeft = return_rtb.RightToLeft
                    rtbmanual.Font = return_rtb.font
                    rtbmanual.RightToLeft = return_rtb.RightToLeft
                    lstSuggestion.RightToLeft = return_rtb.RightToLeft
                    lstSuggestion.Font = return_rtb.font
                    mylinecount = return_rtb.Lines.Length
                    If mylinecount > -1 Then
                        mycurrentline = 0
                        rtbInput.Text = return_rtb.Lines(mycurrentline)
                        CheckSpelling(rtbInput.Text)
                        rtbInput.Width = rtbInput.Width + 1

                    Else
                        Me.Close()
                        MessageBox.Show("Spell Check Complete", "Spell Check")
                    End If
                Else
                    Me.Close()
                    MessageBox.Show("Spell Check Complete", "Spell Check")
                End If
            End If

        End If
    End Sub
    Sub get_next_line()
        ' Clears the per-line state before loading the next line, then skips blank lines by
        ' calling itself again.
        If mycurrentline < mylinecount - 1 Then
            spelltext = Nothing
            ErrorWordTem = ""
            countchecked = 0
            mycurrentline = mycurrentline + 1
            pos = 0
            rtbInput.Text = return_rtb.Lines(mycurrentline)
            If rtbInput.Text.Length < 1 Or rtbInput.Text = "" Or rtbInput.Text = " " Or rtbInput.Text = vbCrLf Or rtbInput.Text = vbNewLine Or rtbInput.Text = ChrW(10) Then
                get_next_line()
                Exit Sub
            Else
                CheckSpelling(rtbInput.Text)

            End If
        Else
            'rem==exit if all have been checked
            MessageBox.Show("Spell Check Complete", "Spell Check")
            Me.Close()
        End If
    End Sub

    Private Sub btnignoreonce_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnignoreonce.Click
        ' With a word still selected, the colour is reset and checking resumes after that word,
        ' since countchecked already points past it.
        If rtbInput.SelectedText <> "" Then
            rtbInput.SelectionColor = Color.Black


            CheckSpelling(rtbInput.Text)

        Else
            get_next_line()
        End If

    End Sub

    Private Sub btnchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchange.Click

        If rtbInput.SelectedText <> "" Then
            rtbInput.SelectionColor = Color.Black
            rtbInput.SelectedText = lstSuggestion.Text
            ' CheckSpelling left the same word selected in the document, so the replacement goes
            ' into both copies at once.
            return_rtb.SelectedText = lstSuggestion.Text
            CheckSpelling(rtbInput.Text)

        End If

    End Sub

    Private Sub btnignoreall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnignoreall.Click
        ' The word is added before rechecking, so any later copies of it on this line or on later
        ' lines are not flagged again.
        IgnoreList.Add(ErrorWordTem)
        If rtbInput.SelectedText <> "" Then
            rtbInput.SelectionColor = Color.Black

            CheckSpelling(rtbInput.Text)

        End If
    End Sub

    Private Sub btnchangeall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchangeall.Click
        If ErrorWordTem <> "" And lstSuggestion.Text <> "" Then
            rtbInput.SelectionColor = Color.Black
            ' Every whole word (between spaces or line ends, as CheckSpelling splits them) equal to
            ' the flagged one is replaced in the document and in this line, from the last one back
            ' so the earlier positions stay valid.
            For Each rtb As Object In New Object() {return_rtb(), rtbInput}
                ' The lookarounds demand whitespace or the start or end of the text on each side.
                ' For example, in "ab abc ab" only the two separate "ab" words match, at 0 and 7.
                Dim found As System.Text.RegularExpressions.MatchCollection = System.Text.RegularExpressions.Regex.Matches(rtb.Text, "(?<!\S)" & System.Text.RegularExpressions.Regex.Escape(ErrorWordTem) & "(?!\S)")
                For i As Integer = found.Count - 1 To 0 Step -1
                    rtb.Select(found(i).Index, found(i).Length)
                    rtb.SelectedText = lstSuggestion.Text
                Next
            Next
            CheckSpelling(rtbInput.Text)
        End If
    End Sub

    Private Sub lstSuggestion_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSuggestion.DoubleClick
        btnchange.PerformClick()
    End Sub

    Private Sub btnaddtodict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddtodict.Click
        If System.IO.File.Exists(Application.StartupPath & "\SpellCheck\Urdu.dic") = True Then
            ' Appends the word on a new line of the UTF-8 Urdu dictionary file and also adds it to
            ' the loaded speller, so it is accepted now and in later sessions.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\SpellCheck\Urdu.dic", vbNewLine & ErrorWordTem, True, System.Text.Encoding.UTF8)
            urduspell.Add(ErrorWordTem)
            ' Reuses Ignore Once to clear the highlight and resume checking.
            btnignoreonce.PerformClick()

        Else
            MsgBox("Urdu Spell Check Dictionary Not Found, Please Reinstall Application", MsgBoxStyle.Critical, "Spell Check")
        End If
    End Sub

    Private Sub rtbmanual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbmanual.KeyPress
        ' Each key pressed in the manual-entry box is passed to write_urdu.
        write_urdu(e)
    End Sub

    Private Sub btnmanual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmanual.Click
        ' The typed text replaces the flagged word in both the line copy and the document, as
        ' Change does with a suggestion.
        If rtbmanual.Text <> "" Then
            If rtbInput.SelectedText <> "" Then
                rtbInput.SelectionColor = Color.Black
                rtbInput.SelectedText = rtbmanual.Text
                return_rtb.SelectedText = rtbmanual.Text

                CheckSpelling(rtbInput.Text)

            End If
        End If

    End Sub

    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        Me.Close()
    End Sub

    Private Sub btndict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndict.Click
        If cbodict.Text <> "" Then
            ' Replaces the shared speller with one built from the chosen .aff/.dic pair. The paths
            ' are joined by plain concatenation, so SpellCheckPath must end with a separator. The
            ' current line is then rechecked from where checking stopped.
            urduspell = New NHunspell.Hunspell
            urduspell.Load(SpellCheckPath & cbodict.Text & ".aff", SpellCheckPath & cbodict.Text & ".dic")
            CheckSpelling(rtbInput.Text)
        End If
    End Sub
End Class
