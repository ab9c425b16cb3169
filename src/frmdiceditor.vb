''' <summary>
''' A form for looking up, editing and saving the dictionary lines of one word, with one set of
''' boxes for an English dictionary and one for an Urdu dictionary. A lookup uses word_dict to pick
''' the dictionary file and then shows the lines that begin with the word and a tab. A save rebuilds
''' those lines from the edited box and passes them to save_word, which replaces the word's lines in
''' the file. Labels in the Urdu box are coloured by color_richtextbox. Keys typed in the Urdu boxes
''' and the English lines box go through GloalFun.write_urdu. The menus and toolbar buttons give
''' clipboard, undo and redo on the two lines boxes.
''' </summary>
Public Class frmdiceditor

    ''' <summary>
    ''' The whole Urdu dictionary file as read by the latest Urdu lookup; each lookup replaces it.
    ''' </summary>
    Dim myurdudic() As String
    Dim myengdic() As String
    ' The fields of an Urdu entry in the order of its line, word first; the Urdu box shows each
    ' behind its label (the labels color_richtextbox colours).
    Dim urdulabels() As String = {":لفظ:", ":ادائیگی:", ":زبان:", ":صیغہ:", ":مترادفات:", ":انگریزی:", ":مرکبات:"}
    ''' <summary>
    ''' The parameter is untyped, so calls on it are late bound and the Select and colour calls need
    ''' a RichTextBox at run time.
    ''' </summary>
    Public Sub color_richtextbox(ByVal richtextbox)
        Dim word As New List(Of String)
        word.Add(":لفظ:")
        word.Add(":ادائیگی:")
        word.Add(":زبان:")
        word.Add(":صیغہ:")
        word.Add(":مترادفات:")
        word.Add(":انگریزی:")
        word.Add(":مرکبات:")
        If (richtextbox.Text.Length > 0) Then
            ' Select moves the caret, so its position is kept here and restored once colouring
            ' ends.
            Dim store As Integer = richtextbox.SelectionStart
            richtextbox.Select(0, richtextbox.Text.Length)
            ' Turning all the text black first clears blue left on text that is no longer a label.
            richtextbox.SelectionColor = Color.Black
            richtextbox.DeselectAll()
            For Each tag As String In word
                Dim marker As Integer = 0
                ' Both sides are upper-cased so the match ignores case. The marker moves one past
                ' each hit's start, so overlapping hits are found, and the loop stops when IndexOf
                ' returns -1.
                While richtextbox.Text.ToUpper.IndexOf(tag.ToUpper(), marker) >= 0
                    marker = richtextbox.Text.ToUpper.IndexOf(tag.ToUpper(), marker)
                    richtextbox.Select(marker, tag.Length)
                    richtextbox.SelectionColor = Color.Blue
                    marker += 1
                End While
            Next
            richtextbox.SelectionStart = store
        End If
    End Sub
  
    Private Sub frmdiceditor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The boxes keep fixed margins. For example, an 800 by 600 form gives lines boxes of 760
        ' by 460 and word boxes 620 wide.
        rtburdulines.Width = Me.Width - 40
        rtburdulines.Height = Me.Height - 140
        rtburduword.Width = Me.Width - 180
        rtbengword.Width = Me.Width - 180
        rtbengllines.Width = Me.Width - 40
        rtbengllines.Height = Me.Height - 140
        Me.Refresh()
    End Sub

    Private Sub frmdiceditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both context menus are set to lay out left to right rather than take the setting they
        ' would otherwise inherit.
        CMSEnglish.RightToLeft = Windows.Forms.RightToLeft.No
        CMSUrdu.RightToLeft = Windows.Forms.RightToLeft.No
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Try
            Dim word As String = Trim(rtbengword.Text)
            ' English dictionaries are looked up with a field count of 1. The Urdu buttons pass 6.
            Dim dict As String = word_dict(word, True, 1)
            If dict = "" Then Exit Sub
            ' Each entry of the word is one line of the box, what follows "word<TAB>".
            myengdic = IO.File.ReadAllLines(dict)
            rtbengllines.Text = ""
            For Each line As String In myengdic
                ' The match ignores case, and the tab stops a longer word with the same start from
                ' matching. For example, with the word "run", the line "Run<TAB>to move fast"
                ' shows "to move fast".
                If LCase(line).StartsWith(LCase(word & vbTab)) Then rtbengllines.AppendText(line.Substring(word.Length + 1) & vbNewLine)
            Next
            If rtbengllines.Text = "" Then MsgBox(word & " Not Found")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim word As String = Trim(rtbengword.Text)
            Dim dict As String = word_dict(word, True, 1)
            If dict = "" Then Exit Sub
            Dim entries As New List(Of String)
            For Each line As String In rtbengllines.Lines
                ' Each non-blank line is stored behind the word as typed, so the typed casing
                ' replaces the file's casing. For example, "run" and "to move" give "run<TAB>to
                ' move".
                If Trim(line) <> "" Then entries.Add(word & vbTab & Trim(line))
            Next
            save_word(dict, word, entries)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' The dictionary a tab edits (frmDictadder.find_dict), or "" after telling the user that the
    ''' word is empty or that there is no such dictionary.
    ''' </summary>
    Function word_dict(ByVal word As String, ByVal english As Boolean, ByVal fields As Integer) As String
        If word = "" Then
            MsgBox("Please enter a word.")
            Return ""
        End If
        ' The field count is passed to find_dict unchanged.
        Dim dict As String = frmDictadder.find_dict(english, fields)
        If dict = "" Then MsgBox("No " & If(english, "English", "Urdu") & " Dictionary Found in " & EnableDictsPath, MsgBoxStyle.Critical)
        Return dict
    End Function

    ''' <summary>
    ''' Puts the entries in place of every line of the word, where its first line was (at the end
    ''' for a new word), and saves the dictionary. No entries deletes the word.
    ''' </summary>
    Sub save_word(ByVal dict As String, ByVal word As String, ByVal entries As List(Of String))
        Dim lines As New List(Of String)
        Dim at As Integer = -1
        ' Every line of the word is dropped, and the word's first position is taken as an index
        ' into the kept lines. For example, A, w1, B, w2, C keeps A, B, C with the position at 1,
        ' so the result is A, the new entries, B, C.
        For Each line As String In IO.File.ReadAllLines(dict)
            If LCase(line).StartsWith(LCase(word & vbTab)) Then
                If at = -1 Then at = lines.Count
            Else
                lines.Add(line)
            End If
        Next
        If at = -1 Then at = lines.Count
        lines.InsertRange(at, entries)
        frmDictadder.save_dict(dict, lines)
        ' Only the part of the path after EnableDictsPath is shown, so dict must be at least that
        ' long. A shorter path throws, and the caller's Catch reports the error.
        MsgBox(word & " saved in " & dict.Substring(EnableDictsPath.Length))
    End Sub

    Private Sub rtbengllines_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbengllines.KeyPress
        GloalFun.write_urdu(e)
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Try
            Dim dict As String = word_dict(Trim(rtburduword.Text), False, 6)
            If dict = "" Then Exit Sub
            ' A ":لفظ:" line starts an entry and each labelled line fills its field; other lines are
            ' left out.
            Dim entries As New List(Of String)
            ' This stays Nothing until the first ":لفظ:" line, so labelled lines before it are
            ' dropped.
            Dim fields() As String = Nothing
            For Each line As String In rtburdulines.Lines
                For i As Integer = 0 To urdulabels.Length - 1
                    If line.StartsWith(urdulabels(i)) Then
                        If i = 0 Then
                            ' A new word label closes the entry before it.
                            If fields IsNot Nothing Then entries.Add(String.Join(vbTab, fields))
                            ' There are seven empty slots. String.Join writes an unset slot as an
                            ' empty field, so every entry has six tabs.
                            fields = New String(urdulabels.Length - 1) {}
                        End If
                        ' A repeated label overwrites the earlier value. Trim removes the space
                        ' that the lookup writes after each label.
                        If fields IsNot Nothing Then fields(i) = Trim(line.Substring(urdulabels(i).Length))
                    End If
                Next
            Next
            If fields IsNot Nothing Then entries.Add(String.Join(vbTab, fields))
            ' The lines removed are those of the word in the word box. The saved entries start
            ' with whatever each ":لفظ:" line holds, which can differ from that word.
            save_word(dict, Trim(rtburduword.Text), entries)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            Dim word As String = Trim(rtburduword.Text)
            Dim dict As String = word_dict(word, False, 6)
            If dict = "" Then Exit Sub
            myurdudic = IO.File.ReadAllLines(dict)
            rtburdulines.Text = ""
            For Each line As String In myurdudic
                If LCase(line).StartsWith(LCase(word & vbTab)) Then
                    ' Extra tab-separated parts past the seventh are not shown, and missing parts
                    ' are shown as empty.
                    Dim parts() As String = line.Split(vbTab)
                    For i As Integer = 0 To urdulabels.Length - 1
                        rtburdulines.AppendText(urdulabels(i) & " " & If(i < parts.Length, parts(i), "") & vbNewLine)
                    Next
                End If
            Next
            If rtburdulines.Text = "" Then MsgBox(word & " Not Found")
            ' Colouring runs after the text is complete, and it runs even when nothing was found.
            color_richtextbox(rtburdulines)
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub rtburduword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburduword.KeyPress
        GloalFun.write_urdu(e)

    End Sub

    Private Sub rtburdulines_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdulines.KeyPress
        GloalFun.write_urdu(e)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        rtbengllines.Copy()
        rtbengllines.Focus()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        rtbengllines.Cut()
        rtbengllines.Focus()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        rtbengllines.Paste()
        rtbengllines.Focus()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' Replacing the selection with nothing deletes it without touching the clipboard.
        rtbengllines.SelectedText = ""
        rtbengllines.Focus()
    End Sub

    Private Sub SellectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SellectAllToolStripMenuItem.Click
        rtbengllines.SelectAll()
        rtbengllines.Focus()

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' These menu items do on the Urdu lines box what the items above do on the English one.
        rtburdulines.Copy()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        rtburdulines.Cut()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        rtburdulines.Paste()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        rtburdulines.SelectedText = ""
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        rtburdulines.SelectAll()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' Focus goes back to the box so typing can carry on after the toolbar click.
        rtbengllines.Undo()
        rtbengllines.Focus()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        rtbengllines.Redo()
        rtbengllines.Focus()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        ' Undo and redo act on the Urdu lines box only, never on the Urdu word box.
        rtburdulines.Undo()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        rtburdulines.Redo()
        rtburdulines.Focus()
    End Sub
End Class
