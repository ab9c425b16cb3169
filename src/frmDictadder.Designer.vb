<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDictadder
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
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.rtburdumean = New System.Windows.Forms.RichTextBox
        Me.rtbengword = New System.Windows.Forms.RichTextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.rtbsiga = New System.Windows.Forms.RichTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.rtburduenglish = New System.Windows.Forms.RichTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.rtburdumurak = New System.Windows.Forms.RichTextBox
        Me.rtburdumutra = New System.Windows.Forms.RichTextBox
        Me.rtburdupron = New System.Windows.Forms.RichTextBox
        Me.rtburdulang = New System.Windows.Forms.RichTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rtburduword = New System.Windows.Forms.RichTextBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 17)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(725, 449)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.rtburdumean)
        Me.TabPage1.Controls.Add(Me.rtbengword)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(717, 423)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "English Dictionary"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Word: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(173, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Insert meanings 1 meaning per line:"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(20, 378)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(675, 39)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Add to English Dictionary"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'rtburdumean
        '
        Me.rtburdumean.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtburdumean.Location = New System.Drawing.Point(20, 106)
        Me.rtburdumean.Name = "rtburdumean"
        Me.rtburdumean.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtburdumean.Size = New System.Drawing.Size(675, 266)
        Me.rtburdumean.TabIndex = 1
        Me.rtburdumean.Text = ""
        '
        'rtbengword
        '
        Me.rtbengword.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbengword.Location = New System.Drawing.Point(20, 32)
        Me.rtbengword.Multiline = False
        Me.rtbengword.Name = "rtbengword"
        Me.rtbengword.Size = New System.Drawing.Size(675, 39)
        Me.rtbengword.TabIndex = 0
        Me.rtbengword.Text = ""
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.rtbsiga)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.rtburduenglish)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.rtburdumurak)
        Me.TabPage2.Controls.Add(Me.rtburdumutra)
        Me.TabPage2.Controls.Add(Me.rtburdupron)
        Me.TabPage2.Controls.Add(Me.rtburdulang)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.rtburduword)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(717, 423)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Urdu Dictionary"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'rtbsiga
        '
        Me.rtbsiga.Font = New System.Drawing.Font("UrduLink", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbsiga.Location = New System.Drawing.Point(365, 166)
        Me.rtbsiga.Multiline = False
        Me.rtbsiga.Name = "rtbsiga"
        Me.rtbsiga.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtbsiga.Size = New System.Drawing.Size(338, 39)
        Me.rtbsiga.TabIndex = 4
        Me.rtbsiga.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(468, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label9.Size = New System.Drawing.Size(171, 29)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "تذکیر و تانیث ۔ واحد / جمع"
        Me.Label9.UseCompatibleTextRendering = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(6, 378)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(703, 39)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "اندراج کیجیے"
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(74, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label8.Size = New System.Drawing.Size(207, 29)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "انگریزی ترجمہ ایک لائن ہر ایک"
        Me.Label8.UseCompatibleTextRendering = True
        '
        'rtburduenglish
        '
        Me.rtburduenglish.Font = New System.Drawing.Font("UrduLink", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtburduenglish.Location = New System.Drawing.Point(6, 240)
        Me.rtburduenglish.Name = "rtburduenglish"
        Me.rtburduenglish.Size = New System.Drawing.Size(344, 127)
        Me.rtburduenglish.TabIndex = 7
        Me.rtburduenglish.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(478, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label7.Size = New System.Drawing.Size(163, 29)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "مرکبات ایک لائن پر ایک"
        Me.Label7.UseCompatibleTextRendering = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(74, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label6.Size = New System.Drawing.Size(174, 29)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "مترادفات ایک لائن پر ایک"
        Me.Label6.UseCompatibleTextRendering = True
        '
        'rtburdumurak
        '
        Me.rtburdumurak.Font = New System.Drawing.Font("UrduLink", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtburdumurak.Location = New System.Drawing.Point(365, 240)
        Me.rtburdumurak.Name = "rtburdumurak"
        Me.rtburdumurak.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtburdumurak.Size = New System.Drawing.Size(338, 124)
        Me.rtburdumurak.TabIndex = 6
        Me.rtburdumurak.Text = ""
        '
        'rtburdumutra
        '
        Me.rtburdumutra.Font = New System.Drawing.Font("UrduLink", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtburdumutra.Location = New System.Drawing.Point(8, 82)
        Me.rtburdumutra.Name = "rtburdumutra"
        Me.rtburdumutra.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtburdumutra.Size = New System.Drawing.Size(336, 123)
        Me.rtburdumutra.TabIndex = 5
        Me.rtburdumutra.Text = ""
        '
        'rtburdupron
        '
        Me.rtburdupron.Font = New System.Drawing.Font("UrduLink", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtburdupron.Location = New System.Drawing.Point(6, 6)
        Me.rtburdupron.Multiline = False
        Me.rtburdupron.Name = "rtburdupron"
        Me.rtburdupron.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtburdupron.Size = New System.Drawing.Size(338, 39)
        Me.rtburdupron.TabIndex = 2
        Me.rtburdupron.Text = ""
        '
        'rtburdulang
        '
        Me.rtburdulang.Font = New System.Drawing.Font("UrduLink", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtburdulang.Location = New System.Drawing.Point(365, 84)
        Me.rtburdulang.Multiline = False
        Me.rtburdulang.Name = "rtburdulang"
        Me.rtburdulang.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtburdulang.Size = New System.Drawing.Size(338, 39)
        Me.rtburdulang.TabIndex = 3
        Me.rtburdulang.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(524, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(31, 29)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "زبان"
        Me.Label5.UseCompatibleTextRendering = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(365, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label4.Size = New System.Drawing.Size(63, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "ادائیگی: "
        Me.Label4.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("UrduLink", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(671, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(39, 29)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "لفظ: "
        Me.Label3.UseCompatibleTextRendering = True
        '
        'rtburduword
        '
        Me.rtburduword.Font = New System.Drawing.Font("UrduLink", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtburduword.Location = New System.Drawing.Point(434, 6)
        Me.rtburduword.Multiline = False
        Me.rtburduword.Name = "rtburduword"
        Me.rtburduword.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.rtburduword.Size = New System.Drawing.Size(231, 39)
        Me.rtburduword.TabIndex = 1
        Me.rtburduword.Text = ""
        '
        'frmDictadder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(749, 485)
        Me.Controls.Add(Me.TabControl1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmDictadderlocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Location = My.MySettings.Default.frmDictadderlocation
        Me.MaximizeBox = False
        Me.Name = "frmDictadder"
        Me.Text = "Dictionary"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rtburdumean As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbengword As System.Windows.Forms.RichTextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rtburdupron As System.Windows.Forms.RichTextBox
    Friend WithEvents rtburdulang As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rtburduword As System.Windows.Forms.RichTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rtburduenglish As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rtburdumurak As System.Windows.Forms.RichTextBox
    Friend WithEvents rtburdumutra As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbsiga As System.Windows.Forms.RichTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
