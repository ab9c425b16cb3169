' Keeps a list of two-part rules, each stored as one text line joined by "|", in the file at
' ShortCutTextPath. The list box mirrors that file: loading shows only lines with a bar, and each
' add or delete rewrites the whole file from the list box, then rereads it into the shared
' ShortCutText array.
Imports System.IO
Public Class frmShortcutText

    Sub load_listbox()
        UrduListBox1.Items.Clear()
        ShortCutText = IO.File.ReadAllLines(ShortCutTextPath)
        For Each wrd In ShortCutText
            ' Lines without a bar are left out of the list, so the next save drops them from the
            ' file.
            If wrd.Contains("|") Then UrduListBox1.Items.Add(wrd)
        Next
    End Sub
    Sub save_listbox()
        Try
            Using sw As New StreamWriter(ShortCutTextPath)

                For I As Integer = 0 To UrduListBox1.Items.Count - 1
                    sw.WriteLine(UrduListBox1.Items.Item(I))
                Next I

            End Using
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' Rereads the file so ShortCutText matches what was written; this also runs when the write
        ' failed.
        ShortCutText = IO.File.ReadAllLines(ShortCutTextPath)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If RichTextBox1.Text = "" Or RichTextBox2.Text = "" Then
            MsgBox("Please add some rule")
        Else
            UrduListBox1.Items.Add(RichTextBox2.Text + "|" + RichTextBox1.Text)
        End If
        ' Runs even when the rule was rejected, rewriting the file with the list unchanged.
        save_listbox()
    End Sub

    Private Sub frmShortcutText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        load_listbox()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If UrduListBox1.Text <> "" Then
            UrduListBox1.Items.RemoveAt(UrduListBox1.SelectedIndex)
            save_listbox()
            load_listbox()

        End If
    End Sub

    ''' <summary>
    ''' Both text boxes pass each keystroke's event arguments to write_urdu.
    ''' </summary>
    Private Sub RichTextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox2.KeyPress
        GloalFun.write_urdu(e)
    End Sub

    Private Sub RichTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox1.KeyPress
        GloalFun.write_urdu(e)

    End Sub

    Private Sub UrduListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrduListBox1.SelectedIndexChanged

    End Sub
End Class
