' Stand-in for the AutocompleteMenuNS.AutocompleteMenu component: only the members Abjad calls.
Imports System.ComponentModel

Namespace AutocompleteMenuNS

    Public Class AutocompleteItem
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Property Text As String
        Public Property ToolTipTitle As String
        Public Property ToolTipText As String
    End Class

    Public Class HoveredEventArgs
        Inherits EventArgs
        Public Sub New(item As AutocompleteItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As AutocompleteItem
    End Class

    Public Class AutocompleteMenu
        Inherits Component
        Public Event Hovered As EventHandler(Of HoveredEventArgs)
        Public Property AppearInterval As Integer = 500
        Public Property Enabled As Boolean = True
        Public Property Font As Font = SystemFonts.DefaultFont
        Public Property ImageList As ImageList
        Public Property Items As String() = New String() {}
        Public Property MinFragmentLength As Integer = 2
        Public Property RightToLeft As RightToLeft
        Public Property TargetControlWrapper As Object
        Public Sub SetAutocompleteItems(items As IEnumerable(Of String))
            Me.Items = If(items Is Nothing, New String() {}, items.ToArray())
        End Sub
        Public Sub SetAutocompleteMenu(targetControl As Control, menu As AutocompleteMenu)
        End Sub
    End Class

End Namespace
