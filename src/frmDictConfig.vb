' Lets the user move dictionary text files between an enabled folder and a disabled folder, and
' saves several dictionary settings. load_data lists the .txt files of both folders in the two
' list boxes and fills the cross-dictionary combo from the enabled folder. It runs when the form
' loads and again after every move, so the lists always follow the folders on disk. Each
' successful move also empties the shared GloalFun.MyDictCollection, and the remaining buttons
' write single values to My.Settings.
Imports System.IO

Public Class frmDictConfig

    Sub load_data()
        Me.lstboxdisabled.Items.Clear()
        Me.lstboxenabled.Items.Clear()
        ' Both lists are cleared first, so a missing folder leaves its list empty.
        If Directory.Exists(GloalFun.EnableDictsPath) = True Then
            Dim di As New IO.DirectoryInfo(GloalFun.EnableDictsPath)
            Dim aryFi As IO.FileInfo() = di.GetFiles()
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                ' LCase makes the extension test case-insensitive: "Words.TXT" is listed, while
                ' files with other extensions are skipped.
                If LCase(fi.Name).EndsWith(".txt") = True Then
                    Me.lstboxenabled.Items.Add(fi.Name)
                End If
            Next
        End If


        If Directory.Exists(GloalFun.DisableDictsPath) = True Then
            Me.lstboxdisabled.Items.Clear()
            Dim di As New IO.DirectoryInfo(GloalFun.DisableDictsPath)
            Dim aryFi As IO.FileInfo() = di.GetFiles()
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                If LCase(fi.Name).EndsWith(".txt") = True Then
                    Me.lstboxdisabled.Items.Add(fi.Name)
                End If
            Next
        End If

        ' The combo offers only enabled dictionaries, read from the same folder as the enabled
        ' list.
        If Directory.Exists(GloalFun.EnableDictsPath) = True Then
            Me.Cborossdict.Items.Clear()
            Dim di As New IO.DirectoryInfo(GloalFun.EnableDictsPath)
            Dim aryFi As IO.FileInfo() = di.GetFiles()
            Dim fi As IO.FileInfo
            For Each fi In aryFi
                If LCase(fi.Name).EndsWith(".txt") = True Then
                    Me.Cborossdict.Items.Add(fi.Name)
                End If
            Next
        End If
    End Sub
    Private Sub frmDictConfig_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call load_data()
    End Sub
    Private Sub btnDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisable.Click
        Try
            If Me.lstboxenabled.Text = "" Then
                MsgBox("Please select any dictionary first.")
                Exit Sub
            End If
            ' Full paths are built by joining folder path and file name with no separator, so the
            ' folder settings must end with one. If the selected file is gone, nothing happens and
            ' no message is shown.
            If File.Exists(GloalFun.EnableDictsPath & Me.lstboxenabled.Text) = True Then
                If Directory.Exists(GloalFun.DisableDictsPath) = False Then
                    Directory.CreateDirectory(GloalFun.DisableDictsPath)
                End If
                ' File.Move throws if a file with that name already exists in the target folder;
                ' the Catch below then shows the error text.
                File.Move(GloalFun.EnableDictsPath & Me.lstboxenabled.Text, GloalFun.DisableDictsPath & Me.lstboxenabled.Text)
                Call load_data()
                ' Runs only after a successful move.
                GloalFun.MyDictCollection.Items.Clear()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub btnEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnable.Click
        Try
            If Me.lstboxdisabled.Text = "" Then
                MsgBox("Please select any dictionary first.")
                Exit Sub
            End If
            If File.Exists(GloalFun.DisableDictsPath & Me.lstboxdisabled.Text) = True Then
                If Directory.Exists(GloalFun.EnableDictsPath) = False Then
                    Directory.CreateDirectory(GloalFun.EnableDictsPath)
                End If
                File.Move(GloalFun.DisableDictsPath & Me.lstboxdisabled.Text, GloalFun.EnableDictsPath & Me.lstboxdisabled.Text)
                Call load_data()
                GloalFun.MyDictCollection.Items.Clear()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub btncrossdict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncrossdict.Click
        If Not Me.Cborossdict.Text = "" Then
            If File.Exists(GloalFun.EnableDictsPath & Me.Cborossdict.Text) Then
                Dim myreadword As String() = IO.File.ReadAllLines(GloalFun.EnableDictsPath & Me.Cborossdict.Text)
                ' Only the first line is checked. "word|meaning" splits into 2 parts and is
                ' accepted, while "a|b|c" gives 3 parts and is rejected without a message.
                If myreadword.Length > 0 AndAlso myreadword(0).Contains("|") Then
                    Dim getwords2 As String() = myreadword(0).Split("|"c)
                    If getwords2.Length <= 2 Then
                        My.Settings.MyMiddleDict = Me.Cborossdict.Text
                        My.Settings.Save()
                        MsgBox(Me.Cborossdict.Text & " Selectd as Cross Dictionary", MsgBoxStyle.Information)
                    End If
                End If
            End If
        Else
            ' Leaving the combo empty clears the saved cross dictionary.
            My.Settings.MyMiddleDict = ""
            My.Settings.Save()
        End If

    End Sub


    Private Sub btnTotalItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTotalItems.Click
        ' IsNumeric also accepts decimals. "12.5" passes and CInt rounds it to the even value 12.
        If IsNumeric(Me.CboTotalValues.Text) Then
            My.Settings.TotalDictItemsLenght = CInt(Me.CboTotalValues.Text)
            My.Settings.Save()
            MsgBox("Value Saved", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnsearchmethod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsearchmethod.Click
        ' Only index 0 or 1 changes the setting. With no selection the index is -1, so nothing
        ' changes, although Save below still runs.
        If Me.cbosearchmethod.SelectedIndex = 0 Then
            My.Settings.DictSearchMethod = 0
            MsgBox("Settings Saved", MsgBoxStyle.Information)
        ElseIf Me.cbosearchmethod.SelectedIndex = 1 Then
            My.Settings.DictSearchMethod = 1
            MsgBox("Settings Saved", MsgBoxStyle.Information)
        End If
        My.Settings.Save()
    End Sub
End Class
