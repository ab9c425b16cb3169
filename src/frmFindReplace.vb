Public Class frmFindReplace
    Dim regex As System.Text.RegularExpressions.Regex
    Dim match As System.Text.RegularExpressions.Match
    Dim isFirstFind As Boolean = True

    'We use this function whenever we need to get
    'a regular expression based on what we have specified 
    'in the dialog box.
    Public Function GetRegExpression() As Text.RegularExpressions.Regex
        'Get the search text from the search text box.
        Dim ex_text As String = searchTextBox.Text

        ' When both boxes are checked, regular expression mode wins and the wildcards are ignored.
        If Me.useRegulatExpressionCheckBox.Checked = True Then
            'Do nothing here because what is in the 
            'search text box is already a regular expression!

        ElseIf Me.useWildcardsCheckBox.Checked = True Then
            'If ther user has indicated that he wants 
            'to use wildcard searching, then we need to process
            'the pattern accordingly.

            ex_text = ex_text.Replace("*", "\w*") 'A '*' matches on any characters.
            ' Only "*" and "?" are translated; other regex characters in wildcard text stay
            ' active. For example, "ab*" becomes "\bab\w*\b".
            ex_text = ex_text.Replace("?", "\w") 'A '?' matches on a single character.

            'We purposely place backslash-b's ('\b') around the pattern
            'so that, like wildcard searching, we match the entire word.

            ex_text = String.Format("{0}{1}{0}", "\b", ex_text)
        Else
            'If the user is not using both regular expressions and wildcards,
            'then escape all regular expression characters from the pattern.
            ex_text = System.Text.RegularExpressions.Regex.Escape(ex_text)
        End If

        'If the user wants to match whole word,
        'we place backslash-b's ('\b') around the pattern.
        If matchWholeWordCheckBox.Checked = True Then ex_text = String.Format("{0}{1}{0}", "\b", ex_text)

        Dim reg_ex As Text.RegularExpressions.Regex
        If Me.matchCaseCheckBox.Checked = True Then
            ' An invalid pattern in regular expression mode makes this constructor throw
            ' ArgumentException.
            reg_ex = New Text.RegularExpressions.Regex(ex_text)
        Else
            reg_ex = New Text.RegularExpressions.Regex(ex_text, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        End If

        Return reg_ex
    End Function

    Private Function TryGetRegExpression() As Text.RegularExpressions.Regex
        Try
            Return GetRegExpression()
        Catch ex As ArgumentException
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return Nothing
        End Try
    End Function

    Private Sub FindText()
        If Check_rtb() = True Then
            Dim a = return_rtb()
            ' isFirstFind is reset whenever the search text or an option changes, so the regex is
            ' rebuilt instead of reusing a stale pattern.
            If isFirstFind = True Then
                'Create a regular expression based on
                'the options specified by the user in the dialog box.
                regex = TryGetRegExpression()
                If regex Is Nothing Then Return
                'Start finding matches from beginning.
                match = regex.Match(a.Text)
                'Set the "isFirstFind" variable to false so that
                'matches that are successfully found will not be erased.
                isFirstFind = False
            Else
                ' Resume one character after the start of the previous match, so overlapping
                ' matches are also found; for example, a match at index 10 makes the next search
                ' start at 11. Math.Min keeps the start within the text length, which Regex.Match
                ' requires.
                match = regex.Match(a.Text, Math.Min(match.Index + 1, CStr(a.Text).Length))
            End If

            'If a match is found, we will select it.
            If match.Success = True Then
                a.SelectionStart = match.Index
                a.SelectionLength = match.Length
                a.Focus()
            Else
                ' After a failed search the next Find starts again from the beginning of the
                ' document.
                MessageBox.Show(String.Format("Cannot find '{0}'.   ", searchTextBox.Text), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                'Set this variable to true in order to delete
                'the previous found and selected text.
                isFirstFind = True
            End If
        End If
    End Sub

    Private Sub findButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles findButton.Click
        FindText()
    End Sub
    Private Sub replaceButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles replaceButton.Click
        If Not Check_rtb() = True Then Return
        Dim a = return_rtb()
        Dim replace_regex = TryGetRegExpression()
        If replace_regex Is Nothing Then Return
        ' This local match hides the field, so checking the selection does not move the Find
        ' position.
        Dim match As Text.RegularExpressions.Match = replace_regex.Match(a.SelectedText)
        If match.Success = True Then
            ' Replace only when the match covers the whole selection, so a selection that merely
            ' contains a match is left alone.
            If match.Value = a.SelectedText Then a.SelectedText = replaceTextBox.Text
        End If
        FindText()
    End Sub
    Private Sub replaceAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles replaceAllButton.Click
        If Not Check_rtb() = True Then Return
        Dim a = return_rtb()
        Dim replace_regex = TryGetRegExpression()
        If replace_regex Is Nothing Then Return
        Dim begin_index As Integer = a.SelectionStart
        ' Outside regular expression mode "$" is doubled so the replacement text is inserted
        ' literally; in regular expression mode "$" sequences such as "$1" are substitutions.
        Dim replace_with As String = replaceTextBox.Text
        If Not Me.useRegulatExpressionCheckBox.Checked Then replace_with = replace_with.Replace("$", "$$")
        Dim replaced_text As String = replace_regex.Replace(a.Text, replace_with)
        ' Unchanged text is reported as "Cannot find", also when every match is replaced by
        ' identical text.
        If Not a.Text = replaced_text Then
            a.Text = replaced_text
            MessageBox.Show("Replacements are made.   ", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            'Remember, when we call the replace function, 
            'the value of the SelectionStart variable will change.
            'So, lets restore what is the beginning of the  
            'selection before we do the replace all.
            a.SelectionStart = begin_index
        Else
            MessageBox.Show(String.Format("Cannot find '{0}'.   ", searchTextBox.Text), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        a.Focus()
    End Sub
    Private Sub matchWholeWordCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matchWholeWordCheckBox.CheckedChanged
        isFirstFind = True
    End Sub

    Private Sub matchCaseCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles matchCaseCheckBox.CheckedChanged
        isFirstFind = True
    End Sub

    Private Sub useWildcardsCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles useWildcardsCheckBox.CheckedChanged
        isFirstFind = True
    End Sub

    Private Sub useRegulatExpressionCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles useRegulatExpressionCheckBox.CheckedChanged
        isFirstFind = True
    End Sub

    Private Sub searchTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles searchTextBox.KeyPress
        write_urdu(e)
    End Sub

    Private Sub searchTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles searchTextBox.TextChanged
        isFirstFind = True
    End Sub

    Private Sub replaceTextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles replaceTextBox.KeyPress
        write_urdu(e)
    End Sub
End Class
