''' <summary>
''' Builds a panel of quick-style buttons, one for each .rtf file in the Styles folder beside the
''' executable, and paints each button with the font and colors stored in its file. Clicking a
''' button loads that file into ExtendedRichTextBox1 and copies its formatting onto the selection in
''' return_rtb, then closes the editor's quick styles drop-down. Hovering over a button shows
''' ToolStrip1 under it, stores the style name in the strip's Tag for the delete button, and
''' previews the style in ExtendedRichTextBox2. A final Default button resets the selection to
''' return_rtb's own font and colors. Each path that applies a style runs only when Check_rtb
''' returns True.
''' </summary>
Public Class frmstyles
    Private Sub frmstyles_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = Color.White
        add_quick_styles()
    End Sub
    ''' <summary>
    ''' Nothing is added when the Styles folder is missing, not even the Default button.
    ''' </summary>
    Public Sub add_quick_styles()
        If IO.Directory.Exists(Application.StartupPath + "\Styles") Then
            Dim sdir As New IO.DirectoryInfo(Application.StartupPath + "\Styles")
            Dim ffile As IO.FileInfo

            ' Buttons go in one row: counter1 starts at 1 and grows by 76 (75 wide plus a 1-pixel
            ' gap), while counter2 stays at 2, so the first three styles sit at x 1, 77 and 153.
            Dim counter1, counter2, counter3 As Integer
            counter1 = 1
            counter2 = 2
            counter3 = 0
            For Each ffile In sdir.GetFiles()
                ' The extension test ignores case, so a file named "Title.RTF" also qualifies.
                If LCase(ffile.ToString).EndsWith(LCase(".rtf")) Then
                    Dim btn As New Button
                    btn.Width = 75
                    btn.Height = 45
                    btn.BackColor = Color.White
                    btn.UseCompatibleTextRendering = True
                    counter3 = counter3 + 1
                    btn.Font = New Font("Urdulink", 12)
                    btn.Location = New Point(counter1, counter2)
                    counter1 = counter1 + 76
                    ' Drops the last four characters, the ".rtf", so "Title.rtf" shows as "Title".
                    ' The click and hover handlers rebuild the file path from this caption, so it
                    ' must match the file name.
                    btn.Text = ffile.ToString.Substring(0, ffile.ToString.Length - 4)
                    AddHandler btn.Click, AddressOf btn_Click
                    AddHandler btn.MouseEnter, AddressOf btn_MouseEnter
                    AddHandler btn.MouseEnter, AddressOf btn_MouseLeave
                    ' The file is loaded and fully selected so the Selection properties read back
                    ' the style it holds, and the button shows the style it will apply.
                    ExtendedRichTextBox1.LoadFile(Application.StartupPath + "\Styles\" + ffile.ToString, RichTextBoxStreamType.RichText)
                    ExtendedRichTextBox1.SelectAll()

                    btn.Font = ExtendedRichTextBox1.SelectionFont
                    btn.ForeColor = ExtendedRichTextBox1.SelectionColor
                    btn.BackColor = ExtendedRichTextBox1.SelectionBackColor
                    Me.Panel1.Controls.Add(btn)
                End If
            Next ffile
            Dim btnd As New Button
            btnd.Width = 75
            btnd.Height = 45
            btnd.UseCompatibleTextRendering = True
            btnd.BackColor = Color.White
            btnd.Font = New Font("Urdulink", 12)
            ' The Default button goes right after the last style button, for example at x 229 when
            ' three styles were found.
            btnd.Location = New Point(counter1, counter2)
            counter1 = counter1 + 76
            btnd.Text = "Default"
            AddHandler btnd.Click, AddressOf btndefault_Click
            Me.Panel1.Controls.Add(btnd)
        End If
    End Sub
    ''' <summary>
    ''' Copies return_rtb's own Font, ForeColor and BackColor onto the current selection and forces
    ''' right alignment, whatever the styles set.
    ''' </summary>
    Private Sub btndefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Check_rtb() = True Then
            return_rtb.SelectionFont = return_rtb.Font
            return_rtb.SelectionColor = return_rtb.ForeColor
            return_rtb.SelectionBackColor = return_rtb.BackColor
            return_rtb.SelectionAlignment = ExtendedRichTextBox.RichTextAlign.Right

            ' Collapses the selection before the drop-down closes and focus returns to return_rtb.
            return_rtb.SelectionLength = 0
            frmeditor.QuickStylesBtn.DropDown.Close()
            return_rtb.Focus()
        End If
    End Sub
    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Check_rtb() = True Then
            ' The path is rebuilt from the button caption. If the file is gone, the click does
            ' nothing.
            If System.IO.File.Exists(Application.StartupPath + "\Styles\" & sender.text & ".rtf") Then
                ExtendedRichTextBox1.LoadFile(Application.StartupPath + "\Styles\" & sender.text & ".rtf", RichTextBoxStreamType.RichText)
                ExtendedRichTextBox1.SelectAll()
                return_rtb.SelectionFont = ExtendedRichTextBox1.SelectionFont
                return_rtb.SelectionColor = ExtendedRichTextBox1.SelectionColor
                return_rtb.SelectionBackColor = ExtendedRichTextBox1.SelectionBackColor
                return_rtb.SelectionAlignment = ExtendedRichTextBox1.SelectionAlignment

                return_rtb.SelectionLength = 0
                frmeditor.QuickStylesBtn.DropDown.Close()
                return_rtb.Focus()
            End If
        End If
    End Sub
    Private Sub btn_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub btn_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The button is 45 high, so an offset of 47 puts the bar just below the hovered button.
        Me.ToolStrip1.Location = New Point(sender.location.x, sender.location.y + 47)
        ToolStrip1.Show()
        ' Keeps the hovered style's name so DeleteToolStripButton can find its file.
        ToolStrip1.Tag = sender.text
        If Check_rtb() = True Then
            If System.IO.File.Exists(Application.StartupPath + "\Styles\" & sender.text & ".rtf") Then
                ExtendedRichTextBox1.LoadFile(Application.StartupPath + "\Styles\" & sender.text & ".rtf", RichTextBoxStreamType.RichText)
                ' The preview box takes the hovered style on all of its text, and return_rtb is
                ' left unchanged.
                ExtendedRichTextBox2.SelectAll()
                ExtendedRichTextBox2.SelectionFont = ExtendedRichTextBox1.SelectionFont
                ExtendedRichTextBox2.SelectionColor = ExtendedRichTextBox1.SelectionColor
                ExtendedRichTextBox2.SelectionBackColor = ExtendedRichTextBox1.SelectionBackColor
                ExtendedRichTextBox2.SelectionAlignment = ExtendedRichTextBox1.SelectionAlignment
                ExtendedRichTextBox2.SelectionLength = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keys typed in the preview box are passed to write_urdu.
    ''' </summary>
    Private Sub ExtendedRichTextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ExtendedRichTextBox2.KeyPress
        write_urdu(e)
    End Sub

    ''' <summary>
    ''' ToolStrip1 was placed from a button's position when the pointer entered it. Hiding it on
    ''' scroll stops it from being left beside the wrong button.
    ''' </summary>
    Private Sub Panel1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Panel1.Scroll
        If ToolStrip1.Visible = True Then
            ToolStrip1.Visible = False
        End If
    End Sub

    Private Sub DeleteToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteToolStripButton.Click
        Try
            Dim yesno As Integer
            yesno = MessageBox.Show("Are you want to remove thos style?", "Abjad", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If yesno = vbYes Then
                ' The file is deleted only after a Yes answer and only if it still exists. The
                ' matching button is not removed from Panel1 here.
                If System.IO.File.Exists(Application.StartupPath + "\Styles\" & ToolStrip1.Tag & ".rtf") Then
                    Kill(Application.StartupPath + "\Styles\" & ToolStrip1.Tag & ".rtf")
                    ' Empties the editor's quick styles drop-down and closes it.
                    frmeditor.QuickStylesBtn.DropDown.Items.Clear()
                    frmeditor.QuickStylesBtn.DropDown.Close()
                End If
            End If

        Catch ex As Exception
            ' Any failure, such as a locked file, is shown as a message and is not passed on.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the bar focus as soon as the pointer moves onto it.
    ''' </summary>
    Private Sub ToolStrip1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip1.MouseEnter
        ToolStrip1.Focus()
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub
End Class
