<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddNewBeAf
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
        Dim CharStyle2 As Abjad.ExtendedRichTextBox.CharStyle = New Abjad.ExtendedRichTextBox.CharStyle()
        Dim ParaLineSpacing2 As Abjad.ExtendedRichTextBox.ParaLineSpacing = New Abjad.ExtendedRichTextBox.ParaLineSpacing()
        Dim ParaListStyle2 As Abjad.ExtendedRichTextBox.ParaListStyle = New Abjad.ExtendedRichTextBox.ParaListStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ExtendedRichTextBox2 = New Abjad.ExtendedRichTextBox()
        Me.ExtendedRichTextBox1 = New Abjad.ExtendedRichTextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Before The Selected Text"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "After The Selected Text"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(420, 136)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 41)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Add"
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ExtendedRichTextBox2
        '
        Me.ExtendedRichTextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtendedRichTextBox2.Location = New System.Drawing.Point(147, 71)
        Me.ExtendedRichTextBox2.MaxLength = 40
        Me.ExtendedRichTextBox2.Multiline = False
        Me.ExtendedRichTextBox2.Name = "ExtendedRichTextBox2"
        Me.ExtendedRichTextBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CharStyle1.Bold = False
        CharStyle1.Italic = False
        CharStyle1.Link = False
        CharStyle1.Strikeout = False
        CharStyle1.Underline = False
        Me.ExtendedRichTextBox2.SelectionCharStyle = CharStyle1
        ParaLineSpacing1.ExactSpacing = 0
        ParaLineSpacing1.SpacingStyle = Abjad.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.ExtendedRichTextBox2.SelectionLineSpacing = ParaLineSpacing1
        ParaListStyle1.BulletCharCode = 0
        ParaListStyle1.NumberingStart = 0
        ParaListStyle1.Style = Abjad.ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle1.Type = Abjad.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.ExtendedRichTextBox2.SelectionListType = ParaListStyle1
        Me.ExtendedRichTextBox2.SelectionOffsetType = Abjad.ExtendedRichTextBox.OffsetType.None
        Me.ExtendedRichTextBox2.SelectionSpaceAfter = 0
        Me.ExtendedRichTextBox2.SelectionSpaceBefore = 0
        Me.ExtendedRichTextBox2.Size = New System.Drawing.Size(389, 55)
        Me.ExtendedRichTextBox2.TabIndex = 2
        Me.ExtendedRichTextBox2.Text = ""
        '
        'ExtendedRichTextBox1
        '
        Me.ExtendedRichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExtendedRichTextBox1.Location = New System.Drawing.Point(147, 12)
        Me.ExtendedRichTextBox1.MaxLength = 40
        Me.ExtendedRichTextBox1.Multiline = False
        Me.ExtendedRichTextBox1.Name = "ExtendedRichTextBox1"
        Me.ExtendedRichTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CharStyle2.Bold = False
        CharStyle2.Italic = False
        CharStyle2.Link = False
        CharStyle2.Strikeout = False
        CharStyle2.Underline = False
        Me.ExtendedRichTextBox1.SelectionCharStyle = CharStyle2
        ParaLineSpacing2.ExactSpacing = 0
        ParaLineSpacing2.SpacingStyle = Abjad.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.ExtendedRichTextBox1.SelectionLineSpacing = ParaLineSpacing2
        ParaListStyle2.BulletCharCode = 0
        ParaListStyle2.NumberingStart = 0
        ParaListStyle2.Style = Abjad.ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle2.Type = Abjad.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.ExtendedRichTextBox1.SelectionListType = ParaListStyle2
        Me.ExtendedRichTextBox1.SelectionOffsetType = Abjad.ExtendedRichTextBox.OffsetType.None
        Me.ExtendedRichTextBox1.SelectionSpaceAfter = 0
        Me.ExtendedRichTextBox1.SelectionSpaceBefore = 0
        Me.ExtendedRichTextBox1.Size = New System.Drawing.Size(389, 53)
        Me.ExtendedRichTextBox1.TabIndex = 1
        Me.ExtendedRichTextBox1.Text = ""
        '
        'frmAddNewBeAf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 189)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ExtendedRichTextBox2)
        Me.Controls.Add(Me.ExtendedRichTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmAddNewBeAf"
        Me.Text = "Add New Rule"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ExtendedRichTextBox1 As Abjad.ExtendedRichTextBox
    Friend WithEvents ExtendedRichTextBox2 As Abjad.ExtendedRichTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
