' Stand-in for the third-party ribbon control library: the controls that show ribbon items inside the Ribbon and
' its drop-downs (buttons, check boxes, text and combo boxes, button-list galleries), and the drop-down menus.
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms

    Friend Module RibbonViews
        ' The mouse arguments passed with MouseEnter and MouseLeave.
        Friend ReadOnly HoverArgs As New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)

        ''' <summary>The control that shows an item; a host shows its own control.</summary>
        Friend Function CreateView(owner As Ribbon, it As RibbonItem, mode As RibbonElementSizeMode, inDropDown As Boolean) As Control
            If TypeOf it Is RibbonHost Then Return DirectCast(it, RibbonHost).HostedControl
            If TypeOf it Is RibbonTextBox Then Return New TextView(owner, DirectCast(it, RibbonTextBox))
            If TypeOf it Is RibbonButtonList Then Return New GalleryView(owner, DirectCast(it, RibbonButtonList), inDropDown)
            Return New ButtonView(owner, it, it.SizeMode(mode))
        End Function

        ''' <summary>Adds the menu entries for items to a drop-down; a button with a drop-down gets a sub-menu built when it opens.</summary>
        Friend Sub AddMenuItems(owner As Ribbon, target As ToolStripItemCollection, items As RibbonItemCollection)
            For Each it In items
                Dim b = TryCast(it, RibbonButton)
                If b IsNot Nothing Then
                    Dim mi As New ToolStripMenuItem(b.Text, If(b.SmallImage, b.Image)) With {.Checked = b.Checked, .ToolTipText = b.ToolTip}
                    Dim fill = Sub()
                                   mi.DropDownItems.Clear()
                                   AddMenuItems(owner, mi.DropDownItems, b.DropDownItems)
                               End Sub
                    ' Mono opens a sub-menu before raising MouseEnter, so the sub-menu is built again after it.
                    AddHandler mi.MouseEnter, Sub()
                                                  b.OnMouseEnter(HoverArgs)
                                                  If b.HasDropDown Then fill()
                                              End Sub
                    AddHandler mi.MouseLeave, Sub() b.OnMouseLeave(HoverArgs)
                    If b.Style <> RibbonButtonStyle.DropDown Then AddHandler mi.Click, Sub() b.OnClick(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    If b.HasDropDown Then
                        ' Stands for the items until the sub-menu opens.
                        mi.DropDownItems.Add(New ToolStripMenuItem)
                        AddHandler mi.DropDownOpening, Sub() fill()
                    End If
                    target.Add(mi)
                ElseIf TypeOf it Is RibbonSeparator Then
                    If String.IsNullOrEmpty(it.Text) Then
                        target.Add(New ToolStripSeparator)
                    Else
                        target.Add(New ToolStripLabel(it.Text) With {.Font = New Font(owner.Font, FontStyle.Bold)})
                    End If
                Else
                    Dim v = CreateView(owner, it, RibbonElementSizeMode.Medium, True)
                    If v IsNot Nothing Then target.Add(New ToolStripControlHost(v) With {.AutoSize = False, .Size = v.Size})
                    If TypeOf it Is RibbonButtonList Then AddMenuItems(owner, target, DirectCast(it, RibbonButtonList).DropDownItems)
                End If
            Next
        End Sub

        Friend Sub DrawArrow(g As Graphics, x As Integer, y As Integer, c As Color)
            Using br As New SolidBrush(c)
                g.FillPolygon(br, {New Point(x - 3, y), New Point(x + 4, y), New Point(x, y + 4)})
            End Using
        End Sub
    End Module

    ''' <summary>A control that shows one ribbon item, in the ribbon's colours.</summary>
    Friend Class ItemView
        Inherits Control
        Friend ReadOnly Owner As Ribbon
        Friend ReadOnly Item As RibbonItem
        Friend DropDown As ToolStripDropDown

        Friend Sub New(owner As Ribbon, item As RibbonItem)
            Me.Owner = owner
            Me.Item = item
            item.View = Me
            DoubleBuffered = True
            Font = owner.Font
            owner.Tips.SetToolTip(Me, item.ToolTip)
        End Sub

        ' The toolbar sits on the ribbon background, everything else on the panels' background.
        Protected ReadOnly Property Back As Color
            Get
                Return If(Parent Is Owner AndAlso Top < Ribbon.RowHeight, Owner.Colors.RibbonBackground, Owner.Colors.PanelBackground)
            End Get
        End Property

        ''' <summary>Opens a menu of items under the view, built now from the items' current state.</summary>
        Friend Sub OpenDropDown(items As RibbonItemCollection)
            If DropDown Is Nothing Then DropDown = New ToolStripDropDownMenu
            DropDown.Items.Clear()
            AddMenuItems(Owner, DropDown.Items, items)
            Owner.Open(DropDown, Me, New Point(0, Height))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If Item.View Is Me Then Item.View = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A ribbon button (large, medium or compact) or a ribbon check box.</summary>
    Friend Class ButtonView
        Inherits ItemView
        Private ReadOnly mode As RibbonElementSizeMode
        Private hot As Boolean

        Friend Sub New(owner As Ribbon, item As RibbonItem, mode As RibbonElementSizeMode)
            MyBase.New(owner, item)
            Me.mode = mode
            Dim textWidth = TextRenderer.MeasureText(If(item.Text, ""), Font).Width
            If Button Is Nothing Then
                Size = New Size(textWidth + 24, Ribbon.RowHeight)
            ElseIf mode = RibbonElementSizeMode.Large Then
                Size = New Size(Math.Max(40, textWidth + 10), Ribbon.ContentHeight)
            ElseIf mode = RibbonElementSizeMode.Medium Then
                Size = New Size(textWidth + 26 + ArrowWidth, Ribbon.RowHeight)
            Else
                Size = New Size(22 + ArrowWidth, Ribbon.RowHeight)
            End If
        End Sub

        Private ReadOnly Property Button As RibbonButton
            Get
                Return TryCast(Item, RibbonButton)
            End Get
        End Property

        Private ReadOnly Property ArrowWidth As Integer
            Get
                Return If(Button IsNot Nothing AndAlso Button.HasDropDown, 10, 0)
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim c = Owner.Colors, g = e.Graphics
            g.Clear(Back)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim pressed = Button IsNot Nothing AndAlso Item.Checked
            If hot OrElse pressed Then
                Using path = RibbonProfessionalRenderer.RoundRectangle(New Rectangle(0, 0, Width - 1, Height - 1), 2),
                      br As New SolidBrush(If(pressed, c.ItemPressed, c.ItemSelected)), pen As New Pen(c.PanelBorder)
                    g.FillPath(br, path)
                    g.DrawPath(pen, path)
                End Using
            End If
            If Button Is Nothing Then
                ControlPaint.DrawCheckBox(g, New Rectangle(3, 4, 14, 14), If(Item.Checked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                TextRenderer.DrawText(g, Item.Text, Font, New Rectangle(20, 0, Width - 20, Height), c.Text, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            ElseIf mode = RibbonElementSizeMode.Large Then
                Dim img = If(Item.Image, Button.SmallImage)
                If img IsNot Nothing Then g.DrawImage(img, New Rectangle((Width - 32) \ 2, 3, 32, 32))
                TextRenderer.DrawText(g, Item.Text, Font, New Rectangle(0, 38, Width, 16), c.Text, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                If ArrowWidth > 0 Then DrawArrow(g, Width \ 2, 58, c.Text)
            Else
                Dim img = If(Button.SmallImage, Item.Image)
                If img IsNot Nothing Then g.DrawImage(img, New Rectangle(3, 3, 16, 16))
                If mode = RibbonElementSizeMode.Medium Then
                    TextRenderer.DrawText(g, Item.Text, Font, New Rectangle(22, 0, Width - 22 - ArrowWidth, Height), c.Text, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                End If
                If ArrowWidth > 0 Then DrawArrow(g, Width - 6, 10, c.Text)
            End If
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            hot = True
            Invalidate()
            Item.OnMouseEnter(HoverArgs)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            hot = False
            Invalidate()
            Item.OnMouseLeave(HoverArgs)
        End Sub

        ' A drop-down button opens its items; a split button only from its arrow part.
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            Dim onArrow = If(mode = RibbonElementSizeMode.Large, e.Y >= 38, e.X >= Width - ArrowWidth)
            If Button IsNot Nothing AndAlso Button.HasDropDown AndAlso (Button.Style <> RibbonButtonStyle.SplitDropDown OrElse onArrow) Then
                OpenDropDown(Button.DropDownItems)
            Else
                Item.OnClick(e)
            End If
        End Sub
    End Class

    ''' <summary>A ribbon text box: its Text as a label (not in compact size), an editable box, and for a combo box an arrow.</summary>
    Friend Class TextView
        Inherits ItemView
        Private ReadOnly box As New TextBox With {.BorderStyle = BorderStyle.FixedSingle}
        Private ReadOnly labelWidth As Integer
        Private hot As Boolean

        Friend Sub New(owner As Ribbon, item As RibbonTextBox)
            MyBase.New(owner, item)
            If item.MaxSizeMode <> RibbonElementSizeMode.Compact AndAlso Not String.IsNullOrEmpty(item.Text) Then
                labelWidth = TextRenderer.MeasureText(item.Text, Font).Width + 4
            End If
            box.Font = Font
            box.SetBounds(labelWidth, 1, If(item.TextBoxWidth > 0, item.TextBoxWidth, 100), Ribbon.RowHeight - 2)
            Size = New Size(box.Right + If(Combo Is Nothing, 0, 14), Ribbon.RowHeight)
            Controls.Add(box)
            ShowText()
            AddHandler box.TextChanged, Sub() item.TextBoxText = box.Text
            AddHandler box.MouseClick, Sub(s, e) item.OnClick(e)
            AddHandler box.MouseEnter, Sub() Entered()
            AddHandler box.MouseLeave, Sub() Exited()
        End Sub

        Private ReadOnly Property Combo As RibbonComboBox
            Get
                Return TryCast(Item, RibbonComboBox)
            End Get
        End Property

        Friend Sub ShowText()
            Dim t = If(DirectCast(Item, RibbonTextBox).TextBoxText, "")
            If box.Text <> t Then box.Text = t
        End Sub

        ' The pointer counts as over the item while it is over the label, the box or the arrow.
        Private Sub Entered()
            If hot Then Return
            hot = True
            Invalidate()
            Item.OnMouseEnter(HoverArgs)
        End Sub

        Private Sub Exited()
            If Not hot OrElse ClientRectangle.Contains(PointToClient(MousePosition)) Then Return
            hot = False
            Invalidate()
            Item.OnMouseLeave(HoverArgs)
        End Sub

        Protected Overrides Sub OnMouseEnter(e As EventArgs)
            MyBase.OnMouseEnter(e)
            Entered()
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            Exited()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button = MouseButtons.Left AndAlso Combo IsNot Nothing AndAlso e.X >= box.Right Then Combo.ShowDropDown()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim c = Owner.Colors, g = e.Graphics
            g.Clear(Back)
            TextRenderer.DrawText(g, Item.Text, Font, New Rectangle(0, 0, labelWidth, Height), c.Text, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            If Combo Is Nothing Then Return
            Dim r As New Rectangle(box.Right, 1, Width - box.Right - 1, box.Height - 1)
            Using br As New SolidBrush(If(hot, c.ItemSelected, c.PanelBackground)), pen As New Pen(c.PanelBorder)
                g.FillRectangle(br, r)
                g.DrawRectangle(pen, r)
            End Using
            DrawArrow(g, r.X + r.Width \ 2, r.Y + r.Height \ 2 - 1, c.Text)
        End Sub

        ''' <summary>Drops down the combo box's items as a list; choosing one sets TextBoxText and raises DropDownItemClicked.</summary>
        Friend Sub ShowList()
            Dim items = Combo.DropDownItems
            Dim list As New ListBox With {.BorderStyle = BorderStyle.None, .IntegralHeight = False, .Font = Font}
            For Each it In items
                list.Items.Add(If(it.Text, ""))
            Next
            Dim maxHeight = If(Combo.DropDownMaxHeight > 0, Combo.DropDownMaxHeight, 250)
            list.Size = New Size(Math.Max(Width - labelWidth, 120), Math.Min(maxHeight, list.ItemHeight * Math.Max(1, items.Count) + 4))
            AddHandler list.MouseClick, Sub(s, e)
                                            Dim i = list.IndexFromPoint(e.Location)
                                            If i < 0 Then Return
                                            DropDown.Close()
                                            Combo.OnDropDownItemClicked(items(i))
                                        End Sub
            If DropDown Is Nothing Then DropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
            DropDown.Items.Clear()
            DropDown.Items.Add(New ToolStripControlHost(list) With {.AutoSize = False, .Size = list.Size, .Margin = Padding.Empty})
            Owner.Open(DropDown, Me, New Point(labelWidth, Height))
        End Sub
    End Class

    ''' <summary>A button list as a gallery, ItemsWideInLargeMode buttons per row. In a panel it shows the rows that fit
    ''' and an arrow strip that drops down its DropDownItems; in a drop-down it shows all rows.</summary>
    Friend Class GalleryView
        Inherits ItemView
        Private ReadOnly inDropDown As Boolean
        Private ReadOnly cell As Size
        Private ReadOnly columns As Integer
        Private hotIndex As Integer = -1

        Friend Sub New(owner As Ribbon, item As RibbonButtonList, inDropDown As Boolean)
            MyBase.New(owner, item)
            Me.inDropDown = inDropDown
            If Not inDropDown Then item.Buttons.Changed = AddressOf owner.RequestBuild
            Dim w = 16, h = 16
            For Each b In item.Buttons
                If b.Image IsNot Nothing Then
                    w = Math.Max(w, b.Image.Width)
                    h = Math.Max(h, b.Image.Height)
                End If
            Next
            cell = New Size(w + 6, h + 6)
            columns = Math.Max(1, item.ItemsWideInLargeMode)
            If inDropDown Then
                Size = New Size(columns * cell.Width, Math.Max(1, (item.Buttons.Count + columns - 1) \ columns) * cell.Height)
            Else
                Size = New Size(columns * cell.Width + 14, Ribbon.ContentHeight)
            End If
        End Sub

        Private ReadOnly Property Buttons As RibbonItemCollection
            Get
                Return DirectCast(Item, RibbonButtonList).Buttons
            End Get
        End Property

        ' How many buttons show: all in a drop-down, the rows that fit in a panel.
        Private ReadOnly Property Shown As Integer
            Get
                If inDropDown Then Return Buttons.Count
                Return Math.Min(Buttons.Count, columns * Math.Max(1, Height \ cell.Height))
            End Get
        End Property

        Private Function CellRect(i As Integer) As Rectangle
            Return New Rectangle((i Mod columns) * cell.Width, (i \ columns) * cell.Height, cell.Width, cell.Height)
        End Function

        Private Function IndexAt(p As Point) As Integer
            For i = 0 To Shown - 1
                If CellRect(i).Contains(p) Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim c = Owner.Colors, g = e.Graphics
            g.Clear(Back)
            For i = 0 To Shown - 1
                Dim b = Buttons(i), r = CellRect(i)
                If i = hotIndex OrElse b.Checked Then
                    Using br As New SolidBrush(If(b.Checked, c.ItemPressed, c.ItemSelected)), pen As New Pen(c.PanelBorder)
                        g.FillRectangle(br, r.X + 1, r.Y + 1, r.Width - 2, r.Height - 2)
                        g.DrawRectangle(pen, r.X + 1, r.Y + 1, r.Width - 3, r.Height - 3)
                    End Using
                End If
                If b.Image IsNot Nothing Then
                    g.DrawImage(b.Image, r.X + (r.Width - b.Image.Width) \ 2, r.Y + (r.Height - b.Image.Height) \ 2, b.Image.Width, b.Image.Height)
                Else
                    TextRenderer.DrawText(g, b.Text, Font, r, c.Text, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If
            Next
            If inDropDown Then Return
            Using pen As New Pen(c.PanelBorder)
                g.DrawRectangle(pen, Width - 13, 0, 12, Height - 1)
            End Using
            DrawArrow(g, Width - 7, Height \ 2, c.Text)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Hover(IndexAt(e.Location))
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            Hover(-1)
        End Sub

        Private Sub Hover(i As Integer)
            If i = hotIndex Then Return
            If hotIndex >= 0 AndAlso hotIndex < Buttons.Count Then Buttons(hotIndex).OnMouseLeave(HoverArgs)
            hotIndex = i
            Owner.Tips.SetToolTip(Me, If(i >= 0, Buttons(i).ToolTip, Nothing))
            If i >= 0 Then Buttons(i).OnMouseEnter(HoverArgs)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            If Not inDropDown AndAlso e.X >= Width - 14 Then
                OpenDropDown(DirectCast(Item, RibbonButtonList).DropDownItems)
                Return
            End If
            Dim i = IndexAt(e.Location)
            If i < 0 Then Return
            If inDropDown Then TryCast(Parent, ToolStripDropDown)?.Close()
            Buttons(i).OnClick(e)
        End Sub
    End Class

End Namespace
