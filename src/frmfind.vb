''' <summary>
''' Finds the search term in the text box returned by return_rtb, but only when Check_rtb returns
''' True. Find searches from the start of the text, while Find Next and the Enter key search from
''' just past the current selection, so Find Next relies on the selection an earlier search left
''' behind. Match Case switches between case-sensitive binary comparison and case-insensitive text
''' comparison. Each match is selected and scrolled into view, and focus then goes back to frmMain.
''' </summary>
Public Class frmfind
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        If Check_rtb() = True Then
            Dim mycomp As CompareMethod
            If chkMatchCase.Checked = True Then
                mycomp = vbBinaryCompare
            Else
                mycomp = vbTextCompare
            End If
            ' InStr is 1-based and returns 0 when the term is absent; a match at the very first
            ' character returns 1.
            Dim SelectionIndex As Integer = InStr(1, return_rtb.Text, txtSearchTerm.Text, mycomp)
            ' Comparing an Integer to Nothing tests for 0, the not-found result.
            If SelectionIndex = Nothing Then : MessageBox.Show(txtSearchTerm.Text.ToString() + " موجود نہیں", "نتائج نہیں ملے", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) : Exit Sub : End If
            ' Subtract 1 to turn InStr's 1-based position into Select's 0-based index, so 1
            ' becomes 0.
            return_rtb.Select(SelectionIndex - 1, txtSearchTerm.Text.Length)
            return_rtb.ScrollToCaret()
            frmMain.Focus()
        End If
    End Sub
    Private Sub btnFindNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindNext.Click
        findnext()
    End Sub
    Private Sub findnext()
        If Check_rtb() = True Then
            Dim rtb As Object = return_rtb()
            ' Converts the 0-based SelectionStart to 1-based and adds one more, so the current
            ' match is skipped; SelectionStart 5 gives InStr start 7, which is index 6.
            Dim SelectionIndex As Integer = rtb.SelectionStart + 2
            Dim mycomp As CompareMethod
            If chkMatchCase.Checked = True Then
                mycomp = vbBinaryCompare
            Else
                mycomp = vbTextCompare
            End If
            SelectionIndex = InStr(SelectionIndex, rtb.Text, txtSearchTerm.Text, mycomp)
            If SelectionIndex = Nothing Then : MessageBox.Show(txtSearchTerm.Text.ToString() + " موجود نہیں", "نتائج نہیں ملے", MessageBoxButtons.OK, MessageBoxIcon.Asterisk) : Exit Sub : End If
            rtb.Select(SelectionIndex - 1, txtSearchTerm.Text.Length)
            rtb.ScrollToCaret()
            frmMain.Focus()

        End If
    End Sub
    Private Sub txtSearchTerm_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearchTerm.KeyDown
        ' Enter runs the same search as Find Next.
        If e.KeyCode = Keys.Enter Then
            findnext()
        End If
    End Sub
    Private Sub txtSearchTerm_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearchTerm.KeyPress
        write_urdu(e)
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            txtSearchTerm.Multiline = True
        Else
            txtSearchTerm.Multiline = False
        End If
    End Sub
    Private Sub txtSearchTerm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearchTerm.TextChanged

    End Sub

    Private Sub frmfind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
