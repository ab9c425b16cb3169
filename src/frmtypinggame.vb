Public Class frmtypinggame
    Dim words As New List(Of String)
    Dim rightcount As Integer = 0
    Dim wrongcount As Integer = 0
    Dim rnd As New Random

    Private Sub frmtypinggame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.File.Exists(UrduWordsListPath) Then
            For Each word As String In IO.File.ReadAllLines(UrduWordsListPath)
                If Trim(word) <> "" Then words.Add(Trim(word))
            Next
        End If
        If words.Count = 0 Then
            btncheck.Enabled = False
            MsgBox("Urdu Words List Not Found (\WordsList\UrduWordsList.txt)", MsgBoxStyle.Critical, "Error")
        Else
            next_word()
        End If
    End Sub

    ''' <summary>Shows a word picked at random from the list and empties the typing box.</summary>
    Sub next_word()
        lblword.Text = words(rnd.Next(words.Count))
        txttype.Text = ""
        txttype.Focus()
    End Sub

    Private Sub txttype_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttype.KeyPress
        write_urdu(e)
    End Sub

    ''' <summary>
    ''' Enter (the form's accept button) or Check scores the typed word against the shown one and
    ''' moves on to the next word.
    ''' </summary>
    Private Sub btncheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncheck.Click
        If Trim(txttype.Text) = lblword.Text Then
            rightcount += 1
        Else
            wrongcount += 1
        End If
        lblright.Text = "Right: " & rightcount
        lblwrong.Text = "Wrong: " & wrongcount
        next_word()
    End Sub
End Class
