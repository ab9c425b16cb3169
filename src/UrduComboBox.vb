' Owner-drawn combo box that gives each item a height from its measured text and paints it in a
' regular-style copy of the control's font. The paint is right-to-left when RightToLeft is Yes.
' The constructor selects variable-height drawing and wires Draw_DrawItem, and OnMeasureItem
' supplies the row heights that painting then fills.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Public Class UrduComboBox
    Inherits System.Windows.Forms.ComboBox
    Public Sub New()
        MyBase.New()
        DrawMode = DrawMode.OwnerDrawVariable
        AddHandler DrawItem, AddressOf Draw_DrawItem
    End Sub
    Protected Overrides Sub OnMeasureItem(ByVal e As MeasureItemEventArgs)
        MyBase.OnMeasureItem(e)
        Dim size As SizeF
        ' Text is measured wrapped to the client width, so long items get taller rows. Index 0 and
        ' lower are sized from the text "1", giving one line of height.
        If e.Index > 0 Then
            size = e.Graphics.MeasureString(Items(e.Index).ToString, Font, ClientSize.Width)
        Else
            size = e.Graphics.MeasureString(1, Font, ClientSize.Width)
        End If

        e.ItemHeight = Drawing.Size.Round(size).Height
    End Sub
    Public Sub Draw_DrawItem(ByVal sender As Object, ByVal e As Windows.Forms.DrawItemEventArgs)
        Try
            Dim sf As New System.Drawing.StringFormat
            If sender.RightToLeft = RightToLeft.Yes Then
                sf.FormatFlags = StringFormatFlags.DirectionRightToLeft
            End If

            Dim br As SolidBrush = New SolidBrush(sender.ForeColor)

            ' Selected rows get the system highlight and white text, and other rows get their back
            ' color and black text, so the ForeColor brush is replaced in both branches.
            If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
                e.DrawBackground()
                br = Brushes.White
            Else
                e.Graphics.FillRectangle(New SolidBrush(e.BackColor), e.Bounds)
                br = Brushes.Black
            End If



            ' The font copy is made for each item and disposed by the Using block.
            Dim Font As New Font(sender.Font.Name.ToString(), CSng(sender.Font.Size.ToString()), FontStyle.Regular, GraphicsUnit.Point)

            Using (Font)
                e.Graphics.DrawString(sender.Items(e.Index).ToString(), Font, br, e.Bounds, sf)
            End Using

        Catch ex As Exception

        End Try
    End Sub


End Class
