Public Class frmDropBasket
    ''' <summary>
    ''' Sent together with HT_CAPTION, this tells Windows that the left button went down on the
    ''' title bar, so the window starts a normal move drag.
    ''' </summary>
    Const WM_NCLBUTTONDOWN As Integer = &HA1%
    Const HT_CAPTION As Integer = &H2%
    ''' <summary>
    ''' The declaration passes wParam and lParam as Integer, so only the HT_CAPTION hit-test code
    ''' and zero are ever passed here.
    ''' </summary>
    Private Declare Function SendMessageW Lib "User32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As IntPtr
    Private Declare Sub ReleaseCapture Lib "User32.dll" ()


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer ticks every millisecond and hides both carets again each time, so the drop
        ' targets never show a text cursor. Where user32 is missing (Mono on Linux) the calls throw
        ' and the carets stay.
        Try
            HideCaret(RichTextBox1.Handle)
            HideCaret(RichTextBox2.Handle)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub HideDropBasketToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideDropBasketToolStripMenuItem.Click
        frmMain.btnbasket.Checked = False
        save_settings()
        Me.Close()
    End Sub


    ''' <summary>
    ''' There are three cases: if the main window is hidden to the tray, it is shown, maximized and
    ''' the tray icon removed; if it is minimized, it is maximized; otherwise it only gets focus.
    ''' </summary>
    Private Sub ShowEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowEditorToolStripMenuItem.Click
        If frmMain.NotifyIcon1.Visible = True Then
            frmMain.Show()
            frmMain.WindowState = FormWindowState.Maximized
            frmMain.NotifyIcon1.Visible = False
        Else
            If frmMain.WindowState = FormWindowState.Minimized Then
                frmMain.WindowState = FormWindowState.Maximized
            Else
                If frmMain.Focused = False Then
                    frmMain.Focus()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' From the tray, the main window is shown and maximized before close_app runs, so both
    ''' branches hand the same tab control to close_app.
    ''' </summary>
    Private Sub ExitSoftwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitSoftwareToolStripMenuItem.Click
        If frmMain.NotifyIcon1.Visible = True Then
            frmMain.Show()
            frmMain.WindowState = FormWindowState.Maximized
            frmMain.NotifyIcon1.Visible = False
            close_app(frmMain.FATabS)
        Else
            close_app(frmMain.FATabS)
        End If
    End Sub

    ''' <summary>
    ''' The drop target covers the form, so pressing on it has to stand in for grabbing the title
    ''' bar.
    ''' </summary>
    Private Sub RichTextBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox1.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If frmdict.Visible = True Then frmdict.Close()
            ' The text box holds mouse capture after MouseDown, so it is released first; otherwise
            ' the caption message would not start a window drag.
            ReleaseCapture()
            SendMessageW(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If frmdict.Visible = True Then frmdict.Close()
        End If
    End Sub

    Private Sub RichTextBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.MouseLeave

        frmdictclose = True
        frmdict.ToolStrip2.Focus()
    End Sub

    Private Sub RichTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.TextChanged
        ' This guard ends the second TextChanged raised by the clearing below, and ignores drops
        ' that leave no text.
        If RichTextBox1.Text = "" Then Exit Sub
        frmMain.New_TAB()
        ' When Check_rtb returns False the dropped text is not cleared, so it stays in
        ' RichTextBox1 until the next change.
        If Check_rtb() = True Then
            return_rtb.text = RichTextBox1.Text
            ' Clearing empties the target for the next drop; the TextChanged it raises returns at once.
            RichTextBox1.Text = ""
            If frmMain.NotifyIcon1.Visible = True Then
                frmMain.Show()
                frmMain.WindowState = FormWindowState.Maximized
                frmMain.NotifyIcon1.Visible = False
            Else
                If frmMain.WindowState = FormWindowState.Minimized Then
                    frmMain.WindowState = FormWindowState.Maximized
                Else
                    If frmMain.Focused = False Then
                        frmMain.Focus()
                    End If
                End If
            End If
            ' BeginInvoke queues RunFix on the main form's message loop, so it runs after this
            ' handler returns, once the window restore below and the Modified flag are in place.
            frmMain.BeginInvoke(New Action(Of ExtendedRichTextBox)(AddressOf RunFix), return_rtb)
            return_rtb.Modified = True
        End If
    End Sub

    ''' <summary>
    ''' Same drag and dictionary-closing behaviour as RichTextBox1, for the second drop target.
    ''' </summary>
    Private Sub RichTextBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RichTextBox2.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If frmdict.Visible = True Then frmdict.Close()
            ReleaseCapture()
            SendMessageW(Me.Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If frmdict.Visible = True Then frmdict.Close()
        End If
    End Sub

    Private Sub RichTextBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox2.MouseLeave

        frmdictclose = True
        frmdict.ToolStrip2.Focus()
    End Sub

    ''' <summary>
    ''' Text dropped here is taken out and cleared at once; only text shorter than 100 characters
    ''' goes through correct_word to ClipboardDict, so a 5-character word is looked up while a
    ''' 150-character paragraph is discarded.
    ''' </summary>
    Private Sub RichTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RichTextBox2.TextChanged
        Dim str As String = RichTextBox2.Text
        RichTextBox2.Text = ""
        If str.Length < 100 Then
            str = correct_word(str)
            frmMain.ClipboardDict(str)
        End If
        str = ""
    End Sub

End Class
