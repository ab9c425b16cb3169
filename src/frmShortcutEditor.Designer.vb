<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmShortcutEditor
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
        Me.lstshortcuts = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtkeys = New System.Windows.Forms.TextBox
        Me.btnset = New System.Windows.Forms.Button
        Me.btnnone = New System.Windows.Forms.Button
        Me.btnsave = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstshortcuts
        '
        Me.lstshortcuts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstshortcuts.FullRowSelect = True
        Me.lstshortcuts.HideSelection = False
        Me.lstshortcuts.Location = New System.Drawing.Point(12, 12)
        Me.lstshortcuts.MultiSelect = False
        Me.lstshortcuts.Name = "lstshortcuts"
        Me.lstshortcuts.Size = New System.Drawing.Size(360, 300)
        Me.lstshortcuts.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lstshortcuts.TabIndex = 0
        Me.lstshortcuts.UseCompatibleStateImageBehavior = False
        Me.lstshortcuts.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Command"
        Me.ColumnHeader1.Width = 210
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Shortcut"
        Me.ColumnHeader2.Width = 125
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 321)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Press the new keys:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'txtkeys
        '
        Me.txtkeys.Location = New System.Drawing.Point(117, 318)
        Me.txtkeys.Name = "txtkeys"
        Me.txtkeys.ReadOnly = True
        Me.txtkeys.ShortcutsEnabled = False
        Me.txtkeys.Size = New System.Drawing.Size(255, 20)
        Me.txtkeys.TabIndex = 1
        '
        'btnset
        '
        Me.btnset.Location = New System.Drawing.Point(117, 344)
        Me.btnset.Name = "btnset"
        Me.btnset.Size = New System.Drawing.Size(80, 27)
        Me.btnset.TabIndex = 2
        Me.btnset.Text = "Set"
        Me.btnset.UseCompatibleTextRendering = True
        Me.btnset.UseVisualStyleBackColor = True
        '
        'btnnone
        '
        Me.btnnone.Location = New System.Drawing.Point(203, 344)
        Me.btnnone.Name = "btnnone"
        Me.btnnone.Size = New System.Drawing.Size(80, 27)
        Me.btnnone.TabIndex = 3
        Me.btnnone.Text = "None"
        Me.btnnone.UseCompatibleTextRendering = True
        Me.btnnone.UseVisualStyleBackColor = True
        '
        'btnsave
        '
        Me.btnsave.Location = New System.Drawing.Point(292, 344)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(80, 27)
        Me.btnsave.TabIndex = 4
        Me.btnsave.Text = "&Save"
        Me.btnsave.UseCompatibleTextRendering = True
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 380)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(263, 17)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Saved shortcuts take effect when Abjad starts again."
        Me.Label2.UseCompatibleTextRendering = True
        '
        'frmShortcutEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 406)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.btnnone)
        Me.Controls.Add(Me.btnset)
        Me.Controls.Add(Me.txtkeys)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstshortcuts)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmShortcutEditor"
        Me.ShowInTaskbar = False
        Me.Text = "Shortcut Editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstshortcuts As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtkeys As System.Windows.Forms.TextBox
    Friend WithEvents btnset As System.Windows.Forms.Button
    Friend WithEvents btnnone As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
