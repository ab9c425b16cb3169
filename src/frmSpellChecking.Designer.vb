<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpellChecking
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
        Me.btnexit = New System.Windows.Forms.Button()
        Me.btnchangeall = New System.Windows.Forms.Button()
        Me.btnchange = New System.Windows.Forms.Button()
        Me.btnignoreall = New System.Windows.Forms.Button()
        Me.btnignoreonce = New System.Windows.Forms.Button()
        Me.rtbInput = New System.Windows.Forms.RichTextBox()
        Me.btnaddtodict = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rtbmanual = New System.Windows.Forms.RichTextBox()
        Me.btnmanual = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btndict = New System.Windows.Forms.Button()
        Me.cbodict = New Abjad.UrduComboBox()
        Me.lstSuggestion = New Abjad.UrduListBox()
        Me.SuspendLayout()
        '
        'btnexit
        '
        Me.btnexit.Location = New System.Drawing.Point(349, 389)
        Me.btnexit.Name = "btnexit"
        Me.btnexit.Size = New System.Drawing.Size(106, 23)
        Me.btnexit.TabIndex = 11
        Me.btnexit.Text = "Cancel"
        Me.btnexit.UseVisualStyleBackColor = True
        '
        'btnchangeall
        '
        Me.btnchangeall.Enabled = False
        Me.btnchangeall.Location = New System.Drawing.Point(349, 274)
        Me.btnchangeall.Name = "btnchangeall"
        Me.btnchangeall.Size = New System.Drawing.Size(106, 23)
        Me.btnchangeall.TabIndex = 8
        Me.btnchangeall.Text = "Change All"
        Me.btnchangeall.UseVisualStyleBackColor = True
        '
        'btnchange
        '
        Me.btnchange.Enabled = False
        Me.btnchange.Location = New System.Drawing.Point(349, 245)
        Me.btnchange.Name = "btnchange"
        Me.btnchange.Size = New System.Drawing.Size(106, 23)
        Me.btnchange.TabIndex = 7
        Me.btnchange.Text = "Change"
        Me.btnchange.UseVisualStyleBackColor = True
        '
        'btnignoreall
        '
        Me.btnignoreall.Location = New System.Drawing.Point(349, 68)
        Me.btnignoreall.Name = "btnignoreall"
        Me.btnignoreall.Size = New System.Drawing.Size(106, 23)
        Me.btnignoreall.TabIndex = 2
        Me.btnignoreall.Text = "Ignore All"
        Me.btnignoreall.UseVisualStyleBackColor = True
        '
        'btnignoreonce
        '
        Me.btnignoreonce.Location = New System.Drawing.Point(349, 39)
        Me.btnignoreonce.Name = "btnignoreonce"
        Me.btnignoreonce.Size = New System.Drawing.Size(106, 23)
        Me.btnignoreonce.TabIndex = 1
        Me.btnignoreonce.Text = "Ignore Once"
        Me.btnignoreonce.UseVisualStyleBackColor = True
        '
        'rtbInput
        '
        Me.rtbInput.BackColor = System.Drawing.Color.White
        Me.rtbInput.Enabled = False
        Me.rtbInput.Location = New System.Drawing.Point(12, 25)
        Me.rtbInput.Name = "rtbInput"
        Me.rtbInput.Size = New System.Drawing.Size(331, 114)
        Me.rtbInput.TabIndex = 0
        Me.rtbInput.Text = ""
        '
        'btnaddtodict
        '
        Me.btnaddtodict.Location = New System.Drawing.Point(349, 97)
        Me.btnaddtodict.Name = "btnaddtodict"
        Me.btnaddtodict.Size = New System.Drawing.Size(106, 23)
        Me.btnaddtodict.TabIndex = 3
        Me.btnaddtodict.Text = "Add To Dictionary"
        Me.btnaddtodict.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 17)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Not In Dictionary:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Suggestions:"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'rtbmanual
        '
        Me.rtbmanual.Location = New System.Drawing.Point(12, 157)
        Me.rtbmanual.Multiline = False
        Me.rtbmanual.Name = "rtbmanual"
        Me.rtbmanual.Size = New System.Drawing.Size(331, 35)
        Me.rtbmanual.TabIndex = 4
        Me.rtbmanual.Text = ""
        '
        'btnmanual
        '
        Me.btnmanual.Enabled = False
        Me.btnmanual.Location = New System.Drawing.Point(349, 166)
        Me.btnmanual.Name = "btnmanual"
        Me.btnmanual.Size = New System.Drawing.Size(106, 23)
        Me.btnmanual.TabIndex = 5
        Me.btnmanual.Text = "Manual Change"
        Me.btnmanual.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 395)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Select Dictionary"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'btndict
        '
        Me.btndict.Location = New System.Drawing.Point(248, 391)
        Me.btndict.Name = "btndict"
        Me.btndict.Size = New System.Drawing.Size(95, 23)
        Me.btndict.TabIndex = 10
        Me.btndict.Text = "Change"
        Me.btndict.UseVisualStyleBackColor = True
        '
        'cbodict
        '
        Me.cbodict.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.cbodict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbodict.FormattingEnabled = True
        Me.cbodict.Location = New System.Drawing.Point(107, 392)
        Me.cbodict.Name = "cbodict"
        Me.cbodict.Size = New System.Drawing.Size(135, 21)
        Me.cbodict.TabIndex = 9
        '
        'lstSuggestion
        '
        Me.lstSuggestion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.lstSuggestion.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSuggestion.FormattingEnabled = True
        Me.lstSuggestion.Location = New System.Drawing.Point(12, 198)
        Me.lstSuggestion.Name = "lstSuggestion"
        Me.lstSuggestion.Size = New System.Drawing.Size(331, 179)
        Me.lstSuggestion.TabIndex = 6
        '
        'frmSpellChecking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(463, 420)
        Me.Controls.Add(Me.cbodict)
        Me.Controls.Add(Me.btndict)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnmanual)
        Me.Controls.Add(Me.rtbmanual)
        Me.Controls.Add(Me.lstSuggestion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnaddtodict)
        Me.Controls.Add(Me.btnexit)
        Me.Controls.Add(Me.btnchangeall)
        Me.Controls.Add(Me.btnchange)
        Me.Controls.Add(Me.btnignoreall)
        Me.Controls.Add(Me.btnignoreonce)
        Me.Controls.Add(Me.rtbInput)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "frmSpellChecking"
        Me.Text = "Spell Check"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnexit As System.Windows.Forms.Button
    Friend WithEvents btnchangeall As System.Windows.Forms.Button
    Friend WithEvents btnchange As System.Windows.Forms.Button
    Friend WithEvents btnignoreall As System.Windows.Forms.Button
    Friend WithEvents btnignoreonce As System.Windows.Forms.Button
    Friend WithEvents rtbInput As System.Windows.Forms.RichTextBox
    Friend WithEvents btnaddtodict As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lstSuggestion As Abjad.UrduListBox
    Friend WithEvents rtbmanual As System.Windows.Forms.RichTextBox
    Friend WithEvents btnmanual As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btndict As System.Windows.Forms.Button
    Friend WithEvents cbodict As Abjad.UrduComboBox
End Class
