Partial Class frmeditor
    Inherits System.Windows.Forms.Form

    Friend WithEvents DropBasketBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents UrduTypingGameBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ReadTextBtn As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ResumeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabCMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoveBottomBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveDownBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveUpBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveTopBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents PasteTextToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileAssociationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileAsscociateLenghtCB As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents AssociateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FATabS As FarsiLibrary.Win.FATabStrip
    Friend WithEvents testItem As FarsiLibrary.Win.FATabStripItem
    Friend WithEvents RemoveArabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddShourtcutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesktopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TranslationModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextTranslationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageTranslationTypingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMSTranslationImage As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomInToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSCBTranslationImage As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ScrollDownToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScrollUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RightToLeftToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DictionaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NightModeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadingModeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StylesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OfficeXPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
