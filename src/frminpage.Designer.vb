<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frminpage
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbtnUrdu = New System.Windows.Forms.RadioButton
        Me.rbtnArabic = New System.Windows.Forms.RadioButton
        Me.rbtnUrduArabic = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkRDoubleSpace = New System.Windows.Forms.CheckBox
        Me.chkRKashida = New System.Windows.Forms.CheckBox
        Me.chkRErabs = New System.Windows.Forms.CheckBox
        Me.chkYearSign = New System.Windows.Forms.CheckBox
        Me.chkGeneralMistake = New System.Windows.Forms.CheckBox
        Me.chkRDigits = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkHehHamza = New System.Windows.Forms.CheckBox
        Me.chkRoundBracket = New System.Windows.Forms.CheckBox
        Me.chkWawHamza = New System.Windows.Forms.CheckBox
        Me.chkBariYee = New System.Windows.Forms.CheckBox
        Me.chkQuotMarks = New System.Windows.Forms.CheckBox
        Me.chkReverseSSign = New System.Windows.Forms.CheckBox
        Me.chkThousSeparator = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnUrdu)
        Me.GroupBox2.Controls.Add(Me.rbtnArabic)
        Me.GroupBox2.Controls.Add(Me.rbtnUrduArabic)
        Me.GroupBox2.Location = New System.Drawing.Point(23, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 50)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Language Options"
        '
        'rbtnUrdu
        '
        Me.rbtnUrdu.AutoSize = True
        Me.rbtnUrdu.Checked = True
        Me.rbtnUrdu.Location = New System.Drawing.Point(6, 19)
        Me.rbtnUrdu.Name = "rbtnUrdu"
        Me.rbtnUrdu.Size = New System.Drawing.Size(92, 17)
        Me.rbtnUrdu.TabIndex = 0
        Me.rbtnUrdu.TabStop = True
        Me.rbtnUrdu.Text = "Urdu / Pashto"
        Me.rbtnUrdu.UseVisualStyleBackColor = True
        '
        'rbtnArabic
        '
        Me.rbtnArabic.AutoSize = True
        Me.rbtnArabic.Location = New System.Drawing.Point(116, 19)
        Me.rbtnArabic.Name = "rbtnArabic"
        Me.rbtnArabic.Size = New System.Drawing.Size(55, 17)
        Me.rbtnArabic.TabIndex = 1
        Me.rbtnArabic.Text = "Arabic"
        Me.rbtnArabic.UseVisualStyleBackColor = True
        '
        'rbtnUrduArabic
        '
        Me.rbtnUrduArabic.AutoSize = True
        Me.rbtnUrduArabic.BackColor = System.Drawing.Color.Transparent
        Me.rbtnUrduArabic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtnUrduArabic.Location = New System.Drawing.Point(177, 19)
        Me.rbtnUrduArabic.Name = "rbtnUrduArabic"
        Me.rbtnUrduArabic.Size = New System.Drawing.Size(145, 17)
        Me.rbtnUrduArabic.TabIndex = 2
        Me.rbtnUrduArabic.TabStop = True
        Me.rbtnUrduArabic.Text = "Urdu / Arabic [ar_s][ar_e]"
        Me.rbtnUrduArabic.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkRDoubleSpace)
        Me.GroupBox1.Controls.Add(Me.chkRKashida)
        Me.GroupBox1.Controls.Add(Me.chkRErabs)
        Me.GroupBox1.Controls.Add(Me.chkYearSign)
        Me.GroupBox1.Controls.Add(Me.chkGeneralMistake)
        Me.GroupBox1.Controls.Add(Me.chkRDigits)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.chkHehHamza)
        Me.GroupBox1.Controls.Add(Me.chkRoundBracket)
        Me.GroupBox1.Controls.Add(Me.chkWawHamza)
        Me.GroupBox1.Controls.Add(Me.chkBariYee)
        Me.GroupBox1.Controls.Add(Me.chkQuotMarks)
        Me.GroupBox1.Controls.Add(Me.chkReverseSSign)
        Me.GroupBox1.Controls.Add(Me.chkThousSeparator)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 78)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 183)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Replacement Options"
        '
        'chkRDoubleSpace
        '
        Me.chkRDoubleSpace.AutoSize = True
        Me.chkRDoubleSpace.Checked = True
        Me.chkRDoubleSpace.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRDoubleSpace.Location = New System.Drawing.Point(16, 19)
        Me.chkRDoubleSpace.Name = "chkRDoubleSpace"
        Me.chkRDoubleSpace.Size = New System.Drawing.Size(137, 17)
        Me.chkRDoubleSpace.TabIndex = 3
        Me.chkRDoubleSpace.Text = "Remove Double Space"
        Me.chkRDoubleSpace.UseVisualStyleBackColor = True
        '
        'chkRKashida
        '
        Me.chkRKashida.AutoSize = True
        Me.chkRKashida.Location = New System.Drawing.Point(16, 36)
        Me.chkRKashida.Name = "chkRKashida"
        Me.chkRKashida.Size = New System.Drawing.Size(131, 17)
        Me.chkRKashida.TabIndex = 4
        Me.chkRKashida.Text = "Remove Kashida Sign"
        Me.chkRKashida.UseVisualStyleBackColor = True
        '
        'chkRErabs
        '
        Me.chkRErabs.AutoSize = True
        Me.chkRErabs.Location = New System.Drawing.Point(16, 53)
        Me.chkRErabs.Name = "chkRErabs"
        Me.chkRErabs.Size = New System.Drawing.Size(110, 17)
        Me.chkRErabs.TabIndex = 5
        Me.chkRErabs.Text = "Remove All Erabs"
        Me.chkRErabs.UseVisualStyleBackColor = True
        '
        'chkYearSign
        '
        Me.chkYearSign.AutoSize = True
        Me.chkYearSign.Checked = True
        Me.chkYearSign.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkYearSign.Location = New System.Drawing.Point(266, 70)
        Me.chkYearSign.Name = "chkYearSign"
        Me.chkYearSign.Size = New System.Drawing.Size(109, 17)
        Me.chkYearSign.TabIndex = 13
        Me.chkYearSign.Text = "Correct Year Sign"
        Me.chkYearSign.UseVisualStyleBackColor = True
        '
        'chkGeneralMistake
        '
        Me.chkGeneralMistake.AutoSize = True
        Me.chkGeneralMistake.Checked = True
        Me.chkGeneralMistake.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGeneralMistake.Location = New System.Drawing.Point(266, 87)
        Me.chkGeneralMistake.Name = "chkGeneralMistake"
        Me.chkGeneralMistake.Size = New System.Drawing.Size(140, 17)
        Me.chkGeneralMistake.TabIndex = 14
        Me.chkGeneralMistake.Text = "Correct General Mistake"
        Me.chkGeneralMistake.UseVisualStyleBackColor = True
        '
        'chkRDigits
        '
        Me.chkRDigits.AutoSize = True
        Me.chkRDigits.Checked = True
        Me.chkRDigits.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRDigits.Location = New System.Drawing.Point(16, 79)
        Me.chkRDigits.Name = "chkRDigits"
        Me.chkRDigits.Size = New System.Drawing.Size(143, 17)
        Me.chkRDigits.TabIndex = 6
        Me.chkRDigits.Text = "Reverse Number / Digits"
        Me.chkRDigits.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "---------------"
        '
        'chkHehHamza
        '
        Me.chkHehHamza.AutoSize = True
        Me.chkHehHamza.Checked = True
        Me.chkHehHamza.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHehHamza.Location = New System.Drawing.Point(266, 36)
        Me.chkHehHamza.Name = "chkHehHamza"
        Me.chkHehHamza.Size = New System.Drawing.Size(139, 17)
        Me.chkHehHamza.TabIndex = 11
        Me.chkHehHamza.Text = "Correct heh with Hamza"
        Me.chkHehHamza.UseVisualStyleBackColor = True
        '
        'chkRoundBracket
        '
        Me.chkRoundBracket.AutoSize = True
        Me.chkRoundBracket.Location = New System.Drawing.Point(16, 147)
        Me.chkRoundBracket.Name = "chkRoundBracket"
        Me.chkRoundBracket.Size = New System.Drawing.Size(158, 17)
        Me.chkRoundBracket.TabIndex = 9
        Me.chkRoundBracket.Text = "Reverse Round Brackets ( )"
        Me.chkRoundBracket.UseVisualStyleBackColor = True
        '
        'chkWawHamza
        '
        Me.chkWawHamza.AutoSize = True
        Me.chkWawHamza.Checked = True
        Me.chkWawHamza.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWawHamza.Location = New System.Drawing.Point(266, 53)
        Me.chkWawHamza.Name = "chkWawHamza"
        Me.chkWawHamza.Size = New System.Drawing.Size(146, 17)
        Me.chkWawHamza.TabIndex = 12
        Me.chkWawHamza.Text = "Correct Waw with Hamza"
        Me.chkWawHamza.UseVisualStyleBackColor = True
        '
        'chkBariYee
        '
        Me.chkBariYee.AutoSize = True
        Me.chkBariYee.Checked = True
        Me.chkBariYee.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBariYee.Location = New System.Drawing.Point(266, 19)
        Me.chkBariYee.Name = "chkBariYee"
        Me.chkBariYee.Size = New System.Drawing.Size(97, 17)
        Me.chkBariYee.TabIndex = 10
        Me.chkBariYee.Text = "Correct Bari Ya"
        Me.chkBariYee.UseVisualStyleBackColor = True
        '
        'chkQuotMarks
        '
        Me.chkQuotMarks.AutoSize = True
        Me.chkQuotMarks.Location = New System.Drawing.Point(16, 130)
        Me.chkQuotMarks.Name = "chkQuotMarks"
        Me.chkQuotMarks.Size = New System.Drawing.Size(147, 17)
        Me.chkQuotMarks.TabIndex = 8
        Me.chkQuotMarks.Text = "Reverse Quotation Marks"
        Me.chkQuotMarks.UseVisualStyleBackColor = True
        '
        'chkReverseSSign
        '
        Me.chkReverseSSign.AutoSize = True
        Me.chkReverseSSign.Checked = True
        Me.chkReverseSSign.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReverseSSign.Location = New System.Drawing.Point(16, 96)
        Me.chkReverseSSign.Name = "chkReverseSSign"
        Me.chkReverseSSign.Size = New System.Drawing.Size(150, 17)
        Me.chkReverseSSign.TabIndex = 7
        Me.chkReverseSSign.Text = "Reverse Solidus ( / ) Sign "
        Me.chkReverseSSign.UseVisualStyleBackColor = True
        '
        'chkThousSeparator
        '
        Me.chkThousSeparator.AutoSize = True
        Me.chkThousSeparator.Checked = True
        Me.chkThousSeparator.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkThousSeparator.Location = New System.Drawing.Point(16, 113)
        Me.chkThousSeparator.Name = "chkThousSeparator"
        Me.chkThousSeparator.Size = New System.Drawing.Size(171, 17)
        Me.chkThousSeparator.TabIndex = 7
        Me.chkThousSeparator.Text = "Reverse Thousands Separator"
        Me.chkThousSeparator.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(23, 270)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(420, 42)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Open"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frminpage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 325)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frminpageLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Location = My.MySettings.Default.frminpageLocation
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frminpage"
        Me.Text = "Options"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnUrdu As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnArabic As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnUrduArabic As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkRDoubleSpace As System.Windows.Forms.CheckBox
    Friend WithEvents chkRKashida As System.Windows.Forms.CheckBox
    Friend WithEvents chkRErabs As System.Windows.Forms.CheckBox
    Friend WithEvents chkYearSign As System.Windows.Forms.CheckBox
    Friend WithEvents chkGeneralMistake As System.Windows.Forms.CheckBox
    Friend WithEvents chkRDigits As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkHehHamza As System.Windows.Forms.CheckBox
    Friend WithEvents chkRoundBracket As System.Windows.Forms.CheckBox
    Friend WithEvents chkWawHamza As System.Windows.Forms.CheckBox
    Friend WithEvents chkBariYee As System.Windows.Forms.CheckBox
    Friend WithEvents chkQuotMarks As System.Windows.Forms.CheckBox
    Friend WithEvents chkReverseSSign As System.Windows.Forms.CheckBox
    Friend WithEvents chkThousSeparator As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
