Imports Abjad

''' <summary>
''' The ribbon behaviour frmMain rests on, driven through the ribbon's own item controls as the pointer drives them.
''' </summary>
Public Class RibbonTests
    Private Shared Sub Click(c As Control, p As Point)
        Raise(c, GetType(Control), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0))
    End Sub

    Private Shared Function ViewOf(item As RibbonItem) As ItemView
        Return Main.Ribbon1.Controls.OfType(Of ItemView)().First(Function(v) v.Item Is item)
    End Function

    Private Shared Sub ShowTab(tab As RibbonTab)
        Click(Main.Ribbon1, Main.Ribbon1.tabRects.First(Function(t) t.Key Is tab).Value.Location + New Size(3, 3))
    End Sub

    Private Shared Function TopRightPixel() As Integer
        Main.Ribbon1.Refresh()
        Using shot As New Bitmap(Main.Ribbon1.Width, Main.Ribbon1.Height)
            Main.Ribbon1.DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
            Return shot.GetPixel(shot.Width - 3, 3).ToArgb()
        End Using
    End Function

    <Fact>
    Public Sub ThemeButtonsRepaintTheRibbonInTheThemeColours()
        ' save_settings, called by both buttons, may report an error in a message box.
        OnUi(Reply(DialogResult.OK), Sub()
                                         Dim back = Main.BackColor, renderer = ToolStripManager.Renderer
                                         Try
                                             Main.btnSilverBlack.PerformClick()
                                             Assert.Equal(ColorTranslator.FromHtml("#3C3C3C").ToArgb(), TopRightPixel())
                                             Main.btnBlue.PerformClick()
                                             Assert.Equal(New RibbonProfessionalRenderer().ColorTable.RibbonBackground.ToArgb(), TopRightPixel())
                                         Finally
                                             Main.BackColor = back
                                             ToolStripManager.Renderer = renderer
                                         End Try
                                     End Sub)
    End Sub

    <Fact>
    Public Sub HoverFillsADropDownBeforeItOpensAndTheOpenDropDownShowsTheItems()
        OnUi(Sub()
                 Dim view = ViewOf(Main.btnnumbers)
                 Raise(view, GetType(Control), "OnMouseEnter", EventArgs.Empty)
                 Assert.True(Main.btnnumbers.Selected)
                 Click(view, New Point(3, 3))
                 Try
                     Assert.True(view.DropDown.Visible)
                     ' The handler's gallery of five list styles, then its "None" button below it.
                     Dim gallery = DirectCast(view.DropDown.Items(0), ToolStripControlHost).Control
                     Assert.Same(Main.btnnumbers.DropDownItems(0), DirectCast(gallery, ItemView).Item)
                     Assert.Equal("None", view.DropDown.Items(1).Text)
                 Finally
                     view.DropDown.Close()
                     Raise(view, GetType(Control), "OnMouseLeave", EventArgs.Empty)
                 End Try
                 Assert.False(Main.btnnumbers.Selected)
             End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAComboItemSetsItsTextBeforeDropDownItemClicked()
        OnUi(Sub()
                 Dim view = ViewOf(Main.cbofontsize)
                 Dim seen As String = Nothing
                 Dim handler As RibbonItemEventHandler = Sub(s, e) seen = Main.cbofontsize.TextBoxText
                 AddHandler Main.cbofontsize.DropDownItemClicked, handler
                 Try
                     Raise(view, GetType(Control), "OnMouseEnter", EventArgs.Empty)
                     Click(view, New Point(view.Width - 3, 5))
                     Dim list = DirectCast(DirectCast(view.DropDown.Items(0), ToolStripControlHost).Control, ListBox)
                     Dim i = list.Items.IndexOf("12")
                     Click(list, list.GetItemRectangle(i).Location + New Size(2, 2))
                     Assert.False(view.DropDown.Visible)
                     Assert.Equal("12", seen)
                     Assert.Equal("12", view.Controls.OfType(Of TextBox)().Single().Text)
                 Finally
                     RemoveHandler Main.cbofontsize.DropDownItemClicked, handler
                     Raise(view, GetType(Control), "OnMouseLeave", EventArgs.Empty)
                     Main.cbofontsize.TextBoxText = ""
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub AClickLeavesCheckedToTheHandler()
        OnUi(Sub()
                 ShowTab(Main.taboptions)
                 Try
                     ' btnautoscroll's handler toggles Checked and the scroll timer itself.
                     Dim was = Main.btnautoscroll.Checked
                     Click(ViewOf(Main.btnautoscroll), New Point(5, 5))
                     Assert.NotEqual(was, Main.btnautoscroll.Checked)
                     Assert.Equal(Main.btnautoscroll.Checked, Main.tmrscroll.Enabled)
                     Click(ViewOf(Main.btnautoscroll), New Point(5, 5))
                     Assert.Equal(was, Main.btnautoscroll.Checked)
                 Finally
                     ShowTab(Main.Ribbon1.Tabs(0))
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub OrbMenuListsTheRecentFilesWhenItOpens()
        OnUi(Sub()
                 Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "ribbon-recent.rtf")
                 AddToMRU(path)
                 UpdateMRU()
                 Try
                     Click(Main.Ribbon1, New Point(8, 35))
                     Dim menu = Main.Ribbon1.orbMenu
                     Assert.True(menu.Visible)
                     Assert.Contains(menu.Items.Cast(Of ToolStripItem)(), Function(m) m.Text = "ribbon-recent.rtf")
                     menu.Close()
                 Finally
                     m_clsMRU.Remove(path)
                     UpdateMRU()
                 End Try
             End Sub)
    End Sub
End Class
