Partial Class frmMain
    Inherits System.Windows.Forms.RibbonForm

    Friend WithEvents btnpaste As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonSeparator1 As System.Windows.Forms.RibbonSeparator
    Friend WithEvents btncut As System.Windows.Forms.RibbonButton
    Friend WithEvents btncopy As System.Windows.Forms.RibbonButton

    Private WithEvents ribbonItemGroup4 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents RibbonItemGroup1 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents btnbold As System.Windows.Forms.RibbonButton
    Friend WithEvents btnitalic As System.Windows.Forms.RibbonButton
    Friend WithEvents btnunderline As System.Windows.Forms.RibbonButton
    Friend WithEvents btnstrike As System.Windows.Forms.RibbonButton
    Friend WithEvents btnsubscript As System.Windows.Forms.RibbonButton
    Friend WithEvents btnsuperscript As System.Windows.Forms.RibbonButton
    Friend WithEvents btncase As System.Windows.Forms.RibbonButton
    Friend WithEvents Ribbon1 As System.Windows.Forms.Ribbon
    Friend WithEvents RibbonItemGroup3 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents btnfontbig As System.Windows.Forms.RibbonButton
    Friend WithEvents btnfontsmall As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonItemGroup5 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents RibbonItemGroup6 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents btnbullet As System.Windows.Forms.RibbonButton
    Friend WithEvents btnnumbers As System.Windows.Forms.RibbonButton
    Friend WithEvents btnindentin As System.Windows.Forms.RibbonButton
    Friend WithEvents btnindentde As System.Windows.Forms.RibbonButton
    Friend WithEvents RibbonItemGroup7 As System.Windows.Forms.RibbonItemGroup
    Friend WithEvents btnalignleft As System.Windows.Forms.RibbonButton
    Friend WithEvents btnaligncenter As System.Windows.Forms.RibbonButton
    Friend WithEvents btnalignright As System.Windows.Forms.RibbonButton
    Friend WithEvents btnalign As System.Windows.Forms.RibbonButton
    Friend WithEvents lststyles As System.Windows.Forms.RibbonButtonList
    Friend WithEvents btnfind As System.Windows.Forms.RibbonButton
    Friend WithEvents btnreplace As System.Windows.Forms.RibbonButton
    Friend WithEvents btngoto As System.Windows.Forms.RibbonButton
    Friend WithEvents btnselect As System.Windows.Forms.RibbonButton
    Friend WithEvents btnNew As System.Windows.Forms.RibbonButton
    Friend WithEvents btnSave As System.Windows.Forms.RibbonButton
    Friend WithEvents btnundo As System.Windows.Forms.RibbonButton
    Friend WithEvents btnredo As System.Windows.Forms.RibbonButton
    Friend WithEvents btnprint As System.Windows.Forms.RibbonButton
    Friend WithEvents btnopen As System.Windows.Forms.RibbonButton
    Friend WithEvents menunew As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents menuopen As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents menusave As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents menusaveas As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents menubtnprint1 As System.Windows.Forms.RibbonOrbMenuItem
    Friend WithEvents menubtnprint As System.Windows.Forms.RibbonDescriptionMenuItem
    Friend WithEvents menubtnprintpreview As System.Windows.Forms.RibbonDescriptionMenuItem
End Class
