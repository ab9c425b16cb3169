Imports System.Reflection
Imports Abjad

''' <summary>frmMain's start-up and its editor handlers (issue 10).</summary>
Public Class StartupTests

    ''' <summary>Sends each character to the box as a typed key (WM_CHAR), as the keyboard does.</summary>
    Friend Shared Sub TypeKeys(box As Control, keys As String)
        Dim wndProc = GetType(Control).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
        For Each ch In keys
            Dim m = Message.Create(box.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
            wndProc.Invoke(box, New Object() {m})
        Next
    End Sub

    ''' <summary>Opens a new tab through the ribbon and returns its editor.</summary>
    Friend Shared Function NewEditor() As ExtendedRichTextBox
        Main.menunew.PerformClick()
        Return Main.FATabS.SelectedItem.Controls.OfType(Of ExtendedRichTextBox)().First()
    End Function

    Friend Shared Sub CloseTab()
        Dim rtb = Main.FATabS.SelectedItem.Controls.OfType(Of ExtendedRichTextBox)().FirstOrDefault()
        If rtb IsNot Nothing Then rtb.Modified = False
        Main.FATabS.RemoveTab(Main.FATabS.SelectedItem)
    End Sub

    <Fact>
    Public Sub MainWindowStartsWithOneEditorTabAndTheGateOpen()
        OnUi(Sub()
                 Assert.True(Main.Visible)
                 Assert.True(GloalFun.loadComplete)
                 Assert.DoesNotContain(Main.testItem, Main.FATabS.Items.Cast(Of FarsiLibrary.Win.FATabStripItem))
                 Assert.Same(Main.FATabS.Items(0).Controls.OfType(Of ExtendedRichTextBox)().First(), GloalFun.return_rtb())
             End Sub)
    End Sub

    <Fact>
    Public Sub TypingInUrduModeGivesUrduLetters()
        OnUi(Sub()
                 Main.btnurdu.PerformClick()
                 Dim rtb = NewEditor()
                 rtb.Text = ""
                 TypeKeys(rtb, "asl" & vbCr & "a")
                 Assert.Equal("اسل" & vbLf & "ا", rtb.Text)
                 CloseTab()
             End Sub)
    End Sub
End Class
