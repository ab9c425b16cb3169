<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDictConfig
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
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnsearchmethod = New System.Windows.Forms.Button
        Me.cbosearchmethod = New Abjad.UrduComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnTotalItems = New System.Windows.Forms.Button
        Me.CboTotalValues = New Abjad.UrduComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btncrossdict = New System.Windows.Forms.Button
        Me.Cborossdict = New Abjad.UrduComboBox
        Me.btnEnable = New System.Windows.Forms.Button
        Me.btnDisable = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lstboxenabled = New Abjad.UrduListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lstboxdisabled = New Abjad.UrduListBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.btnEnable)
        Me.GroupBox1.Controls.Add(Me.btnDisable)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(428, 408)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dictionary Selection"
        Me.GroupBox1.UseCompatibleTextRendering = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnsearchmethod)
        Me.GroupBox6.Controls.Add(Me.cbosearchmethod)
        Me.GroupBox6.Location = New System.Drawing.Point(17, 313)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(385, 86)
        Me.GroupBox6.TabIndex = 10
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Search Method"
        Me.GroupBox6.UseCompatibleTextRendering = True
        '
        'btnsearchmethod
        '
        Me.btnsearchmethod.Location = New System.Drawing.Point(144, 52)
        Me.btnsearchmethod.Name = "btnsearchmethod"
        Me.btnsearchmethod.Size = New System.Drawing.Size(71, 23)
        Me.btnsearchmethod.TabIndex = 9
        Me.btnsearchmethod.Text = "Change"
        Me.btnsearchmethod.UseCompatibleTextRendering = True
        Me.btnsearchmethod.UseVisualStyleBackColor = True
        '
        'cbosearchmethod
        '
        Me.cbosearchmethod.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbosearchmethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosearchmethod.DropDownWidth = 200
        Me.cbosearchmethod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbosearchmethod.FormattingEnabled = True
        Me.cbosearchmethod.Items.AddRange(New Object() {"Starts With Word (Default)", "Contains Word"})
        Me.cbosearchmethod.Location = New System.Drawing.Point(26, 19)
        Me.cbosearchmethod.Name = "cbosearchmethod"
        Me.cbosearchmethod.Size = New System.Drawing.Size(331, 27)
        Me.cbosearchmethod.TabIndex = 8
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnTotalItems)
        Me.GroupBox5.Controls.Add(Me.CboTotalValues)
        Me.GroupBox5.Location = New System.Drawing.Point(239, 221)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(171, 86)
        Me.GroupBox5.TabIndex = 10
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Total Items In Right Click Menu"
        Me.GroupBox5.UseCompatibleTextRendering = True
        '
        'btnTotalItems
        '
        Me.btnTotalItems.Location = New System.Drawing.Point(48, 52)
        Me.btnTotalItems.Name = "btnTotalItems"
        Me.btnTotalItems.Size = New System.Drawing.Size(71, 23)
        Me.btnTotalItems.TabIndex = 7
        Me.btnTotalItems.Text = "Change"
        Me.btnTotalItems.UseCompatibleTextRendering = True
        Me.btnTotalItems.UseVisualStyleBackColor = True
        '
        'CboTotalValues
        '
        Me.CboTotalValues.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.CboTotalValues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboTotalValues.DropDownWidth = 150
        Me.CboTotalValues.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboTotalValues.FormattingEnabled = True
        Me.CboTotalValues.Items.AddRange(New Object() {"5", "10", "20", "30", "50", "100"})
        Me.CboTotalValues.Location = New System.Drawing.Point(13, 19)
        Me.CboTotalValues.Name = "CboTotalValues"
        Me.CboTotalValues.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CboTotalValues.Size = New System.Drawing.Size(150, 27)
        Me.CboTotalValues.TabIndex = 6
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.btncrossdict)
        Me.GroupBox4.Controls.Add(Me.Cborossdict)
        Me.GroupBox4.Location = New System.Drawing.Point(17, 221)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(171, 86)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Cross Dictionary"
        Me.GroupBox4.UseCompatibleTextRendering = True
        '
        'btncrossdict
        '
        Me.btncrossdict.Location = New System.Drawing.Point(51, 52)
        Me.btncrossdict.Name = "btncrossdict"
        Me.btncrossdict.Size = New System.Drawing.Size(71, 23)
        Me.btncrossdict.TabIndex = 5
        Me.btncrossdict.Text = "Change"
        Me.btncrossdict.UseCompatibleTextRendering = True
        Me.btncrossdict.UseVisualStyleBackColor = True
        '
        'Cborossdict
        '
        Me.Cborossdict.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.Cborossdict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cborossdict.DropDownWidth = 200
        Me.Cborossdict.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cborossdict.FormattingEnabled = True
        Me.Cborossdict.Location = New System.Drawing.Point(12, 19)
        Me.Cborossdict.Name = "Cborossdict"
        Me.Cborossdict.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Cborossdict.Size = New System.Drawing.Size(150, 27)
        Me.Cborossdict.TabIndex = 4
        '
        'btnEnable
        '
        Me.btnEnable.Location = New System.Drawing.Point(195, 109)
        Me.btnEnable.Name = "btnEnable"
        Me.btnEnable.Size = New System.Drawing.Size(38, 23)
        Me.btnEnable.TabIndex = 2
        Me.btnEnable.Text = ">>"
        Me.btnEnable.UseVisualStyleBackColor = True
        '
        'btnDisable
        '
        Me.btnDisable.Location = New System.Drawing.Point(194, 80)
        Me.btnDisable.Name = "btnDisable"
        Me.btnDisable.Size = New System.Drawing.Size(38, 23)
        Me.btnDisable.TabIndex = 1
        Me.btnDisable.Text = "<<"
        Me.btnDisable.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lstboxenabled)
        Me.GroupBox3.Location = New System.Drawing.Point(239, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(171, 196)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Enabled Dictionaries"
        Me.GroupBox3.UseCompatibleTextRendering = True
        '
        'lstboxenabled
        '
        Me.lstboxenabled.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstboxenabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxenabled.FormattingEnabled = True
        Me.lstboxenabled.HorizontalScrollbar = True
        Me.lstboxenabled.Location = New System.Drawing.Point(13, 19)
        Me.lstboxenabled.Name = "lstboxenabled"
        Me.lstboxenabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lstboxenabled.Size = New System.Drawing.Size(152, 161)
        Me.lstboxenabled.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lstboxdisabled)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(171, 196)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Disabled Dictionaries"
        Me.GroupBox2.UseCompatibleTextRendering = True
        '
        'lstboxdisabled
        '
        Me.lstboxdisabled.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstboxdisabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxdisabled.FormattingEnabled = True
        Me.lstboxdisabled.HorizontalScrollbar = True
        Me.lstboxdisabled.Location = New System.Drawing.Point(10, 23)
        Me.lstboxdisabled.Name = "lstboxdisabled"
        Me.lstboxdisabled.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lstboxdisabled.Size = New System.Drawing.Size(152, 161)
        Me.lstboxdisabled.TabIndex = 0
        '
        'frmDictConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 430)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmDictConfig"
        Me.Text = "Dictionary Selection"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lstboxenabled As Abjad.UrduListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lstboxdisabled As Abjad.UrduListBox
    Friend WithEvents btnEnable As System.Windows.Forms.Button
    Friend WithEvents btnDisable As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btncrossdict As System.Windows.Forms.Button
    Friend WithEvents Cborossdict As Abjad.UrduComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnTotalItems As System.Windows.Forms.Button
    Friend WithEvents CboTotalValues As Abjad.UrduComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnsearchmethod As System.Windows.Forms.Button
    Friend WithEvents cbosearchmethod As Abjad.UrduComboBox
End Class
