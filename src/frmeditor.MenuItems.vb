' Menu and combo-box handlers for the editor form route each command to a helper or setting. Most
' editing and formatting items run only when Check_rtb returns True. They then pass the editor
' from return_rtb to a formatting helper or open a dialog owned by this form. Theme items swap the
' application-wide ToolStripManager.Renderer, clear the other theme check marks and call
' render_controls. View, dictionary and detection items flip their own Checked flag, show or hide
' any matching strip and call save_settings, so the stored state follows the menu. Language items
' call the set_ routines, and the switch item toggles between the two languages named in
' Langswitchercbo.
Imports System.Security.AccessControl
Imports NHunspell
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Drawing.Text
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Imaging
Imports TabStrip
Imports System.Boolean
Imports System.Runtime.InteropServices.Marshal
Imports System.Resources
Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form
#Region "Text Eff"


    ''' <summary>
    ''' Each formatting handler has the same shape. Check_rtb is called first, and only when it
    ''' returns True is return_rtb called and its result handed to the helper. When Check_rtb
    ''' returns False, the click does nothing.
    ''' </summary>
    Private Sub ItalicMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicMenuItem.Click
        If Check_rtb() = True Then italic_text(return_rtb())

    End Sub
    Private Sub UnderlineMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlineMenuItem.Click
        If Check_rtb() = True Then underline_text(return_rtb())
    End Sub
    Private Sub StrikethroughMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrikethroughMenuItem.Click
        If Check_rtb() = True Then strike_text(return_rtb())
    End Sub
    Private Sub NormalMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NormalMenuItem.Click
        If Check_rtb() = True Then normal_font(return_rtb())
    End Sub
#End Region
#Region "Edit"
    ''' <summary>
    ''' insert_bullets and the alignment helpers below get the editor the same way as the
    ''' text-effect handlers, so they share the same precondition.
    ''' </summary>
    Private Sub BuletsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuletsMenuItem.Click
        If Check_rtb() = True Then insert_bullets(return_rtb())

    End Sub
    Private Sub JustifyMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustifyMenuItem.Click
        If Check_rtb() = True Then justify_text_align(return_rtb())

    End Sub
    Private Sub RightlMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightlMenuItem.Click
        If Check_rtb() = True Then right_text_align(return_rtb())

    End Sub
    Private Sub CenterMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterMenuItem.Click
        If Check_rtb() = True Then center_text_align(return_rtb())

    End Sub
    Private Sub LeftMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftMenuItem.Click
        If Check_rtb() = True Then left_text_align(return_rtb())
    End Sub
    ''' <summary>
    ''' The size helpers receive the editor. The step size and any limits are set inside
    ''' increse_font_size and decrese_font_size, not here.
    ''' </summary>
    Private Sub BigMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BigMenuItem.Click
        If Check_rtb() = True Then increse_font_size(return_rtb())

    End Sub
    Private Sub SmallMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallMenuItem.Click
        If Check_rtb() = True Then decrese_font_size(return_rtb())

    End Sub
    Private Sub SuperscriptMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperscriptMenuItem.Click
        If Check_rtb() = True Then superscript(return_rtb())

    End Sub
    Private Sub SubscriptMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubscriptMenuItem.Click
        If Check_rtb() = True Then subscript(return_rtb())
    End Sub
    ''' <summary>
    ''' This calls the form's SelectAll routine with the editor as its argument. It is a helper of
    ''' this form, not the RichTextBox's own parameterless SelectAll.
    ''' </summary>
    Private Sub SellectAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SellectAllMenuItem.Click
        If Check_rtb() = True Then SelectAll(return_rtb())
    End Sub
    ''' <summary>
    ''' Unlike the handlers around it, this one does not call Check_rtb, so the find window opens
    ''' even with no editor reported. It is shown modeless with this form as owner, and focus moves
    ''' to its search box so the user can type the term at once.
    ''' </summary>
    Private Sub FindMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindMenuItem.Click
        frmfind.Show(Me)
        frmfind.txtSearchTerm.Focus()
    End Sub
    ''' <summary>
    ''' The Visible test means a second click leaves an open find-and-replace window as it is and
    ''' does not steal focus back to its search box. The empty Catch swallows any exception from
    ''' showing or focusing, so a failure ends the click silently.
    ''' </summary>
    Private Sub FindAndReplaceMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindAndReplaceMenuItem.Click
        Try
            If Check_rtb() = True Then
                If frmFindReplace.Visible = False Then
                    frmFindReplace.Show(Me)
                    frmFindReplace.searchTextBox.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The All and Selected colour items call different helpers, change_text_color and
    ''' change_selectedtext_color. Here only the name of the helper marks whether the whole text or
    ''' the selection is recoloured.
    ''' </summary>
    Private Sub TextColorAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorAllMenuItem.Click
        If Check_rtb() = True Then change_text_color(return_rtb())
    End Sub
    ''' <summary>
    ''' The check mark and the editor's RightToLeft are flipped together: Checked True means
    ''' RightToLeft.Yes. The check mark is a single flag on the form, while the direction is set
    ''' only on the editor that return_rtb returns at the moment of the click.
    ''' </summary>
    Private Sub RightToLeftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightToLeftToolStripMenuItem.Click
        If Check_rtb() = True Then
            If RightToLeftToolStripMenuItem.Checked = True Then
                RightToLeftToolStripMenuItem.Checked = False
                return_rtb.RightToLeft = Windows.Forms.RightToLeft.No
            Else
                RightToLeftToolStripMenuItem.Checked = True
                return_rtb.RightToLeft = Windows.Forms.RightToLeft.Yes
            End If
        End If
    End Sub
    Private Sub BackColorAllMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColorAllMenuItem.Click
        If Check_rtb() = True Then change_back_color(return_rtb())
    End Sub
    Private Sub TextColorSelectedMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextColorSelectedMenuItem.Click
        If Check_rtb() = True Then change_selectedtext_color(return_rtb())
    End Sub
    Private Sub BackColorSelectedMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackColorSelectedMenuItem.Click
        If Check_rtb() = True Then change_selectedBack_color(return_rtb())
    End Sub
    ''' <summary>
    ''' The inserted picture comes from IsertPicture, which receives the current editor. Any file
    ''' choice and any error handling happen inside that helper.
    ''' </summary>
    Private Sub InsertImageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertImageMenuItem.Click
        If Check_rtb() = True Then IsertPicture(return_rtb())
    End Sub
    ''' <summary>
    ''' ShowDialog is modal, so the editor form is blocked until the date/time dialog closes. The
    ''' table dialog below works the same way.
    ''' </summary>
    Private Sub TimeDateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeDateMenuItem.Click
        If Check_rtb() = True Then frmDateTime.ShowDialog(Me)
    End Sub
    Private Sub TableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableToolStripMenuItem.Click
        If Check_rtb() = True Then frmtable.ShowDialog(Me)
    End Sub
    ''' <summary>
    ''' The indent helpers take the editor, so the amount of each indent step is decided inside
    ''' increse_indent and decrese_indent.
    ''' </summary>
    Private Sub IncreaseIndentMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncreaseIndentMenuItem.Click
        If Check_rtb() = True Then increse_indent(return_rtb())
    End Sub
    Private Sub DecreaseIndentMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecreaseIndentMenuItem.Click
        If Check_rtb() = True Then decrese_indent(return_rtb())
    End Sub
    ''' <summary>
    ''' keep_font and give_font are called with the same editor and under the same Check_rtb guard
    ''' as the other formatting items.
    ''' </summary>
    Private Sub KeepMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeepMenuItem.Click
        If Check_rtb() = True Then keep_font(return_rtb())
    End Sub
    Private Sub GiveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GiveMenuItem.Click
        If Check_rtb() = True Then give_font(return_rtb())

    End Sub
#End Region

#Region "AutoSave"
    Private Sub TSCautosave_RightToLeftChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSCautosave.RightToLeftChanged
    End Sub
    ''' <summary>
    ''' The combo text is read as a number of minutes, and "None" turns the timer off. The interval
    ''' is the minutes times 60000, with the string "60000" converted to a number by VB. For
    ''' example, "5" gives 5 × 60000 = 300000 ms, and "0.5" gives 30000 ms. Non-numeric text other
    ''' than "None" makes CType throw.
    ''' </summary>
    Private Sub TSCautosave_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSCautosave.SelectedIndexChanged
        ' When Check_rtb returns False, the selection still changes in the combo, but the timer
        ' keeps its previous interval and enabled state.
        If Check_rtb() = True Then
            If TSCautosave.Text = "None" Then
                tmrautosave.Enabled = False
            Else
                ' The interval is set before Enabled is set to True, so the timer starts counting
                ' with the newly chosen period and not the old one.
                tmrautosave.Interval = CType(TSCautosave.Text, Double) * "60000"
                tmrautosave.Enabled = True
                ' Focus goes back to the editor before the confirmation box, so typing resumes in
                ' the document once the message is dismissed.
                return_rtb.Focus()
                MsgBox("Auto Save Enabled")
            End If
        End If
    End Sub

#End Region

#Region "Color Themes"
    ''' <summary>
    ''' These five strips are switched to ManagerRenderMode so they draw with whatever renderer is
    ''' currently assigned to ToolStripManager.Renderer. Each theme handler assigns the renderer
    ''' first and then calls this method. The method then calls save_settings so the chosen theme is
    ''' stored.
    ''' </summary>
    Public Sub render_controls()
        StatusStrip1.RenderMode = ToolStripRenderMode.ManagerRenderMode
        EeditorCMS.RenderMode = ToolStripRenderMode.ManagerRenderMode
        CMSimagetool.RenderMode = ToolStripRenderMode.ManagerRenderMode
        ctxTray.RenderMode = ToolStripRenderMode.ManagerRenderMode
        TabCMS.RenderMode = ToolStripRenderMode.ManagerRenderMode
        save_settings()
    End Sub
    ''' <summary>
    ''' Each of the seven theme handlers installs one renderer instance for every strip in manager
    ''' mode, then unchecks the other six theme items. None of them sets the clicked item's own
    ''' Checked flag, and all of them finish with render_controls.
    ''' </summary>
    Private Sub VisualStudio2010ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisualStudio2010ToolStripMenuItem.Click
        ToolStripManager.Renderer = New VS2012.VS2012Rendrer()
        DarkThemeToolStripMenuItem.Checked = False
        Office2007ToolStripMenuItem.Checked = False
        Office2003BlueToolStripMenuItem.Checked = False
        OfficeXPToolStripMenuItem.Checked = False
        OfficeClassicToolStripMenuItem.Checked = False
        SystemToolStripMenuItem.Checked = False
        render_controls()
    End Sub
    Private Sub Office2007ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Office2007ToolStripMenuItem.Click
        ToolStripManager.Renderer = New OOffice2007Azure.OOffice2007AzureRendrer()
        DarkThemeToolStripMenuItem.Checked = False
        Office2003BlueToolStripMenuItem.Checked = False
        OfficeXPToolStripMenuItem.Checked = False
        OfficeClassicToolStripMenuItem.Checked = False
        VisualStudio2010ToolStripMenuItem.Checked = False
        SystemToolStripMenuItem.Checked = False
        render_controls()
    End Sub
    Private Sub SystemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemToolStripMenuItem.Click
        ' The item named System installs UrduTextRendrer, not a system renderer. Renderer choice
        ' follows the assignment in each handler, not the menu item's name.
        ToolStripManager.Renderer = New UrduTextRendrer.UrduTextRendrer()
        DarkThemeToolStripMenuItem.Checked = False
        Office2007ToolStripMenuItem.Checked = False
        Office2003BlueToolStripMenuItem.Checked = False
        OfficeXPToolStripMenuItem.Checked = False
        OfficeClassicToolStripMenuItem.Checked = False
        VisualStudio2010ToolStripMenuItem.Checked = False
        render_controls()
    End Sub
    Private Sub DarkThemeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DarkThemeToolStripMenuItem.Click
        ToolStripManager.Renderer = New DarkTheme.DarkThemeRendrer()
        Office2007ToolStripMenuItem.Checked = False
        Office2003BlueToolStripMenuItem.Checked = False
        OfficeXPToolStripMenuItem.Checked = False
        OfficeClassicToolStripMenuItem.Checked = False
        VisualStudio2010ToolStripMenuItem.Checked = False
        SystemToolStripMenuItem.Checked = False
        render_controls()
    End Sub
    Private Sub Office2003BlueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Office2003BlueToolStripMenuItem.Click
        ToolStripManager.Renderer = New Office2003Blue.Office2003BlueRendrer()
        DarkThemeToolStripMenuItem.Checked = False
        Office2007ToolStripMenuItem.Checked = False
        OfficeXPToolStripMenuItem.Checked = False
        OfficeClassicToolStripMenuItem.Checked = False
        VisualStudio2010ToolStripMenuItem.Checked = False
        SystemToolStripMenuItem.Checked = False
        render_controls()
    End Sub
    Private Sub OfficeXPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficeXPToolStripMenuItem.Click
        ToolStripManager.Renderer = New OfficeXp.OfficeXpRendrer()
        DarkThemeToolStripMenuItem.Checked = False
        Office2007ToolStripMenuItem.Checked = False
        Office2003BlueToolStripMenuItem.Checked = False
        OfficeClassicToolStripMenuItem.Checked = False
        VisualStudio2010ToolStripMenuItem.Checked = False
        SystemToolStripMenuItem.Checked = False
        render_controls()
    End Sub
    Private Sub OfficeClassicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficeClassicToolStripMenuItem.Click
        ToolStripManager.Renderer = New OfficeClassic.OfficeClassicRendrer()
        DarkThemeToolStripMenuItem.Checked = False
        Office2007ToolStripMenuItem.Checked = False
        Office2003BlueToolStripMenuItem.Checked = False
        OfficeXPToolStripMenuItem.Checked = False
        VisualStudio2010ToolStripMenuItem.Checked = False
        SystemToolStripMenuItem.Checked = False
        render_controls()
    End Sub

#End Region

#Region "Tools"
    ''' <summary>
    ''' The four bar toggles keep the check mark equal to the strip's visibility: checked means
    ''' shown. Each ends with save_settings, so the stored view matches what is on screen.
    ''' </summary>
    Private Sub StatusBarMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarMenuItem.Click
        If StatusBarMenuItem.Checked = True Then
            StatusBarMenuItem.Checked = False
            StatusStrip1.Hide()
        Else
            StatusBarMenuItem.Checked = True
            StatusStrip1.Show()
        End If
        save_settings()
    End Sub
    Private Sub ToolBarMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarMenuItem.Click
        If ToolBarMenuItem.Checked = True Then
            ToolBarMenuItem.Checked = False
            ToolsToolStrip.Hide()
        Else
            ToolBarMenuItem.Checked = True
            ToolsToolStrip.Show()
        End If
        save_settings()
    End Sub
    Private Sub FontbarMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontbarMenuItem.Click
        If FontbarMenuItem.Checked = True Then
            FontbarMenuItem.Checked = False
            FontToolStrip.Hide()
        Else
            FontbarMenuItem.Checked = True
            FontToolStrip.Show()
        End If
        save_settings()
    End Sub
    ''' <summary>
    ''' This handler sets Visible directly instead of calling Hide and Show. For the strip the
    ''' effect is the same, showing when checked and hiding when unchecked.
    ''' </summary>
    Private Sub AddonsBarMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddonsBarMenuItem.Click
        If AddonsBarMenuItem.Checked = True Then
            AddonsToolStrip.Visible = False
            AddonsBarMenuItem.Checked = False
        Else
            AddonsBarMenuItem.Checked = True
            AddonsToolStrip.Visible = True
        End If
        save_settings()
    End Sub
    ''' <summary>
    ''' The zoom items skip Check_rtb and pass return_rtb's result straight to zoomin, zoomout and
    ''' defultzoom. Any guard for a missing editor has to live in those helpers.
    ''' </summary>
    Private Sub ZoominMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoominMenuItem.Click
        zoomin(return_rtb)
    End Sub
    Private Sub ZoomOutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomOutMenuItem.Click
        zoomout(return_rtb)
    End Sub
    Private Sub DefaultZoomMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultZoomMenuItem.Click
        defultzoom(return_rtb)
    End Sub
    ''' <summary>
    ''' Each language item only calls its set_ routine. The English item calls set_languagelocal,
    ''' which the switch logic below also uses for the English side of a pair.
    ''' </summary>
    Private Sub ArabicLanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArabicLanguageMenuItem.Click
        set_arabic()
    End Sub
    Private Sub UrduLanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrduLanguageMenuItem.Click
        set_urdu()
    End Sub
    Private Sub SindhiLanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SindhiLanguageMenuItem.Click
        set_shindi()
    End Sub
    Private Sub PashtoLanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PashtoLanguageMenuItem.Click
        set_pashto()
    End Sub
    Private Sub PersianLanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PersianLanguageMenuItem.Click
        set_persian()
    End Sub
    Private Sub HindiLanguageMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HindiLanguageMenuItem.Click
        set_hindi()
    End Sub
    Private Sub EnglishMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishMenuItem.Click
        set_languagelocal()
    End Sub
    ''' <summary>
    ''' Each on-screen keyboard is shown modeless with this form as owner, and only when it is
    ''' hidden. Repeated clicks leave an open keyboard where it is.
    ''' </summary>
    Private Sub ArabicKeyboardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArabicKeyboardMenuItem.Click
        If KeyboardArabic.Visible = False Then
            KeyboardArabic.Show(Me)
        End If
    End Sub
    Private Sub UrduKeyboardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrduKeyboardMenuItem.Click
        If KeyboardUrdu.Visible = False Then
            KeyboardUrdu.Show(Me)
        End If
    End Sub
    Private Sub SindhiKeyboardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SindhiKeyboardMenuItem.Click
        If KeyboardSindhi.Visible = False Then
            KeyboardSindhi.Show(Me)
        End If
    End Sub
    Private Sub PashtoKeyboardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PashtoKeyboardMenuItem.Click
        If KeyboardPashto.Visible = False Then
            KeyboardPashto.Show(Me)
        End If
    End Sub
    Private Sub PersianKeyboardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PersianKeyboardMenuItem.Click
        If KeyboardPersian.Visible = False Then
            KeyboardPersian.Show(Me)
        End If
    End Sub
    Private Sub HindiKeyboardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HindiKeyboardMenuItem.Click
        If KeyboardHindi.Visible = False Then
            KeyboardHindi.Show(Me)
        End If
    End Sub
    ''' <summary>
    ''' The combo text names a pair "A/B". If the menu item for A is checked, the language becomes
    ''' B; otherwise it becomes A. For example, with "Urdu/Arabic" and Urdu checked, set_arabic
    ''' runs. With Arabic, or any other language, checked, set_urdu runs.
    ''' </summary>
    Private Sub SwitchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwitchToolStripMenuItem.Click
        ' The comparisons are exact string matches against these literals, spellings included.
        ' Combo text that matches no branch changes no language, but its index is still saved
        ' below.
        If Langswitchercbo.Text = "Urdu/Arabic" Then
            If UrduLanguageMenuItem.Checked = True Then
                set_arabic()
            Else
                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/English" Then
            If UrduLanguageMenuItem.Checked = True Then
                set_languagelocal()
            Else
                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/Sindhi" Then
            If UrduLanguageMenuItem.Checked = True Then
                set_shindi()
            Else
                set_urdu()
            End If

        ElseIf Langswitchercbo.Text = "Urdu/Pashto" Then
            If UrduLanguageMenuItem.Checked = True Then
                set_pashto()
            Else
                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/Perisan" Then
            If UrduLanguageMenuItem.Checked = True Then
                set_persian()
            Else
                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Urdu/Hindi" Then
            If UrduLanguageMenuItem.Checked = True Then
                set_hindi()
            Else
                set_urdu()
            End If
        ElseIf Langswitchercbo.Text = "Arabic/English" Then
            If ArabicLanguageMenuItem.Checked = True Then
                set_languagelocal()
            Else
                set_arabic()
            End If
        ElseIf Langswitchercbo.Text = "Arabic/Sindhi" Then
            If ArabicLanguageMenuItem.Checked = True Then
                set_shindi()
            Else
                set_arabic()
            End If
        ElseIf Langswitchercbo.Text = "Arabic/Pashto" Then
            If ArabicLanguageMenuItem.Checked = True Then
                set_pashto()
            Else
                set_arabic()
            End If
        ElseIf Langswitchercbo.Text = "Arabic/Persian" Then
            If ArabicLanguageMenuItem.Checked = True Then
                set_persian()
            Else
                set_arabic()
            End If
        ElseIf Langswitchercbo.Text = "Arabic/Hindi" Then
            If ArabicLanguageMenuItem.Checked = True Then
                set_hindi()
            Else
                set_arabic()
            End If
        ElseIf Langswitchercbo.Text = "Sindhi/Pashto" Then
            If SindhiLanguageMenuItem.Checked = True Then
                set_pashto()
            Else
                set_shindi()
            End If
        ElseIf Langswitchercbo.Text = "Sindhi/Persian" Then
            If SindhiLanguageMenuItem.Checked = True Then
                set_persian()
            Else
                set_shindi()
            End If
        ElseIf Langswitchercbo.Text = "Sindhi/Hindi" Then

            If SindhiLanguageMenuItem.Checked = True Then
                set_hindi()
            Else
                set_shindi()
            End If
        ElseIf Langswitchercbo.Text = "Sindhi/English" Then
            If SindhiLanguageMenuItem.Checked = True Then
                set_languagelocal()
            Else
                set_shindi()
            End If
        ElseIf Langswitchercbo.Text = "Pashto/Persian" Then
            If PashtoLanguageMenuItem.Checked = True Then
                set_persian()
            Else
                set_pashto()
            End If
        ElseIf Langswitchercbo.Text = "Pasthto/Hindi" Then
            If PashtoLanguageMenuItem.Checked = True Then
                set_hindi()
            Else
                set_pashto()
            End If
        ElseIf Langswitchercbo.Text = "Pashto/English" Then
            If PashtoLanguageMenuItem.Checked = True Then
                set_languagelocal()
            Else
                set_pashto()
            End If
        ElseIf Langswitchercbo.Text = "Persian/Hindi" Then
            If PersianLanguageMenuItem.Checked = True Then
                set_hindi()
            Else
                set_persian()
            End If
        ElseIf Langswitchercbo.Text = "Persian/English" Then
            If PersianLanguageMenuItem.Checked = True Then
                set_languagelocal()
            Else
                set_persian()
            End If
        ElseIf Langswitchercbo.Text = "Hindi/English" Then
            If HindiLanguageMenuItem.Checked = True Then
                set_languagelocal()
            Else
                set_hindi()
            End If
        End If
        ' The selected index is stored, not the text, so restoring the choice depends on the combo
        ' keeping its item order. My.Settings.Save writes at once, apart from save_settings.
        My.Settings.LanguageSwitcher = Langswitchercbo.SelectedIndex
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' This only flips the check mark and persists it through save_settings. No other state is
    ''' changed by this click.
    ''' </summary>
    Private Sub DetectLanguageChangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetectLanguageChangeToolStripMenuItem.Click
        If DetectLanguageChangeToolStripMenuItem.Checked = True Then
            DetectLanguageChangeToolStripMenuItem.Checked = False
        Else
            DetectLanguageChangeToolStripMenuItem.Checked = True
        End If
        save_settings()
    End Sub
    ''' <summary>
    ''' The dictionary toggles each flip only their own check mark before saving. The English and
    ''' Urdu dictionaries are independent, so both, either or neither can be checked at once, unlike
    ''' the theme items.
    ''' </summary>
    Private Sub EnableDictMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableDictMenuItem.Click
        If EnableDictMenuItem.Checked = True Then
            EnableDictMenuItem.Checked = False
        Else
            EnableDictMenuItem.Checked = True
        End If
        save_settings()
    End Sub
    ''' <summary>
    ''' This handler is bound to OnMouseClickDictionaryToolStripMenuItem through its Handles clause,
    ''' and it reads and writes that item's Checked flag.
    ''' </summary>
    Private Sub OnMouseOverDictionaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnMouseClickDictionaryToolStripMenuItem.Click
        If OnMouseClickDictionaryToolStripMenuItem.Checked = True Then
            OnMouseClickDictionaryToolStripMenuItem.Checked = False
        Else
            OnMouseClickDictionaryToolStripMenuItem.Checked = True
        End If
        save_settings()
    End Sub
    Private Sub EnglishDictionaryMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishDictionaryMenuItem.Click
        If EnglishDictionaryMenuItem.Checked = True Then
            EnglishDictionaryMenuItem.Checked = False
        Else
            EnglishDictionaryMenuItem.Checked = True
        End If
        save_settings()
    End Sub
    Private Sub UrduDictionaryMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UrduDictionaryMenuItem.Click
        If UrduDictionaryMenuItem.Checked = True Then
            UrduDictionaryMenuItem.Checked = False
        Else
            UrduDictionaryMenuItem.Checked = True
        End If

        save_settings()
    End Sub
    ''' <summary>
    ''' Any new selection in the count combo is saved immediately through save_settings. No value is
    ''' read or checked in this handler.
    ''' </summary>
    Private Sub TSMutradifatcount_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMutradifatcount.SelectedIndexChanged
        save_settings()
    End Sub
#End Region
End Class
