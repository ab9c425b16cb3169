' Stand-in for the FarsiLibrary.Win tab strip (FATabStrip, FATabStripItem and their events): only the
' members Abjad calls, written from its callers. A header row shows each tab's image, title and close
' button; the selected tab's page fills the rest of the strip.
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

    ''' <summary>One tab: a container for the tab's page, with the title and image its header shows.</summary>
    Public Class FATabStripItem
        Inherits Panel
        Friend Owner As FATabStrip
        Private titleValue As String
        Private imageValue As Image

        Public Property Title As String
            Get
                Return titleValue
            End Get
            Set(value As String)
                titleValue = value
                If Owner IsNot Nothing Then Owner.PerformLayout()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return imageValue
            End Get
            Set(value As Image)
                imageValue = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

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
        Protected Overrides Sub InsertItem(index As Integer, item As FATabStripItem)
            MyBase.InsertItem(index, item)
            owner.ItemAdded(item)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            owner.ItemRemoved(item, index)
        End Sub
    End Class

    Public Class FATabStrip
        Inherits Control
        Implements ISupportInitialize
        Private Const ImageSize As Integer = 16
        Private Const CloseSize As Integer = 14
        Public Event TabStripItemClosing As TabStripItemClosingHandler
        Public Event TabStripItemSelectionChanged As TabStripItemChangedHandler
        Public ReadOnly Property Items As FATabStripItemCollection
        Private selectedItemValue As FATabStripItem
        ' The header rectangle of each tab, in Items order, and each tab's close button.
        Private ReadOnly headers As New List(Of Rectangle)
        Private ReadOnly closeButtons As New Dictionary(Of FATabStripItem, Button)
        Private lastMouseDown As Point

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            Items = New FATabStripItemCollection(Me)
        End Sub

        Public Property SelectedItem As FATabStripItem
            Get
                Return selectedItemValue
            End Get
            Set(value As FATabStripItem)
                If value Is selectedItemValue Then Return
                selectedItemValue = value
                For Each tabItem In Items
                    tabItem.Selected = tabItem Is value
                    tabItem.Visible = tabItem.Selected
                    closeButtons(tabItem).BackColor = HeaderColor(tabItem)
                Next
                Invalidate()
                RaiseEvent TabStripItemSelectionChanged(New TabStripItemChangedEventArgs(value))
            End Set
        End Property

        ''' <summary>Removes the tab; when it was the selected one, the tab now at its place (or the last) is selected.</summary>
        Public Sub RemoveTab(item As FATabStripItem)
            Items.Remove(item)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub ItemAdded(tabItem As FATabStripItem)
            tabItem.Owner = Me
            tabItem.Selected = tabItem Is selectedItemValue
            tabItem.Visible = tabItem.Selected
            Dim closer As New CloseButton With {.Tag = tabItem, .BackColor = HeaderColor(tabItem)}
            AddHandler closer.Click, AddressOf CloseButton_Click
            closeButtons.Add(tabItem, closer)
            Controls.Add(tabItem)
            Controls.Add(closer)
            PerformLayout()
        End Sub

        Friend Sub ItemRemoved(tabItem As FATabStripItem, index As Integer)
            tabItem.Owner = Nothing
            Controls.Remove(tabItem)
            closeButtons(tabItem).Dispose()
            closeButtons.Remove(tabItem)
            If tabItem Is selectedItemValue Then
                tabItem.Selected = False
                SelectedItem = If(Items.Count = 0, Nothing, Items(Math.Min(index, Items.Count - 1)))
            End If
            PerformLayout()
        End Sub

        ''' <summary>
        ''' The close button selects its tab first, so that a handler acting on SelectedItem closes
        ''' this tab, then asks the handler; the tab is removed unless the handler cancels.
        ''' </summary>
        Private Sub CloseButton_Click(sender As Object, e As EventArgs)
            Dim tabItem As FATabStripItem = CType(sender, Control).Tag
            SelectedItem = tabItem
            Dim closing As New TabStripItemClosingEventArgs(tabItem)
            RaiseEvent TabStripItemClosing(closing)
            If Not closing.Cancel Then RemoveTab(tabItem)
        End Sub

        Private Function HeaderHeight() As Integer
            Return Math.Max(ImageSize, Font.Height) + 8
        End Function

        Private Function HeaderColor(tabItem As FATabStripItem) As Color
            Return If(tabItem Is selectedItemValue, SystemColors.Window, SystemColors.ControlLight)
        End Function

        Private Function HeaderAt(p As Point) As FATabStripItem
            For i = 0 To Math.Min(Items.Count, headers.Count) - 1
                If headers(i).Contains(p) Then Return Items(i)
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Each header is as wide as its image, title and close button; when they do not all fit,
        ''' they share the row equally. The pages fill the strip below the header row.
        ''' </summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim rowHeight = HeaderHeight()
            Dim widths = Items.Select(Function(t) ImageSize + TextRenderer.MeasureText(If(t.Title, ""), Font).Width + CloseSize + 16).ToList()
            Dim crowded = widths.Sum() > Width
            Dim x = 0
            headers.Clear()
            For i = 0 To Items.Count - 1
                Dim w = If(crowded, Width \ Items.Count, widths(i))
                Dim header As New Rectangle(x, 0, w, rowHeight)
                headers.Add(header)
                closeButtons(Items(i)).Bounds = New Rectangle(header.Right - CloseSize - 4, (rowHeight - CloseSize) \ 2 + 1, CloseSize, CloseSize)
                Items(i).Bounds = New Rectangle(0, rowHeight, Width, Math.Max(0, Height - rowHeight))
                x += w
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim rowHeight = HeaderHeight()
            g.FillRectangle(SystemBrushes.Control, 0, 0, Width, rowHeight)
            g.DrawLine(SystemPens.ControlDark, 0, rowHeight - 1, Width, rowHeight - 1)
            For i = 0 To Math.Min(Items.Count, headers.Count) - 1
                Dim tabItem = Items(i)
                Dim header = headers(i)
                Using fill As New SolidBrush(HeaderColor(tabItem))
                    g.FillRectangle(fill, header.X, header.Y + 2, header.Width - 1, header.Height - 2)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, header.X, header.Y + 2, header.Width - 1, header.Height - 3)
                If tabItem.Image IsNot Nothing Then g.DrawImage(tabItem.Image, header.X + 4, (rowHeight - ImageSize) \ 2 + 1, ImageSize, ImageSize)
                Dim textBounds As New Rectangle(header.X + ImageSize + 6, header.Y + 2, header.Width - ImageSize - CloseSize - 12, header.Height - 2)
                TextRenderer.DrawText(g, tabItem.Title, Font, textBounds, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            lastMouseDown = e.Location
            Dim tabItem = HeaderAt(e.Location)
            If tabItem IsNot Nothing Then SelectedItem = tabItem
            MyBase.OnMouseDown(e)
        End Sub

        ''' <summary>Only a double-click on the empty part of the header row is the strip's DoubleClick.</summary>
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            If HeaderAt(lastMouseDown) Is Nothing Then MyBase.OnDoubleClick(e)
        End Sub

        ''' <summary>The close button of one header (its Tag is the tab): a flat button with a cross.</summary>
        Private Class CloseButton
            Inherits Button
            Public Sub New()
                FlatStyle = FlatStyle.Flat
                FlatAppearance.BorderSize = 0
                TabStop = False
            End Sub
            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                MyBase.OnPaint(e)
                Using pen As New Pen(SystemColors.ControlDarkDark, 1.5F)
                    e.Graphics.DrawLine(pen, 3, 3, Width - 4, Height - 4)
                    e.Graphics.DrawLine(pen, Width - 4, 3, 3, Height - 4)
                End Using
            End Sub
        End Class
    End Class

End Namespace
