<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutocomplete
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtword = New System.Windows.Forms.RichTextBox
        Me.btnadd = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.numlength = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.numinterval = New System.Windows.Forms.NumericUpDown
        Me.btnsettings = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numlength, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numinterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtword)
        Me.GroupBox1.Controls.Add(Me.btnadd)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 104)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New Word"
        Me.GroupBox1.UseCompatibleTextRendering = True
        '
        'txtword
        '
        Me.txtword.Font = New System.Drawing.Font("UrduLink", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.txtword.Location = New System.Drawing.Point(10, 20)
        Me.txtword.Multiline = False
        Me.txtword.Name = "txtword"
        Me.txtword.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtword.Size = New System.Drawing.Size(340, 45)
        Me.txtword.TabIndex = 0
        Me.txtword.Text = ""
        '
        'btnadd
        '
        Me.btnadd.Location = New System.Drawing.Point(257, 71)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(93, 27)
        Me.btnadd.TabIndex = 1
        Me.btnadd.Text = "&Add Word"
        Me.btnadd.UseCompatibleTextRendering = True
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.numlength)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.numinterval)
        Me.GroupBox2.Controls.Add(Me.btnsettings)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 122)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 110)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Autocomplete"
        Me.GroupBox2.UseCompatibleTextRendering = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Letters typed before the list opens:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'numlength
        '
        Me.numlength.Location = New System.Drawing.Point(250, 22)
        Me.numlength.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numlength.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numlength.Name = "numlength"
        Me.numlength.Size = New System.Drawing.Size(100, 20)
        Me.numlength.TabIndex = 0
        Me.numlength.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Wait before the list opens (ms):"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'numinterval
        '
        Me.numinterval.Increment = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numinterval.Location = New System.Drawing.Point(250, 48)
        Me.numinterval.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numinterval.Name = "numinterval"
        Me.numinterval.Size = New System.Drawing.Size(100, 20)
        Me.numinterval.TabIndex = 1
        Me.numinterval.Value = New Decimal(New Integer() {200, 0, 0, 0})
        '
        'btnsettings
        '
        Me.btnsettings.Location = New System.Drawing.Point(257, 76)
        Me.btnsettings.Name = "btnsettings"
        Me.btnsettings.Size = New System.Drawing.Size(93, 27)
        Me.btnsettings.TabIndex = 2
        Me.btnsettings.Text = "Change"
        Me.btnsettings.UseCompatibleTextRendering = True
        Me.btnsettings.UseVisualStyleBackColor = True
        '
        'frmAutocomplete
        '
        Me.AcceptButton = Me.btnadd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 244)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmAutocompletelocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = My.MySettings.Default.frmAutocompletelocation
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAutocomplete"
        Me.ShowInTaskbar = False
        Me.Text = "Learn Words"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numlength, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numinterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtword As System.Windows.Forms.RichTextBox
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numlength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numinterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnsettings As System.Windows.Forms.Button
End Class
