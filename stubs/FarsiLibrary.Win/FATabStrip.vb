' Stand-in for the FarsiLibrary.Win tab strip (FATabStrip): only the members Abjad calls.
Imports System.ComponentModel

Namespace FarsiLibrary.Win

    Public Delegate Sub TabStripItemClosingHandler(e As TabStripItemClosingEventArgs)
    Public Delegate Sub TabStripItemChangedHandler(e As TabStripItemChangedEventArgs)

    Public Class TabStripItemClosingEventArgs
        Inherits EventArgs
        Public Sub New(item As FATabStripItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As FATabStripItem
        Public Property Cancel As Boolean
    End Class

    Public Class TabStripItemChangedEventArgs
        Inherits EventArgs
        Public Sub New(item As FATabStripItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As FATabStripItem
    End Class

    Public Class FATabStripItem
        Inherits Panel
        Public Property Title As String
        Public Property Image As Image
        Public Property IsDrawn As Boolean
        Public Property Selected As Boolean
    End Class

    Public Class FATabStripItemCollection
        Inherits Collections.ObjectModel.Collection(Of FATabStripItem)
        Private ReadOnly owner As FATabStrip
        Friend Sub New(owner As FATabStrip)
            Me.owner = owner
        End Sub
        Public Sub AddRange(items As FATabStripItem())
            For Each tabItem In items
                Add(tabItem)
            Next
        End Sub
    End Class

    Public Class FATabStrip
        Inherits Control
        Implements ISupportInitialize
        Public Event TabStripItemClosing As TabStripItemClosingHandler
        Public Event TabStripItemSelectionChanged As TabStripItemChangedHandler
        Public ReadOnly Property Items As FATabStripItemCollection
        Private selectedItemValue As FATabStripItem

        Public Sub New()
            Items = New FATabStripItemCollection(Me)
        End Sub

        Public Property SelectedItem As FATabStripItem
            Get
                Return selectedItemValue
            End Get
            Set(value As FATabStripItem)
                selectedItemValue = value
                RaiseEvent TabStripItemSelectionChanged(New TabStripItemChangedEventArgs(value))
            End Set
        End Property

        Public Sub RemoveTab(item As FATabStripItem)
            Items.Remove(item)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
