Option Explicit On

Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmeditor))
        '
        'PasteCMS
        '
        Me.PasteCMS.Text = "Paste "
        '
        'DeleteCMS
        '
        Me.DeleteCMS.Image = CType(resources.GetObject("DeleteCMS.Image"), System.Drawing.Image)
        Me.DeleteCMS.Name = "DeleteCMS"
        Me.DeleteCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteCMS.Size = New System.Drawing.Size(192, 28)
        Me.DeleteCMS.Text = "Delete"
        '
        'SelectAllCMS
        '
        Me.SelectAllCMS.Image = CType(resources.GetObject("SelectAllCMS.Image"), System.Drawing.Image)
        Me.SelectAllCMS.Name = "SelectAllCMS"
        Me.SelectAllCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelectAllCMS.Size = New System.Drawing.Size(192, 28)
        Me.SelectAllCMS.Text = "Select all"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(189, 6)
        '
        'FontKeeperCMS
        '
        Me.FontKeeperCMS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.ToolStripMenuItem11})
        Me.FontKeeperCMS.Image = CType(resources.GetObject("FontKeeperCMS.Image"), System.Drawing.Image)
        Me.FontKeeperCMS.Name = "FontKeeperCMS"
        Me.FontKeeperCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FontKeeperCMS.Size = New System.Drawing.Size(192, 28)
        Me.FontKeeperCMS.Text = "Font Keeper"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Image = CType(resources.GetObject("ToolStripMenuItem10.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(115, 28)
        Me.ToolStripMenuItem10.Text = "Keep"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(115, 28)
        Me.ToolStripMenuItem11.Text = "Give"
        '
        'SelectedTextToolStripMenuItem
        '
        Me.SelectedTextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NumbersToWordsCMS})
        Me.SelectedTextToolStripMenuItem.Name = "SelectedTextToolStripMenuItem"
        Me.SelectedTextToolStripMenuItem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelectedTextToolStripMenuItem.Size = New System.Drawing.Size(192, 28)
        Me.SelectedTextToolStripMenuItem.Text = "Selected Text"
        '
        'NumbersToWordsCMS
        '
        Me.NumbersToWordsCMS.Name = "NumbersToWordsCMS"
        Me.NumbersToWordsCMS.Size = New System.Drawing.Size(138, 28)
        Me.NumbersToWordsCMS.Text = "1 To ایک"
        Me.NumbersToWordsCMS.ToolTipText = "Convert Words To Numbers"
        '
        'tsmpronounce_
        '
        Me.tsmpronounce_.Name = "tsmpronounce_"
        Me.tsmpronounce_.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsmpronounce_.Size = New System.Drawing.Size(192, 28)
        Me.tsmpronounce_.Text = "ادائیگی"
        Me.tsmpronounce_.Visible = False
        '
        'tsmmutradifat_
        '
        Me.tsmmutradifat_.Name = "tsmmutradifat_"
        Me.tsmmutradifat_.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsmmutradifat_.Size = New System.Drawing.Size(192, 28)
        Me.tsmmutradifat_.Text = "مترادفات"
        Me.tsmmutradifat_.Visible = False
        '
        'tsmenglish_
        '
        Me.tsmenglish_.Name = "tsmenglish_"
        Me.tsmenglish_.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tsmenglish_.Size = New System.Drawing.Size(192, 28)
        Me.tsmenglish_.Text = "انگریزی ترجمہ"
        Me.tsmenglish_.Visible = False
        '
        'tsmmurkabat_
        '
        Me.tsmmurkabat_.Name = "tsmmurkabat_"
        Me.tsmmurkabat_.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsmmurkabat_.Size = New System.Drawing.Size(192, 28)
        Me.tsmmurkabat_.Text = "مرکبات"
        Me.tsmmurkabat_.Visible = False
        '
        'tsmmalomat_
        '
        Me.tsmmalomat_.Name = "tsmmalomat_"
        Me.tsmmalomat_.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsmmalomat_.Size = New System.Drawing.Size(192, 28)
        Me.tsmmalomat_.Text = "معلومات"
        Me.tsmmalomat_.Visible = False
        '
        'tsmurdu_
        '
        Me.tsmurdu_.Name = "tsmurdu_"
        Me.tsmurdu_.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.tsmurdu_.Size = New System.Drawing.Size(192, 28)
        Me.tsmurdu_.Text = "اردو ترجمہ"
        Me.tsmurdu_.Visible = False
        '
        'AddToDictionaryCMS
        '
        Me.AddToDictionaryCMS.Name = "AddToDictionaryCMS"
        Me.AddToDictionaryCMS.Size = New System.Drawing.Size(192, 28)
        Me.AddToDictionaryCMS.Text = "Add to Dictionary"
        Me.AddToDictionaryCMS.Visible = False
        '
        'TSMEditWord
        '
        Me.TSMEditWord.Name = "TSMEditWord"
        Me.TSMEditWord.Size = New System.Drawing.Size(192, 28)
        Me.TSMEditWord.Text = "Edit Word"
        '
        'Keep1
        '
        Me.AutocompleteMenu1.SetAutocompleteMenu(Me.Keep1, Nothing)
        Me.Keep1.Location = New System.Drawing.Point(20, 15)
        Me.Keep1.Name = "Keep1"
        Me.Keep1.Size = New System.Drawing.Size(68, 24)
        Me.Keep1.TabIndex = 2
        Me.Keep1.Text = ""
        Me.Keep1.Visible = False
        '
        'crobPictureBox
        '
        Me.crobPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crobPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.crobPictureBox.Name = "crobPictureBox"
        Me.crobPictureBox.Size = New System.Drawing.Size(781, 337)
        Me.crobPictureBox.TabIndex = 15
        Me.crobPictureBox.TabStop = False
        '
        'MenuToolStrip
        '
        Me.MenuToolStrip.AllowDrop = True
        Me.MenuToolStrip.DataBindings.Add(New System.Windows.Forms.Binding("Location", Global.Abjad.My.MySettings.Default, "MenubarLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MenuToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolsMenu, Me.EditMenu, Me.ViewMenu, Me.LanguageMenu, Me.OptionsMenu, Me.AddonsMenu, Me.HelpToolStripMenuItem, Me.TabCloseBtn})
        Me.MenuToolStrip.Location = New System.Drawing.Point(3, 0)
        Me.MenuToolStrip.Name = "MenuToolStrip"
        Me.MenuToolStrip.Size = New System.Drawing.Size(451, 25)
        Me.MenuToolStrip.TabIndex = 36
        Me.MenuToolStrip.Text = "Menu Bar"
        '
        'FileMenu
        '
        Me.FileMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.CloseToolStripMenuItem, Me.ToolStripSeparator34, Me.OpenNewMenuItem, Me.OpenMultiFilesToolStripMenuItem, Me.ToolStripSeparator35, Me.SaveMenuItem, Me.SaveAsMenuItem, Me.ToolStripSeparator27, Me.PageSetupMenuItem, Me.PrintPreviewMenuItem, Me.PrintMenuItem, Me.mnuFileSep2, Me.mnuFileSep1, Me.ExitMenuItem})
        Me.FileMenu.Image = CType(resources.GetObject("FileMenu.Image"), System.Drawing.Image)
        Me.FileMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(38, 22)
        Me.FileMenu.Text = "&File"
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Image = CType(resources.GetObject("NewMenuItem.Image"), System.Drawing.Image)
        Me.NewMenuItem.Name = "NewMenuItem"
        Me.NewMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.NewMenuItemSC
        Me.NewMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.NewMenuItem.Text = "&New Tab"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = Global.Abjad.My.Resources.Resources.close
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.CloseToolStripMenuItemSC
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(203, 6)
        '
        'OpenNewMenuItem
        '
        Me.OpenNewMenuItem.Image = Global.Abjad.My.Resources.Resources.folder
        Me.OpenNewMenuItem.Name = "OpenNewMenuItem"
        Me.OpenNewMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.OpenNewMenuItemSC
        Me.OpenNewMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.OpenNewMenuItem.Text = "&Open New"
        Me.OpenNewMenuItem.ToolTipText = "Open New"
        '
        'OpenMultiFilesToolStripMenuItem
        '
        Me.OpenMultiFilesToolStripMenuItem.Image = Global.Abjad.My.Resources.Resources.folder_add
        Me.OpenMultiFilesToolStripMenuItem.Name = "OpenMultiFilesToolStripMenuItem"
        Me.OpenMultiFilesToolStripMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.OpenMultiFilesToolStripMenuItemSC
        Me.OpenMultiFilesToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.OpenMultiFilesToolStripMenuItem.Text = "Open Multiple Files"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(203, 6)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = Global.Abjad.My.Resources.Resources.disk
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.SaveMenuItemSC
        Me.SaveMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveMenuItem.Text = "&Save"
        Me.SaveMenuItem.ToolTipText = "Save"
        '
        'SaveAsMenuItem
        '
        Me.SaveAsMenuItem.Image = Global.Abjad.My.Resources.Resources.filesaveas
        Me.SaveAsMenuItem.Name = "SaveAsMenuItem"
        Me.SaveAsMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.SaveAsMenuItemSC
        Me.SaveAsMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveAsMenuItem.Text = "S&ave  As"
        Me.SaveAsMenuItem.ToolTipText = "Save  As"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(203, 6)
        '
        'PageSetupMenuItem
        '
        Me.PageSetupMenuItem.Image = Global.Abjad.My.Resources.Resources.printer
        Me.PageSetupMenuItem.Name = "PageSetupMenuItem"
        Me.PageSetupMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.PageSetupMenuItemSC
        Me.PageSetupMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PageSetupMenuItem.Text = "Pa&ge Setup"
        Me.PageSetupMenuItem.ToolTipText = "Page Setup"
        '
        'PrintPreviewMenuItem
        '
        Me.PrintPreviewMenuItem.Image = Global.Abjad.My.Resources.Resources.page_edit
        Me.PrintPreviewMenuItem.Name = "PrintPreviewMenuItem"
        Me.PrintPreviewMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.PrintPreviewMenuItemSC
        Me.PrintPreviewMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PrintPreviewMenuItem.Text = "Print Previe&w"
        Me.PrintPreviewMenuItem.ToolTipText = "Print Preview"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = Global.Abjad.My.Resources.Resources.printer
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.PrintMenuItemSC
        Me.PrintMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PrintMenuItem.Text = "&Print"
        Me.PrintMenuItem.ToolTipText = "Print"
        '
        'mnuFileSep2
        '
        Me.mnuFileSep2.Name = "mnuFileSep2"
        Me.mnuFileSep2.Size = New System.Drawing.Size(203, 6)
        '
        'mnuFileSep1
        '
        Me.mnuFileSep1.Name = "mnuFileSep1"
        Me.mnuFileSep1.Size = New System.Drawing.Size(203, 6)
        Me.mnuFileSep1.Visible = False
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Image = Global.Abjad.My.Resources.Resources.door
        Me.ExitMenuItem.Name = "ExitMenuItem"
        Me.ExitMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.ExitMenuItemSC
        Me.ExitMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.ExitMenuItem.Text = "&Exit"
        Me.ExitMenuItem.ToolTipText = "Exit"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator10, Me.MenuItemImageTool})
        Me.ToolsMenu.Image = CType(resources.GetObject("ToolsMenu.Image"), System.Drawing.Image)
        Me.ToolsMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(49, 22)
        Me.ToolsMenu.Text = "&Tools"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(136, 6)
        '
        'MenuItemImageTool
        '
        Me.MenuItemImageTool.Image = Global.Abjad.My.Resources.Resources.image_edit
        Me.MenuItemImageTool.Name = "MenuItemImageTool"
        Me.MenuItemImageTool.ShortcutKeys = Global.Abjad.My.MySettings.Default.MenuItemImageToolSC
        Me.MenuItemImageTool.Size = New System.Drawing.Size(139, 22)
        Me.MenuItemImageTool.Text = "&Image Tool*"
        Me.MenuItemImageTool.ToolTipText = "Image Tool"
        '
        'EditMenu
        '
        Me.EditMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyMenuItem, Me.CutMenuItem, Me.PasteMenuItem, Me.DeleteMenuItem, Me.TextMenuItem, Me.ToolStripSeparator29, Me.SellectAllMenuItem, Me.ToolStripSeparator26, Me.FindMenuItem, Me.FindAndReplaceMenuItem, Me.ToolStripSeparator30, Me.ColorMenuItem, Me.ToolStripSeparator32, Me.IndentMenuItem, Me.InsertMenuItem, Me.FontKeeperMenuItem, Me.RightToLeftToolStripMenuItem, Me.AutoSaveMenuItem})
        Me.EditMenu.Image = CType(resources.GetObject("EditMenu.Image"), System.Drawing.Image)
        Me.EditMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(40, 22)
        Me.EditMenu.Text = "&Edit"
        '
        'CopyMenuItem
        '
        Me.CopyMenuItem.Image = CType(resources.GetObject("CopyMenuItem.Image"), System.Drawing.Image)
        Me.CopyMenuItem.Name = "CopyMenuItem"
        Me.CopyMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.CopyMenuItem.Text = "Copy"
        Me.CopyMenuItem.ToolTipText = "Copy"
        '
        'CutMenuItem
        '
        Me.CutMenuItem.Image = CType(resources.GetObject("CutMenuItem.Image"), System.Drawing.Image)
        Me.CutMenuItem.Name = "CutMenuItem"
        Me.CutMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.CutMenuItem.Text = "Cut "
        Me.CutMenuItem.ToolTipText = "Cut "
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = CType(resources.GetObject("PasteMenuItem.Image"), System.Drawing.Image)
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.PasteMenuItem.Text = "Paste "
        Me.PasteMenuItem.ToolTipText = "Paste "
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = Global.Abjad.My.Resources.Resources.delete
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.DeleteMenuItem.Text = "Delete"
        Me.DeleteMenuItem.ToolTipText = "Delete"
        '
        'TextMenuItem
        '
        Me.TextMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BoldMenuItem, Me.ItalicMenuItem, Me.UnderlineMenuItem, Me.StrikethroughMenuItem, Me.NormalMenuItem, Me.ToolStripSeparator14, Me.BuletsMenuItem, Me.ToolStripSeparator15, Me.JustifyMenuItem, Me.RightlMenuItem, Me.CenterMenuItem, Me.LeftMenuItem, Me.ToolStripSeparator3, Me.BigMenuItem, Me.SmallMenuItem, Me.SuperscriptMenuItem, Me.SubscriptMenuItem})
        Me.TextMenuItem.Image = CType(resources.GetObject("TextMenuItem.Image"), System.Drawing.Image)
        Me.TextMenuItem.Name = "TextMenuItem"
        Me.TextMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.TextMenuItem.Text = "Text"
        Me.TextMenuItem.ToolTipText = "Text"
        '
        'BoldMenuItem
        '
        Me.BoldMenuItem.Image = Global.Abjad.My.Resources.Resources.text_bold
        Me.BoldMenuItem.Name = "BoldMenuItem"
        Me.BoldMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.BoldMenuItemSC
        Me.BoldMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.BoldMenuItem.Text = "Bold"
        Me.BoldMenuItem.ToolTipText = "Bold Text"
        '
        'ItalicMenuItem
        '
        Me.ItalicMenuItem.Image = Global.Abjad.My.Resources.Resources.text_italic
        Me.ItalicMenuItem.Name = "ItalicMenuItem"
        Me.ItalicMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.ItalicMenuItemSC
        Me.ItalicMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ItalicMenuItem.Text = "Italic"
        Me.ItalicMenuItem.ToolTipText = "Italic Text"
        '
        'UnderlineMenuItem
        '
        Me.UnderlineMenuItem.Image = Global.Abjad.My.Resources.Resources.text_underline
        Me.UnderlineMenuItem.Name = "UnderlineMenuItem"
        Me.UnderlineMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.UnderlineMenuItemSC
        Me.UnderlineMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.UnderlineMenuItem.Text = "Underline"
        Me.UnderlineMenuItem.ToolTipText = "Underline Text"
        '
        'StrikethroughMenuItem
        '
        Me.StrikethroughMenuItem.Image = Global.Abjad.My.Resources.Resources.text_strikethrough
        Me.StrikethroughMenuItem.Name = "StrikethroughMenuItem"
        Me.StrikethroughMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.StrikethroughMenuItemSC
        Me.StrikethroughMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.StrikethroughMenuItem.Text = "Strikethrough"
        Me.StrikethroughMenuItem.ToolTipText = "Strikethroigh Text"
        '
        'NormalMenuItem
        '
        Me.NormalMenuItem.Image = Global.Abjad.My.Resources.Resources.text_smallcaps
        Me.NormalMenuItem.Name = "NormalMenuItem"
        Me.NormalMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.NormalMenuItemSC
        Me.NormalMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.NormalMenuItem.Text = "Normal"
        Me.NormalMenuItem.ToolTipText = "Normal Text"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(213, 6)
        '
        'BuletsMenuItem
        '
        Me.BuletsMenuItem.Image = CType(resources.GetObject("BuletsMenuItem.Image"), System.Drawing.Image)
        Me.BuletsMenuItem.Name = "BuletsMenuItem"
        Me.BuletsMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.BuletsMenuItemSC
        Me.BuletsMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.BuletsMenuItem.Text = "Bullets"
        Me.BuletsMenuItem.ToolTipText = "Insert Bullets"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(213, 6)
        '
        'JustifyMenuItem
        '
        Me.JustifyMenuItem.Image = Global.Abjad.My.Resources.Resources.text_align_justify
        Me.JustifyMenuItem.Name = "JustifyMenuItem"
        Me.JustifyMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.JustifyMenuItemSC
        Me.JustifyMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.JustifyMenuItem.Text = "Justify"
        Me.JustifyMenuItem.ToolTipText = "Justify"
        '
        'RightlMenuItem
        '
        Me.RightlMenuItem.Image = Global.Abjad.My.Resources.Resources.text_align_right
        Me.RightlMenuItem.Name = "RightlMenuItem"
        Me.RightlMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.RightlMenuItemSC
        Me.RightlMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.RightlMenuItem.Text = "Align Right"
        Me.RightlMenuItem.ToolTipText = "Align Right"
        '
        'CenterMenuItem
        '
        Me.CenterMenuItem.Image = Global.Abjad.My.Resources.Resources.text_align_center
        Me.CenterMenuItem.Name = "CenterMenuItem"
        Me.CenterMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.CenterMenuItemSC
        Me.CenterMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CenterMenuItem.Text = "Align Center"
        Me.CenterMenuItem.ToolTipText = "Align Center"
        '
        'LeftMenuItem
        '
        Me.LeftMenuItem.Image = Global.Abjad.My.Resources.Resources.text_align_left
        Me.LeftMenuItem.Name = "LeftMenuItem"
        Me.LeftMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.LeftMenuItemSC
        Me.LeftMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.LeftMenuItem.Text = "Align Left"
        Me.LeftMenuItem.ToolTipText = "Align Left"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(213, 6)
        '
        'BigMenuItem
        '
        Me.BigMenuItem.Image = CType(resources.GetObject("BigMenuItem.Image"), System.Drawing.Image)
        Me.BigMenuItem.Name = "BigMenuItem"
        Me.BigMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.BigMenuItemSC
        Me.BigMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.BigMenuItem.Text = "B&ig"
        Me.BigMenuItem.ToolTipText = "Big Text"
        '
        'SmallMenuItem
        '
        Me.SmallMenuItem.Image = CType(resources.GetObject("SmallMenuItem.Image"), System.Drawing.Image)
        Me.SmallMenuItem.Name = "SmallMenuItem"
        Me.SmallMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.SmallMenuItemSC
        Me.SmallMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SmallMenuItem.Text = "&Small"
        Me.SmallMenuItem.ToolTipText = "Small Text"
        '
        'SuperscriptMenuItem
        '
        Me.SuperscriptMenuItem.Image = Global.Abjad.My.Resources.Resources.text_superscript
        Me.SuperscriptMenuItem.Name = "SuperscriptMenuItem"
        Me.SuperscriptMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.SuperscriptMenuItemSC
        Me.SuperscriptMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SuperscriptMenuItem.Text = "S&uperscript"
        Me.SuperscriptMenuItem.ToolTipText = "Super Script"
        '
        'SubscriptMenuItem
        '
        Me.SubscriptMenuItem.Image = Global.Abjad.My.Resources.Resources.text_subscript
        Me.SubscriptMenuItem.Name = "SubscriptMenuItem"
        Me.SubscriptMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.SubscriptMenuItemSC
        Me.SubscriptMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SubscriptMenuItem.Text = "Subs&cript"
        Me.SubscriptMenuItem.ToolTipText = "Sub Script"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(184, 6)
        '
        'SellectAllMenuItem
        '
        Me.SellectAllMenuItem.Image = CType(resources.GetObject("SellectAllMenuItem.Image"), System.Drawing.Image)
        Me.SellectAllMenuItem.Name = "SellectAllMenuItem"
        Me.SellectAllMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SellectAllMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.SellectAllMenuItem.Text = "Select all"
        Me.SellectAllMenuItem.ToolTipText = "Select all"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(184, 6)
        '
        'FindMenuItem
        '
        Me.FindMenuItem.Image = CType(resources.GetObject("FindMenuItem.Image"), System.Drawing.Image)
        Me.FindMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.FindMenuItem.Name = "FindMenuItem"
        Me.FindMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.FindMenuItemSC
        Me.FindMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FindMenuItem.Text = "Find"
        Me.FindMenuItem.ToolTipText = "Find"
        '
        'FindAndReplaceMenuItem
        '
        Me.FindAndReplaceMenuItem.Image = CType(resources.GetObject("FindAndReplaceMenuItem.Image"), System.Drawing.Image)
        Me.FindAndReplaceMenuItem.Name = "FindAndReplaceMenuItem"
        Me.FindAndReplaceMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.FindAndReplaceMenuItemSC
        Me.FindAndReplaceMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FindAndReplaceMenuItem.Text = "Find  &Replace"
        Me.FindAndReplaceMenuItem.ToolTipText = "Find  Replace"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(184, 6)
        '
        'ColorMenuItem
        '
        Me.ColorMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeColorAllMenuItem, Me.ToolStripSeparator31, Me.ChangeSelectedColorMenuItem})
        Me.ColorMenuItem.Image = CType(resources.GetObject("ColorMenuItem.Image"), System.Drawing.Image)
        Me.ColorMenuItem.Name = "ColorMenuItem"
        Me.ColorMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ColorMenuItem.Text = "Color"
        Me.ColorMenuItem.ToolTipText = "Color"
        '
        'ChangeColorAllMenuItem
        '
        Me.ChangeColorAllMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextColorAllMenuItem, Me.BackColorAllMenuItem})
        Me.ChangeColorAllMenuItem.Name = "ChangeColorAllMenuItem"
        Me.ChangeColorAllMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ChangeColorAllMenuItem.Text = "Change all"
        Me.ChangeColorAllMenuItem.ToolTipText = "Change all"
        '
        'TextColorAllMenuItem
        '
        Me.TextColorAllMenuItem.Image = CType(resources.GetObject("TextColorAllMenuItem.Image"), System.Drawing.Image)
        Me.TextColorAllMenuItem.Name = "TextColorAllMenuItem"
        Me.TextColorAllMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.TextColorAllMenuItem.Text = "Text Color"
        Me.TextColorAllMenuItem.ToolTipText = "Text Color"
        '
        'BackColorAllMenuItem
        '
        Me.BackColorAllMenuItem.Image = CType(resources.GetObject("BackColorAllMenuItem.Image"), System.Drawing.Image)
        Me.BackColorAllMenuItem.Name = "BackColorAllMenuItem"
        Me.BackColorAllMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.BackColorAllMenuItem.Text = "Back Color"
        Me.BackColorAllMenuItem.ToolTipText = "Back Color"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(127, 6)
        '
        'ChangeSelectedColorMenuItem
        '
        Me.ChangeSelectedColorMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextColorSelectedMenuItem, Me.BackColorSelectedMenuItem})
        Me.ChangeSelectedColorMenuItem.Name = "ChangeSelectedColorMenuItem"
        Me.ChangeSelectedColorMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.ChangeSelectedColorMenuItem.Text = "Selected"
        Me.ChangeSelectedColorMenuItem.ToolTipText = "Selected"
        '
        'TextColorSelectedMenuItem
        '
        Me.TextColorSelectedMenuItem.Image = CType(resources.GetObject("TextColorSelectedMenuItem.Image"), System.Drawing.Image)
        Me.TextColorSelectedMenuItem.Name = "TextColorSelectedMenuItem"
        Me.TextColorSelectedMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.TextColorSelectedMenuItem.Text = "Text Color"
        Me.TextColorSelectedMenuItem.ToolTipText = "Text Color"
        '
        'BackColorSelectedMenuItem
        '
        Me.BackColorSelectedMenuItem.Image = CType(resources.GetObject("BackColorSelectedMenuItem.Image"), System.Drawing.Image)
        Me.BackColorSelectedMenuItem.Name = "BackColorSelectedMenuItem"
        Me.BackColorSelectedMenuItem.Size = New System.Drawing.Size(131, 22)
        Me.BackColorSelectedMenuItem.Text = "Back Color"
        Me.BackColorSelectedMenuItem.ToolTipText = "Back Color"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(184, 6)
        '
        'IndentMenuItem
        '
        Me.IndentMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncreaseIndentMenuItem, Me.DecreaseIndentMenuItem})
        Me.IndentMenuItem.Image = Global.Abjad.My.Resources.Resources.text_indent
        Me.IndentMenuItem.Name = "IndentMenuItem"
        Me.IndentMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.IndentMenuItem.Text = "&Indent"
        Me.IndentMenuItem.ToolTipText = "Indent"
        '
        'IncreaseIndentMenuItem
        '
        Me.IncreaseIndentMenuItem.Image = Global.Abjad.My.Resources.Resources.text_indent
        Me.IncreaseIndentMenuItem.Name = "IncreaseIndentMenuItem"
        Me.IncreaseIndentMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.IncreaseIndentMenuItemSC
        Me.IncreaseIndentMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.IncreaseIndentMenuItem.Text = "&Increase"
        Me.IncreaseIndentMenuItem.ToolTipText = "Increase"
        '
        'DecreaseIndentMenuItem
        '
        Me.DecreaseIndentMenuItem.Image = Global.Abjad.My.Resources.Resources.text_indent_remove
        Me.DecreaseIndentMenuItem.Name = "DecreaseIndentMenuItem"
        Me.DecreaseIndentMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.DecreaseIndentMenuItemSC
        Me.DecreaseIndentMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.DecreaseIndentMenuItem.Text = "&Decrease"
        Me.DecreaseIndentMenuItem.ToolTipText = "Decrease"
        '
        'InsertMenuItem
        '
        Me.InsertMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertImageMenuItem, Me.TimeDateMenuItem, Me.TableToolStripMenuItem})
        Me.InsertMenuItem.Image = Global.Abjad.My.Resources.Resources.page_add
        Me.InsertMenuItem.Name = "InsertMenuItem"
        Me.InsertMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.InsertMenuItem.Text = "Insert"
        Me.InsertMenuItem.ToolTipText = "Insert"
        '
        'InsertImageMenuItem
        '
        Me.InsertImageMenuItem.Image = CType(resources.GetObject("InsertImageMenuItem.Image"), System.Drawing.Image)
        Me.InsertImageMenuItem.Name = "InsertImageMenuItem"
        Me.InsertImageMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.InsertImageMenuItemSC
        Me.InsertImageMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.InsertImageMenuItem.Text = "Image"
        Me.InsertImageMenuItem.ToolTipText = "Image"
        '
        'TimeDateMenuItem
        '
        Me.TimeDateMenuItem.Image = CType(resources.GetObject("TimeDateMenuItem.Image"), System.Drawing.Image)
        Me.TimeDateMenuItem.Name = "TimeDateMenuItem"
        Me.TimeDateMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.TimeDateMenuItemSC
        Me.TimeDateMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.TimeDateMenuItem.Text = "&Time/Date"
        Me.TimeDateMenuItem.ToolTipText = "Time/Date"
        '
        'TableToolStripMenuItem
        '
        Me.TableToolStripMenuItem.Image = Global.Abjad.My.Resources.Resources.table_add
        Me.TableToolStripMenuItem.Name = "TableToolStripMenuItem"
        Me.TableToolStripMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.TableToolStripMenuItemSC
        Me.TableToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.TableToolStripMenuItem.Text = "Insert Table*"
        Me.TableToolStripMenuItem.ToolTipText = "Insert Table"
        '
        'FontKeeperMenuItem
        '
        Me.FontKeeperMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KeepMenuItem, Me.GiveMenuItem})
        Me.FontKeeperMenuItem.Image = CType(resources.GetObject("FontKeeperMenuItem.Image"), System.Drawing.Image)
        Me.FontKeeperMenuItem.Name = "FontKeeperMenuItem"
        Me.FontKeeperMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FontKeeperMenuItem.Text = "Font Keeper"
        Me.FontKeeperMenuItem.ToolTipText = "Font Keeper"
        '
        'KeepMenuItem
        '
        Me.KeepMenuItem.Image = CType(resources.GetObject("KeepMenuItem.Image"), System.Drawing.Image)
        Me.KeepMenuItem.Name = "KeepMenuItem"
        Me.KeepMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.KeepMenuItemSC
        Me.KeepMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.KeepMenuItem.Text = "Keep"
        Me.KeepMenuItem.ToolTipText = "Keep Font"
        '
        'GiveMenuItem
        '
        Me.GiveMenuItem.Image = CType(resources.GetObject("GiveMenuItem.Image"), System.Drawing.Image)
        Me.GiveMenuItem.Name = "GiveMenuItem"
        Me.GiveMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.GiveMenuItemSC
        Me.GiveMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.GiveMenuItem.Text = "Give"
        Me.GiveMenuItem.ToolTipText = "Give Font"
        '
        'RightToLeftToolStripMenuItem
        '
        Me.RightToLeftToolStripMenuItem.Name = "RightToLeftToolStripMenuItem"
        Me.RightToLeftToolStripMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.RightToLeftToolStripMenuItemSC
        Me.RightToLeftToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.RightToLeftToolStripMenuItem.Text = "Right To Left"
        '
        'AutoSaveMenuItem
        '
        Me.AutoSaveMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSCautosave})
        Me.AutoSaveMenuItem.Image = CType(resources.GetObject("AutoSaveMenuItem.Image"), System.Drawing.Image)
        Me.AutoSaveMenuItem.Name = "AutoSaveMenuItem"
        Me.AutoSaveMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.AutoSaveMenuItem.Text = "Auto Save (Min)"
        Me.AutoSaveMenuItem.ToolTipText = "Document Auto Save"
        '
        'TSCautosave
        '
        Me.TSCautosave.DropDownHeight = 110
        Me.TSCautosave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSCautosave.IntegralHeight = False
        Me.TSCautosave.Items.AddRange(New Object() {"None", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.TSCautosave.Name = "TSCautosave"
        Me.TSCautosave.Size = New System.Drawing.Size(75, 23)
        Me.TSCautosave.ToolTipText = "Minutes"
        '
        'ViewMenu
        '
        Me.ViewMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StylesToolStripMenuItem, Me.ZoomMenuItem, Me.ToolStripSeparator1, Me.StatusBarMenuItem, Me.ToolBarMenuItem, Me.FontbarMenuItem, Me.AddonsBarMenuItem, Me.ToolStripSeparator12})
        Me.ViewMenu.Image = CType(resources.GetObject("ViewMenu.Image"), System.Drawing.Image)
        Me.ViewMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(45, 22)
        Me.ViewMenu.Text = "&View"
        '
        'StylesToolStripMenuItem
        '
        Me.StylesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DarkThemeToolStripMenuItem, Me.Office2007ToolStripMenuItem, Me.Office2003BlueToolStripMenuItem, Me.OfficeXPToolStripMenuItem, Me.OfficeClassicToolStripMenuItem, Me.VisualStudio2010ToolStripMenuItem, Me.SystemToolStripMenuItem})
        Me.StylesToolStripMenuItem.Name = "StylesToolStripMenuItem"
        Me.StylesToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.StylesToolStripMenuItem.Text = "Styles"
        '
        'DarkThemeToolStripMenuItem
        '
        Me.DarkThemeToolStripMenuItem.CheckOnClick = True
        Me.DarkThemeToolStripMenuItem.Name = "DarkThemeToolStripMenuItem"
        Me.DarkThemeToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.DarkThemeToolStripMenuItem.Text = "Dark Theme"
        '
        'Office2007ToolStripMenuItem
        '
        Me.Office2007ToolStripMenuItem.CheckOnClick = True
        Me.Office2007ToolStripMenuItem.Name = "Office2007ToolStripMenuItem"
        Me.Office2007ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.Office2007ToolStripMenuItem.Text = "Office 2007 Azure"
        '
        'Office2003BlueToolStripMenuItem
        '
        Me.Office2003BlueToolStripMenuItem.CheckOnClick = True
        Me.Office2003BlueToolStripMenuItem.Name = "Office2003BlueToolStripMenuItem"
        Me.Office2003BlueToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.Office2003BlueToolStripMenuItem.Text = "Office 2003 Blue"
        '
        'OfficeXPToolStripMenuItem
        '
        Me.OfficeXPToolStripMenuItem.CheckOnClick = True
        Me.OfficeXPToolStripMenuItem.Name = "OfficeXPToolStripMenuItem"
        Me.OfficeXPToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.OfficeXPToolStripMenuItem.Text = "Office Xp"
        '
        'OfficeClassicToolStripMenuItem
        '
        Me.OfficeClassicToolStripMenuItem.CheckOnClick = True
        Me.OfficeClassicToolStripMenuItem.Name = "OfficeClassicToolStripMenuItem"
        Me.OfficeClassicToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.OfficeClassicToolStripMenuItem.Text = "Office Classic"
        '
        'VisualStudio2010ToolStripMenuItem
        '
        Me.VisualStudio2010ToolStripMenuItem.CheckOnClick = True
        Me.VisualStudio2010ToolStripMenuItem.Name = "VisualStudio2010ToolStripMenuItem"
        Me.VisualStudio2010ToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.VisualStudio2010ToolStripMenuItem.Text = "Visual Studio 2010"
        '
        'SystemToolStripMenuItem
        '
        Me.SystemToolStripMenuItem.CheckOnClick = True
        Me.SystemToolStripMenuItem.Name = "SystemToolStripMenuItem"
        Me.SystemToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SystemToolStripMenuItem.Text = "System"
        '
        'ZoomMenuItem
        '
        Me.ZoomMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZoominMenuItem, Me.ZoomOutMenuItem, Me.DefaultZoomMenuItem})
        Me.ZoomMenuItem.Image = Global.Abjad.My.Resources.Resources.zoom
        Me.ZoomMenuItem.Name = "ZoomMenuItem"
        Me.ZoomMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ZoomMenuItem.Text = "Zoom"
        Me.ZoomMenuItem.ToolTipText = "Zoom"
        '
        'ZoominMenuItem
        '
        Me.ZoominMenuItem.Image = CType(resources.GetObject("ZoominMenuItem.Image"), System.Drawing.Image)
        Me.ZoominMenuItem.Name = "ZoominMenuItem"
        Me.ZoominMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.ZoominMenuItemSC
        Me.ZoominMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ZoominMenuItem.Text = "Zoon in"
        Me.ZoominMenuItem.ToolTipText = "Zoon in"
        '
        'ZoomOutMenuItem
        '
        Me.ZoomOutMenuItem.Image = CType(resources.GetObject("ZoomOutMenuItem.Image"), System.Drawing.Image)
        Me.ZoomOutMenuItem.Name = "ZoomOutMenuItem"
        Me.ZoomOutMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.ZoomOutMenuItemSC
        Me.ZoomOutMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ZoomOutMenuItem.Text = "Zoom out"
        Me.ZoomOutMenuItem.ToolTipText = "Zoom out"
        '
        'DefaultZoomMenuItem
        '
        Me.DefaultZoomMenuItem.Image = Global.Abjad.My.Resources.Resources.zoom
        Me.DefaultZoomMenuItem.Name = "DefaultZoomMenuItem"
        Me.DefaultZoomMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.DefaultZoomMenuItemSC
        Me.DefaultZoomMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.DefaultZoomMenuItem.Text = "Default"
        Me.DefaultZoomMenuItem.ToolTipText = "Default Zoom"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(137, 6)
        '
        'StatusBarMenuItem
        '
        Me.StatusBarMenuItem.Checked = True
        Me.StatusBarMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarMenuItem.Name = "StatusBarMenuItem"
        Me.StatusBarMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.StatusBarMenuItem.Text = "&Status Bar"
        Me.StatusBarMenuItem.ToolTipText = "Status Bar"
        '
        'ToolBarMenuItem
        '
        Me.ToolBarMenuItem.Checked = True
        Me.ToolBarMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarMenuItem.Name = "ToolBarMenuItem"
        Me.ToolBarMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ToolBarMenuItem.Text = "&Tool Bar"
        Me.ToolBarMenuItem.ToolTipText = "Tool Bar"
        '
        'FontbarMenuItem
        '
        Me.FontbarMenuItem.Checked = True
        Me.FontbarMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FontbarMenuItem.Name = "FontbarMenuItem"
        Me.FontbarMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.FontbarMenuItem.Text = "&Font Bar"
        Me.FontbarMenuItem.ToolTipText = "Font Bar"
        '
        'AddonsBarMenuItem
        '
        Me.AddonsBarMenuItem.Checked = True
        Me.AddonsBarMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AddonsBarMenuItem.Name = "AddonsBarMenuItem"
        Me.AddonsBarMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.AddonsBarMenuItem.Text = "Add-ons Bar"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(137, 6)
        '
        'LanguageMenu
        '
        Me.LanguageMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LanguageMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArabicMenuItem, Me.ToolStripSeparator37, Me.UrduMenuItem, Me.SindhiMenuItem, Me.PashtoMenuItem, Me.ToolStripSeparator38, Me.PersianMenuItem, Me.ToolStripSeparator28, Me.HindiMenuItem, Me.ToolStripSeparator39, Me.EnglishMenuItem, Me.LanguageSwitcherToolStripMenuItem, Me.DetectLanguageChangeToolStripMenuItem})
        Me.LanguageMenu.Image = CType(resources.GetObject("LanguageMenu.Image"), System.Drawing.Image)
        Me.LanguageMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LanguageMenu.Name = "LanguageMenu"
        Me.LanguageMenu.Size = New System.Drawing.Size(72, 22)
        Me.LanguageMenu.Text = "&Language"
        '
        'ArabicMenuItem
        '
        Me.ArabicMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArabicLanguageMenuItem, Me.ArabicKeyboardMenuItem})
        Me.ArabicMenuItem.Image = Global.Abjad.My.Resources.Resources.Saudi_Arabia_Flag_48
        Me.ArabicMenuItem.Name = "ArabicMenuItem"
        Me.ArabicMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ArabicMenuItem.Text = "Arabic"
        Me.ArabicMenuItem.ToolTipText = "Arabic"
        '
        'ArabicLanguageMenuItem
        '
        Me.ArabicLanguageMenuItem.Image = Global.Abjad.My.Resources.Resources._select
        Me.ArabicLanguageMenuItem.Name = "ArabicLanguageMenuItem"
        Me.ArabicLanguageMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.ArabicLanguageMenuItemSC
        Me.ArabicLanguageMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ArabicLanguageMenuItem.Text = "Select As Language"
        Me.ArabicLanguageMenuItem.ToolTipText = "Select Arabic Language"
        '
        'ArabicKeyboardMenuItem
        '
        Me.ArabicKeyboardMenuItem.Image = Global.Abjad.My.Resources.Resources.input_keyboard
        Me.ArabicKeyboardMenuItem.Name = "ArabicKeyboardMenuItem"
        Me.ArabicKeyboardMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ArabicKeyboardMenuItem.Text = "Keyboard"
        Me.ArabicKeyboardMenuItem.ToolTipText = "Select Arabic Keyboard"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(236, 6)
        '
        'UrduMenuItem
        '
        Me.UrduMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UrduLanguageMenuItem, Me.UrduKeyboardMenuItem})
        Me.UrduMenuItem.Image = Global.Abjad.My.Resources.Resources.Pakistan_Flag_48
        Me.UrduMenuItem.Name = "UrduMenuItem"
        Me.UrduMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.UrduMenuItem.Text = "Urdu"
        Me.UrduMenuItem.ToolTipText = "Urdu"
        '
        'UrduLanguageMenuItem
        '
        Me.UrduLanguageMenuItem.Image = Global.Abjad.My.Resources.Resources._select
        Me.UrduLanguageMenuItem.Name = "UrduLanguageMenuItem"
        Me.UrduLanguageMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.UrduLanguageMenuItemSC
        Me.UrduLanguageMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.UrduLanguageMenuItem.Text = "Select As Language"
        Me.UrduLanguageMenuItem.ToolTipText = "Select Urdu Language"
        '
        'UrduKeyboardMenuItem
        '
        Me.UrduKeyboardMenuItem.Image = Global.Abjad.My.Resources.Resources.input_keyboard
        Me.UrduKeyboardMenuItem.Name = "UrduKeyboardMenuItem"
        Me.UrduKeyboardMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.UrduKeyboardMenuItem.Text = "Keyboard"
        Me.UrduKeyboardMenuItem.ToolTipText = "Select Urdu Keyboard"
        '
        'SindhiMenuItem
        '
        Me.SindhiMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SindhiLanguageMenuItem, Me.SindhiKeyboardMenuItem})
        Me.SindhiMenuItem.Image = Global.Abjad.My.Resources.Resources.Pakistan_Flag_48
        Me.SindhiMenuItem.Name = "SindhiMenuItem"
        Me.SindhiMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.SindhiMenuItem.Text = "Sindhi"
        Me.SindhiMenuItem.ToolTipText = "Sindhi"
        '
        'SindhiLanguageMenuItem
        '
        Me.SindhiLanguageMenuItem.Image = Global.Abjad.My.Resources.Resources._select
        Me.SindhiLanguageMenuItem.Name = "SindhiLanguageMenuItem"
        Me.SindhiLanguageMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.SindhiLanguageMenuItemSC
        Me.SindhiLanguageMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SindhiLanguageMenuItem.Text = "Select As Language"
        Me.SindhiLanguageMenuItem.ToolTipText = "Select Sindhi Language"
        '
        'SindhiKeyboardMenuItem
        '
        Me.SindhiKeyboardMenuItem.Image = Global.Abjad.My.Resources.Resources.input_keyboard
        Me.SindhiKeyboardMenuItem.Name = "SindhiKeyboardMenuItem"
        Me.SindhiKeyboardMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SindhiKeyboardMenuItem.Text = "Keyboard"
        Me.SindhiKeyboardMenuItem.ToolTipText = "Select Sindhi Keyboard"
        '
        'PashtoMenuItem
        '
        Me.PashtoMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PashtoLanguageMenuItem, Me.PashtoKeyboardMenuItem})
        Me.PashtoMenuItem.Image = Global.Abjad.My.Resources.Resources.Pakistan_Flag_48
        Me.PashtoMenuItem.Name = "PashtoMenuItem"
        Me.PashtoMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PashtoMenuItem.Text = "Pashto"
        Me.PashtoMenuItem.ToolTipText = "Pashto"
        '
        'PashtoLanguageMenuItem
        '
        Me.PashtoLanguageMenuItem.Image = Global.Abjad.My.Resources.Resources._select
        Me.PashtoLanguageMenuItem.Name = "PashtoLanguageMenuItem"
        Me.PashtoLanguageMenuItem.ShortcutKeys = Global.Abjad.My.MySettings.Default.PashtoLanguageMenuItemSC
        Me.PashtoLanguageMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.PashtoLanguageMenuItem.Text = "Select As Language"
        Me.PashtoLanguageMenuItem.ToolTipText = "Select Pashto Language"
        '
        'PashtoKeyboardMenuItem
        '
        Me.PashtoKeyboardMenuItem.Image = Global.Abjad.My.Resources.Resources.input_keyboard
        Me.PashtoKeyboardMenuItem.Name = "PashtoKeyboardMenuItem"
        Me.PashtoKeyboardMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.PashtoKeyboardMenuItem.Text = "Keyboard"
        Me.PashtoKeyboardMenuItem.ToolTipText = "Select Pashto Keyboard"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(236, 6)
        '
        'PersianMenuItem
        '
        Me.PersianMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PersianLanguageMenuItem, Me.PersianKeyboardMenuItem})
        Me.PersianMenuItem.Image = CType(resources.GetObject("PersianMenuItem.Image"), System.Drawing.Image)
        Me.PersianMenuItem.Name = "PersianMenuItem"
        Me.PersianMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PersianMenuItem.Text = "Persian"
    End Sub


End Class
