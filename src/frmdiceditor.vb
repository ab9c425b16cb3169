Public Class frmdiceditor

    Dim myurdudic() As String
    Dim myengdic() As String
    ''' <summary>
    ''' Recolours the field labels of an entry box in blue and everything else in black. The
    ''' parameter is untyped, so every member call on it binds at run time.
    ''' </summary>
    Public Sub color_richtextbox(ByVal richtextbox)
        Dim word As New List(Of String)
        word.Add(":لفظ:")
        word.Add(":ادائیگی:")
        word.Add(":زبان:")
        word.Add(":صیغہ:")
        word.Add(":مترادفات:")
        word.Add(":انگریزی:")
        word.Add(":مرکبات:")
        If (richtextbox.Text.Length > 0) Then
            Dim store As Integer = richtextbox.SelectionStart
            ' Everything is reset to black first, so text that no longer forms a label loses its
            ' blue.
            richtextbox.Select(0, richtextbox.Text.Length)
            richtextbox.SelectionColor = Color.Black
            richtextbox.DeselectAll()
            For Each tag As String In word
                Dim marker As Integer = 0
                ' Both sides are upper-cased so the match ignores case. Urdu letters have no case,
                ' so this only matters for Latin text.
                While richtextbox.Text.ToUpper.IndexOf(tag.ToUpper(), marker) >= 0
                    marker = richtextbox.Text.ToUpper.IndexOf(tag.ToUpper(), marker)
                    richtextbox.Select(marker, tag.Length)
                    richtextbox.SelectionColor = Color.Blue
                    ' Searching again from one past the start of the last hit always moves
                    ' forward, so the loop ends. Labels that overlap each other would each still
                    ' be coloured.
                    marker += 1
                End While
            Next
            ' Only the caret position is restored. A selection made before the call is lost.
            richtextbox.SelectionStart = store
        End If
    End Sub
  
    Private Sub frmdiceditor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The boxes follow the form with fixed margins. For example, a form 800 wide and 500 high
        ' gives entry boxes 760 by 360 and word boxes 620 wide.
        rtburdulines.Width = Me.Width - 40
        rtburdulines.Height = Me.Height - 140
        rtburduword.Width = Me.Width - 180
        rtbengword.Width = Me.Width - 180
        rtbengllines.Width = Me.Width - 40
        rtbengllines.Height = Me.Height - 140
        Me.Refresh()
    End Sub

    Private Sub frmdiceditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The menus stay left-to-right even though the boxes they serve are right-to-left.
        CMSEnglish.RightToLeft = Windows.Forms.RightToLeft.No
        CMSUrdu.RightToLeft = Windows.Forms.RightToLeft.No
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

    End Sub

    ''' <summary>
    ''' The English tab's entry box uses the same Urdu key helper as the Urdu boxes. Its word box
    ''' has no handler.
    ''' </summary>
    Private Sub rtbengllines_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbengllines.KeyPress
        GloalFun.write_urdu(e)
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click

    End Sub

    Private Sub rtburduword_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburduword.KeyPress
        GloalFun.write_urdu(e)

    End Sub

    Private Sub rtburdulines_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtburdulines.KeyPress
        GloalFun.write_urdu(e)

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        rtbengllines.Copy()
        rtbengllines.Focus()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        rtbengllines.Cut()
        rtbengllines.Focus()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        rtbengllines.Paste()
        rtbengllines.Focus()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        ' This removes the selection without touching the clipboard.
        rtbengllines.SelectedText = ""
        rtbengllines.Focus()
    End Sub

    Private Sub SellectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SellectAllToolStripMenuItem.Click
        rtbengllines.SelectAll()
        rtbengllines.Focus()

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        rtburdulines.Copy()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        rtburdulines.Cut()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        rtburdulines.Paste()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        rtburdulines.SelectedText = ""
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        rtburdulines.SelectAll()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        rtbengllines.Undo()
        rtbengllines.Focus()
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        rtbengllines.Redo()
        rtbengllines.Focus()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        rtburdulines.Undo()
        rtburdulines.Focus()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        rtburdulines.Redo()
        rtburdulines.Focus()
    End Sub
End Class
