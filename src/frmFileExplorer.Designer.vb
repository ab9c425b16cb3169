<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileExplorer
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
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtpath = New System.Windows.Forms.TextBox
        Me.btnup = New System.Windows.Forms.Button
        Me.lstfiles = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtpath)
        Me.Panel1.Controls.Add(Me.btnup)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel1.Size = New System.Drawing.Size(584, 29)
        Me.Panel1.TabIndex = 0
        '
        'txtpath
        '
        Me.txtpath.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtpath.Location = New System.Drawing.Point(3, 3)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.Size = New System.Drawing.Size(503, 20)
        Me.txtpath.TabIndex = 0
        '
        'btnup
        '
        Me.btnup.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnup.Location = New System.Drawing.Point(506, 3)
        Me.btnup.Name = "btnup"
        Me.btnup.Size = New System.Drawing.Size(75, 23)
        Me.btnup.TabIndex = 1
        Me.btnup.Text = "&Up"
        Me.btnup.UseCompatibleTextRendering = True
        Me.btnup.UseVisualStyleBackColor = True
        '
        'lstfiles
        '
        Me.lstfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstfiles.Location = New System.Drawing.Point(0, 29)
        Me.lstfiles.MultiSelect = False
        Me.lstfiles.Name = "lstfiles"
        Me.lstfiles.Size = New System.Drawing.Size(584, 333)
        Me.lstfiles.SmallImageList = Me.ImageList1
        Me.lstfiles.TabIndex = 1
        Me.lstfiles.UseCompatibleStateImageBehavior = False
        Me.lstfiles.View = System.Windows.Forms.View.List
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.Images.Add(My.Resources.folder)
        Me.ImageList1.Images.Add(My.Resources.fav)
        '
        'frmFileExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 362)
        Me.Controls.Add(Me.lstfiles)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFileExplorer"
        Me.Text = "File Explorer"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents btnup As System.Windows.Forms.Button
    Friend WithEvents lstfiles As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
