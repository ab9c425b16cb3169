' Declares the controls, menu items and toolbar buttons of a rich text editing window, plus fields
' for printing and page setup, as one part of a partial Form class. The controls are Friend
' WithEvents, so Handles clauses anywhere in the class can bind their events, and assigning a new
' object to one of these fields moves those handlers to the new object. Every reference field here
' starts as Nothing and must be assigned before use. The pan start point is a structure, so it
' starts at its default.
Imports System
Imports System.Threading
Imports ExpTextBox
Imports System.Net.WebClient
Imports System.Xml.XPath
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Windows.Forms
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-visual components such as the tooltip and autocomplete menu. In the Windows Forms
    ''' designer pattern, these components are disposed together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WordUpHomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContributeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FontBtn As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' This is the main editing surface. Its type comes from the Abjad namespace rather than
    ''' Windows Forms, so any extra members it has are defined there.
    ''' </summary>
    Friend WithEvents RichTextBox1 As Abjad.ExtendedRichTextBox
    Friend WithEvents JustifyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnderlineBtn As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripDropDownButton opens its DropDownItems when clicked. Its items belong to that
    ''' button, not to the strip itself.
    ''' </summary>
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton

    '---------------------------------------------------------------------------
    ' Label et item du sous-menu souligner
    '---------------------------------------------------------------------------
    Friend WithEvents NormalUnderlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleUnderlineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleWaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DottedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashDotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashDotDotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HeavyWaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LongDashToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThickToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThickDashToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThickDashDotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThickDashDotDotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThickDottedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThickLongDashToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The trailing 1 keeps this name separate from any other item named None. Handles clauses
    ''' refer to the exact name, so renaming it means updating them too.
    ''' </summary>
    Friend WithEvents NoneToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    '---------------------------------------------------------------------------

    Friend WithEvents SpellCheckMenuitem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpellCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UrduToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This component comes from the AutocompleteMenuNS namespace. Like the tooltip, it is a
    ''' component rather than a control placed on a strip.
    ''' </summary>
    Friend WithEvents AutocompleteMenu1 As AutocompleteMenuNS.AutocompleteMenu
    Friend WithEvents ToolsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator48 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UndoBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents RedoBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents CutBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteBtn As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' One ToolTip instance can serve many controls, because each control gets its own text through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents OnMouseClickDictionaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisualStudio2010ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarkThemeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2003BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OfficeClassicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is a drop-down button, so its entries sit in its own DropDownItems collection.
    ''' </summary>
    Friend WithEvents QuickStylesBtn As System.Windows.Forms.ToolStripDropDownButton

    Friend WithEvents ApplicationLanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripComboBox hosts a combo box inside a tool strip or drop-down. Its selected value
    ''' is read through its Items and SelectedItem, just as with an ordinary combo box.
    ''' </summary>
    Friend WithEvents AppLangCB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlignLeftBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignCenterBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents AlignRightBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents JustifyBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents TemplateBtn As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents SpellCheckBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ShortcutEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LanguageSwitcherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This combo box is hosted the same way as the application language box, as a separate
    ''' ToolStripComboBox with its own items.
    ''' </summary>
    Friend WithEvents Langswitchercbo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents SwitchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetectLanguageChangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectedTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NumbersToWordsCMS As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The name is spelled as it stands. Any rename must also change every reference and Handles
    ''' clause that uses it.
    ''' </summary>
    Friend WithEvents ChractersLabel As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' A class-level Dim is private to the form. This string is Nothing until code assigns it.
    ''' </summary>
    Dim tmpNum As String

    ''' <summary>
    ''' This field is not WithEvents and is not created here. It is Nothing until an instance is
    ''' assigned, so printing code must create it first.
    ''' </summary>
    Dim printRtf As WordEditor.PrintRichText 'Class For printing rtf Files
    ''' <summary>
    ''' The field is Public, so other classes can read or replace these page settings. It is Nothing
    ''' until assigned, so code that uses it must check for that or create it first.
    ''' </summary>
    Public mypageSettings As PageSettings 'Settings For Printing

    ' Code Used For Panning or Scrooling
    Private m_PanStartPoint As Point

End Class
