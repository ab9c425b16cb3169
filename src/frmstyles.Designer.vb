<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmstyles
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
        Dim CharStyle1 As Abjad.ExtendedRichTextBox.CharStyle = New Abjad.ExtendedRichTextBox.CharStyle
        Dim ParaLineSpacing1 As Abjad.ExtendedRichTextBox.ParaLineSpacing = New Abjad.ExtendedRichTextBox.ParaLineSpacing
        Dim ParaListStyle1 As Abjad.ExtendedRichTextBox.ParaListStyle = New Abjad.ExtendedRichTextBox.ParaListStyle
        Dim CharStyle2 As Abjad.ExtendedRichTextBox.CharStyle = New Abjad.ExtendedRichTextBox.CharStyle
        Dim ParaLineSpacing2 As Abjad.ExtendedRichTextBox.ParaLineSpacing = New Abjad.ExtendedRichTextBox.ParaLineSpacing
        Dim ParaListStyle2 As Abjad.ExtendedRichTextBox.ParaListStyle = New Abjad.ExtendedRichTextBox.ParaListStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmstyles))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ExtendedRichTextBox1 = New Abjad.ExtendedRichTextBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.ExtendedRichTextBox2 = New Abjad.ExtendedRichTextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.DeleteToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.EditToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.Controls.Add(Me.ExtendedRichTextBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Panel1.Size = New System.Drawing.Size(483, 65)
        Me.Panel1.TabIndex = 1
        '
        'ExtendedRichTextBox1
        '
        Me.ExtendedRichTextBox1.Location = New System.Drawing.Point(315, 3)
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
        Me.ExtendedRichTextBox1.Size = New System.Drawing.Size(124, 52)
        Me.ExtendedRichTextBox1.TabIndex = 2
        Me.ExtendedRichTextBox1.Text = ""
        Me.ExtendedRichTextBox1.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(-2, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExtendedRichTextBox2)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SplitContainer1.Size = New System.Drawing.Size(607, 65)
        Me.SplitContainer1.SplitterDistance = 120
        Me.SplitContainer1.TabIndex = 3
        '
        'ExtendedRichTextBox2
        '
        Me.ExtendedRichTextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExtendedRichTextBox2.Location = New System.Drawing.Point(0, 0)
        Me.ExtendedRichTextBox2.Name = "ExtendedRichTextBox2"
        Me.ExtendedRichTextBox2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        CharStyle2.Bold = False
        CharStyle2.Italic = False
        CharStyle2.Link = False
        CharStyle2.Strikeout = False
        CharStyle2.Underline = False
        Me.ExtendedRichTextBox2.SelectionCharStyle = CharStyle2
        ParaLineSpacing2.ExactSpacing = 0
        ParaLineSpacing2.SpacingStyle = Abjad.ExtendedRichTextBox.ParaLineSpacing.LineSpacingStyle.Unknown
        Me.ExtendedRichTextBox2.SelectionLineSpacing = ParaLineSpacing2
        ParaListStyle2.BulletCharCode = 0
        ParaListStyle2.NumberingStart = 0
        ParaListStyle2.Style = Abjad.ExtendedRichTextBox.ParaListStyle.ListStyle.NumberAndParenthesis
        ParaListStyle2.Type = Abjad.ExtendedRichTextBox.ParaListStyle.ListType.None
        Me.ExtendedRichTextBox2.SelectionListType = ParaListStyle2
        Me.ExtendedRichTextBox2.SelectionOffsetType = Abjad.ExtendedRichTextBox.OffsetType.None
        Me.ExtendedRichTextBox2.SelectionSpaceAfter = 0
        Me.ExtendedRichTextBox2.SelectionSpaceBefore = 0
        Me.ExtendedRichTextBox2.Size = New System.Drawing.Size(120, 65)
        Me.ExtendedRichTextBox2.TabIndex = 2
        Me.ExtendedRichTextBox2.Text = "نمائشی خط"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteToolStripButton, Me.EditToolStripButton, Me.SaveToolStripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(9, 83)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(72, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'DeleteToolStripButton
        '
        Me.DeleteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteToolStripButton.Image = My.Resources.Resources.cancel
        Me.DeleteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteToolStripButton.Name = "DeleteToolStripButton"
        Me.DeleteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.DeleteToolStripButton.Text = "Delete"
        Me.DeleteToolStripButton.ToolTipText = "Delete Style"
        '
        'EditToolStripButton
        '
        Me.EditToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditToolStripButton.Image = My.Resources.Resources.page_edit
        Me.EditToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditToolStripButton.Name = "EditToolStripButton"
        Me.EditToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.EditToolStripButton.Text = "Edit Style"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "&Save"
        Me.SaveToolStripButton.ToolTipText = "Save Selection As New Style"
        '
        'frmstyles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 73)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmstyles"
        Me.Text = "frmstyles"
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ExtendedRichTextBox1 As Abjad.ExtendedRichTextBox
    Friend WithEvents ExtendedRichTextBox2 As Abjad.ExtendedRichTextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents DeleteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
End Class
