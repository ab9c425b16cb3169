' Connects the ribbon's font, paragraph, find/replace, keyboard and language controls on the main
' form to the editing helpers. Most editing handlers first call Check_rtb2 and act only when it
' returns True, then pass return_rtb2 to a helper or to the Myformat object. The font-name,
' font-size and numbering drop-downs start empty and are filled the first time the mouse enters
' them. Later clicks on those items apply the chosen value through Myformat. Keyboard and language
' buttons open a form or call a set_ routine and do not touch the text.
Imports System.Drawing.Drawing2D
Imports System.drawing.Text
Imports AutocompleteMenuNS
Imports Abjad.WordEditor
Imports ExpTreeLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

#Region "get font of parahraph"


    ''' <summary>
    ''' Bold and the five handlers after it share one pattern. If Check_rtb2 is not True, the click
    ''' does nothing; otherwise the named helper applies the style to return_rtb2.
    ''' </summary>
    Private Sub btnbold_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbold.Click
        If Check_rtb2() = True Then
            bold_text(return_rtb2)
        End If
    End Sub


    Private Sub btnitalic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnitalic.Click
        If Check_rtb2() = True Then
            italic_text(return_rtb2)
        End If
    End Sub


    Private Sub btnunderline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnunderline.Click
        If Check_rtb2() = True Then
            underline_text(return_rtb2)
        End If
    End Sub


    Private Sub btnstrike_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstrike.Click
        If Check_rtb2() = True Then
            strike_text(return_rtb2)
        End If
    End Sub


    Private Sub btnsubscript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsubscript.Click
        If Check_rtb2() = True Then
            subscript(return_rtb2)
        End If
    End Sub


    Private Sub btnsuperscript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsuperscript.Click
        If Check_rtb2() = True Then
            superscript(return_rtb2)
        End If
    End Sub


    ''' <summary>
    ''' StrConv maps the selected text to upper case, and writing it back to SelectedText replaces
    ''' the selection with the result. With an empty selection an empty string is written, so the
    ''' text does not change.
    ''' </summary>
    Private Sub btnUppercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUppercase.Click
        If Check_rtb2() = True Then
            return_rtb2.SelectedText = StrConv(return_rtb2.SelectedText, VbStrConv.Uppercase)
        End If
    End Sub

    Private Sub btnLowercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLowercase.Click
        If Check_rtb2() = True Then
            return_rtb2.SelectedText = StrConv(return_rtb2.SelectedText, VbStrConv.Lowercase)
        End If
    End Sub

    ''' <summary>
    ''' ProperCase capitalises the first letter of each word and lowers the rest, so "hello WORLD"
    ''' becomes "Hello World".
    ''' </summary>
    Private Sub btnPropercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPropercase.Click
        If Check_rtb2() = True Then
            return_rtb2.SelectedText = StrConv(return_rtb2.SelectedText, VbStrConv.ProperCase)
        End If
    End Sub

    Private Sub btnfontbig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfontbig.Click
        If Check_rtb2() = True Then
            increse_font_size(return_rtb2)
        End If
    End Sub

    Private Sub btnfontsmall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfontsmall.Click
        If Check_rtb2() = True Then
            decrese_font_size(return_rtb2)
        End If
    End Sub


    Private Sub btnbullet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbullet.Click
        If Check_rtb2() = True Then
            insert_bullets(return_rtb2)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the handlers above, this one does not call Check_rtb2 and works on return_rtb rather
    ''' than return_rtb2. It removes each listed mark from the selected text and then writes the
    ''' stripped text back over the selection.
    ''' </summary>
    Private Sub btnRemoveArab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveArab.Click
        Dim str As String
        str = return_rtb.selectedtext
        ' Each Replace deletes every occurrence of one mark. The order of these calls does not
        ' change the result, because each call removes a different character.
        str = Replace(str, "ُ", "")
        str = Replace(str, "ّ", "")
        str = Replace(str, "ْ", "")
        str = Replace(str, "ٰ", "")
        str = Replace(str, "َ", "")
        str = Replace(str, "ِ", "")
        str = Replace(str, "", "")
        str = Replace(str, "ً", "")
        str = Replace(str, "ؑ", "")
        return_rtb.selectedtext = str
    End Sub

    ''' <summary>
    ''' The numbering handlers have no parameters because they are attached with AddHandler in
    ''' btnnumbers_MouseEnter. Visual Basic's relaxed delegate conversion lets a parameterless Sub
    ''' handle a Click event.
    ''' </summary>
    Private Sub btnnumbers_Click()
        If Check_rtb2() = True Then
            Number_List(return_rtb2)
        End If
    End Sub

    Private Sub btnCapitalLetters_Click()
        If Check_rtb2() = True Then
            CapitalLetters_List(return_rtb2)
        End If
    End Sub

    Private Sub btnSmallLetters_Click()
        If Check_rtb2() = True Then
            SmallLetters_List(return_rtb2)
        End If
    End Sub

    Private Sub btnCapitalRoman_Click()
        If Check_rtb2() = True Then
            CapitalRoman_List(return_rtb2)
        End If
    End Sub

    Private Sub btnsmallRoman_Click()
        If Check_rtb2() = True Then
            SmallRoman_List(return_rtb2)
        End If
    End Sub

    Private Sub btnnumbernone_Click()
        If Check_rtb2() = True Then
            None_List(return_rtb2)
        End If
    End Sub

#End Region

    Private Sub btnnumbers_MouseEnter(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles btnnumbers.MouseEnter
        ' The drop-down is built only while it has no items, so only the first mouse entry fills
        ' it. Later entries find a non-zero count and skip the block, which keeps the buttons and
        ' their handlers from being added twice.
        If btnnumbers.DropDownItems.Count = 0 Then
            btnnumbers.DropDownItems.Clear()
            Dim actionsList As New RibbonButtonList()
            ' The grid is set to four items wide in large mode and four by two in drop-down mode.
            ' The five styled buttons below are placed in it.
            actionsList.ItemsWideInLargeMode = 4
            actionsList.ItemsSizeInDropwDownMode = New Size(4, 2)

            ' Populates the items listed above with buttons
            Dim btnNone As New RibbonButton
            Dim btnN As New RibbonButton
            Dim btnCL As New RibbonButton
            Dim btnSL As New RibbonButton
            Dim btnCR As New RibbonButton
            Dim btnSR As New RibbonButton

            ' Each button's Click is routed to the matching list handler, and each handler still
            ' checks Check_rtb2 before changing the list style.
            AddHandler btnNone.Click, AddressOf btnnumbernone_Click
            AddHandler btnN.Click, AddressOf btnnumbers_Click
            AddHandler btnCL.Click, AddressOf btnCapitalLetters_Click
            AddHandler btnSL.Click, AddressOf btnSmallLetters_Click
            AddHandler btnCR.Click, AddressOf btnCapitalRoman_Click
            AddHandler btnSR.Click, AddressOf btnsmallRoman_Click


            btnN.Image = My.Resources.numerdlist
            btnCL.Image = My.Resources.capitalletterslst
            btnSL.Image = My.Resources.smallletterslst
            btnCR.Image = My.Resources.capitalromanslst
            btnSR.Image = My.Resources.smallromanlst
            ' The order of these Add calls sets the order in the grid: numbers, capital letters,
            ' small letters, capital Roman, small Roman.
            actionsList.Buttons.Add(btnN)
            actionsList.Buttons.Add(btnCL)
            actionsList.Buttons.Add(btnSL)
            actionsList.Buttons.Add(btnCR)
            actionsList.Buttons.Add(btnSR)
            btnnumbers.DropDownItems.Add(actionsList)

            ' "None" button
            btnNone.Text = "None"
            ' The None button gets text but no image and is added after the grid as a separate
            ' drop-down item, so it appears below the list buttons.
            btnnumbers.DropDownItems.Add(btnNone)
        End If

    End Sub

    Private Sub btnlinespace1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlinespace1.Click
        If Check_rtb2() = True Then
            ' Each line-spacing handler applies its spacing through Myformat and then ticks its
            ' own button while unticking the other two. This keeps exactly one of the three
            ' buttons checked after any successful click.
            Myformat.SetSelectionLineSpacing(Format.Single)
            btnlinespace1.Checked = True
            btnlinespace15.Checked = False
            btnlinespace2.Checked = False
        End If

    End Sub

    Private Sub btnlinespace15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlinespace15.Click
        If Check_rtb2() = True Then
            Myformat.SetSelectionLineSpacing(Format.OneAndHalf)
            btnlinespace1.Checked = False
            btnlinespace15.Checked = True
            btnlinespace2.Checked = False
        End If

    End Sub

    Private Sub btnlinespace2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlinespace2.Click
        If Check_rtb2() = True Then
            Myformat.SetSelectionLineSpacing(Format.Double)
            btnlinespace1.Checked = False
            btnlinespace15.Checked = False
            btnlinespace2.Checked = True
        End If

    End Sub

    Private Sub btnalignleft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnalignleft.Click
        If Check_rtb2() = True Then
            left_text_align(return_rtb2)
        End If

    End Sub

    Private Sub btnaligncenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaligncenter.Click
        If Check_rtb2() = True Then
            center_text_align(return_rtb2)
        End If

    End Sub

    Private Sub btnalignright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnalignright.Click
        If Check_rtb2() = True Then
            right_text_align(return_rtb2)
        End If

    End Sub

    Private Sub btnalign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnalign.Click
        If Check_rtb2() = True Then
            justify_text_align(return_rtb2)
        End If

    End Sub

    Private Sub btnindentin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnindentin.Click
        If Check_rtb2() = True Then
            increse_indent(return_rtb2)
        End If

    End Sub

    Private Sub btnindentde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnindentde.Click
        If Check_rtb2() = True Then
            decrese_indent(return_rtb2)
        End If

    End Sub


    ''' <summary>
    ''' Clicking the combo opens its list directly, so the user does not have to click the arrow.
    ''' </summary>
    Private Sub cbofont_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbofont.Click
        cbofont.ShowDropDown()
    End Sub

    ''' <summary>
    ''' The item's text is used as the font name, copied into the combo's text box, and focus goes
    ''' back to return_rtb2 so typing can continue. If setting the font throws, the later lines are
    ''' skipped and the exception is ignored.
    ''' </summary>
    Private Sub cbofont_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.RibbonItemEventArgs) Handles cbofont.DropDownItemClicked
        Try
            Myformat.SelectionFontName = e.Item.Text
            cbofont.TextBoxText = e.Item.Text
            return_rtb2.focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbofont_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbofont.MouseEnter
        ' The installed fonts are listed only while the drop-down is empty. Each font family
        ' becomes one RibbonButton whose text is the family name, and the buttons are added in the
        ' order the collection returns them.
        If cbofont.DropDownItems.Count = 0 Then
            ' Create the InstalledFontCollection object
            Dim installedFonts As New System.Drawing.Text.InstalledFontCollection()
            ' Get an array of the system's FontFamily objects
            Dim fontFamilies() As FontFamily = installedFonts.Families()
            For Each family As FontFamily In fontFamilies
                ' Create a Button to represent the font
                Dim action As New RibbonButton
                ' Place the name of the font in the Text of the button
                action.Text = family.Name
                cbofont.DropDownItems.Add(action)
            Next
        End If
    End Sub

    Private Sub cbofontsize_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.RibbonItemEventArgs) Handles cbofontsize.DropDownItemClicked
        Try
            ' The item text, such as "14", is assigned to SelectionFontSize and converted
            ' implicitly. A text that cannot be converted, or that Myformat rejects, raises an
            ' exception that is swallowed, and the combo text is then left unchanged.
            Myformat.SelectionFontSize = e.Item.Text
            cbofontsize.TextBoxText = e.Item.Text
            return_rtb2.focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cbofontsize_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbofontsize.MouseEnter
        If cbofontsize.DropDownItems.Count = 0 Then
            ' There are sixteen fixed sizes, from 8 to 72. Each is converted to text for a button,
            ' so the number 36 becomes an item labelled "36".
            Dim arrfontsize() = New Integer() {8, 9, 10, 11, 12, 14, 16, 18, 20, 22, 24, 26, 28, 36, 48, 72}
            For Each fs As Integer In arrfontsize
                ' Create a Button to represent the font size
                Dim action As New RibbonButton
                action.Text = fs
                cbofontsize.DropDownItems.Add(action)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only the Enter key with a numeric entry applies a size. For example, "abc" fails IsNumeric
    ''' and is ignored, while "18" is applied and focus returns to return_rtb2. The handler has no
    ''' Handles clause, so it runs only where it is attached as a handler.
    ''' </summary>
    Private Sub cbofontsize_TextBoxKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            If IsNumeric(cbofontsize.TextBoxText) Then
                Try
                    Myformat.SelectionFontSize = cbofontsize.TextBoxText
                    return_rtb2.focus()
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub cbofontsize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbofontsize.Click
        cbofontsize.ShowDropDown()
    End Sub


#Region "    Find Replace"


    Private Sub btnfind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfind.Click
        ' The find form is shown with this form as its owner, and its search box gets focus on
        ' every click.
        frmfind.Show(Me)
        frmfind.txtSearchTerm.Focus()
    End Sub

    Private Sub btnselect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnselect.Click
        If Check_rtb2() = True Then
            SelectAll(return_rtb2)
        End If
    End Sub

    Private Sub btnreplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnreplace.Click
        Try
            If Check_rtb2() = True Then
                ' The replace form is opened only if it is not already visible, so repeated clicks
                ' leave an open one where it is. Any exception raised while showing it is caught
                ' and ignored.
                If Not frmFindReplace.Visible Then
                    frmFindReplace.Show(Me)
                    frmFindReplace.searchTextBox.Focus()
                End If
            End If
        Catch ex As Exception

        End Try


    End Sub

#End Region

    ''' <summary>
    ''' The font panel's "more" button applies change_whole_font to return_rtb2, but only when
    ''' Check_rtb2 returns True.
    ''' </summary>
    Private Sub panelfont_ButtonMoreClick(sender As Object, e As EventArgs) Handles panelfont.ButtonMoreClick
        If Check_rtb2() = True Then
            change_whole_font(return_rtb2)
        End If
    End Sub


    Private Sub btndocinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndocinfo.Click
        ' The document-info form is shown with this form as owner only when it is hidden. A click
        ' while it is visible does nothing.
        If Not frmdocinfo.Visible Then
            frmdocinfo.Show(Me)
        Else
        End If

    End Sub

    Private Sub chkboxdetectlangchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chboxdetectlangchange.Click
        ' The check state is flipped by hand and save_settings is called only after the new value
        ' is set.
        If chboxdetectlangchange.Checked Then
            chboxdetectlangchange.Checked = False
        Else
            chboxdetectlangchange.Checked = True
        End If
        save_settings()
    End Sub

#Region "Keyboard Display"

    Private Sub btnurdukeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnurdukeyboard.Click
        ' Each keyboard button opens its keyboard form only when that form is hidden, so a second
        ' click does not show it again.
        If Not KeyboardUrdu.Visible Then
            KeyboardUrdu.Show()
        End If
    End Sub

    Private Sub btnarabickeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnarabickeyboard.Click
        If Not KeyboardArabic.Visible Then
            KeyboardArabic.Show()
        End If
    End Sub

    Private Sub btnpashtokeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpashtokeyboard.Click
        If Not KeyboardPashto.Visible Then
            KeyboardPashto.Show()
        End If
    End Sub

    Private Sub btnsindhikeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsindhikeyboard.Click
        If Not KeyboardSindhi.Visible Then
            KeyboardSindhi.Show()
        End If
    End Sub

    Private Sub btnfarsikeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfarsikeyboard.Click
        If Not KeyboardPersian.Visible Then
            KeyboardPersian.Show()
        End If
    End Sub

    Private Sub btnuhindikeyboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuhindikeyboard.Click
        If Not KeyboardHindi.Visible Then
            KeyboardHindi.Show()
        End If
    End Sub


    ''' <summary>
    ''' The language buttons only call their set_ routines. They do not check Check_rtb2 and do not
    ''' pass a text box.
    ''' </summary>
    Private Sub btnurdu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnurdu.Click
        set_urdu()
    End Sub


    Private Sub btnarabic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnarabic.Click
        set_arabic()
    End Sub

    Private Sub btnPashto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPashto.Click
        set_pashto()
    End Sub

    Private Sub btnSindhi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSindhi.Click
        set_shindi()

    End Sub

    Private Sub btnfarsi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfarsi.Click
        set_persian()

    End Sub

    Private Sub btnhindi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnhindi.Click
        set_hindi()

    End Sub

    ''' <summary>
    ''' The local-language button calls set_languagelocal with no arguments, the same way as the
    ''' other language buttons.
    ''' </summary>
    Private Sub btnlocal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlocal.Click
        set_languagelocal()
    End Sub


#End Region


End Class
