' Runs the editor form's tray icon, its timers, the cropped-image commands, the text and back
' colour drop-downs, and the File and Edit menu handlers. Most handlers go ahead only when
' Check_rtb() returns True, and then act on the editor that return_rtb gives back. Several members
' hold state that more than one handler uses: cropBitmap feeds the clipboard, save and view
' commands; printRtf is rebuilt before each page setup, preview or print; and m_StopTime drives
' the typing countdown in tmrWait. Sending the form to the tray and restoring it are done in
' separate handlers, and each reverses what the other sets.
Imports System.Threading
Imports Abjad.GloalFun

Imports FarsiLibrary.Win
Imports NHunspell

Partial Public Class frmeditor
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' Clears the shared GloalFun.frmdictclose flag while the pointer is over the dictionary box;
	''' dicrtb_MouseLeave sets it again.
	''' </summary>
	Private Sub dicrtb_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
		GloalFun.frmdictclose = False
	End Sub

	Private Sub dicrtb_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
		GloalFun.frmdictclose = True
	End Sub

	''' <summary>
	''' Minimizes and hides the form, then shows the tray icon. Each step is guarded, so a property
	''' is written only when it differs. NotifyIcon1_MouseDoubleClick and
	''' EditorToolStripMenuItem_Click undo these steps.
	''' </summary>
	Private Sub ctxTrayShowHide_Click(ByVal sender As Object, ByVal e As System.EventArgs)

		If Me.WindowState <> FormWindowState.Minimized Then
			Me.WindowState = FormWindowState.Minimized
		End If
		If Me.Visible = True Then
			Me.Visible = False
		End If
		If NotifyIcon1.Visible = False Then
			NotifyIcon1.Visible = True
		End If

	End Sub

	Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
		Try
			' When the drop basket is open, it is hidden before the editor is restored and shown
			' again afterwards, so it is visible once the editor is maximized.
			If frmDropBasket.Visible = True Then
				frmDropBasket.Visible = False
				Me.Show()

				Me.WindowState = FormWindowState.Maximized
				NotifyIcon1.Visible = False
				frmDropBasket.Visible = True
			Else
				Me.Show()

				Me.WindowState = FormWindowState.Maximized
				NotifyIcon1.Visible = False
			End If

		Catch ex As Exception
			MsgBox(ex.Message)
		End Try

	End Sub

	Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
		close_app()
	End Sub


	Private Sub EditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditorToolStripMenuItem.Click
		Try
			Me.Show()

			Me.WindowState = FormWindowState.Maximized
			NotifyIcon1.Visible = False
		Catch ex As Exception
			MsgBox(ex.Message)
		End Try

	End Sub

	''' <summary>
	''' Does nothing while Shift is held down. On the first tick without Shift it closes frmdict if
	''' it is open, then disables and disposes the timer that raised the event. The sender is used
	''' late-bound, so it must expose Enabled and Dispose.
	''' </summary>
	Private Sub tmr_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		If My.Computer.Keyboard.ShiftKeyDown = True Then
		Else
			If frmdict.Visible = True Then
				frmdict.Close()
			End If
			sender.Enabled = False
			sender.dispose()
		End If

	End Sub

	Private Sub tmrWait_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrWait.Tick
		If Check_rtb() = True Then
			' m_StopTime is a DateTime, so subtracting the current time gives the time left as a
			' TimeSpan.
			Dim remainingTime As System.TimeSpan = m_StopTime.Subtract(DateTime.Now)
			'Fix the day
			remainingTime = New TimeSpan(remainingTime.Hours, remainingTime.Minutes, remainingTime.Seconds)
			' Rebuilding the span drops days and milliseconds, so 1.00:02:30.600 becomes 00:02:30.
			' A slightly overdue value such as -00:00:01.2 becomes -1 second and is clamped to
			' zero here.
			If remainingTime.TotalSeconds < 0 Then
				remainingTime = TimeSpan.Zero
			End If

			RemeainingTimeLable.Text = remainingTime.ToString

			' Once time is up, the label and menu item go back to their idle state, the timer
			' stops and m_StopTime returns to the default DateTime.
			If remainingTime.TotalSeconds <= 0 Then
				RemeainingTimeLable.Visible = False
				StartToolStripMenuItem.Text = "Start"
				StartToolStripMenuItem.Checked = False
				tmrWait.Enabled = False

				m_StopTime = Nothing
				' The count is the length of the editor's whole text. The minutes are whatever
				' text ToolStripComboBox9 currently shows.
				MsgBox("You have typed " & return_rtb.Text.Length & " Chracters in " & ToolStripComboBox9.Text & " Minutes")
			End If

		End If

	End Sub

	''' <summary>
	''' Saves the active editor through save_file on every tick, whatever has changed.
	''' </summary>
	Private Sub tmrautosave_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrautosave.Tick
		If Check_rtb() = True Then
			save_file(return_rtb)
		End If
	End Sub

	Private Sub tmrscroll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrscroll.Tick
		If Check_rtb() = True Then
			' Auto-scroll runs only while the tray icon is hidden, that is, while the form has not
			' been sent to the tray.
			If NotifyIcon1.Visible = False Then
				Try
					' Reads the vertical scroll bar position (bar 1) and posts WM_VSCROLL (0x115).
					' The low word is 4 (thumb position) and the high word is the new line. For
					' example, position 37 gives 4 + 65536 * 38 = 2490372. Any failure is ignored,
					' so the timer keeps ticking quietly.
					Dim scrollPos As Integer = GetScrollPos(CType(return_rtb.Handle(), IntPtr), &H1)
					scrollPos += 1
					PostMessageA(CType(return_rtb.Handle(), IntPtr), &H115, 4 + &H10000 * scrollPos, 0)
				Catch ex As Exception

				End Try
			End If

		End If
	End Sub

	Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
		Try
			' Puts the current crop on the clipboard; any exception, such as when no crop exists,
			' is swallowed.
			Clipboard.SetImage(cropBitmap)
			RichTextBox1.Refresh()
		Catch ex As Exception

		End Try

	End Sub

	Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
		Dim ext As String
		Try
			' Works on a new Bitmap built from cropBitmap rather than on cropBitmap itself.
			Dim bmp As Bitmap = New Bitmap(cropBitmap)
			' Maps ext to the dialog's FilterIndex. jpg and jepg both select 7, and any other
			' value selects 1.
			Select Case ext
				Case "bmp"
					SaveFileDialog2.FilterIndex = 2
					Exit Select
				Case "emf"
					SaveFileDialog2.FilterIndex = 3
					Exit Select
				Case "exif"
					SaveFileDialog2.FilterIndex = 4
					Exit Select
				Case "gif"
					SaveFileDialog2.FilterIndex = 5
					Exit Select
				Case "ico"
					SaveFileDialog2.FilterIndex = 6
					Exit Select
				Case "jpg"
					SaveFileDialog2.FilterIndex = 7
					Exit Select
				Case "jepg"
					SaveFileDialog2.FilterIndex = 7
					Exit Select
				Case "png"
					SaveFileDialog2.FilterIndex = 8
					Exit Select
				Case "tif"
					SaveFileDialog2.FilterIndex = 9
					Exit Select
				Case "wmf"
					SaveFileDialog2.FilterIndex = 10
					Exit Select
				Case Else
					SaveFileDialog2.FilterIndex = 1
					Exit Select
			End Select


			If SaveFileDialog2.ShowDialog() = DialogResult.OK Then
				Dim path As String = SaveFileDialog2.FileName
				' The format comes from the chosen file name's extension, compared in lower case.
				' For example, "Shot.JPG" is saved as Jpeg. A name whose extension is not listed
				' writes no file.
				If LCase(path).EndsWith(LCase(".bmp")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Bmp)
				ElseIf LCase(path).EndsWith(LCase(".wmf")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Wmf)
				ElseIf LCase(path).EndsWith(LCase(".tif")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Tiff)
				ElseIf LCase(path).EndsWith(LCase(".png")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Png)
				ElseIf LCase(path).EndsWith(LCase(".ico")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Icon)
				ElseIf LCase(path).EndsWith(LCase(".gif")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Gif)
				ElseIf LCase(path).EndsWith(LCase(".exif")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Exif)
				ElseIf LCase(path).EndsWith(LCase(".emf")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Emf)
				ElseIf LCase(path).EndsWith(LCase(".jpeg")) OrElse LCase(path).EndsWith(LCase(".jpg")) Then
					bmp.Save(path, System.Drawing.Imaging.ImageFormat.Jpeg)
				End If
			End If
			RichTextBox1.Refresh()
		Catch ex As Exception
			MsgBox(Err.Description)
		End Try

	End Sub

	Private Sub ViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.Click
		' If the viewer is already open it is hidden and shown again; otherwise it is shown.
		If frmImageView.Visible = False Then
			frmImageView.Show()
		Else
			frmImageView.Hide()
			frmImageView.Show()

		End If
		' The picture is replaced only when a crop exists; without one the viewer keeps its
		' previous image.
		If cropBitmap Is Nothing = False Then
			frmImageView.pb1.Image = cropBitmap
		End If
		RichTextBox1.Refresh()

	End Sub

#Region "Buttons Painting"

	''' <summary>
	''' Draws a 16x4 strip at (3,18) on the button in the current text colour.
	''' CTtextcolor_ItemClicked refreshes ToolsToolStrip so the strip repaints after a pick.
	''' </summary>
	Private Sub TextColorBtn_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TextColorBtn.Paint
		Using brush As Brush = New SolidBrush(CTtextcolor.SelectedColor)
			e.Graphics.FillRectangle(brush, New Rectangle(3, 18, 16, 4))
		End Using
	End Sub

	Private Sub CTtextcolor_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CTtextcolor.ItemClicked
		If Check_rtb() = True Then
			Dim rtb = return_rtb()
			' "More Colours" closes the drop-down and opens a ColorDialog seeded with the
			' selection's colour; Cancel leaves the text unchanged. Any other item applies the
			' colour picked in CTtextcolor directly.
			If e.ClickedItem.Text = "More Colours" Then
				TextColorBtn.DropDown.Close()
				Dim cd As ColorDialog = New ColorDialog()
				cd.Color = rtb.SelectionColor
				If cd.ShowDialog() = DialogResult.OK Then
					rtb.SelectionColor = cd.Color
				End If
			Else
				rtb.SelectionColor = CTtextcolor.SelectedColor
			End If
			ToolsToolStrip.Refresh()
			' Returns focus to the editor so typing continues after the colour change.
			rtb.Focus()
		End If

	End Sub

	Private Sub C_BackColor_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles TextBackColorBtn.Paint
		Using brush As Brush = New SolidBrush(CTbackcolor.SelectedColor)
			e.Graphics.FillRectangle(brush, New Rectangle(3, 18, 16, 4))
		End Using
	End Sub

	''' <summary>
	''' Follows the text colour flow, but writes SelectionBackColor.
	''' </summary>
	Private Sub CTbackcolor_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles CTbackcolor.ItemClicked
		If Check_rtb() = True Then
			Dim rtb = return_rtb()
			If e.ClickedItem.Text = "More Colours" Then
				TextBackColorBtn.DropDown.Close()
				Dim cd As ColorDialog = New ColorDialog()
				cd.Color = rtb.SelectionColor
				If cd.ShowDialog() = DialogResult.OK Then
					rtb.SelectionBackColor = cd.Color
				End If
			Else
				rtb.SelectionBackColor = CTbackcolor.SelectedColor
			End If
			ToolsToolStrip.Refresh()
			rtb.Focus()
		End If
	End Sub

#End Region


	Private Sub NewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMenuItem.Click
		New_TAB()
	End Sub

	Private Sub CloseToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
		close_file()
	End Sub

	Private Sub OpenNewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewMenuItem.Click
		' Opening a file goes ahead only after Check_rtb, whereas New_TAB and open_Multifiles are
		' called without that check.
		If Check_rtb() = True Then
			open_newfile()
		End If
	End Sub

	Private Sub OpenMultiFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenMultiFilesToolStripMenuItem.Click
		open_Multifiles()
	End Sub

	Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
		If Check_rtb() = True Then
			save_file(return_rtb)
		End If
	End Sub

	''' <summary>
	''' Save As goes through first_save, while Save and the autosave timer go through save_file.
	''' </summary>
	Private Sub SaveAsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsMenuItem.Click
		If Check_rtb() = True Then
			first_save(return_rtb)
		End If
	End Sub

	Private Sub PageSetupMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupMenuItem.Click
		Try
			If Check_rtb() = True Then
				If printRtf Is Nothing Then
					printRtf = New WordEditor.PrintRichText(return_rtb, mypageSettings)
				End If
				' A fresh PrintRichText is built from the current editor and the shared
				' mypageSettings each time, so the dialog always works on the tab that is active
				' now.
				printRtf = New WordEditor.PrintRichText(return_rtb, mypageSettings)
				printRtf.PageSetupDlg()
			End If
		Catch ex As Exception
			MsgBox(Err.Description)
		End Try

	End Sub

	Private Sub PrintPreviewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewMenuItem.Click
		Try
			If Check_rtb() = True Then
				' Preview, like page setup and print, rebuilds printRtf so it reflects the current
				' text.
				printRtf = New WordEditor.PrintRichText(return_rtb, mypageSettings)
				printRtf.PrintPreviewDlg()
			End If
		Catch ex As Exception
			MsgBox(Err.Description)
		End Try

	End Sub

	Private Sub PrintMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintMenuItem.Click
		If Check_rtb() = True Then
			If printRtf Is Nothing Then
				printRtf = New WordEditor.PrintRichText(return_rtb, mypageSettings)
			End If
			printRtf = New WordEditor.PrintRichText(return_rtb, mypageSettings)
			printRtf.PrintDialog()
		End If

	End Sub

	Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
		close_app()
	End Sub

	Private Sub MenuItemImageTool_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItemImageTool.Click
		If Check_rtb() = True Then
			' Toggles the image tool. The button and menu item are checked together, the cursor is
			' a cross while the tool is on and an I-beam while it is off, and the editor is
			' refreshed afterwards.
			If ImageToolBtn.Checked = True Then
				ImageToolBtn.Checked = False
				MenuItemImageTool.Checked = False
				return_rtb.Cursor = Cursors.IBeam
			Else
				MenuItemImageTool.Checked = True
				ImageToolBtn.Checked = True
				return_rtb.Cursor = Cursors.Cross
			End If
			return_rtb.Refresh()
		End If

	End Sub

	''' <summary>
	''' Copy, Cut, Paste and Delete each pass the active editor to a shared helper, and only when
	''' Check_rtb succeeds.
	''' </summary>
	Private Sub CopyMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyMenuItem.Click
		If Check_rtb() = True Then
			Copy(return_rtb)
		End If
	End Sub

	Private Sub CutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutMenuItem.Click
		If Check_rtb() = True Then
			Cut(return_rtb)
		End If
	End Sub

	Private Sub PasteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteMenuItem.Click
		If Check_rtb() = True Then
			Paste(return_rtb)
		End If

	End Sub

	Private Sub DeleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteMenuItem.Click
		If Check_rtb() = True Then
			Delete(return_rtb)
		End If
	End Sub

	Private Sub BoldMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldMenuItem.Click
		' Bold formatting is applied to the active editor through bold_text, again only after
		' Check_rtb succeeds.
		If Check_rtb() = True Then
			bold_text(return_rtb)
		End If
	End Sub

End Class
