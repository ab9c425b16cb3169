' Declares the main window as a ribbon form, with every ribbon tab, panel, button, combo box, menu
' item, rich text box, dialog and background component held as a field. A few private values sit
' beside them for printing, panning and a context menu. Every control field is Friend WithEvents,
' so handlers bound with Handles clauses anywhere in this partial class stay attached when a field
' is given a new control. Friend access also lets other code in the same assembly reach these
' controls directly.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging
Imports System.Media
Imports System.Threading
Imports System.IO.IsolatedStorage
Imports AutocompleteMenuNS
Imports System.ComponentModel
Imports NHunspell
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Text.Encoding
Imports Abjad.NativeMethods
Imports Abjad.WordEditor

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop. A Tick handler
    ''' may therefore touch controls directly, but a slow one freezes the window. The timer does
    ''' nothing until Enabled is set or Start is called.
    ''' </summary>
    Friend WithEvents tmrscroll As System.Windows.Forms.Timer
    Friend WithEvents panelDict As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnclipboarddict As System.Windows.Forms.RibbonButton
    Friend WithEvents btnmouseclickdict As System.Windows.Forms.RibbonButton
    Friend WithEvents panelspell As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnurduspell As System.Windows.Forms.RibbonButton
    ''' <summary>
    ''' The name pamelautocomplete is kept as written. Renaming a WithEvents field means renaming
    ''' every Handles clause and designer reference that uses it, or the build breaks.
    ''' </summary>
    Friend WithEvents pamelautocomplete As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnautocomplete As System.Windows.Forms.RibbonButton
    Friend WithEvents btnNewwords As System.Windows.Forms.RibbonButton
    Friend WithEvents ntmAutoCompleFont As System.Windows.Forms.RibbonButton
    Friend WithEvents panelmisc As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnstartup As System.Windows.Forms.RibbonButton
    Friend WithEvents btndesktopshortcut As System.Windows.Forms.RibbonButton
    Friend WithEvents btnfileassociation As System.Windows.Forms.RibbonButton
    Friend WithEvents btnTextassociation As System.Windows.Forms.RibbonButton
    Friend WithEvents btnRTFassociation As System.Windows.Forms.RibbonButton
    Friend WithEvents tabaddons As System.Windows.Forms.RibbonTab
    Friend WithEvents panelModes As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnNightMode As System.Windows.Forms.RibbonButton
    Friend WithEvents btnreadingmde As System.Windows.Forms.RibbonButton
    Friend WithEvents btntexttranslation As System.Windows.Forms.RibbonButton
    Friend WithEvents btnImageTyping As System.Windows.Forms.RibbonButton
    Friend WithEvents panelrss As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnrss As System.Windows.Forms.RibbonButton
    Friend WithEvents panelReadeng As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnReadEng As System.Windows.Forms.RibbonButton
    Friend WithEvents btnengplay As System.Windows.Forms.RibbonButton
    Friend WithEvents btnengpause As System.Windows.Forms.RibbonButton
    Friend WithEvents btnengstop As System.Windows.Forms.RibbonButton
    Friend WithEvents btnreadselected As System.Windows.Forms.RibbonButton
    Friend WithEvents btnpastetext As System.Windows.Forms.RibbonButton
    Friend WithEvents btnUppercase As System.Windows.Forms.RibbonButton
    Friend WithEvents btnLowercase As System.Windows.Forms.RibbonButton
    Friend WithEvents btnPropercase As System.Windows.Forms.RibbonButton
    Friend WithEvents btnRemoveArab As System.Windows.Forms.RibbonButton
    Friend WithEvents btnlineSpace As System.Windows.Forms.RibbonButton
    Friend WithEvents btnlinespace1 As System.Windows.Forms.RibbonButton
    Friend WithEvents btnlinespace15 As System.Windows.Forms.RibbonButton
    Friend WithEvents btnlinespace2 As System.Windows.Forms.RibbonButton
    Friend WithEvents menuopenmulti As System.Windows.Forms.RibbonDescriptionMenuItem
    Friend WithEvents paneltypingspeedtest As System.Windows.Forms.RibbonPanel
    Friend WithEvents cbotypingtest As System.Windows.Forms.RibbonComboBox
    Friend WithEvents btnstarttypingtest As System.Windows.Forms.RibbonButton
    Friend WithEvents panelMisc2 As System.Windows.Forms.RibbonPanel
    Friend WithEvents btnexplorer As System.Windows.Forms.RibbonButton
    Friend WithEvents btnbasket As System.Windows.Forms.RibbonButton
    Friend WithEvents btndict As System.Windows.Forms.RibbonButton
    Friend WithEvents btntypinggame As System.Windows.Forms.RibbonButton
    Friend WithEvents btnzoomdefault As System.Windows.Forms.RibbonButton
    Friend WithEvents panelcolor As System.Windows.Forms.RibbonPanel
    Friend WithEvents btntxtcolour As System.Windows.Forms.RibbonButton
    Friend WithEvents btnbackColour As System.Windows.Forms.RibbonButton
    Friend WithEvents btnzoomin As System.Windows.Forms.RibbonButton
    Friend WithEvents btnzoomout As System.Windows.Forms.RibbonButton
    Friend WithEvents btnCloseTop As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonItemGroup2 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents btntxtbackcolor As System.Windows.Forms.RibbonButton
    Friend WithEvents btntextcolor As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonPanel4 As System.Windows.Forms.RibbonPanel
    Friend WithEvents cbofont As System.Windows.Forms.RibbonComboBox
    Friend WithEvents cbofontsize As System.Windows.Forms.RibbonComboBox
    Friend WithEvents RibbonItemGroup8 As System.Windows.Forms.RibbonItemGroup
    ''' <summary>
    ''' CTbackcolor is typed by the program's own ColorTable from Abjad.WordEditor rather than by a
    ''' framework control, so its members and events come from that namespace.
    ''' </summary>
    Friend WithEvents CTbackcolor As Abjad.WordEditor.ColorTable
    ''' <summary>
    ''' Keep1, rtbstyles and rtbtemp share the ExtendedRichTextBox type but are separate instances.
    ''' Text or formatting placed in one does not show in the others unless code copies it across.
    ''' </summary>
    Friend WithEvents Keep1 As ExtendedRichTextBox
    Friend WithEvents rtbstyles As ExtendedRichTextBox
    Friend WithEvents btnTemplate As System.Windows.Forms.RibbonButton
    Friend WithEvents btnimagetool As System.Windows.Forms.RibbonButton
    Friend WithEvents crobPictureBox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' CMSimagetool is a ContextMenuStrip that shows only once it is assigned to a control's
    ''' ContextMenuStrip property or opened from code. The three menu item fields after it are its
    ''' entries.
    ''' </summary>
    Friend WithEvents CMSimagetool As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btndocinfo As System.Windows.Forms.RibbonButton
    ''' <summary>
    ''' MenuToolStrip carries a classic File and Edit menu tree beside the ribbon. Its separators
    ''' are fields too, so code can show or hide them together with the items around them.
    ''' </summary>
    Friend WithEvents MenuToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenNewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PageSetupMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BoldMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItalicMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnderlineMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrikethroughMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NormalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BuletsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hostlangswitcher As RibbonHost
    Friend WithEvents btnlangswitch As RibbonButton
    Friend WithEvents TabTheme As RibbonTab
    Friend WithEvents panelthemes As RibbonPanel
    Friend WithEvents btnBlue As RibbonButton
    Friend WithEvents btnSilverBlack As RibbonButton
    Friend WithEvents rtbtemp As ExtendedRichTextBox
    Friend WithEvents btnformat As RibbonButton
    Friend WithEvents btnShortcutEditor As RibbonOrbOptionButton
    Friend WithEvents panellangmisc As RibbonPanel
    Friend WithEvents chboxdetectlangchange As RibbonCheckBox
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents btnSpellCheck As RibbonButton
    Friend WithEvents btnsymbols As RibbonButton
    Friend WithEvents btneditsymbol As RibbonButton
    Friend WithEvents hosttable As RibbonHost
    ''' <summary>
    ''' A ribbon text box holds its value as text. Turning it into a table width needs parsing that
    ''' copes with an empty or non-numeric entry.
    ''' </summary>
    Friend WithEvents txttablewidth As RibbonTextBox
    Friend WithEvents btnShortCutText As RibbonButton
    Friend WithEvents btnEditShortcutText As RibbonButton
    Friend WithEvents ShortCutTextToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabHelp As RibbonTab
    Friend WithEvents RibbonPanel1 As RibbonPanel
    Friend WithEvents btnAboutMe As RibbonButton
    Friend WithEvents btnHomePage As RibbonButton
    Friend WithEvents ListBox1 As ListBox
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch any control above. ProgressChanged
    ''' and RunWorkerCompleted are raised on the UI thread when RunWorkerAsync is called from it.
    ''' Calling RunWorkerAsync again while IsBusy is True throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' A Boolean field starts as False, so any test of it before its first assignment takes the
    ''' False branch.
    ''' </summary>
    Private ConfirmChangeStyle As Boolean

    ''' <summary>
    ''' Dim at class level makes this field Private. It starts as Nothing, not as an empty string,
    ''' so calling a String instance method on it before assignment throws NullReferenceException.
    ''' </summary>
    Dim tmpNum As String

    ''' <summary>
    ''' Declared without New, so it stays Nothing until assigned, and any print path must set it
    ''' before using it.
    ''' </summary>
    Private printRtf As Abjad.WordEditor.PrintRichText
    ''' <summary>
    ''' Public, so any code holding this form can replace or alter the page settings. Every print
    ''' object shares this one instance. A PageSettings created without a PrinterSettings takes its
    ''' values from the default printer.
    ''' </summary>
    Public mypageSettings As New System.Drawing.Printing.PageSettings

    ''' <summary>
    ''' Point is a structure, so this field is never Nothing and starts at (0, 0). That default
    ''' cannot be told apart from a start point actually stored at the top-left corner.
    ''' </summary>
    Dim m_PanStartPoint As Point

    ''' <summary>
    ''' Built by its field initializer during construction, so this menu exists from the start
    ''' rather than being Nothing. It is not among the WithEvents fields, so it cannot take Handles
    ''' clauses, and any handlers for it must be attached with AddHandler.
    ''' </summary>
    Private tempdictmenu As New System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Like ConfirmChangeStyle, this flag starts as False. Being Private, it can be set only by
    ''' this form's own code.
    ''' </summary>
    Private posted As Boolean

End Class
