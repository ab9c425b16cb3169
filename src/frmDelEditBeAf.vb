''' <summary>
''' Lets the user edit the BeAf rule file in a rich text box and save it back. On load it copies the
''' shared rich text box font when one is available, switches right-to-left off if the local or
''' hindi button on frmMain is checked, and closes if the file is missing. Saving keeps only lines
''' containing "|", rebuilds the file from them, and removes frmMain's selected-text menu items
''' tagged "BeAf:".
''' </summary>
Public Class frmDelEditBeAf

    Private Sub frmDelEditBeAf_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If GloalFun.Check_rtb() = True Then
            Me.ExtendedRichTextBox1.Font = GloalFun.return_rtb.Font
        End If

        If frmMain.btnlocal.Checked = True Then
            Me.ExtendedRichTextBox1.RightToLeft = Windows.Forms.RightToLeft.No
        End If

        If frmMain.btnhindi.Checked = True Then
            Me.ExtendedRichTextBox1.RightToLeft = Windows.Forms.RightToLeft.No
        End If

        If IO.File.Exists(GloalFun.BeAfpath) Then
            Me.ExtendedRichTextBox1.Text = IO.File.ReadAllText(GloalFun.BeAfpath)
        Else
            MsgBox("No Rule Found,Add New Rule", MsgBoxStyle.Information)
            Me.Close()
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim SpellingList As New List(Of String)

        Dim inputMembers() As String = Me.ExtendedRichTextBox1.Lines

        For Each item As String In inputMembers

            ' A line of 81 characters still passes; one of 82 aborts the whole save before the
            ' file is touched.
            If item.Length > 81 Then

                MsgBox(item.Substring(0, 80) & ".... Is Too Big And Cannot Be Added, Please Re Edit.")
                Return
            End If

            ' Lines without "|", including blank ones, are dropped silently.
            If item.Contains("|") Then
                SpellingList.Add(item)
            End If

        Next item

        If IO.File.Exists(GloalFun.BeAfpath) Then
            ' Deleting first lets the appending writes below rebuild the file from scratch; each
            ' entry is prefixed with a newline, so the file starts with an empty line.
            Kill(GloalFun.BeAfpath)
        End If

        For Each Strings As String In SpellingList

            My.Computer.FileSystem.WriteAllText(GloalFun.BeAfpath, vbNewLine & Strings, True, System.Text.Encoding.UTF8)

        Next

        ' Items are collected first because removing them while looping over DropDownItems would
        ' break the enumeration.
        Dim DeleteItem As New List(Of ToolStripItem)
        For Each item As Object In frmMain.SelectedTextToolStripMenuItem.DropDownItems

            If item.tag = "BeAf:" Then
                DeleteItem.Add(item)
            End If

        Next

        For Each item As ToolStripItem In DeleteItem
            frmMain.SelectedTextToolStripMenuItem.DropDownItems.Remove(item)
        Next

        Me.Close()

    End Sub

    Private Sub ExtendedRichTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ExtendedRichTextBox1.KeyPress
        GloalFun.write_urdu(e)
    End Sub

    Private Sub ExtendedRichTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExtendedRichTextBox1.TextChanged

    End Sub
End Class
