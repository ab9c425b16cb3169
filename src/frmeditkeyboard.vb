''' <summary>
''' Edits the text of the on-screen key in CurrentKeyboardBtn. OK writes the text box back to the
''' key; Cancel leaves the key as it was. The keyboard compares the key's text before and after.
''' </summary>
Public Class frmeditkeyboard

    Private Sub frmeditkeyboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = CurrentKeyboardBtn.Text
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        CurrentKeyboardBtn.Text = TextBox1.Text
    End Sub
End Class
