Imports System.IO

Public Class frmAutocomplete
    Private Sub frmAutocomplete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both settings are kept as text; Val reads a non-number as 0, which the boxes raise to
        ' their minimum.
        numlength.Value = Math.Max(numlength.Minimum, Math.Min(numlength.Maximum, Val(My.Settings.AutoCompleteLength)))
        numinterval.Value = Math.Max(numinterval.Minimum, Math.Min(numinterval.Maximum, Val(My.Settings.AutoCompleteInterval)))
    End Sub

    Private Sub txtword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtword.KeyPress
        write_urdu(e)
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        Try
            Dim word As String = Trim(txtword.Text)
            If word = "" Then Exit Sub
            ' The list is one word per line; a word already in it is not added twice.
            Dim words As New List(Of String)
            If File.Exists(UrduWordsListPath) Then words.AddRange(File.ReadAllLines(UrduWordsListPath))
            If words.Contains(word) Then
                MsgBox(word & " is already in the list.")
                Exit Sub
            End If
            words.Add(word)
            File.WriteAllLines(UrduWordsListPath, words, System.Text.Encoding.UTF8)
            ' The autocomplete menu gets the whole list again, as set_urdu gives it.
            UrduWordsList = words.ToArray
            frmMain.AutocompleteMenu1.SetAutocompleteItems(UrduWordsList)
            txtword.Text = ""
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub btnsettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsettings.Click
        My.Settings.AutoCompleteLength = numlength.Value
        My.Settings.AutoCompleteInterval = numinterval.Value
        My.Settings.Save()
        frmMain.AutocompleteMenu1.MinFragmentLength = numlength.Value
        frmMain.AutocompleteMenu1.AppearInterval = numinterval.Value
    End Sub
End Class
