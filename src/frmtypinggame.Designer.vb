<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtypinggame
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
        Me.lblword = New System.Windows.Forms.Label
        Me.txttype = New System.Windows.Forms.RichTextBox
        Me.btncheck = New System.Windows.Forms.Button
        Me.lblright = New System.Windows.Forms.Label
        Me.lblwrong = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblword
        '
        Me.lblword.Font = New System.Drawing.Font("UrduLink", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.lblword.Location = New System.Drawing.Point(12, 9)
        Me.lblword.Name = "lblword"
        Me.lblword.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblword.Size = New System.Drawing.Size(400, 80)
        Me.lblword.TabIndex = 3
        Me.lblword.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblword.UseCompatibleTextRendering = True
        '
        'txttype
        '
        Me.txttype.Font = New System.Drawing.Font("UrduLink", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txttype.Location = New System.Drawing.Point(12, 95)
        Me.txttype.Multiline = False
        Me.txttype.Name = "txttype"
        Me.txttype.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txttype.Size = New System.Drawing.Size(400, 55)
        Me.txttype.TabIndex = 0
        Me.txttype.Text = ""
        '
        'btncheck
        '
        Me.btncheck.Location = New System.Drawing.Point(319, 158)
        Me.btncheck.Name = "btncheck"
        Me.btncheck.Size = New System.Drawing.Size(93, 29)
        Me.btncheck.TabIndex = 1
        Me.btncheck.Text = "&Check"
        Me.btncheck.UseCompatibleTextRendering = True
        Me.btncheck.UseVisualStyleBackColor = True
        '
        'lblright
        '
        Me.lblright.AutoSize = True
        Me.lblright.ForeColor = System.Drawing.Color.Green
        Me.lblright.Location = New System.Drawing.Point(12, 164)
        Me.lblright.Name = "lblright"
        Me.lblright.Size = New System.Drawing.Size(46, 17)
        Me.lblright.TabIndex = 4
        Me.lblright.Text = "Right: 0"
        Me.lblright.UseCompatibleTextRendering = True
        '
        'lblwrong
        '
        Me.lblwrong.AutoSize = True
        Me.lblwrong.ForeColor = System.Drawing.Color.Red
        Me.lblwrong.Location = New System.Drawing.Point(100, 164)
        Me.lblwrong.Name = "lblwrong"
        Me.lblwrong.Size = New System.Drawing.Size(50, 17)
        Me.lblwrong.TabIndex = 5
        Me.lblwrong.Text = "Wrong: 0"
        Me.lblwrong.UseCompatibleTextRendering = True
        '
        'frmtypinggame
        '
        Me.AcceptButton = Me.btncheck
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 198)
        Me.Controls.Add(Me.lblwrong)
        Me.Controls.Add(Me.lblright)
        Me.Controls.Add(Me.btncheck)
        Me.Controls.Add(Me.txttype)
        Me.Controls.Add(Me.lblword)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmtypinggamelocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = My.MySettings.Default.frmtypinggamelocation
        Me.MaximizeBox = False
        Me.Name = "frmtypinggame"
        Me.Text = "Typing Game"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblword As System.Windows.Forms.Label
    Friend WithEvents txttype As System.Windows.Forms.RichTextBox
    Friend WithEvents btncheck As System.Windows.Forms.Button
    Friend WithEvents lblright As System.Windows.Forms.Label
    Friend WithEvents lblwrong As System.Windows.Forms.Label
End Class
