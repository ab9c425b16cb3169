Imports ExpTreeLib
Imports System.Threading
Imports System.ComponentModel
Imports System.IO
Imports System.Security.AccessControl
Imports FarsiLibrary.Win
Imports System.Runtime.InteropServices
Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

#Region "Addon Settings"

    Private Sub TSMmurakabatcount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSMmurakabatcount.SelectedIndexChanged
        save_settings()
    End Sub
    Private Sub TSUrducount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSUrducount.SelectedIndexChanged
        save_settings()
    End Sub
    Private Sub TSEnglishcount_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSEnglishcount.SelectedIndexChanged
        save_settings()
    End Sub

    Private Sub EnabledAutoCompleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnabledAutoCompleteMenuItem.Click
        If EnabledAutoCompleteMenuItem.Checked = True Then
            EnabledAutoCompleteMenuItem.Checked = False
            AutocompleteMenu1.Enabled = False
        Else
            EnabledAutoCompleteMenuItem.Checked = True
            AutocompleteMenu1.Enabled = True
        End If
        save_settings()
    End Sub
    Private Sub FontAutoCompleteMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontAutoCompleteMenuItem.Click
        Try
            Dim Fontdialog As New FontDialog()
            Fontdialog.FontMustExist = True
            Fontdialog.AllowScriptChange = True
            Fontdialog.AllowSimulations = True
            Fontdialog.AllowVectorFonts = True
            Fontdialog.AllowVerticalFonts = True
            Fontdialog.ShowApply = True
            Fontdialog.ShowColor = True
            Fontdialog.ShowEffects = True
            Fontdialog.Font = AutocompleteMenu1.Font
            If Fontdialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                AutocompleteMenu1.Font = Fontdialog.Font
            End If
        Catch ex As Exception
        End Try
    End Sub
    Private Sub LenghtAutoCompleteMenuItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LenghtAutoCompleteMenuItem.SelectedIndexChanged
        If IsNumeric(LenghtAutoCompleteMenuItem.Text) = True Then
            AutocompleteMenu1.MinFragmentLength = CInt(LenghtAutoCompleteMenuItem.Text)
        End If
        save_settings()
    End Sub
    Private Sub IntervalAutoCompleteMenuItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IntervalAutoCompleteMenuItem.SelectedIndexChanged
        If IsNumeric(IntervalAutoCompleteMenuItem.Text) = True Then
            AutocompleteMenu1.AppearInterval = CInt(IntervalAutoCompleteMenuItem.Text)
        End If
        save_settings()
    End Sub
    Private Sub NewWordsAutoCompleteMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewWordsAutoCompleteMenuItem.Click
        If frmAutocomplete.Visible = False Then
            frmAutocomplete.Show()
        End If
    End Sub
    Private Sub ColourToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColourToolStripMenuItem.Click
        Dim colorDialog As ColorDialog = New ColorDialog()
        colorDialog.Color = cropPenColor
        If colorDialog.ShowDialog() = DialogResult.OK Then
            cropPenColor = colorDialog.Color
        End If
    End Sub
    Private Sub PenSizeComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PenSizeComboBox.SelectedIndexChanged
        If PenSizeComboBox.Text <> "" Then
            cropPenSize = CInt(PenSizeComboBox.Text)
        End If
    End Sub
    Private Sub EnabledToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnabledToolStripMenuItem.Click
        If EnabledToolStripMenuItem.Checked = True Then
            EnabledToolStripMenuItem.Checked = False
            tmrscroll.Enabled = False
        Else
            EnabledToolStripMenuItem.Checked = True
            tmrscroll.Enabled = True
        End If
    End Sub
    Private Sub CBscro11_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CBscro11.SelectedIndexChanged
        If tmrscroll.Enabled = True Then
            tmrscroll.Enabled = False
            If CBscro11.Text <> "Speed" Then
                tmrscroll.Interval = CInt(CBscro11.Text)
            End If
            tmrscroll.Enabled = True
        Else
            If CBscro11.Text <> "Speed" Then
                tmrscroll.Interval = CInt(CBscro11.Text)
            End If
        End If
    End Sub


#End Region

#Region "Editor"

    Private Sub WindowStartupMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowStartupMenuItem.Click
        If WindowStartupMenuItem.Checked = True Then
            WindowStartupMenuItem.Checked = False
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(Application.ProductName)
        Else
            WindowStartupMenuItem.Checked = True
            My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True).SetValue(Application.ProductName, Application.ExecutablePath)
        End If
        save_settings()
    End Sub
    Private Sub DocumentPropertiesMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentPropertiesMenuItem.Click
        If frmdocinfo.Visible = False Then
            frmdocinfo.Show(Me)
        Else

        End If

    End Sub
    Private Sub AssociateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssociateToolStripMenuItem.Click
        If FileAsscociateLenghtCB.Text <> Nothing Then
            AssociateFile(Application.ProductName, FileAsscociateLenghtCB.Text, Application.StartupPath & "\fav.ico", Application.ProductName & " File", Application.ExecutablePath)
        Else
        End If
    End Sub
    Private Sub DesktopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesktopToolStripMenuItem.Click
        Dim specialFolder As String
        specialFolder = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Creat_Shortcut(specialFolder)
    End Sub
    Private Sub AppLangCB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AppLangCB.SelectedIndexChanged
        Dim LangPathd As String
        Try
            If Not AppLangCB.Text = "" Then
                LangPathd = Application.StartupPath & "\Languages\" & AppLangCB.Text & ".xml"
                If System.IO.File.Exists(LangPathd) Then
                    Change_language(LangPathd)
                    AppLangCB.RightToLeft = RightToLeft.No
                    OptionsMenu.DropDown.Close()
                    My.Settings.AppLanguage = CStr(AppLangCB.SelectedIndex)
                    My.Settings.Save()
                Else

                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub ShortcutEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShortcutEditorToolStripMenuItem.Click
        If frmShortcutEditor.Visible = False Then
            frmShortcutEditor.Show()
        End If

    End Sub
    Private Sub NightModeMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NightModeMenuItem.Click
        If Check_rtb() = True Then
            Dim RTfColP As String
            RTfColP = return_rtb.rtf
            Dim T As String
            T = FATabS.SelectedItem.Title
            If Not T.Contains("|") Then
                New_TAB()
                Me.FATabS.SelectedItem.Image = My.Resources.contrast
                return_rtb.RightToLeft = RightToLeft.No
                return_rtb.rtf = RTfColP
                return_rtb.BackColor = Color.Black
                return_rtb.ForeColor = Color.White
                FATabS.SelectedItem.Tag = "Addon"
                FATabS.SelectedItem.Title = T & " || " & "Night Mode" & " ||"
            Else
                MsgBox("Sorry no Night Mode for this tab")
            End If
        End If
    End Sub
    Private Sub ReadingModeMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReadingModeMenuItem.Click
        If ReadingModeMenuItem.Checked = True Then
            ReadingModeMenuItem.Checked = False
            MenuToolStrip.Show()
            StatusStrip1.Show()
            ToolsToolStrip.Show()
            FontToolStrip.Show()
            Me.MaximizeBox = True
            Me.MinimizeBox = True
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
        Else
            Me.Hide()
            ReadingModeMenuItem.Checked = True
            MenuToolStrip.Hide()
            StatusStrip1.Hide()
            FontToolStrip.Hide()
            ToolsToolStrip.Hide()
            Me.WindowState = Windows.Forms.FormWindowState.Minimized
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.WindowState = Windows.Forms.FormWindowState.Maximized
            Me.Show()
        End If

    End Sub
    Private Sub TextTranslationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextTranslationToolStripMenuItem.Click
        Dim s As String
        s = Replace(DateTime.Now.ToString(), "/", "")
        s = Replace(s, ":", "") & "_" & FATabS.Items.Count
        Dim X As New System.Windows.Forms.Timer
        X.Interval = 60000
        AddHandler X.Tick, AddressOf MyTabTimer_Tick
        X.Tag = s
        Dim newrichtextbox As New ExtendedRichTextBox
        Dim newrichtextbox3 As New ExtendedRichTextBox
        'Editor
        Dim newtab As New FarsiLibrary.Win.FATabStripItem
        Dim ExtractsplitContainer As New SplitContainer
        ExtractsplitContainer.Orientation = Orientation.Horizontal
        newtab.Title = "|Translation|"
        newtab.Tag = "Untitled"
        newtab.Image = My.Resources.book_open
        FATabS.Items.Add(newtab)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        newtab.Controls.Add(ExtractsplitContainer)
        ExtractsplitContainer.Dock = DockStyle.Fill
        ExtractsplitContainer.Panel2.Controls.Add(newrichtextbox)
        newrichtextbox.RightToLeft = RightToLeft.Yes
        newrichtextbox.Dock = System.Windows.Forms.DockStyle.Fill
        newrichtextbox.Font = RichTextBox1.Font
        newrichtextbox.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        newrichtextbox.AutoWordSelection = True
        newrichtextbox.EnableAutoDragDrop = True
        newrichtextbox.ContextMenuStrip = EeditorCMS
        newrichtextbox.Tag = s
        If EnabledAutoCompleteMenuItem.Checked = True Then
            AutocompleteMenu1.SetAutocompleteMenu(newrichtextbox, AutocompleteMenu1)
        End If
        AddHandler newrichtextbox.KeyPress, AddressOf RTB_KeyPress
        AddHandler newrichtextbox.MouseDown, AddressOf rtb_MouseDown
        AddHandler newrichtextbox.MouseMove, AddressOf rtb_MouseMove
        AddHandler newrichtextbox.MouseUp, AddressOf rtb_MouseUp
        AddHandler newrichtextbox.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler newrichtextbox.TextChanged, AddressOf rtb_TextChanged
        AddHandler newrichtextbox.KeyDown, AddressOf rtb_KeyDown
        AddHandler newrichtextbox.Click, AddressOf rtb_Click
        newrichtextbox.Modified = False
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''2
        ExtractsplitContainer.Panel1.Controls.Add(newrichtextbox3)
        newrichtextbox3.Tag = "TranslationRTB"
        newrichtextbox3.RightToLeft = RightToLeft.Yes
        newrichtextbox3.Dock = System.Windows.Forms.DockStyle.Fill
        newrichtextbox3.Font = RichTextBox1.Font
        newrichtextbox3.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        newrichtextbox3.AutoWordSelection = True
        newrichtextbox3.EnableAutoDragDrop = True
        newrichtextbox3.ContextMenuStrip = EeditorCMS
        If EnabledAutoCompleteMenuItem.Checked = True Then
            AutocompleteMenu1.SetAutocompleteMenu(newrichtextbox3, AutocompleteMenu1)
        End If
        AddHandler newrichtextbox3.KeyPress, AddressOf RTB_KeyPress
        AddHandler newrichtextbox3.MouseDown, AddressOf rtb_MouseDown
        AddHandler newrichtextbox3.MouseMove, AddressOf rtb_MouseMove
        AddHandler newrichtextbox3.MouseUp, AddressOf rtb_MouseUp
        AddHandler newrichtextbox3.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler newrichtextbox3.TextChanged, AddressOf rtb_TextChanged
        AddHandler newrichtextbox3.KeyDown, AddressOf rtb_KeyDown
        AddHandler newrichtextbox3.Click, AddressOf rtb_Click
        newrichtextbox3.Modified = False
        FATabS.SelectedItem = newtab
        newrichtextbox3.Focus()
        SelectedPanel = True
        X.Enabled = True
    End Sub
    Private Sub ImageTranslationTypingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageTranslationTypingToolStripMenuItem.Click
        Dim s As String
        s = Replace(DateTime.Now.ToString(), "/", "")
        s = Replace(s, ":", "") & "_" & FATabS.Items.Count
        Dim X As New System.Windows.Forms.Timer
        X.Interval = 60000
        AddHandler X.Tick, AddressOf MyTabTimer_Tick
        X.Tag = s
        Dim newrichtextbox3 As New ExtendedRichTextBox
        Dim PB_as_type_work As New PictureBox
        Dim new_Pnale As New Panel
        Dim EXpicload As New SplitContainer

        Dim newtab As New FarsiLibrary.Win.FATabStripItem
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        FATabS.Items.Add(newtab)
        newtab.Title = "|Image|"
        newtab.Tag = "Untitled"
        newtab.Controls.Add(EXpicload)
        newtab.Image = My.Resources.image_edit
        EXpicload.Orientation = Orientation.Horizontal
        EXpicload.Dock = DockStyle.Fill
        EXpicload.Panel1.Controls.Add(new_Pnale)
        new_Pnale.Dock = DockStyle.Fill
        new_Pnale.Controls.Add(PB_as_type_work)
        new_Pnale.AutoScroll = True
        new_Pnale.ContextMenuStrip = CMSTranslationImage
        PB_as_type_work.ContextMenuStrip = CMSTranslationImage

        PB_as_type_work.SizeMode = PictureBoxSizeMode.AutoSize
        AddHandler PB_as_type_work.MouseDown, AddressOf pb_MouseDown
        AddHandler PB_as_type_work.MouseMove, AddressOf pb_MouseMove
        EXpicload.Panel2.Controls.Add(newrichtextbox3)
        newrichtextbox3.RightToLeft = RightToLeft.Yes
        newrichtextbox3.Dock = System.Windows.Forms.DockStyle.Fill
        newrichtextbox3.Font = RichTextBox1.Font
        newrichtextbox3.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        newrichtextbox3.AutoWordSelection = True
        newrichtextbox3.EnableAutoDragDrop = True
        newrichtextbox3.ContextMenuStrip = EeditorCMS
        newrichtextbox3.Tag = s
        If EnabledAutoCompleteMenuItem.Checked = True Then
            AutocompleteMenu1.SetAutocompleteMenu(newrichtextbox3, AutocompleteMenu1)
        End If
        AddHandler newrichtextbox3.KeyPress, AddressOf RTB_KeyPress
        AddHandler newrichtextbox3.MouseDown, AddressOf rtb_MouseDown
        AddHandler newrichtextbox3.MouseMove, AddressOf rtb_MouseMove
        AddHandler newrichtextbox3.MouseUp, AddressOf rtb_MouseUp
        AddHandler newrichtextbox3.SelectionChanged, AddressOf rtb_SelectionChanged
        AddHandler newrichtextbox3.TextChanged, AddressOf rtb_TextChanged
        AddHandler newrichtextbox3.KeyDown, AddressOf rtb_KeyDown
        AddHandler newrichtextbox3.Click, AddressOf rtb_Click
        FATabS.SelectedItem = newtab
        newrichtextbox3.Text = "آپ اوپر خالی جگہ پر رائٹ کلک کر کے تصویر کھول سکتے ہیں۔"
        newrichtextbox3.Modified = False
        newrichtextbox3.Focus()
        X.Enabled = True
    End Sub
#End Region

#Region "Read PictureBox Move"
    Private Sub pb_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim deltaX As Integer = m_PanStartPoint.X - e.X

            Dim deltaY As Integer = m_PanStartPoint.Y - e.Y
            return_panel.AutoScrollPosition = New Point((deltaX - return_panel.AutoScrollPosition.X), (deltaY - return_panel.AutoScrollPosition.Y))
        End If
    End Sub
#End Region

    Private Sub DictionaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DictionaryToolStripMenuItem.Click
        Dim frmdict2 As New frmmultidict
        frmdict2.TopLevel = False
        Dim dict_tab As New FarsiLibrary.Win.FATabStripItem
        dict_tab.Image = My.Resources.book_addresses
        dict_tab.Tag = "|Multi Dictionary|"
        FATabS.Items.Add(dict_tab)
        dict_tab.Controls.Add(frmdict2)
        frmdict2.Dock = DockStyle.Fill
        frmdict2.StatusStrip1.RenderMode = ToolStripRenderMode.ManagerRenderMode
        frmdict2.Show()
        dict_tab.Title = "|Dictionary " & frmdict2.CboDict.Text & "|"
        FATabS.SelectedItem = dict_tab

    End Sub

#Region "Read - Pause - Resume"

    Private Sub ReadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadToolStripMenuItem.Click

        If Check_rtb() = True Then
            Try
                vox.Speak(return_rtb.Text, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub ReadSelectedMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadSelectedMenuItem.Click
        If Check_rtb() = True Then
            Try
                vox.Speak(return_rtb.SelectedText, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub PauseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseToolStripMenuItem.Click
        vox.Pause()
    End Sub
    Private Sub ResumeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResumeToolStripMenuItem.Click
        vox.Resume()
    End Sub
#End Region

#Region "Explorer"

    Private Sub FileExplorerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileExplorerToolStripMenuItem.Click
        If FileExplorerToolStripMenuItem.Checked = False Then
            Dim EXP3 As New frmFileExplorer
            EXP3.TopLevel = False
            Dim dock_T3 As New FarsiLibrary.Win.FATabStripItem
            dock_T3.Title = "|File Explorer|"
            dock_T3.Tag = "|| File Explorer ||"
            dock_T3.Image = My.Resources.folder
            FATabS.Items.Add(dock_T3)
            dock_T3.Controls.Add(EXP3)
            EXP3.Dock = DockStyle.Fill
            EXP3.Show()
            FATabS.SelectedItem = dock_T3
            FileExplorerToolStripMenuItem.Checked = True
        Else

        End If
    End Sub
#End Region

    Private Sub DropBasketToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DropBasketToolStripMenuItem.Click
        If DropBasketToolStripMenuItem.Checked = True Then
            frmDropBasket.Close()
            DropBasketToolStripMenuItem.Checked = False
        Else
            DropBasketToolStripMenuItem.Checked = True
            frmDropBasket.Show()
        End If
        save_settings()
    End Sub
    Private Sub ReadingModeMenuItem_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub SelectRSSMenuItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectRSSMenuItem.SelectedIndexChanged
        AddonsMenu.DropDown.Close()
        RSSTemMenuItem.SelectedIndex = SelectRSSMenuItem.SelectedIndex
    End Sub
    Private Sub RSSTemMenuItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RSSTemMenuItem.SelectedIndexChanged

        If Check_rtb() = True Then
            If return_rtb.modified = True Then
                New_TAB()
                get_rss(RSSTemMenuItem.Text, return_rtb)
            Else
                get_rss(RSSTemMenuItem.Text, return_rtb)
            End If
        Else

        End If
    End Sub


End Class
