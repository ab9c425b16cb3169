' Takes a pair of entries typed into two rich text boxes, with each keypress passed to
' GloalFun.write_urdu, and appends them to the file at BeAfpath. After saving, it removes the
' "BeAf:" items from frmMain's selected-text menu and closes the form; any failure shows a message
' box and leaves the form open.
Imports System.Windows.Forms.RichTextBoxStreamType
Imports System.ComponentModel
Public Class frmAddNewBeAf


    Private Sub ExtendedRichTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ExtendedRichTextBox1.KeyPress
        GloalFun.write_urdu(e)
    End Sub

    Private Sub ExtendedRichTextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ExtendedRichTextBox2.KeyPress
        GloalFun.write_urdu(e)
    End Sub

    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        Try
            ' The new line is appended in UTF-8, with a line break before it and "|" separating
            ' the two entries, e.g. "a" and "b" add CRLF + "a|b".
            My.Computer.FileSystem.WriteAllText(BeAfpath, vbCrLf & ExtendedRichTextBox1.Text & "|" & ExtendedRichTextBox2.Text, True, System.Text.Encoding.UTF8)
            ' Matching items are gathered first and removed in a second loop, because removing
            ' them from DropDownItems while it is being enumerated would break the For Each.
            Dim tempdel As New List(Of ToolStripItem)
            For Each ite In frmMain.SelectedTextToolStripMenuItem.DropDownItems
                If ite.tag = "BeAf:" Then
                    tempdel.Add(ite)
                End If

            Next

            For Each ite2 In tempdel
                frmMain.SelectedTextToolStripMenuItem.DropDownItems.Remove(ite2)


            Next
            Me.Close()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub frmAddNewBeAf_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' In local or hindi mode both boxes are switched to left-to-right; otherwise they keep
        ' their designer setting.
        If frmMain.btnlocal.Checked = True Then
            ExtendedRichTextBox1.RightToLeft = Windows.Forms.RightToLeft.No
            ExtendedRichTextBox2.RightToLeft = Windows.Forms.RightToLeft.No
        End If
        If frmMain.btnhindi.Checked = True Then
            ExtendedRichTextBox1.RightToLeft = Windows.Forms.RightToLeft.No
            ExtendedRichTextBox2.RightToLeft = Windows.Forms.RightToLeft.No
        End If
    End Sub
End Class
