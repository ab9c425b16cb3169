' TEMPORARY compile stubs, replaced by issue 10/11 work.
Partial Class frmMain
    Private Sub rtb_MouseDown(sender As Object, e As MouseEventArgs)
    End Sub
    Private Sub rtb_MouseMove(sender As Object, e As MouseEventArgs)
    End Sub
    Private Sub rtb_MouseUp(sender As Object, e As MouseEventArgs)
    End Sub
    Private Sub rtb_KeyDown(sender As Object, e As KeyEventArgs)
    End Sub
    Private Sub rtb_MouseLeave(sender As Object, e As EventArgs)
    End Sub
    Private Sub pb_MouseDown(sender As Object, e As MouseEventArgs)
    End Sub
    Private Sub FrequentWordsClick(sender As Object, e As EventArgs)
    End Sub
    Private Sub DefaultFontClick(sender As Object, e As EventArgs)
    End Sub
    Public Sub ClipboardDict(word As String)
    End Sub
End Class
