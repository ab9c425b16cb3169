' Lets the user recover rich-text files left as .tmp files in tmpFilesPath. Loading lists them,
' and the buttons either reopen the selected file or every file in new editor tabs, or delete them
' all and close. Each open calls frmMain.New_TAB first and loads into return_rtb only when
' Check_rtb returns True.
Imports System.IO
Public Class frmCrashReporter


    Private Sub frmCrashReporter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Dir As New DirectoryInfo(tmpFilesPath)
        Dim File As FileInfo


        ' Get all files in the directory.
        For Each File In Dir.GetFiles


            ' LCase makes the extension test case-insensitive; tmp.tmp is kept out of the list, so
            ' it is never offered for opening or deletion.
            If LCase(File.Name).EndsWith(".tmp") Then
                If File.Name <> "tmp.tmp" Then UrduListBox1.Items.Add(File.Name)
            End If


        Next

        ' With nothing to recover, the form closes itself as soon as it loads.
        If UrduListBox1.Items.Count <= 0 Then Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If UrduListBox1.Text <> "" Then
            frmMain.New_TAB()
            If (Check_rtb() = True) Then
                ' The folder and the file name are joined by plain concatenation, so tmpFilesPath
                ' must end with a path separator.
                return_rtb.LoadFile(tmpFilesPath & UrduListBox1.Text, RichTextBoxStreamType.RichText)
            End If
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        For Each item In UrduListBox1.Items
            frmMain.New_TAB()
            If (Check_rtb() = True) Then
                return_rtb.LoadFile(tmpFilesPath & item, RichTextBoxStreamType.RichText)
            End If
        Next
    End Sub

    Private Sub UrduListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UrduListBox1.DoubleClick
        Button1.PerformClick()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        For Each item In UrduListBox1.Items
            If item.ToString <> "tmp.tmp" Then
                Kill(tmpFilesPath & item.ToString)
            End If
        Next
        Me.Close()
    End Sub
End Class
