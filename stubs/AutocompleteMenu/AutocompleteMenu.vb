' Stand-in for the AutocompleteMenuNS.AutocompleteMenu component (word completion in text boxes): only
' the members Abjad calls, written from its callers. When the user pauses typing in an attached box,
' the words that start with the fragment left of the caret are listed under the caret.
Imports System.ComponentModel
Imports System.Globalization

Namespace AutocompleteMenuNS

    Public Class AutocompleteItem
        Public Sub New(text As String)
            Me.Text = text
        End Sub
        Public Property Text As String
        Public Property ToolTipTitle As String
        Public Property ToolTipText As String
        ' The list shows each item by its text.
        Public Overrides Function ToString() As String
            Return Text
        End Function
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
        Private Const VisibleRows As Integer = 8
        Public Event Hovered As EventHandler(Of HoveredEventArgs)
        Public Property AppearInterval As Integer = 500
        Public Property Enabled As Boolean = True
        Public Property Font As Font = SystemFonts.DefaultFont
        Public Property ImageList As ImageList
        Public Property Items As String() = New String() {}
        Public Property MinFragmentLength As Integer = 2
        Public Property RightToLeft As RightToLeft
        Public Property TargetControlWrapper As Object
        Private ReadOnly targets As New List(Of Control)
        Private WithEvents appearTimer As New Timer
        Private WithEvents list As SuggestionList
        Private ReadOnly tip As New ToolTip
        ' The box the user last typed in: the list opens for it and completes into it.
        Private target As TextBoxBase
        Private hoveredIndex As Integer = -1

        Public Sub SetAutocompleteItems(items As IEnumerable(Of String))
            Me.Items = If(items Is Nothing, New String() {}, items.ToArray())
        End Sub

        ''' <summary>Attaches the box to the menu, or detaches it when menu is Nothing.</summary>
        Public Sub SetAutocompleteMenu(targetControl As Control, menu As AutocompleteMenu)
            If menu Is Me AndAlso targets.Contains(targetControl) Then Return
            If targets.Remove(targetControl) Then
                RemoveHandler targetControl.KeyPress, AddressOf Target_KeyPress
                RemoveHandler targetControl.KeyDown, AddressOf Target_KeyDown
                RemoveHandler targetControl.MouseDown, AddressOf Target_Leave
                RemoveHandler targetControl.LostFocus, AddressOf Target_Leave
                If targetControl Is target Then HideList()
            End If
            If menu IsNot Nothing Then menu.Attach(targetControl)
        End Sub

        Private Sub Attach(targetControl As Control)
            targets.Add(targetControl)
            AddHandler targetControl.KeyPress, AddressOf Target_KeyPress
            AddHandler targetControl.KeyDown, AddressOf Target_KeyDown
            AddHandler targetControl.MouseDown, AddressOf Target_Leave
            AddHandler targetControl.LostFocus, AddressOf Target_Leave
        End Sub

        ' Each typed key restarts the wait; the list is built when the user pauses.
        Private Sub Target_KeyPress(sender As Object, e As KeyPressEventArgs)
            If Not Enabled Then Return
            target = sender
            appearTimer.Stop()
            appearTimer.Interval = Math.Max(1, AppearInterval)
            appearTimer.Start()
        End Sub

        Private Sub Target_KeyDown(sender As Object, e As KeyEventArgs)
            If list Is Nothing OrElse Not list.Visible OrElse sender IsNot target Then Return
            Select Case e.KeyCode
                Case Keys.Up
                    list.SelectedIndex = Math.Max(0, list.SelectedIndex - 1)
                Case Keys.Down
                    list.SelectedIndex = Math.Min(list.Items.Count - 1, list.SelectedIndex + 1)
                Case Keys.Enter
                    Complete()
                Case Keys.Escape
                    HideList()
                Case Else
                    Return
            End Select
            e.Handled = True
            e.SuppressKeyPress = True
        End Sub

        Private Sub Target_Leave(sender As Object, e As EventArgs)
            If sender Is target Then HideList()
        End Sub

        Private Sub appearTimer_Tick(sender As Object, e As EventArgs) Handles appearTimer.Tick
            appearTimer.Stop()
            If target.IsDisposed Then Return
            Dim fragment = FragmentLeftOfCaret(target)
            Dim words As String() = {}
            If Enabled AndAlso fragment.Length >= Math.Max(1, MinFragmentLength) Then
                words = Items.Where(Function(w) w.Length > fragment.Length AndAlso w.StartsWith(fragment, StringComparison.OrdinalIgnoreCase)).Distinct().ToArray()
            End If
            If words.Length = 0 OrElse target.FindForm() Is Nothing Then
                HideList()
            Else
                ShowList(words)
            End If
        End Sub

        ''' <summary>The letters, digits and marks just left of the caret.</summary>
        Private Shared Function FragmentLeftOfCaret(box As TextBoxBase) As String
            Dim text = box.Text
            Dim caret = Math.Min(box.SelectionStart, text.Length)
            Dim start = caret
            While start > 0 AndAlso IsWordChar(text(start - 1))
                start -= 1
            End While
            Return text.Substring(start, caret - start)
        End Function

        Private Shared Function IsWordChar(c As Char) As Boolean
            Dim category = Char.GetUnicodeCategory(c)
            Return Char.IsLetterOrDigit(c) OrElse category = UnicodeCategory.NonSpacingMark OrElse category = UnicodeCategory.SpacingCombiningMark
        End Function

        ''' <summary>Opens the list on the box's form, just under the caret, in the menu's font and direction.</summary>
        Private Sub ShowList(words As String())
            Dim form = target.FindForm()
            If list Is Nothing Then list = New SuggestionList()
            If list.Parent IsNot form Then form.Controls.Add(list)
            list.Font = Font
            list.RightToLeft = RightToLeft
            list.BeginUpdate()
            list.Items.Clear()
            list.Items.AddRange(words.Select(Function(w) New AutocompleteItem(w)).ToArray())
            list.EndUpdate()
            list.SelectedIndex = 0
            hoveredIndex = -1
            Dim widest = words.Max(Function(w) TextRenderer.MeasureText(w, Font).Width)
            list.Size = New Size(Math.Max(120, widest + 30), Math.Min(words.Length, VisibleRows) * list.ItemHeight + 6)
            Dim lineHeight = target.Font.Height
            Dim rich = TryCast(target, RichTextBox)
            If rich IsNot Nothing AndAlso rich.SelectionFont IsNot Nothing Then lineHeight = rich.SelectionFont.Height
            Dim caret = target.GetPositionFromCharIndex(target.SelectionStart)
            Dim p = form.PointToClient(target.PointToScreen(New Point(caret.X, caret.Y + lineHeight)))
            If RightToLeft = RightToLeft.Yes Then p.X -= list.Width
            p.X = Math.Max(0, Math.Min(p.X, form.ClientSize.Width - list.Width))
            p.Y = Math.Max(0, Math.Min(p.Y, form.ClientSize.Height - list.Height))
            list.Location = p
            list.Visible = True
            list.BringToFront()
        End Sub

        Private Sub HideList()
            appearTimer.Stop()
            If list IsNot Nothing Then
                tip.Hide(list)
                list.Visible = False
            End If
        End Sub

        ''' <summary>Replaces the fragment left of the caret with the chosen word.</summary>
        Private Sub Complete()
            Dim chosen = TryCast(list.SelectedItem, AutocompleteItem)
            HideList()
            If chosen Is Nothing Then Return
            Dim fragment = FragmentLeftOfCaret(target)
            target.SelectionStart -= fragment.Length
            target.SelectionLength = fragment.Length
            target.SelectedText = chosen.Text
            target.Focus()
        End Sub

        Private Sub list_MouseClick(sender As Object, e As MouseEventArgs) Handles list.MouseClick
            Dim index = list.IndexFromPoint(e.Location)
            If index < 0 Then Return
            list.SelectedIndex = index
            Complete()
        End Sub

        ' Pointing at an entry lets the Hovered handler fill in its tooltip, which is then shown.
        Private Sub list_MouseMove(sender As Object, e As MouseEventArgs) Handles list.MouseMove
            Dim index = list.IndexFromPoint(e.Location)
            If index < 0 OrElse index = hoveredIndex Then Return
            hoveredIndex = index
            Dim item As AutocompleteItem = list.Items(index)
            RaiseEvent Hovered(Me, New HoveredEventArgs(item))
            tip.ToolTipTitle = If(item.ToolTipTitle, "")
            If String.IsNullOrEmpty(item.ToolTipText) Then
                tip.Hide(list)
            Else
                tip.Show(item.ToolTipText, list, list.Width, list.GetItemRectangle(index).Top)
            End If
        End Sub

        Private Sub list_MouseLeave(sender As Object, e As EventArgs) Handles list.MouseLeave
            hoveredIndex = -1
            tip.Hide(list)
        End Sub

        ''' <summary>The suggestion list: it takes no focus, so typing stays in the box.</summary>
        Private Class SuggestionList
            Inherits ListBox
            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
                TabStop = False
                Visible = False
            End Sub
        End Class
    End Class

End Namespace
