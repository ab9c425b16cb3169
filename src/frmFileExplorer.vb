Imports System.IO

Public Class frmFileExplorer
    Dim shownfolder As String
    Private Sub frmFileExplorer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        show_folder(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
    End Sub

    ''' <summary>
    ''' Lists the sub-folders (image 0) and the .txt and .rtf files (image 1) of a folder, each with
    ''' its full path in Tag. Hidden entries are left out. A folder that can not be read leaves the
    ''' list as it was.
    ''' </summary>
    Public Sub show_folder(ByVal folder As String)
        Try
            Dim dir As New DirectoryInfo(folder)
            Dim subdirs() As DirectoryInfo = dir.GetDirectories
            Dim files() As FileInfo = dir.GetFiles
            lstfiles.Items.Clear()
            For Each d As DirectoryInfo In subdirs.OrderBy(Function(x) x.Name)
                If (d.Attributes And FileAttributes.Hidden) = 0 Then lstfiles.Items.Add(d.Name, 0).Tag = d.FullName
            Next
            For Each f As FileInfo In files.OrderBy(Function(x) x.Name)
                If (f.Attributes And FileAttributes.Hidden) = 0 And (LCase(f.Name).EndsWith(".txt") Or LCase(f.Name).EndsWith(".rtf")) Then
                    lstfiles.Items.Add(f.Name, 1).Tag = f.FullName
                End If
            Next
            shownfolder = dir.FullName
            txtpath.Text = shownfolder
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub lstfiles_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstfiles.ItemActivate
        Dim itempath As String = lstfiles.SelectedItems(0).Tag
        If Directory.Exists(itempath) Then
            show_folder(itempath)
        Else
            ' A file opens in a new editor tab, which New_TAB selects, so return_rtb is its editor.
            frmMain.New_TAB()
            open_File(return_rtb(), itempath)
        End If
    End Sub

    Private Sub btnup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnup.Click
        ' The root (and a folder never shown) has no parent to go up to.
        If shownfolder <> "" AndAlso Directory.GetParent(shownfolder) IsNot Nothing Then show_folder(Directory.GetParent(shownfolder).FullName)
    End Sub

    Private Sub txtpath_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtpath.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            show_folder(txtpath.Text)
        End If
    End Sub
End Class
