Imports Abjad

''' <summary>
''' The Language tab's on-screen keyboards: opened from their ribbon buttons, typing into the
''' current editor, and the key editor (frmeditkeyboard) that saves Keyboards\&lt;L&gt;_Manual.txt.
''' </summary>
Public Class KeyboardTests

    ''' <summary>Answers frmeditkeyboard: puts text in its box and closes it with OK.</summary>
    Private Shared Function EditTo(text As String) As Action(Of Form)
        Return Sub(f)
                   Dim edit = DirectCast(f, frmeditkeyboard)
                   edit.TextBox1.Text = text
                   edit.btnOK.PerformClick()
               End Sub
    End Function

    Private Shared Function Key(kb As Form, label As String) As Button
        Return kb.Controls.OfType(Of Button)().First(Function(b) b.Text = label)
    End Function

    ''' <summary>
    ''' Right-clicks the key as the system does (WM_CONTEXTMENU to the button), which opens its
    ''' menu with the key as SourceControl, then picks the menu item.
    ''' </summary>
    Private Shared Sub PickFromKeyMenu(btn As Button, item As Integer)
        Raise(btn, GetType(Control), "WndProc", Message.Create(btn.Handle, &H7B, btn.Handle, New IntPtr(-1)))
        btn.ContextMenuStrip.Items(item).PerformClick()
        btn.ContextMenuStrip.Close()
    End Sub

    Private Shared Sub EditKey(answer As Action(Of Form), btn As Button)
        OnUi(answer, Sub() PickFromKeyMenu(btn, 0))
    End Sub

    <Fact>
    Public Sub EachKeyboardButtonOpensAKeyboardThatTypesItsScript()
        ' Ribbon button, keyboard form, and the letter that keyboard gives on the Shift layer.
        Dim cases = {(Main.btnurdukeyboard, "KeyboardUrdu", "ٹ"), (Main.btnarabickeyboard, "KeyboardArabic", "إ"),
                     (Main.btnpashtokeyboard, "KeyboardPashto", "ټ"), (Main.btnsindhikeyboard, "KeyboardSindhi", "ٽ"),
                     (Main.btnuhindikeyboard, "KeyboardHindi", "ऊ")}
        For Each c In cases
            OnUi(Sub()
                     c.Item1.PerformClick()
                     Dim kb As Form = CallByName(Abjad.My.MyProject.Forms, c.Item2, CallType.Get)
                     Dim rtb = GloalFun.return_rtb()
                     Dim before As String = rtb.Text
                     Try
                         Assert.True(kb.Visible, c.Item2)
                         rtb.Select(rtb.TextLength, 0)
                         Key(kb, "Shift").PerformClick()
                         Assert.DoesNotContain(kb.Controls.OfType(Of Button)(), Function(b) b.Text.Any(Function(ch) ch >= ChrW(&H4E00) AndAlso ch <= ChrW(&H9FFF)))
                         Key(kb, c.Item3).PerformClick()
                         Assert.Equal(before & c.Item3, rtb.Text)
                         Key(kb, "Back Space").PerformClick()
                         Assert.Equal(before, rtb.Text)
                     Finally
                         rtb.Text = before
                         kb.Close()
                     End Try
                 End Sub)
        Next
    End Sub

    ''' <summary>
    ''' An edit on the Shift layer stays in the file after a later edit on the other layer; Back
    ''' Space at the start of the text deletes nothing.
    ''' </summary>
    <Fact>
    Public Sub EditingAPersianKeySavesTheLayoutAndTheKeyTypesTheNewText()
        ' GloalFun is first read on the UI thread: its ListBox, made off it, would take Mono's
        ' WinForms synchronization context there, and LoadAsync's completion would never arrive.
        Dim path = OnUi(Function() GloalFun.keyboardspath & "Persian_Manual.txt")
        OnUi(Sub() Main.btnfarsikeyboard.PerformClick())
        Dim kb = OnUi(Function() Abjad.My.MyProject.Forms.KeyboardPersian)
        Try
            OnUi(Sub() kb.CheckBox1.Checked = True)
            EditKey(EditTo("ٹ"), kb.btnq)
            EditKey(EditTo("پ"), kb.btnq)
            OnUi(Sub()
                     Assert.Contains("q=پ", IO.File.ReadAllLines(path))
                     Assert.Contains("Q=ٹ", IO.File.ReadAllLines(path))
                     Assert.Equal("پ", kb.btnq.Text)
                     Dim rtb = GloalFun.return_rtb()
                     Dim before As String = rtb.Text
                     rtb.Select(rtb.TextLength, 0)
                     kb.btnq.PerformClick()
                     Assert.Equal(before & "پ", rtb.Text)
                     rtb.Select(0, 0)
                     kb.btnbackspace.PerformClick()
                     Assert.Equal(before & "پ", rtb.Text)
                     rtb.Text = before
                 End Sub)
        Finally
            OnUi(Sub()
                     IO.File.Delete(path)
                     load_persian_keyboard()
                     kb.Close()
                 End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel and an unchanged text write nothing; an edit on the Shift layer writes all 94 keys,
    ''' keeps the other layer as loaded (an earlier edit included) and is read back; Reset deletes
    ''' the file and brings the default back.
    ''' </summary>
    <Fact>
    Public Sub KeyEditsSaveBothLayersAndResetRestoresTheDefault()
        Dim path = OnUi(Function() GloalFun.keyboardspath & "Urdu_Manual.txt")
        Dim kb = OnUi(Function()
                          Main.btnurdukeyboard.PerformClick()
                          Return Abjad.My.MyProject.Forms.KeyboardUrdu
                      End Function)
        Try
            Dim q = OnUi(Function() Key(kb, "ق"))
            EditKey(Sub(f)
                        Dim edit = DirectCast(f, frmeditkeyboard)
                        edit.TextBox1.Text = "ک"
                        edit.btnCancel.PerformClick()
                    End Sub, q)
            EditKey(EditTo("ق"), q)
            Assert.False(IO.File.Exists(path))
            Assert.Equal("ق", OnUi(Function() q.Text))

            EditKey(EditTo("ک"), q)
            OnUi(Sub() Key(kb, "Shift").PerformClick())
            Dim shiftT = OnUi(Function() Key(kb, "ٹ"))
            EditKey(EditTo("ٺ"), shiftT)
            OnUi(Sub()
                     Dim lines = IO.File.ReadAllLines(path)
                     Assert.Equal(94, lines.Length)
                     Assert.Contains("T=ٺ", lines)
                     Assert.Contains("q=ک", lines)
                     Assert.Contains("t=ت", lines)
                     Assert.Equal("ٺ", shiftT.Text)
                     Key(kb, "Shift").PerformClick()
                     Assert.Equal("ک", q.Text)

                     PickFromKeyMenu(q, 1)
                     Assert.False(IO.File.Exists(path))
                     Assert.Equal("ق", q.Text)
                 End Sub)
        Finally
            OnUi(Sub()
                     IO.File.Delete(path)
                     load_urdu_keyboard()
                     kb.Close()
                 End Sub)
        End Try
    End Sub
End Class
