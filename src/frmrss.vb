Imports System.IO

Public Class frmrss
    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        Try
            ' A tab would split the line in the wrong place, so the title must not hold one.
            If Trim(txttitle.Text) = "" Or Trim(txturl.Text) = "" Or txttitle.Text.Contains(vbTab) Then
                MsgBox("Please enter a title and the address of the feed.")
                Exit Sub
            End If
            ' One "title<TAB>url" line per feed, the format frmMain's "Select Feed" reads. The
            ' leading line break starts it on a new line even if the file does not end with one.
            Dim rsspath As String = Application.StartupPath & "\rss.txt"
            Dim newline As String = Trim(txttitle.Text) & vbTab & Trim(txturl.Text)
            If File.Exists(rsspath) Then newline = vbCrLf & newline
            My.Computer.FileSystem.WriteAllText(rsspath, newline, True, System.Text.Encoding.UTF8)
            ' "Select Feed" builds its list only while it is empty, so emptying it makes the next
            ' hover list the new feed.
            frmMain.btnRssNews.DropDownItems.Clear()
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
