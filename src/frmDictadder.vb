''' <summary>
''' Dictionary entry form. Each Urdu input box has its own KeyPress handler with the same body, so a
''' change to one should be copied to the rest.
''' </summary>
Public Class frmDictadder
    Private Sub rtburdumean_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdumean.KeyPress
        ' Backspace, Enter and the other control keys pass through unchanged, so deleting and new
        ' lines still work; every other key goes through the mapping.
        If Not Char.IsControl(e.KeyChar) Then
            ' Setting KeyChar makes the box insert the mapped letter instead of the typed key;
            ' ChrW(AscW(...)) keeps a single character.
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Trim(rtbengword.Text) = "" Or join_lines(rtburdumean) = "" Then
                MsgBox("Please enter a word and its meanings.")
                Exit Sub
            End If
            Dim dict As String = find_dict(True, 1)
            If dict = "" Then
                MsgBox("No English Dictionary Found in " & EnableDictsPath, MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' An English entry is "word<TAB>meaning1, meaning2".
            Dim lines As New List(Of String)(IO.File.ReadAllLines(dict))
            lines.Add(Trim(rtbengword.Text) & vbTab & join_lines(rtburdumean))
            save_dict(dict, lines)
            MsgBox(Trim(rtbengword.Text) & " added to " & dict.Substring(EnableDictsPath.Length))
            rtbengword.Text = ""
            rtburdumean.Text = ""
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>The non-blank lines of a box, trimmed and joined with ", ".</summary>
    Function join_lines(ByVal box As RichTextBox) As String
        Return String.Join(", ", box.Lines.Select(Function(line) Trim(line)).Where(Function(line) line <> ""))
    End Function

    ''' <summary>
    ''' The path of the first dictionary in Dict\Enabled whose header line ("Lang|Field1|...")
    ''' names its language in Latin letters (english True) or not (english False) and has at least
    ''' the given number of fields; "" when there is none.
    ''' </summary>
    Public Shared Function find_dict(ByVal english As Boolean, ByVal fields As Integer) As String
        If IO.Directory.Exists(EnableDictsPath) Then
            For Each fil As IO.FileInfo In New IO.DirectoryInfo(EnableDictsPath).GetFiles
                If LCase(fil.Name).EndsWith(".txt") Then
                    Dim header As String = IO.File.ReadLines(EnableDictsPath & fil.Name).FirstOrDefault & ""
                    If header.Contains("|") Then
                        ' check_eng gives Nothing for an empty language, which counts as not English.
                        If check_eng(header.Substring(0, header.IndexOf("|"))) = english And header.Split("|").Length - 1 >= fields Then
                            Return EnableDictsPath & fil.Name
                        End If
                    End If
                End If
            Next
        End If
        Return ""
    End Function

    ''' <summary>
    ''' Writes a dictionary back, then drops what frmMain built from it (its ".names" word list and
    ''' the loaded dictionaries, which Load_Dicts rebuilds), so lookups see the new entries.
    ''' </summary>
    Public Shared Sub save_dict(ByVal dict As String, ByVal lines As List(Of String))
        IO.File.WriteAllLines(dict, lines, System.Text.Encoding.UTF8)
        IO.File.Delete(dict.Substring(0, dict.Length - 4) & ".names")
        MyDictCollection.Items.Clear()
    End Sub

    Private Sub rtburduword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburduword.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdupron_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdupron.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdumurak_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdumurak.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdulang_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdulang.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub rtburdumutra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdumutra.KeyPress
        If Not Char.IsControl(e.KeyChar) Then
            e.KeyChar = ChrW(AscW(Ascii2Urdu.AsciiToUrdu(AscW(e.KeyChar))))
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            If Trim(rtburduword.Text) = "" Then
                MsgBox("Please enter a word.")
                Exit Sub
            End If
            Dim dict As String = find_dict(False, 6)
            If dict = "" Then
                MsgBox("No Urdu Dictionary Found in " & EnableDictsPath, MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' An Urdu entry is "word<TAB>pronunciation<TAB>language<TAB>gender and number<TAB>
            ' synonyms<TAB>English<TAB>compounds", the lists joined with ", " (frmdict's layout).
            Dim lines As New List(Of String)(IO.File.ReadAllLines(dict))
            lines.Add(Trim(rtburduword.Text) & vbTab & Trim(rtburdupron.Text) & vbTab & Trim(rtburdulang.Text) & vbTab & Trim(rtbsiga.Text) & vbTab & join_lines(rtburdumutra) & vbTab & join_lines(rtburduenglish) & vbTab & join_lines(rtburdumurak))
            save_dict(dict, lines)
            MsgBox(Trim(rtburduword.Text) & " added to " & dict.Substring(EnableDictsPath.Length))
            For Each box As RichTextBox In New RichTextBox() {rtburduword, rtburdupron, rtburdulang, rtbsiga, rtburdumutra, rtburduenglish, rtburdumurak}
                box.Text = ""
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
