' Connects the form's menu items, ribbon drop-downs and autocomplete tooltips to editor actions in
' the partial frmMain class. Most menu handlers only call PerformClick on a matching ribbon
' button, so formatting, file, edit and zoom commands share the code behind those buttons. The
' underline, symbol and spell-check drop-downs are built the first time the mouse enters them, and
' an item-count check stops them from being filled twice. Text actions first test Check_rtb2 or
' Check_rtb, then work on the rich text box that return_rtb2 returns. Short-cut text rules are
' read from a file into the shared ShortCutText array and applied to the word before the caret.
#Region "Imports"
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.IO
Imports ExpTreeLib
Imports NHunspell
Imports System.Drawing.Text
Imports System.Windows.Forms.Ribbon
Imports System.Collections.ObjectModel

Imports System.Runtime.InteropServices.Marshal
Imports APE = AutocompleteMenuNS
Imports System.Media
#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

#Region "FontControls"
    '' COMMAND: Bold
    Private Sub BoldMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldMenuItem.Click
        ' Each formatting menu handler forwards to its ribbon button with PerformClick, so the
        ' menu and the ribbon run the same Click code. A change to a command's behaviour belongs
        ' in the button's handler, not here.
        btnbold.PerformClick()

    End Sub
    '' COMMAND: Italic
    Private Sub ItalicMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicMenuItem.Click
        btnitalic.PerformClick()


    End Sub
    '' COMMAND: Underline
    Private Sub UnderlineMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlineMenuItem.Click
        btnunderline.PerformClick()

    End Sub
    '' COMMAND: StrikeThrough
    Private Sub StrikethroughMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrikethroughMenuItem.Click
        btnstrike.PerformClick()

    End Sub
    '' COMMAND: Bullets
    Private Sub BuletsMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuletsMenuItem.Click
        btnbullet.PerformClick()
    End Sub
    ''COMMAND: Justify
    Private Sub JustifyMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JustifyMenuItem.Click
        btnalign.PerformClick()
    End Sub
    '' COMMAND: Right Align
    Private Sub RightlMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightlMenuItem.Click
        btnalignright.PerformClick()
    End Sub
    ' COMMAND: Center Align
    Private Sub CenterMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterMenuItem.Click
        btnaligncenter.PerformClick()
    End Sub
    '' COMMAND: Left Align
    Private Sub LeftMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LeftMenuItem.Click
        btnalignleft.PerformClick()
    End Sub
    '' COMMAND: Increase font Size
    Private Sub BigMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BigMenuItem.Click
        btnfontbig.PerformClick()
    End Sub
    '' COMMAND: Decrease font size
    Private Sub SmallMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SmallMenuItem.Click
        btnfontsmall.PerformClick()
    End Sub
    '' COMMAND: Supperscript
    Private Sub SuperscriptMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuperscriptMenuItem.Click
        btnsuperscript.PerformClick()
    End Sub
    '' COMMAND: Sub Supperscript
    Private Sub SubscriptMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubscriptMenuItem.Click
        btnsubscript.PerformClick()
    End Sub
#End Region
#Region "Menu Events"
    '' COMMAND: Create New File
    Private Sub NewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewMenuItem.Click
        ' The file menu items forward in the same way to the ribbon's file buttons, so new, open,
        ' save, close and print keep a single code path.
        menunew.PerformClick()
    End Sub
    '' COMMAND: Close
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        menuclose.PerformClick()
    End Sub
    ' COMMAND: Open File
    Private Sub OpenNewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenNewMenuItem.Click
        menuopen.PerformClick()

    End Sub
    '' COMMAND: Save File
    Private Sub SaveMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMenuItem.Click
        menusave.PerformClick()

    End Sub
    ''' <summary>
    ''' Page setup is delegated to the rtbprintsetiings button, keeping print settings shared with
    ''' the ribbon.
    ''' </summary>
    Private Sub PageSetupMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupMenuItem.Click
        rtbprintsetiings.PerformClick()
    End Sub

    Private Sub PrintPreviewMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewMenuItem.Click
        menubtnprintpreview.PerformClick()
    End Sub
    '' COMMAND: Print
    Private Sub PrintMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintMenuItem.Click
        menubtnprint.PerformClick()
    End Sub
#End Region
#Region "Edit"
    '' COMMAND: Find
    Private Sub FindMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindMenuItem.Click
        ' Find and replace open through the ribbon buttons, so both entry points show the same
        ' dialogs.
        btnfind.PerformClick()
    End Sub
    '' COMMAND: Find and Replace
    Private Sub FindAndReplaceMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindAndReplaceMenuItem.Click
        btnreplace.PerformClick()
    End Sub
    '' COMMAND: Increase Indent
    Private Sub IncreaseIndentMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncreaseIndentMenuItem.Click
        btnindentin.PerformClick()
    End Sub
    '' COMMAND: Decrease Indent
    Private Sub DecreaseIndentMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DecreaseIndentMenuItem.Click
        btnindentde.PerformClick()
    End Sub
    '' COMMAND: Time and Date
    Private Sub TimeDateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeDateMenuItem.Click
        btndate.PerformClick()
    End Sub
#End Region
    ''' <summary>
    ''' Saves a copy of cropBitmap as an image file. The format comes from the extension of the name
    ''' chosen in SaveFileDialog2, not from the selected filter.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try
            ' Works on a new Bitmap copied from cropBitmap, so saving does not touch the image
            ' shown elsewhere.
            Dim imagesave As New Bitmap(cropBitmap)
            Dim tipo As String
            ' Chooses which filter entry the dialog preselects from an extension held in tipo.
            ' "jpg" and "jepg" both map to entry 7, and any value that matches no case falls back
            ' to entry 1.
            Select Case tipo
                Case Is = "bmp"
                    SaveFileDialog2.FilterIndex = 2
                Case Is = "emf"
                    SaveFileDialog2.FilterIndex = 3
                Case Is = "exif"
                    SaveFileDialog2.FilterIndex = 4
                Case Is = "gif"
                    SaveFileDialog2.FilterIndex = 5
                Case Is = "ico"
                    SaveFileDialog2.FilterIndex = 6
                Case Is = "jpg"
                    SaveFileDialog2.FilterIndex = 7
                Case Is = "jepg"
                    SaveFileDialog2.FilterIndex = 7
                Case Is = "png"
                    SaveFileDialog2.FilterIndex = 8
                Case Is = "tif"
                    SaveFileDialog2.FilterIndex = 9
                Case Is = "wmf"
                    SaveFileDialog2.FilterIndex = 10
                Case Else
                    SaveFileDialog2.FilterIndex = 1
            End Select

            If SaveFileDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim filetosave As String
                filetosave = SaveFileDialog2.FileName
                ' Extensions are compared in lower case, so "Photo.PNG" is saved as PNG. Both
                ' ".jpeg" and ".jpg" give JPEG. A name with any other extension matches no branch,
                ' and nothing is written.
                If LCase(filetosave).EndsWith(LCase(".bmp")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Bmp)
                ElseIf LCase(filetosave).EndsWith(LCase(".wmf")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Wmf)

                ElseIf LCase(filetosave).EndsWith(LCase(".tif")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Tiff)
                ElseIf LCase(filetosave).EndsWith(LCase(".png")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Png)
                ElseIf LCase(filetosave).EndsWith(LCase(".ico")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Icon)
                ElseIf LCase(filetosave).EndsWith(LCase(".gif")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Gif)
                ElseIf LCase(filetosave).EndsWith(LCase(".exif")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Exif)
                ElseIf LCase(filetosave).EndsWith(LCase(".emf")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Emf)
                ElseIf LCase(filetosave).EndsWith(LCase(".jpeg")) = True OrElse LCase(filetosave).EndsWith(LCase(".jpg")) = True Then
                    imagesave.Save(filetosave, Imaging.ImageFormat.Jpeg)
                End If
            End If
            ' The editor is refreshed whether or not the dialog was confirmed.
            return_rtb2.Refresh()

        Catch ex As Exception
            ' Any failure, such as an unwritable path or a format GDI+ rejects, is shown in a
            ' message box and not thrown further.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the image viewer. If it is already open, it is hidden and shown again rather than left
    ''' as it is.
    ''' </summary>
    Private Sub ViewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.Click
        If frmImageView.Visible = False Then
            frmImageView.Show()
        Else
            frmImageView.Hide()
            frmImageView.Show()
        End If
        ' The viewer's picture box gets cropBitmap only when one exists, so an earlier image stays
        ' in place otherwise.
        If cropBitmap Is Nothing = False Then
            frmImageView.pb1.Image = cropBitmap
        End If
        return_rtb2.Refresh()
    End Sub

#Region "Zoom"

    '' COMMAND: Increase Zoom
    Private Sub ZoominMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoominMenuItem.Click
        ' The zoom menu items forward to the ribbon zoom buttons, keeping a single zoom
        ' implementation.
        btnzoomin.PerformClick()
    End Sub
    '' COMMAND: Decrease ZooM

    Private Sub ZoomOutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomOutMenuItem.Click
        btnzoomout.PerformClick()
    End Sub

    '' COMMAND: Default Zoom
    Private Sub DefaultZoomMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultZoomMenuItem.Click
        btnzoomdefault.PerformClick()
    End Sub
#End Region
#Region "Language"
    ''' <summary>
    ''' Each language menu item calls the matching set_ routine. English goes through
    ''' set_languagelocal.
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

#End Region
    ''' <summary>
    ''' Applies the silver-black theme. The ribbon's colour table is loaded from the SilverBlack
    ''' resource, the form background becomes silver, and all tool strips switch to the classic
    ''' renderer before render_controls runs.
    ''' </summary>
    Private Sub btnSilverBlack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSilverBlack.Click
        ' The cast assumes Ribbon1 uses a RibbonProfessionalRenderer. Only its ColorTable is
        ' changed, so the renderer object itself is kept.
        CType(Ribbon1.Renderer, RibbonProfessionalRenderer).ColorTable.ReadThemeIniFile(My.Resources.SilverBlack)
        Ribbon1.Refresh()
        Me.BackColor = Color.Silver
        ToolStripManager.Renderer = New OfficeClassic.OfficeClassicRendrer()
        render_controls()
    End Sub

    ''' <summary>
    ''' Applies the blue theme by copying the default colour table of a new
    ''' RibbonProfessionalRenderer onto the ribbon. The form background is taken from that table's
    ''' RibbonBackground, so the form matches the ribbon.
    ''' </summary>
    Private Sub btnBlue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBlue.Click
        Dim rrend As New RibbonProfessionalRenderer()
        TryCast(Ribbon1.Renderer, RibbonProfessionalRenderer).ColorTable = rrend.ColorTable
        Ribbon1.Refresh()
        Me.BackColor = rrend.ColorTable.RibbonBackground
        ' Tool strips across the application switch to the Office 2003 blue renderer, because
        ' ToolStripManager.Renderer is global.
        ToolStripManager.Renderer = New Office2003Blue.Office2003BlueRendrer()
        render_controls()

    End Sub
    ''' <summary>
    ''' Builds the underline drop-down the first time the mouse enters the button. The count check
    ''' means a filled list is never rebuilt.
    ''' </summary>
    Private Sub btnunderline_MouseEnter_1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnunderline.MouseEnter

        If btnunderline.DropDownItems.Count = 0 Then
            btnunderline.DropDownItems.Clear()
            Dim lst As New RibbonButtonList
            ' The list shows one button per row in large mode and a 1-by-5 grid in drop-down mode.
            lst.ItemsWideInLargeMode = 1
            lst.ItemsSizeInDropwDownMode = New Size(1, 5)
            Dim freq As New RibbonButton()
            Dim btn As New RibbonButton()
            Dim btn2 As New RibbonButton()
            Dim btn3 As New RibbonButton()
            Dim btn4 As New RibbonButton()
            Dim btn5 As New RibbonButton()
            'underlines
            AddHandler freq.Click, AddressOf FrequentWordsClick
            AddHandler btn.Click, AddressOf DefaultFontClick
            btn.Image = My.Resources.singleline
            lst.Buttons.Add(btn)
            btnunderline.DropDownItems.Add(lst)
            freq.Text = "None"
            btnunderline.DropDownItems.Add(freq)
        End If
    End Sub
    ''' <summary>The single-line button of the underline drop-down underlines the selection.</summary>
    Private Sub DefaultFontClick(ByVal sender As Object, ByVal e As EventArgs)
        If Check_rtb2() = True Then normal_underline(return_rtb2)
    End Sub
    ''' <summary>"None" in the underline drop-down removes the selection's underline.</summary>
    Private Sub FrequentWordsClick(ByVal sender As Object, ByVal e As EventArgs)
        If Check_rtb2() = True Then None_underline(return_rtb2)
    End Sub
    ''' <summary>
    ''' Turns a key description into a menu shortcut label. The first character is kept and modifier
    ''' prefixes are added Alt first, then Shift, then Ctrl on the outside. For example, "A, Shift,
    ''' Control" gives "Ctrl+Shift+A".
    ''' </summary>
    Public Function get_shortcut_keys(ByVal tmp As String)
        If tmp.Length > 1 Then
            Dim str As String
            str = tmp.Substring(0, 1)
            If tmp.Contains("Alt") Then
                str = "Alt+" + str
            End If
            If tmp.Contains("Shift") Then
                str = "Shift+" + str
            End If
            If tmp.Contains("Control") Then
                str = "Ctrl+" + str
            End If
            Return str
        Else

        End If
    End Function
    Private Sub btnsymbols_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnsymbols.MouseEnter

    End Sub
    ''' <summary>
    ''' Inserts the symbol stored in the clicked button's Tag at the caret, replacing any selected
    ''' text in the active editor.
    ''' </summary>
    Sub symbolbtn_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If Check_rtb() = True Then
            return_rtb2.SelectedText = sender.tag.ToString
        End If
    End Sub
    ''' <summary>
    ''' Adds a titled separator and a grid of symbol buttons to the symbols drop-down, one button
    ''' per non-empty line of mydata.
    ''' </summary>
    Sub symbol_load(ByVal mydata() As String, ByVal mytitle As String)
        Dim imagesholder As Image()
        Dim symreg As New RibbonButtonList
        Dim rib1 As New RibbonSeparator
        rib1.Text = mytitle
        symreg.ItemsWideInLargeMode = 15
        ' The grid is 15 columns wide. Lists with more than 15 entries get 3 visible rows in the
        ' drop-down, and shorter lists get 2.
        If mydata.Length > 15 Then
            symreg.ItemsSizeInDropwDownMode = New Size(15, 3)
        Else
            symreg.ItemsSizeInDropwDownMode = New Size(15, 2)
        End If
        ReDim imagesholder(mydata.Length)
        btnsymbols.DropDownItems.Add(rib1)
        btnsymbols.DropDownItems.Add(symreg)
        For Each symbol As String In mydata
            If symbol.Length > 0 Then
                Dim freq As New RibbonButton()
                ' Each icon is a 32 by 32 bitmap with a white rounded rectangle (corner radius 4)
                ' at 3,3 sized 26 by 26. It has a wheat outline, and the line's first character is
                ' drawn in black at 10,10 in the form's font.
                Dim rect As Rectangle = New Rectangle(3, 3, 26, 26)
                Using path As GraphicsPath = RibbonProfessionalRenderer.RoundRectangle(rect, 4)
                    Dim bigrect As Rectangle = New Rectangle(0, 0, 32, 32)

                    Using bigpath As GraphicsPath = RibbonProfessionalRenderer.RoundRectangle(bigrect, 4)
                        For i As Integer = 0 To imagesholder.Length - 1
                            Dim thesmallIcon As New Bitmap(32, 32)
                            Using g2 As Graphics = Graphics.FromImage(thesmallIcon)
                                g2.SmoothingMode = SmoothingMode.AntiAlias
                                Using br As New SolidBrush(Color.White)
                                    g2.FillPath(br, path)
                                End Using
                                Using pe As New Pen(Color.White, 3)
                                    g2.DrawPath(pe, path)
                                End Using
                                g2.DrawPath(Pens.Wheat, path)
                                g2.DrawString(Convert.ToString(symbol.Substring(0, 1)), Font, Brushes.Black, New Point(10, 10))
                            End Using
                            imagesholder(i) = thesmallIcon
                            freq.Image = thesmallIcon
                            freq.ToolTipImage = thesmallIcon
                            ' The tooltip shows the whole line, while the Tag keeps only its first
                            ' character. That character is what symbolbtn_click inserts, so any
                            ' text after it serves only as a description.
                            freq.ToolTip = symbol
                            freq.Tag = symbol.Substring(0, 1)
                        Next
                    End Using
                End Using

                AddHandler freq.Click, AddressOf symbolbtn_click
                symreg.Buttons.Add(freq)
            End If
            ' DoEvents keeps the form responsive while a long symbol file is turned into buttons.
            Application.DoEvents()
        Next

    End Sub
    ''' <summary>
    ''' Fills the symbols drop-down when the mouse first enters the ribbon. A count of exactly 1
    ''' means nothing has been loaded yet. After loading, the count is higher, so the files are not
    ''' read again.
    ''' </summary>
    Private Sub Ribbon1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ribbon1.MouseEnter
        Try
            If btnsymbols.DropDownItems.Count = 1 Then
                ' The favourites file comes first, so "My Collection" appears above "List of
                ' Symbols". A missing or empty file is skipped.
                If System.IO.File.Exists(Application.StartupPath + "\Misc\favsymbols.txt") Then
                    Dim data As String() = System.IO.File.ReadAllLines(Application.StartupPath + "\Misc\favsymbols.txt")
                    If data.Length > 0 Then
                        symbol_load(data, "My Collection")
                    End If
                End If
                If System.IO.File.Exists(Application.StartupPath + "\Misc\symbols.txt") Then
                    Dim data As String() = System.IO.File.ReadAllLines(Application.StartupPath + "\Misc\symbols.txt")
                    If data.Length > 0 Then
                        symbol_load(data, "List of Symbols")
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces the current speller with a new Hunspell instance. The .aff and .dic files are found
    ''' in SpellCheckPath by the clicked button's text.
    ''' </summary>
    Private Sub btnSpellDict_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        urduspell = New Hunspell()
        urduspell.Load(SpellCheckPath & sender.Text & ".aff", SpellCheckPath & sender.Text & ".dic")
        ' A non-breaking space joins "Spell" and the dictionary name in the button caption.
        btnurduspell.Text = "Spell" & ChrW(160) & sender.text
    End Sub
    ''' <summary>
    ''' Lists the installed dictionaries on first mouse entry. Each file ending in .dic (checked in
    ''' any case) becomes a button named without its last four characters, so "en_US.dic" becomes
    ''' "en_US".
    ''' </summary>
    Private Sub btnurduspell_MouseEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnurduspell.MouseEnter
        If btnurduspell.DropDownItems.Count = 0 Then
            If IO.Directory.Exists(SpellCheckPath) = True Then
                Dim di As New IO.DirectoryInfo(SpellCheckPath)
                Dim aryFi As IO.FileInfo() = di.GetFiles()
                Dim fi As IO.FileInfo
                For Each fi In aryFi
                    If LCase(fi.Name).EndsWith(".dic") Then
                        Dim str As String = fi.Name.Substring(0, fi.Name.Length - 4)
                        Dim btn As New RibbonButton()
                        btn.Text = str
                        AddHandler btn.Click, AddressOf btnSpellDict_Click
                        btnurduspell.DropDownItems.Add(btn)
                    End If
                Next

            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the tooltip for a hovered autocomplete item from the dictionary whose dictname equals
    ''' My.Settings.MyMiddleDict. Each matching line adds the dictionary name, minus its last four
    ''' characters, and then the line itself.
    ''' </summary>
    Private Sub AutocompleteMenu1_Hovered(ByVal sender As Object, ByVal e As APE.HoveredEventArgs) Handles AutocompleteMenu1.Hovered
        Try
            Dim tooltiptxt As String
            If e.Item Is Nothing = False Then
                For i = 0 To MyDictCollection.Items.Count - 1
                    If My.Settings.MyMiddleDict = MyDictCollection.Items(i).dictname Then
                        Dim itemd() As String = MyDictCollection.Items(i).DictData
                        For Each it As String In itemd
                            ' Search method 0 keeps lines that begin with the item text followed
                            ' by a tab, ignoring case. For the item "ab", "AB<tab>meaning" matches
                            ' but "cab<tab>x" does not. Method 1 keeps any line containing the
                            ' text. Any other setting keeps every line.
                            If My.Settings.DictSearchMethod = 0 Then
                                If LCase(it).StartsWith(LCase(e.Item.Text) + vbTab) Then

                                Else
                                    Continue For
                                End If
                            ElseIf My.Settings.DictSearchMethod = 1 Then
                                If LCase(it).Contains(LCase(e.Item.Text)) Then

                                Else
                                    Continue For
                                End If

                            End If

                            tooltiptxt += MyDictCollection.Items(i).DictName.ToString.Substring(0, MyDictCollection.Items(i).DictName.ToString.Length - 4) + vbNewLine + it + vbNewLine
                        Next

                    End If
                Next
                ' The title and text are set even when nothing matched.
                e.Item.ToolTipTitle = e.Item.Text
                e.Item.ToolTipText = tooltiptxt
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnEditShortcutText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditShortcutText.Click
        Dim f As New frmShortcutText
        f.Show(Me)
    End Sub

    ''' <summary>
    ''' With Short Cut Text on, the word before the caret is replaced by the text of its rule
    ''' (Misc\ShortCutText.txt, "from|to" per line, read once unless the rule editor refreshed it).
    ''' </summary>
    Private Sub ShortCutTextToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShortCutTextToolStripMenuItem.Click
        ' Works only while the short-cut text toggle is checked and an editor is active. The rule
        ' file is read on first use and then cached in ShortCutText.
        If btnShortCutText.Checked = True AndAlso Check_rtb2() = True Then
            If ShortCutText Is Nothing Then ShortCutText = IO.File.ReadAllLines(ShortCutTextPath)
            Dim rtb = return_rtb2()
            Dim txt As String = rtb.Text
            Dim caret As Integer = rtb.SelectionStart
            Dim start As Integer = caret
            ' Walks back from the caret to the nearest whitespace to find the word being typed.
            ' For "see brb" with the caret at 7, start stops at 4 and the word is "brb".
            Do While start > 0 AndAlso Not Char.IsWhiteSpace(txt(start - 1))
                start -= 1
            Loop
            ' Rules without "|" are skipped. The first rule whose left side equals the word
            ' exactly (case-sensitive) wins. Its text after the first "|" replaces the word, so
            ' "brb|be right back" turns "brb" into "be right back".
            For Each rule In ShortCutText
                If rule.Contains("|") AndAlso rule.Split("|")(0) = txt.Substring(start, caret - start) Then
                    rtb.Select(start, caret - start)
                    rtb.SelectedText = rule.Substring(rule.IndexOf("|") + 1)
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Flips the toggle's checked state and then calls save_settings, which is where any saving of
    ''' the new state happens.
    ''' </summary>
    Private Sub btnShortCutText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShortCutText.Click


        If btnShortCutText.Checked = True Then
            btnShortCutText.Checked = False
        Else
            btnShortCutText.Checked = True
        End If
        save_settings()

    End Sub


End Class
