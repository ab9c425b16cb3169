<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDropBasket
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
        Me.components = New System.ComponentModel.Container()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideDropBasketToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitSoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Menu.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.LawnGreen
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.Menu
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.RichTextBox1.EnableAutoDragDrop = True
        Me.RichTextBox1.Location = New System.Drawing.Point(-16, 4)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(41, 42)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'Menu
        '
        Me.Menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowEditorToolStripMenuItem, Me.HideDropBasketToolStripMenuItem, Me.ExitSoftwareToolStripMenuItem})
        Me.Menu.Name = "Menu"
        Me.Menu.Size = New System.Drawing.Size(166, 70)
        '
        'ShowEditorToolStripMenuItem
        '
        Me.ShowEditorToolStripMenuItem.Name = "ShowEditorToolStripMenuItem"
        Me.ShowEditorToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ShowEditorToolStripMenuItem.Text = "Show Editor"
        '
        'HideDropBasketToolStripMenuItem
        '
        Me.HideDropBasketToolStripMenuItem.Name = "HideDropBasketToolStripMenuItem"
        Me.HideDropBasketToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.HideDropBasketToolStripMenuItem.Text = "Hide Drop Basket"
        '
        'ExitSoftwareToolStripMenuItem
        '
        Me.ExitSoftwareToolStripMenuItem.Name = "ExitSoftwareToolStripMenuItem"
        Me.ExitSoftwareToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ExitSoftwareToolStripMenuItem.Text = "Exit Editor"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.Color.Red
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.ContextMenuStrip = Me.Menu
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.RichTextBox2.EnableAutoDragDrop = True
        Me.RichTextBox2.Location = New System.Drawing.Point(12, 4)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(48, 42)
        Me.RichTextBox2.TabIndex = 1
        Me.RichTextBox2.Text = ""
        '
        'frmDropBasket
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(50, 50)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.RichTextBox2)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmBasketLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = My.MySettings.Default.frmBasketLocation
        Me.MaximumSize = New System.Drawing.Size(50, 50)
        Me.MinimumSize = New System.Drawing.Size(50, 50)
        Me.Name = "frmDropBasket"
        Me.ShowInTaskbar = False
        Me.Text = "frmDropBasket"
        Me.TopMost = True
        Me.Menu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Menu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HideDropBasketToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitSoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents ShowEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
