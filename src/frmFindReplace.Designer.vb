<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFindReplace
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
        Me.replaceTextBox = New System.Windows.Forms.RichTextBox
        Me.searchTextBox = New System.Windows.Forms.RichTextBox
        Me.useRegulatExpressionCheckBox = New System.Windows.Forms.CheckBox
        Me.useWildcardsCheckBox = New System.Windows.Forms.CheckBox
        Me.replaceAllButton = New System.Windows.Forms.Button
        Me.label2 = New System.Windows.Forms.Label
        Me.replaceButton = New System.Windows.Forms.Button
        Me.matchCaseCheckBox = New System.Windows.Forms.CheckBox
        Me.matchWholeWordCheckBox = New System.Windows.Forms.CheckBox
        Me.findButton = New System.Windows.Forms.Button
        Me.label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'replaceTextBox
        '
        Me.replaceTextBox.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.replaceTextBox.Location = New System.Drawing.Point(77, 73)
        Me.replaceTextBox.Name = "replaceTextBox"
        Me.replaceTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.replaceTextBox.Size = New System.Drawing.Size(425, 58)
        Me.replaceTextBox.TabIndex = 1
        Me.replaceTextBox.Text = ""
        '
        'searchTextBox
        '
        Me.searchTextBox.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.searchTextBox.Location = New System.Drawing.Point(77, 9)
        Me.searchTextBox.Name = "searchTextBox"
        Me.searchTextBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.searchTextBox.Size = New System.Drawing.Size(425, 58)
        Me.searchTextBox.TabIndex = 0
        Me.searchTextBox.Text = ""
        '
        'useRegulatExpressionCheckBox
        '
        Me.useRegulatExpressionCheckBox.AutoSize = True
        Me.useRegulatExpressionCheckBox.Location = New System.Drawing.Point(347, 137)
        Me.useRegulatExpressionCheckBox.Name = "useRegulatExpressionCheckBox"
        Me.useRegulatExpressionCheckBox.Size = New System.Drawing.Size(145, 18)
        Me.useRegulatExpressionCheckBox.TabIndex = 6
        Me.useRegulatExpressionCheckBox.Text = "Use regular expressions"
        Me.useRegulatExpressionCheckBox.UseCompatibleTextRendering = True
        Me.useRegulatExpressionCheckBox.UseVisualStyleBackColor = True
        '
        'useWildcardsCheckBox
        '
        Me.useWildcardsCheckBox.AutoSize = True
        Me.useWildcardsCheckBox.Location = New System.Drawing.Point(244, 137)
        Me.useWildcardsCheckBox.Name = "useWildcardsCheckBox"
        Me.useWildcardsCheckBox.Size = New System.Drawing.Size(97, 18)
        Me.useWildcardsCheckBox.TabIndex = 5
        Me.useWildcardsCheckBox.Text = "Use wildcards "
        Me.useWildcardsCheckBox.UseCompatibleTextRendering = True
        Me.useWildcardsCheckBox.UseVisualStyleBackColor = True
        '
        'replaceAllButton
        '
        Me.replaceAllButton.Location = New System.Drawing.Point(367, 164)
        Me.replaceAllButton.Name = "replaceAllButton"
        Me.replaceAllButton.Size = New System.Drawing.Size(135, 29)
        Me.replaceAllButton.TabIndex = 9
        Me.replaceAllButton.Text = "Replace All"
        Me.replaceAllButton.UseCompatibleTextRendering = True
        Me.replaceAllButton.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(5, 73)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(72, 17)
        Me.label2.TabIndex = 15
        Me.label2.Text = "Replace with:"
        Me.label2.UseCompatibleTextRendering = True
        '
        'replaceButton
        '
        Me.replaceButton.Location = New System.Drawing.Point(226, 164)
        Me.replaceButton.Name = "replaceButton"
        Me.replaceButton.Size = New System.Drawing.Size(135, 29)
        Me.replaceButton.TabIndex = 8
        Me.replaceButton.Text = "Replace"
        Me.replaceButton.UseCompatibleTextRendering = True
        Me.replaceButton.UseVisualStyleBackColor = True
        '
        'matchCaseCheckBox
        '
        Me.matchCaseCheckBox.AutoSize = True
        Me.matchCaseCheckBox.Location = New System.Drawing.Point(12, 137)
        Me.matchCaseCheckBox.Name = "matchCaseCheckBox"
        Me.matchCaseCheckBox.Size = New System.Drawing.Size(81, 18)
        Me.matchCaseCheckBox.TabIndex = 3
        Me.matchCaseCheckBox.Text = "Match case"
        Me.matchCaseCheckBox.UseCompatibleTextRendering = True
        Me.matchCaseCheckBox.UseVisualStyleBackColor = True
        '
        'matchWholeWordCheckBox
        '
        Me.matchWholeWordCheckBox.AutoSize = True
        Me.matchWholeWordCheckBox.Location = New System.Drawing.Point(112, 137)
        Me.matchWholeWordCheckBox.Name = "matchWholeWordCheckBox"
        Me.matchWholeWordCheckBox.Size = New System.Drawing.Size(114, 18)
        Me.matchWholeWordCheckBox.TabIndex = 4
        Me.matchWholeWordCheckBox.Text = "Match whole word"
        Me.matchWholeWordCheckBox.UseCompatibleTextRendering = True
        Me.matchWholeWordCheckBox.UseVisualStyleBackColor = True
        '
        'findButton
        '
        Me.findButton.Location = New System.Drawing.Point(77, 164)
        Me.findButton.Name = "findButton"
        Me.findButton.Size = New System.Drawing.Size(143, 29)
        Me.findButton.TabIndex = 7
        Me.findButton.Text = "Find"
        Me.findButton.UseCompatibleTextRendering = True
        Me.findButton.UseVisualStyleBackColor = True
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(30, 9)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(43, 17)
        Me.label1.TabIndex = 14
        Me.label1.Text = "Search:"
        Me.label1.UseCompatibleTextRendering = True
        '
        'frmFindReplace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 209)
        Me.Controls.Add(Me.replaceTextBox)
        Me.Controls.Add(Me.searchTextBox)
        Me.Controls.Add(Me.useRegulatExpressionCheckBox)
        Me.Controls.Add(Me.useWildcardsCheckBox)
        Me.Controls.Add(Me.replaceAllButton)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.replaceButton)
        Me.Controls.Add(Me.matchCaseCheckBox)
        Me.Controls.Add(Me.matchWholeWordCheckBox)
        Me.Controls.Add(Me.findButton)
        Me.Controls.Add(Me.label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFindReplace"
        Me.Text = "Find & Replace"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents replaceTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents searchTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents useRegulatExpressionCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents useWildcardsCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents replaceAllButton As System.Windows.Forms.Button
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents replaceButton As System.Windows.Forms.Button
    Friend WithEvents matchCaseCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents matchWholeWordCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents findButton As System.Windows.Forms.Button
    Friend WithEvents label1 As System.Windows.Forms.Label
End Class
