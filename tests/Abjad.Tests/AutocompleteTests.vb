Imports Abjad

''' <summary>
''' Word completion (AutocompleteMenu1) in an editor that New_TAB set up, with Urdu chosen. Typing
''' passes frmMain's Urdu keyboard, which waits for the loadComplete gate that frmMain's start-up opens.
''' </summary>
Public Class AutocompleteTests
    Private Const WM_KEYDOWN As Integer = &H100
    Private Const WM_CHAR As Integer = &H102

    ' A key as the keyboard sends it to the box: WM_KEYDOWN, then WM_CHAR for a typed character.
    Private Shared Sub Send(box As Control, msg As Integer, code As Integer)
        Raise(box, GetType(Control), "WndProc", Message.Create(box.Handle, msg, New IntPtr(code), IntPtr.Zero))
    End Sub

    ''' <summary>Types the keys, then pauses past the menu's AppearInterval; returns the list that opened, if any.</summary>
    Private Shared Function TypeAndPause(box As Control, keys As String) As ListBox
        For Each c In keys
            Send(box, WM_KEYDOWN, AscW(Char.ToUpper(c)))
            Send(box, WM_CHAR, AscW(c))
        Next
        Dim wait = Stopwatch.StartNew()
        While wait.ElapsedMilliseconds < Main.AutocompleteMenu1.AppearInterval + 400
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return Main.Controls.OfType(Of ListBox)().SingleOrDefault(Function(l) l.Visible)
    End Function

    ''' <summary>Chooses Urdu (which loads the word list) and opens a new tab; restores both afterwards.</summary>
    Private Shared Sub InUrduTab(test As Action(Of ExtendedRichTextBox))
        OnUi(Sub()
                 Dim language = {Main.btnurdu, Main.btnarabic, Main.btnSindhi, Main.btnPashto, Main.btnhindi, Main.btnfarsi, Main.btnlocal}.FirstOrDefault(Function(b) b.Checked)
                 Main.btnurdu.PerformClick()
                 Main.menunew.PerformClick()
                 Dim tab = Main.FATabS.SelectedItem
                 Try
                     Dim editor = tab.Controls.OfType(Of ExtendedRichTextBox)().Single()
                     editor.SelectionStart = editor.TextLength
                     test(editor)
                 Finally
                     Main.FATabS.RemoveTab(tab)
                     If language IsNot Nothing Then language.PerformClick()
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub TypingTheStartOfAListedWordOffersItAndEnterCompletesIt()
        InUrduTab(Sub(editor)
                      ' p, a, k on the Urdu keyboard: "پاک".
                      Dim list = TypeAndPause(editor, " pak")
                      Assert.NotNull(list)
                      Assert.Equal({"پاکستان", "پاکیزہ"}, list.Items.Cast(Of Object).Select(Function(i) i.ToString()))
                      Assert.Equal(0, list.SelectedIndex)
                      Send(editor, WM_KEYDOWN, Keys.Down)
                      Assert.Equal(1, list.SelectedIndex)
                      Send(editor, WM_KEYDOWN, Keys.Up)
                      Send(editor, WM_KEYDOWN, Keys.Enter)
                      Assert.False(list.Visible)
                      Assert.EndsWith(" پاکستان", editor.Text)
                      Assert.Equal(editor.TextLength, editor.SelectionStart)
                  End Sub)
    End Sub

    <Fact>
    Public Sub NoListForAShortFragmentOrADisabledMenuAndEscapeClosesIt()
        InUrduTab(Sub(editor)
                      Dim shortest = Main.AutocompleteMenu1.MinFragmentLength
                      Main.AutocompleteMenu1.MinFragmentLength = 4
                      Try
                          Assert.Null(TypeAndPause(editor, " pak"))
                      Finally
                          Main.AutocompleteMenu1.MinFragmentLength = shortest
                      End Try
                      Dim text = editor.Text
                      Dim list = TypeAndPause(editor, "i")
                      Assert.NotNull(list)
                      Send(editor, WM_KEYDOWN, Keys.Escape)
                      Assert.False(list.Visible)
                      Assert.Equal(text & "ی", editor.Text)
                      Main.btnautocomplete.PerformClick()
                      Try
                          Assert.Null(TypeAndPause(editor, " pak"))
                      Finally
                          Main.btnautocomplete.PerformClick()
                      End Try
                  End Sub)
    End Sub
End Class
