''' <summary>
''' An on-screen keyboard form that types into return_rtb by inserting the caption of the clicked
''' button at the caret, so a key types exactly what it shows. CheckBox1 holds the shift state: the
''' two shift buttons toggle it, and its CheckedChanged handler recaptions all 47 character keys
''' with the AsciiToPersian result for either the unshifted or the shifted character of that key
''' position. Every insertion goes through Check_rtb first and writes through SelectedText, so a
''' selection is replaced. The context menu lets one key be edited in frmeditkeyboard through the
''' shared CurrentKeyboardBtn field. When the caption changes, the whole layout is written to
''' Persian_Manual.txt, then load_persian_keyboard runs and CheckBox1 is cycled so the captions are
''' rebuilt. Reset deletes that file and does the same reload and recaption.
''' </summary>
Public Class KeyboardPersian

    ''' <summary>
    ''' One handler serves three buttons, and it is the only Click handler for btna. The inserted
    ''' text is whatever caption the current shift state last put on the clicked button, so for
    ''' btnvirgul it is the "\" mapping unshifted and the "|" mapping shifted.
    ''' </summary>
    Private Sub btna_Click(sender As Object, e As EventArgs) Handles btna.Click, btncifttirnak.Click, btnvirgul.Click
        send_keys(sender)
    End Sub

    ''' <summary>
    ''' Captions come from AsciiToPersian applied to the character code that the key position
    ''' produces on a US-style layout, so each layer has 47 captions: 26 letters, 11 punctuation
    ''' keys and 10 digit keys. For example btncarpi shows the mapping for "-" while unchecked and
    ''' for "_" while checked. Both branches must list the same buttons, or a key keeps the caption
    ''' of the other layer after a toggle.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' Checked is the shifted layer: uppercase letters and the shifted symbols of each
        ' punctuation and digit key.
        If CheckBox1.Checked = True Then
            btnq.Text = AsciiToPersian(AscW("Q"))
            btnw.Text = AsciiToPersian(AscW("W"))
            btne.Text = AsciiToPersian(AscW("E"))
            btnr.Text = AsciiToPersian(AscW("R"))
            btnt.Text = AsciiToPersian(AscW("T"))
            btny.Text = AsciiToPersian(AscW("Y"))
            btnu.Text = AsciiToPersian(AscW("U"))
            btn_i.Text = AsciiToPersian(AscW("I"))
            btno.Text = AsciiToPersian(AscW("O"))
            btnp.Text = AsciiToPersian(AscW("P"))
            btna.Text = AsciiToPersian(AscW("A"))
            btns.Text = AsciiToPersian(AscW("S"))
            btnd.Text = AsciiToPersian(AscW("D"))
            btnf.Text = AsciiToPersian(AscW("F"))
            btng.Text = AsciiToPersian(AscW("G"))
            btnh.Text = AsciiToPersian(AscW("H"))
            btnj.Text = AsciiToPersian(AscW("J"))
            btnk.Text = AsciiToPersian(AscW("K"))
            btnl.Text = AsciiToPersian(AscW("L"))
            btnz.Text = AsciiToPersian(AscW("Z"))
            btnx.Text = AsciiToPersian(AscW("X"))
            btnc.Text = AsciiToPersian(AscW("C"))
            btnv.Text = AsciiToPersian(AscW("V"))
            btnb.Text = AsciiToPersian(AscW("B"))
            btnn.Text = AsciiToPersian(AscW("N"))
            btnm.Text = AsciiToPersian(AscW("M"))
            btncifttirnak.Text = AsciiToPersian(AscW("~"))
            btncarpi.Text = AsciiToPersian(AscW("_"))
            btneksi.Text = AsciiToPersian(AscW("+"))
            btn_u.Text = AsciiToPersian(AscW("}"))
            btn_g.Text = AsciiToPersian(AscW("{"))
            btn_s.Text = AsciiToPersian(AscW(":"))
            ' Chr(34) supplies the double-quote character, the shifted partner of the apostrophe
            ' key btni.
            btni.Text = AsciiToPersian(AscW(Chr(34)))
            btn_o.Text = AsciiToPersian(AscW("<"))
            btn_c.Text = AsciiToPersian(AscW(">"))
            btnnokta.Text = AsciiToPersian(AscW("?"))
            btnvirgul.Text = AsciiToPersian(AscW("|"))
            btn0.Text = AsciiToPersian(AscW(")"))
            btn1.Text = AsciiToPersian(AscW("!"))
            btn2.Text = AsciiToPersian(AscW("@"))
            btn3.Text = AsciiToPersian(AscW("#"))
            btn4.Text = AsciiToPersian(AscW("$"))
            btn5.Text = AsciiToPersian(AscW("%"))
            btn6.Text = AsciiToPersian(AscW("^"))
            btn7.Text = AsciiToPersian(AscW("&"))
            btn8.Text = AsciiToPersian(AscW("*"))
            btn9.Text = AsciiToPersian(AscW("("))
        Else
            btnq.Text = AsciiToPersian(AscW("q"))
            btnw.Text = AsciiToPersian(AscW("w"))
            btne.Text = AsciiToPersian(AscW("e"))
            btnr.Text = AsciiToPersian(AscW("r"))
            btnt.Text = AsciiToPersian(AscW("t"))
            btny.Text = AsciiToPersian(AscW("y"))
            btnu.Text = AsciiToPersian(AscW("u"))
            btn_i.Text = AsciiToPersian(AscW("i"))
            btno.Text = AsciiToPersian(AscW("o"))
            btnp.Text = AsciiToPersian(AscW("p"))
            btna.Text = AsciiToPersian(AscW("a"))
            btns.Text = AsciiToPersian(AscW("s"))
            btnd.Text = AsciiToPersian(AscW("d"))
            btnf.Text = AsciiToPersian(AscW("f"))
            btng.Text = AsciiToPersian(AscW("g"))
            btnh.Text = AsciiToPersian(AscW("h"))
            btnj.Text = AsciiToPersian(AscW("j"))
            btnk.Text = AsciiToPersian(AscW("k"))
            btnl.Text = AsciiToPersian(AscW("l"))
            btnz.Text = AsciiToPersian(AscW("z"))
            btnx.Text = AsciiToPersian(AscW("x"))
            btnc.Text = AsciiToPersian(AscW("c"))
            btnv.Text = AsciiToPersian(AscW("v"))
            btnb.Text = AsciiToPersian(AscW("b"))
            btnn.Text = AsciiToPersian(AscW("n"))
            btnm.Text = AsciiToPersian(AscW("m"))
            btncifttirnak.Text = AsciiToPersian(AscW("`"))
            btncarpi.Text = AsciiToPersian(AscW("-"))
            btneksi.Text = AsciiToPersian(AscW("="))
            btn_u.Text = AsciiToPersian(AscW("]"))
            btn_g.Text = AsciiToPersian(AscW("["))
            btn_s.Text = AsciiToPersian(AscW(";"))
            btni.Text = AsciiToPersian(AscW("'"))
            btn_o.Text = AsciiToPersian(AscW(","))
            btn_c.Text = AsciiToPersian(AscW("."))
            btnnokta.Text = AsciiToPersian(AscW("/"))
            btnvirgul.Text = AsciiToPersian(AscW("\"))
            btn0.Text = AsciiToPersian(AscW("0"))
            btn1.Text = AsciiToPersian(AscW("1"))
            btn2.Text = AsciiToPersian(AscW("2"))
            btn3.Text = AsciiToPersian(AscW("3"))
            btn4.Text = AsciiToPersian(AscW("4"))
            btn5.Text = AsciiToPersian(AscW("5"))
            btn6.Text = AsciiToPersian(AscW("6"))
            btn7.Text = AsciiToPersian(AscW("7"))
            btn8.Text = AsciiToPersian(AscW("8"))
            btn9.Text = AsciiToPersian(AscW("9"))
        End If
    End Sub

    ''' <summary>
    ''' The left shift only flips CheckBox1, and the resulting CheckedChanged event does the
    ''' recaptioning. The shift stays on until a shift button is pressed again, because typing a
    ''' character never touches CheckBox1.
    ''' </summary>
    Private Sub btnsolshift_Click(sender As Object, e As EventArgs) Handles btnsolshift.Click
        If (CheckBox1.Checked = True) Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Each letter handler only forwards the button to send_keys; the character typed is decided
    ''' entirely by the button's current caption.
    ''' </summary>
    Private Sub btnq_Click(sender As Object, e As EventArgs) Handles btnq.Click
        send_keys(sender)
    End Sub

    Private Sub btnw_Click(sender As Object, e As EventArgs) Handles btnw.Click
        send_keys(sender)
    End Sub

    Private Sub btne_Click(sender As Object, e As EventArgs) Handles btne.Click
        send_keys(sender)
    End Sub

    Private Sub btnr_Click(sender As Object, e As EventArgs) Handles btnr.Click
        send_keys(sender)
    End Sub

    Private Sub btnt_Click(sender As Object, e As EventArgs) Handles btnt.Click
        send_keys(sender)
    End Sub

    Private Sub btny_Click(sender As Object, e As EventArgs) Handles btny.Click
        send_keys(sender)
    End Sub

    Private Sub btnu_Click(sender As Object, e As EventArgs) Handles btnu.Click
        send_keys(sender)
    End Sub

    Private Sub btn_i_Click(sender As Object, e As EventArgs) Handles btn_i.Click
        send_keys(sender)
    End Sub

    Private Sub btno_Click(sender As Object, e As EventArgs) Handles btno.Click
        send_keys(sender)
    End Sub

    Private Sub btnp_Click(sender As Object, e As EventArgs) Handles btnp.Click
        send_keys(sender)
    End Sub

    Private Sub btns_Click(sender As Object, e As EventArgs) Handles btns.Click
        send_keys(sender)
    End Sub

    Private Sub btnd_Click(sender As Object, e As EventArgs) Handles btnd.Click
        send_keys(sender)
    End Sub

    Private Sub btnf_Click(sender As Object, e As EventArgs) Handles btnf.Click
        send_keys(sender)
    End Sub

    Private Sub btng_Click(sender As Object, e As EventArgs) Handles btng.Click
        send_keys(sender)
    End Sub

    Private Sub btnh_Click(sender As Object, e As EventArgs) Handles btnh.Click
        send_keys(sender)
    End Sub

    Private Sub btnj_Click(sender As Object, e As EventArgs) Handles btnj.Click
        send_keys(sender)
    End Sub

    Private Sub btnk_Click(sender As Object, e As EventArgs) Handles btnk.Click
        send_keys(sender)
    End Sub

    Private Sub btnl_Click(sender As Object, e As EventArgs) Handles btnl.Click
        send_keys(sender)
    End Sub

    Private Sub btnz_Click(sender As Object, e As EventArgs) Handles btnz.Click
        send_keys(sender)
    End Sub

    Private Sub btnx_Click(sender As Object, e As EventArgs) Handles btnx.Click
        send_keys(sender)
    End Sub

    Private Sub btnc_Click(sender As Object, e As EventArgs) Handles btnc.Click
        send_keys(sender)
    End Sub

    Private Sub btnv_Click(sender As Object, e As EventArgs) Handles btnv.Click
        send_keys(sender)
    End Sub

    Private Sub btnb_Click(sender As Object, e As EventArgs) Handles btnb.Click
        send_keys(sender)
    End Sub

    Private Sub btnn_Click(sender As Object, e As EventArgs) Handles btnn.Click
        send_keys(sender)
    End Sub

    Private Sub btnm_Click(sender As Object, e As EventArgs) Handles btnm.Click
        send_keys(sender)
    End Sub

    ''' <summary>
    ''' Space is inserted directly rather than through send_keys, so it is the same on both layers
    ''' and cannot be changed by the key editor, which only reads back the 47 character keys.
    ''' </summary>
    Private Sub btnspace_Click(sender As Object, e As EventArgs) Handles btnspace.Click
        If (Check_rtb() <> True) Then Exit Sub
        ' Setting SelectedText replaces any selection with the space and leaves the caret after
        ' it.
        return_rtb.SelectedText = " "

    End Sub

    ''' <summary>
    ''' Digit keys type the mapping of "0" to "9" unshifted and of the shifted symbols, such as ")"
    ''' on btn0, when shifted.
    ''' </summary>
    Private Sub btn0_Click(sender As Object, e As EventArgs) Handles btn0.Click
        send_keys(sender)
    End Sub

    Private Sub btn1_Click(sender As Object, e As EventArgs) Handles btn1.Click
        send_keys(sender)
    End Sub

    Private Sub btn2_Click(sender As Object, e As EventArgs) Handles btn2.Click
        send_keys(sender)
    End Sub

    Private Sub btn3_Click(sender As Object, e As EventArgs) Handles btn3.Click
        send_keys(sender)
    End Sub

    Private Sub btn4_Click(sender As Object, e As EventArgs) Handles btn4.Click
        send_keys(sender)
    End Sub

    Private Sub btn5_Click(sender As Object, e As EventArgs) Handles btn5.Click
        send_keys(sender)
    End Sub

    Private Sub btn6_Click(sender As Object, e As EventArgs) Handles btn6.Click
        send_keys(sender)
    End Sub

    Private Sub btn7_Click(sender As Object, e As EventArgs) Handles btn7.Click
        send_keys(sender)
    End Sub

    Private Sub btn8_Click(sender As Object, e As EventArgs) Handles btn8.Click
        send_keys(sender)
    End Sub

    Private Sub btn9_Click(sender As Object, e As EventArgs) Handles btn9.Click
        send_keys(sender)
    End Sub

    ''' <summary>
    ''' The right shift behaves exactly like the left one; both flip the same CheckBox1 state.
    ''' </summary>
    Private Sub btnsagshift_Click(sender As Object, e As EventArgs) Handles btnsagshift.Click
        If (CheckBox1.Checked = True) Then
            CheckBox1.Checked = False
        Else
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The punctuation handlers, like the letter ones, insert the button caption, so their output
    ''' follows the shift state and any edited mapping.
    ''' </summary>
    Private Sub btncarpi_Click(sender As Object, e As EventArgs) Handles btncarpi.Click
        send_keys(sender)
    End Sub

    Private Sub btneksi_Click(sender As Object, e As EventArgs) Handles btneksi.Click
        send_keys(sender)
    End Sub

    Private Sub btn_g_Click(sender As Object, e As EventArgs) Handles btn_g.Click
        send_keys(sender)
    End Sub

    Private Sub btn_u_Click(sender As Object, e As EventArgs) Handles btn_u.Click
        send_keys(sender)
    End Sub

    Private Sub btn_s_Click(sender As Object, e As EventArgs) Handles btn_s.Click
        send_keys(sender)
    End Sub

    Private Sub btni_Click(sender As Object, e As EventArgs) Handles btni.Click
        send_keys(sender)
    End Sub

    Private Sub btn_o_Click(sender As Object, e As EventArgs) Handles btn_o.Click
        send_keys(sender)
    End Sub

    Private Sub btn_c_Click(sender As Object, e As EventArgs) Handles btn_c.Click
        send_keys(sender)
    End Sub

    Private Sub btnnokta_Click(sender As Object, e As EventArgs) Handles btnnokta.Click
        send_keys(sender)
    End Sub

    Private Sub btnbackspace_Click(sender As Object, e As EventArgs) Handles btnbackspace.Click
        ' The same Check_rtb guard as send_keys: when it does not return True the backspace
        ' changes nothing.
        If (Check_rtb() <> True) Then Exit Sub
        ' One character before the selection start is selected and then cleared. Any existing
        ' selection is replaced by that character rather than deleted. At the start of the text
        ' only a selection is cleared.
        If return_rtb.selectionstart > 0 Then return_rtb.select(return_rtb.selectionstart - 1, 1)
        return_rtb.SelectedText = ""
    End Sub

    ''' <summary>
    ''' The form opens on the unshifted layer, the same state the edit and reset handlers leave it
    ''' in.
    ''' </summary>
    Private Sub PersianKeyboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckBox1.Checked = False

    End Sub

    ''' <summary>
    ''' The parameter is untyped, so btn is an Object and .text is resolved late; any object with a
    ''' text property works, and anything else fails at run time. It is Public, so other code can
    ''' type a button's caption the same way.
    ''' </summary>
    Public Sub send_keys(btn)
        ' Nothing is inserted unless Check_rtb returns True, which keeps every write to return_rtb
        ' behind that single check.
        If (Check_rtb() <> True) Then Exit Sub
        ' Assigning SelectedText replaces the current selection, or inserts at the caret when
        ' nothing is selected, and the caret ends after the new text, so repeated clicks type in
        ' sequence.
        return_rtb.SelectedText = btn.text

    End Sub

    ''' <summary>
    ''' Edits the key that was right-clicked and, when its caption changes, writes the full
    ''' two-layer layout to Persian_Manual.txt. Afterwards it reloads and recaptions the keyboard.
    ''' Any error outside the file write is swallowed by the outer Catch.
    ''' </summary>
    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click
        Try
            ' SourceControl is the control that opened the context menu, so this snapshot of its
            ' caption taken before the dialog is the baseline used to detect an edit.
            Dim btnedit As String = ContextMenuStrip1.SourceControl.Text
            ' CurrentKeyboardBtn is shared state set before the dialog opens and read back after
            ' it closes; the comparison below goes through it rather than through the local
            ' snapshot.
            CurrentKeyboardBtn = ContextMenuStrip1.SourceControl
            Dim frmedit As New frmeditkeyboard
            ' ShowDialog is modal and blocks until the dialog closes, so the caption checked next
            ' is the final one.
            frmedit.ShowDialog()

            ' An unchanged caption skips the file write entirely, but the reload and recaption
            ' below still run.
            If (CurrentKeyboardBtn.text <> btnedit) Then
                ' Every entry starts as the layout now loaded, earlier edits included, so the file
                ' always lists the full set of keys.
                Dim keya As String = AsciiToPersian(AscW("a"))
                Dim keyb As String = AsciiToPersian(AscW("b"))
                Dim keyc As String = AsciiToPersian(AscW("c"))
                Dim keyd As String = AsciiToPersian(AscW("d"))
                Dim keye As String = AsciiToPersian(AscW("e"))
                Dim keyf As String = AsciiToPersian(AscW("f"))
                Dim keyg As String = AsciiToPersian(AscW("g"))
                Dim keyh As String = AsciiToPersian(AscW("h"))
                Dim keyi As String = AsciiToPersian(AscW("i"))
                Dim keyj As String = AsciiToPersian(AscW("j"))
                Dim keyk As String = AsciiToPersian(AscW("k"))
                Dim keyl As String = AsciiToPersian(AscW("l"))
                Dim keym As String = AsciiToPersian(AscW("m"))
                Dim keyn As String = AsciiToPersian(AscW("n"))
                Dim keyo As String = AsciiToPersian(AscW("o"))
                Dim keyp As String = AsciiToPersian(AscW("p"))
                Dim keyq As String = AsciiToPersian(AscW("q"))
                Dim keyr As String = AsciiToPersian(AscW("r"))
                Dim keys As String = AsciiToPersian(AscW("s"))
                Dim keyt As String = AsciiToPersian(AscW("t"))
                Dim keyu As String = AsciiToPersian(AscW("u"))
                Dim keyv As String = AsciiToPersian(AscW("v"))
                Dim keyw As String = AsciiToPersian(AscW("w"))
                Dim keyx As String = AsciiToPersian(AscW("x"))
                Dim keyy As String = AsciiToPersian(AscW("y"))
                Dim keyz As String = AsciiToPersian(AscW("z"))

                ' Shifted letter defaults are filled the same way, so an edit made on the
                ' unshifted layer writes these entries unchanged.
                Dim shiftA As String = AsciiToPersian(AscW("A"))
                Dim shiftB As String = AsciiToPersian(AscW("B"))
                Dim shiftC As String = AsciiToPersian(AscW("C"))
                Dim shiftD As String = AsciiToPersian(AscW("D"))
                Dim shiftE As String = AsciiToPersian(AscW("E"))
                Dim shiftF As String = AsciiToPersian(AscW("F"))
                Dim shiftG As String = AsciiToPersian(AscW("G"))
                Dim shiftH As String = AsciiToPersian(AscW("H"))
                Dim shiftI As String = AsciiToPersian(AscW("I"))
                Dim shiftJ As String = AsciiToPersian(AscW("J"))
                Dim shiftK As String = AsciiToPersian(AscW("K"))
                Dim shiftL As String = AsciiToPersian(AscW("L"))
                Dim shiftM As String = AsciiToPersian(AscW("M"))
                Dim shiftN As String = AsciiToPersian(AscW("N"))
                Dim shiftO As String = AsciiToPersian(AscW("O"))
                Dim shiftP As String = AsciiToPersian(AscW("P"))
                Dim shiftQ As String = AsciiToPersian(AscW("Q"))
                Dim shiftR As String = AsciiToPersian(AscW("R"))
                Dim shiftS As String = AsciiToPersian(AscW("S"))
                Dim shiftT As String = AsciiToPersian(AscW("T"))
                Dim shiftU As String = AsciiToPersian(AscW("U"))
                Dim shiftV As String = AsciiToPersian(AscW("V"))
                Dim shiftW As String = AsciiToPersian(AscW("W"))
                Dim shiftX As String = AsciiToPersian(AscW("X"))
                Dim shiftY As String = AsciiToPersian(AscW("Y"))
                Dim shiftZ As String = AsciiToPersian(AscW("Z"))

                ' Digit defaults; on a shifted edit these come from AsciiToPersian rather than the
                ' buttons.
                Dim key1 As String = AsciiToPersian(AscW("1"))
                Dim key2 As String = AsciiToPersian(AscW("2"))
                Dim key3 As String = AsciiToPersian(AscW("3"))
                Dim key4 As String = AsciiToPersian(AscW("4"))
                Dim key5 As String = AsciiToPersian(AscW("5"))
                Dim key6 As String = AsciiToPersian(AscW("6"))
                Dim key7 As String = AsciiToPersian(AscW("7"))
                Dim key8 As String = AsciiToPersian(AscW("8"))
                Dim key9 As String = AsciiToPersian(AscW("9"))
                Dim key0 As String = AsciiToPersian(AscW("0"))

                ' Each variable here is paired with a fixed key character: its unshifted or
                ' shifted partner on the same button is assigned in the branch below, for example
                ' btncifttirnak holds "`" unshifted (keyBacktick) and "~" shifted
                ' (btnchifttirnak).
                Dim keyBacktick As String = AsciiToPersian(AscW("`"))
                Dim btnchifttirnak As String = AsciiToPersian(AscW("~"))

                Dim btnbir As String = AsciiToPersian(AscW("!"))
                Dim btniki As String = AsciiToPersian(AscW("@"))
                Dim btnuc As String = AsciiToPersian(AscW("#"))
                Dim btndort As String = AsciiToPersian(AscW("$"))
                Dim btnbes As String = AsciiToPersian(AscW("%"))
                Dim btnalti As String = AsciiToPersian(AscW("^"))
                Dim btnyedi As String = AsciiToPersian(AscW("&"))
                Dim btnsekiz As String = AsciiToPersian(AscW("*"))
                Dim btndokuz As String = AsciiToPersian(AscW("("))
                Dim btnsifir As String = AsciiToPersian(AscW(")"))
                Dim btneksialtcizgi As String = AsciiToPersian(AscW("-"))
                Dim btnartieksiust As String = AsciiToPersian(AscW("+"))
                Dim btnbigalti As String = AsciiToPersian(AscW("_"))
                Dim btnesiteq As String = AsciiToPersian(AscW("="))

                Dim btnsagparantez As String = AsciiToPersian(AscW("{"))
                Dim btnsagparantez2 As String = AsciiToPersian(AscW("}"))
                Dim btnbacslash As String = AsciiToPersian(AscW("\"))

                Dim btnsagekimli As String = AsciiToPersian(AscW(";"))
                Dim btntektirnak As String = AsciiToPersian(AscW("'"))

                Dim btnsaganglebaraket As String = AsciiToPersian(AscW("<"))
                Dim btnsolanglebaraket As String = AsciiToPersian(AscW(">"))

                Dim btnsoleegik As String = AsciiToPersian(AscW("/"))
                Dim btnsoleegik2 As String = AsciiToPersian(AscW("?"))
                Dim keyDot As String = AsciiToPersian(AscW("."))

                Dim btnelifpoint As String = AsciiToPersian(AscW(","))
                Dim btnbuyukirnak As String = AsciiToPersian(AscW(Chr(34)))
                Dim btniki_nokta As String = AsciiToPersian(AscW(":"))
                Dim btnverticallin As String = AsciiToPersian(AscW("|"))

                Dim btnç As String = AsciiToPersian(AscW("]"))
                Dim btnc2 As String = AsciiToPersian(AscW("["))

                ' Only the layer on screen is read back from the buttons. The other layer is
                ' written as loaded.
                If (CheckBox1.Checked = False) Then

                    ' Unshifted branch: each button's caption goes into the entry for its
                    ' lowercase letter, so btnq fills keyq and btna fills keya.
                    keyq = btnq.Text
                    keyw = btnw.Text
                    keye = btne.Text
                    keyr = btnr.Text
                    keyt = btnt.Text
                    keyy = btny.Text
                    keyu = btnu.Text
                    keyi = btn_i.Text
                    keyo = btno.Text
                    keyp = btnp.Text
                    keya = btna.Text
                    keys = btns.Text
                    keyd = btnd.Text
                    keyf = btnf.Text
                    keyg = btng.Text
                    keyh = btnh.Text
                    keyj = btnj.Text
                    keyk = btnk.Text
                    keyl = btnl.Text
                    keyz = btnz.Text
                    keyx = btnx.Text
                    keyc = btnc.Text
                    keyv = btnv.Text
                    keyb = btnb.Text
                    keyn = btnn.Text
                    keym = btnm.Text

                    ' Punctuation and digit buttons feed the unshifted symbol entries: btncarpi
                    ' fills the "-" entry btneksialtcizgi, btneksi the "=" entry btnesiteq,
                    ' btnvirgul the "\" entry btnbacslash and btn0 the "0" entry key0. The pairing
                    ' must match CheckBox1_CheckedChanged, or an edit is saved under a different
                    ' key than the one it was shown on.
                    keyBacktick = btncifttirnak.Text
                    btneksialtcizgi = btncarpi.Text
                    btnesiteq = btneksi.Text
                    btnç = btn_u.Text
                    btnc2 = btn_g.Text
                    btnsagekimli = btn_s.Text
                    btntektirnak = btni.Text
                    btnelifpoint = btn_o.Text
                    keyDot = btn_c.Text
                    btnsoleegik = btnnokta.Text
                    btnbacslash = btnvirgul.Text
                    key0 = btn0.Text
                    key1 = btn1.Text
                    key2 = btn2.Text
                    key3 = btn3.Text
                    key4 = btn4.Text
                    key5 = btn5.Text
                    key6 = btn6.Text
                    key7 = btn7.Text
                    key8 = btn8.Text
                    key9 = btn9.Text

                Else
                    ' Shifted branch: letters go to the uppercase entries, so btnq fills shiftQ.
                    shiftQ = btnq.Text
                    shiftW = btnw.Text
                    shiftE = btne.Text
                    shiftR = btnr.Text
                    shiftT = btnt.Text
                    shiftY = btny.Text
                    shiftU = btnu.Text
                    shiftI = btn_i.Text
                    shiftO = btno.Text
                    shiftP = btnp.Text
                    shiftA = btna.Text
                    shiftS = btns.Text
                    shiftD = btnd.Text
                    shiftF = btnf.Text
                    shiftG = btng.Text
                    shiftH = btnh.Text
                    shiftJ = btnj.Text
                    shiftK = btnk.Text
                    shiftL = btnl.Text
                    shiftZ = btnz.Text
                    shiftX = btnx.Text
                    shiftC = btnc.Text
                    shiftV = btnv.Text
                    shiftB = btnb.Text
                    shiftN = btnn.Text
                    shiftM = btnm.Text

                    ' Shifted symbols follow the same positions as CheckBox1_CheckedChanged:
                    ' btncarpi fills the "_" entry btnbigalti, btn_o the "<" entry
                    ' btnsaganglebaraket, btnvirgul the "|" entry btnverticallin and btn0 the ")"
                    ' entry btnsifir.
                    btnchifttirnak = btncifttirnak.Text
                    btnbigalti = btncarpi.Text
                    btnartieksiust = btneksi.Text
                    btnsagparantez2 = btn_u.Text
                    btnsagparantez = btn_g.Text
                    btniki_nokta = btn_s.Text
                    btnbuyukirnak = btni.Text
                    btnsaganglebaraket = btn_o.Text
                    btnsolanglebaraket = btn_c.Text
                    btnsoleegik2 = btnnokta.Text
                    btnverticallin = btnvirgul.Text
                    btnsifir = btn0.Text
                    btnbir = btn1.Text
                    btniki = btn2.Text
                    btnuc = btn3.Text
                    btndort = btn4.Text
                    btnbes = btn5.Text
                    btnalti = btn6.Text
                    btnyedi = btn7.Text
                    btnsekiz = btn8.Text
                    btndokuz = btn9.Text
                End If

                ' The inner Try covers only building and writing the file, so a write failure is
                ' reported and the reload after it still runs.
                Try


                    ' Builds 94 lines in a fixed order: a to z, A to Z, 0 to 9, then 32 symbols,
                    ' each written as the key character, "=", the mapped text and CRLF, including
                    ' after the last entry. The key character always comes first, so the entry for
                    ' "=" reads "==". An edited caption containing a line break would spill onto
                    ' further lines.
                    Dim Perisans As String = "" & _
                "a=" & keya _
                & vbCrLf _
                & "b=" & keyb _
                & vbCrLf _
                & "c=" & keyc _
                & vbCrLf _
                & "d=" & keyd _
                & vbCrLf _
                & "e=" & keye _
                & vbCrLf _
                & "f=" & keyf _
                & vbCrLf _
                & "g=" & keyg _
                & vbCrLf _
                & "h=" & keyh _
                & vbCrLf _
                & "i=" & keyi _
                & vbCrLf _
                & "j=" & keyj _
                & vbCrLf _
                & "k=" & keyk _
                & vbCrLf _
                & "l=" & keyl _
                & vbCrLf _
                & "m=" & keym _
                & vbCrLf _
                & "n=" & keyn _
                & vbCrLf _
                & "o=" & keyo _
                & vbCrLf _
                & "p=" & keyp _
                & vbCrLf _
                & "q=" & keyq _
                & vbCrLf _
                & "r=" & keyr _
                & vbCrLf _
                & "s=" & keys _
                & vbCrLf _
                & "t=" & keyt _
                & vbCrLf _
                & "u=" & keyu _
                & vbCrLf _
                & "v=" & keyv _
                & vbCrLf _
                & "w=" & keyw _
                & vbCrLf _
                & "x=" & keyx _
                & vbCrLf _
                & "y=" & keyy _
                & vbCrLf _
                & "z=" & keyz _
                & vbCrLf _
                & "A=" & shiftA _
                & vbCrLf _
                & "B=" & shiftB _
                & vbCrLf _
                & "C=" & shiftC _
                & vbCrLf _
                & "D=" & shiftD _
                & vbCrLf _
                & "E=" & shiftE _
                & vbCrLf _
                & "F=" & shiftF _
                & vbCrLf _
                & "G=" & shiftG _
                & vbCrLf _
                & "H=" & shiftH _
                & vbCrLf _
                & "I=" & shiftI _
                & vbCrLf _
                & "J=" & shiftJ _
                & vbCrLf _
                & "K=" & shiftK _
                & vbCrLf _
                & "L=" & shiftL _
                & vbCrLf _
                & "M=" & shiftM _
                & vbCrLf _
                & "N=" & shiftN _
                & vbCrLf _
                & "O=" & shiftO _
                & vbCrLf _
                & "P=" & shiftP _
                & vbCrLf _
                & "Q=" & shiftQ _
                & vbCrLf _
                & "R=" & shiftR _
                & vbCrLf _
                & "S=" & shiftS _
                & vbCrLf _
                & "T=" & shiftT _
                & vbCrLf _
                & "U=" & shiftU _
                & vbCrLf _
                & "V=" & shiftV _
                & vbCrLf _
                & "W=" & shiftW _
                & vbCrLf _
                & "X=" & shiftX _
                & vbCrLf _
                & "Y=" & shiftY _
                & vbCrLf _
                & "Z=" & shiftZ _
                 & vbCrLf _
                & "0=" & key0 _
                & vbCrLf _
                & "1=" & key1 _
                & vbCrLf _
                & "2=" & key2 _
                & vbCrLf _
                & "3=" & key3 _
                & vbCrLf _
                & "4=" & key4 _
                & vbCrLf _
                & "5=" & key5 _
                & vbCrLf _
                & "6=" & key6 _
                & vbCrLf _
                & "7=" & key7 _
                & vbCrLf _
                & "8=" & key8 _
                & vbCrLf _
                & "9=" & key9 _
                 & vbCrLf _
                & "`=" & keyBacktick _
                & vbCrLf _
                & "~=" & btnchifttirnak _
                & vbCrLf _
                & "!=" & btnbir _
                & vbCrLf _
                & "@=" & btniki _
                & vbCrLf _
                & "#=" & btnuc _
                & vbCrLf _
                & "$=" & btndort _
                & vbCrLf _
                & "%=" & btnbes _
                & vbCrLf _
                & "^=" & btnalti _
                & vbCrLf _
                & "&=" & btnyedi _
                & vbCrLf _
                & "*=" & btnsekiz _
                & vbCrLf _
                & "(=" & btndokuz _
                & vbCrLf _
                & ")=" & btnsifir _
                & vbCrLf _
                & "-=" & btneksialtcizgi _
                & vbCrLf _
                & "_=" & btnbigalti _
                & vbCrLf _
                & "==" & btnesiteq _
                & vbCrLf _
                & "+=" & btnartieksiust _
                & vbCrLf _
                & "[=" & btnc2 _
                & vbCrLf _
                & "]=" & btnç _
                & vbCrLf _
                & "{=" & btnsagparantez _
                & vbCrLf _
                & "}=" & btnsagparantez2 _
                & vbCrLf _
                & "\=" & btnbacslash _
                & vbCrLf _
                & "|=" & btnverticallin _
                & vbCrLf _
                & ";=" & btnsagekimli _
                & vbCrLf _
                & ":=" & btniki_nokta _
                & vbCrLf _
                & "'=" & btntektirnak _
                & vbCrLf _
                & "" & Chr(34) & "=" & btnbuyukirnak _
                & vbCrLf _
                & "<=" & btnsaganglebaraket _
                & vbCrLf _
                & ">=" & btnsolanglebaraket _
                & vbCrLf _
                & ",=" & btnelifpoint _
                & vbCrLf _
                & ".=" & keyDot _
                & vbCrLf _
                & "/=" & btnsoleegik _
                & vbCrLf _
                & "?=" & btnsoleegik2 _
                & vbCrLf

                    ' The directory is created on first save; the file path below is joined by
                    ' plain concatenation, so keyboardspath must end with a directory separator
                    ' for the file to land inside it.
                    If Not IO.Directory.Exists(keyboardspath) Then
                        IO.Directory.CreateDirectory(keyboardspath)
                    End If

                    ' WriteAllText replaces the whole file each time, and Encoding.UTF8 writes it
                    ' with a byte-order mark so non-ASCII captions survive.
                    IO.File.WriteAllText(keyboardspath & "Persian_Manual.txt", Perisans, System.Text.Encoding.UTF8)

                Catch ex As Exception
                    ' Err.Description carries the message of the exception just caught. After the
                    ' message box the handler goes on to reload and recaption.
                    MsgBox(Err.Description)
                End Try
            End If
            ' load_persian_keyboard runs on every edit, whether or not a file was written, before
            ' the captions are rebuilt.
            load_persian_keyboard()

            ' In a single-line If the part after the colon belongs to Else. If the box was
            ' checked, one change to False raises one CheckedChanged. If it was unchecked, it goes
            ' True then False, raising two. Either way the captions are rebuilt at least once and
            ' the keyboard ends on the unshifted layer.
            If (CheckBox1.Checked = True) Then CheckBox1.Checked = False Else CheckBox1.Checked = True : CheckBox1.Checked = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the layout by removing the saved file and reloading, then recaptions the keys
    ''' through the same toggle as the edit handler.
    ''' </summary>
    Private Sub ResetKeyboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ResetKeyboardToolStripMenuItem.Click
        Try
            ' File.Delete does not treat a missing file as an error. If the folder itself is
            ' missing it throws, and the empty Catch then ends the handler before the reload.
            IO.File.Delete(keyboardspath & "Persian_Manual.txt")
            load_persian_keyboard()
            ' The same toggle as in the edit handler, so CheckedChanged rebuilds every caption
            ' from AsciiToPersian and the keyboard ends unshifted.
            If (CheckBox1.Checked = True) Then CheckBox1.Checked = False Else CheckBox1.Checked = True : CheckBox1.Checked = False
        Catch ex As Exception

        End Try
    End Sub
End Class
