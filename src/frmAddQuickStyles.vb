' Saves the current contents of frmMain.rtbstyles as an RTF file in a Styles folder beside the
' executable, creating the folder if needed. The file is named from the typed text after
' replace_Special_chrac. It then clears frmMain's style menu and calls InitLists before closing.
Imports System.IO
Public Class frmAddQuickStyles

    Private Sub frmAddQuickStyles_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The name box takes return_rtb's font only when Check_rtb returns True.
        If Check_rtb() = True Then
            ExtendedRichTextBox1.Font = return_rtb.font
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click
        Dim qfilename As String = Application.StartupPath & "\Styles\" & replace_Special_chrac(ExtendedRichTextBox1.Text) & ".rtf"

        If Not Directory.Exists(Application.StartupPath & "\Styles") Then

            Directory.CreateDirectory(Application.StartupPath & "\Styles")
        End If

        ' An existing style file with the same name is never overwritten; the user gets a message
        ' and the form stays open.
        If Not System.IO.File.Exists(qfilename) Then
            frmMain.rtbstyles.SaveFile(qfilename, Windows.Forms.RichTextBoxStreamType.RichText)

            frmMain.lststyles.DropDownItems.Clear()
            frmMain.InitLists()
            Me.Close()
        Else
            MsgBox("Style Already Exists")
        End If

    End Sub

    Private Sub ExtendedRichTextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ExtendedRichTextBox1.KeyPress
        GloalFun.write_urdu(e)
    End Sub

    Private Sub ExtendedRichTextBox1_TextChanged(sender As Object, e As System.EventArgs) Handles ExtendedRichTextBox1.TextChanged

    End Sub
End Class
