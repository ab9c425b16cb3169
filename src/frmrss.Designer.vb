<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmrss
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txttitle = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txturl = New System.Windows.Forms.TextBox
        Me.btnadd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Title:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'txttitle
        '
        Me.txttitle.Location = New System.Drawing.Point(12, 27)
        Me.txttitle.Name = "txttitle"
        Me.txttitle.Size = New System.Drawing.Size(360, 20)
        Me.txttitle.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Feed URL:"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'txturl
        '
        Me.txturl.Location = New System.Drawing.Point(12, 73)
        Me.txturl.Name = "txturl"
        Me.txturl.Size = New System.Drawing.Size(360, 20)
        Me.txturl.TabIndex = 1
        '
        'btnadd
        '
        Me.btnadd.Location = New System.Drawing.Point(279, 103)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(93, 29)
        Me.btnadd.TabIndex = 2
        Me.btnadd.Text = "&Add Feed"
        Me.btnadd.UseCompatibleTextRendering = True
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'frmrss
        '
        Me.AcceptButton = Me.btnadd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 142)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.txturl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txttitle)
        Me.Controls.Add(Me.Label1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "frmrsslocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = My.MySettings.Default.frmrsslocation
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmrss"
        Me.ShowInTaskbar = False
        Me.Text = "Add Feed"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txttitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txturl As System.Windows.Forms.TextBox
    Friend WithEvents btnadd As System.Windows.Forms.Button
End Class
