<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KeyboardPersian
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
        Me.components = New System.ComponentModel.Container()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.btnsagctrl = New System.Windows.Forms.Button()
        Me.btnsagtus = New System.Windows.Forms.Button()
        Me.btnsagwindows = New System.Windows.Forms.Button()
        Me.btnsagaltgr = New System.Windows.Forms.Button()
        Me.btnspace = New System.Windows.Forms.Button()
        Me.btnsolalt = New System.Windows.Forms.Button()
        Me.btnsolwindows = New System.Windows.Forms.Button()
        Me.btnsolctrl = New System.Windows.Forms.Button()
        Me.btnsagshift = New System.Windows.Forms.Button()
        Me.btnnokta = New System.Windows.Forms.Button()
        Me.btn_c = New System.Windows.Forms.Button()
        Me.btn_o = New System.Windows.Forms.Button()
        Me.btnm = New System.Windows.Forms.Button()
        Me.btnn = New System.Windows.Forms.Button()
        Me.btnb = New System.Windows.Forms.Button()
        Me.btnv = New System.Windows.Forms.Button()
        Me.btnc = New System.Windows.Forms.Button()
        Me.btnx = New System.Windows.Forms.Button()
        Me.btnz = New System.Windows.Forms.Button()
        Me.btnsolshift = New System.Windows.Forms.Button()
        Me.btnenter = New System.Windows.Forms.Button()
        Me.btni = New System.Windows.Forms.Button()
        Me.btn_s = New System.Windows.Forms.Button()
        Me.btnl = New System.Windows.Forms.Button()
        Me.btnk = New System.Windows.Forms.Button()
        Me.btnj = New System.Windows.Forms.Button()
        Me.btnh = New System.Windows.Forms.Button()
        Me.btng = New System.Windows.Forms.Button()
        Me.btnf = New System.Windows.Forms.Button()
        Me.btnd = New System.Windows.Forms.Button()
        Me.btns = New System.Windows.Forms.Button()
        Me.btna = New System.Windows.Forms.Button()
        Me.btnlock = New System.Windows.Forms.Button()
        Me.btnvirgul = New System.Windows.Forms.Button()
        Me.btn_u = New System.Windows.Forms.Button()
        Me.btn_g = New System.Windows.Forms.Button()
        Me.btnp = New System.Windows.Forms.Button()
        Me.btno = New System.Windows.Forms.Button()
        Me.btn_i = New System.Windows.Forms.Button()
        Me.btnu = New System.Windows.Forms.Button()
        Me.btny = New System.Windows.Forms.Button()
        Me.btnt = New System.Windows.Forms.Button()
        Me.btnr = New System.Windows.Forms.Button()
        Me.btne = New System.Windows.Forms.Button()
        Me.btnw = New System.Windows.Forms.Button()
        Me.btnq = New System.Windows.Forms.Button()
        Me.btntab = New System.Windows.Forms.Button()
        Me.btnbackspace = New System.Windows.Forms.Button()
        Me.btneksi = New System.Windows.Forms.Button()
        Me.btncarpi = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btncifttirnak = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetKeyboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(14, 187)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(127, 26)
        Me.CheckBox1.TabIndex = 397
        Me.CheckBox1.Text = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'btnsagctrl
        '
        Me.btnsagctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsagctrl.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsagctrl.Location = New System.Drawing.Point(518, 135)
        Me.btnsagctrl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsagctrl.Name = "btnsagctrl"
        Me.btnsagctrl.Size = New System.Drawing.Size(75, 30)
        Me.btnsagctrl.TabIndex = 396
        Me.btnsagctrl.UseCompatibleTextRendering = True
        Me.btnsagctrl.UseVisualStyleBackColor = False
        '
        'btnsagtus
        '
        Me.btnsagtus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsagtus.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsagtus.Location = New System.Drawing.Point(481, 135)
        Me.btnsagtus.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsagtus.Name = "btnsagtus"
        Me.btnsagtus.Size = New System.Drawing.Size(37, 30)
        Me.btnsagtus.TabIndex = 395
        Me.btnsagtus.UseCompatibleTextRendering = True
        Me.btnsagtus.UseVisualStyleBackColor = False
        '
        'btnsagwindows
        '
        Me.btnsagwindows.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsagwindows.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsagwindows.Location = New System.Drawing.Point(444, 135)
        Me.btnsagwindows.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsagwindows.Name = "btnsagwindows"
        Me.btnsagwindows.Size = New System.Drawing.Size(37, 30)
        Me.btnsagwindows.TabIndex = 394
        Me.btnsagwindows.UseCompatibleTextRendering = True
        Me.btnsagwindows.UseVisualStyleBackColor = False
        '
        'btnsagaltgr
        '
        Me.btnsagaltgr.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsagaltgr.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsagaltgr.Location = New System.Drawing.Point(388, 135)
        Me.btnsagaltgr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsagaltgr.Name = "btnsagaltgr"
        Me.btnsagaltgr.Size = New System.Drawing.Size(56, 30)
        Me.btnsagaltgr.TabIndex = 393
        Me.btnsagaltgr.UseCompatibleTextRendering = True
        Me.btnsagaltgr.UseVisualStyleBackColor = False
        '
        'btnspace
        '
        Me.btnspace.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnspace.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnspace.Location = New System.Drawing.Point(164, 135)
        Me.btnspace.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnspace.Name = "btnspace"
        Me.btnspace.Size = New System.Drawing.Size(224, 30)
        Me.btnspace.TabIndex = 392
        Me.btnspace.UseCompatibleTextRendering = True
        Me.btnspace.UseVisualStyleBackColor = False
        '
        'btnsolalt
        '
        Me.btnsolalt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsolalt.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsolalt.Location = New System.Drawing.Point(108, 135)
        Me.btnsolalt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsolalt.Name = "btnsolalt"
        Me.btnsolalt.Size = New System.Drawing.Size(56, 30)
        Me.btnsolalt.TabIndex = 391
        Me.btnsolalt.UseCompatibleTextRendering = True
        Me.btnsolalt.UseVisualStyleBackColor = False
        '
        'btnsolwindows
        '
        Me.btnsolwindows.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsolwindows.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsolwindows.Location = New System.Drawing.Point(70, 135)
        Me.btnsolwindows.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsolwindows.Name = "btnsolwindows"
        Me.btnsolwindows.Size = New System.Drawing.Size(37, 30)
        Me.btnsolwindows.TabIndex = 390
        Me.btnsolwindows.UseCompatibleTextRendering = True
        Me.btnsolwindows.UseVisualStyleBackColor = False
        '
        'btnsolctrl
        '
        Me.btnsolctrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsolctrl.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsolctrl.Location = New System.Drawing.Point(14, 135)
        Me.btnsolctrl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsolctrl.Name = "btnsolctrl"
        Me.btnsolctrl.Size = New System.Drawing.Size(56, 30)
        Me.btnsolctrl.TabIndex = 389
        Me.btnsolctrl.UseCompatibleTextRendering = True
        Me.btnsolctrl.UseVisualStyleBackColor = False
        '
        'btnsagshift
        '
        Me.btnsagshift.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsagshift.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsagshift.Location = New System.Drawing.Point(481, 105)
        Me.btnsagshift.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsagshift.Name = "btnsagshift"
        Me.btnsagshift.Size = New System.Drawing.Size(112, 30)
        Me.btnsagshift.TabIndex = 388
        Me.btnsagshift.Text = "Shift"
        Me.btnsagshift.UseCompatibleTextRendering = True
        Me.btnsagshift.UseVisualStyleBackColor = False
        '
        'btnnokta
        '
        Me.btnnokta.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnnokta.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnnokta.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnnokta.Location = New System.Drawing.Point(444, 105)
        Me.btnnokta.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnnokta.Name = "btnnokta"
        Me.btnnokta.Size = New System.Drawing.Size(37, 30)
        Me.btnnokta.TabIndex = 387
        Me.btnnokta.Text = "."
        Me.btnnokta.UseCompatibleTextRendering = True
        Me.btnnokta.UseVisualStyleBackColor = False
        '
        'btn_c
        '
        Me.btn_c.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_c.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn_c.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_c.Location = New System.Drawing.Point(406, 105)
        Me.btn_c.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_c.Name = "btn_c"
        Me.btn_c.Size = New System.Drawing.Size(37, 30)
        Me.btn_c.TabIndex = 386
        Me.btn_c.Text = "Ç"
        Me.btn_c.UseCompatibleTextRendering = True
        Me.btn_c.UseVisualStyleBackColor = False
        '
        'btn_o
        '
        Me.btn_o.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_o.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn_o.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_o.Location = New System.Drawing.Point(369, 105)
        Me.btn_o.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_o.Name = "btn_o"
        Me.btn_o.Size = New System.Drawing.Size(37, 30)
        Me.btn_o.TabIndex = 385
        Me.btn_o.Text = "Ö"
        Me.btn_o.UseCompatibleTextRendering = True
        Me.btn_o.UseVisualStyleBackColor = False
        '
        'btnm
        '
        Me.btnm.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnm.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnm.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnm.Location = New System.Drawing.Point(332, 105)
        Me.btnm.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnm.Name = "btnm"
        Me.btnm.Size = New System.Drawing.Size(37, 30)
        Me.btnm.TabIndex = 384
        Me.btnm.Text = "m"
        Me.btnm.UseCompatibleTextRendering = True
        Me.btnm.UseVisualStyleBackColor = False
        '
        'btnn
        '
        Me.btnn.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnn.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnn.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnn.Location = New System.Drawing.Point(294, 105)
        Me.btnn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnn.Name = "btnn"
        Me.btnn.Size = New System.Drawing.Size(37, 30)
        Me.btnn.TabIndex = 383
        Me.btnn.Text = "n"
        Me.btnn.UseCompatibleTextRendering = True
        Me.btnn.UseVisualStyleBackColor = False
        '
        'btnb
        '
        Me.btnb.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnb.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnb.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnb.Location = New System.Drawing.Point(257, 105)
        Me.btnb.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnb.Name = "btnb"
        Me.btnb.Size = New System.Drawing.Size(37, 30)
        Me.btnb.TabIndex = 382
        Me.btnb.Text = "b"
        Me.btnb.UseCompatibleTextRendering = True
        Me.btnb.UseVisualStyleBackColor = False
        '
        'btnv
        '
        Me.btnv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnv.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnv.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnv.Location = New System.Drawing.Point(220, 105)
        Me.btnv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnv.Name = "btnv"
        Me.btnv.Size = New System.Drawing.Size(37, 30)
        Me.btnv.TabIndex = 381
        Me.btnv.Text = "v"
        Me.btnv.UseCompatibleTextRendering = True
        Me.btnv.UseVisualStyleBackColor = False
        '
        'btnc
        '
        Me.btnc.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnc.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnc.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnc.Location = New System.Drawing.Point(182, 105)
        Me.btnc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnc.Name = "btnc"
        Me.btnc.Size = New System.Drawing.Size(37, 30)
        Me.btnc.TabIndex = 380
        Me.btnc.Text = "c"
        Me.btnc.UseCompatibleTextRendering = True
        Me.btnc.UseVisualStyleBackColor = False
        '
        'btnx
        '
        Me.btnx.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnx.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnx.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnx.Location = New System.Drawing.Point(145, 105)
        Me.btnx.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnx.Name = "btnx"
        Me.btnx.Size = New System.Drawing.Size(37, 30)
        Me.btnx.TabIndex = 379
        Me.btnx.Text = "x"
        Me.btnx.UseCompatibleTextRendering = True
        Me.btnx.UseVisualStyleBackColor = False
        '
        'btnz
        '
        Me.btnz.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnz.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnz.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnz.Location = New System.Drawing.Point(108, 105)
        Me.btnz.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnz.Name = "btnz"
        Me.btnz.Size = New System.Drawing.Size(37, 30)
        Me.btnz.TabIndex = 378
        Me.btnz.Text = "z"
        Me.btnz.UseCompatibleTextRendering = True
        Me.btnz.UseVisualStyleBackColor = False
        '
        'btnsolshift
        '
        Me.btnsolshift.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnsolshift.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsolshift.Location = New System.Drawing.Point(14, 105)
        Me.btnsolshift.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnsolshift.Name = "btnsolshift"
        Me.btnsolshift.Size = New System.Drawing.Size(93, 30)
        Me.btnsolshift.TabIndex = 377
        Me.btnsolshift.Text = "Shift"
        Me.btnsolshift.UseCompatibleTextRendering = True
        Me.btnsolshift.UseVisualStyleBackColor = False
        '
        'btnenter
        '
        Me.btnenter.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnenter.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnenter.Location = New System.Drawing.Point(500, 75)
        Me.btnenter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnenter.Name = "btnenter"
        Me.btnenter.Size = New System.Drawing.Size(93, 30)
        Me.btnenter.TabIndex = 376
        Me.btnenter.UseCompatibleTextRendering = True
        Me.btnenter.UseVisualStyleBackColor = False
        '
        'btni
        '
        Me.btni.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btni.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btni.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btni.Location = New System.Drawing.Point(462, 75)
        Me.btni.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btni.Name = "btni"
        Me.btni.Size = New System.Drawing.Size(37, 30)
        Me.btni.TabIndex = 375
        Me.btni.Text = "Ý"
        Me.btni.UseCompatibleTextRendering = True
        Me.btni.UseVisualStyleBackColor = False
        '
        'btn_s
        '
        Me.btn_s.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_s.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn_s.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_s.Location = New System.Drawing.Point(425, 75)
        Me.btn_s.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_s.Name = "btn_s"
        Me.btn_s.Size = New System.Drawing.Size(37, 30)
        Me.btn_s.TabIndex = 374
        Me.btn_s.Text = "Þ"
        Me.btn_s.UseCompatibleTextRendering = True
        Me.btn_s.UseVisualStyleBackColor = False
        '
        'btnl
        '
        Me.btnl.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnl.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnl.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnl.Location = New System.Drawing.Point(388, 75)
        Me.btnl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnl.Name = "btnl"
        Me.btnl.Size = New System.Drawing.Size(37, 30)
        Me.btnl.TabIndex = 373
        Me.btnl.Text = "l"
        Me.btnl.UseCompatibleTextRendering = True
        Me.btnl.UseVisualStyleBackColor = False
        '
        'btnk
        '
        Me.btnk.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnk.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnk.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnk.Location = New System.Drawing.Point(350, 75)
        Me.btnk.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnk.Name = "btnk"
        Me.btnk.Size = New System.Drawing.Size(37, 30)
        Me.btnk.TabIndex = 372
        Me.btnk.Text = "k"
        Me.btnk.UseCompatibleTextRendering = True
        Me.btnk.UseVisualStyleBackColor = False
        '
        'btnj
        '
        Me.btnj.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnj.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnj.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnj.Location = New System.Drawing.Point(313, 75)
        Me.btnj.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnj.Name = "btnj"
        Me.btnj.Size = New System.Drawing.Size(37, 30)
        Me.btnj.TabIndex = 371
        Me.btnj.Text = "j"
        Me.btnj.UseCompatibleTextRendering = True
        Me.btnj.UseVisualStyleBackColor = False
        '
        'btnh
        '
        Me.btnh.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnh.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnh.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnh.Location = New System.Drawing.Point(276, 75)
        Me.btnh.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnh.Name = "btnh"
        Me.btnh.Size = New System.Drawing.Size(37, 30)
        Me.btnh.TabIndex = 370
        Me.btnh.Text = "h"
        Me.btnh.UseCompatibleTextRendering = True
        Me.btnh.UseVisualStyleBackColor = False
        '
        'btng
        '
        Me.btng.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btng.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btng.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btng.Location = New System.Drawing.Point(238, 75)
        Me.btng.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btng.Name = "btng"
        Me.btng.Size = New System.Drawing.Size(37, 30)
        Me.btng.TabIndex = 369
        Me.btng.Text = "g"
        Me.btng.UseCompatibleTextRendering = True
        Me.btng.UseVisualStyleBackColor = False
        '
        'btnf
        '
        Me.btnf.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnf.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnf.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf.Location = New System.Drawing.Point(201, 75)
        Me.btnf.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnf.Name = "btnf"
        Me.btnf.Size = New System.Drawing.Size(37, 30)
        Me.btnf.TabIndex = 368
        Me.btnf.Text = "f"
        Me.btnf.UseCompatibleTextRendering = True
        Me.btnf.UseVisualStyleBackColor = False
        '
        'btnd
        '
        Me.btnd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnd.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnd.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnd.Location = New System.Drawing.Point(164, 75)
        Me.btnd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnd.Name = "btnd"
        Me.btnd.Size = New System.Drawing.Size(37, 30)
        Me.btnd.TabIndex = 367
        Me.btnd.Text = "d"
        Me.btnd.UseCompatibleTextRendering = True
        Me.btnd.UseVisualStyleBackColor = False
        '
        'btns
        '
        Me.btns.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btns.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btns.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btns.Location = New System.Drawing.Point(126, 75)
        Me.btns.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btns.Name = "btns"
        Me.btns.Size = New System.Drawing.Size(37, 30)
        Me.btns.TabIndex = 366
        Me.btns.Text = "s"
        Me.btns.UseCompatibleTextRendering = True
        Me.btns.UseVisualStyleBackColor = False
        '
        'btna
        '
        Me.btna.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btna.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btna.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btna.Location = New System.Drawing.Point(89, 75)
        Me.btna.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btna.Name = "btna"
        Me.btna.Size = New System.Drawing.Size(37, 30)
        Me.btna.TabIndex = 365
        Me.btna.Text = "a"
        Me.btna.UseCompatibleTextRendering = True
        Me.btna.UseVisualStyleBackColor = False
        '
        'btnlock
        '
        Me.btnlock.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnlock.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnlock.Location = New System.Drawing.Point(14, 75)
        Me.btnlock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnlock.Name = "btnlock"
        Me.btnlock.Size = New System.Drawing.Size(75, 30)
        Me.btnlock.TabIndex = 364
        Me.btnlock.UseCompatibleTextRendering = True
        Me.btnlock.UseVisualStyleBackColor = False
        '
        'btnvirgul
        '
        Me.btnvirgul.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnvirgul.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnvirgul.Location = New System.Drawing.Point(518, 46)
        Me.btnvirgul.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnvirgul.Name = "btnvirgul"
        Me.btnvirgul.Size = New System.Drawing.Size(75, 30)
        Me.btnvirgul.TabIndex = 363
        Me.btnvirgul.UseCompatibleTextRendering = True
        Me.btnvirgul.UseVisualStyleBackColor = False
        '
        'btn_u
        '
        Me.btn_u.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_u.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn_u.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_u.Location = New System.Drawing.Point(481, 46)
        Me.btn_u.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_u.Name = "btn_u"
        Me.btn_u.Size = New System.Drawing.Size(37, 30)
        Me.btn_u.TabIndex = 362
        Me.btn_u.Text = "]"
        Me.btn_u.UseCompatibleTextRendering = True
        Me.btn_u.UseVisualStyleBackColor = False
        '
        'btn_g
        '
        Me.btn_g.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_g.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn_g.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_g.Location = New System.Drawing.Point(444, 46)
        Me.btn_g.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_g.Name = "btn_g"
        Me.btn_g.Size = New System.Drawing.Size(37, 30)
        Me.btn_g.TabIndex = 361
        Me.btn_g.Text = "["
        Me.btn_g.UseCompatibleTextRendering = True
        Me.btn_g.UseVisualStyleBackColor = False
        '
        'btnp
        '
        Me.btnp.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnp.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnp.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnp.Location = New System.Drawing.Point(406, 46)
        Me.btnp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnp.Name = "btnp"
        Me.btnp.Size = New System.Drawing.Size(37, 30)
        Me.btnp.TabIndex = 360
        Me.btnp.Text = "p"
        Me.btnp.UseCompatibleTextRendering = True
        Me.btnp.UseVisualStyleBackColor = False
        '
        'btno
        '
        Me.btno.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btno.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btno.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btno.Location = New System.Drawing.Point(369, 46)
        Me.btno.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btno.Name = "btno"
        Me.btno.Size = New System.Drawing.Size(37, 30)
        Me.btno.TabIndex = 359
        Me.btno.Text = "o"
        Me.btno.UseCompatibleTextRendering = True
        Me.btno.UseVisualStyleBackColor = False
        '
        'btn_i
        '
        Me.btn_i.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_i.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn_i.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_i.Location = New System.Drawing.Point(332, 46)
        Me.btn_i.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_i.Name = "btn_i"
        Me.btn_i.Size = New System.Drawing.Size(37, 30)
        Me.btn_i.TabIndex = 358
        Me.btn_i.Text = "i"
        Me.btn_i.UseCompatibleTextRendering = True
        Me.btn_i.UseVisualStyleBackColor = False
        '
        'btnu
        '
        Me.btnu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnu.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnu.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnu.Location = New System.Drawing.Point(294, 46)
        Me.btnu.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnu.Name = "btnu"
        Me.btnu.Size = New System.Drawing.Size(37, 30)
        Me.btnu.TabIndex = 357
        Me.btnu.Text = "u"
        Me.btnu.UseCompatibleTextRendering = True
        Me.btnu.UseVisualStyleBackColor = False
        '
        'btny
        '
        Me.btny.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btny.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btny.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btny.Location = New System.Drawing.Point(257, 46)
        Me.btny.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btny.Name = "btny"
        Me.btny.Size = New System.Drawing.Size(37, 30)
        Me.btny.TabIndex = 356
        Me.btny.Text = "y"
        Me.btny.UseCompatibleTextRendering = True
        Me.btny.UseVisualStyleBackColor = False
        '
        'btnt
        '
        Me.btnt.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnt.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnt.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnt.Location = New System.Drawing.Point(220, 46)
        Me.btnt.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnt.Name = "btnt"
        Me.btnt.Size = New System.Drawing.Size(37, 30)
        Me.btnt.TabIndex = 355
        Me.btnt.Text = "t"
        Me.btnt.UseCompatibleTextRendering = True
        Me.btnt.UseVisualStyleBackColor = False
        '
        'btnr
        '
        Me.btnr.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnr.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnr.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnr.Location = New System.Drawing.Point(182, 46)
        Me.btnr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnr.Name = "btnr"
        Me.btnr.Size = New System.Drawing.Size(37, 30)
        Me.btnr.TabIndex = 354
        Me.btnr.Text = "r"
        Me.btnr.UseCompatibleTextRendering = True
        Me.btnr.UseVisualStyleBackColor = False
        '
        'btne
        '
        Me.btne.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btne.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btne.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btne.Location = New System.Drawing.Point(145, 46)
        Me.btne.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btne.Name = "btne"
        Me.btne.Size = New System.Drawing.Size(37, 30)
        Me.btne.TabIndex = 353
        Me.btne.Text = "e"
        Me.btne.UseCompatibleTextRendering = True
        Me.btne.UseVisualStyleBackColor = False
        '
        'btnw
        '
        Me.btnw.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnw.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnw.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnw.Location = New System.Drawing.Point(108, 46)
        Me.btnw.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnw.Name = "btnw"
        Me.btnw.Size = New System.Drawing.Size(37, 30)
        Me.btnw.TabIndex = 352
        Me.btnw.Text = "w"
        Me.btnw.UseCompatibleTextRendering = True
        Me.btnw.UseVisualStyleBackColor = False
        '
        'btnq
        '
        Me.btnq.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnq.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btnq.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnq.Location = New System.Drawing.Point(70, 46)
        Me.btnq.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnq.Name = "btnq"
        Me.btnq.Size = New System.Drawing.Size(37, 30)
        Me.btnq.TabIndex = 351
        Me.btnq.Text = "q"
        Me.btnq.UseCompatibleTextRendering = True
        Me.btnq.UseVisualStyleBackColor = False
        '
        'btntab
        '
        Me.btntab.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btntab.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntab.Location = New System.Drawing.Point(14, 46)
        Me.btntab.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btntab.Name = "btntab"
        Me.btntab.Size = New System.Drawing.Size(56, 30)
        Me.btntab.TabIndex = 350
        Me.btntab.UseCompatibleTextRendering = True
        Me.btntab.UseVisualStyleBackColor = False
        '
        'btnbackspace
        '
        Me.btnbackspace.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnbackspace.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnbackspace.Location = New System.Drawing.Point(500, 16)
        Me.btnbackspace.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnbackspace.Name = "btnbackspace"
        Me.btnbackspace.Size = New System.Drawing.Size(93, 30)
        Me.btnbackspace.TabIndex = 349
        Me.btnbackspace.Text = "Back Space"
        Me.btnbackspace.UseCompatibleTextRendering = True
        Me.btnbackspace.UseVisualStyleBackColor = False
        '
        'btneksi
        '
        Me.btneksi.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btneksi.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btneksi.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btneksi.Location = New System.Drawing.Point(462, 16)
        Me.btneksi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btneksi.Name = "btneksi"
        Me.btneksi.Size = New System.Drawing.Size(37, 30)
        Me.btneksi.TabIndex = 348
        Me.btneksi.Text = "="
        Me.btneksi.UseCompatibleTextRendering = True
        Me.btneksi.UseVisualStyleBackColor = False
        '
        'btncarpi
        '
        Me.btncarpi.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btncarpi.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btncarpi.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncarpi.Location = New System.Drawing.Point(425, 16)
        Me.btncarpi.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btncarpi.Name = "btncarpi"
        Me.btncarpi.Size = New System.Drawing.Size(37, 30)
        Me.btncarpi.TabIndex = 347
        Me.btncarpi.Text = "-"
        Me.btncarpi.UseCompatibleTextRendering = True
        Me.btncarpi.UseVisualStyleBackColor = False
        '
        'btn0
        '
        Me.btn0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn0.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn0.Location = New System.Drawing.Point(388, 16)
        Me.btn0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(37, 30)
        Me.btn0.TabIndex = 346
        Me.btn0.Text = "0"
        Me.btn0.UseCompatibleTextRendering = True
        Me.btn0.UseVisualStyleBackColor = False
        '
        'btn9
        '
        Me.btn9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn9.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn9.Location = New System.Drawing.Point(350, 16)
        Me.btn9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(37, 30)
        Me.btn9.TabIndex = 345
        Me.btn9.Text = "9"
        Me.btn9.UseCompatibleTextRendering = True
        Me.btn9.UseVisualStyleBackColor = False
        '
        'btn8
        '
        Me.btn8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn8.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn8.Location = New System.Drawing.Point(313, 16)
        Me.btn8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(37, 30)
        Me.btn8.TabIndex = 344
        Me.btn8.Text = "8"
        Me.btn8.UseCompatibleTextRendering = True
        Me.btn8.UseVisualStyleBackColor = False
        '
        'btn7
        '
        Me.btn7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn7.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn7.Location = New System.Drawing.Point(276, 16)
        Me.btn7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(37, 30)
        Me.btn7.TabIndex = 343
        Me.btn7.Text = "7"
        Me.btn7.UseCompatibleTextRendering = True
        Me.btn7.UseVisualStyleBackColor = False
        '
        'btn6
        '
        Me.btn6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn6.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn6.Location = New System.Drawing.Point(238, 16)
        Me.btn6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(37, 30)
        Me.btn6.TabIndex = 342
        Me.btn6.Text = "6"
        Me.btn6.UseCompatibleTextRendering = True
        Me.btn6.UseVisualStyleBackColor = False
        '
        'btn5
        '
        Me.btn5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn5.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5.Location = New System.Drawing.Point(201, 16)
        Me.btn5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(37, 30)
        Me.btn5.TabIndex = 341
        Me.btn5.Text = "5"
        Me.btn5.UseCompatibleTextRendering = True
        Me.btn5.UseVisualStyleBackColor = False
        '
        'btn4
        '
        Me.btn4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn4.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4.Location = New System.Drawing.Point(164, 16)
        Me.btn4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(37, 30)
        Me.btn4.TabIndex = 340
        Me.btn4.Text = "4"
        Me.btn4.UseCompatibleTextRendering = True
        Me.btn4.UseVisualStyleBackColor = False
        '
        'btn3
        '
        Me.btn3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn3.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3.Location = New System.Drawing.Point(126, 16)
        Me.btn3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(37, 30)
        Me.btn3.TabIndex = 339
        Me.btn3.Text = "3"
        Me.btn3.UseCompatibleTextRendering = True
        Me.btn3.UseVisualStyleBackColor = False
        '
        'btn2
        '
        Me.btn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn2.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2.Location = New System.Drawing.Point(89, 16)
        Me.btn2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(37, 30)
        Me.btn2.TabIndex = 338
        Me.btn2.Text = "2"
        Me.btn2.UseCompatibleTextRendering = True
        Me.btn2.UseVisualStyleBackColor = False
        '
        'btn1
        '
        Me.btn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btn1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1.Location = New System.Drawing.Point(52, 16)
        Me.btn1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(37, 30)
        Me.btn1.TabIndex = 337
        Me.btn1.Text = "1"
        Me.btn1.UseCompatibleTextRendering = True
        Me.btn1.UseVisualStyleBackColor = False
        '
        'btncifttirnak
        '
        Me.btncifttirnak.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btncifttirnak.ContextMenuStrip = Me.ContextMenuStrip1
        Me.btncifttirnak.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncifttirnak.Location = New System.Drawing.Point(14, 16)
        Me.btncifttirnak.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btncifttirnak.Name = "btncifttirnak"
        Me.btncifttirnak.Size = New System.Drawing.Size(37, 30)
        Me.btncifttirnak.TabIndex = 336
        Me.btncifttirnak.UseCompatibleTextRendering = True
        Me.btncifttirnak.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditToolStripMenuItem, Me.ResetKeyboardToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 48)
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ResetKeyboardToolStripMenuItem
        '
        Me.ResetKeyboardToolStripMenuItem.Name = "ResetKeyboardToolStripMenuItem"
        Me.ResetKeyboardToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ResetKeyboardToolStripMenuItem.Text = "Reset Keyboard"
        '
        'KeyboardPersian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 180)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.btnsagctrl)
        Me.Controls.Add(Me.btnsagtus)
        Me.Controls.Add(Me.btnsagwindows)
        Me.Controls.Add(Me.btnsagaltgr)
        Me.Controls.Add(Me.btnspace)
        Me.Controls.Add(Me.btnsolalt)
        Me.Controls.Add(Me.btnsolwindows)
        Me.Controls.Add(Me.btnsolctrl)
        Me.Controls.Add(Me.btnsagshift)
        Me.Controls.Add(Me.btnnokta)
        Me.Controls.Add(Me.btn_c)
        Me.Controls.Add(Me.btn_o)
        Me.Controls.Add(Me.btnm)
        Me.Controls.Add(Me.btnn)
        Me.Controls.Add(Me.btnb)
        Me.Controls.Add(Me.btnv)
        Me.Controls.Add(Me.btnc)
        Me.Controls.Add(Me.btnx)
        Me.Controls.Add(Me.btnz)
        Me.Controls.Add(Me.btnsolshift)
        Me.Controls.Add(Me.btnenter)
        Me.Controls.Add(Me.btni)
        Me.Controls.Add(Me.btn_s)
        Me.Controls.Add(Me.btnl)
        Me.Controls.Add(Me.btnk)
        Me.Controls.Add(Me.btnj)
        Me.Controls.Add(Me.btnh)
        Me.Controls.Add(Me.btng)
        Me.Controls.Add(Me.btnf)
        Me.Controls.Add(Me.btnd)
        Me.Controls.Add(Me.btns)
        Me.Controls.Add(Me.btna)
        Me.Controls.Add(Me.btnlock)
        Me.Controls.Add(Me.btnvirgul)
        Me.Controls.Add(Me.btn_u)
        Me.Controls.Add(Me.btn_g)
        Me.Controls.Add(Me.btnp)
        Me.Controls.Add(Me.btno)
        Me.Controls.Add(Me.btn_i)
        Me.Controls.Add(Me.btnu)
        Me.Controls.Add(Me.btny)
        Me.Controls.Add(Me.btnt)
        Me.Controls.Add(Me.btnr)
        Me.Controls.Add(Me.btne)
        Me.Controls.Add(Me.btnw)
        Me.Controls.Add(Me.btnq)
        Me.Controls.Add(Me.btntab)
        Me.Controls.Add(Me.btnbackspace)
        Me.Controls.Add(Me.btneksi)
        Me.Controls.Add(Me.btncarpi)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btncifttirnak)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "KeyboardPersian"
        Me.Text = "PersianKeyboard"
        Me.TopMost = True
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnsagctrl As System.Windows.Forms.Button
    Friend WithEvents btnsagtus As System.Windows.Forms.Button
    Friend WithEvents btnsagwindows As System.Windows.Forms.Button
    Friend WithEvents btnsagaltgr As System.Windows.Forms.Button
    Friend WithEvents btnspace As System.Windows.Forms.Button
    Friend WithEvents btnsolalt As System.Windows.Forms.Button
    Friend WithEvents btnsolwindows As System.Windows.Forms.Button
    Friend WithEvents btnsolctrl As System.Windows.Forms.Button
    Friend WithEvents btnsagshift As System.Windows.Forms.Button
    Friend WithEvents btnnokta As System.Windows.Forms.Button
    Friend WithEvents btn_c As System.Windows.Forms.Button
    Friend WithEvents btn_o As System.Windows.Forms.Button
    Friend WithEvents btnm As System.Windows.Forms.Button
    Friend WithEvents btnn As System.Windows.Forms.Button
    Friend WithEvents btnb As System.Windows.Forms.Button
    Friend WithEvents btnv As System.Windows.Forms.Button
    Friend WithEvents btnc As System.Windows.Forms.Button
    Friend WithEvents btnx As System.Windows.Forms.Button
    Friend WithEvents btnz As System.Windows.Forms.Button
    Friend WithEvents btnsolshift As System.Windows.Forms.Button
    Friend WithEvents btnenter As System.Windows.Forms.Button
    Friend WithEvents btni As System.Windows.Forms.Button
    Friend WithEvents btn_s As System.Windows.Forms.Button
    Friend WithEvents btnl As System.Windows.Forms.Button
    Friend WithEvents btnk As System.Windows.Forms.Button
    Friend WithEvents btnj As System.Windows.Forms.Button
    Friend WithEvents btnh As System.Windows.Forms.Button
    Friend WithEvents btng As System.Windows.Forms.Button
    Friend WithEvents btnf As System.Windows.Forms.Button
    Friend WithEvents btnd As System.Windows.Forms.Button
    Friend WithEvents btns As System.Windows.Forms.Button
    Friend WithEvents btna As System.Windows.Forms.Button
    Friend WithEvents btnlock As System.Windows.Forms.Button
    Friend WithEvents btnvirgul As System.Windows.Forms.Button
    Friend WithEvents btn_u As System.Windows.Forms.Button
    Friend WithEvents btn_g As System.Windows.Forms.Button
    Friend WithEvents btnp As System.Windows.Forms.Button
    Friend WithEvents btno As System.Windows.Forms.Button
    Friend WithEvents btn_i As System.Windows.Forms.Button
    Friend WithEvents btnu As System.Windows.Forms.Button
    Friend WithEvents btny As System.Windows.Forms.Button
    Friend WithEvents btnt As System.Windows.Forms.Button
    Friend WithEvents btnr As System.Windows.Forms.Button
    Friend WithEvents btne As System.Windows.Forms.Button
    Friend WithEvents btnw As System.Windows.Forms.Button
    Friend WithEvents btnq As System.Windows.Forms.Button
    Friend WithEvents btntab As System.Windows.Forms.Button
    Friend WithEvents btnbackspace As System.Windows.Forms.Button
    Friend WithEvents btneksi As System.Windows.Forms.Button
    Friend WithEvents btncarpi As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btncifttirnak As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetKeyboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
