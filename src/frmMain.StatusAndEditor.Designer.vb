Partial Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    Friend WithEvents rtbprintsetiings As RibbonDescriptionMenuItem
    Friend WithEvents menuclose As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents MoveBottomBtn As ToolStripButton
    Friend WithEvents MoveDownBtn As ToolStripButton
    Friend WithEvents MoveUpBtn As ToolStripButton
    Friend WithEvents MoveTopBtn As ToolStripButton
    Friend WithEvents RemeainingTimeLable As ToolStripStatusLabel
    Friend WithEvents LinesStatusBarItem As ToolStripDropDownButton
    Friend WithEvents GoToLineToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripTextBox1 As ToolStripTextBox
    Friend WithEvents LanguageStatusbarItem As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ArabicStatusBarItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrduStatusBarItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PashtoStatusBarItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SindhiStatusBarItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PersianStatusBarItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HindiStatusBarItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishStatusBarItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChractersLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FATabS As FarsiLibrary.Win.FATabStrip
    Friend WithEvents testItem As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents RichTextBox1 As ExtendedRichTextBox
    Friend WithEvents EeditorCMS As MyMenu
    Friend WithEvents SpellCheckMenuitem As ToolStripMenuItem
    Friend WithEvents CopyCMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutCMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteCMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteCMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllCMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedTextToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NumbersToWordsCMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutocompleteMenu1 As AutocompleteMenuNS.AutocompleteMenu
    Friend WithEvents tmrWait As System.Windows.Forms.Timer
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Private WithEvents pannelclipboard As System.Windows.Forms.RibbonPanel
    Private WithEvents panelfont As System.Windows.Forms.RibbonPanel
    Private WithEvents ribbonParagraph As System.Windows.Forms.RibbonPanel
    Private WithEvents Panelstyles As System.Windows.Forms.RibbonPanel
    Friend WithEvents Paneledit As System.Windows.Forms.RibbonPanel
    Private WithEvents TabHome As System.Windows.Forms.RibbonTab
    Friend WithEvents menuexit As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents btnexit As System.Windows.Forms.RibbonOrbOptionButton
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon

End Class
