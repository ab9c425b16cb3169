Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Namespace WordEditor
    ''' <summary>
    ''' Prints what an editor holds, page after page, each run in its own font and colour, on the
    ''' page settings it is given; the page setup dialog changes that same object.
    ''' </summary>
    Public Class PrintRichText
        Private ReadOnly box As ExtendedRichTextBox
        Private ReadOnly settings As PageSettings
        Private WithEvents document As New PrintDocument
        ''' <summary>The words, spaces and paragraph ends of the text, each in its run's font and colour.</summary>
        Private pieces As List(Of Piece)
        Private nextPiece As Integer
        Private Shared ReadOnly RightToLeftText As New Regex("[\u0590-\u08FF\uFB1D-\uFEFC]")

        Private Class Piece
            Public Text As String
            Public Font As Font
            Public Color As Color
        End Class

        Public Sub New(rtb As ExtendedRichTextBox, pageSettings As PageSettings)
            box = rtb
            settings = If(pageSettings, New PageSettings)
            document.DefaultPageSettings = settings
            document.PrinterSettings = settings.PrinterSettings
        End Sub

        Public Sub PrintDialog()
            Using dlg As New System.Windows.Forms.PrintDialog
                dlg.Document = document
                If dlg.ShowDialog() = DialogResult.OK Then document.Print()
            End Using
        End Sub

        Public Sub PageSetupDlg()
            Using dlg As New PageSetupDialog
                dlg.PageSettings = settings
                dlg.ShowDialog()
            End Using
        End Sub

        Public Sub PrintPreviewDlg()
            If document.PrinterSettings.IsValid Then
                Using dlg As New PrintPreviewDialog
                    dlg.Document = document
                    dlg.ShowDialog()
                End Using
            Else
                PreviewWithoutPrinter()
            End If
        End Sub

        ''' <summary>
        ''' With no printer installed, page settings and the preview dialog refuse to work (Mono's throw
        ''' InvalidPrinterException), so the pages are drawn on A4 pages with one-inch margins and shown
        ''' in a plain window.
        ''' </summary>
        Private Sub PreviewWithoutPrinter()
            Dim page As New Rectangle(0, 0, 827, 1169)
            document_BeginPrint(document, New PrintEventArgs)
            Using f As New Form With {.Text = "Print Preview", .Size = New Size(480, 640), .ShowInTaskbar = False,
                                      .StartPosition = FormStartPosition.CenterParent}
                Dim pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .WrapContents = False,
                                                       .FlowDirection = FlowDirection.TopDown, .BackColor = SystemColors.AppWorkspace}
                f.Controls.Add(pages)
                Dim more = True
                Do While more
                    Dim image As New Bitmap(page.Width, page.Height)
                    image.SetResolution(100, 100)
                    Using g = Graphics.FromImage(image)
                        g.Clear(Color.White)
                        Dim e As New PrintPageEventArgs(g, Rectangle.Inflate(page, -100, -100), page, settings)
                        document_PrintPage(document, e)
                        more = e.HasMorePages
                    End Using
                    pages.Controls.Add(New PictureBox With {.Image = image, .SizeMode = PictureBoxSizeMode.Zoom,
                                                            .Size = New Size(page.Width \ 2, page.Height \ 2)})
                Loop
                f.ShowDialog()
                For Each p As PictureBox In pages.Controls
                    p.Image.Dispose()
                Next
            End Using
        End Sub

        Private Sub document_BeginPrint(sender As Object, e As PrintEventArgs) Handles document.BeginPrint
            pieces = New List(Of Piece)
            nextPiece = 0
            Dim text = box.Text, done = 0, font = box.Font
            ' The runs leave out the paragraph ends, which take the font of the run before them.
            Dim ends = Sub(upTo As Integer)
                           For i = done To upTo - 1
                               pieces.Add(New Piece With {.Text = vbLf, .Font = font})
                           Next
                       End Sub
            ' Read from the editor itself, as Mono's RTF loses the Arabic script on the way to a copy.
            Dim start = box.SelectionStart, length = box.SelectedText.Length
            box.Select(0, text.Length)
            box.ForEachRun(Sub()
                               ends(box.SelectionStart)
                               font = CType(box.SelectionFont.Clone, Font)
                               For Each m As Match In Regex.Matches(box.SelectedText, "[^ ]+ *| +")
                                   pieces.Add(New Piece With {.Text = m.Value, .Font = font, .Color = box.SelectionColor})
                               Next
                               done = box.SelectionStart + box.SelectedText.Length
                           End Sub)
            ends(text.Length)
            box.Select(start, length)
        End Sub

        Private Sub document_PrintPage(sender As Object, e As PrintPageEventArgs) Handles document.PrintPage
            Dim area = e.MarginBounds
            Dim ltr = CType(StringFormat.GenericTypographic.Clone, StringFormat)
            ' Without LineLimit, as a run's box is no taller than its line (libgdiplus then draws nothing).
            ltr.FormatFlags = (ltr.FormatFlags And Not StringFormatFlags.LineLimit) Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
            ltr.SetTabStops(0, {40})
            Dim rtl = CType(ltr.Clone, StringFormat)
            rtl.FormatFlags = rtl.FormatFlags Or StringFormatFlags.DirectionRightToLeft
            Dim formatOf = Function(p As Piece) If(RightToLeftText.IsMatch(p.Text), rtl, ltr)
            Dim widthOf = Function(p As Piece) If(p.Text = vbLf, 0F, e.Graphics.MeasureString(p.Text, p.Font, PointF.Empty, formatOf(p)).Width)
            Try
                Dim y As Single = area.Top
                Do While nextPiece < pieces.Count
                    ' A line takes the pieces that fit in the width (one at least), up to its paragraph's end.
                    Dim last = nextPiece
                    Dim width As Single = 0, height As Single = 0, rtlLine = False
                    Do While last < pieces.Count
                        Dim p = pieces(last)
                        Dim w = widthOf(p)
                        If last > nextPiece AndAlso width + w > area.Width Then Exit Do
                        width += w
                        height = Math.Max(height, p.Font.GetHeight(e.Graphics))
                        rtlLine = rtlLine OrElse formatOf(p) Is rtl
                        last += 1
                        If p.Text = vbLf Then Exit Do
                    Loop
                    If y + height > area.Bottom AndAlso y > area.Top Then
                        e.HasMorePages = True
                        Return
                    End If
                    ' A right-to-left box puts its lines against the right margin; a line with
                    ' right-to-left script runs from there leftwards. The runs of a line share its bottom.
                    Dim x As Single = If(box.RightToLeft = RightToLeft.Yes, area.Right - If(rtlLine, 0, width), area.Left)
                    rtlLine = rtlLine AndAlso box.RightToLeft = RightToLeft.Yes
                    For i = nextPiece To last - 1
                        Dim p = pieces(i)
                        If p.Text = vbLf Then Continue For
                        Dim w = widthOf(p)
                        If rtlLine Then x -= w
                        Dim h = p.Font.GetHeight(e.Graphics)
                        Using brush As New SolidBrush(p.Color)
                            e.Graphics.DrawString(p.Text, p.Font, brush, New RectangleF(x, y + height - h, w + 1, h), formatOf(p))
                        End Using
                        If Not rtlLine Then x += w
                    Next
                    y += height
                    nextPiece = last
                Loop
                e.HasMorePages = False
            Finally
                ltr.Dispose()
                rtl.Dispose()
            End Try
        End Sub
    End Class
End Namespace
