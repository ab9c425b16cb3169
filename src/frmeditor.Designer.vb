Partial Class frmeditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmeditor))
        '
        'PersianMenuItem
        '
        Me.PersianMenuItem.ToolTipText = "Persian"
        '
        'PersianLanguageMenuItem
        '
        Me.PersianLanguageMenuItem.Image = My.Resources.Resources._select
        Me.PersianLanguageMenuItem.Name = "PersianLanguageMenuItem"
        Me.PersianLanguageMenuItem.ShortcutKeys = My.MySettings.Default.PersianLanguageMenuItemSC
        Me.PersianLanguageMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PersianLanguageMenuItem.Text = "Set As Language"
        Me.PersianLanguageMenuItem.ToolTipText = "Select Persian Language"
        '
        'PersianKeyboardMenuItem
        '
        Me.PersianKeyboardMenuItem.Image = My.Resources.Resources.input_keyboard
        Me.PersianKeyboardMenuItem.Name = "PersianKeyboardMenuItem"
        Me.PersianKeyboardMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.PersianKeyboardMenuItem.Text = "Keyboard"
        Me.PersianKeyboardMenuItem.ToolTipText = "Select Persian Keyboard"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(236, 6)
        '
        'HindiMenuItem
        '
        Me.HindiMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HindiLanguageMenuItem, Me.HindiKeyboardMenuItem})
        Me.HindiMenuItem.Image = My.Resources.Resources.india
        Me.HindiMenuItem.Name = "HindiMenuItem"
        Me.HindiMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.HindiMenuItem.Text = "Hindi"
        Me.HindiMenuItem.ToolTipText = "Hindi"
        '
        'HindiLanguageMenuItem
        '
        Me.HindiLanguageMenuItem.Image = My.Resources.Resources._select
        Me.HindiLanguageMenuItem.Name = "HindiLanguageMenuItem"
        Me.HindiLanguageMenuItem.ShortcutKeys = My.MySettings.Default.HindiLanguageMenuItemSC
        Me.HindiLanguageMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.HindiLanguageMenuItem.Text = "Set As Language"
        Me.HindiLanguageMenuItem.ToolTipText = "Select Hindi Language"
        '
        'HindiKeyboardMenuItem
        '
        Me.HindiKeyboardMenuItem.Image = My.Resources.Resources.input_keyboard
        Me.HindiKeyboardMenuItem.Name = "HindiKeyboardMenuItem"
        Me.HindiKeyboardMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.HindiKeyboardMenuItem.Text = "Keyboard"
        Me.HindiKeyboardMenuItem.ToolTipText = "Select Hindi Keyboard"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(236, 6)
        '
        'EnglishMenuItem
        '
        Me.EnglishMenuItem.Image = CType(resources.GetObject("EnglishMenuItem.Image"), System.Drawing.Image)
        Me.EnglishMenuItem.Name = "EnglishMenuItem"
        Me.EnglishMenuItem.ShortcutKeys = My.MySettings.Default.EnglishMenuItemSC
        Me.EnglishMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.EnglishMenuItem.Text = "English/Local Keyboards"
        Me.EnglishMenuItem.ToolTipText = "English/Local Keyboards"
        '
        'LanguageSwitcherToolStripMenuItem
        '
        Me.LanguageSwitcherToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Langswitchercbo, Me.SwitchToolStripMenuItem})
        Me.LanguageSwitcherToolStripMenuItem.Name = "LanguageSwitcherToolStripMenuItem"
        Me.LanguageSwitcherToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.LanguageSwitcherToolStripMenuItem.Text = "Language Switcher"
        '
        'Langswitchercbo
        '
        Me.Langswitchercbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Langswitchercbo.Items.AddRange(New Object() {"Urdu/Arabic", "Urdu/English", "Urdu/Sindhi", "Urdu/Pashto", "Urdu/Perisan", "Urdu/Hindi", "Arabic/English", "Arabic/Sindhi", "Arabic/Pashto", "Arabic/Persian", "Arabic/Hindi", "Sindhi/Pashto", "Sindhi/Persian", "Sindhi/Hindi", "Sindhi/English", "Pashto/Persian", "Pasthto/Hindi", "Pashto/English", "Persian/Hindi", "Persian/English", "Hindi/English"})
        Me.Langswitchercbo.Name = "Langswitchercbo"
        Me.Langswitchercbo.Size = New System.Drawing.Size(152, 23)
        '
        'SwitchToolStripMenuItem
        '
        Me.SwitchToolStripMenuItem.Name = "SwitchToolStripMenuItem"
        Me.SwitchToolStripMenuItem.ShortcutKeys = My.MySettings.Default.SwitchToolStripMenuItemSC
        Me.SwitchToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SwitchToolStripMenuItem.Text = "Switch"
        '
        'DetectLanguageChangeToolStripMenuItem
        '
        Me.DetectLanguageChangeToolStripMenuItem.Checked = True
        Me.DetectLanguageChangeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DetectLanguageChangeToolStripMenuItem.Name = "DetectLanguageChangeToolStripMenuItem"
        Me.DetectLanguageChangeToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.DetectLanguageChangeToolStripMenuItem.Text = "Detect Language Change"
        '
        'OptionsMenu
        '
        Me.OptionsMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OptionsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DictionariesMenuItem, Me.SpellCheckToolStripMenuItem, Me.AutoCompleteMenuItem, Me.ImageToolSetingsMenuItem, Me.ToolStripSeparator8, Me.AutoScrollMenuItem, Me.ToolStripSeparator2, Me.WindowStartupMenuItem, Me.DocumentPropertiesMenuItem, Me.FileAssociationToolStripMenuItem, Me.AddShourtcutToolStripMenuItem, Me.ApplicationLanguageToolStripMenuItem, Me.ShortcutEditorToolStripMenuItem})
        Me.OptionsMenu.Image = CType(resources.GetObject("OptionsMenu.Image"), System.Drawing.Image)
        Me.OptionsMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OptionsMenu.Name = "OptionsMenu"
        Me.OptionsMenu.Size = New System.Drawing.Size(62, 22)
        Me.OptionsMenu.Text = "&Options"
        '
        'DictionariesMenuItem
        '
        Me.DictionariesMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnableDictMenuItem, Me.OnMouseClickDictionaryToolStripMenuItem, Me.NoOfMutradifatMenuItem, Me.NoofMmurakabatMenuItem, Me.NoOfEnglishMenuItem, Me.NoOfUrduMenuItem, Me.EnglishDictionaryMenuItem, Me.UrduDictionaryMenuItem})
        Me.DictionariesMenuItem.Image = My.Resources.Resources.wrench
        Me.DictionariesMenuItem.Name = "DictionariesMenuItem"
        Me.DictionariesMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DictionariesMenuItem.Text = "&Dictionaries"
        Me.DictionariesMenuItem.ToolTipText = "Dictionaries"
        '
        'EnableDictMenuItem
        '
        Me.EnableDictMenuItem.Checked = True
        Me.EnableDictMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnableDictMenuItem.Name = "EnableDictMenuItem"
        Me.EnableDictMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.EnableDictMenuItem.Text = "Clipboard Dictionary"
        '
        'OnMouseClickDictionaryToolStripMenuItem
        '
        Me.OnMouseClickDictionaryToolStripMenuItem.Name = "OnMouseClickDictionaryToolStripMenuItem"
        Me.OnMouseClickDictionaryToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.OnMouseClickDictionaryToolStripMenuItem.Text = "On Mouse Click Dictionary"
        Me.OnMouseClickDictionaryToolStripMenuItem.ToolTipText = "You can prevent closing of dictionary form by  pressing Shift Key"
        '
        'NoOfMutradifatMenuItem
        '
        Me.NoOfMutradifatMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMutradifatcount})
        Me.NoOfMutradifatMenuItem.Name = "NoOfMutradifatMenuItem"
        Me.NoOfMutradifatMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.NoOfMutradifatMenuItem.Text = "No of Mutradifat"
        Me.NoOfMutradifatMenuItem.ToolTipText = "No of Mutradifat"
        '
        'TSMutradifatcount
        '
        Me.TSMutradifatcount.DropDownHeight = 110
        Me.TSMutradifatcount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSMutradifatcount.IntegralHeight = False
        Me.TSMutradifatcount.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "30", "50", "70", "90", "100"})
        Me.TSMutradifatcount.Name = "TSMutradifatcount"
        Me.TSMutradifatcount.Size = New System.Drawing.Size(75, 23)
        '
        'NoofMmurakabatMenuItem
        '
        Me.NoofMmurakabatMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMmurakabatcount})
        Me.NoofMmurakabatMenuItem.Name = "NoofMmurakabatMenuItem"
        Me.NoofMmurakabatMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.NoofMmurakabatMenuItem.Text = "No of Murakabat"
        Me.NoofMmurakabatMenuItem.ToolTipText = "No of Murakabat"
        '
        'TSMmurakabatcount
        '
        Me.TSMmurakabatcount.DropDownHeight = 110
        Me.TSMmurakabatcount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSMmurakabatcount.IntegralHeight = False
        Me.TSMmurakabatcount.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "30", "50", "70", "90", "100"})
        Me.TSMmurakabatcount.Name = "TSMmurakabatcount"
        Me.TSMmurakabatcount.Size = New System.Drawing.Size(75, 23)
        '
        'NoOfEnglishMenuItem
        '
        Me.NoOfEnglishMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSEnglishcount})
        Me.NoOfEnglishMenuItem.Name = "NoOfEnglishMenuItem"
        Me.NoOfEnglishMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.NoOfEnglishMenuItem.Text = "No of English Translations"
        Me.NoOfEnglishMenuItem.ToolTipText = "No of English Translations"
        '
        'TSEnglishcount
        '
        Me.TSEnglishcount.DropDownHeight = 110
        Me.TSEnglishcount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSEnglishcount.IntegralHeight = False
        Me.TSEnglishcount.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "30", "50", "70", "90", "100"})
        Me.TSEnglishcount.Name = "TSEnglishcount"
        Me.TSEnglishcount.Size = New System.Drawing.Size(75, 23)
        '
        'NoOfUrduMenuItem
        '
        Me.NoOfUrduMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSUrducount})
        Me.NoOfUrduMenuItem.Name = "NoOfUrduMenuItem"
        Me.NoOfUrduMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.NoOfUrduMenuItem.Text = "No of Urdu Translations"
        Me.NoOfUrduMenuItem.ToolTipText = "No of Urdu Translations"
        '
        'TSUrducount
        '
        Me.TSUrducount.DropDownHeight = 110
        Me.TSUrducount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSUrducount.IntegralHeight = False
        Me.TSUrducount.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "30", "50", "70", "90", "100"})
        Me.TSUrducount.Name = "TSUrducount"
        Me.TSUrducount.Size = New System.Drawing.Size(75, 23)
        '
        'EnglishDictionaryMenuItem
        '
        Me.EnglishDictionaryMenuItem.Checked = True
        Me.EnglishDictionaryMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnglishDictionaryMenuItem.Name = "EnglishDictionaryMenuItem"
        Me.EnglishDictionaryMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.EnglishDictionaryMenuItem.Text = "English Dictionary"
        Me.EnglishDictionaryMenuItem.ToolTipText = "English Dictionary"
        '
        'UrduDictionaryMenuItem
        '
        Me.UrduDictionaryMenuItem.Checked = True
        Me.UrduDictionaryMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UrduDictionaryMenuItem.Name = "UrduDictionaryMenuItem"
        Me.UrduDictionaryMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.UrduDictionaryMenuItem.Text = "Urdu Dictionary"
        Me.UrduDictionaryMenuItem.ToolTipText = "Urdu Dictionary"
        '
        'SpellCheckToolStripMenuItem
        '
        Me.SpellCheckToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UrduToolStripMenuItem})
        Me.SpellCheckToolStripMenuItem.Image = My.Resources.Resources.spellcheck
        Me.SpellCheckToolStripMenuItem.Name = "SpellCheckToolStripMenuItem"
        Me.SpellCheckToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.SpellCheckToolStripMenuItem.Text = "Spell Check*"
        '
        'UrduToolStripMenuItem
        '
        Me.UrduToolStripMenuItem.Checked = True
        Me.UrduToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UrduToolStripMenuItem.Name = "UrduToolStripMenuItem"
        Me.UrduToolStripMenuItem.Size = New System.Drawing.Size(100, 22)
        Me.UrduToolStripMenuItem.Text = "Urdu"
        '
        'AutoCompleteMenuItem
        '
        Me.AutoCompleteMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnabledAutoCompleteMenuItem, Me.FontAutoCompleteMenuItem, Me.LenghtAutoCompleteMenuItem, Me.IntervalAutoCompleteMenuItem, Me.NewWordsAutoCompleteMenuItem})
        Me.AutoCompleteMenuItem.Image = My.Resources.Resources.wrench
        Me.AutoCompleteMenuItem.Name = "AutoCompleteMenuItem"
        Me.AutoCompleteMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AutoCompleteMenuItem.Text = "Auto Complete"
        Me.AutoCompleteMenuItem.ToolTipText = "Auto Complete"
        '
        'EnabledAutoCompleteMenuItem
        '
        Me.EnabledAutoCompleteMenuItem.Checked = True
        Me.EnabledAutoCompleteMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnabledAutoCompleteMenuItem.Name = "EnabledAutoCompleteMenuItem"
        Me.EnabledAutoCompleteMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.EnabledAutoCompleteMenuItem.Text = "Enabled"
        Me.EnabledAutoCompleteMenuItem.ToolTipText = "Enabled"
        '
        'FontAutoCompleteMenuItem
        '
        Me.FontAutoCompleteMenuItem.Name = "FontAutoCompleteMenuItem"
        Me.FontAutoCompleteMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.FontAutoCompleteMenuItem.Text = "Font"
        Me.FontAutoCompleteMenuItem.ToolTipText = "Font"
        '
        'LenghtAutoCompleteMenuItem
        '
        Me.LenghtAutoCompleteMenuItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LenghtAutoCompleteMenuItem.Items.AddRange(New Object() {"Lenght", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.LenghtAutoCompleteMenuItem.Name = "LenghtAutoCompleteMenuItem"
        Me.LenghtAutoCompleteMenuItem.Size = New System.Drawing.Size(75, 23)
        Me.LenghtAutoCompleteMenuItem.ToolTipText = "Lenght"
        '
        'IntervalAutoCompleteMenuItem
        '
        Me.IntervalAutoCompleteMenuItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.IntervalAutoCompleteMenuItem.Items.AddRange(New Object() {"Interval", "100", "200", "300", "400", "500", "700", "900", "1000", "1200"})
        Me.IntervalAutoCompleteMenuItem.Name = "IntervalAutoCompleteMenuItem"
        Me.IntervalAutoCompleteMenuItem.Size = New System.Drawing.Size(75, 23)
        Me.IntervalAutoCompleteMenuItem.ToolTipText = "Interval"
        '
        'NewWordsAutoCompleteMenuItem
        '
        Me.NewWordsAutoCompleteMenuItem.Name = "NewWordsAutoCompleteMenuItem"
        Me.NewWordsAutoCompleteMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.NewWordsAutoCompleteMenuItem.Text = "Learn New Words"
        Me.NewWordsAutoCompleteMenuItem.ToolTipText = "Learn New Words"
        '
        'ImageToolSetingsMenuItem
        '
        Me.ImageToolSetingsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColourToolStripMenuItem, Me.PenSizeToolStripMenuItem})
        Me.ImageToolSetingsMenuItem.Image = My.Resources.Resources.image_edit
        Me.ImageToolSetingsMenuItem.Name = "ImageToolSetingsMenuItem"
        Me.ImageToolSetingsMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ImageToolSetingsMenuItem.Text = "&Image Tool"
        Me.ImageToolSetingsMenuItem.ToolTipText = "Image Tool"
        '
        'ColourToolStripMenuItem
        '
        Me.ColourToolStripMenuItem.Name = "ColourToolStripMenuItem"
        Me.ColourToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.ColourToolStripMenuItem.Text = "Pen Colour"
        Me.ColourToolStripMenuItem.ToolTipText = "Pen Colour"
        '
        'PenSizeToolStripMenuItem
        '
        Me.PenSizeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PenSizeComboBox})
        Me.PenSizeToolStripMenuItem.Name = "PenSizeToolStripMenuItem"
        Me.PenSizeToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.PenSizeToolStripMenuItem.Text = "Pen Size"
        Me.PenSizeToolStripMenuItem.ToolTipText = "Pen Size"
        '
        'PenSizeComboBox
        '
        Me.PenSizeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PenSizeComboBox.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.PenSizeComboBox.Name = "PenSizeComboBox"
        Me.PenSizeComboBox.Size = New System.Drawing.Size(75, 23)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(187, 6)
        '
        'AutoScrollMenuItem
        '
        Me.AutoScrollMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnabledToolStripMenuItem, Me.CBscro11})
        Me.AutoScrollMenuItem.Image = My.Resources.Resources.vector
        Me.AutoScrollMenuItem.Name = "AutoScrollMenuItem"
        Me.AutoScrollMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AutoScrollMenuItem.Text = "Auto Scroll"
        Me.AutoScrollMenuItem.ToolTipText = "Auto Scroll"
        '
        'EnabledToolStripMenuItem
        '
        Me.EnabledToolStripMenuItem.Image = My.Resources.Resources.play
        Me.EnabledToolStripMenuItem.Name = "EnabledToolStripMenuItem"
        Me.EnabledToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.EnabledToolStripMenuItem.Text = "Enabled"
        Me.EnabledToolStripMenuItem.ToolTipText = "Enabled"
        '
        'CBscro11
        '
        Me.CBscro11.DropDownHeight = 110
        Me.CBscro11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBscro11.IntegralHeight = False
        Me.CBscro11.Items.AddRange(New Object() {"Speed", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "55", "60", "65", "70", "75", "80", "85", "90", "95", "100", "105", "110", "120", "125", "130", "135", "140", "145", "150", "155", "160", "165", "170", "175", "180", "185", "190", "195", "200"})
        Me.CBscro11.Name = "CBscro11"
        Me.CBscro11.Size = New System.Drawing.Size(75, 23)
        Me.CBscro11.ToolTipText = "Speed, Decreasing the Number Increasing the Speed"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        '
        'WindowStartupMenuItem
        '
        Me.WindowStartupMenuItem.Image = My.Resources.Resources.gnome_dialog_information
        Me.WindowStartupMenuItem.Name = "WindowStartupMenuItem"
        Me.WindowStartupMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.WindowStartupMenuItem.Text = "Add to Startup"
        Me.WindowStartupMenuItem.ToolTipText = "Add to Startup"
        '
        'DocumentPropertiesMenuItem
        '
        Me.DocumentPropertiesMenuItem.Image = My.Resources.Resources.help
        Me.DocumentPropertiesMenuItem.Name = "DocumentPropertiesMenuItem"
        Me.DocumentPropertiesMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DocumentPropertiesMenuItem.Text = "Document Info*"
        Me.DocumentPropertiesMenuItem.ToolTipText = "Document Info"
        '
        'FileAssociationToolStripMenuItem
        '
        Me.FileAssociationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileAsscociateLenghtCB, Me.AssociateToolStripMenuItem})
        Me.FileAssociationToolStripMenuItem.Name = "FileAssociationToolStripMenuItem"
        Me.FileAssociationToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.FileAssociationToolStripMenuItem.Text = "File Association"
        '
        'FileAsscociateLenghtCB
        '
        Me.FileAsscociateLenghtCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileAsscociateLenghtCB.Items.AddRange(New Object() {".rtf", ".txt"})
        Me.FileAsscociateLenghtCB.Name = "FileAsscociateLenghtCB"
        Me.FileAsscociateLenghtCB.Size = New System.Drawing.Size(75, 23)
        '
        'AssociateToolStripMenuItem
        '
        Me.AssociateToolStripMenuItem.Name = "AssociateToolStripMenuItem"
        Me.AssociateToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.AssociateToolStripMenuItem.Text = "Associate"
        '
        'AddShourtcutToolStripMenuItem
        '
        Me.AddShourtcutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DesktopToolStripMenuItem})
        Me.AddShourtcutToolStripMenuItem.Name = "AddShourtcutToolStripMenuItem"
        Me.AddShourtcutToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AddShourtcutToolStripMenuItem.Text = "Add Shourtcut"
        '
        'DesktopToolStripMenuItem
        '
        Me.DesktopToolStripMenuItem.Name = "DesktopToolStripMenuItem"
        Me.DesktopToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.DesktopToolStripMenuItem.Text = "Desktop"
        '
        'ApplicationLanguageToolStripMenuItem
        '
        Me.ApplicationLanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AppLangCB})
        Me.ApplicationLanguageToolStripMenuItem.Image = My.Resources.Resources.world_go
        Me.ApplicationLanguageToolStripMenuItem.Name = "ApplicationLanguageToolStripMenuItem"
        Me.ApplicationLanguageToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ApplicationLanguageToolStripMenuItem.Text = "Application Language"
        '
        'AppLangCB
        '
        Me.AppLangCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AppLangCB.Name = "AppLangCB"
        Me.AppLangCB.Size = New System.Drawing.Size(120, 23)
        '
        'ShortcutEditorToolStripMenuItem
        '
        Me.ShortcutEditorToolStripMenuItem.Name = "ShortcutEditorToolStripMenuItem"
        Me.ShortcutEditorToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ShortcutEditorToolStripMenuItem.Text = "Shortcuts Editor"
        '
        'AddonsMenu
        '
        Me.AddonsMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AddonsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TranslationModeToolStripMenuItem, Me.DictionaryToolStripMenuItem, Me.DropBasketToolStripMenuItem, Me.FileExplorerToolStripMenuItem, Me.UrduTypingGameToolStripMenuItem, Me.RSSReaderMenuItem, Me.ReadEnglishMenuItem, Me.TypingSpeedTestToolStripMenuItem})
        Me.AddonsMenu.Image = CType(resources.GetObject("AddonsMenu.Image"), System.Drawing.Image)
        Me.AddonsMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AddonsMenu.Name = "AddonsMenu"
        Me.AddonsMenu.Size = New System.Drawing.Size(66, 22)
        Me.AddonsMenu.Text = "&Add-ons"
        '
        'TranslationModeToolStripMenuItem
        '
        Me.TranslationModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NightModeMenuItem, Me.ReadingModeMenuItem, Me.TextTranslationToolStripMenuItem, Me.ImageTranslationTypingToolStripMenuItem})
        Me.TranslationModeToolStripMenuItem.Image = My.Resources.Resources.asterisk_yellow
        Me.TranslationModeToolStripMenuItem.Name = "TranslationModeToolStripMenuItem"
        Me.TranslationModeToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.TranslationModeToolStripMenuItem.Text = "Mode"
        '
        'NightModeMenuItem
        '
        Me.NightModeMenuItem.Image = My.Resources.Resources.contrast
        Me.NightModeMenuItem.Name = "NightModeMenuItem"
        Me.NightModeMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.NightModeMenuItem.Text = "Night Mode"
        Me.NightModeMenuItem.ToolTipText = "Night Mode"
        '
        'ReadingModeMenuItem
        '
        Me.ReadingModeMenuItem.Image = My.Resources.Resources.script
        Me.ReadingModeMenuItem.Name = "ReadingModeMenuItem"
        Me.ReadingModeMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ReadingModeMenuItem.Text = "Reading Mode"
        Me.ReadingModeMenuItem.ToolTipText = "Reading Mode"
        '
        'TextTranslationToolStripMenuItem
        '
        Me.TextTranslationToolStripMenuItem.Image = My.Resources.Resources.book_open
        Me.TextTranslationToolStripMenuItem.Name = "TextTranslationToolStripMenuItem"
        Me.TextTranslationToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.TextTranslationToolStripMenuItem.Text = "Text Translation"
        '
        'ImageTranslationTypingToolStripMenuItem
        '
        Me.ImageTranslationTypingToolStripMenuItem.Image = My.Resources.Resources.image_edit1
        Me.ImageTranslationTypingToolStripMenuItem.Name = "ImageTranslationTypingToolStripMenuItem"
        Me.ImageTranslationTypingToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ImageTranslationTypingToolStripMenuItem.Text = "Image Translation/Typing"
        '
        'DictionaryToolStripMenuItem
        '
        Me.DictionaryToolStripMenuItem.Image = My.Resources.Resources.book_addresses
        Me.DictionaryToolStripMenuItem.Name = "DictionaryToolStripMenuItem"
        Me.DictionaryToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.DictionaryToolStripMenuItem.Text = "Dictionary"
        '
        'DropBasketToolStripMenuItem
        '
        Me.DropBasketToolStripMenuItem.Image = My.Resources.Resources.basket
        Me.DropBasketToolStripMenuItem.Name = "DropBasketToolStripMenuItem"
        Me.DropBasketToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.DropBasketToolStripMenuItem.Text = "Drop Basket"
        '
        'FileExplorerToolStripMenuItem
        '
        Me.FileExplorerToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.FileExplorerToolStripMenuItem.Name = "FileExplorerToolStripMenuItem"
        Me.FileExplorerToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.FileExplorerToolStripMenuItem.Text = "File Explorer"
        '
        'UrduTypingGameToolStripMenuItem
        '
        Me.UrduTypingGameToolStripMenuItem.Image = My.Resources.Resources.input_keyboard
        Me.UrduTypingGameToolStripMenuItem.Name = "UrduTypingGameToolStripMenuItem"
        Me.UrduTypingGameToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.UrduTypingGameToolStripMenuItem.Text = "Urdu Typing Game"
        Me.UrduTypingGameToolStripMenuItem.ToolTipText = "Urdu Typing Game"
        '
        'RSSReaderMenuItem
        '
        Me.RSSReaderMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectRSSMenuItem, Me.RSSTemMenuItem, Me.AddNewRssMenuItem})
        Me.RSSReaderMenuItem.Image = My.Resources.Resources.feed
        Me.RSSReaderMenuItem.Name = "RSSReaderMenuItem"
        Me.RSSReaderMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.RSSReaderMenuItem.Text = "RSS Reader"
        Me.RSSReaderMenuItem.ToolTipText = "RSS Reader"
        '
        'SelectRSSMenuItem
        '
        Me.SelectRSSMenuItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SelectRSSMenuItem.Name = "SelectRSSMenuItem"
        Me.SelectRSSMenuItem.Size = New System.Drawing.Size(121, 23)
        Me.SelectRSSMenuItem.ToolTipText = "Select RSS"
        '
        'RSSTemMenuItem
        '
        Me.RSSTemMenuItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RSSTemMenuItem.Name = "RSSTemMenuItem"
        Me.RSSTemMenuItem.Size = New System.Drawing.Size(121, 23)
        Me.RSSTemMenuItem.Visible = False
        '
        'AddNewRssMenuItem
        '
        Me.AddNewRssMenuItem.Image = My.Resources.Resources.feed
        Me.AddNewRssMenuItem.Name = "AddNewRssMenuItem"
        Me.AddNewRssMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.AddNewRssMenuItem.Text = "Add New RSS"
        Me.AddNewRssMenuItem.ToolTipText = "Add New RSS"
        '
        'ReadEnglishMenuItem
        '
        Me.ReadEnglishMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadToolStripMenuItem, Me.ReadSelectedMenuItem, Me.PauseToolStripMenuItem, Me.ResumeToolStripMenuItem})
        Me.ReadEnglishMenuItem.Image = My.Resources.Resources.sound
        Me.ReadEnglishMenuItem.Name = "ReadEnglishMenuItem"
        Me.ReadEnglishMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ReadEnglishMenuItem.Text = "Read (English)"
        Me.ReadEnglishMenuItem.ToolTipText = "Read (English)"
        '
        'ReadToolStripMenuItem
        '
        Me.ReadToolStripMenuItem.Name = "ReadToolStripMenuItem"
        Me.ReadToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ReadToolStripMenuItem.Text = "Read"
        Me.ReadToolStripMenuItem.ToolTipText = "Read"
        '
        'ReadSelectedMenuItem
        '
        Me.ReadSelectedMenuItem.Name = "ReadSelectedMenuItem"
        Me.ReadSelectedMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ReadSelectedMenuItem.Text = "Read Selected"
        Me.ReadSelectedMenuItem.ToolTipText = "Read Selected Text"
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Image = My.Resources.Resources.agt_resume
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        Me.PauseToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.PauseToolStripMenuItem.Text = "Pause"
        Me.PauseToolStripMenuItem.ToolTipText = "Pause"
        '
        'ResumeToolStripMenuItem
        '
        Me.ResumeToolStripMenuItem.Image = My.Resources.Resources.play
        Me.ResumeToolStripMenuItem.Name = "ResumeToolStripMenuItem"
        Me.ResumeToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ResumeToolStripMenuItem.Text = "Resume"
        Me.ResumeToolStripMenuItem.ToolTipText = "Resume"
        '
        'TypingSpeedTestToolStripMenuItem
        '
        Me.TypingSpeedTestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripComboBox9, Me.StartToolStripMenuItem})
        Me.TypingSpeedTestToolStripMenuItem.Image = My.Resources.Resources.input_keyboard
        Me.TypingSpeedTestToolStripMenuItem.Name = "TypingSpeedTestToolStripMenuItem"
        Me.TypingSpeedTestToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.TypingSpeedTestToolStripMenuItem.Text = "Typing Speed Test"
        Me.TypingSpeedTestToolStripMenuItem.ToolTipText = "Typing Speed Test"
        '
        'ToolStripComboBox9
        '
        Me.ToolStripComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox9.Items.AddRange(New Object() {"Select Time (Min)", "1", "2", "3", "4", "5", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60"})
        Me.ToolStripComboBox9.Name = "ToolStripComboBox9"
        Me.ToolStripComboBox9.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripComboBox9.ToolTipText = "Select Time"
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Image = My.Resources.Resources.play
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.StartToolStripMenuItem.Text = "Start"
        Me.StartToolStripMenuItem.ToolTipText = "Start"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.OnlineSupportToolStripMenuItem, Me.CommunityForumsToolStripMenuItem, Me.ToolStripSeparator13, Me.WordUpHomeToolStripMenuItem, Me.ContributeToolStripMenuItem, Me.ToolStripSeparator21, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 25)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = My.Resources.Resources.help
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents x"
        '
        'OnlineSupportToolStripMenuItem
        '
        Me.OnlineSupportToolStripMenuItem.Image = My.Resources.Resources.world_edit
        Me.OnlineSupportToolStripMenuItem.Name = "OnlineSupportToolStripMenuItem"
        Me.OnlineSupportToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.OnlineSupportToolStripMenuItem.Text = "Online Support x"
        '
        'CommunityForumsToolStripMenuItem
        '
        Me.CommunityForumsToolStripMenuItem.Image = My.Resources.Resources.user_comment
        Me.CommunityForumsToolStripMenuItem.Name = "CommunityForumsToolStripMenuItem"
        Me.CommunityForumsToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.CommunityForumsToolStripMenuItem.Text = "Community Forums x"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(186, 6)
        '
        'WordUpHomeToolStripMenuItem
        '
        Me.WordUpHomeToolStripMenuItem.Image = My.Resources.Resources.world_link
        Me.WordUpHomeToolStripMenuItem.Name = "WordUpHomeToolStripMenuItem"
        Me.WordUpHomeToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.WordUpHomeToolStripMenuItem.Text = "My Home"
        '
        'ContributeToolStripMenuItem
        '
        Me.ContributeToolStripMenuItem.Image = My.Resources.Resources.arrow_in
        Me.ContributeToolStripMenuItem.Name = "ContributeToolStripMenuItem"
        Me.ContributeToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.ContributeToolStripMenuItem.Text = "Contributers x"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(186, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.information
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'TabCloseBtn
        '
        Me.TabCloseBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TabCloseBtn.Image = My.Resources.Resources.close
        Me.TabCloseBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TabCloseBtn.Name = "TabCloseBtn"
        Me.TabCloseBtn.Size = New System.Drawing.Size(23, 22)
        Me.TabCloseBtn.Text = "Close Tab"
        '
        'ToolsToolStrip
        '
        Me.ToolsToolStrip.AllowDrop = True
        Me.ToolsToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolsToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewBtn, Me.OpenBtn, Me.TemplateBtn, Me.SaveBtn, Me.ToolStripSeparator48, Me.UndoBtn, Me.RedoBtn, Me.ToolStripSeparator47, Me.CopyBtn, Me.CutBtn, Me.PasteBtn, Me.ToolStripDropDownButton2, Me.DeleteBtn, Me.ToolStripSeparator50, Me.FindBtn, Me.ToolStripSeparator51, Me.ZoomOutBtn, Me.ZoomInBtn, Me.ToolStripSeparator49, Me.DateTimeBtn, Me.InsertPictureBtn, Me.InsertTableBtn, Me.btnNumberedList, Me.lineSpacing, Me.BulitBtn, Me.ToolStripSeparator54, Me.DecreseIndentBtn, Me.IncreseIndentBtn, Me.ToolStripSeparator7, Me.TextColorBtn, Me.TextBackColorBtn, Me.QuickStylesBtn, Me.ToolStripSeparator16, Me.ImageToolBtn, Me.SpellCheckBtn})
        Me.ToolsToolStrip.Location = New System.Drawing.Point(3, 25)
        Me.ToolsToolStrip.Name = "ToolsToolStrip"
        Me.ToolsToolStrip.Size = New System.Drawing.Size(720, 26)
        Me.ToolsToolStrip.TabIndex = 37
        Me.ToolsToolStrip.Text = "Tools Bar"
        '
        'NewBtn
        '
        Me.NewBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewBtn.Image = CType(resources.GetObject("NewBtn.Image"), System.Drawing.Image)
        Me.NewBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewBtn.Name = "NewBtn"
        Me.NewBtn.Size = New System.Drawing.Size(23, 23)
        Me.NewBtn.Text = "New"
        '
        'OpenBtn
        '
        Me.OpenBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenBtn.Image = My.Resources.Resources.folder
        Me.OpenBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenBtn.Name = "OpenBtn"
        Me.OpenBtn.Size = New System.Drawing.Size(23, 23)
        Me.OpenBtn.Text = "Open"
        '
        'TemplateBtn
        '
        Me.TemplateBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TemplateBtn.Image = My.Resources.Resources.Places_folder_templates_icon
        Me.TemplateBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TemplateBtn.Name = "TemplateBtn"
        Me.TemplateBtn.Size = New System.Drawing.Size(29, 23)
        '
        'SaveBtn
        '
        Me.SaveBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveBtn.Image = My.Resources.Resources.disk
        Me.SaveBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveBtn.Name = "SaveBtn"
        Me.SaveBtn.Size = New System.Drawing.Size(23, 23)
        Me.SaveBtn.Text = "Save"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(6, 26)
        '
        'UndoBtn
        '
        Me.UndoBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.UndoBtn.Image = CType(resources.GetObject("UndoBtn.Image"), System.Drawing.Image)
        Me.UndoBtn.ImageTransparentColor = System.Drawing.Color.White
        Me.UndoBtn.Name = "UndoBtn"
        Me.UndoBtn.Size = New System.Drawing.Size(23, 23)
        Me.UndoBtn.Text = "Undo"
        '
        'RedoBtn
        '
        Me.RedoBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RedoBtn.Image = CType(resources.GetObject("RedoBtn.Image"), System.Drawing.Image)
        Me.RedoBtn.ImageTransparentColor = System.Drawing.Color.White
        Me.RedoBtn.Name = "RedoBtn"
        Me.RedoBtn.Size = New System.Drawing.Size(23, 23)
        Me.RedoBtn.Text = "Redo"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(6, 26)
        '
        'CopyBtn
        '
        Me.CopyBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyBtn.Image = CType(resources.GetObject("CopyBtn.Image"), System.Drawing.Image)
        Me.CopyBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyBtn.Name = "CopyBtn"
        Me.CopyBtn.Size = New System.Drawing.Size(23, 23)
        Me.CopyBtn.Text = "Copy"
        '
        'CutBtn
        '
        Me.CutBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutBtn.Image = CType(resources.GetObject("CutBtn.Image"), System.Drawing.Image)
        Me.CutBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutBtn.Name = "CutBtn"
        Me.CutBtn.Size = New System.Drawing.Size(23, 23)
        Me.CutBtn.Text = "Cut"
        '
        'PasteBtn
        '
        Me.PasteBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteBtn.Image = CType(resources.GetObject("PasteBtn.Image"), System.Drawing.Image)
        Me.PasteBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteBtn.Name = "PasteBtn"
        Me.PasteBtn.Size = New System.Drawing.Size(23, 23)
        Me.PasteBtn.Text = "Paste"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PasteTextToolStripMenuItem})
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(13, 23)
        Me.ToolStripDropDownButton2.Text = "Selection Underline Style"
        '
        'PasteTextToolStripMenuItem
        '
        Me.PasteTextToolStripMenuItem.Name = "PasteTextToolStripMenuItem"
        Me.PasteTextToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.PasteTextToolStripMenuItem.Text = "Paste Text"
        '
        'DeleteBtn
        '
        Me.DeleteBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteBtn.Image = My.Resources.Resources.delete
        Me.DeleteBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteBtn.Name = "DeleteBtn"
        Me.DeleteBtn.Size = New System.Drawing.Size(23, 23)
        Me.DeleteBtn.Text = "Delete"
        '
        'ToolStripSeparator50
        '
        Me.ToolStripSeparator50.Name = "ToolStripSeparator50"
        Me.ToolStripSeparator50.Size = New System.Drawing.Size(6, 26)
        '
        'FindBtn
        '
        Me.FindBtn.CheckOnClick = True
        Me.FindBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.FindBtn.Image = CType(resources.GetObject("FindBtn.Image"), System.Drawing.Image)
        Me.FindBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FindBtn.Name = "FindBtn"
        Me.FindBtn.Size = New System.Drawing.Size(23, 23)
        Me.FindBtn.Text = "Find"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(6, 26)
        '
        'ZoomOutBtn
        '
        Me.ZoomOutBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ZoomOutBtn.Image = CType(resources.GetObject("ZoomOutBtn.Image"), System.Drawing.Image)
        Me.ZoomOutBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ZoomOutBtn.Name = "ZoomOutBtn"
        Me.ZoomOutBtn.Size = New System.Drawing.Size(23, 23)
        Me.ZoomOutBtn.Text = "ToolStripButton3"
        Me.ZoomOutBtn.ToolTipText = "Zoom Out"
        '
        'ZoomInBtn
        '
        Me.ZoomInBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ZoomInBtn.Image = CType(resources.GetObject("ZoomInBtn.Image"), System.Drawing.Image)
        Me.ZoomInBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ZoomInBtn.Name = "ZoomInBtn"
        Me.ZoomInBtn.Size = New System.Drawing.Size(23, 23)
        Me.ZoomInBtn.Text = "ToolStripButton4"
        Me.ZoomInBtn.ToolTipText = "Zoom In"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(6, 26)
        '
        'DateTimeBtn
        '
        Me.DateTimeBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DateTimeBtn.Image = CType(resources.GetObject("DateTimeBtn.Image"), System.Drawing.Image)
        Me.DateTimeBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DateTimeBtn.Name = "DateTimeBtn"
        Me.DateTimeBtn.Size = New System.Drawing.Size(23, 23)
        Me.DateTimeBtn.Text = "Date/Time"
        '
        'InsertPictureBtn
        '
        Me.InsertPictureBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.InsertPictureBtn.Image = CType(resources.GetObject("InsertPictureBtn.Image"), System.Drawing.Image)
        Me.InsertPictureBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InsertPictureBtn.Name = "InsertPictureBtn"
        Me.InsertPictureBtn.Size = New System.Drawing.Size(23, 23)
        Me.InsertPictureBtn.Text = "Insert Image"
        '
        'InsertTableBtn
        '
        Me.InsertTableBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.InsertTableBtn.Image = My.Resources.Resources.table_add
        Me.InsertTableBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InsertTableBtn.Name = "InsertTableBtn"
        Me.InsertTableBtn.Size = New System.Drawing.Size(23, 23)
        Me.InsertTableBtn.Text = "Insert Table"
        '
        'btnNumberedList
        '
        Me.btnNumberedList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNumberedList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CapitalLettersToolStripMenuItem, Me.SmallLettersToolStripMenuItem, Me.CapitalRomanToolStripMenuItem, Me.SmallRomanToolStripMenuItem, Me.NoneToolStripMenuItem})
        Me.btnNumberedList.Image = CType(resources.GetObject("btnNumberedList.Image"), System.Drawing.Image)
        Me.btnNumberedList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNumberedList.Name = "btnNumberedList"
    End Sub

End Class
