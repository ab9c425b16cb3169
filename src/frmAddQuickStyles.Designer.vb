<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddQuickStyles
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ExtendedRichTextBox1 = New Abjad.ExtendedRichTextBox()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(71, 65)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(173, 35)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Save Style"
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ExtendedRichTextBox1
        '
        Me.ExtendedRichTextBox1.Location = New System.Drawing.Point(12, 12)
        Me.ExtendedRichTextBox1.Multiline = False
        Me.ExtendedRichTextBox1.Name = "ExtendedRichTextBox1"
        Me.ExtendedRichTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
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
        Me.ExtendedRichTextBox1.Size = New System.Drawing.Size(327, 47)
        Me.ExtendedRichTextBox1.TabIndex = 1
        Me.ExtendedRichTextBox1.Text = ""
        '
        'frmAddQuickStyles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 117)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ExtendedRichTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddQuickStyles"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add New Quick Style"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ExtendedRichTextBox1 As Abjad.ExtendedRichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
