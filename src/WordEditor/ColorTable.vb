Namespace WordEditor
    ''' <summary>
    ''' The drop-down of a colour split button: a table of colour swatches and a "More Colours" item.
    ''' A click on a swatch makes its colour the SelectedColor before ItemClicked is raised.
    ''' </summary>
    Public Class ColorTable
        Inherits ToolStripDropDown

        Private Const Columns As Integer = 4
        Private ReadOnly more As New ToolStripButton("More Colours")
        Private m_selectedColor As Color = Color.Black

        Public Sub New()
            LayoutStyle = ToolStripLayoutStyle.Table
            For Each c In {Color.Black, Color.Gray, Color.Silver, Color.White,
                           Color.Maroon, Color.Red, Color.Olive, Color.Yellow,
                           Color.Green, Color.Lime, Color.Teal, Color.Aqua,
                           Color.Navy, Color.Blue, Color.Purple, Color.Fuchsia}
                Dim swatch As New Bitmap(16, 16)
                Using g = Graphics.FromImage(swatch)
                    g.Clear(c)
                    g.DrawRectangle(Pens.Gray, 0, 0, 15, 15)
                End Using
                Items.Add(New ToolStripButton(swatch) With {.Tag = c, .ToolTipText = c.Name, .DisplayStyle = ToolStripItemDisplayStyle.Image,
                                                         .Margin = New Padding(2)})
            Next
            Items.Add(more)
        End Sub

        Public ReadOnly Property SelectedColor As Color
            Get
                Return m_selectedColor
            End Get
        End Property

        ''' <summary>Each LayoutStyle set (the designer sets it again) brings new, empty table settings.</summary>
        Protected Overrides Sub OnLayoutStyleChanged(e As EventArgs)
            MyBase.OnLayoutStyleChanged(e)
            Dim table = TryCast(LayoutSettings, TableLayoutSettings)
            If table IsNot Nothing Then
                table.ColumnCount = Columns
                table.SetColumnSpan(more, Columns)
            End If
        End Sub

        Protected Overrides Sub OnItemClicked(e As ToolStripItemClickedEventArgs)
            If TypeOf e.ClickedItem.Tag Is Color Then m_selectedColor = CType(e.ClickedItem.Tag, Color)
            MyBase.OnItemClicked(e)
        End Sub
    End Class
End Namespace
