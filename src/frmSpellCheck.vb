''' <summary>
''' Walks the words of a rich text copied from GloalFun.return_rtb one at a time, asking
''' GloalFun.urduspell whether each is spelled right. It stops at the first flagged word, selects it
''' in rtbInput and lists its suggestions in lstSuggestion. Each toolbar or list action then acts on
''' that word, held in ErrorWordTem: it replaces it with the chosen suggestion, skips it, or adds it
''' to IgnoreList, and then calls CheckSpelling again. The field countchecked carries over between
''' calls, so each call resumes at the next word instead of restarting. When no further word is
''' flagged, the form reports completion and closes.
''' </summary>
Public Class frmSpellCheck
    Dim spelltext() As String = Nothing
    Dim correct As Boolean = True
    Dim suggestions As List(Of String)
    ''' <summary>
    ''' Holds words the user chose to skip everywhere. CheckSpelling tests it with exact,
    ''' case-sensitive string equality, so a word that differs only by case is still flagged.
    ''' </summary>
    Public IgnoreList As New List(Of String)
    ''' <summary>
    ''' Holds the last flagged word, which every action handler searches rtbInput for.
    ''' </summary>
    Dim ErrorWordTem As String
    ''' <summary>
    ''' Holds the index of the next word to check in the split text. It only grows, so words already
    ''' passed are not checked again.
    ''' </summary>
    Dim countchecked As Integer = 0
    Private Sub CheckSpelling(ByVal text As String)

        lstSuggestion.Items.Clear()
        ' Line breaks become spaces before the split on single spaces, so "ab cd", a line break
        ' and "ef" give {"ab","cd","ef"}. Two spaces in a row give an empty entry, which is also
        ' passed to Spell.
        spelltext = text.Replace(vbNewLine, " ").Replace(vbLf, " ").Split(" ")
        ' The check ends once countchecked passes the last index or no further word is flagged;
        ' an empty text splits to one empty entry.
        Dim flagged As Boolean = False
        If countchecked < spelltext.Length Then
            ' Because countchecked is raised before the test, the flagged word counts as passed
            ' and the next call starts one word later. For example, with countchecked = 1 and
            ' words {"ab","cd","ef"}, a flag on "cd" leaves countchecked = 2.
            For i As Integer = countchecked To spelltext.Length - 1
                countchecked += 1
                correct = GloalFun.urduspell.Spell(spelltext(i))
                If correct = False AndAlso Not IgnoreList.Contains(spelltext(i)) Then
                    ErrorWordTem = spelltext(i)
                    lstSuggestion.Items.AddRange(GloalFun.urduspell.Suggest(spelltext(i)).ToArray())
                    Dim findstart As Integer = 0
                    Dim strtofind As String = spelltext(i)
                    ' Find selects the first case-sensitive match from the start of the text, and
                    ' since WholeWord is not set, that match can lie inside a longer word. If the
                    ' word is not found, flagged stays False and the loop moves on to the next
                    ' word.
                    findstart = rtbInput.Find(strtofind, findstart, RichTextBoxFinds.MatchCase)
                    While findstart <> -1
                        If rtbInput.SelectedText = strtofind Then
                            rtbInput.SelectionLength = strtofind.Length
                            rtbInput.Focus()

                        End If
                        findstart = rtbInput.Find(strtofind, findstart + 1, RichTextBoxFinds.MatchCase)
                        ' The Exit For inside the While stops at the first match, leaving it
                        ' selected for the action handlers.
                        flagged = True
                        Exit For
                    End While
                End If

            Next
        End If
        ' Reached when every remaining word passed, was ignored or could not be found; clicking OK
        ' closes the form.
        If Not flagged Then
            If MessageBox.Show("Spell Check Complete", "Spell Check", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                Close()
            End If
        End If

    End Sub

    Private Sub SpellCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The RTF is cleared before the copy is loaded, and RightToLeft is copied only when it is
        ' set to Yes.
        rtbInput.Rtf = ""
        rtbInput.Rtf = GloalFun.return_rtb.rtf
        If GloalFun.return_rtb.RightToLeft = RightToLeft.Yes Then
            rtbInput.RightToLeft = RightToLeft.Yes
        End If
        CheckSpelling(rtbInput.Text)
    End Sub

    Private Sub NewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMenuItem.Click

        ' The Exit While limits this to the first whole-word match. That match turns black and,
        ' when a suggestion is chosen, is replaced; checking then resumes at the next word.
        Dim start As Integer = 0
        Dim strtofind As String = ErrorWordTem
        start = rtbInput.Find(strtofind, start, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
        While start <> -1
            If rtbInput.SelectedText = strtofind Then
                rtbInput.SelectionLength = strtofind.Length
                rtbInput.SelectionColor = Color.Black
                ' With no suggestion selected, lstSuggestion.Text is empty and the word is
                ' kept.
                If lstSuggestion.Text <> "" Then rtbInput.SelectedText = lstSuggestion.Text
            End If
            start = rtbInput.Find(strtofind, start + 1, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
            Exit While
        End While

        CheckSpelling(rtbInput.Text)
    End Sub


    ''' <summary>
    ''' Unlike NewMenuItem_Click, this loop has no Exit While, so every whole-word occurrence of the
    ''' flagged word is recoloured and replaced with the chosen suggestion.
    ''' </summary>
    Private Sub OpenNewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewMenuItem.Click
        Dim start As Integer = 0
        Dim strtofind As String = ErrorWordTem
        start = rtbInput.Find(strtofind, start, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
        While start <> -1
            If rtbInput.SelectedText = strtofind Then
                rtbInput.SelectionLength = strtofind.Length
                rtbInput.SelectionColor = Color.Black
                If lstSuggestion.Text <> "" Then rtbInput.SelectedText = lstSuggestion.Text
            End If
            start = rtbInput.Find(strtofind, start + 1, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
        End While
        CheckSpelling(rtbInput.Text)
    End Sub

    ''' <summary>
    ''' Leaves the word unchanged: the first case-sensitive match turns black and checking moves on,
    ''' so later copies of the word can still be flagged.
    ''' </summary>
    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        Dim start As Integer = 0
        Dim strtofind As String = ErrorWordTem
        start = rtbInput.Find(strtofind, start, RichTextBoxFinds.MatchCase)
        While start <> -1
            If rtbInput.SelectedText = strtofind Then
                rtbInput.SelectionLength = strtofind.Length
                rtbInput.SelectionColor = Color.Black
            End If
            start = rtbInput.Find(strtofind, start + 1, RichTextBoxFinds.MatchCase)
            Exit While
        End While
        CheckSpelling(rtbInput.Text)
    End Sub

    Private Sub SaveAsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsMenuItem.Click
        Dim start As Integer = 0
        Dim strtofind As String = ErrorWordTem
        ' Adding the word to IgnoreList first makes every later CheckSpelling call skip it; the
        ' loop then blackens every case-sensitive match.
        IgnoreList.Add(ErrorWordTem)
        start = rtbInput.Find(strtofind, start, RichTextBoxFinds.MatchCase)
        While start <> -1
            If rtbInput.SelectedText = strtofind Then
                rtbInput.SelectionLength = strtofind.Length
                rtbInput.SelectionColor = Color.Black
            End If
            start = rtbInput.Find(strtofind, start + 1, RichTextBoxFinds.MatchCase)
        End While
        CheckSpelling(rtbInput.Text)
    End Sub


    Private ignoreOnce As List(Of String) = Nothing

    ''' <summary>
    ''' Follows the same steps as SaveMenuItem_Click: the first match is blackened without being
    ''' changed, and checking resumes.
    ''' </summary>
    Private Sub ToolStripLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel1.Click
        Dim start As Integer = 0
        Dim strtofind As String = ErrorWordTem
        start = rtbInput.Find(strtofind, start, RichTextBoxFinds.MatchCase)
        While start <> -1
            If rtbInput.SelectedText = strtofind Then
                rtbInput.SelectionLength = strtofind.Length
                rtbInput.SelectionColor = Color.Black
            End If
            start = rtbInput.Find(strtofind, start + 1, RichTextBoxFinds.MatchCase)
            Exit While
        End While
        CheckSpelling(rtbInput.Text)
    End Sub

    ''' <summary>
    ''' Replaces only the first whole-word match with the double-clicked suggestion, then resumes
    ''' checking.
    ''' </summary>
    Private Sub lstSuggestion_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSuggestion.DoubleClick
        Dim start As Integer = 0
        Dim strtofind As String = ErrorWordTem
        start = rtbInput.Find(strtofind, start, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
        While start <> -1
            If rtbInput.SelectedText = strtofind Then
                rtbInput.SelectionLength = strtofind.Length
                rtbInput.SelectionColor = Color.Black
                rtbInput.SelectedText = lstSuggestion.Text

            End If
            start = rtbInput.Find(strtofind, start + 1, RichTextBoxFinds.MatchCase Or RichTextBoxFinds.WholeWord)
            Exit While
        End While
        CheckSpelling(rtbInput.Text)
    End Sub

    Private Sub lstSuggestion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lstSuggestion_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSuggestion.SelectedIndexChanged

    End Sub
End Class
