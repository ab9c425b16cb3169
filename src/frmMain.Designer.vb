Partial Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim CharStyle2 As ExtendedRichTextBox.CharStyle = New ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing2 As ExtendedRichTextBox.ParaLineSpacing = New ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle2 As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle3 As ExtendedRichTextBox.CharStyle = New ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing3 As ExtendedRichTextBox.ParaLineSpacing = New ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle3 As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle4 As ExtendedRichTextBox.CharStyle = New ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing4 As ExtendedRichTextBox.ParaLineSpacing = New ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle4 As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle()
        Dim CharStyle1 As ExtendedRichTextBox.CharStyle = New ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing1 As ExtendedRichTextBox.ParaLineSpacing = New ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle1 As ExtendedRichTextBox.ParaListStyle = New ExtendedRichTextBox.ParaListStyle()
        Me.TabHome = New System.Windows.Forms.RibbonTab()
        Me.pannelclipboard = New System.Windows.Forms.RibbonPanel()
        Me.btnpaste = New System.Windows.Forms.RibbonButton()
        Me.btnpastetext = New System.Windows.Forms.RibbonButton()
        Me.RibbonSeparator1 = New System.Windows.Forms.RibbonSeparator()
        Me.btncut = New System.Windows.Forms.RibbonButton()
        Me.btncopy = New System.Windows.Forms.RibbonButton()
        Me.btnformat = New System.Windows.Forms.RibbonButton()
        Me.panelfont = New System.Windows.Forms.RibbonPanel()
        Me.RibbonItemGroup1 = New System.Windows.Forms.RibbonItemGroup()
        Me.btnbold = New System.Windows.Forms.RibbonButton()
        Me.btnitalic = New System.Windows.Forms.RibbonButton()
        Me.btnunderline = New System.Windows.Forms.RibbonButton()
        Me.btnstrike = New System.Windows.Forms.RibbonButton()
        Me.btnsubscript = New System.Windows.Forms.RibbonButton()
        Me.btnsuperscript = New System.Windows.Forms.RibbonButton()
        Me.btncase = New System.Windows.Forms.RibbonButton()
        Me.btnUppercase = New System.Windows.Forms.RibbonButton()
        Me.btnLowercase = New System.Windows.Forms.RibbonButton()
        Me.btnPropercase = New System.Windows.Forms.RibbonButton()
        Me.btnRemoveArab = New System.Windows.Forms.RibbonButton()
        Me.RibbonItemGroup3 = New System.Windows.Forms.RibbonItemGroup()
        Me.btnfontbig = New System.Windows.Forms.RibbonButton()
        Me.btnfontsmall = New System.Windows.Forms.RibbonButton()
        Me.RibbonItemGroup5 = New System.Windows.Forms.RibbonItemGroup()
        Me.cbofont = New System.Windows.Forms.RibbonComboBox()
        Me.cbofontsize = New System.Windows.Forms.RibbonComboBox()
        Me.RibbonItemGroup8 = New System.Windows.Forms.RibbonItemGroup()
        Me.ribbonParagraph = New System.Windows.Forms.RibbonPanel()
        Me.RibbonItemGroup6 = New System.Windows.Forms.RibbonItemGroup()
        Me.btnbullet = New System.Windows.Forms.RibbonButton()
        Me.btnnumbers = New System.Windows.Forms.RibbonButton()
        Me.btnindentin = New System.Windows.Forms.RibbonButton()
        Me.btnindentde = New System.Windows.Forms.RibbonButton()
        Me.RibbonItemGroup7 = New System.Windows.Forms.RibbonItemGroup()
        Me.btnalignleft = New System.Windows.Forms.RibbonButton()
        Me.btnaligncenter = New System.Windows.Forms.RibbonButton()
        Me.btnalignright = New System.Windows.Forms.RibbonButton()
        Me.btnalign = New System.Windows.Forms.RibbonButton()
        Me.btnlineSpace = New System.Windows.Forms.RibbonButton()
        Me.btnlinespace1 = New System.Windows.Forms.RibbonButton()
        Me.btnlinespace15 = New System.Windows.Forms.RibbonButton()
        Me.btnlinespace2 = New System.Windows.Forms.RibbonButton()
        Me.Panelstyles = New System.Windows.Forms.RibbonPanel()
        Me.lststyles = New System.Windows.Forms.RibbonButtonList()
        Me.Paneledit = New System.Windows.Forms.RibbonPanel()
        Me.btnfind = New System.Windows.Forms.RibbonButton()
        Me.btnreplace = New System.Windows.Forms.RibbonButton()
        Me.btngoto = New System.Windows.Forms.RibbonButton()
        Me.btnselect = New System.Windows.Forms.RibbonButton()
        Me.btnimagetool = New System.Windows.Forms.RibbonButton()
        Me.btndocinfo = New System.Windows.Forms.RibbonButton()
        Me.btnSpellCheck = New System.Windows.Forms.RibbonButton()
        Me.ribbonItemGroup4 = New System.Windows.Forms.RibbonItemGroup()
        Me.tabedit = New System.Windows.Forms.RibbonTab()
        Me.panelinsert = New System.Windows.Forms.RibbonPanel()
        Me.btnimage = New System.Windows.Forms.RibbonButton()
        Me.btntable = New System.Windows.Forms.RibbonButton()
        Me.hosttable = New System.Windows.Forms.RibbonHost()
        Me.txttablewidth = New System.Windows.Forms.RibbonTextBox()
        Me.btndate = New System.Windows.Forms.RibbonButton()
        Me.btnTemplate = New System.Windows.Forms.RibbonButton()
        Me.btnsymbols = New System.Windows.Forms.RibbonButton()
        Me.btneditsymbol = New System.Windows.Forms.RibbonButton()
        Me.btnShortCutText = New System.Windows.Forms.RibbonButton()
        Me.btnEditShortcutText = New System.Windows.Forms.RibbonButton()
        Me.panelcolor = New System.Windows.Forms.RibbonPanel()
        Me.btntxtcolour = New System.Windows.Forms.RibbonButton()
        Me.btnbackColour = New System.Windows.Forms.RibbonButton()
        Me.TabKeyboard = New System.Windows.Forms.RibbonTab()
        Me.keyboardpanel = New System.Windows.Forms.RibbonPanel()
        Me.btnurdu = New System.Windows.Forms.RibbonButton()
        Me.btnurdukeyboard = New System.Windows.Forms.RibbonButton()
        Me.btnarabic = New System.Windows.Forms.RibbonButton()
        Me.btnarabickeyboard = New System.Windows.Forms.RibbonButton()
        Me.btnPashto = New System.Windows.Forms.RibbonButton()
        Me.btnpashtokeyboard = New System.Windows.Forms.RibbonButton()
        Me.btnSindhi = New System.Windows.Forms.RibbonButton()
        Me.btnsindhikeyboard = New System.Windows.Forms.RibbonButton()
        Me.btnfarsi = New System.Windows.Forms.RibbonButton()
        Me.btnfarsikeyboard = New System.Windows.Forms.RibbonButton()
        Me.btnhindi = New System.Windows.Forms.RibbonButton()
        Me.btnuhindikeyboard = New System.Windows.Forms.RibbonButton()
        Me.btnlocal = New System.Windows.Forms.RibbonButton()
        Me.btnlocalkeyboard = New System.Windows.Forms.RibbonButton()
        Me.panellangoptions = New System.Windows.Forms.RibbonPanel()
        Me.hostlangswitcher = New System.Windows.Forms.RibbonHost()
        Me.btnlangswitch = New System.Windows.Forms.RibbonButton()
        Me.panellangmisc = New System.Windows.Forms.RibbonPanel()
        Me.chboxdetectlangchange = New System.Windows.Forms.RibbonCheckBox()
        Me.taboptions = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel2 = New System.Windows.Forms.RibbonPanel()
        Me.btnrighttoleft = New System.Windows.Forms.RibbonButton()
        Me.panelAutoscroll = New System.Windows.Forms.RibbonPanel()
        Me.cboAutoScroll = New System.Windows.Forms.RibbonComboBox()
        Me.btnautoscroll = New System.Windows.Forms.RibbonButton()
        Me.panelDict = New System.Windows.Forms.RibbonPanel()
        Me.btnclipboarddict = New System.Windows.Forms.RibbonButton()
        Me.btnmouseclickdict = New System.Windows.Forms.RibbonButton()
        Me.panelspell = New System.Windows.Forms.RibbonPanel()
        Me.btnurduspell = New System.Windows.Forms.RibbonButton()
        Me.pamelautocomplete = New System.Windows.Forms.RibbonPanel()
        Me.btnautocomplete = New System.Windows.Forms.RibbonButton()
        Me.btnNewwords = New System.Windows.Forms.RibbonButton()
        Me.ntmAutoCompleFont = New System.Windows.Forms.RibbonButton()
        Me.panelmisc = New System.Windows.Forms.RibbonPanel()
        Me.btnstartup = New System.Windows.Forms.RibbonButton()
        Me.btndesktopshortcut = New System.Windows.Forms.RibbonButton()
        Me.btnfileassociation = New System.Windows.Forms.RibbonButton()
        Me.btnTextassociation = New System.Windows.Forms.RibbonButton()
        Me.btnRTFassociation = New System.Windows.Forms.RibbonButton()
        Me.tabaddons = New System.Windows.Forms.RibbonTab()
        Me.panelModes = New System.Windows.Forms.RibbonPanel()
        Me.btnNightMode = New System.Windows.Forms.RibbonButton()
        Me.btnreadingmde = New System.Windows.Forms.RibbonButton()
        Me.btntexttranslation = New System.Windows.Forms.RibbonButton()
        Me.btnImageTyping = New System.Windows.Forms.RibbonButton()
        Me.panelrss = New System.Windows.Forms.RibbonPanel()
        Me.btnrss = New System.Windows.Forms.RibbonButton()
        Me.btnRssNews = New System.Windows.Forms.RibbonButton()
        Me.panelReadeng = New System.Windows.Forms.RibbonPanel()
        Me.btnReadEng = New System.Windows.Forms.RibbonButton()
        Me.btnreadselected = New System.Windows.Forms.RibbonButton()
        Me.btnengplay = New System.Windows.Forms.RibbonButton()
        Me.btnengpause = New System.Windows.Forms.RibbonButton()
        Me.btnengstop = New System.Windows.Forms.RibbonButton()
        Me.paneltypingspeedtest = New System.Windows.Forms.RibbonPanel()
        Me.cbotypingtest = New System.Windows.Forms.RibbonComboBox()
        Me.btnstarttypingtest = New System.Windows.Forms.RibbonButton()
        Me.panelMisc2 = New System.Windows.Forms.RibbonPanel()
        Me.btnexplorer = New System.Windows.Forms.RibbonButton()
        Me.btnbasket = New System.Windows.Forms.RibbonButton()
        Me.btndict = New System.Windows.Forms.RibbonButton()
        Me.btntypinggame = New System.Windows.Forms.RibbonButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.MoveBottomBtn = New System.Windows.Forms.ToolStripButton()
        Me.MoveDownBtn = New System.Windows.Forms.ToolStripButton()
        Me.MoveUpBtn = New System.Windows.Forms.ToolStripButton()
        Me.MoveTopBtn = New System.Windows.Forms.ToolStripButton()
        Me.RemeainingTimeLable = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LinesStatusBarItem = New System.Windows.Forms.ToolStripDropDownButton()
        Me.GoToLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.LanguageStatusbarItem = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ArabicStatusBarItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrduStatusBarItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PashtoStatusBarItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SindhiStatusBarItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersianStatusBarItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HindiStatusBarItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishStatusBarItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChractersLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.FATabS = New FarsiLibrary.Win.FATabStrip()
        Me.TabCMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.testItem = New FarsiLibrary.Win.FATabStripItem()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Keep1 = New ExtendedRichTextBox()
        Me.rtbtemp = New ExtendedRichTextBox()
        Me.rtbstyles = New ExtendedRichTextBox()
        Me.RichTextBox1 = New ExtendedRichTextBox()
        Me.crobPictureBox = New System.Windows.Forms.PictureBox()
        Me.MenuToolStrip = New System.Windows.Forms.ToolStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenNewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.PageSetupMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BoldMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalicMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnderlineMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrikethroughMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormalMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.BuletsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.JustifyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightlMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LeftMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BigMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmallMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperscriptMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubscriptMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FindAndReplaceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncreaseIndentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DecreaseIndentMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimeDateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightToLeftToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShortCutTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.StylesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkThemeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office2007ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Office2003BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OfficeXPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OfficeClassicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisualStudio2010ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoominMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomOutMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultZoomMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArabicMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArabicLanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.UrduMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UrduLanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SindhiMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SindhiLanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PashtoMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PashtoLanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.PersianMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PersianLanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.HindiMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HindiLanguageMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnglishMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageSwitcherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Langswitchercbo = New System.Windows.Forms.ToolStripComboBox()
        Me.SwitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutocompleteMenu1 = New AutocompleteMenuNS.AutocompleteMenu()
        Me.tmrWait = New System.Windows.Forms.Timer(Me.components)
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ctxTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSTranslationImage = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ZoomInToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSCBTranslationImage = New System.Windows.Forms.ToolStripComboBox()
        Me.ScrollDownToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScrollUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon2 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrscroll = New System.Windows.Forms.Timer(Me.components)
        Me.RibbonItemGroup2 = New System.Windows.Forms.RibbonItemGroup()
        Me.btntxtbackcolor = New System.Windows.Forms.RibbonButton()
        Me.btntextcolor = New System.Windows.Forms.RibbonButton()
        Me.RibbonPanel4 = New System.Windows.Forms.RibbonPanel()
        Me.CMSimagetool = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.cborss = New System.Windows.Forms.RibbonComboBox()
        Me.Ribbon1 = New System.Windows.Forms.Ribbon()
        Me.menunew = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.menuopen = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.menuopenmulti = New System.Windows.Forms.RibbonDescriptionMenuItem()
        Me.menusave = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.menusaveas = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.menubtnprint1 = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.menubtnprint = New System.Windows.Forms.RibbonDescriptionMenuItem()
        Me.menubtnprintpreview = New System.Windows.Forms.RibbonDescriptionMenuItem()
        Me.rtbprintsetiings = New System.Windows.Forms.RibbonDescriptionMenuItem()
        Me.menuclose = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.menuexit = New System.Windows.Forms.RibbonOrbMenuItem()
        Me.btnexit = New System.Windows.Forms.RibbonOrbOptionButton()
        Me.btnShortcutEditor = New System.Windows.Forms.RibbonOrbOptionButton()
        Me.btnNew = New System.Windows.Forms.RibbonButton()
        Me.btnSave = New System.Windows.Forms.RibbonButton()
        Me.btnundo = New System.Windows.Forms.RibbonButton()
        Me.btnredo = New System.Windows.Forms.RibbonButton()
        Me.btnprint = New System.Windows.Forms.RibbonButton()
        Me.btnopen = New System.Windows.Forms.RibbonButton()
        Me.btnzoomdefault = New System.Windows.Forms.RibbonButton()
        Me.btnzoomin = New System.Windows.Forms.RibbonButton()
        Me.btnzoomout = New System.Windows.Forms.RibbonButton()
        Me.btnCloseTop = New System.Windows.Forms.RibbonButton()
        Me.TabTheme = New System.Windows.Forms.RibbonTab()
        Me.panelthemes = New System.Windows.Forms.RibbonPanel()
        Me.btnBlue = New System.Windows.Forms.RibbonButton()
        Me.btnSilverBlack = New System.Windows.Forms.RibbonButton()
        Me.TabHelp = New System.Windows.Forms.RibbonTab()
        Me.RibbonPanel1 = New System.Windows.Forms.RibbonPanel()
        Me.btnAboutMe = New System.Windows.Forms.RibbonButton()
        Me.btnHomePage = New System.Windows.Forms.RibbonButton()
        Me.tbnmultiopen = New System.Windows.Forms.RibbonDescriptionMenuItem()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.EeditorCMS = New MyMenu()
        Me.SpellCheckMenuitem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyCMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutCMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteCMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteCMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllCMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectedTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumbersToWordsCMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.CTtextcolor = New Abjad.WordEditor.ColorTable()
        Me.CTbackcolor = New Abjad.WordEditor.ColorTable()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.FATabS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FATabS.SuspendLayout()
        Me.TabCMS.SuspendLayout()
        Me.testItem.SuspendLayout()
        CType(Me.crobPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuToolStrip.SuspendLayout()
        Me.ctxTray.SuspendLayout()
        Me.CMSTranslationImage.SuspendLayout()
        Me.CMSimagetool.SuspendLayout()
        Me.EeditorCMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabHome
        '
        Me.TabHome.Panels.Add(Me.pannelclipboard)
        Me.TabHome.Panels.Add(Me.panelfont)
        Me.TabHome.Panels.Add(Me.ribbonParagraph)
        Me.TabHome.Panels.Add(Me.Panelstyles)
        Me.TabHome.Panels.Add(Me.Paneledit)
        Me.TabHome.Text = "Home"
        '
        'pannelclipboard
        '
        Me.pannelclipboard.Items.Add(Me.btnpaste)
        Me.pannelclipboard.Items.Add(Me.RibbonSeparator1)
        Me.pannelclipboard.Items.Add(Me.btncut)
        Me.pannelclipboard.Items.Add(Me.btncopy)
        Me.pannelclipboard.Items.Add(Me.btnformat)
        Me.pannelclipboard.Text = "Clipboard"
        '
        'btnpaste
        '
        Me.btnpaste.AltKey = ""
        Me.btnpaste.DropDownItems.Add(Me.btnpastetext)
        Me.btnpaste.Image = My.Resources.Resources.paste32
        Me.btnpaste.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnpaste.SmallImage = My.Resources.Resources.paste16
        Me.btnpaste.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnpaste.Text = "Paste"
        Me.btnpaste.ToolTip = "Paste the content of clipboard"
        Me.btnpaste.ToolTipTitle = "Paste (Ctrl+V)"
        '
        'btnpastetext
        '
        Me.btnpastetext.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnpastetext.Image = CType(resources.GetObject("btnpastetext.Image"), System.Drawing.Image)
        Me.btnpastetext.SmallImage = CType(resources.GetObject("btnpastetext.SmallImage"), System.Drawing.Image)
        Me.btnpastetext.Text = "Paste Text"
        '
        'btncut
        '
        Me.btncut.Image = CType(resources.GetObject("btncut.Image"), System.Drawing.Image)
        Me.btncut.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btncut.SmallImage = My.Resources.Resources.cut16
        Me.btncut.Text = "Cut"
        '
        'btncopy
        '
        Me.btncopy.Image = CType(resources.GetObject("btncopy.Image"), System.Drawing.Image)
        Me.btncopy.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btncopy.SmallImage = My.Resources.Resources.copy16
        Me.btncopy.Text = "Copy"
        '
        'btnformat
        '
        Me.btnformat.Image = CType(resources.GetObject("btnformat.Image"), System.Drawing.Image)
        Me.btnformat.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnformat.SmallImage = My.Resources.Resources.copyformat16
        Me.btnformat.Text = "Format Painter"
        '
        'panelfont
        '
        Me.panelfont.FlowsTo = System.Windows.Forms.RibbonPanelFlowDirection.Right
        Me.panelfont.Items.Add(Me.RibbonItemGroup1)
        Me.panelfont.Items.Add(Me.RibbonItemGroup3)
        Me.panelfont.Items.Add(Me.RibbonItemGroup5)
        Me.panelfont.Items.Add(Me.RibbonItemGroup8)
        Me.panelfont.Text = "Font"
        '
        'RibbonItemGroup1
        '
        Me.RibbonItemGroup1.Items.Add(Me.btnbold)
        Me.RibbonItemGroup1.Items.Add(Me.btnitalic)
        Me.RibbonItemGroup1.Items.Add(Me.btnunderline)
        Me.RibbonItemGroup1.Items.Add(Me.btnstrike)
        Me.RibbonItemGroup1.Items.Add(Me.btnsubscript)
        Me.RibbonItemGroup1.Items.Add(Me.btnsuperscript)
        Me.RibbonItemGroup1.Items.Add(Me.btncase)
        Me.RibbonItemGroup1.Text = "RibbonItemGroup1"
        '
        'btnbold
        '
        Me.btnbold.Image = CType(resources.GetObject("btnbold.Image"), System.Drawing.Image)
        Me.btnbold.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnbold.SmallImage = My.Resources.Resources.bold16
        Me.btnbold.Text = "RibbonButton1"
        '
        'btnitalic
        '
        Me.btnitalic.Image = CType(resources.GetObject("btnitalic.Image"), System.Drawing.Image)
        Me.btnitalic.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnitalic.SmallImage = My.Resources.Resources.italic16
        Me.btnitalic.Text = "RibbonButton2"
        '
        'btnunderline
        '
        Me.btnunderline.Image = CType(resources.GetObject("btnunderline.Image"), System.Drawing.Image)
        Me.btnunderline.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnunderline.SmallImage = My.Resources.Resources.underline16
        Me.btnunderline.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnunderline.Text = "RibbonButton3"
        '
        'btnstrike
        '
        Me.btnstrike.Image = CType(resources.GetObject("btnstrike.Image"), System.Drawing.Image)
        Me.btnstrike.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnstrike.SmallImage = My.Resources.Resources.strikethru16
        Me.btnstrike.Text = "RibbonButton4"
        '
        'btnsubscript
        '
        Me.btnsubscript.Image = CType(resources.GetObject("btnsubscript.Image"), System.Drawing.Image)
        Me.btnsubscript.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnsubscript.SmallImage = My.Resources.Resources.subindex16
        Me.btnsubscript.Text = "RibbonButton5"
        '
        'btnsuperscript
        '
        Me.btnsuperscript.Image = CType(resources.GetObject("btnsuperscript.Image"), System.Drawing.Image)
        Me.btnsuperscript.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnsuperscript.SmallImage = My.Resources.Resources.superindex16
        Me.btnsuperscript.Text = "RibbonButton6"
        '
        'btncase
        '
        Me.btncase.DropDownItems.Add(Me.btnUppercase)
        Me.btncase.DropDownItems.Add(Me.btnLowercase)
        Me.btncase.DropDownItems.Add(Me.btnPropercase)
        Me.btncase.DropDownItems.Add(Me.btnRemoveArab)
        Me.btncase.Image = My.Resources.Resources.book_open
        Me.btncase.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btncase.SmallImage = My.Resources.Resources.casing16
        Me.btncase.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.btncase.Text = "RibbonButton7"
        '
        'btnUppercase
        '
        Me.btnUppercase.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnUppercase.Image = CType(resources.GetObject("btnUppercase.Image"), System.Drawing.Image)
        Me.btnUppercase.SmallImage = CType(resources.GetObject("btnUppercase.SmallImage"), System.Drawing.Image)
        Me.btnUppercase.Text = "Uppercase"
        '
        'btnLowercase
        '
        Me.btnLowercase.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnLowercase.Image = CType(resources.GetObject("btnLowercase.Image"), System.Drawing.Image)
        Me.btnLowercase.SmallImage = CType(resources.GetObject("btnLowercase.SmallImage"), System.Drawing.Image)
        Me.btnLowercase.Text = "Lowercase"
        '
        'btnPropercase
        '
        Me.btnPropercase.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnPropercase.Image = CType(resources.GetObject("btnPropercase.Image"), System.Drawing.Image)
        Me.btnPropercase.SmallImage = CType(resources.GetObject("btnPropercase.SmallImage"), System.Drawing.Image)
        Me.btnPropercase.Text = "Propercase"
        '
        'btnRemoveArab
        '
        Me.btnRemoveArab.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnRemoveArab.Image = CType(resources.GetObject("btnRemoveArab.Image"), System.Drawing.Image)
        Me.btnRemoveArab.SmallImage = CType(resources.GetObject("btnRemoveArab.SmallImage"), System.Drawing.Image)
        Me.btnRemoveArab.Text = "Remove Arab"
        '
        'RibbonItemGroup3
        '
        Me.RibbonItemGroup3.Items.Add(Me.btnfontbig)
        Me.RibbonItemGroup3.Items.Add(Me.btnfontsmall)
        Me.RibbonItemGroup3.Text = "RibbonItemGroup3"
        '
        'btnfontbig
        '
        Me.btnfontbig.Image = My.Resources.Resources.fontsizeincrease16
        Me.btnfontbig.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnfontbig.SmallImage = My.Resources.Resources.fontsizeincrease16
        Me.btnfontbig.Text = "RibbonButton10"
        '
        'btnfontsmall
        '
        Me.btnfontsmall.Image = CType(resources.GetObject("btnfontsmall.Image"), System.Drawing.Image)
        Me.btnfontsmall.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnfontsmall.SmallImage = My.Resources.Resources.fontsizedecrease16
        Me.btnfontsmall.Text = "RibbonButton11"
        '
        'RibbonItemGroup5
        '
        Me.RibbonItemGroup5.Items.Add(Me.cbofont)
        Me.RibbonItemGroup5.Items.Add(Me.cbofontsize)
        Me.RibbonItemGroup5.Text = "RibbonItemGroup5"
        '
        'cbofont
        '
        Me.cbofont.DropDownMaxHeight = 250
        Me.cbofont.DropDownResizable = True
        Me.cbofont.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.cbofont.Text = "RibbonComboBox1"
        Me.cbofont.TextBoxText = ""
        Me.cbofont.TextBoxWidth = 140
        '
        'cbofontsize
        '
        Me.cbofontsize.DropDownMaxHeight = 250
        Me.cbofontsize.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.cbofontsize.Text = "RibbonComboBox2"
        Me.cbofontsize.TextBoxText = ""
        Me.cbofontsize.TextBoxWidth = 50
        '
        'RibbonItemGroup8
        '
        Me.RibbonItemGroup8.Text = "RibbonItemGroup8"
        '
        'ribbonParagraph
        '
        Me.ribbonParagraph.FlowsTo = System.Windows.Forms.RibbonPanelFlowDirection.Right
        Me.ribbonParagraph.Items.Add(Me.RibbonItemGroup6)
        Me.ribbonParagraph.Items.Add(Me.RibbonItemGroup7)
        Me.ribbonParagraph.Text = "Paragraph"
        '
        'RibbonItemGroup6
        '
        Me.RibbonItemGroup6.Items.Add(Me.btnbullet)
        Me.RibbonItemGroup6.Items.Add(Me.btnnumbers)
        Me.RibbonItemGroup6.Items.Add(Me.btnindentin)
        Me.RibbonItemGroup6.Items.Add(Me.btnindentde)
        Me.RibbonItemGroup6.Text = "RibbonItemGroup6"
        '
        'btnbullet
        '
        Me.btnbullet.Image = CType(resources.GetObject("btnbullet.Image"), System.Drawing.Image)
        Me.btnbullet.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnbullet.SmallImage = My.Resources.Resources.text_list_bullets
        Me.btnbullet.Text = "Insert Bullets"
        '
        'btnnumbers
        '
        Me.btnnumbers.Image = CType(resources.GetObject("btnnumbers.Image"), System.Drawing.Image)
        Me.btnnumbers.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnnumbers.SmallImage = My.Resources.Resources.orderedlist16
        Me.btnnumbers.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.btnnumbers.Text = ""
        '
        'btnindentin
        '
        Me.btnindentin.Image = CType(resources.GetObject("btnindentin.Image"), System.Drawing.Image)
        Me.btnindentin.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnindentin.SmallImage = My.Resources.Resources.indentincrease16
        Me.btnindentin.Text = "RibbonButton3"
        '
        'btnindentde
        '
        Me.btnindentde.Image = CType(resources.GetObject("btnindentde.Image"), System.Drawing.Image)
        Me.btnindentde.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnindentde.SmallImage = My.Resources.Resources.indentdecrease16
        Me.btnindentde.Text = "RibbonButton4"
        '
        'RibbonItemGroup7
        '
        Me.RibbonItemGroup7.Items.Add(Me.btnalignleft)
        Me.RibbonItemGroup7.Items.Add(Me.btnaligncenter)
        Me.RibbonItemGroup7.Items.Add(Me.btnalignright)
        Me.RibbonItemGroup7.Items.Add(Me.btnalign)
        Me.RibbonItemGroup7.Items.Add(Me.btnlineSpace)
        Me.RibbonItemGroup7.Text = "RibbonItemGroup7"
        '
        'btnalignleft
        '
        Me.btnalignleft.Image = CType(resources.GetObject("btnalignleft.Image"), System.Drawing.Image)
        Me.btnalignleft.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnalignleft.SmallImage = My.Resources.Resources.text_align_left
        Me.btnalignleft.Text = "RibbonButton6"
        '
        'btnaligncenter
        '
        Me.btnaligncenter.Image = My.Resources.Resources.text_align_center
        Me.btnaligncenter.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnaligncenter.SmallImage = My.Resources.Resources.text_align_center
        Me.btnaligncenter.Text = "RibbonButton7"
        '
        'btnalignright
        '
        Me.btnalignright.Image = CType(resources.GetObject("btnalignright.Image"), System.Drawing.Image)
        Me.btnalignright.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnalignright.SmallImage = My.Resources.Resources.text_align_right
        Me.btnalignright.Text = "RibbonButton8"
        '
        'btnalign
        '
        Me.btnalign.Image = CType(resources.GetObject("btnalign.Image"), System.Drawing.Image)
        Me.btnalign.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnalign.SmallImage = My.Resources.Resources.text_align_justify
        Me.btnalign.Text = "RibbonButton9"
        '
        'btnlineSpace
        '
        Me.btnlineSpace.DropDownItems.Add(Me.btnlinespace1)
        Me.btnlineSpace.DropDownItems.Add(Me.btnlinespace15)
        Me.btnlineSpace.DropDownItems.Add(Me.btnlinespace2)
        Me.btnlineSpace.Image = CType(resources.GetObject("btnlineSpace.Image"), System.Drawing.Image)
        Me.btnlineSpace.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnlineSpace.SmallImage = My.Resources.Resources.paragraphspacing16
        Me.btnlineSpace.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnlineSpace.Text = "Line Space"
        Me.btnlineSpace.ToolTip = ""
        '
        'btnlinespace1
        '
        Me.btnlinespace1.Checked = True
        Me.btnlinespace1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnlinespace1.Image = CType(resources.GetObject("btnlinespace1.Image"), System.Drawing.Image)
        Me.btnlinespace1.SmallImage = CType(resources.GetObject("btnlinespace1.SmallImage"), System.Drawing.Image)
        Me.btnlinespace1.Text = "1"
        '
        'btnlinespace15
        '
        Me.btnlinespace15.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnlinespace15.Image = CType(resources.GetObject("btnlinespace15.Image"), System.Drawing.Image)
        Me.btnlinespace15.SmallImage = CType(resources.GetObject("btnlinespace15.SmallImage"), System.Drawing.Image)
        Me.btnlinespace15.Text = "1.5"
        '
        'btnlinespace2
        '
        Me.btnlinespace2.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnlinespace2.Image = CType(resources.GetObject("btnlinespace2.Image"), System.Drawing.Image)
        Me.btnlinespace2.SmallImage = CType(resources.GetObject("btnlinespace2.SmallImage"), System.Drawing.Image)
        Me.btnlinespace2.Text = "2.0"
        '
        'Panelstyles
        '
        Me.Panelstyles.Items.Add(Me.lststyles)
        Me.Panelstyles.Text = "Styles"
        '
        'lststyles
        '
        Me.lststyles.ButtonsSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.lststyles.FlowToBottom = False
        Me.lststyles.ItemsSizeInDropwDownMode = New System.Drawing.Size(5, 5)
        Me.lststyles.ItemsWideInLargeMode = 2
        Me.lststyles.ItemsWideInMediumMode = 1
        Me.lststyles.Text = ""
        '
        'Paneledit
        '
        Me.Paneledit.Items.Add(Me.btnfind)
        Me.Paneledit.Items.Add(Me.btnreplace)
        Me.Paneledit.Items.Add(Me.btngoto)
        Me.Paneledit.Items.Add(Me.btnselect)
        Me.Paneledit.Items.Add(Me.btnimagetool)
        Me.Paneledit.Items.Add(Me.btndocinfo)
        Me.Paneledit.Items.Add(Me.btnSpellCheck)
        Me.Paneledit.Text = "Editing"
        '
        'btnfind
        '
        Me.btnfind.Image = My.Resources.Resources.find32
        Me.btnfind.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnfind.SmallImage = My.Resources.Resources.find
        Me.btnfind.Text = "Find"
        '
        'btnreplace
        '
        Me.btnreplace.Image = My.Resources.Resources.replace16
        Me.btnreplace.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnreplace.SmallImage = My.Resources.Resources.replace16
        Me.btnreplace.Text = "Replace"
        '
        'btngoto
        '
        Me.btngoto.Image = CType(resources.GetObject("btngoto.Image"), System.Drawing.Image)
        Me.btngoto.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btngoto.SmallImage = My.Resources.Resources.goto16
        Me.btngoto.Text = "Go To"
        '
        'btnselect
        '
        Me.btnselect.Image = CType(resources.GetObject("btnselect.Image"), System.Drawing.Image)
        Me.btnselect.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnselect.SmallImage = My.Resources.Resources.select16
        Me.btnselect.Text = "Select"
        '
        'btnimagetool
        '
        Me.btnimagetool.Image = CType(resources.GetObject("btnimagetool.Image"), System.Drawing.Image)
        Me.btnimagetool.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnimagetool.SmallImage = My.Resources.Resources.image_edit
        Me.btnimagetool.Text = "RibbonButton1"
        '
        'btndocinfo
        '
        Me.btndocinfo.Image = CType(resources.GetObject("btndocinfo.Image"), System.Drawing.Image)
        Me.btndocinfo.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btndocinfo.SmallImage = My.Resources.Resources.help
        Me.btndocinfo.Text = "Info"
        '
        'btnSpellCheck
        '
        Me.btnSpellCheck.Image = CType(resources.GetObject("btnSpellCheck.Image"), System.Drawing.Image)
        Me.btnSpellCheck.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnSpellCheck.SmallImage = My.Resources.Resources.spellcheck
        Me.btnSpellCheck.Text = "RibbonButton1"
        '
        'ribbonItemGroup4
        '
        Me.ribbonItemGroup4.Text = "ribbonItemGroup4"
        '
        'tabedit
        '
        Me.tabedit.Panels.Add(Me.panelinsert)
        Me.tabedit.Panels.Add(Me.panelcolor)
        Me.tabedit.Text = "Edit"
        '
        'panelinsert
        '
        Me.panelinsert.Items.Add(Me.btnimage)
        Me.panelinsert.Items.Add(Me.btntable)
        Me.panelinsert.Items.Add(Me.btndate)
        Me.panelinsert.Items.Add(Me.btnTemplate)
        Me.panelinsert.Items.Add(Me.btnsymbols)
        Me.panelinsert.Items.Add(Me.btnShortCutText)
        Me.panelinsert.Text = "Insert"
        '
        'btnimage
        '
        Me.btnimage.Image = My.Resources.Resources.the_pictures_icon
        Me.btnimage.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnimage.SmallImage = My.Resources.Resources.image
        Me.btnimage.Text = "Image"
        '
        'btntable
        '
        Me.btntable.DropDownItems.Add(Me.hosttable)
        Me.btntable.DropDownItems.Add(Me.txttablewidth)
        Me.btntable.Image = My.Resources.Resources.table_edit
        Me.btntable.SmallImage = My.Resources.Resources.table_add
        Me.btntable.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btntable.Text = "Table"
        '
        'hosttable
        '
        Me.hosttable.HostedControl = Nothing
        Me.hosttable.Text = "RibbonHost1"
        '
        'txttablewidth
        '
        Me.txttablewidth.Text = "Width Default 600"
        Me.txttablewidth.TextBoxText = "Width"
        Me.txttablewidth.TextBoxWidth = 150
        '
        'btndate
        '
        Me.btndate.Image = My.Resources.Resources.stock_calendar_and_tasks
        Me.btndate.SmallImage = My.Resources.Resources._date
        Me.btndate.Text = "Time"
        '
        'btnTemplate
        '
        Me.btnTemplate.Image = My.Resources.Resources.Places_folder_templates_icon1
        Me.btnTemplate.SmallImage = My.Resources.Resources.Places_folder_templates_icon
        Me.btnTemplate.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.btnTemplate.Text = "Template"
        '
        'btnsymbols
        '
        Me.btnsymbols.DropDownItems.Add(Me.btneditsymbol)
        Me.btnsymbols.Image = My.Resources.Resources.pi_math_icon
        Me.btnsymbols.MaximumSize = New System.Drawing.Size(0, 220)
        Me.btnsymbols.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnsymbols.SmallImage = My.Resources.Resources.pi_math_icon_16
        Me.btnsymbols.Style = System.Windows.Forms.RibbonButtonStyle.DropDown
        Me.btnsymbols.Text = "Symbols"
        '
        'btneditsymbol
        '
        Me.btneditsymbol.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btneditsymbol.Image = CType(resources.GetObject("btneditsymbol.Image"), System.Drawing.Image)
        Me.btneditsymbol.SmallImage = CType(resources.GetObject("btneditsymbol.SmallImage"), System.Drawing.Image)
        Me.btneditsymbol.Text = "Edit Collection"
        '
        'btnShortCutText
        '
        Me.btnShortCutText.DropDownItems.Add(Me.btnEditShortcutText)
        Me.btnShortCutText.Image = My.Resources.Resources._1372414291_Gnome_Preferences_Desktop_Keyboard_Shortcuts_64
        Me.btnShortCutText.SmallImage = My.Resources.Resources.arrow_in
        Me.btnShortCutText.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnShortCutText.Text = "Short Cut Text"
        '
        'btnEditShortcutText
        '
        Me.btnEditShortcutText.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnEditShortcutText.Image = CType(resources.GetObject("btnEditShortcutText.Image"), System.Drawing.Image)
        Me.btnEditShortcutText.SmallImage = CType(resources.GetObject("btnEditShortcutText.SmallImage"), System.Drawing.Image)
        Me.btnEditShortcutText.Text = "Edit Rules"
        '
        'panelcolor
        '
        Me.panelcolor.Items.Add(Me.btntxtcolour)
        Me.panelcolor.Items.Add(Me.btnbackColour)
        Me.panelcolor.Text = "Colour"
        '
        'btntxtcolour
        '
        Me.btntxtcolour.Image = CType(resources.GetObject("btntxtcolour.Image"), System.Drawing.Image)
        Me.btntxtcolour.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btntxtcolour.SmallImage = My.Resources.Resources.themefont
        Me.btntxtcolour.Text = "Change Text Colour"
        '
        'btnbackColour
        '
        Me.btnbackColour.DropDownResizable = True
        Me.btnbackColour.Image = CType(resources.GetObject("btnbackColour.Image"), System.Drawing.Image)
        Me.btnbackColour.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnbackColour.SmallImage = My.Resources.Resources.fontcolor16
        Me.btnbackColour.Text = "Change Back Colour"
        '
        'TabKeyboard
        '
        Me.TabKeyboard.Panels.Add(Me.keyboardpanel)
        Me.TabKeyboard.Panels.Add(Me.panellangoptions)
        Me.TabKeyboard.Panels.Add(Me.panellangmisc)
        Me.TabKeyboard.Text = "Language"
        '
        'keyboardpanel
        '
        Me.keyboardpanel.Items.Add(Me.btnurdu)
        Me.keyboardpanel.Items.Add(Me.btnarabic)
        Me.keyboardpanel.Items.Add(Me.btnPashto)
        Me.keyboardpanel.Items.Add(Me.btnSindhi)
        Me.keyboardpanel.Items.Add(Me.btnfarsi)
        Me.keyboardpanel.Items.Add(Me.btnhindi)
        Me.keyboardpanel.Items.Add(Me.btnlocal)
        Me.keyboardpanel.Text = "Select Language"
        '
        'btnurdu
        '
        Me.btnurdu.Checked = True
        Me.btnurdu.DropDownItems.Add(Me.btnurdukeyboard)
        Me.btnurdu.Image = My.Resources.Resources.Pakistan32
        Me.btnurdu.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnurdu.SmallImage = CType(resources.GetObject("btnurdu.SmallImage"), System.Drawing.Image)
        Me.btnurdu.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnurdu.Text = "Urdu"
        '
        'btnurdukeyboard
        '
        Me.btnurdukeyboard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnurdukeyboard.Image = CType(resources.GetObject("btnurdukeyboard.Image"), System.Drawing.Image)
        Me.btnurdukeyboard.SmallImage = CType(resources.GetObject("btnurdukeyboard.SmallImage"), System.Drawing.Image)
        Me.btnurdukeyboard.Text = "Keyboard"
        '
        'btnarabic
        '
        Me.btnarabic.DropDownItems.Add(Me.btnarabickeyboard)
        Me.btnarabic.Image = My.Resources.Resources.Saudi32
        Me.btnarabic.SmallImage = My.Resources.Resources.sa
        Me.btnarabic.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnarabic.Text = "Arabic"
        '
        'btnarabickeyboard
        '
        Me.btnarabickeyboard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnarabickeyboard.Image = CType(resources.GetObject("btnarabickeyboard.Image"), System.Drawing.Image)
        Me.btnarabickeyboard.SmallImage = CType(resources.GetObject("btnarabickeyboard.SmallImage"), System.Drawing.Image)
        Me.btnarabickeyboard.Text = "Keyboard"
        '
        'btnPashto
        '
        Me.btnPashto.DropDownItems.Add(Me.btnpashtokeyboard)
        Me.btnPashto.Image = My.Resources.Resources.Pakistan32
        Me.btnPashto.SmallImage = My.Resources.Resources.pk
        Me.btnPashto.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnPashto.Text = "Pashto"
        '
        'btnpashtokeyboard
        '
        Me.btnpashtokeyboard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnpashtokeyboard.Image = CType(resources.GetObject("btnpashtokeyboard.Image"), System.Drawing.Image)
        Me.btnpashtokeyboard.SmallImage = CType(resources.GetObject("btnpashtokeyboard.SmallImage"), System.Drawing.Image)
        Me.btnpashtokeyboard.Text = "Keyboard"
        '
        'btnSindhi
        '
        Me.btnSindhi.DropDownItems.Add(Me.btnsindhikeyboard)
        Me.btnSindhi.Image = My.Resources.Resources.Pakistan32
        Me.btnSindhi.SmallImage = My.Resources.Resources.pk
        Me.btnSindhi.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnSindhi.Text = "Sindhi"
        '
        'btnsindhikeyboard
        '
        Me.btnsindhikeyboard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnsindhikeyboard.Image = CType(resources.GetObject("btnsindhikeyboard.Image"), System.Drawing.Image)
        Me.btnsindhikeyboard.SmallImage = CType(resources.GetObject("btnsindhikeyboard.SmallImage"), System.Drawing.Image)
        Me.btnsindhikeyboard.Text = "Keyboard"
        '
        'btnfarsi
        '
        Me.btnfarsi.DropDownItems.Add(Me.btnfarsikeyboard)
        Me.btnfarsi.Image = My.Resources.Resources.Iran32
        Me.btnfarsi.SmallImage = My.Resources.Resources.ir
        Me.btnfarsi.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnfarsi.Text = "Persian"
        '
        'btnfarsikeyboard
        '
        Me.btnfarsikeyboard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnfarsikeyboard.Image = CType(resources.GetObject("btnfarsikeyboard.Image"), System.Drawing.Image)
        Me.btnfarsikeyboard.SmallImage = CType(resources.GetObject("btnfarsikeyboard.SmallImage"), System.Drawing.Image)
        Me.btnfarsikeyboard.Text = "Keyboard"
        '
        'btnhindi
        '
        Me.btnhindi.DropDownItems.Add(Me.btnuhindikeyboard)
        Me.btnhindi.Image = My.Resources.Resources.IndiaIcon32
        Me.btnhindi.SmallImage = My.Resources.Resources.india
        Me.btnhindi.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnhindi.Text = "Hindi"
        '
        'btnuhindikeyboard
        '
        Me.btnuhindikeyboard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnuhindikeyboard.Image = CType(resources.GetObject("btnuhindikeyboard.Image"), System.Drawing.Image)
        Me.btnuhindikeyboard.SmallImage = CType(resources.GetObject("btnuhindikeyboard.SmallImage"), System.Drawing.Image)
        Me.btnuhindikeyboard.Text = "Keyboard"
        '
        'btnlocal
        '
        Me.btnlocal.DropDownItems.Add(Me.btnlocalkeyboard)
        Me.btnlocal.Image = My.Resources.Resources.America32
        Me.btnlocal.SmallImage = My.Resources.Resources.Americ16
        Me.btnlocal.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnlocal.Text = "English/Local"
        '
        'btnlocalkeyboard
        '
        Me.btnlocalkeyboard.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnlocalkeyboard.Image = CType(resources.GetObject("btnlocalkeyboard.Image"), System.Drawing.Image)
        Me.btnlocalkeyboard.SmallImage = CType(resources.GetObject("btnlocalkeyboard.SmallImage"), System.Drawing.Image)
        Me.btnlocalkeyboard.Text = "Keyboard"
        '
        'panellangoptions
        '
        Me.panellangoptions.Items.Add(Me.hostlangswitcher)
        Me.panellangoptions.Items.Add(Me.btnlangswitch)
        Me.panellangoptions.Text = "Language Switcher"
        '
        'hostlangswitcher
        '
        Me.hostlangswitcher.HostedControl = Nothing
        '
        'btnlangswitch
        '
        Me.btnlangswitch.Image = CType(resources.GetObject("btnlangswitch.Image"), System.Drawing.Image)
        Me.btnlangswitch.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnlangswitch.SmallImage = My.Resources.Resources.goto16
        Me.btnlangswitch.Text = "Switch"
        '
        'panellangmisc
        '
        Me.panellangmisc.Items.Add(Me.chboxdetectlangchange)
        Me.panellangmisc.Text = "Misc"
        '
        'chboxdetectlangchange
        '
        Me.chboxdetectlangchange.Checked = True
        Me.chboxdetectlangchange.Text = "Detect Language Change"
        '
        'taboptions
        '
        Me.taboptions.Panels.Add(Me.RibbonPanel2)
        Me.taboptions.Panels.Add(Me.panelAutoscroll)
        Me.taboptions.Panels.Add(Me.panelDict)
        Me.taboptions.Panels.Add(Me.panelspell)
        Me.taboptions.Panels.Add(Me.pamelautocomplete)
        Me.taboptions.Panels.Add(Me.panelmisc)
        Me.taboptions.Text = "Options"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.Items.Add(Me.btnrighttoleft)
        Me.RibbonPanel2.Text = "Editor"
        '
        'btnrighttoleft
        '
        Me.btnrighttoleft.Image = My.Resources.Resources.view_left_right_256
        Me.btnrighttoleft.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnrighttoleft.SmallImage = CType(resources.GetObject("btnrighttoleft.SmallImage"), System.Drawing.Image)
        Me.btnrighttoleft.Text = "RightToLeft"
        '
        'panelAutoscroll
        '
        Me.panelAutoscroll.Items.Add(Me.cboAutoScroll)
        Me.panelAutoscroll.Items.Add(Me.btnautoscroll)
        Me.panelAutoscroll.Text = "Auto Scroll"
        '
        'cboAutoScroll
        '
        Me.cboAutoScroll.DropDownMaxHeight = 250
        Me.cboAutoScroll.Text = ""
        Me.cboAutoScroll.TextBoxText = ""
        Me.cboAutoScroll.TextBoxWidth = 80
        '
        'btnautoscroll
        '
        Me.btnautoscroll.Image = CType(resources.GetObject("btnautoscroll.Image"), System.Drawing.Image)
        Me.btnautoscroll.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnautoscroll.SmallImage = My.Resources.Resources.goto16
        Me.btnautoscroll.Text = "Enabled"
        '
        'panelDict
        '
        Me.panelDict.Items.Add(Me.btnclipboarddict)
        Me.panelDict.Items.Add(Me.btnmouseclickdict)
        Me.panelDict.Text = "Dictionaries"
        '
        'btnclipboarddict
        '
        Me.btnclipboarddict.Checked = True
        Me.btnclipboarddict.Image = CType(resources.GetObject("btnclipboarddict.Image"), System.Drawing.Image)
        Me.btnclipboarddict.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnclipboarddict.SmallImage = My.Resources.Resources.clipboard
        Me.btnclipboarddict.Text = "Clipboard Dictionary"
        '
        'btnmouseclickdict
        '
        Me.btnmouseclickdict.Image = CType(resources.GetObject("btnmouseclickdict.Image"), System.Drawing.Image)
        Me.btnmouseclickdict.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnmouseclickdict.SmallImage = My.Resources.Resources.mouse_select
        Me.btnmouseclickdict.Text = "Mouse Click Dictionary"
        '
        'panelspell
        '
        Me.panelspell.Items.Add(Me.btnurduspell)
        Me.panelspell.Text = "Spell Checker"
        '
        'btnurduspell
        '
        Me.btnurduspell.Checked = True
        Me.btnurduspell.Image = My.Resources.Resources.spellcheck1
        Me.btnurduspell.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnurduspell.SmallImage = My.Resources.Resources.spellcheck
        Me.btnurduspell.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnurduspell.Text = "Spell Check"
        '
        'pamelautocomplete
        '
        Me.pamelautocomplete.Items.Add(Me.btnautocomplete)
        Me.pamelautocomplete.Items.Add(Me.btnNewwords)
        Me.pamelautocomplete.Items.Add(Me.ntmAutoCompleFont)
        Me.pamelautocomplete.Text = "Auto Complete"
        '
        'btnautocomplete
        '
        Me.btnautocomplete.Checked = True
        Me.btnautocomplete.Image = CType(resources.GetObject("btnautocomplete.Image"), System.Drawing.Image)
        Me.btnautocomplete.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnautocomplete.SmallImage = My.Resources.Resources.goto16
        Me.btnautocomplete.Text = "Enabled"
        '
        'btnNewwords
        '
        Me.btnNewwords.Image = CType(resources.GetObject("btnNewwords.Image"), System.Drawing.Image)
        Me.btnNewwords.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnNewwords.SmallImage = My.Resources.Resources.learn
        Me.btnNewwords.Text = "Learn Words"
        '
        'ntmAutoCompleFont
        '
        Me.ntmAutoCompleFont.Image = CType(resources.GetObject("ntmAutoCompleFont.Image"), System.Drawing.Image)
        Me.ntmAutoCompleFont.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.ntmAutoCompleFont.SmallImage = My.Resources.Resources.themefont
        Me.ntmAutoCompleFont.Text = "Font"
        '
        'panelmisc
        '
        Me.panelmisc.Items.Add(Me.btnstartup)
        Me.panelmisc.Items.Add(Me.btndesktopshortcut)
        Me.panelmisc.Items.Add(Me.btnfileassociation)
        Me.panelmisc.Text = "Misc"
        '
        'btnstartup
        '
        Me.btnstartup.Image = CType(resources.GetObject("btnstartup.Image"), System.Drawing.Image)
        Me.btnstartup.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnstartup.SmallImage = My.Resources.Resources.asterisk_yellow
        Me.btnstartup.Text = "Add To Startup"
        '
        'btndesktopshortcut
        '
        Me.btndesktopshortcut.Image = CType(resources.GetObject("btndesktopshortcut.Image"), System.Drawing.Image)
        Me.btndesktopshortcut.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btndesktopshortcut.SmallImage = My.Resources.Resources.borderbottom16
        Me.btndesktopshortcut.Text = "Shortcut To Desktop"
        '
        'btnfileassociation
        '
        Me.btnfileassociation.DropDownItems.Add(Me.btnTextassociation)
        Me.btnfileassociation.DropDownItems.Add(Me.btnRTFassociation)
        Me.btnfileassociation.Image = CType(resources.GetObject("btnfileassociation.Image"), System.Drawing.Image)
        Me.btnfileassociation.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnfileassociation.SmallImage = My.Resources.Resources.arrow_in
        Me.btnfileassociation.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnfileassociation.Text = "File Association"
        '
        'btnTextassociation
        '
        Me.btnTextassociation.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnTextassociation.Image = CType(resources.GetObject("btnTextassociation.Image"), System.Drawing.Image)
        Me.btnTextassociation.SmallImage = CType(resources.GetObject("btnTextassociation.SmallImage"), System.Drawing.Image)
        Me.btnTextassociation.Text = ".TXT"
        '
        'btnRTFassociation
        '
        Me.btnRTFassociation.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnRTFassociation.Image = CType(resources.GetObject("btnRTFassociation.Image"), System.Drawing.Image)
        Me.btnRTFassociation.SmallImage = CType(resources.GetObject("btnRTFassociation.SmallImage"), System.Drawing.Image)
        Me.btnRTFassociation.Text = ".RTF"
        '
        'tabaddons
        '
        Me.tabaddons.Panels.Add(Me.panelModes)
        Me.tabaddons.Panels.Add(Me.panelrss)
        Me.tabaddons.Panels.Add(Me.panelReadeng)
        Me.tabaddons.Panels.Add(Me.paneltypingspeedtest)
        Me.tabaddons.Panels.Add(Me.panelMisc2)
        Me.tabaddons.Text = "Add-ons"
        '
        'panelModes
        '
        Me.panelModes.Items.Add(Me.btnNightMode)
        Me.panelModes.Items.Add(Me.btnreadingmde)
        Me.panelModes.Items.Add(Me.btntexttranslation)
        Me.panelModes.Items.Add(Me.btnImageTyping)
        Me.panelModes.Text = "Modes"
        '
        'btnNightMode
        '
        Me.btnNightMode.Image = My.Resources.Resources._1364753494_weather_few_clouds_night
        Me.btnNightMode.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnNightMode.SmallImage = My.Resources.Resources.contrast
        Me.btnNightMode.Text = "Night Mode"
        '
        'btnreadingmde
        '
        Me.btnreadingmde.Image = CType(resources.GetObject("btnreadingmde.Image"), System.Drawing.Image)
        Me.btnreadingmde.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnreadingmde.SmallImage = My.Resources.Resources.script
        Me.btnreadingmde.Text = "Reading Mode"
        '
        'btntexttranslation
        '
        Me.btntexttranslation.Image = CType(resources.GetObject("btntexttranslation.Image"), System.Drawing.Image)
        Me.btntexttranslation.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btntexttranslation.SmallImage = My.Resources.Resources.book_open
        Me.btntexttranslation.Text = "Text Translation"
        '
        'btnImageTyping
        '
        Me.btnImageTyping.Image = CType(resources.GetObject("btnImageTyping.Image"), System.Drawing.Image)
        Me.btnImageTyping.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnImageTyping.SmallImage = My.Resources.Resources.image_edit
        Me.btnImageTyping.Text = "Image Typing"
        '
        'panelrss
        '
        Me.panelrss.Items.Add(Me.btnrss)
        Me.panelrss.Items.Add(Me.btnRssNews)
        Me.panelrss.Text = "RSS"
        '
        'btnrss
        '
        Me.btnrss.Image = CType(resources.GetObject("btnrss.Image"), System.Drawing.Image)
        Me.btnrss.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnrss.SmallImage = My.Resources.Resources.feed
        Me.btnrss.Text = "Add Feed"
        '
        'btnRssNews
        '
        Me.btnRssNews.Image = CType(resources.GetObject("btnRssNews.Image"), System.Drawing.Image)
        Me.btnRssNews.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnRssNews.SmallImage = My.Resources.Resources.feed
        Me.btnRssNews.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnRssNews.Text = "Select Feed"
        '
        'panelReadeng
        '
        Me.panelReadeng.Items.Add(Me.btnReadEng)
        Me.panelReadeng.Items.Add(Me.btnengplay)
        Me.panelReadeng.Items.Add(Me.btnengpause)
        Me.panelReadeng.Items.Add(Me.btnengstop)
        Me.panelReadeng.Text = "Read English"
        '
        'btnReadEng
        '
        Me.btnReadEng.DropDownItems.Add(Me.btnreadselected)
        Me.btnReadEng.Image = My.Resources.Resources._1364755566_MB__listen
        Me.btnReadEng.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnReadEng.SmallImage = My.Resources.Resources.sound
        Me.btnReadEng.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btnReadEng.Text = "Read All"
        '
        'btnreadselected
        '
        Me.btnreadselected.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.btnreadselected.Image = CType(resources.GetObject("btnreadselected.Image"), System.Drawing.Image)
        Me.btnreadselected.SmallImage = CType(resources.GetObject("btnreadselected.SmallImage"), System.Drawing.Image)
        Me.btnreadselected.Text = "Read Selected"
        '
        'btnengplay
        '
        Me.btnengplay.Image = CType(resources.GetObject("btnengplay.Image"), System.Drawing.Image)
        Me.btnengplay.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnengplay.SmallImage = My.Resources.Resources.play
        Me.btnengplay.Text = "Play"
        '
        'btnengpause
        '
        Me.btnengpause.Image = My.Resources.Resources.agt_resume
        Me.btnengpause.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnengpause.SmallImage = My.Resources.Resources.agt_resume
        Me.btnengpause.Text = "Pause"
        '
        'btnengstop
        '
        Me.btnengstop.Image = CType(resources.GetObject("btnengstop.Image"), System.Drawing.Image)
        Me.btnengstop.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnengstop.SmallImage = CType(resources.GetObject("btnengstop.SmallImage"), System.Drawing.Image)
        Me.btnengstop.Text = "Stop"
        '
        'paneltypingspeedtest
        '
        Me.paneltypingspeedtest.Items.Add(Me.cbotypingtest)
        Me.paneltypingspeedtest.Items.Add(Me.btnstarttypingtest)
        Me.paneltypingspeedtest.Text = "Typing Speed Test"
        '
        'cbotypingtest
        '
        Me.cbotypingtest.Text = "Select"
        Me.cbotypingtest.TextBoxText = ""
        Me.cbotypingtest.TextBoxWidth = 50
        '
        'btnstarttypingtest
        '
        Me.btnstarttypingtest.Image = CType(resources.GetObject("btnstarttypingtest.Image"), System.Drawing.Image)
        Me.btnstarttypingtest.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnstarttypingtest.SmallImage = My.Resources.Resources.goto16
        Me.btnstarttypingtest.Text = "Start Test"
        '
        'panelMisc2
        '
        Me.panelMisc2.Items.Add(Me.btnexplorer)
        Me.panelMisc2.Items.Add(Me.btnbasket)
        Me.panelMisc2.Items.Add(Me.btndict)
        Me.panelMisc2.Items.Add(Me.btntypinggame)
        Me.panelMisc2.Text = "Other"
        '
        'btnexplorer
        '
        Me.btnexplorer.Image = My.Resources.Resources.Folder_128
        Me.btnexplorer.MinSizeMode = System.Windows.Forms.RibbonElementSizeMode.Large
        Me.btnexplorer.SmallImage = My.Resources.Resources.folder
        Me.btnexplorer.Text = "File Explorer"
        '
        'btnbasket
        '
        Me.btnbasket.Image = CType(resources.GetObject("btnbasket.Image"), System.Drawing.Image)
        Me.btnbasket.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btnbasket.SmallImage = My.Resources.Resources.basket
        Me.btnbasket.Text = "Drop Basket"
        '
        'btndict
        '
        Me.btndict.Image = CType(resources.GetObject("btndict.Image"), System.Drawing.Image)
        Me.btndict.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btndict.SmallImage = My.Resources.Resources.book_addresses
        Me.btndict.Text = "Dictionary"
        '
        'btntypinggame
        '
        Me.btntypinggame.Image = CType(resources.GetObject("btntypinggame.Image"), System.Drawing.Image)
        Me.btntypinggame.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Medium
        Me.btntypinggame.SmallImage = My.Resources.Resources.input_keyboard
        Me.btntypinggame.Text = "Typing Game"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AllowDrop = True
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveBottomBtn, Me.MoveDownBtn, Me.MoveUpBtn, Me.MoveTopBtn, Me.RemeainingTimeLable, Me.LinesStatusBarItem, Me.LanguageStatusbarItem, Me.ChractersLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 438)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(907, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "Status Bar"
        '
        'MoveBottomBtn
        '
        Me.MoveBottomBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveBottomBtn.Image = CType(resources.GetObject("MoveBottomBtn.Image"), System.Drawing.Image)
        Me.MoveBottomBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveBottomBtn.Name = "MoveBottomBtn"
        Me.MoveBottomBtn.Size = New System.Drawing.Size(23, 20)
        Me.MoveBottomBtn.Text = "Scroll To End"
        Me.MoveBottomBtn.ToolTipText = "Scroll To End"
        '
        'MoveDownBtn
        '
        Me.MoveDownBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveDownBtn.Image = CType(resources.GetObject("MoveDownBtn.Image"), System.Drawing.Image)
        Me.MoveDownBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveDownBtn.Name = "MoveDownBtn"
        Me.MoveDownBtn.Size = New System.Drawing.Size(23, 20)
        Me.MoveDownBtn.Text = "Scroll Down"
        Me.MoveDownBtn.ToolTipText = "Scroll Down"
        '
        'MoveUpBtn
        '
        Me.MoveUpBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveUpBtn.Image = CType(resources.GetObject("MoveUpBtn.Image"), System.Drawing.Image)
        Me.MoveUpBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveUpBtn.Name = "MoveUpBtn"
        Me.MoveUpBtn.Size = New System.Drawing.Size(23, 20)
        Me.MoveUpBtn.Text = "Scroll Up"
        Me.MoveUpBtn.ToolTipText = "Scroll Up"
        '
        'MoveTopBtn
        '
        Me.MoveTopBtn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveTopBtn.Image = CType(resources.GetObject("MoveTopBtn.Image"), System.Drawing.Image)
        Me.MoveTopBtn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.MoveTopBtn.Name = "MoveTopBtn"
        Me.MoveTopBtn.Size = New System.Drawing.Size(23, 20)
        Me.MoveTopBtn.Text = "Scroll To Top"
        Me.MoveTopBtn.ToolTipText = "Scroll To Top"
        '
        'RemeainingTimeLable
        '
        Me.RemeainingTimeLable.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemeainingTimeLable.ForeColor = System.Drawing.Color.Red
        Me.RemeainingTimeLable.Name = "RemeainingTimeLable"
        Me.RemeainingTimeLable.Size = New System.Drawing.Size(112, 17)
        Me.RemeainingTimeLable.Text = "Count Down Timer"
        Me.RemeainingTimeLable.Visible = False
        '
        'LinesStatusBarItem
        '
        Me.LinesStatusBarItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoToLineToolStripMenuItem, Me.ToolStripTextBox1})
        Me.LinesStatusBarItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinesStatusBarItem.ForeColor = System.Drawing.Color.Black
        Me.LinesStatusBarItem.Name = "LinesStatusBarItem"
        Me.LinesStatusBarItem.Size = New System.Drawing.Size(46, 20)
        Me.LinesStatusBarItem.Text = "Line:"
        '
        'GoToLineToolStripMenuItem
        '
        Me.GoToLineToolStripMenuItem.Name = "GoToLineToolStripMenuItem"
        Me.GoToLineToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.GoToLineToolStripMenuItem.Text = "GoTo Line"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 23)
        '
        'LanguageStatusbarItem
        '
        Me.LanguageStatusbarItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArabicStatusBarItem, Me.UrduStatusBarItem, Me.PashtoStatusBarItem, Me.SindhiStatusBarItem, Me.PersianStatusBarItem, Me.HindiStatusBarItem, Me.EnglishStatusBarItem})
        Me.LanguageStatusbarItem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LanguageStatusbarItem.ForeColor = System.Drawing.Color.Black
        Me.LanguageStatusbarItem.Name = "LanguageStatusbarItem"
        Me.LanguageStatusbarItem.Size = New System.Drawing.Size(117, 20)
        Me.LanguageStatusbarItem.Text = "Languages : Urdu"
        '
        'ArabicStatusBarItem
        '
        Me.ArabicStatusBarItem.Image = My.Resources.Resources.Saudi_Arabia_Flag_48
        Me.ArabicStatusBarItem.Name = "ArabicStatusBarItem"
        Me.ArabicStatusBarItem.Size = New System.Drawing.Size(212, 22)
        Me.ArabicStatusBarItem.Text = "Arabic"
        '
        'UrduStatusBarItem
        '
        Me.UrduStatusBarItem.Image = My.Resources.Resources.Pakistan_Flag_48
        Me.UrduStatusBarItem.Name = "UrduStatusBarItem"
        Me.UrduStatusBarItem.Size = New System.Drawing.Size(212, 22)
        Me.UrduStatusBarItem.Text = "Urdu"
        '
        'PashtoStatusBarItem
        '
        Me.PashtoStatusBarItem.Image = My.Resources.Resources.Pakistan_Flag_48
        Me.PashtoStatusBarItem.Name = "PashtoStatusBarItem"
        Me.PashtoStatusBarItem.Size = New System.Drawing.Size(212, 22)
        Me.PashtoStatusBarItem.Text = "Pashto"
        '
        'SindhiStatusBarItem
        '
        Me.SindhiStatusBarItem.Image = My.Resources.Resources.Pakistan_Flag_48
        Me.SindhiStatusBarItem.Name = "SindhiStatusBarItem"
        Me.SindhiStatusBarItem.Size = New System.Drawing.Size(212, 22)
        Me.SindhiStatusBarItem.Text = "Sindhi"
        '
        'PersianStatusBarItem
        '
        Me.PersianStatusBarItem.Image = My.Resources.Resources.Iran_Flag_48
        Me.PersianStatusBarItem.Name = "PersianStatusBarItem"
        Me.PersianStatusBarItem.Size = New System.Drawing.Size(212, 22)
        Me.PersianStatusBarItem.Text = "Persian"
        '
        'HindiStatusBarItem
        '
        Me.HindiStatusBarItem.Image = My.Resources.Resources.india
        Me.HindiStatusBarItem.Name = "HindiStatusBarItem"
        Me.HindiStatusBarItem.Size = New System.Drawing.Size(212, 22)
        Me.HindiStatusBarItem.Text = "Hindi"
        '
        'EnglishStatusBarItem
        '
        Me.EnglishStatusBarItem.Image = CType(resources.GetObject("EnglishStatusBarItem.Image"), System.Drawing.Image)
        Me.EnglishStatusBarItem.Name = "EnglishStatusBarItem"
        Me.EnglishStatusBarItem.Size = New System.Drawing.Size(212, 22)
        Me.EnglishStatusBarItem.Text = "English/Local Languages"
        '
        'ChractersLabel
        '
        Me.ChractersLabel.Name = "ChractersLabel"
        Me.ChractersLabel.Size = New System.Drawing.Size(57, 17)
        Me.ChractersLabel.Text = "Chracters"
        '
        'FATabS
        '
        Me.FATabS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FATabS.ContextMenuStrip = Me.TabCMS
        Me.FATabS.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FATabS.Items.AddRange(New FarsiLibrary.Win.FATabStripItem() {Me.testItem})
        Me.FATabS.Location = New System.Drawing.Point(0, 152)
        Me.FATabS.AllowDrop = True
        Me.FATabS.Name = "FATabS"
        Me.FATabS.SelectedItem = Me.testItem
        Me.FATabS.Size = New System.Drawing.Size(906, 283)
        Me.FATabS.TabIndex = 19
        Me.FATabS.Text = "FaTabStrip1"
        '
        'TabCMS
        '
        Me.TabCMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.CloseToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem1, Me.ExitToolStripMenuItem1})
        Me.TabCMS.Name = "TabCMS"
        Me.TabCMS.Size = New System.Drawing.Size(115, 136)
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = My.Resources.Resources.tab
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = My.Resources.Resources.folder
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'CloseToolStripMenuItem1
        '
        Me.CloseToolStripMenuItem1.Image = My.Resources.Resources.close
        Me.CloseToolStripMenuItem1.Name = "CloseToolStripMenuItem1"
        Me.CloseToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.CloseToolStripMenuItem1.Text = "Close"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = My.Resources.Resources.disk
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'SaveAsToolStripMenuItem1
        '
        Me.SaveAsToolStripMenuItem1.Image = My.Resources.Resources.filesaveas
        Me.SaveAsToolStripMenuItem1.Name = "SaveAsToolStripMenuItem1"
        Me.SaveAsToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.SaveAsToolStripMenuItem1.Text = "Save As"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Image = My.Resources.Resources.door
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(114, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'testItem
        '
        Me.testItem.Controls.Add(Me.ListBox1)
        Me.testItem.Controls.Add(Me.Keep1)
        Me.testItem.Controls.Add(Me.rtbtemp)
        Me.testItem.Controls.Add(Me.rtbstyles)
        Me.testItem.Controls.Add(Me.RichTextBox1)
        Me.testItem.Controls.Add(Me.crobPictureBox)
        Me.testItem.Image = My.Resources.Resources.fav
        Me.testItem.IsDrawn = True
        Me.testItem.Name = "testItem"
        Me.testItem.Selected = True
        Me.testItem.Size = New System.Drawing.Size(904, 262)
        Me.testItem.TabIndex = 0
        Me.testItem.Tag = "Untitled"
        Me.testItem.Title = "Untitled"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(8, 127)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(97, 43)
        Me.ListBox1.TabIndex = 38
        Me.ListBox1.Visible = False
        '
        'Keep1
        '
        Me.AutocompleteMenu1.SetAutocompleteMenu(Me.Keep1, Nothing)
        Me.Keep1.Location = New System.Drawing.Point(8, 84)
        Me.Keep1.Name = "Keep1"
        CharStyle2.Bold = False
        CharStyle2.Italic = False
        CharStyle2.Link = False
        CharStyle2.Strikeout = False
        CharStyle2.Underline = False
        Me.Keep1.SelectionCharStyle = CharStyle2
        ParaLineSpacing2.ExactSpacing = 0
        ParaLineSpacing2.SpacingStyle = ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.Keep1.SelectionLineSpacing = ParaLineSpacing2
        ParaListStyle2.BulletCharCode = 0
        ParaListStyle2.NumberingStart = 0
        ParaListStyle2.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle2.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.Keep1.SelectionListType = ParaListStyle2
        Me.Keep1.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        Me.Keep1.SelectionSpaceAfter = 0
        Me.Keep1.SelectionSpaceBefore = 0
        Me.Keep1.Size = New System.Drawing.Size(100, 37)
        Me.Keep1.TabIndex = 18
        Me.Keep1.Text = ""
        Me.Keep1.Visible = False
        '
        'rtbtemp
        '
        Me.AutocompleteMenu1.SetAutocompleteMenu(Me.rtbtemp, Nothing)
        Me.rtbtemp.Location = New System.Drawing.Point(8, 45)
        Me.rtbtemp.Name = "rtbtemp"
        CharStyle3.Bold = False
        CharStyle3.Italic = False
        CharStyle3.Link = False
        CharStyle3.Strikeout = False
        CharStyle3.Underline = False
        Me.rtbtemp.SelectionCharStyle = CharStyle3
        ParaLineSpacing3.ExactSpacing = 0
        ParaLineSpacing3.SpacingStyle = ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.rtbtemp.SelectionLineSpacing = ParaLineSpacing3
        ParaListStyle3.BulletCharCode = 0
        ParaListStyle3.NumberingStart = 0
        ParaListStyle3.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle3.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtbtemp.SelectionListType = ParaListStyle3
        Me.rtbtemp.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        Me.rtbtemp.SelectionSpaceAfter = 0
        Me.rtbtemp.SelectionSpaceBefore = 0
        Me.rtbtemp.Size = New System.Drawing.Size(100, 33)
        Me.rtbtemp.TabIndex = 21
        Me.rtbtemp.Text = ""
        Me.rtbtemp.Visible = False
        '
        'rtbstyles
        '
        Me.AutocompleteMenu1.SetAutocompleteMenu(Me.rtbstyles, Nothing)
        Me.rtbstyles.Location = New System.Drawing.Point(8, 6)
        Me.rtbstyles.Name = "rtbstyles"
        CharStyle4.Bold = False
        CharStyle4.Italic = False
        CharStyle4.Link = False
        CharStyle4.Strikeout = False
        CharStyle4.Underline = False
        Me.rtbstyles.SelectionCharStyle = CharStyle4
        ParaLineSpacing4.ExactSpacing = 0
        ParaLineSpacing4.SpacingStyle = ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.rtbstyles.SelectionLineSpacing = ParaLineSpacing4
        ParaListStyle4.BulletCharCode = 0
        ParaListStyle4.NumberingStart = 0
        ParaListStyle4.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle4.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.rtbstyles.SelectionListType = ParaListStyle4
        Me.rtbstyles.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        Me.rtbstyles.SelectionSpaceAfter = 0
        Me.rtbstyles.SelectionSpaceBefore = 0
        Me.rtbstyles.Size = New System.Drawing.Size(100, 33)
        Me.rtbstyles.TabIndex = 19
        Me.rtbstyles.Text = ""
        Me.rtbstyles.Visible = False
        '
        'RichTextBox1
        '
        Me.AutocompleteMenu1.SetAutocompleteMenu(Me.RichTextBox1, Nothing)
        Me.RichTextBox1.AutoWordSelection = True
        Me.RichTextBox1.BackColor = My.MySettings.Default.txtbackcolor
        Me.RichTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "txtbackcolor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RichTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("ForeColor", My.MySettings.Default, "txtforecolor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RichTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("WordWrap", My.MySettings.Default, "txtwordwarp", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RichTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Font", My.MySettings.Default, "textfont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.EnableAutoDragDrop = True
        Me.RichTextBox1.Font = My.MySettings.Default.textfont
        Me.RichTextBox1.ForeColor = My.MySettings.Default.txtforecolor
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.MaxLength = 0
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CharStyle1.Bold = False
        CharStyle1.Italic = False
        CharStyle1.Link = False
        CharStyle1.Strikeout = False
        CharStyle1.Underline = False
        Me.RichTextBox1.SelectionCharStyle = CharStyle1
        ParaLineSpacing1.ExactSpacing = 0
        ParaLineSpacing1.SpacingStyle = ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.RichTextBox1.SelectionLineSpacing = ParaLineSpacing1
        ParaListStyle1.BulletCharCode = 0
        ParaListStyle1.NumberingStart = 0
        ParaListStyle1.Style = ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle1.Type = ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.RichTextBox1.SelectionListType = ParaListStyle1
        Me.RichTextBox1.SelectionOffsetType = ExtendedRichTextBox.OffsetType.None
        Me.RichTextBox1.SelectionSpaceAfter = 0
        Me.RichTextBox1.SelectionSpaceBefore = 0
        Me.RichTextBox1.Size = New System.Drawing.Size(904, 262)
        Me.RichTextBox1.TabIndex = 17
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.WordWrap = My.MySettings.Default.txtwordwarp
        '
        'crobPictureBox
        '
        Me.crobPictureBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.crobPictureBox.Location = New System.Drawing.Point(-7, -20)
        Me.crobPictureBox.Name = "crobPictureBox"
        Me.crobPictureBox.Size = New System.Drawing.Size(920, 282)
        Me.crobPictureBox.TabIndex = 20
        Me.crobPictureBox.TabStop = False
        '
        'MenuToolStrip
        '
        Me.MenuToolStrip.AllowDrop = True
        Me.MenuToolStrip.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "MenubarLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.MenuToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.LanguageMenu})
        Me.MenuToolStrip.Location = New System.Drawing.Point(393, 0)
        Me.MenuToolStrip.Name = "MenuToolStrip"
        Me.MenuToolStrip.Size = New System.Drawing.Size(203, 25)
        Me.MenuToolStrip.TabIndex = 37
        Me.MenuToolStrip.Text = "Menu Bar"
        Me.MenuToolStrip.Visible = False
        '
        'FileMenu
        '
        Me.FileMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewMenuItem, Me.CloseToolStripMenuItem, Me.OpenNewMenuItem, Me.ToolStripSeparator35, Me.SaveMenuItem, Me.ToolStripSeparator27, Me.PageSetupMenuItem, Me.PrintPreviewMenuItem, Me.PrintMenuItem})
        Me.FileMenu.Image = CType(resources.GetObject("FileMenu.Image"), System.Drawing.Image)
        Me.FileMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 25)
        Me.FileMenu.Text = "&File"
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Image = CType(resources.GetObject("NewMenuItem.Image"), System.Drawing.Image)
        Me.NewMenuItem.Name = "NewMenuItem"
        Me.NewMenuItem.ShortcutKeys = My.MySettings.Default.NewMenuItemSC
        Me.NewMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.NewMenuItem.Text = "&New Tab"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = My.Resources.Resources.close
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = My.MySettings.Default.CloseToolStripMenuItemSC
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'OpenNewMenuItem
        '
        Me.OpenNewMenuItem.Image = My.Resources.Resources.folder
        Me.OpenNewMenuItem.Name = "OpenNewMenuItem"
        Me.OpenNewMenuItem.ShortcutKeys = My.MySettings.Default.OpenNewMenuItemSC
        Me.OpenNewMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.OpenNewMenuItem.Text = "&Open New"
        Me.OpenNewMenuItem.ToolTipText = "Open New"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(203, 6)
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = My.Resources.Resources.disk
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.ShortcutKeys = My.MySettings.Default.SaveMenuItemSC
        Me.SaveMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.SaveMenuItem.Text = "&Save"
        Me.SaveMenuItem.ToolTipText = "Save"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(203, 6)
        '
        'PageSetupMenuItem
        '
        Me.PageSetupMenuItem.Image = My.Resources.Resources.printer
        Me.PageSetupMenuItem.Name = "PageSetupMenuItem"
        Me.PageSetupMenuItem.ShortcutKeys = My.MySettings.Default.PageSetupMenuItemSC
        Me.PageSetupMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PageSetupMenuItem.Text = "Pa&ge Setup"
        Me.PageSetupMenuItem.ToolTipText = "Page Setup"
        '
        'PrintPreviewMenuItem
        '
        Me.PrintPreviewMenuItem.Image = My.Resources.Resources.page_edit
        Me.PrintPreviewMenuItem.Name = "PrintPreviewMenuItem"
        Me.PrintPreviewMenuItem.ShortcutKeys = My.MySettings.Default.PrintPreviewMenuItemSC
        Me.PrintPreviewMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PrintPreviewMenuItem.Text = "Print Previe&w"
        Me.PrintPreviewMenuItem.ToolTipText = "Print Preview"
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = My.Resources.Resources.printer
        Me.PrintMenuItem.Name = "PrintMenuItem"
        Me.PrintMenuItem.ShortcutKeys = My.MySettings.Default.PrintMenuItemSC
        Me.PrintMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.PrintMenuItem.Text = "&Print"
        Me.PrintMenuItem.ToolTipText = "Print"
        '
        'EditMenu
        '
        Me.EditMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextMenuItem, Me.ToolStripSeparator29, Me.FindMenuItem, Me.FindAndReplaceMenuItem, Me.ToolStripSeparator32, Me.IndentMenuItem, Me.InsertMenuItem, Me.RightToLeftToolStripMenuItem, Me.ShortCutTextToolStripMenuItem})
        Me.EditMenu.Image = CType(resources.GetObject("EditMenu.Image"), System.Drawing.Image)
        Me.EditMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 25)
        Me.EditMenu.Text = "&Edit"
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
        Me.BoldMenuItem.Image = My.Resources.Resources.text_bold
        Me.BoldMenuItem.Name = "BoldMenuItem"
        Me.BoldMenuItem.ShortcutKeys = My.MySettings.Default.BoldMenuItemSC
        Me.BoldMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.BoldMenuItem.Text = "Bold"
        Me.BoldMenuItem.ToolTipText = "Bold Text"
        '
        'ItalicMenuItem
        '
        Me.ItalicMenuItem.Image = My.Resources.Resources.text_italic
        Me.ItalicMenuItem.Name = "ItalicMenuItem"
        Me.ItalicMenuItem.ShortcutKeys = My.MySettings.Default.ItalicMenuItemSC
        Me.ItalicMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ItalicMenuItem.Text = "Italic"
        Me.ItalicMenuItem.ToolTipText = "Italic Text"
        '
        'UnderlineMenuItem
        '
        Me.UnderlineMenuItem.Image = My.Resources.Resources.text_underline
        Me.UnderlineMenuItem.Name = "UnderlineMenuItem"
        Me.UnderlineMenuItem.ShortcutKeys = My.MySettings.Default.UnderlineMenuItemSC
        Me.UnderlineMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.UnderlineMenuItem.Text = "Underline"
        Me.UnderlineMenuItem.ToolTipText = "Underline Text"
        '
        'StrikethroughMenuItem
        '
        Me.StrikethroughMenuItem.Image = My.Resources.Resources.text_strikethrough
        Me.StrikethroughMenuItem.Name = "StrikethroughMenuItem"
        Me.StrikethroughMenuItem.ShortcutKeys = My.MySettings.Default.StrikethroughMenuItemSC
        Me.StrikethroughMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.StrikethroughMenuItem.Text = "Strikethrough"
        Me.StrikethroughMenuItem.ToolTipText = "Strikethroigh Text"
        '
        'NormalMenuItem
        '
        Me.NormalMenuItem.Image = My.Resources.Resources.text_smallcaps
        Me.NormalMenuItem.Name = "NormalMenuItem"
        Me.NormalMenuItem.ShortcutKeys = My.MySettings.Default.NormalMenuItemSC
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
        Me.BuletsMenuItem.ShortcutKeys = My.MySettings.Default.BuletsMenuItemSC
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
        Me.JustifyMenuItem.Image = My.Resources.Resources.text_align_justify
        Me.JustifyMenuItem.Name = "JustifyMenuItem"
        Me.JustifyMenuItem.ShortcutKeys = My.MySettings.Default.JustifyMenuItemSC
        Me.JustifyMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.JustifyMenuItem.Text = "Justify"
        Me.JustifyMenuItem.ToolTipText = "Justify"
        '
        'RightlMenuItem
        '
        Me.RightlMenuItem.Image = My.Resources.Resources.text_align_right
        Me.RightlMenuItem.Name = "RightlMenuItem"
        Me.RightlMenuItem.ShortcutKeys = My.MySettings.Default.RightlMenuItemSC
        Me.RightlMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.RightlMenuItem.Text = "Align Right"
        Me.RightlMenuItem.ToolTipText = "Align Right"
        '
        'CenterMenuItem
        '
        Me.CenterMenuItem.Image = My.Resources.Resources.text_align_center
        Me.CenterMenuItem.Name = "CenterMenuItem"
        Me.CenterMenuItem.ShortcutKeys = My.MySettings.Default.CenterMenuItemSC
        Me.CenterMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.CenterMenuItem.Text = "Align Center"
        Me.CenterMenuItem.ToolTipText = "Align Center"
        '
        'LeftMenuItem
        '
        Me.LeftMenuItem.Image = My.Resources.Resources.text_align_left
        Me.LeftMenuItem.Name = "LeftMenuItem"
        Me.LeftMenuItem.ShortcutKeys = My.MySettings.Default.LeftMenuItemSC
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
        Me.BigMenuItem.ShortcutKeys = My.MySettings.Default.BigMenuItemSC
        Me.BigMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.BigMenuItem.Text = "B&ig"
        Me.BigMenuItem.ToolTipText = "Big Text"
        '
        'SmallMenuItem
        '
        Me.SmallMenuItem.Image = CType(resources.GetObject("SmallMenuItem.Image"), System.Drawing.Image)
        Me.SmallMenuItem.Name = "SmallMenuItem"
        Me.SmallMenuItem.ShortcutKeys = My.MySettings.Default.SmallMenuItemSC
        Me.SmallMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SmallMenuItem.Text = "&Small"
        Me.SmallMenuItem.ToolTipText = "Small Text"
        '
        'SuperscriptMenuItem
        '
        Me.SuperscriptMenuItem.Image = My.Resources.Resources.text_superscript
        Me.SuperscriptMenuItem.Name = "SuperscriptMenuItem"
        Me.SuperscriptMenuItem.ShortcutKeys = My.MySettings.Default.SuperscriptMenuItemSC
        Me.SuperscriptMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SuperscriptMenuItem.Text = "S&uperscript"
        Me.SuperscriptMenuItem.ToolTipText = "Super Script"
        '
        'SubscriptMenuItem
        '
        Me.SubscriptMenuItem.Image = My.Resources.Resources.text_subscript
        Me.SubscriptMenuItem.Name = "SubscriptMenuItem"
        Me.SubscriptMenuItem.ShortcutKeys = My.MySettings.Default.SubscriptMenuItemSC
        Me.SubscriptMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.SubscriptMenuItem.Text = "Subs&cript"
        Me.SubscriptMenuItem.ToolTipText = "Sub Script"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(184, 6)
        '
        'FindMenuItem
        '
        Me.FindMenuItem.Image = CType(resources.GetObject("FindMenuItem.Image"), System.Drawing.Image)
        Me.FindMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.FindMenuItem.Name = "FindMenuItem"
        Me.FindMenuItem.ShortcutKeys = My.MySettings.Default.FindMenuItemSC
        Me.FindMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FindMenuItem.Text = "Find"
        Me.FindMenuItem.ToolTipText = "Find"
        '
        'FindAndReplaceMenuItem
        '
        Me.FindAndReplaceMenuItem.Image = CType(resources.GetObject("FindAndReplaceMenuItem.Image"), System.Drawing.Image)
        Me.FindAndReplaceMenuItem.Name = "FindAndReplaceMenuItem"
        Me.FindAndReplaceMenuItem.ShortcutKeys = My.MySettings.Default.FindAndReplaceMenuItemSC
        Me.FindAndReplaceMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FindAndReplaceMenuItem.Text = "Find  &Replace"
        Me.FindAndReplaceMenuItem.ToolTipText = "Find  Replace"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(184, 6)
        '
        'IndentMenuItem
        '
        Me.IndentMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IncreaseIndentMenuItem, Me.DecreaseIndentMenuItem})
        Me.IndentMenuItem.Image = My.Resources.Resources.text_indent
        Me.IndentMenuItem.Name = "IndentMenuItem"
        Me.IndentMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.IndentMenuItem.Text = "&Indent"
        Me.IndentMenuItem.ToolTipText = "Indent"
        '
        'IncreaseIndentMenuItem
        '
        Me.IncreaseIndentMenuItem.Image = My.Resources.Resources.text_indent
        Me.IncreaseIndentMenuItem.Name = "IncreaseIndentMenuItem"
        Me.IncreaseIndentMenuItem.ShortcutKeys = My.MySettings.Default.IncreaseIndentMenuItemSC
        Me.IncreaseIndentMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.IncreaseIndentMenuItem.Text = "&Increase"
        Me.IncreaseIndentMenuItem.ToolTipText = "Increase"
        '
        'DecreaseIndentMenuItem
        '
        Me.DecreaseIndentMenuItem.Image = My.Resources.Resources.text_indent_remove
        Me.DecreaseIndentMenuItem.Name = "DecreaseIndentMenuItem"
        Me.DecreaseIndentMenuItem.ShortcutKeys = My.MySettings.Default.DecreaseIndentMenuItemSC
        Me.DecreaseIndentMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.DecreaseIndentMenuItem.Text = "&Decrease"
        Me.DecreaseIndentMenuItem.ToolTipText = "Decrease"
        '
        'InsertMenuItem
        '
        Me.InsertMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TimeDateMenuItem})
        Me.InsertMenuItem.Image = My.Resources.Resources.page_add
        Me.InsertMenuItem.Name = "InsertMenuItem"
        Me.InsertMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.InsertMenuItem.Text = "Insert"
        Me.InsertMenuItem.ToolTipText = "Insert"
        '
        'TimeDateMenuItem
        '
        Me.TimeDateMenuItem.Image = CType(resources.GetObject("TimeDateMenuItem.Image"), System.Drawing.Image)
        Me.TimeDateMenuItem.Name = "TimeDateMenuItem"
        Me.TimeDateMenuItem.ShortcutKeys = My.MySettings.Default.TimeDateMenuItemSC
        Me.TimeDateMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.TimeDateMenuItem.Text = "&Time/Date"
        Me.TimeDateMenuItem.ToolTipText = "Time/Date"
        '
        'RightToLeftToolStripMenuItem
        '
        Me.RightToLeftToolStripMenuItem.Name = "RightToLeftToolStripMenuItem"
        Me.RightToLeftToolStripMenuItem.ShortcutKeys = My.MySettings.Default.RightToLeftToolStripMenuItemSC
        Me.RightToLeftToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.RightToLeftToolStripMenuItem.Text = "Right To Left"
        '
        'ShortCutTextToolStripMenuItem
        '
        Me.ShortCutTextToolStripMenuItem.Name = "ShortCutTextToolStripMenuItem"
        Me.ShortCutTextToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.ShortCutTextToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.ShortCutTextToolStripMenuItem.Text = "ShortCutText"
        '
        'ViewMenu
        '
        Me.ViewMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StylesToolStripMenuItem, Me.ZoomMenuItem})
        Me.ViewMenu.Image = CType(resources.GetObject("ViewMenu.Image"), System.Drawing.Image)
        Me.ViewMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 25)
        Me.ViewMenu.Text = "&View"
        '
        'StylesToolStripMenuItem
        '
        Me.StylesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DarkThemeToolStripMenuItem, Me.Office2007ToolStripMenuItem, Me.Office2003BlueToolStripMenuItem, Me.OfficeXPToolStripMenuItem, Me.OfficeClassicToolStripMenuItem, Me.VisualStudio2010ToolStripMenuItem, Me.SystemToolStripMenuItem})
        Me.StylesToolStripMenuItem.Name = "StylesToolStripMenuItem"
        Me.StylesToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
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
        Me.ZoomMenuItem.Image = My.Resources.Resources.zoom
        Me.ZoomMenuItem.Name = "ZoomMenuItem"
        Me.ZoomMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.ZoomMenuItem.Text = "Zoom"
        Me.ZoomMenuItem.ToolTipText = "Zoom"
        '
        'ZoominMenuItem
        '
        Me.ZoominMenuItem.Image = CType(resources.GetObject("ZoominMenuItem.Image"), System.Drawing.Image)
        Me.ZoominMenuItem.Name = "ZoominMenuItem"
        Me.ZoominMenuItem.ShortcutKeys = My.MySettings.Default.ZoominMenuItemSC
        Me.ZoominMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ZoominMenuItem.Text = "Zoon in"
        Me.ZoominMenuItem.ToolTipText = "Zoon in"
        '
        'ZoomOutMenuItem
        '
        Me.ZoomOutMenuItem.Image = CType(resources.GetObject("ZoomOutMenuItem.Image"), System.Drawing.Image)
        Me.ZoomOutMenuItem.Name = "ZoomOutMenuItem"
        Me.ZoomOutMenuItem.ShortcutKeys = My.MySettings.Default.ZoomOutMenuItemSC
        Me.ZoomOutMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ZoomOutMenuItem.Text = "Zoom out"
        Me.ZoomOutMenuItem.ToolTipText = "Zoom out"
        '
        'DefaultZoomMenuItem
        '
        Me.DefaultZoomMenuItem.Image = My.Resources.Resources.zoom
        Me.DefaultZoomMenuItem.Name = "DefaultZoomMenuItem"
        Me.DefaultZoomMenuItem.ShortcutKeys = My.MySettings.Default.DefaultZoomMenuItemSC
        Me.DefaultZoomMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.DefaultZoomMenuItem.Text = "Default"
        Me.DefaultZoomMenuItem.ToolTipText = "Default Zoom"
        '
        'LanguageMenu
        '
        Me.LanguageMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.LanguageMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArabicMenuItem, Me.ToolStripSeparator37, Me.UrduMenuItem, Me.SindhiMenuItem, Me.PashtoMenuItem, Me.ToolStripSeparator38, Me.PersianMenuItem, Me.ToolStripSeparator28, Me.HindiMenuItem, Me.ToolStripSeparator39, Me.EnglishMenuItem, Me.LanguageSwitcherToolStripMenuItem})
        Me.LanguageMenu.Image = CType(resources.GetObject("LanguageMenu.Image"), System.Drawing.Image)
        Me.LanguageMenu.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.LanguageMenu.Name = "LanguageMenu"
        Me.LanguageMenu.Size = New System.Drawing.Size(71, 25)
        Me.LanguageMenu.Text = "&Language"
        '
        'ArabicMenuItem
        '
        Me.ArabicMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArabicLanguageMenuItem})
        Me.ArabicMenuItem.Image = My.Resources.Resources.Saudi_Arabia_Flag_48
        Me.ArabicMenuItem.Name = "ArabicMenuItem"
        Me.ArabicMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.ArabicMenuItem.Text = "Arabic"
        Me.ArabicMenuItem.ToolTipText = "Arabic"
        '
        'ArabicLanguageMenuItem
        '
        Me.ArabicLanguageMenuItem.Image = My.Resources.Resources._select
        Me.ArabicLanguageMenuItem.Name = "ArabicLanguageMenuItem"
        Me.ArabicLanguageMenuItem.ShortcutKeys = My.MySettings.Default.ArabicLanguageMenuItemSC
        Me.ArabicLanguageMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.ArabicLanguageMenuItem.Text = "Select As Language"
        Me.ArabicLanguageMenuItem.ToolTipText = "Select Arabic Language"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(236, 6)
        '
        'UrduMenuItem
        '
        Me.UrduMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UrduLanguageMenuItem})
        Me.UrduMenuItem.Image = My.Resources.Resources.Pakistan_Flag_48
        Me.UrduMenuItem.Name = "UrduMenuItem"
        Me.UrduMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.UrduMenuItem.Text = "Urdu"
        Me.UrduMenuItem.ToolTipText = "Urdu"
        '
        'UrduLanguageMenuItem
        '
        Me.UrduLanguageMenuItem.Image = My.Resources.Resources._select
        Me.UrduLanguageMenuItem.Name = "UrduLanguageMenuItem"
        Me.UrduLanguageMenuItem.ShortcutKeys = My.MySettings.Default.UrduLanguageMenuItemSC
        Me.UrduLanguageMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.UrduLanguageMenuItem.Text = "Select As Language"
        Me.UrduLanguageMenuItem.ToolTipText = "Select Urdu Language"
        '
        'SindhiMenuItem
        '
        Me.SindhiMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SindhiLanguageMenuItem})
        Me.SindhiMenuItem.Image = My.Resources.Resources.Pakistan_Flag_48
        Me.SindhiMenuItem.Name = "SindhiMenuItem"
        Me.SindhiMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.SindhiMenuItem.Text = "Sindhi"
        Me.SindhiMenuItem.ToolTipText = "Sindhi"
        '
        'SindhiLanguageMenuItem
        '
        Me.SindhiLanguageMenuItem.Image = My.Resources.Resources._select
        Me.SindhiLanguageMenuItem.Name = "SindhiLanguageMenuItem"
        Me.SindhiLanguageMenuItem.ShortcutKeys = My.MySettings.Default.SindhiLanguageMenuItemSC
        Me.SindhiLanguageMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SindhiLanguageMenuItem.Text = "Select As Language"
        Me.SindhiLanguageMenuItem.ToolTipText = "Select Sindhi Language"
        '
        'PashtoMenuItem
        '
        Me.PashtoMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PashtoLanguageMenuItem})
        Me.PashtoMenuItem.Image = My.Resources.Resources.Pakistan_Flag_48
        Me.PashtoMenuItem.Name = "PashtoMenuItem"
        Me.PashtoMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PashtoMenuItem.Text = "Pashto"
        Me.PashtoMenuItem.ToolTipText = "Pashto"
        '
        'PashtoLanguageMenuItem
        '
        Me.PashtoLanguageMenuItem.Image = My.Resources.Resources._select
        Me.PashtoLanguageMenuItem.Name = "PashtoLanguageMenuItem"
        Me.PashtoLanguageMenuItem.ShortcutKeys = My.MySettings.Default.PashtoLanguageMenuItemSC
        Me.PashtoLanguageMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.PashtoLanguageMenuItem.Text = "Select As Language"
        Me.PashtoLanguageMenuItem.ToolTipText = "Select Pashto Language"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(236, 6)
        '
        'PersianMenuItem
        '
        Me.PersianMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PersianLanguageMenuItem})
        Me.PersianMenuItem.Image = CType(resources.GetObject("PersianMenuItem.Image"), System.Drawing.Image)
        Me.PersianMenuItem.Name = "PersianMenuItem"
        Me.PersianMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.PersianMenuItem.Text = "Persian"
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
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(236, 6)
        '
        'HindiMenuItem
        '
        Me.HindiMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HindiLanguageMenuItem})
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
        Me.HindiLanguageMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.HindiLanguageMenuItem.Text = "Set As Language"
        Me.HindiLanguageMenuItem.ToolTipText = "Select Hindi Language"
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
        Me.Langswitchercbo.Size = New System.Drawing.Size(130, 23)
        '
        'SwitchToolStripMenuItem
        '
        Me.SwitchToolStripMenuItem.Name = "SwitchToolStripMenuItem"
        Me.SwitchToolStripMenuItem.ShortcutKeys = My.MySettings.Default.SwitchToolStripMenuItemSC
        Me.SwitchToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.SwitchToolStripMenuItem.Text = "Switch"
        '
        'AutocompleteMenu1
        '
        Me.AutocompleteMenu1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutocompleteMenu1.ImageList = Nothing
        Me.AutocompleteMenu1.Items = New String(-1) {}
        Me.AutocompleteMenu1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.AutocompleteMenu1.TargetControlWrapper = Nothing
        '
        'tmrWait
        '
        Me.tmrWait.Interval = 700
        '
        'tt
        '
        Me.tt.AutoPopDelay = 8000
        Me.tt.InitialDelay = 500
        Me.tt.OwnerDraw = True
        Me.tt.ReshowDelay = 100
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ctxTray
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Abjad ا ب ج د"
        '
        'ctxTray
        '
        Me.ctxTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.EditorToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ctxTray.Name = "ContextMenuStrip1"
        Me.ctxTray.Size = New System.Drawing.Size(108, 70)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(107, 22)
        Me.ToolStripMenuItem3.Text = "About"
        '
        'EditorToolStripMenuItem
        '
        Me.EditorToolStripMenuItem.Name = "EditorToolStripMenuItem"
        Me.EditorToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.EditorToolStripMenuItem.Text = "Show"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'CMSTranslationImage
        '
        Me.CMSTranslationImage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ZoomInToolStripMenuItem, Me.ScrollDownToolStripMenuItem, Me.ScrollUpToolStripMenuItem})
        Me.CMSTranslationImage.Name = "ContextMenuStrip1"
        Me.CMSTranslationImage.Size = New System.Drawing.Size(157, 92)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(156, 22)
        Me.ToolStripMenuItem1.Text = "Open Image"
        '
        'ZoomInToolStripMenuItem
        '
        Me.ZoomInToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSCBTranslationImage})
        Me.ZoomInToolStripMenuItem.Name = "ZoomInToolStripMenuItem"
        Me.ZoomInToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ZoomInToolStripMenuItem.Text = "Zoom"
        '
        'TSCBTranslationImage
        '
        Me.TSCBTranslationImage.DropDownHeight = 200
        Me.TSCBTranslationImage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TSCBTranslationImage.IntegralHeight = False
        Me.TSCBTranslationImage.Items.AddRange(New Object() {"Zoom", "Orignal", "5", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60", "65", "70", "80", "85", "90", "95", "100", "110", "120", "130", "140", "150", "160", "170", "180", "190", "200", "220", "240", "260", "280", "300", "320", "340", "360", "380", "400"})
        Me.TSCBTranslationImage.Name = "TSCBTranslationImage"
        Me.TSCBTranslationImage.Size = New System.Drawing.Size(75, 23)
        '
        'ScrollDownToolStripMenuItem
        '
        Me.ScrollDownToolStripMenuItem.Name = "ScrollDownToolStripMenuItem"
        Me.ScrollDownToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ScrollDownToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ScrollDownToolStripMenuItem.Text = "Scroll Down"
        '
        'ScrollUpToolStripMenuItem
        '
        Me.ScrollUpToolStripMenuItem.Name = "ScrollUpToolStripMenuItem"
        Me.ScrollUpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ScrollUpToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.ScrollUpToolStripMenuItem.Text = "Scroll Up"
        '
        'NotifyIcon2
        '
        Me.NotifyIcon2.ContextMenuStrip = Me.ctxTray
        Me.NotifyIcon2.Icon = CType(resources.GetObject("NotifyIcon2.Icon"), System.Drawing.Icon)
        Me.NotifyIcon2.Text = "Abjad ا ب ج د"
        '
        'tmrscroll
        '
        Me.tmrscroll.Interval = 60
        '
        'RibbonItemGroup2
        '
        Me.RibbonItemGroup2.Items.Add(Me.btntxtbackcolor)
        Me.RibbonItemGroup2.Items.Add(Me.btntextcolor)
        Me.RibbonItemGroup2.Text = "RibbonItemGroup2"
        '
        'btntxtbackcolor
        '
        Me.btntxtbackcolor.Image = My.Resources.Resources.hilight16
        Me.btntxtbackcolor.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btntxtbackcolor.SmallImage = My.Resources.Resources.hilight16
        Me.btntxtbackcolor.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btntxtbackcolor.Text = "RibbonButton8"
        '
        'btntextcolor
        '
        Me.btntextcolor.Image = CType(resources.GetObject("btntextcolor.Image"), System.Drawing.Image)
        Me.btntextcolor.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btntextcolor.SmallImage = My.Resources.Resources.fontcolor16
        Me.btntextcolor.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.btntextcolor.Text = "RibbonButton9"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.Text = "RibbonPanel4"
        '
        'CMSimagetool
        '
        Me.CMSimagetool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboardToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ViewToolStripMenuItem})
        Me.CMSimagetool.Name = "ContextMenuStrip1"
        Me.CMSimagetool.Size = New System.Drawing.Size(175, 70)
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy To Clipboard"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.FileName = "image"
        Me.SaveFileDialog2.Filter = resources.GetString("SaveFileDialog2.Filter")
        '
        'cborss
        '
        Me.cborss.Text = ""
        Me.cborss.TextBoxText = ""
        Me.cborss.TextBoxWidth = 140
        '
        'Ribbon1
        '
        Me.Ribbon1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Ribbon1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.Minimized = False
        Me.Ribbon1.AllowDrop = True
        Me.Ribbon1.Name = "Ribbon1"
        Me.Ribbon1.OrbDropDown.BorderRoundness = 8
        Me.Ribbon1.OrbDropDown.Location = New System.Drawing.Point(0, 0)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.menunew)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.menuopen)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.menusave)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.menusaveas)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.menubtnprint1)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.menuclose)
        Me.Ribbon1.OrbDropDown.MenuItems.Add(Me.menuexit)
        Me.Ribbon1.OrbDropDown.Name = ""
        Me.Ribbon1.OrbDropDown.OptionItems.Add(Me.btnexit)
        Me.Ribbon1.OrbDropDown.OptionItems.Add(Me.btnShortcutEditor)
        Me.Ribbon1.OrbDropDown.Size = New System.Drawing.Size(527, 380)
        Me.Ribbon1.OrbDropDown.TabIndex = 0
        Me.Ribbon1.OrbImage = CType(resources.GetObject("Ribbon1.OrbImage"), System.Drawing.Image)
        Me.Ribbon1.OrbText = "File"
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnNew)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnSave)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnundo)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnredo)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnprint)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnopen)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnzoomdefault)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnzoomin)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnzoomout)
        Me.Ribbon1.QuickAcessToolbar.Items.Add(Me.btnCloseTop)
        Me.Ribbon1.Size = New System.Drawing.Size(907, 149)
        Me.Ribbon1.TabIndex = 0
        Me.Ribbon1.Tabs.Add(Me.TabHome)
        Me.Ribbon1.Tabs.Add(Me.tabedit)
        Me.Ribbon1.Tabs.Add(Me.TabKeyboard)
        Me.Ribbon1.Tabs.Add(Me.taboptions)
        Me.Ribbon1.Tabs.Add(Me.tabaddons)
        Me.Ribbon1.Tabs.Add(Me.TabTheme)
        Me.Ribbon1.Tabs.Add(Me.TabHelp)
        Me.Ribbon1.TabsMargin = New System.Windows.Forms.Padding(12, 26, 20, 0)
        Me.Ribbon1.Text = "File"
        '
        'menunew
        '
        Me.menunew.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menunew.Image = My.Resources.Resources.newdocument32
        Me.menunew.SmallImage = My.Resources.Resources.newdocument32
        Me.menunew.Text = "New"
        Me.menunew.ToolTip = "Open New Tab"
        '
        'menuopen
        '
        Me.menuopen.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menuopen.DropDownItems.Add(Me.menuopenmulti)
        Me.menuopen.Image = My.Resources.Resources.open32
        Me.menuopen.SmallImage = My.Resources.Resources.open32
        Me.menuopen.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.menuopen.Text = "Open"
        '
        'menuopenmulti
        '
        Me.menuopenmulti.DescriptionBounds = New System.Drawing.Rectangle(46, 25, 315, 28)
        Me.menuopenmulti.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menuopenmulti.Image = My.Resources.Resources.open32
        Me.menuopenmulti.SmallImage = My.Resources.Resources.open32
        Me.menuopenmulti.Text = "Open Multiple Files"
        '
        'menusave
        '
        Me.menusave.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menusave.Image = My.Resources.Resources.save32
        Me.menusave.SmallImage = My.Resources.Resources.save32
        Me.menusave.Text = "Save"
        '
        'menusaveas
        '
        Me.menusaveas.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menusaveas.Image = My.Resources.Resources.saveas32
        Me.menusaveas.SmallImage = My.Resources.Resources.saveas32
        Me.menusaveas.Text = "Save As"
        '
        'menubtnprint1
        '
        Me.menubtnprint1.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menubtnprint1.DropDownItems.Add(Me.menubtnprint)
        Me.menubtnprint1.DropDownItems.Add(Me.menubtnprintpreview)
        Me.menubtnprint1.DropDownItems.Add(Me.rtbprintsetiings)
        Me.menubtnprint1.Image = My.Resources.Resources.print321
        Me.menubtnprint1.SmallImage = My.Resources.Resources.print321
        Me.menubtnprint1.Style = System.Windows.Forms.RibbonButtonStyle.SplitDropDown
        Me.menubtnprint1.Text = "Print"
        '
        'menubtnprint
        '
        Me.menubtnprint.Description = "Select a printer, number of copies and other options before printing"
        Me.menubtnprint.DescriptionBounds = New System.Drawing.Rectangle(46, 25, 315, 28)
        Me.menubtnprint.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menubtnprint.Image = My.Resources.Resources.print321
        Me.menubtnprint.SmallImage = My.Resources.Resources.print321
        Me.menubtnprint.Text = "Print"
        '
        'menubtnprintpreview
        '
        Me.menubtnprintpreview.Description = "Preview and make changes to pages before printing."
        Me.menubtnprintpreview.DescriptionBounds = New System.Drawing.Rectangle(46, 78, 315, 28)
        Me.menubtnprintpreview.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menubtnprintpreview.Image = My.Resources.Resources.printpreview32
        Me.menubtnprintpreview.SmallImage = My.Resources.Resources.printpreview32
        Me.menubtnprintpreview.Text = "Prin Preview"
        '
        'rtbprintsetiings
        '
        Me.rtbprintsetiings.Description = "Page Settings"
        Me.rtbprintsetiings.DescriptionBounds = New System.Drawing.Rectangle(46, 131, 315, 28)
        Me.rtbprintsetiings.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.rtbprintsetiings.Image = My.Resources.Resources.prepare32
        Me.rtbprintsetiings.SmallImage = My.Resources.Resources.prepare32
        Me.rtbprintsetiings.Text = "Page Setup"
        '
        'menuclose
        '
        Me.menuclose.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menuclose.Image = My.Resources.Resources.close
        Me.menuclose.SmallImage = My.Resources.Resources.close
        Me.menuclose.Text = "Close File"
        '
        'menuexit
        '
        Me.menuexit.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.menuexit.Image = My.Resources.Resources.close32
        Me.menuexit.SmallImage = My.Resources.Resources.close32
        Me.menuexit.Text = "Exit"
        '
        'btnexit
        '
        Me.btnexit.Image = My.Resources.Resources.cancel1
        Me.btnexit.SmallImage = My.Resources.Resources.cancel1
        Me.btnexit.Text = "Exit"
        '
        'btnShortcutEditor
        '
        Me.btnShortcutEditor.Image = My.Resources.Resources.asterisk_yellow
        Me.btnShortcutEditor.SmallImage = My.Resources.Resources.asterisk_yellow
        Me.btnShortcutEditor.Text = "Shortcut Editor"
        '
        'btnNew
        '
        Me.btnNew.Image = CType(resources.GetObject("btnNew.Image"), System.Drawing.Image)
        Me.btnNew.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnNew.SmallImage = My.Resources.Resources.input_keyboard
        Me.btnNew.Text = "RibbonButton1"
        Me.btnNew.ToolTip = "Open New Tab"
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnSave.SmallImage = My.Resources.Resources.save16
        Me.btnSave.Text = "RibbonButton2"
        '
        'btnundo
        '
        Me.btnundo.Image = CType(resources.GetObject("btnundo.Image"), System.Drawing.Image)
        Me.btnundo.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnundo.SmallImage = My.Resources.Resources.undo16
        Me.btnundo.Text = "RibbonButton3"
        '
        'btnredo
        '
        Me.btnredo.Image = CType(resources.GetObject("btnredo.Image"), System.Drawing.Image)
        Me.btnredo.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnredo.SmallImage = My.Resources.Resources.redo
        Me.btnredo.Text = "RibbonButton4"
        '
        'btnprint
        '
        Me.btnprint.Image = CType(resources.GetObject("btnprint.Image"), System.Drawing.Image)
        Me.btnprint.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnprint.SmallImage = My.Resources.Resources.printer
        Me.btnprint.Text = "RibbonButton5"
        '
        'btnopen
        '
        Me.btnopen.Image = CType(resources.GetObject("btnopen.Image"), System.Drawing.Image)
        Me.btnopen.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnopen.SmallImage = My.Resources.Resources.open16
        Me.btnopen.Text = "RibbonButton6"
        '
        'btnzoomdefault
        '
        Me.btnzoomdefault.Image = CType(resources.GetObject("btnzoomdefault.Image"), System.Drawing.Image)
        Me.btnzoomdefault.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnzoomdefault.SmallImage = My.Resources.Resources.zoom1
        Me.btnzoomdefault.Text = "RibbonButton1"
        '
        'btnzoomin
        '
        Me.btnzoomin.Image = CType(resources.GetObject("btnzoomin.Image"), System.Drawing.Image)
        Me.btnzoomin.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnzoomin.SmallImage = My.Resources.Resources.zoom_in1
        Me.btnzoomin.Text = "RibbonButton1"
        '
        'btnzoomout
        '
        Me.btnzoomout.Image = CType(resources.GetObject("btnzoomout.Image"), System.Drawing.Image)
        Me.btnzoomout.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnzoomout.SmallImage = My.Resources.Resources.zoom_out1
        Me.btnzoomout.Text = "RibbonButton2"
        '
        'btnCloseTop
        '
        Me.btnCloseTop.Image = CType(resources.GetObject("btnCloseTop.Image"), System.Drawing.Image)
        Me.btnCloseTop.MaxSizeMode = System.Windows.Forms.RibbonElementSizeMode.Compact
        Me.btnCloseTop.SmallImage = My.Resources.Resources.cancel
        Me.btnCloseTop.Text = "RibbonButton3"
        '
        'TabTheme
        '
        Me.TabTheme.Panels.Add(Me.panelthemes)
        Me.TabTheme.Text = "Themes"
        '
        'panelthemes
        '
        Me.panelthemes.Items.Add(Me.btnBlue)
        Me.panelthemes.Items.Add(Me.btnSilverBlack)
        Me.panelthemes.Text = "Styles"
        '
        'btnBlue
        '
        Me.btnBlue.Image = My.Resources.Resources._1372414556_star_blue
        Me.btnBlue.SmallImage = CType(resources.GetObject("btnBlue.SmallImage"), System.Drawing.Image)
        Me.btnBlue.Text = "Blue"
        '
        'btnSilverBlack
        '
        Me.btnSilverBlack.Image = My.Resources.Resources._1372414549_star_silver
        Me.btnSilverBlack.SmallImage = CType(resources.GetObject("btnSilverBlack.SmallImage"), System.Drawing.Image)
        Me.btnSilverBlack.Text = "Silver Black"
        '
        'TabHelp
        '
        Me.TabHelp.Panels.Add(Me.RibbonPanel1)
        Me.TabHelp.Text = "Help"
        Me.TabHelp.ToolTipTitle = "Help"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.Items.Add(Me.btnAboutMe)
        Me.RibbonPanel1.Items.Add(Me.btnHomePage)
        Me.RibbonPanel1.Text = "About"
        '
        'btnAboutMe
        '
        Me.btnAboutMe.Image = My.Resources.Resources._1372414302_about
        Me.btnAboutMe.SmallImage = CType(resources.GetObject("btnAboutMe.SmallImage"), System.Drawing.Image)
        Me.btnAboutMe.Text = "About Me"
        '
        'btnHomePage
        '
        Me.btnHomePage.Image = My.Resources.Resources._2013062801083939_easyicon_net_32
        Me.btnHomePage.SmallImage = CType(resources.GetObject("btnHomePage.SmallImage"), System.Drawing.Image)
        Me.btnHomePage.Text = "Home Page"
        '
        'tbnmultiopen
        '
        Me.tbnmultiopen.DescriptionBounds = New System.Drawing.Rectangle(30, 25, 331, 28)
        Me.tbnmultiopen.DropDownArrowDirection = System.Windows.Forms.RibbonArrowDirection.Left
        Me.tbnmultiopen.Image = My.Resources.Resources.open32
        Me.tbnmultiopen.SmallImage = My.Resources.Resources.open32
        Me.tbnmultiopen.Text = "Open Multiple"
        '
        'EeditorCMS
        '
        Me.EeditorCMS.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EeditorCMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpellCheckMenuitem, Me.CopyCMS, Me.CutCMS, Me.PasteCMS, Me.DeleteCMS, Me.SelectAllCMS, Me.ToolStripSeparator1, Me.SelectedTextToolStripMenuItem})
        Me.EeditorCMS.MaximumSize = New System.Drawing.Size(0, 400)
        Me.EeditorCMS.Name = "MyMenu2"
        Me.EeditorCMS.Size = New System.Drawing.Size(182, 220)
        '
        'SpellCheckMenuitem
        '
        Me.SpellCheckMenuitem.Image = My.Resources.Resources.spellcheck
        Me.SpellCheckMenuitem.Name = "SpellCheckMenuitem"
        Me.SpellCheckMenuitem.Size = New System.Drawing.Size(181, 30)
        Me.SpellCheckMenuitem.Text = "املا"
        Me.SpellCheckMenuitem.Visible = False
        '
        'CopyCMS
        '
        Me.CopyCMS.Image = CType(resources.GetObject("CopyCMS.Image"), System.Drawing.Image)
        Me.CopyCMS.Name = "CopyCMS"
        Me.CopyCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CopyCMS.Size = New System.Drawing.Size(181, 30)
        Me.CopyCMS.Text = "Copy"
        '
        'CutCMS
        '
        Me.CutCMS.Image = CType(resources.GetObject("CutCMS.Image"), System.Drawing.Image)
        Me.CutCMS.Name = "CutCMS"
        Me.CutCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CutCMS.Size = New System.Drawing.Size(181, 30)
        Me.CutCMS.Text = "Cut "
        '
        'PasteCMS
        '
        Me.PasteCMS.Image = CType(resources.GetObject("PasteCMS.Image"), System.Drawing.Image)
        Me.PasteCMS.Name = "PasteCMS"
        Me.PasteCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PasteCMS.Size = New System.Drawing.Size(181, 30)
        Me.PasteCMS.Text = "Paste "
        '
        'DeleteCMS
        '
        Me.DeleteCMS.Image = CType(resources.GetObject("DeleteCMS.Image"), System.Drawing.Image)
        Me.DeleteCMS.Name = "DeleteCMS"
        Me.DeleteCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeleteCMS.Size = New System.Drawing.Size(181, 30)
        Me.DeleteCMS.Text = "Delete"
        '
        'SelectAllCMS
        '
        Me.SelectAllCMS.Image = CType(resources.GetObject("SelectAllCMS.Image"), System.Drawing.Image)
        Me.SelectAllCMS.Name = "SelectAllCMS"
        Me.SelectAllCMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelectAllCMS.Size = New System.Drawing.Size(181, 30)
        Me.SelectAllCMS.Text = "Select all"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(178, 6)
        '
        'SelectedTextToolStripMenuItem
        '
        Me.SelectedTextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NumbersToWordsCMS})
        Me.SelectedTextToolStripMenuItem.Name = "SelectedTextToolStripMenuItem"
        Me.SelectedTextToolStripMenuItem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelectedTextToolStripMenuItem.Size = New System.Drawing.Size(181, 30)
        Me.SelectedTextToolStripMenuItem.Text = "Selected Text"
        '
        'NumbersToWordsCMS
        '
        Me.NumbersToWordsCMS.Name = "NumbersToWordsCMS"
        Me.NumbersToWordsCMS.Size = New System.Drawing.Size(148, 30)
        Me.NumbersToWordsCMS.Text = "1 To ایک"
        Me.NumbersToWordsCMS.ToolTipText = "Convert Words To Numbers"
        '
        'CTtextcolor
        '
        Me.CTtextcolor.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.CTtextcolor.Name = "CTtextcolor"
        Me.CTtextcolor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CTtextcolor.Size = New System.Drawing.Size(107, 100)
        '
        'CTbackcolor
        '
        Me.CTbackcolor.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.CTbackcolor.Name = "CTbackcolor"
        Me.CTbackcolor.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CTbackcolor.Size = New System.Drawing.Size(107, 100)
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AllowDrop = True
        Me.ClientSize = New System.Drawing.Size(907, 460)
        Me.Controls.Add(Me.MenuToolStrip)
        Me.Controls.Add(Me.FATabS)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Ribbon1)
        Me.Name = "frmMain"
        Me.Text = "Abjad 2013"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.FATabS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FATabS.ResumeLayout(False)
        Me.TabCMS.ResumeLayout(False)
        Me.testItem.ResumeLayout(False)
        CType(Me.crobPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuToolStrip.ResumeLayout(False)
        Me.MenuToolStrip.PerformLayout()
        Me.ctxTray.ResumeLayout(False)
        Me.CMSTranslationImage.ResumeLayout(False)
        Me.CMSimagetool.ResumeLayout(False)
        Me.EeditorCMS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
