Imports System.Windows.Forms.RichTextBoxFinds
Imports System.Drawing.Printing
Imports ExpTreeLib
Imports AutocompleteMenuNS


Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm

#Region "Home TAB"
#End Region

#Region "styles"
#End Region

#Region "Insert"
#End Region

#Region "image tools"
#End Region

#Region "changes"
#End Region

#Region "menu"
#End Region

End Class
