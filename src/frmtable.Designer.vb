<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtable
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CharStyle1 As Abjad.ExtendedRichTextBox.CharStyle = New Abjad.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing1 As Abjad.ExtendedRichTextBox.ParaLineSpacing = New Abjad.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle1 As Abjad.ExtendedRichTextBox.ParaListStyle = New Abjad.ExtendedRichTextBox.ParaListStyle()
        Me.lbrows = New System.Windows.Forms.ListBox
        Me.lbcolumns = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbwidth = New System.Windows.Forms.ListBox
        Me.ExtendedRichTextBox1 = New Abjad.ExtendedRichTextBox
        Me.SuspendLayout()
        '
        'lbrows
        '
        Me.lbrows.FormattingEnabled = True
        Me.lbrows.Location = New System.Drawing.Point(211, 8)
        Me.lbrows.Name = "lbrows"
        Me.lbrows.Size = New System.Drawing.Size(72, 69)
        Me.lbrows.TabIndex = 1
        '
        'lbcolumns
        '
        Me.lbcolumns.FormattingEnabled = True
        Me.lbcolumns.Location = New System.Drawing.Point(68, 9)
        Me.lbcolumns.Name = "lbcolumns"
        Me.lbcolumns.Size = New System.Drawing.Size(72, 69)
        Me.lbcolumns.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(169, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 17)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Rows:"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Columns:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(504, 29)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 27)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseCompatibleTextRendering = True
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(429, 29)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(69, 27)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseCompatibleTextRendering = True
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 314)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(586, 22)
        Me.StatusStrip1.TabIndex = 15
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(309, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 17)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Width:"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'lbwidth
        '
        Me.lbwidth.FormattingEnabled = True
        Me.lbwidth.Items.AddRange(New Object() {"1", "10", "25", "50", "75", "100", "150", "200", "250", "300", "350", "400", "450", "500", "550", "600", "650", "700", "750", "800", "850", "900", "950", "1000", "1100", "1200", "1300", "1400", "1500", "1600", "1700", "1800", "1900", "2000", "2200", "2400", "2600", "2800", "3000", "3500", "4000", "4500", "5000", "5500", "6000", "6500", "7000", "7500", "8000", "8500", "9000", "9500", "10000"})
        Me.lbwidth.Location = New System.Drawing.Point(351, 8)
        Me.lbwidth.Name = "lbwidth"
        Me.lbwidth.Size = New System.Drawing.Size(72, 69)
        Me.lbwidth.TabIndex = 2
        '
        'ExtendedRichTextBox1
        '
        Me.ExtendedRichTextBox1.Location = New System.Drawing.Point(12, 83)
        Me.ExtendedRichTextBox1.Name = "ExtendedRichTextBox1"
        CharStyle1.Bold = False
        CharStyle1.Italic = False
        CharStyle1.Link = False
        CharStyle1.Strikeout = False
        CharStyle1.Underline = False
        Me.ExtendedRichTextBox1.SelectionCharStyle = CharStyle1
        ParaLineSpacing1.ExactSpacing = 0
        ParaLineSpacing1.SpacingStyle = Abjad.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.ExtendedRichTextBox1.SelectionLineSpacing = ParaLineSpacing1
        ParaListStyle1.BulletCharCode = 0
        ParaListStyle1.NumberingStart = 0
        ParaListStyle1.Style = Abjad.ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle1.Type = Abjad.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.ExtendedRichTextBox1.SelectionListType = ParaListStyle1
        Me.ExtendedRichTextBox1.SelectionOffsetType = Abjad.ExtendedRichTextBox.OffsetType.None
        Me.ExtendedRichTextBox1.SelectionSpaceAfter = 0
        Me.ExtendedRichTextBox1.SelectionSpaceBefore = 0
        Me.ExtendedRichTextBox1.Size = New System.Drawing.Size(562, 228)
        Me.ExtendedRichTextBox1.TabIndex = 5
        Me.ExtendedRichTextBox1.Text = ""
        Me.ExtendedRichTextBox1.WordWrap = False
        '
        'frmtable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(586, 336)
        Me.Controls.Add(Me.lbwidth)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ExtendedRichTextBox1)
        Me.Controls.Add(Me.lbrows)
        Me.Controls.Add(Me.lbcolumns)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmTableLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Location = My.MySettings.Default.frmTableLocation
        Me.MaximizeBox = False
        Me.Name = "frmtable"
        Me.Text = "Insert Table (Beta)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbrows As System.Windows.Forms.ListBox
    Friend WithEvents lbcolumns As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents ExtendedRichTextBox1 As Abjad.ExtendedRichTextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbwidth As System.Windows.Forms.ListBox
End Class
