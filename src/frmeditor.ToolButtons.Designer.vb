Partial Class frmeditor
    Inherits System.Windows.Forms.Form

    Friend WithEvents DeleteBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator50 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomOutBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ZoomInBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator49 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DateTimeBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents InsertPictureBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents InsertTableBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents lineSpacing As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents lineSpace1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lineSpace1pt5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lineSpace2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNumberedList As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents CapitalLettersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SmallLettersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CapitalRomanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SmallRomanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BulitBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator54 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DecreseIndentBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents IncreseIndentBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextColorBtn As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TextBackColorBtn As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImageToolBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileExplorerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMultiFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddonsToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ReadingModeBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents DropBasketToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddonsBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NightModeBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabCloseBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileExplorerBtn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ReadEnglishMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReadSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PauseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
