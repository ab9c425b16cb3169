' Stand-in for the third-party ribbon control library (types in namespace System.Windows.Forms).
' Only the types and members that Abjad calls, written from how frmMain uses them. The Ribbon control paints its
' orb, quick access toolbar, tab headers and the selected tab's panels itself; every item of a panel is a small
' child control (RibbonViews.vb), and drop-downs are ToolStripDropDownMenus built each time they open.
'
' Theme text read by RibbonProfesionalRendererColorTable.ReadThemeIniFile: one colour per line, Name=#RRGGBB
' (a colour name such as Silver works too). Names: RibbonBackground, PanelBackground, PanelBorder, Text,
' ItemSelected, ItemPressed, Orb. Blank lines, lines starting with ";" and unknown names are skipped.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Reflection

Namespace System.Windows.Forms

    Public Enum RibbonElementSizeMode
        None
        Compact
        Medium
        Large
    End Enum

    Public Enum RibbonArrowDirection
        Up
        Down
        Right
        Left
    End Enum

    Public Enum RibbonButtonStyle
        Normal
        DropDown
        SplitDropDown
    End Enum

    Public Enum RibbonPanelFlowDirection
        Bottom
        Right
    End Enum

    Public Delegate Sub RibbonItemEventHandler(sender As Object, e As RibbonItemEventArgs)

    Public Class RibbonItemEventArgs
        Inherits EventArgs
        Public Sub New(item As RibbonItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As RibbonItem
    End Class

    Public Class RibbonForm
        Inherits Form
    End Class

    Public Class RibbonItemCollection
        Inherits Collections.ObjectModel.Collection(Of RibbonItem)
        ' Set by the ribbon on the collections it lays out, so that adding or clearing items redraws it.
        Friend Changed As Action

        Protected Overrides Sub InsertItem(index As Integer, item As RibbonItem)
            MyBase.InsertItem(index, item)
            Changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed?.Invoke()
        End Sub
    End Class

    Public Class RibbonTabCollection
        Inherits Collections.ObjectModel.Collection(Of RibbonTab)
    End Class

    Public Class RibbonPanelCollection
        Inherits Collections.ObjectModel.Collection(Of RibbonPanel)
    End Class

    Public MustInherit Class RibbonItem
        Inherits Component
        Public Event Click As EventHandler
        Public Event MouseEnter As MouseEventHandler
        Public Event MouseLeave As MouseEventHandler
        Private _text As String
        Private _checked As Boolean
        ' The control that shows the item in the ribbon or in an open drop-down, if any.
        Friend View As ItemView

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed(True)
            End Set
        End Property
        Public Property Tag As Object
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property ToolTipImage As Image
        Public Property AltKey As String
        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                _checked = value
                Changed(False)
            End Set
        End Property
        Public Property MaxSizeMode As RibbonElementSizeMode
        Public Property MinSizeMode As RibbonElementSizeMode
        Public Property Image As Image
        Public ReadOnly Property Selected As Boolean
            Get
                Return IsSelected
            End Get
        End Property
        Protected Friend IsSelected As Boolean

        ''' <summary>Redraws the item's view; a change of size or content lays the ribbon out again.</summary>
        Protected Friend Sub Changed(relayout As Boolean)
            If View Is Nothing Then Return
            If relayout Then View.Owner.RequestBuild()
            View.Invalidate()
        End Sub

        ' The size an item takes: its MaxSizeMode, or the size of the place it sits in when it has none.
        Friend Function SizeMode(placeDefault As RibbonElementSizeMode) As RibbonElementSizeMode
            Return If(MaxSizeMode = RibbonElementSizeMode.None, placeDefault, MaxSizeMode)
        End Function

        Protected Friend Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Protected Friend Overridable Sub OnMouseEnter(e As MouseEventArgs)
            IsSelected = True
            RaiseEvent MouseEnter(Me, e)
        End Sub
        Protected Friend Overridable Sub OnMouseLeave(e As MouseEventArgs)
            IsSelected = False
            RaiseEvent MouseLeave(Me, e)
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonItem
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Property SmallImage As Image
        Public Property Style As RibbonButtonStyle
        Public Property DropDownArrowDirection As RibbonArrowDirection
        Public ReadOnly Property DropDownItems As New RibbonItemCollection
        Public Property DropDownResizable As Boolean
        Public Property MaximumSize As Size
        Public Sub PerformClick()
            OnClick(New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        End Sub

        ' A drop-down style, or items to drop down, gives the button a drop-down.
        Friend ReadOnly Property HasDropDown As Boolean
            Get
                Return Style <> RibbonButtonStyle.Normal OrElse DropDownItems.Count > 0
            End Get
        End Property
    End Class

    Public Class RibbonOrbMenuItem
        Inherits RibbonButton
    End Class

    Public Class RibbonDescriptionMenuItem
        Inherits RibbonButton
        Public Property Description As String
        Public Property DescriptionBounds As Rectangle
    End Class

    Public Class RibbonOrbOptionButton
        Inherits RibbonButton
    End Class

    Public Class RibbonOrbRecentItem
        Inherits RibbonButton
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            MyBase.New(text)
        End Sub
    End Class

    Public Class RibbonItemGroup
        Inherits RibbonItem
        Public ReadOnly Property Items As New RibbonItemCollection
    End Class

    Public Class RibbonSeparator
        Inherits RibbonItem
    End Class

    Public Class RibbonHost
        Inherits RibbonItem
        Public Property HostedControl As Control
    End Class

    Public Class RibbonCheckBox
        Inherits RibbonItem
    End Class

    Public Class RibbonButtonList
        Inherits RibbonItem
        Private _itemsWide As Integer
        Public ReadOnly Property Buttons As New RibbonItemCollection
        Public ReadOnly Property DropDownItems As New RibbonItemCollection
        Public Property ButtonsSizeMode As RibbonElementSizeMode
        Public Property FlowToBottom As Boolean
        Public Property ItemsSizeInDropwDownMode As Size
        Public Property ItemsWideInLargeMode As Integer
            Get
                Return _itemsWide
            End Get
            Set(value As Integer)
                _itemsWide = value
                Changed(True)
            End Set
        End Property
        Public Property ItemsWideInMediumMode As Integer
    End Class

    Public Class RibbonTextBox
        Inherits RibbonItem
        Private _textBoxText As String
        Public Property TextBoxText As String
            Get
                Return _textBoxText
            End Get
            Set(value As String)
                _textBoxText = value
                TryCast(View, TextView)?.ShowText()
            End Set
        End Property
        Public Property TextBoxWidth As Integer
    End Class

    Public Class RibbonComboBox
        Inherits RibbonTextBox
        Public Event DropDownItemClicked As RibbonItemEventHandler
        Public ReadOnly Property DropDownItems As New RibbonItemCollection
        Public Property DropDownMaxHeight As Integer
        Public Property DropDownResizable As Boolean
        ''' <summary>Opens the list of DropDownItems under the combo box, when the ribbon shows it.</summary>
        Public Sub ShowDropDown()
            TryCast(View, TextView)?.ShowList()
        End Sub
        Protected Friend Sub OnDropDownItemClicked(item As RibbonItem)
            TextBoxText = item.Text
            RaiseEvent DropDownItemClicked(Me, New RibbonItemEventArgs(item))
        End Sub
    End Class

    Public Class RibbonTab
        Inherits Component
        Public Property Text As String
        Public Property ToolTipTitle As String
        Public ReadOnly Property Panels As New RibbonPanelCollection
    End Class

    Public Class RibbonPanel
        Inherits Component
        Public Event ButtonMoreClick As EventHandler
        Public Property Text As String
        Public ReadOnly Property Items As New RibbonItemCollection
        Public Property FlowsTo As RibbonPanelFlowDirection
        Protected Friend Sub OnButtonMoreClick(e As EventArgs)
            RaiseEvent ButtonMoreClick(Me, e)
        End Sub
        ' Only a panel somebody listens to shows the small launcher in its caption.
        Friend ReadOnly Property HasLauncher As Boolean
            Get
                Return ButtonMoreClickEvent IsNot Nothing
            End Get
        End Property
    End Class

    Public Class RibbonQuickAccessToolbar
        Public ReadOnly Property Items As New RibbonItemCollection
    End Class

    Public Class RibbonOrbDropDown
        Inherits Control
        Public ReadOnly Property MenuItems As New RibbonItemCollection
        Public ReadOnly Property OptionItems As New RibbonItemCollection
        Public ReadOnly Property RecentItems As New RibbonItemCollection
        Public Property BorderRoundness As Integer
    End Class

    Public Class RibbonRenderer
    End Class

    Public Class RibbonProfesionalRendererColorTable
        ' The default (blue) palette.
        Public Property RibbonBackground As Color = Color.FromArgb(&HBF, &HDB, &HFF)
        Friend Property PanelBackground As Color = Color.FromArgb(&HE3, &HEF, &HFF)
        Friend Property PanelBorder As Color = Color.FromArgb(&H8D, &HB2, &HE3)
        Friend Property Text As Color = Color.FromArgb(&H15, &H42, &H8B)
        Friend Property ItemSelected As Color = Color.FromArgb(&HFF, &HE7, &H9B)
        Friend Property ItemPressed As Color = Color.FromArgb(&HFF, &HBD, &H69)
        Friend Property Orb As Color = Color.FromArgb(&H2B, &H57, &H9A)

        ''' <summary>Sets the colours named in a theme text (format at the top of this file).</summary>
        Public Sub ReadThemeIniFile(iniContent As String)
            For Each line In iniContent.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                Dim eq = line.IndexOf("="c)
                If line.TrimStart().StartsWith(";") OrElse eq < 0 Then Continue For
                Dim p = GetType(RibbonProfesionalRendererColorTable).GetProperty(line.Substring(0, eq).Trim(), BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
                If p IsNot Nothing Then p.SetValue(Me, ColorTranslator.FromHtml(line.Substring(eq + 1).Trim()))
            Next
        End Sub
    End Class

    Public Class RibbonProfessionalRenderer
        Inherits RibbonRenderer
        Public Property ColorTable As New RibbonProfesionalRendererColorTable
        Public Shared Function RoundRectangle(r As Rectangle, radius As Integer) As GraphicsPath
            Dim d = radius * 2
            Dim path As New GraphicsPath
            path.AddArc(r.X, r.Y, d, d, 180, 90)
            path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
            path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
            path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
            path.CloseFigure()
            Return path
        End Function
    End Class

    Public Class Ribbon
        Inherits Control
        ' Rows: quick access toolbar, orb and tab headers, then the panels of the selected tab.
        Friend Const RowHeight = 22
        Friend Const ContentHeight = 3 * RowHeight + 2
        Private Const PanelTop = 52
        Private Const HeaderHeight = 52
        Private Const FullHeight = 150
        Private _minimized As Boolean
        Private selectedTab As RibbonTab
        Private buildPending As Boolean
        Private orbRect As Rectangle
        Friend ReadOnly tabRects As New List(Of KeyValuePair(Of RibbonTab, Rectangle))
        Private ReadOnly panelRects As New List(Of KeyValuePair(Of RibbonPanel, Rectangle))
        Private ReadOnly frames As New List(Of Rectangle)
        Private ReadOnly lines As New List(Of Rectangle)
        Friend orbMenu As ToolStripDropDownMenu
        Friend ReadOnly Tips As New ToolTip

        Public Sub New()
            Dock = DockStyle.Top
            DoubleBuffered = True
        End Sub

        Public Property Minimized As Boolean
            Get
                Return _minimized
            End Get
            Set(value As Boolean)
                _minimized = value
                Height = If(value, HeaderHeight, FullHeight)
                Invalidate()
            End Set
        End Property
        Public ReadOnly Property OrbDropDown As New RibbonOrbDropDown
        Public Property OrbImage As Image
        Public Property OrbText As String
        Public ReadOnly Property QuickAcessToolbar As New RibbonQuickAccessToolbar
        Public Property Renderer As RibbonRenderer = New RibbonProfessionalRenderer
        Public ReadOnly Property Tabs As New RibbonTabCollection
        Public Property TabsMargin As Padding

        Friend ReadOnly Property Colors As RibbonProfesionalRendererColorTable
            Get
                Return DirectCast(Renderer, RibbonProfessionalRenderer).ColorTable
            End Get
        End Property

        ' Minimized leaves only the toolbar and tab header rows.
        Protected Overrides Sub SetBoundsCore(x As Integer, y As Integer, width As Integer, height As Integer, specified As BoundsSpecified)
            MyBase.SetBoundsCore(x, y, width, If(Minimized, HeaderHeight, FullHeight), specified)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Application.AddMessageFilter(closer)
            Build()
        End Sub

        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            Application.RemoveMessageFilter(closer)
            MyBase.OnHandleDestroyed(e)
        End Sub

        ''' <summary>Shows one of the ribbon's drop-downs.</summary>
        Friend Sub Open(dropDown As ToolStripDropDown, at As Control, position As Point)
            If Not closer.Open.Contains(dropDown) Then closer.Open.Add(dropDown)
            dropDown.Show(at, position)
        End Sub

        ' Closes the open drop-downs when a mouse button goes down outside them: under Mono a menu whose sub-menu
        ' has been open stays open otherwise.
        Private ReadOnly closer As New DropDownCloser
        Private Class DropDownCloser
            Implements IMessageFilter
            Friend ReadOnly Open As New List(Of ToolStripDropDown)
            Public Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
                If m.Msg <> &H201 AndAlso m.Msg <> &H204 Then Return False
                Open.RemoveAll(Function(d) Not d.Visible)
                Dim c = Control.FromHandle(m.HWnd)
                While c IsNot Nothing
                    If TypeOf c Is ToolStripDropDown Then Return False
                    c = c.Parent
                End While
                For Each dropDown In Open.ToArray()
                    dropDown.Close()
                Next
                Return False
            End Function
        End Class

        ''' <summary>Lays the ribbon out again once the current event is over.</summary>
        Friend Sub RequestBuild()
            If buildPending OrElse Not IsHandleCreated Then Return
            buildPending = True
            BeginInvoke(New MethodInvoker(AddressOf Build))
        End Sub

        ''' <summary>Makes the views of the toolbar and of the selected tab's panels and places them.</summary>
        Private Sub Build()
            buildPending = False
            SuspendLayout()
            For Each c In Controls.Cast(Of Control).ToArray()
                Controls.Remove(c)
                If TypeOf c Is ItemView Then c.Dispose()
            Next
            frames.Clear()
            lines.Clear()
            tabRects.Clear()
            panelRects.Clear()
            Dim x = 4
            QuickAcessToolbar.Items.Changed = AddressOf RequestBuild
            For Each it In QuickAcessToolbar.Items
                x += Place(it, x, 2, RibbonElementSizeMode.Compact).Width + 1
            Next
            x = 4
            orbRect = New Rectangle(x, 27, TextRenderer.MeasureText(If(OrbText, ""), Font).Width + If(OrbImage Is Nothing, 16, 36), 23)
            x = orbRect.Right + 6
            For Each t In Tabs
                Dim r As New Rectangle(x, 27, TextRenderer.MeasureText(If(t.Text, ""), Font).Width + 18, 25)
                tabRects.Add(New KeyValuePair(Of RibbonTab, Rectangle)(t, r))
                x = r.Right + 2
            Next
            If selectedTab Is Nothing AndAlso Tabs.Count > 0 Then selectedTab = Tabs(0)
            If selectedTab IsNot Nothing Then
                x = 4
                For Each p In selectedTab.Panels
                    Dim w = PlaceColumns(p.Items, x + 4, PanelTop + 4) + 8
                    w = Math.Max(w, TextRenderer.MeasureText(If(p.Text, ""), Font).Width + If(p.HasLauncher, 26, 12))
                    panelRects.Add(New KeyValuePair(Of RibbonPanel, Rectangle)(p, New Rectangle(x, PanelTop + 1, w, FullHeight - PanelTop - 4)))
                    x += w + 3
                Next
            End If
            ResumeLayout()
            Invalidate(True)
        End Sub

        ' Tall items (large buttons, galleries, separators) take a column each; the others stack three to a column.
        Private Function PlaceColumns(items As RibbonItemCollection, left As Integer, top As Integer) As Integer
            items.Changed = AddressOf RequestBuild
            Dim x = left, row = 0, colWidth = 0
            For Each it In items
                Dim tall = TypeOf it Is RibbonButtonList OrElse TypeOf it Is RibbonSeparator OrElse
                    (TypeOf it Is RibbonButton AndAlso it.SizeMode(RibbonElementSizeMode.Large) = RibbonElementSizeMode.Large)
                If tall OrElse row = 3 Then
                    If row > 0 Then x += colWidth + 2
                    row = 0
                    colWidth = 0
                End If
                If tall Then
                    x += Place(it, x, top, RibbonElementSizeMode.Large).Width + 2
                Else
                    colWidth = Math.Max(colWidth, Place(it, x, top + row * (RowHeight + 1), RibbonElementSizeMode.Medium).Width)
                    row += 1
                End If
            Next
            If row > 0 Then x += colWidth + 2
            Return x - left
        End Function

        ' Shows one item at (x, y) and returns the size it takes. Groups put their items in a row.
        Private Function Place(it As RibbonItem, x As Integer, y As Integer, mode As RibbonElementSizeMode) As Size
            Dim group = TryCast(it, RibbonItemGroup)
            If group IsNot Nothing Then
                group.Items.Changed = AddressOf RequestBuild
                Dim w = 0
                For Each child In group.Items
                    w += Place(child, x + w, y, RibbonElementSizeMode.Compact).Width
                Next
                If w > 0 Then frames.Add(New Rectangle(x, y, w, RowHeight))
                Return New Size(w, RowHeight)
            End If
            If TypeOf it Is RibbonSeparator Then
                lines.Add(New Rectangle(x + 2, y, 1, ContentHeight))
                Return New Size(5, ContentHeight)
            End If
            Dim v = RibbonViews.CreateView(Me, it, mode, False)
            If v Is Nothing Then Return Size.Empty
            v.Location = New Point(x, y)
            Controls.Add(v)
            Return v.Size
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim c = Colors, g = e.Graphics
            g.Clear(c.RibbonBackground)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Using path = RibbonProfessionalRenderer.RoundRectangle(orbRect, 3), br As New SolidBrush(c.Orb)
                g.FillPath(br, path)
            End Using
            Dim textLeft = orbRect.X + 8
            If OrbImage IsNot Nothing Then
                g.DrawImage(OrbImage, New Rectangle(orbRect.X + 8, orbRect.Y + 3, 16, 16))
                textLeft += 20
            End If
            TextRenderer.DrawText(g, OrbText, Font, New Rectangle(textLeft, orbRect.Y, orbRect.Right - textLeft, orbRect.Height), Color.White, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            Using panelBrush As New SolidBrush(c.PanelBackground), border As New Pen(c.PanelBorder)
                If Not Minimized Then
                    g.FillRectangle(panelBrush, 0, PanelTop, Width, Height - PanelTop)
                    g.DrawLine(border, 0, PanelTop, Width, PanelTop)
                End If
                For Each t In tabRects
                    If t.Key Is selectedTab Then
                        ' The selected header opens into the panel area below it.
                        g.SetClip(New Rectangle(0, 0, Width, PanelTop))
                        Using path = RibbonProfessionalRenderer.RoundRectangle(New Rectangle(t.Value.X, t.Value.Y, t.Value.Width, t.Value.Height + 6), 3)
                            g.FillPath(panelBrush, path)
                            g.DrawPath(border, path)
                        End Using
                        g.ResetClip()
                        If Not Minimized Then g.FillRectangle(panelBrush, t.Value.X + 1, PanelTop, t.Value.Width - 1, 2)
                    End If
                    TextRenderer.DrawText(g, t.Key.Text, Font, t.Value, c.Text, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                Next
                If Minimized Then Return
                For Each p In panelRects
                    Dim r = p.Value
                    Using path = RibbonProfessionalRenderer.RoundRectangle(r, 3)
                        g.DrawPath(border, path)
                    End Using
                    Dim caption As New Rectangle(r.X, r.Bottom - 18, r.Width - If(p.Key.HasLauncher, 14, 0), 17)
                    TextRenderer.DrawText(g, p.Key.Text, Font, caption, c.Text, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                    If p.Key.HasLauncher Then
                        Dim l = LauncherRect(r)
                        g.DrawRectangle(border, l)
                        g.DrawLine(border, l.X + 3, l.Y + 3, l.Right - 3, l.Bottom - 3)
                        g.DrawLine(border, l.Right - 3, l.Bottom - 3, l.Right - 3, l.Bottom - 6)
                        g.DrawLine(border, l.Right - 3, l.Bottom - 3, l.Right - 6, l.Bottom - 3)
                    End If
                Next
                For Each f In frames
                    g.DrawRectangle(border, f.X - 1, f.Y - 1, f.Width + 1, f.Height + 1)
                Next
                For Each l In lines
                    g.DrawLine(border, l.X, l.Y, l.X, l.Bottom)
                Next
            End Using
        End Sub

        Private Shared Function LauncherRect(panel As Rectangle) As Rectangle
            Return New Rectangle(panel.Right - 15, panel.Bottom - 15, 11, 11)
        End Function

        ' The orb opens the file menu, a tab header shows its panels, a launcher raises its panel's ButtonMoreClick.
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If e.Button <> MouseButtons.Left Then Return
            If orbRect.Contains(e.Location) Then
                If orbMenu Is Nothing Then orbMenu = New ToolStripDropDownMenu
                orbMenu.Items.Clear()
                RibbonViews.AddMenuItems(Me, orbMenu.Items, OrbDropDown.MenuItems)
                If OrbDropDown.RecentItems.Count > 0 Then orbMenu.Items.Add(New ToolStripSeparator)
                RibbonViews.AddMenuItems(Me, orbMenu.Items, OrbDropDown.RecentItems)
                If OrbDropDown.OptionItems.Count > 0 Then orbMenu.Items.Add(New ToolStripSeparator)
                RibbonViews.AddMenuItems(Me, orbMenu.Items, OrbDropDown.OptionItems)
                Open(orbMenu, Me, New Point(orbRect.X, orbRect.Bottom))
                Return
            End If
            For Each t In tabRects
                If t.Value.Contains(e.Location) AndAlso t.Key IsNot selectedTab Then
                    selectedTab = t.Key
                    Build()
                    Return
                End If
            Next
            If Minimized Then Return
            For Each p In panelRects
                If p.Key.HasLauncher AndAlso LauncherRect(p.Value).Contains(e.Location) Then p.Key.OnButtonMoreClick(EventArgs.Empty)
            Next
        End Sub
    End Class

End Namespace
