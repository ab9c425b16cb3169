' Implements a dictionary popup form whose toolbar copies the current tab's rich text to the
' clipboard, changes and saves the display font, reads text aloud and closes the form. Timer1
' watches global mouse clicks and closes the form when a click lands outside it. Every close path
' first sets GloalFun.GetUserFrmDictCloseCall to True. The font dialog pauses Timer1 so that
' clicks inside the dialog do not dismiss the form.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports ExplorerTree
Imports System
Imports System.Windows.Forms
Imports AutocompleteMenuNS

Public Class frmdict
    Private Declare Function WindowFromPoint Lib "user32.dll" (ByVal pnt As Point) As IntPtr

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Only a single Left or Right button matches, because pressing both gives the string
        ' "Left, Right".
        If Control.MouseButtons.ToString = "Left" Or Control.MouseButtons.ToString = "Right" Then
            ' A form at X = 0 closes on clicks to its right or above it, for example at X = 350
            ' when Width is 300. Otherwise it closes on clicks to its left or above it. Clicks
            ' below the form never close it.
            If Left = 0 Then
                If Cursor.Position.X > Me.Location.X + Me.Width Then
                    GloalFun.GetUserFrmDictCloseCall = True
                    Me.Close()
                ElseIf Cursor.Position.Y < Me.Location.Y Then
                    GloalFun.GetUserFrmDictCloseCall = True
                    Me.Close()
                End If
            Else
                If Cursor.Position.X < Me.Location.X Then
                    GloalFun.GetUserFrmDictCloseCall = True
                    Me.Close()
                ElseIf Cursor.Position.Y < Me.Location.Y Then
                    GloalFun.GetUserFrmDictCloseCall = True
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        For Each txt As Control In TabControl1.SelectedTab.Controls
            If TypeOf (txt) Is RichTextBox Then
                Dim co As RichTextBox = txt
                ' With no selection the whole text is copied, and an empty box is skipped because
                ' Clipboard.SetText rejects an empty string.
                If co.SelectedText = "" Then
                    If co.Text <> "" Then System.Windows.Forms.Clipboard.SetText(co.Text)
                Else
                    System.Windows.Forms.Clipboard.SetText(co.SelectedText)
                End If
                co.Focus()
            End If
        Next
    End Sub
   
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton15.Click
        Try
            Dim fontDialog1 As New FontDialog()

            fontDialog1.FontMustExist = True
            fontDialog1.AllowScriptChange = True
            fontDialog1.AllowSimulations = True
            fontDialog1.AllowVectorFonts = True
            fontDialog1.AllowVerticalFonts = True
            fontDialog1.ShowApply = True
            fontDialog1.ShowColor = False
            fontDialog1.ShowEffects = True

            fontDialog1.Font = GloalFun.frmdicttextfont
            ' The timer is reenabled on every path, including OK, Cancel and the Catch block.
            Timer1.Enabled = False
            If fontDialog1.ShowDialog() = DialogResult.OK Then
                GloalFun.frmdicttextfont = fontDialog1.Font

                My.Settings.DictFont = GloalFun.frmdicttextfont
                My.Settings.Save()
                Timer1.Enabled = True
            Else
                Timer1.Enabled = True
            End If
            ' The current font is applied even after Cancel, which brings the selected tab's boxes
            ' in line with the saved font.
            For Each txt As Control In TabControl1.SelectedTab.Controls
                If TypeOf (txt) Is RichTextBox Then
                    txt.Font = GloalFun.frmdicttextfont
                    Timer1.Enabled = True
                End If
            Next

        Catch Excep As Exception
            Timer1.Enabled = True
        End Try
    End Sub

    Private Sub ReadTextBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadTextBtn.Click
        Try
            ' Speaks whatever is stored in TabControl1.Tag without blocking the UI, and any speech
            ' error is ignored.
            GloalFun.vox.Speak(TabControl1.Tag, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
        Catch exp As Exception

        End Try
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        GloalFun.GetUserFrmDictCloseCall = True
        Me.Close()
    End Sub
End Class
