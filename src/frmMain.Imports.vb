#Region "Imports"

Imports System
Imports System.Media
Imports System.Drawing
Imports System.Threading
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports Animator
Imports System.Windows.Forms
Imports System.Resources

Imports AutocompleteMenuNS
Imports NHunspell
Imports System.Media.SoundPlayer
Imports System.Drawing.Imaging

#End Region


Partial Public Class frmMain
    Inherits System.Windows.Forms.RibbonForm


#Region "Ribbon Designer generated Component Objects"
#End Region

End Class
