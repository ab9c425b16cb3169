''' <summary>
''' A dialog where the user picks columns, rows and width from list boxes, sees a live table
''' preview, and on OK inserts the table into the editor's rich text box. Every selection change
''' calls preview_table, and both the preview and the insert build their RTF with
''' EditorFunctions.tablertf using the same fallback values.
''' </summary>
Public Class frmtable

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Dim columns, rows As Integer
            Dim width As Integer
            ' The table is inserted only when Check_rtb returns True; otherwise the dialog stays
            ' open.
            If GloalFun.Check_rtb() = True Then
                columns = lbcolumns.SelectedItem
                rows = lbrows.SelectedItem
                width = lbwidth.SelectedItem
                ' An empty selection converts to 0, so zero or unselected values fall back to 2
                ' columns, 2 rows and width 600.
                If columns <= 0 Then
                    columns = 2
                End If
                If rows <= 0 Then
                    rows = 2
                End If
                If width <= 0 Then
                    width = 600
                End If
                ' Assigning SelectedRtf replaces the current selection, or inserts at the caret if
                ' nothing is selected.
                GloalFun.return_rtb().SelectedRtf = EditorFunctions.tablertf(columns, rows, width)
                Me.Close()
            Else
                Exit Sub
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmtable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For counter As Integer = 1 To 100
            lbcolumns.Items.Add(counter)
        Next
        lbcolumns.SelectedIndex = 2
        For counter As Integer = 1 To 100
            lbrows.Items.Add(counter)
        Next
        lbrows.SelectedIndex = 0
    End Sub

    Private Sub lbcolumns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbcolumns.SelectedIndexChanged
        preview_table()
    End Sub

    Private Sub lbrows_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbrows.SelectedIndexChanged
        preview_table()
    End Sub

    Private Sub lbwidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbwidth.SelectedIndexChanged
        preview_table()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Sub preview_table()
        Dim columns, rows As Integer
        Dim width As Integer
        columns = lbcolumns.SelectedItem
        rows = lbrows.SelectedItem
        width = lbwidth.SelectedItem
        If columns <= 0 Then
            columns = 2
        End If
        If rows <= 0 Then
            rows = 2
        End If
        If width <= 0 Then
            width = 600
        End If
        ' Assigning Rtf replaces the whole preview content each time, so the preview never
        ' accumulates tables.
        ExtendedRichTextBox1.Rtf = EditorFunctions.tablertf(columns, rows, width)
    End Sub

End Class
