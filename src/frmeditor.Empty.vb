Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices.Marshal

Partial Public Class frmeditor
    Inherits System.Windows.Forms.Form

End Class
