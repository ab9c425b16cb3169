' Event handlers for the main ribbon form: language-pair switching, autoscroll, dictionary and
' autocomplete options, Windows integration, template menus and insert commands. Most handlers act
' on the editor returned by return_rtb2 and do nothing unless Check_rtb2 reports one. Toggle
' buttons flip their own Checked flag and then call save_settings. The language choice is stored
' directly in My.Settings instead. Template menus are built on mouse hover from the Templates
' folder beside the executable, one folder level at a time, and autoscroll runs off tmrscroll,
' whose interval comes from the speed drop-down.
Imports System.Runtime.InteropServices
Imports System.IO
Imports FarsiLibrary
Imports System.Threading
Imports NHunspell
Imports System.ComponentModel
Imports AutocompleteMenuNS
Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    ''' <summary>
    ''' Toggles between the two languages named in Langswitchercbo. When the first language's button
    ''' is checked, the second language is set; otherwise the first is set. With "Urdu/Sindhi" and
    ''' Urdu active, a click calls set_shindi, and the next click, finding btnurdu unchecked, calls
    ''' set_urdu. If some third language is active, the first of the pair is chosen. Text matching
    ''' none of the branches changes no language, but the index is still saved.
    ''' </summary>
    Private Sub btnlangswitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlangswitch.Click
        If Langswitchercbo.Text = "Urdu/Arabic" Then


            If btnurdu.Checked = True Then
                set_arabic()
            Else


                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/English" Then


            If btnurdu.Checked = True Then
                set_languagelocal()
            Else
                set_urdu()
            End If

        ElseIf Langswitchercbo.Text = "Urdu/Sindhi" Then


            If btnurdu.Checked = True Then
                set_shindi()
            Else

                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/Pashto" Then


            If btnurdu.Checked = True Then
                set_pashto()
            Else

                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/Perisan" Then


            If btnurdu.Checked = True Then

                set_persian()
            Else
                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/Hindi" Then
            If btnurdu.Checked = True Then
                set_hindi()
            Else
                set_urdu()
            End If


        ElseIf Langswitchercbo.Text = "Arabic/English" Then
            If btnarabic.Checked = True Then
                set_languagelocal()
            Else
                set_arabic()
            End If
        ElseIf Langswitchercbo.Text = "Arabic/Sindhi" Then
            If btnarabic.Checked = True Then
                set_shindi()
            Else
                set_arabic()
            End If

        ElseIf Langswitchercbo.Text = "Arabic/Pashto" Then

            If btnarabic.Checked = True Then
                set_pashto()
            Else
                set_arabic()
            End If

        ElseIf Langswitchercbo.Text = "Arabic/Persian" Then
            If btnarabic.Checked = True Then
                set_persian()
            Else
                set_arabic()
            End If


        ElseIf Langswitchercbo.Text = "Arabic/Hindi" Then
            If btnarabic.Checked = True Then
                set_hindi()
            Else
                set_arabic()
            End If


        ElseIf Langswitchercbo.Text = "Sindhi/Pashto" Then

            If btnSindhi.Checked = True Then
                set_pashto()
            Else
                set_shindi()
            End If

        ElseIf Langswitchercbo.Text = "Sindhi/Persian" Then


            If btnSindhi.Checked = True Then
                set_persian()
            Else
                set_shindi()
            End If

        ElseIf Langswitchercbo.Text = "Sindhi/Hindi" Then


            If btnSindhi.Checked = True Then
                set_hindi()
            Else
                set_shindi()
            End If
        ElseIf Langswitchercbo.Text = "Sindhi/English" Then


            If btnSindhi.Checked = True Then
                set_languagelocal()
            Else
                set_shindi()
            End If
        ElseIf Langswitchercbo.Text = "Pashto/Persian" Then


            If btnPashto.Checked = True Then
                set_persian()
            Else
                set_pashto()
            End If

        ElseIf Langswitchercbo.Text = "Pasthto/Hindi" Then


            If btnPashto.Checked = True Then
                set_hindi()
            Else
                set_pashto()
            End If
        ElseIf Langswitchercbo.Text = "Pashto/English" Then
            If btnPashto.Checked = True Then
                set_languagelocal()
            Else
                set_pashto()
            End If
        ElseIf Langswitchercbo.Text = "Persian/Hindi" Then
            If btnfarsi.Checked = True Then
                set_hindi()
            Else
                set_persian()
            End If
        ElseIf Langswitchercbo.Text = "Persian/English" Then


            If btnfarsi.Checked = True Then
                set_languagelocal()
            Else
                set_persian()
            End If
        ElseIf Langswitchercbo.Text = "Hindi/English" Then

            If btnhindi.Checked = True Then
                set_languagelocal()
            Else
                set_hindi()
            End If
        End If
        ' The selected index is stored, not the text, so the saved value keeps its meaning only
        ' while the combo's item order stays the same.
        My.Settings.LanguageSwitcher = Me.Langswitchercbo.SelectedIndex
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Routes the menu command through the ribbon button, so both share the switching logic and the
    ''' settings save.
    ''' </summary>
    Private Sub SwitchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchToolStripMenuItem.Click
        btnlangswitch.PerformClick()
    End Sub

    ''' <summary>
    ''' Ribbon and form drag events feed the same two helpers, so files can be dropped over either
    ''' surface.
    ''' </summary>
    Private Sub Ribbon1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Ribbon1.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub Ribbon1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Ribbon1.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub frmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Get_Draged_files(e)
    End Sub

    Private Sub frmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        Drag_enter(e)
    End Sub

    Private Sub btnHomePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHomePage.Click
        ' Yes opens the page in the system's default browser through Process.Start. Any other
        ' answer opens it in an embedded WebBrowser hosted in a new tab of FATabS.
        Dim result = MessageBox.Show("Are you want to Vist Abjad's Home Page In Your Default Web Browser?", "Abjad", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes Then
            Process.Start("http://www.editorhome.example/abjad/")
        Else
            Dim Abjadhoempage As New Windows.Forms.WebBrowser


            Dim tab As New FarsiLibrary.Win.FATabStripItem

            tab.Title = "|IE|"
            tab.Tag = "|IE|"
            tab.Image = My.Resources.world_link
            FATabS.Items.Add(tab)

            ' The browser is docked and its tab selected before navigation starts, so the page
            ' loads in the visible tab.
            tab.Controls.Add(Abjadhoempage)
            Abjadhoempage.Dock = Windows.Forms.DockStyle.Fill
            FATabS.SelectedItem = tab
            Abjadhoempage.Navigate("http://www.editorhome.example/abjad/")
        End If
    End Sub
    Private Sub btnAboutMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAboutMe.Click
        AboutBox1.ShowDialog(Me)
    End Sub


    ''' <summary>
    ''' Re-lays the tab strip on every mouse move over the ribbon, since its top edge depends on
    ''' whether the ribbon is minimized. For a form 700 pixels high, the strip sits at y 57 with
    ''' height 610 when minimized, and at y 160 with height 510 otherwise.
    ''' </summary>
    Private Sub Ribbon1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Ribbon1.MouseMove
        If Ribbon1.Minimized Then
            FATabS.Location = New Point(6, 57)
            FATabS.Height = Me.Height - 90
        Else
            FATabS.Location = New Point(6, 160)
            FATabS.Height = Me.Height - 190
        End If


    End Sub

    ''' <summary>
    ''' The button's Checked state and the editor's RightToLeft are flipped together; with no active
    ''' editor, neither changes.
    ''' </summary>
    Private Sub btnrighttoleft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrighttoleft.Click
        If Check_rtb2() = True Then
            If btnrighttoleft.Checked = True Then
                btnrighttoleft.Checked = False
                return_rtb2().RightToLeft = Windows.Forms.RightToLeft.No
            Else
                btnrighttoleft.Checked = True
                return_rtb2().RightToLeft = Windows.Forms.RightToLeft.Yes
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the speed list with the values 1 to 200 on the first hover only; the zero-count check
    ''' keeps later hovers from adding duplicates.
    ''' </summary>
    Private Sub cboAutoScroll_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboAutoScroll.MouseEnter
        If cboAutoScroll.DropDownItems.Count = 0 Then
            For i = 1 To 200
                Dim btnnew As New RibbonButton
                ' The integer is stored as text, which the drop-down handler converts back into a
                ' timer interval.
                btnnew.Text = i
                cboAutoScroll.DropDownItems.Add(btnnew)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Starting and stopping autoscroll only enables or disables tmrscroll, so the interval chosen
    ''' from the speed list is kept across toggles.
    ''' </summary>
    Private Sub btnautoscroll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnautoscroll.Click
        If btnautoscroll.Checked = True Then
            btnautoscroll.Checked = False
            tmrscroll.Enabled = False
        Else
            btnautoscroll.Checked = True
            tmrscroll.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the scroll timer's interval in milliseconds from the clicked item's text, so picking
    ''' "50" makes tmrscroll tick every 50 ms. A running timer is stopped and restarted so the new
    ''' interval applies at once. While the text box still reads "Speed", the interval is left
    ''' unchanged.
    ''' </summary>
    Private Sub cboAutoScroll_DropDownItemClicked(ByVal sender As Object, _
   ByVal e As System.Windows.Forms.RibbonItemEventArgs) Handles cboAutoScroll.DropDownItemClicked
        If tmrscroll.Enabled = True Then
            tmrscroll.Enabled = False
            If Not cboAutoScroll.TextBoxText = "Speed" Then
                tmrscroll.Interval = e.Item.Text
            End If
            tmrscroll.Enabled = True
        Else
            If Not cboAutoScroll.TextBoxText = "Speed" Then
                tmrscroll.Interval = e.Item.Text
            End If
        End If
    End Sub

    Private Sub panelDict_ButtonMoreClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelDict.ButtonMoreClick
        Dim f As frmDictConfig = New frmDictConfig
        f.ShowDialog(Me)
    End Sub

    ''' <summary>The Autocomplete panel's launcher opens the autocomplete settings (words to learn, length, interval).</summary>
    Private Sub pamelautocomplete_ButtonMoreClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pamelautocomplete.ButtonMoreClick
        If frmAutocomplete.Visible = False Then frmAutocomplete.Show()
    End Sub

    ''' <summary>
    ''' Each dictionary and spelling toggle flips its own Checked flag and calls save_settings right
    ''' after the change.
    ''' </summary>
    Private Sub btnclipboarddict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclipboarddict.Click
        If btnclipboarddict.Checked = True Then
            btnclipboarddict.Checked = False
        Else
            btnclipboarddict.Checked = True
        End If
        save_settings()
    End Sub

    Private Sub btnmouseclickdict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmouseclickdict.Click
        If btnmouseclickdict.Checked = True Then
            btnmouseclickdict.Checked = False
        Else
            btnmouseclickdict.Checked = True
        End If
        save_settings()
    End Sub

    Private Sub btnurduspell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnurduspell.Click
        If btnurduspell.Checked = True Then
            btnurduspell.Checked = False
        Else
            btnurduspell.Checked = True
        End If
        save_settings()


    End Sub

    ''' <summary>
    ''' Enabling attaches AutocompleteMenu1 to the current editor each time, so the menu follows
    ''' whichever editor is active when it is switched on. Disabling only turns the menu off. When
    ''' no editor exists the whole toggle is skipped, including the save.
    ''' </summary>
    Private Sub btnautocomplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnautocomplete.Click


        If Check_rtb2() = True Then
            If btnautocomplete.Checked = True Then

                btnautocomplete.Checked = False
                AutocompleteMenu1.Enabled = False


            Else
                AutocompleteMenu1.SetAutocompleteMenu(return_rtb2(), AutocompleteMenu1)

                btnautocomplete.Checked = True
                AutocompleteMenu1.Enabled = True

            End If

            save_settings()
        End If
    End Sub

    Private Sub btnNewwords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewwords.Click
        ' Show is called only while the form is hidden, so repeated clicks do not show it again.
        If frmAutocomplete.Visible = False Then frmAutocomplete.Show()
    End Sub
    ''' <summary>
    ''' Opens a font dialog preset with the autocomplete menu's current font. The menu font changes
    ''' only when the dialog returns OK, and any exception is ignored, leaving the font as it was.
    ''' </summary>
    Private Sub ntmAutoCompleFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ntmAutoCompleFont.Click
        Try
            Dim farsi_Font_dialog = New FontDialog()
            farsi_Font_dialog.FontMustExist = True
            farsi_Font_dialog.AllowScriptChange = True
            farsi_Font_dialog.AllowSimulations = True
            farsi_Font_dialog.AllowVectorFonts = True
            farsi_Font_dialog.AllowVerticalFonts = True
            farsi_Font_dialog.ShowApply = True
            farsi_Font_dialog.ShowColor = True
            farsi_Font_dialog.ShowEffects = True
            farsi_Font_dialog.Font = AutocompleteMenu1.Font
            If farsi_Font_dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                AutocompleteMenu1.Font = farsi_Font_dialog.Font
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The Checked flag tracks a value named after the product under the machine-wide Run key,
    ''' which holds the executable path when set. Checked removes the value and unchecks; unchecked
    ''' writes the value and checks. If opening the key or changing the value throws, the Catch
    ''' skips both the flag change and save_settings.
    ''' </summary>
    Private Sub btnstartup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstartup.Click
        Try
            If btnstartup.Checked = True Then
                Using runKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    runKey.DeleteValue(Application.ProductName)
                End Using
                btnstartup.Checked = False
            Else
                Using runKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                    runKey.SetValue(Application.ProductName, Application.ExecutablePath)
                End Using
                btnstartup.Checked = True
            End If
            save_settings()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Passes the desktop folder to the shared helper as the place for the shortcut.
    ''' </summary>
    Private Sub btndesktopshortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndesktopshortcut.Click
        GloalFun.Creat_Shortcut(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
    End Sub


    ''' <summary>
    ''' Both association buttons pass the same arguments except the extension: the product name,
    ''' fav.ico from the startup folder, "&lt;product&gt; File" as the description, and this
    ''' executable.
    ''' </summary>
    Private Sub btnTextassociation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextassociation.Click
        GloalFun.AssociateFile(Application.ProductName, ".txt", Application.StartupPath + "\fav.ico", Application.ProductName + " File", Application.ExecutablePath)
    End Sub


    Private Sub btnRTFassociation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRTFassociation.Click
        AssociateFile(Application.ProductName, ".rtf", Application.StartupPath + "\fav.ico", Application.ProductName + " File", Application.ExecutablePath)
    End Sub

    ''' <summary>
    ''' Moves the scroll position one step per tick while autoscroll is on. It does nothing while
    ''' the tray icon is visible or no editor is active.
    ''' </summary>
    Private Sub tmrscroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrscroll.Tick
        If Check_rtb2() = True Then
            If NotifyIcon1.Visible = False Then
                Dim x As Integer
                Try
                    ' The position of bar 1 is read from the editor's handle, incremented, and
                    ' packed into the high word of the posted wParam, with 4 in the low word.
                    ' Position 10 becomes 11, giving 4 + 65536 × 11 = 720900. Failures are
                    ' swallowed so a tick never raises.
                    x = GetScrollPos(return_rtb2.Handle, 1)
                    x = x + 1
                    PostMessageA(return_rtb.Handle, 277, 4 + 65536 * x, 0)
                Catch ex As Exception

                End Try
            Else
                Return
            End If
        End If
    End Sub
#Region "Templates"
    ''' <summary>
    ''' Loads a clicked .rtf template into a fresh tab; other file types listed in the menu do
    ''' nothing on click. Errors are shown in a message box rather than propagated.
    ''' </summary>
    Private Sub TemplateFile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Tag holds the full path set when the menu was built. Both sides are lower-cased, so
            ' "Letter.RTF" also matches.
            If LCase(sender.tag.ToString).EndsWith(LCase(".rtf")) = True Then
                New_TAB()
                ' The file goes into whatever editor return_rtb returns after New_TAB, and only
                ' when Check_rtb confirms that one exists.
                If Check_rtb() = True Then
                    return_rtb.LoadFile(sender.tag.ToString, RichTextBoxStreamType.RichText)
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Fills a template folder's submenu the first time it is hovered. Folder buttons are created
    ''' with one placeholder child, so a count of exactly one means the submenu is unfilled. The
    ''' placeholder is cleared and replaced by subfolder buttons, then by file buttons. Subfolders
    ''' get this same handler and their own placeholder, so deeper levels fill lazily in turn. A
    ''' folder whose filled list holds exactly one entry is cleared and rebuilt on each hover, with
    ''' the same result.
    ''' </summary>
    Private Sub TemplateFile_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' File buttons carry an .rtf path and have no submenu, so they are skipped here.
            If Not LCase(sender.tag.ToString).EndsWith(LCase(".rtf")) Then
                If sender.DropDownItems.count = 1 Then
                    sender.DropDownItems.clear()
                    Dim di As DirectoryInfo
                    Dim sYear As String
                    Dim dirInfo As DirectoryInfo
                    sYear = sender.tag.ToString
                    di = New DirectoryInfo(sYear)
                    dirInfo = New DirectoryInfo(sYear)
                    Dim dir As DirectoryInfo
                    For Each dir In dirInfo.GetDirectories()
                        Dim btnnew As RibbonButton = New RibbonButton()
                        btnnew.Style = RibbonButtonStyle.DropDown
                        btnnew.SmallImage = My.Resources.folder
                        btnnew.Text = dir.Name
                        ' Folder tags keep a trailing backslash so child paths can be built by
                        ' plain concatenation: "...\Templates\" + "Letters" + "\".
                        btnnew.Tag = sYear + dir.Name + "\"
                        ' The single-space child makes the button show as a drop-down and marks it
                        ' as unfilled for the count check above.
                        Dim bright As RibbonButton = New RibbonButton(" ")
                        btnnew.DropDownItems.Add(bright)
                        AddHandler btnnew.MouseEnter, AddressOf TemplateFile_MouseEnter
                        sender.DropDownItems.Add(btnnew)
                    Next dir
                    'find and add files comming under folder
                    Dim fi As FileInfo
                    ' Every file is listed whatever its extension, but only .rtf files load when
                    ' clicked.
                    For Each fi In di.GetFiles()
                        Dim btnnew As RibbonButton = New RibbonButton()
                        btnnew.SmallImage = My.Resources.page_edit
                        btnnew.Tag = sYear + fi.Name
                        ' Drops the last four characters, a dot plus a three-letter extension:
                        ' "Letter.rtf" becomes "Letter". A name shorter than four characters
                        ' shows as an empty item.
                        btnnew.Text = fi.Name.Substring(0, Math.Max(0, fi.Name.Length - 4))

                        sender.DropDownItems.Add(btnnew)
                        AddHandler btnnew.Click, AddressOf TemplateFile_Click

                    Next fi
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the top level of the Templates menu on first hover. Only subfolders of the Templates
    ''' folder are added here, so files placed directly in it are not listed. If the folder is
    ''' missing, the menu stays empty and the check repeats on the next hover.
    ''' </summary>
    Private Sub btnTemplate_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnTemplate.MouseEnter

        If btnTemplate.DropDownItems.Count = 0 Then

            Dim sYear As String = Application.StartupPath + "\Templates\"
            If Directory.Exists(sYear) = True Then
                Dim dirInfo As DirectoryInfo
                dirInfo = New DirectoryInfo(sYear)
                Dim dir As DirectoryInfo
                For Each dir In dirInfo.GetDirectories()
                    Dim btnnew As RibbonButton = New RibbonButton()
                    btnnew.Style = RibbonButtonStyle.DropDown
                    btnnew.SmallImage = My.Resources.folder
                    btnnew.Text = dir.Name
                    btnnew.Tag = sYear + dir.Name + "\"
                    Dim bright As RibbonButton = New RibbonButton(" ")
                    btnnew.DropDownItems.Add(bright)
                    AddHandler btnnew.MouseEnter, AddressOf TemplateFile_MouseEnter
                    btnTemplate.DropDownItems.Add(btnnew)
                Next dir
            End If
        End If
    End Sub

    ''' <summary>
    ''' The insert and colour buttons all act on the active editor and do nothing when Check_rtb2
    ''' finds none. The table and date dialogs open modally over this form.
    ''' </summary>
    Private Sub btnimage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnimage.Click
        If Check_rtb2() = True Then
            IsertPicture(return_rtb2())
        End If
    End Sub

    Private Sub btntable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntable.Click
        If Check_rtb2() = True Then
            frmtable.ShowDialog(Me)
        End If
    End Sub

    Private Sub btndate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndate.Click
        If Check_rtb2() = True Then
            frmDateTime.ShowDialog(Me)
        End If
    End Sub

    Private Sub btnbackColour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbackColour.Click
        If Check_rtb2() = True Then
            change_back_color(return_rtb2)
        End If
    End Sub

    Private Sub btntxtcolour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntxtcolour.Click
        If Check_rtb2() = True Then
            change_text_color(return_rtb2)
        End If

    End Sub
#End Region

End Class
