Partial Class frmeditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmeditor))
        Me.Turq.Tag = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Turq.Text = Nothing
        Me.Turq.ToolTipText = "Turquoise"
        Me.PinkToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PinkToolStripMenuItem1.Image = CType(resources.GetObject("PinkToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.PinkToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PinkToolStripMenuItem1.Name = "PinkToolStripMenuItem1"
        Me.PinkToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.PinkToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.PinkToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PinkToolStripMenuItem1.Text = Nothing
        Me.PinkToolStripMenuItem1.ToolTipText = "Pink"
        Me.BlueToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BlueToolStripMenuItem1.Image = CType(resources.GetObject("BlueToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BlueToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BlueToolStripMenuItem1.Name = "BlueToolStripMenuItem1"
        Me.BlueToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.BlueToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.BlueToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BlueToolStripMenuItem1.Text = Nothing
        Me.BlueToolStripMenuItem1.ToolTipText = "Blue"
        Me.RedToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RedToolStripMenuItem1.Image = CType(resources.GetObject("RedToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RedToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RedToolStripMenuItem1.Name = "RedToolStripMenuItem1"
        Me.RedToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.RedToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.RedToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RedToolStripMenuItem1.Text = Nothing
        Me.RedToolStripMenuItem1.ToolTipText = "Red"
        Me.DarkBlueToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DarkBlueToolStripMenuItem1.Image = CType(resources.GetObject("DarkBlueToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DarkBlueToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DarkBlueToolStripMenuItem1.Name = "DarkBlueToolStripMenuItem1"
        Me.DarkBlueToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.DarkBlueToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.DarkBlueToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DarkBlueToolStripMenuItem1.Text = Nothing
        Me.DarkBlueToolStripMenuItem1.ToolTipText = "Dark Blue"
        Me.TealToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TealToolStripMenuItem1.Image = CType(resources.GetObject("TealToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.TealToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TealToolStripMenuItem1.Name = "TealToolStripMenuItem1"
        Me.TealToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.TealToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.TealToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TealToolStripMenuItem1.Text = Nothing
        Me.TealToolStripMenuItem1.ToolTipText = "Teal"
        Me.GreenToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GreenToolStripMenuItem1.Image = CType(resources.GetObject("GreenToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.GreenToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GreenToolStripMenuItem1.Name = "GreenToolStripMenuItem1"
        Me.GreenToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GreenToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.GreenToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GreenToolStripMenuItem1.Text = Nothing
        Me.GreenToolStripMenuItem1.ToolTipText = "Green"
        Me.VioletToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.VioletToolStripMenuItem1.Image = CType(resources.GetObject("VioletToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.VioletToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VioletToolStripMenuItem1.Name = "VioletToolStripMenuItem1"
        Me.VioletToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.VioletToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.VioletToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.VioletToolStripMenuItem1.Text = Nothing
        Me.VioletToolStripMenuItem1.ToolTipText = "Violet"
        Me.DarkRedToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DarkRedToolStripMenuItem1.Image = CType(resources.GetObject("DarkRedToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DarkRedToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DarkRedToolStripMenuItem1.Name = "DarkRedToolStripMenuItem1"
        Me.DarkRedToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.DarkRedToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.DarkRedToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DarkRedToolStripMenuItem1.Text = Nothing
        Me.DarkRedToolStripMenuItem1.ToolTipText = "Dark Red"
        Me.DarkYellowToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DarkYellowToolStripMenuItem1.Image = CType(resources.GetObject("DarkYellowToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DarkYellowToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DarkYellowToolStripMenuItem1.Name = "DarkYellowToolStripMenuItem1"
        Me.DarkYellowToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.DarkYellowToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.DarkYellowToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DarkYellowToolStripMenuItem1.Text = Nothing
        Me.DarkYellowToolStripMenuItem1.ToolTipText = "Dark Yellow"
        Me.Gray50ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Gray50ToolStripMenuItem1.Image = CType(resources.GetObject("Gray50ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.Gray50ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Gray50ToolStripMenuItem1.Name = "Gray50ToolStripMenuItem1"
        Me.Gray50ToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Gray50ToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.Gray50ToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Gray50ToolStripMenuItem1.Text = Nothing
        Me.Gray50ToolStripMenuItem1.ToolTipText = "Gray-50%"
        Me.Gray25ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Gray25ToolStripMenuItem1.Image = CType(resources.GetObject("Gray25ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.Gray25ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Gray25ToolStripMenuItem1.Name = "Gray25ToolStripMenuItem1"
        Me.Gray25ToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Gray25ToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.Gray25ToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Gray25ToolStripMenuItem1.Text = Nothing
        Me.Gray25ToolStripMenuItem1.ToolTipText = "Gray-25%"
        Me.BlackToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BlackToolStripMenuItem1.Image = CType(resources.GetObject("BlackToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.BlackToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BlackToolStripMenuItem1.Name = "BlackToolStripMenuItem1"
        Me.BlackToolStripMenuItem1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.BlackToolStripMenuItem1.Size = New System.Drawing.Size(21, 18)
        Me.BlackToolStripMenuItem1.Tag = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BlackToolStripMenuItem1.Text = Nothing
        Me.BlackToolStripMenuItem1.ToolTipText = "Black"
        Me.NoneToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.NoneToolStripMenuItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NoneToolStripMenuItem.Image = CType(resources.GetObject("NoneToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NoneToolStripMenuItem.Name = "NoneToolStripMenuItem"
        Me.NoneToolStripMenuItem.Size = New System.Drawing.Size(105, 21)
        Me.NoneToolStripMenuItem.Tag = System.Drawing.Color.White
        Me.NoneToolStripMenuItem.Text = "None"
        Me.NoneToolStripMenuItem.ToolTipText = "No Highlight"
        Me.MoreColorsToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MoreColorsToolStripMenuItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MoreColorsToolStripMenuItem.Image = CType(resources.GetObject("MoreColorsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MoreColorsToolStripMenuItem.Name = "MoreColorsToolStripMenuItem"
        Me.MoreColorsToolStripMenuItem.Size = New System.Drawing.Size(105, 21)
        Me.MoreColorsToolStripMenuItem.Text = "More Colours"
        Me.MoreColorsToolStripMenuItem.ToolTipText = "Show Me More Colours"
        '
        'frmeditor
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 462)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("StartPosition", My.MySettings.Default, "frmeditorStartUpPosition", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmeditor"
        Me.StartPosition = My.MySettings.Default.frmeditorStartUpPosition
        Me.Text = "Abjad ا ب ج د"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripContainer1.BottomToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.BottomToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.AddonsToolStrip.ResumeLayout(False)
        Me.AddonsToolStrip.PerformLayout()
        CType(Me.FATabS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FATabS.ResumeLayout(False)
        Me.TabCMS.ResumeLayout(False)
        Me.testItem.ResumeLayout(False)
        Me.EeditorCMS.ResumeLayout(False)
        CType(Me.crobPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuToolStrip.ResumeLayout(False)
        Me.MenuToolStrip.PerformLayout()
        Me.ToolsToolStrip.ResumeLayout(False)
        Me.ToolsToolStrip.PerformLayout()
        Me.FontToolStrip.ResumeLayout(False)
        Me.FontToolStrip.PerformLayout()
        Me.ctxTray.ResumeLayout(False)
        Me.CMSimagetool.ResumeLayout(False)
        Me.CMSTranslationImage.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
