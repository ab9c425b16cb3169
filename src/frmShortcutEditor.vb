Public Class frmShortcutEditor
    Dim newkeys As Keys = Keys.None
    Dim keystext As New KeysConverter

    Private Sub frmShortcutEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstshortcuts.Items.Clear()
        ' Each Keys setting named "<menu item>SC" holds the shortcut of that menu item. The list
        ' keeps the changes in the item Tags until Save.
        For Each prop As System.Configuration.SettingsProperty In My.Settings.Properties
            If prop.Name.EndsWith("SC") And prop.PropertyType Is GetType(Keys) Then
                Dim item As New ListViewItem(prop.Name.Substring(0, prop.Name.Length - 2))
                item.Name = prop.Name
                item.Tag = My.Settings(prop.Name)
                item.SubItems.Add(keystext.ConvertToString(item.Tag))
                lstshortcuts.Items.Add(item)
            End If
        Next
    End Sub

    Private Sub txtkeys_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtkeys.KeyDown
        ' The keys pressed together, modifiers included, become the new shortcut.
        e.SuppressKeyPress = True
        newkeys = e.KeyData
        txtkeys.Text = keystext.ConvertToString(newkeys)
    End Sub

    Private Sub btnnone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnone.Click
        newkeys = Keys.None
        txtkeys.Text = keystext.ConvertToString(newkeys)
    End Sub

    Private Sub btnset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnset.Click
        If lstshortcuts.SelectedItems.Count = 0 Then
            MsgBox("Please select a command first.")
            Exit Sub
        End If
        ' A menu item throws on keys that are no shortcut (a letter without Ctrl or Alt, a
        ' modifier alone), and the main window sets these at start, so such keys are refused.
        If newkeys <> Keys.None And ToolStripManager.IsValidShortcut(newkeys) = False Then
            MsgBox(txtkeys.Text & " can not be used as a shortcut.")
            Exit Sub
        End If
        lstshortcuts.SelectedItems(0).Tag = newkeys
        lstshortcuts.SelectedItems(0).SubItems(1).Text = keystext.ConvertToString(newkeys)
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Try
            For Each item As ListViewItem In lstshortcuts.Items
                My.Settings(item.Name) = item.Tag
            Next
            My.Settings.Save()
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
