Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolPanel = New System.Windows.Forms.Panel()
        Me.tReset = New System.Windows.Forms.Button()
        Me.tApply = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.t6 = New System.Windows.Forms.CheckBox()
        Me.t8 = New System.Windows.Forms.CheckBox()
        Me.t7 = New System.Windows.Forms.CheckBox()
        Me.t5 = New System.Windows.Forms.CheckBox()
        Me.t4 = New System.Windows.Forms.CheckBox()
        Me.t3 = New System.Windows.Forms.CheckBox()
        Me.t2 = New System.Windows.Forms.CheckBox()
        Me.t1 = New System.Windows.Forms.CheckBox()
        Me.Toolbar = New System.Windows.Forms.LinkLabel()
        Me.ControlPanel = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.InternetOptionsReset = New System.Windows.Forms.Button()
        Me.sec = New System.Windows.Forms.Button()
        Me.pro = New System.Windows.Forms.Button()
        Me.pri = New System.Windows.Forms.Button()
        Me.gen = New System.Windows.Forms.Button()
        Me.cont = New System.Windows.Forms.Button()
        Me.con = New System.Windows.Forms.Button()
        Me.adv = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ca4 = New System.Windows.Forms.CheckBox()
        Me.caReset = New System.Windows.Forms.Button()
        Me.caApply = New System.Windows.Forms.Button()
        Me.ca3 = New System.Windows.Forms.CheckBox()
        Me.ca9 = New System.Windows.Forms.CheckBox()
        Me.ca1 = New System.Windows.Forms.CheckBox()
        Me.ca7 = New System.Windows.Forms.CheckBox()
        Me.ca2 = New System.Windows.Forms.CheckBox()
        Me.ca8 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.rsReset = New System.Windows.Forms.Button()
        Me.rsApply = New System.Windows.Forms.Button()
        Me.rs6 = New System.Windows.Forms.CheckBox()
        Me.rs9 = New System.Windows.Forms.CheckBox()
        Me.rs8 = New System.Windows.Forms.CheckBox()
        Me.rs7 = New System.Windows.Forms.CheckBox()
        Me.rs10 = New System.Windows.Forms.CheckBox()
        Me.rs5 = New System.Windows.Forms.CheckBox()
        Me.rs4 = New System.Windows.Forms.CheckBox()
        Me.rs3 = New System.Windows.Forms.CheckBox()
        Me.rs2 = New System.Windows.Forms.CheckBox()
        Me.rs1 = New System.Windows.Forms.CheckBox()
        Me.Control = New System.Windows.Forms.LinkLabel()
        Me.Respanel = New System.Windows.Forms.Panel()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.rReset = New System.Windows.Forms.Button()
        Me.rApply = New System.Windows.Forms.Button()
        Me.r9 = New System.Windows.Forms.CheckBox()
        Me.r7 = New System.Windows.Forms.CheckBox()
        Me.r6 = New System.Windows.Forms.CheckBox()
        Me.r10 = New System.Windows.Forms.CheckBox()
        Me.r5 = New System.Windows.Forms.CheckBox()
        Me.r4 = New System.Windows.Forms.CheckBox()
        Me.r3 = New System.Windows.Forms.CheckBox()
        Me.r2 = New System.Windows.Forms.CheckBox()
        Me.r1 = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.bmReset = New System.Windows.Forms.Button()
        Me.bmApply = New System.Windows.Forms.Button()
        Me.bm5 = New System.Windows.Forms.CheckBox()
        Me.bm8 = New System.Windows.Forms.CheckBox()
        Me.bm7 = New System.Windows.Forms.CheckBox()
        Me.bm6 = New System.Windows.Forms.CheckBox()
        Me.bm4 = New System.Windows.Forms.CheckBox()
        Me.bm3 = New System.Windows.Forms.CheckBox()
        Me.bm2 = New System.Windows.Forms.CheckBox()
        Me.bm1 = New System.Windows.Forms.CheckBox()
        Me.Restrictions = New System.Windows.Forms.LinkLabel()
        Me.settingspanel = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Browse = New System.Windows.Forms.Button()
        Me.DownDir = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Title = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.set6 = New System.Windows.Forms.CheckBox()
        Me.set5 = New System.Windows.Forms.CheckBox()
        Me.set4 = New System.Windows.Forms.CheckBox()
        Me.set3 = New System.Windows.Forms.CheckBox()
        Me.set2 = New System.Windows.Forms.CheckBox()
        Me.set1 = New System.Windows.Forms.CheckBox()
        Me.sReset = New System.Windows.Forms.Button()
        Me.sApply = New System.Windows.Forms.Button()
        Me.Settings = New System.Windows.Forms.LinkLabel()
        Me.Welcome = New System.Windows.Forms.LinkLabel()
        Me.welcomepanel = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ietips = New System.Windows.Forms.LinkLabel()
        Me.beinpc = New System.Windows.Forms.LinkLabel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.LinkLabel47 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.ToolPanel.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ControlPanel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Respanel.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.settingspanel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.welcomepanel.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.BackColor = System.Drawing.SystemColors.Window
        Me.ToolPanel.Controls.Add(Me.tReset)
        Me.ToolPanel.Controls.Add(Me.tApply)
        Me.ToolPanel.Controls.Add(Me.GroupBox1)
        Me.ToolPanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolPanel.Location = New System.Drawing.Point(169, 0)
        Me.ToolPanel.Name = "ToolPanel"
        Me.ToolPanel.Size = New System.Drawing.Size(555, 445)
        Me.ToolPanel.TabIndex = 0
        '
        'tReset
        '
        Me.tReset.Location = New System.Drawing.Point(470, 410)
        Me.tReset.Name = "tReset"
        Me.tReset.Size = New System.Drawing.Size(75, 23)
        Me.tReset.TabIndex = 12
        Me.tReset.Text = "Reset"
        Me.tReset.UseVisualStyleBackColor = True
        '
        'tApply
        '
        Me.tApply.Location = New System.Drawing.Point(377, 411)
        Me.tApply.Name = "tApply"
        Me.tApply.Size = New System.Drawing.Size(75, 23)
        Me.tApply.TabIndex = 11
        Me.tApply.Text = "Apply"
        Me.tApply.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.t6)
        Me.GroupBox1.Controls.Add(Me.t8)
        Me.GroupBox1.Controls.Add(Me.t7)
        Me.GroupBox1.Controls.Add(Me.t5)
        Me.GroupBox1.Controls.Add(Me.t4)
        Me.GroupBox1.Controls.Add(Me.t3)
        Me.GroupBox1.Controls.Add(Me.t2)
        Me.GroupBox1.Controls.Add(Me.t1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(533, 311)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Toolbar Settings"
        '
        't6
        '
        Me.t6.AutoSize = True
        Me.t6.Location = New System.Drawing.Point(20, 96)
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(262, 19)
        Me.t6.TabIndex = 14
        Me.t6.Text = "Disable customizing browser toolbar buttons"
        Me.t6.UseVisualStyleBackColor = True
        '
        't8
        '
        Me.t8.AutoSize = True
        Me.t8.Location = New System.Drawing.Point(20, 266)
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(227, 19)
        Me.t8.TabIndex = 16
        Me.t8.Text = "Use large Icons for Command Buttons"
        Me.t8.UseVisualStyleBackColor = True
        '
        't7
        '
        Me.t7.AutoSize = True
        Me.t7.Location = New System.Drawing.Point(20, 28)
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(215, 19)
        Me.t7.TabIndex = 15
        Me.t7.Text = "Customize command label (no text)"
        Me.t7.UseVisualStyleBackColor = True
        '
        't5
        '
        Me.t5.AutoSize = True
        Me.t5.Location = New System.Drawing.Point(20, 62)
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(223, 19)
        Me.t5.TabIndex = 13
        Me.t5.Text = "Disable customizing browser toolbars"
        Me.t5.UseVisualStyleBackColor = True
        '
        't4
        '
        Me.t4.AutoSize = True
        Me.t4.Location = New System.Drawing.Point(20, 198)
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(115, 19)
        Me.t4.TabIndex = 12
        Me.t4.Text = "Lock all Toolbars"
        Me.t4.UseVisualStyleBackColor = True
        '
        't3
        '
        Me.t3.AutoSize = True
        Me.t3.Location = New System.Drawing.Point(20, 164)
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(126, 19)
        Me.t3.TabIndex = 11
        Me.t3.Text = "Hide the Status bar"
        Me.t3.UseVisualStyleBackColor = True
        '
        't2
        '
        Me.t2.AutoSize = True
        Me.t2.Location = New System.Drawing.Point(20, 130)
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(151, 19)
        Me.t2.TabIndex = 10
        Me.t2.Text = "Hide the Command bar"
        Me.t2.UseVisualStyleBackColor = True
        '
        't1
        '
        Me.t1.AutoSize = True
        Me.t1.Location = New System.Drawing.Point(20, 232)
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(157, 19)
        Me.t1.TabIndex = 9
        Me.t1.Text = "Turn off Developer Tools"
        Me.t1.UseVisualStyleBackColor = True
        '
        'Toolbar
        '
        Me.Toolbar.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Toolbar.AutoSize = True
        Me.Toolbar.BackColor = System.Drawing.Color.Transparent
        Me.Toolbar.DisabledLinkColor = System.Drawing.Color.Black
        Me.Toolbar.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar.ForeColor = System.Drawing.Color.White
        Me.Toolbar.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Toolbar.LinkColor = System.Drawing.Color.White
        Me.Toolbar.Location = New System.Drawing.Point(12, 50)
        Me.Toolbar.Name = "Toolbar"
        Me.Toolbar.Size = New System.Drawing.Size(54, 17)
        Me.Toolbar.TabIndex = 8
        Me.Toolbar.TabStop = True
        Me.Toolbar.Text = "Toolbar"
        '
        'ControlPanel
        '
        Me.ControlPanel.BackColor = System.Drawing.SystemColors.Window
        Me.ControlPanel.Controls.Add(Me.TabControl1)
        Me.ControlPanel.Location = New System.Drawing.Point(169, 0)
        Me.ControlPanel.Name = "ControlPanel"
        Me.ControlPanel.Size = New System.Drawing.Size(555, 445)
        Me.ControlPanel.TabIndex = 9
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(533, 421)
        Me.TabControl1.TabIndex = 15
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.InternetOptionsReset)
        Me.TabPage1.Controls.Add(Me.sec)
        Me.TabPage1.Controls.Add(Me.pro)
        Me.TabPage1.Controls.Add(Me.pri)
        Me.TabPage1.Controls.Add(Me.gen)
        Me.TabPage1.Controls.Add(Me.cont)
        Me.TabPage1.Controls.Add(Me.con)
        Me.TabPage1.Controls.Add(Me.adv)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(525, 395)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Internet Options"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'InternetOptionsReset
        '
        Me.InternetOptionsReset.Location = New System.Drawing.Point(442, 357)
        Me.InternetOptionsReset.Name = "InternetOptionsReset"
        Me.InternetOptionsReset.Size = New System.Drawing.Size(75, 23)
        Me.InternetOptionsReset.TabIndex = 36
        Me.InternetOptionsReset.Text = "Reset"
        Me.InternetOptionsReset.UseVisualStyleBackColor = True
        '
        'sec
        '
        Me.sec.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sec.Location = New System.Drawing.Point(207, 260)
        Me.sec.Name = "sec"
        Me.sec.Size = New System.Drawing.Size(75, 23)
        Me.sec.TabIndex = 28
        Me.sec.Text = "Hide"
        Me.sec.UseVisualStyleBackColor = True
        '
        'pro
        '
        Me.pro.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pro.Location = New System.Drawing.Point(207, 220)
        Me.pro.Name = "pro"
        Me.pro.Size = New System.Drawing.Size(75, 23)
        Me.pro.TabIndex = 27
        Me.pro.Text = "Hide"
        Me.pro.UseVisualStyleBackColor = True
        '
        'pri
        '
        Me.pri.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pri.Location = New System.Drawing.Point(207, 180)
        Me.pri.Name = "pri"
        Me.pri.Size = New System.Drawing.Size(75, 23)
        Me.pri.TabIndex = 26
        Me.pri.Text = "Hide"
        Me.pri.UseVisualStyleBackColor = True
        '
        'gen
        '
        Me.gen.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gen.Location = New System.Drawing.Point(207, 140)
        Me.gen.Name = "gen"
        Me.gen.Size = New System.Drawing.Size(75, 23)
        Me.gen.TabIndex = 25
        Me.gen.Text = "Hide"
        Me.gen.UseVisualStyleBackColor = True
        '
        'cont
        '
        Me.cont.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cont.Location = New System.Drawing.Point(207, 100)
        Me.cont.Name = "cont"
        Me.cont.Size = New System.Drawing.Size(75, 23)
        Me.cont.TabIndex = 24
        Me.cont.Text = "Hide"
        Me.cont.UseVisualStyleBackColor = True
        '
        'con
        '
        Me.con.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.con.Location = New System.Drawing.Point(207, 60)
        Me.con.Name = "con"
        Me.con.Size = New System.Drawing.Size(75, 23)
        Me.con.TabIndex = 23
        Me.con.Text = "Hide"
        Me.con.UseVisualStyleBackColor = True
        '
        'adv
        '
        Me.adv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adv.Location = New System.Drawing.Point(207, 20)
        Me.adv.Name = "adv"
        Me.adv.Size = New System.Drawing.Size(75, 23)
        Me.adv.TabIndex = 22
        Me.adv.Text = "Hide"
        Me.adv.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(13, 265)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 15)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Security Tab"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(13, 225)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(81, 15)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Programs Tab"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 185)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 15)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Privacy Tab"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 145)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 15)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "General Tab"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 105)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 15)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Content Tab"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 65)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 15)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Connections Tab"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 15)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Advanced Tab"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ca4)
        Me.TabPage2.Controls.Add(Me.caReset)
        Me.TabPage2.Controls.Add(Me.caApply)
        Me.TabPage2.Controls.Add(Me.ca3)
        Me.TabPage2.Controls.Add(Me.ca9)
        Me.TabPage2.Controls.Add(Me.ca1)
        Me.TabPage2.Controls.Add(Me.ca7)
        Me.TabPage2.Controls.Add(Me.ca2)
        Me.TabPage2.Controls.Add(Me.ca8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(525, 395)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Advanced"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ca4
        '
        Me.ca4.AutoSize = True
        Me.ca4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ca4.Location = New System.Drawing.Point(16, 118)
        Me.ca4.Name = "ca4"
        Me.ca4.Size = New System.Drawing.Size(150, 19)
        Me.ca4.TabIndex = 20
        Me.ca4.Text = "Turn off Picture Display"
        Me.ca4.UseVisualStyleBackColor = True
        '
        'caReset
        '
        Me.caReset.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.caReset.Location = New System.Drawing.Point(442, 365)
        Me.caReset.Name = "caReset"
        Me.caReset.Size = New System.Drawing.Size(75, 23)
        Me.caReset.TabIndex = 19
        Me.caReset.Text = "Reset"
        Me.caReset.UseVisualStyleBackColor = True
        '
        'caApply
        '
        Me.caApply.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.caApply.Location = New System.Drawing.Point(349, 366)
        Me.caApply.Name = "caApply"
        Me.caApply.Size = New System.Drawing.Size(75, 23)
        Me.caApply.TabIndex = 18
        Me.caApply.Text = "Apply"
        Me.caApply.UseVisualStyleBackColor = True
        '
        'ca3
        '
        Me.ca3.AutoSize = True
        Me.ca3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ca3.Location = New System.Drawing.Point(16, 83)
        Me.ca3.Name = "ca3"
        Me.ca3.Size = New System.Drawing.Size(348, 19)
        Me.ca3.TabIndex = 17
        Me.ca3.Text = "Empty Temporary Internet files folder when browser is closed"
        Me.ca3.UseVisualStyleBackColor = True
        '
        'ca9
        '
        Me.ca9.AutoSize = True
        Me.ca9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ca9.Location = New System.Drawing.Point(16, 223)
        Me.ca9.Name = "ca9"
        Me.ca9.Size = New System.Drawing.Size(173, 19)
        Me.ca9.TabIndex = 16
        Me.ca9.Text = "Turn off Encryption support"
        Me.ca9.UseVisualStyleBackColor = True
        '
        'ca1
        '
        Me.ca1.AutoSize = True
        Me.ca1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ca1.Location = New System.Drawing.Point(16, 13)
        Me.ca1.Name = "ca1"
        Me.ca1.Size = New System.Drawing.Size(286, 19)
        Me.ca1.TabIndex = 12
        Me.ca1.Text = "Automatically check for Internet Explorer updates"
        Me.ca1.UseVisualStyleBackColor = True
        '
        'ca7
        '
        Me.ca7.AutoSize = True
        Me.ca7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ca7.Location = New System.Drawing.Point(16, 153)
        Me.ca7.Name = "ca7"
        Me.ca7.Size = New System.Drawing.Size(195, 19)
        Me.ca7.TabIndex = 11
        Me.ca7.Text = "Turn on Caret browsing support"
        Me.ca7.UseVisualStyleBackColor = True
        '
        'ca2
        '
        Me.ca2.AutoSize = True
        Me.ca2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ca2.Location = New System.Drawing.Point(16, 48)
        Me.ca2.Name = "ca2"
        Me.ca2.Size = New System.Drawing.Size(273, 19)
        Me.ca2.TabIndex = 10
        Me.ca2.Text = "Do not allow resetting  Internet Explorer setting"
        Me.ca2.UseVisualStyleBackColor = True
        '
        'ca8
        '
        Me.ca8.AutoSize = True
        Me.ca8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ca8.Location = New System.Drawing.Point(16, 188)
        Me.ca8.Name = "ca8"
        Me.ca8.Size = New System.Drawing.Size(127, 19)
        Me.ca8.TabIndex = 9
        Me.ca8.Text = "Turn off Clear Type"
        Me.ca8.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.rsReset)
        Me.TabPage3.Controls.Add(Me.rsApply)
        Me.TabPage3.Controls.Add(Me.rs6)
        Me.TabPage3.Controls.Add(Me.rs9)
        Me.TabPage3.Controls.Add(Me.rs8)
        Me.TabPage3.Controls.Add(Me.rs7)
        Me.TabPage3.Controls.Add(Me.rs10)
        Me.TabPage3.Controls.Add(Me.rs5)
        Me.TabPage3.Controls.Add(Me.rs4)
        Me.TabPage3.Controls.Add(Me.rs3)
        Me.TabPage3.Controls.Add(Me.rs2)
        Me.TabPage3.Controls.Add(Me.rs1)
        Me.TabPage3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(525, 395)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'rsReset
        '
        Me.rsReset.Location = New System.Drawing.Point(442, 365)
        Me.rsReset.Name = "rsReset"
        Me.rsReset.Size = New System.Drawing.Size(75, 23)
        Me.rsReset.TabIndex = 143
        Me.rsReset.Text = "Reset"
        Me.rsReset.UseVisualStyleBackColor = True
        '
        'rsApply
        '
        Me.rsApply.Location = New System.Drawing.Point(349, 366)
        Me.rsApply.Name = "rsApply"
        Me.rsApply.Size = New System.Drawing.Size(75, 23)
        Me.rsApply.TabIndex = 142
        Me.rsApply.Text = "Apply"
        Me.rsApply.UseVisualStyleBackColor = True
        '
        'rs6
        '
        Me.rs6.AutoSize = True
        Me.rs6.Location = New System.Drawing.Point(16, 185)
        Me.rs6.Name = "rs6"
        Me.rs6.Size = New System.Drawing.Size(194, 19)
        Me.rs6.TabIndex = 136
        Me.rs6.Text = "Restrict changing Color settings"
        Me.rs6.UseVisualStyleBackColor = True
        '
        'rs9
        '
        Me.rs9.AutoSize = True
        Me.rs9.Location = New System.Drawing.Point(16, 287)
        Me.rs9.Name = "rs9"
        Me.rs9.Size = New System.Drawing.Size(217, 19)
        Me.rs9.TabIndex = 139
        Me.rs9.Text = "Restrict chnaging Language settings"
        Me.rs9.UseVisualStyleBackColor = True
        '
        'rs8
        '
        Me.rs8.AutoSize = True
        Me.rs8.Location = New System.Drawing.Point(16, 253)
        Me.rs8.Name = "rs8"
        Me.rs8.Size = New System.Drawing.Size(189, 19)
        Me.rs8.TabIndex = 138
        Me.rs8.Text = "Restrict changing Font settings"
        Me.rs8.UseVisualStyleBackColor = True
        '
        'rs7
        '
        Me.rs7.AutoSize = True
        Me.rs7.Location = New System.Drawing.Point(16, 219)
        Me.rs7.Name = "rs7"
        Me.rs7.Size = New System.Drawing.Size(232, 19)
        Me.rs7.TabIndex = 137
        Me.rs7.Text = "Restrict changing Connections settings"
        Me.rs7.UseVisualStyleBackColor = True
        '
        'rs10
        '
        Me.rs10.AutoSize = True
        Me.rs10.Location = New System.Drawing.Point(16, 321)
        Me.rs10.Name = "rs10"
        Me.rs10.Size = New System.Drawing.Size(204, 19)
        Me.rs10.TabIndex = 140
        Me.rs10.Text = "Restrict chnaging Ratings settings"
        Me.rs10.UseVisualStyleBackColor = True
        '
        'rs5
        '
        Me.rs5.AutoSize = True
        Me.rs5.Location = New System.Drawing.Point(16, 151)
        Me.rs5.Name = "rs5"
        Me.rs5.Size = New System.Drawing.Size(224, 19)
        Me.rs5.TabIndex = 135
        Me.rs5.Text = "Restrict changing Certificates settings"
        Me.rs5.UseVisualStyleBackColor = True
        '
        'rs4
        '
        Me.rs4.AutoSize = True
        Me.rs4.Location = New System.Drawing.Point(16, 117)
        Me.rs4.Name = "rs4"
        Me.rs4.Size = New System.Drawing.Size(280, 19)
        Me.rs4.TabIndex = 134
        Me.rs4.Text = "Restrict changing Calender and Contact settings"
        Me.rs4.UseVisualStyleBackColor = True
        '
        'rs3
        '
        Me.rs3.AutoSize = True
        Me.rs3.Location = New System.Drawing.Point(16, 83)
        Me.rs3.Name = "rs3"
        Me.rs3.Size = New System.Drawing.Size(293, 19)
        Me.rs3.TabIndex = 133
        Me.rs3.Text = "Restrict changing Temporary Internet Files settings"
        Me.rs3.UseVisualStyleBackColor = True
        '
        'rs2
        '
        Me.rs2.AutoSize = True
        Me.rs2.Location = New System.Drawing.Point(16, 49)
        Me.rs2.Name = "rs2"
        Me.rs2.Size = New System.Drawing.Size(303, 19)
        Me.rs2.TabIndex = 132
        Me.rs2.Text = "Restrict changing Automatic Configurations settings"
        Me.rs2.UseVisualStyleBackColor = True
        '
        'rs1
        '
        Me.rs1.AutoSize = True
        Me.rs1.Location = New System.Drawing.Point(16, 15)
        Me.rs1.Name = "rs1"
        Me.rs1.Size = New System.Drawing.Size(233, 19)
        Me.rs1.TabIndex = 141
        Me.rs1.Text = "Restrict changing Accessebility settings"
        Me.rs1.UseVisualStyleBackColor = True
        '
        'Control
        '
        Me.Control.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Control.AutoSize = True
        Me.Control.BackColor = System.Drawing.Color.Transparent
        Me.Control.DisabledLinkColor = System.Drawing.Color.Black
        Me.Control.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Control.ForeColor = System.Drawing.Color.White
        Me.Control.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Control.LinkColor = System.Drawing.Color.White
        Me.Control.Location = New System.Drawing.Point(12, 86)
        Me.Control.Name = "Control"
        Me.Control.Size = New System.Drawing.Size(86, 17)
        Me.Control.TabIndex = 10
        Me.Control.TabStop = True
        Me.Control.Text = "Control Panel"
        '
        'Respanel
        '
        Me.Respanel.BackColor = System.Drawing.SystemColors.Window
        Me.Respanel.Controls.Add(Me.TabControl2)
        Me.Respanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Respanel.Location = New System.Drawing.Point(169, 0)
        Me.Respanel.Name = "Respanel"
        Me.Respanel.Size = New System.Drawing.Size(555, 445)
        Me.Respanel.TabIndex = 11
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(12, 14)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(533, 420)
        Me.TabControl2.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.rReset)
        Me.TabPage4.Controls.Add(Me.rApply)
        Me.TabPage4.Controls.Add(Me.r9)
        Me.TabPage4.Controls.Add(Me.r7)
        Me.TabPage4.Controls.Add(Me.r6)
        Me.TabPage4.Controls.Add(Me.r10)
        Me.TabPage4.Controls.Add(Me.r5)
        Me.TabPage4.Controls.Add(Me.r4)
        Me.TabPage4.Controls.Add(Me.r3)
        Me.TabPage4.Controls.Add(Me.r2)
        Me.TabPage4.Controls.Add(Me.r1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(525, 392)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Basic"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'rReset
        '
        Me.rReset.Location = New System.Drawing.Point(442, 361)
        Me.rReset.Name = "rReset"
        Me.rReset.Size = New System.Drawing.Size(75, 23)
        Me.rReset.TabIndex = 35
        Me.rReset.Text = "Reset"
        Me.rReset.UseVisualStyleBackColor = True
        '
        'rApply
        '
        Me.rApply.Location = New System.Drawing.Point(349, 362)
        Me.rApply.Name = "rApply"
        Me.rApply.Size = New System.Drawing.Size(75, 23)
        Me.rApply.TabIndex = 34
        Me.rApply.Text = "Apply"
        Me.rApply.UseVisualStyleBackColor = True
        '
        'r9
        '
        Me.r9.AutoSize = True
        Me.r9.Location = New System.Drawing.Point(16, 221)
        Me.r9.Name = "r9"
        Me.r9.Size = New System.Drawing.Size(294, 19)
        Me.r9.TabIndex = 32
        Me.r9.Text = "Turn off Auto Complete feature for Web Addresses"
        Me.r9.UseVisualStyleBackColor = True
        '
        'r7
        '
        Me.r7.AutoSize = True
        Me.r7.Location = New System.Drawing.Point(16, 17)
        Me.r7.Name = "r7"
        Me.r7.Size = New System.Drawing.Size(200, 19)
        Me.r7.TabIndex = 30
        Me.r7.Text = "Disable Auto Complete for forms"
        Me.r7.UseVisualStyleBackColor = True
        '
        'r6
        '
        Me.r6.AutoSize = True
        Me.r6.Location = New System.Drawing.Point(16, 85)
        Me.r6.Name = "r6"
        Me.r6.Size = New System.Drawing.Size(212, 19)
        Me.r6.TabIndex = 29
        Me.r6.Text = "Disable Internet Connection Wizard"
        Me.r6.UseVisualStyleBackColor = True
        '
        'r10
        '
        Me.r10.AutoSize = True
        Me.r10.Location = New System.Drawing.Point(16, 289)
        Me.r10.Name = "r10"
        Me.r10.Size = New System.Drawing.Size(164, 19)
        Me.r10.TabIndex = 33
        Me.r10.Text = "Turn off Tabbed Browsing"
        Me.r10.UseVisualStyleBackColor = True
        '
        'r5
        '
        Me.r5.AutoSize = True
        Me.r5.Location = New System.Drawing.Point(16, 153)
        Me.r5.Name = "r5"
        Me.r5.Size = New System.Drawing.Size(262, 19)
        Me.r5.TabIndex = 28
        Me.r5.Text = "Restrict changing the default search provider"
        Me.r5.UseVisualStyleBackColor = True
        '
        'r4
        '
        Me.r4.AutoSize = True
        Me.r4.Location = New System.Drawing.Point(16, 255)
        Me.r4.Name = "r4"
        Me.r4.Size = New System.Drawing.Size(230, 19)
        Me.r4.TabIndex = 27
        Me.r4.Text = "Turn off Reopen Last browsing Session"
        Me.r4.UseVisualStyleBackColor = True
        '
        'r3
        '
        Me.r3.AutoSize = True
        Me.r3.Location = New System.Drawing.Point(16, 119)
        Me.r3.Name = "r3"
        Me.r3.Size = New System.Drawing.Size(248, 19)
        Me.r3.TabIndex = 26
        Me.r3.Text = "Restrict changing Advanced Page Settings"
        Me.r3.UseVisualStyleBackColor = True
        '
        'r2
        '
        Me.r2.AutoSize = True
        Me.r2.Location = New System.Drawing.Point(16, 51)
        Me.r2.Name = "r2"
        Me.r2.Size = New System.Drawing.Size(262, 19)
        Me.r2.TabIndex = 25
        Me.r2.Text = "Disable external branding of Internet Explorer"
        Me.r2.UseVisualStyleBackColor = True
        '
        'r1
        '
        Me.r1.AutoSize = True
        Me.r1.Location = New System.Drawing.Point(16, 187)
        Me.r1.Name = "r1"
        Me.r1.Size = New System.Drawing.Size(286, 19)
        Me.r1.TabIndex = 24
        Me.r1.Text = "Restrict users from Enabling or Disabling Addons "
        Me.r1.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.bmReset)
        Me.TabPage5.Controls.Add(Me.bmApply)
        Me.TabPage5.Controls.Add(Me.bm5)
        Me.TabPage5.Controls.Add(Me.bm8)
        Me.TabPage5.Controls.Add(Me.bm7)
        Me.TabPage5.Controls.Add(Me.bm6)
        Me.TabPage5.Controls.Add(Me.bm4)
        Me.TabPage5.Controls.Add(Me.bm3)
        Me.TabPage5.Controls.Add(Me.bm2)
        Me.TabPage5.Controls.Add(Me.bm1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(525, 392)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "IE Menu"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'bmReset
        '
        Me.bmReset.Location = New System.Drawing.Point(437, 353)
        Me.bmReset.Name = "bmReset"
        Me.bmReset.Size = New System.Drawing.Size(75, 23)
        Me.bmReset.TabIndex = 20
        Me.bmReset.Text = "Reset"
        Me.bmReset.UseVisualStyleBackColor = True
        '
        'bmApply
        '
        Me.bmApply.Location = New System.Drawing.Point(344, 354)
        Me.bmApply.Name = "bmApply"
        Me.bmApply.Size = New System.Drawing.Size(75, 23)
        Me.bmApply.TabIndex = 19
        Me.bmApply.Text = "Apply"
        Me.bmApply.UseVisualStyleBackColor = True
        '
        'bm5
        '
        Me.bm5.AutoSize = True
        Me.bm5.Location = New System.Drawing.Point(13, 152)
        Me.bm5.Name = "bm5"
        Me.bm5.Size = New System.Drawing.Size(203, 19)
        Me.bm5.TabIndex = 15
        Me.bm5.Text = "Disable View Source Menu option"
        Me.bm5.UseVisualStyleBackColor = True
        '
        'bm8
        '
        Me.bm8.AutoSize = True
        Me.bm8.Location = New System.Drawing.Point(13, 254)
        Me.bm8.Name = "bm8"
        Me.bm8.Size = New System.Drawing.Size(135, 19)
        Me.bm8.TabIndex = 18
        Me.bm8.Text = "Hide Favorites Menu"
        Me.bm8.UseVisualStyleBackColor = True
        '
        'bm7
        '
        Me.bm7.AutoSize = True
        Me.bm7.Location = New System.Drawing.Point(13, 220)
        Me.bm7.Name = "bm7"
        Me.bm7.Size = New System.Drawing.Size(198, 19)
        Me.bm7.TabIndex = 17
        Me.bm7.Text = "Disable Full Screen Menu Option"
        Me.bm7.UseVisualStyleBackColor = True
        '
        'bm6
        '
        Me.bm6.AutoSize = True
        Me.bm6.Location = New System.Drawing.Point(13, 186)
        Me.bm6.Name = "bm6"
        Me.bm6.Size = New System.Drawing.Size(178, 19)
        Me.bm6.TabIndex = 16
        Me.bm6.Text = "Turn Off Print Menu Options"
        Me.bm6.UseVisualStyleBackColor = True
        '
        'bm4
        '
        Me.bm4.AutoSize = True
        Me.bm4.Location = New System.Drawing.Point(13, 118)
        Me.bm4.Name = "bm4"
        Me.bm4.Size = New System.Drawing.Size(330, 19)
        Me.bm4.TabIndex = 14
        Me.bm4.Text = "Disable Open in New Window and New Tab Menu Option"
        Me.bm4.UseVisualStyleBackColor = True
        '
        'bm3
        '
        Me.bm3.AutoSize = True
        Me.bm3.Location = New System.Drawing.Point(13, 84)
        Me.bm3.Name = "bm3"
        Me.bm3.Size = New System.Drawing.Size(231, 19)
        Me.bm3.TabIndex = 13
        Me.bm3.Text = "Disable Internet Explorer Context menu"
        Me.bm3.UseVisualStyleBackColor = True
        '
        'bm2
        '
        Me.bm2.AutoSize = True
        Me.bm2.Location = New System.Drawing.Point(13, 50)
        Me.bm2.Name = "bm2"
        Me.bm2.Size = New System.Drawing.Size(206, 19)
        Me.bm2.TabIndex = 12
        Me.bm2.Text = "Disable Save As.. File Menu option"
        Me.bm2.UseVisualStyleBackColor = True
        '
        'bm1
        '
        Me.bm1.AutoSize = True
        Me.bm1.Location = New System.Drawing.Point(13, 16)
        Me.bm1.Name = "bm1"
        Me.bm1.Size = New System.Drawing.Size(247, 19)
        Me.bm1.TabIndex = 11
        Me.bm1.Text = "Disable the Tools / Internet Options Menu"
        Me.bm1.UseVisualStyleBackColor = True
        '
        'Restrictions
        '
        Me.Restrictions.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Restrictions.AutoSize = True
        Me.Restrictions.BackColor = System.Drawing.Color.Transparent
        Me.Restrictions.DisabledLinkColor = System.Drawing.Color.Black
        Me.Restrictions.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Restrictions.ForeColor = System.Drawing.Color.White
        Me.Restrictions.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Restrictions.LinkColor = System.Drawing.Color.White
        Me.Restrictions.Location = New System.Drawing.Point(12, 122)
        Me.Restrictions.Name = "Restrictions"
        Me.Restrictions.Size = New System.Drawing.Size(75, 17)
        Me.Restrictions.TabIndex = 12
        Me.Restrictions.TabStop = True
        Me.Restrictions.Text = "Restrictions"
        '
        'settingspanel
        '
        Me.settingspanel.BackColor = System.Drawing.SystemColors.Window
        Me.settingspanel.Controls.Add(Me.GroupBox3)
        Me.settingspanel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.settingspanel.Location = New System.Drawing.Point(169, 0)
        Me.settingspanel.Name = "settingspanel"
        Me.settingspanel.Size = New System.Drawing.Size(555, 445)
        Me.settingspanel.TabIndex = 13
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.set6)
        Me.GroupBox3.Controls.Add(Me.set5)
        Me.GroupBox3.Controls.Add(Me.set4)
        Me.GroupBox3.Controls.Add(Me.set3)
        Me.GroupBox3.Controls.Add(Me.set2)
        Me.GroupBox3.Controls.Add(Me.set1)
        Me.GroupBox3.Controls.Add(Me.sReset)
        Me.GroupBox3.Controls.Add(Me.sApply)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(533, 421)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Settings"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Browse)
        Me.GroupBox7.Controls.Add(Me.DownDir)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Title)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Location = New System.Drawing.Point(14, 242)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(502, 129)
        Me.GroupBox7.TabIndex = 33
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Miscellaneous Settings"
        '
        'Browse
        '
        Me.Browse.Location = New System.Drawing.Point(392, 80)
        Me.Browse.Name = "Browse"
        Me.Browse.Size = New System.Drawing.Size(30, 23)
        Me.Browse.TabIndex = 7
        Me.Browse.Text = "..."
        Me.Browse.UseVisualStyleBackColor = True
        '
        'DownDir
        '
        Me.DownDir.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DownDir.Location = New System.Drawing.Point(198, 80)
        Me.DownDir.Name = "DownDir"
        Me.DownDir.Size = New System.Drawing.Size(185, 23)
        Me.DownDir.TabIndex = 6
        Me.DownDir.Text = "Default (not set yet)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(162, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Change Download Directory: "
        '
        'Title
        '
        Me.Title.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(198, 33)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(185, 23)
        Me.Title.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(169, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Change Internet Explorer Title: "
        '
        'set6
        '
        Me.set6.AutoSize = True
        Me.set6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set6.Location = New System.Drawing.Point(14, 193)
        Me.set6.Name = "set6"
        Me.set6.Size = New System.Drawing.Size(162, 19)
        Me.set6.TabIndex = 32
        Me.set6.Text = "Turn off InPrivate filtering"
        Me.set6.UseVisualStyleBackColor = True
        '
        'set5
        '
        Me.set5.AutoSize = True
        Me.set5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set5.Location = New System.Drawing.Point(14, 160)
        Me.set5.Name = "set5"
        Me.set5.Size = New System.Drawing.Size(170, 19)
        Me.set5.TabIndex = 31
        Me.set5.Text = "Turn off InPrivate Browsing"
        Me.set5.UseVisualStyleBackColor = True
        '
        'set4
        '
        Me.set4.AutoSize = True
        Me.set4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.set4.Location = New System.Drawing.Point(14, 28)
        Me.set4.Name = "set4"
        Me.set4.Size = New System.Drawing.Size(350, 19)
        Me.set4.TabIndex = 29
        Me.set4.Text = "Disable toolbars and extension when InPrivate Browsing starts"
        Me.set4.UseVisualStyleBackColor = True
        '
        'set3
        '
        Me.set3.AutoSize = True
        Me.set3.Location = New System.Drawing.Point(14, 94)
        Me.set3.Name = "set3"
        Me.set3.Size = New System.Drawing.Size(137, 19)
        Me.set3.TabIndex = 26
        Me.set3.Text = "Turn off Accelarators"
        Me.set3.UseVisualStyleBackColor = True
        '
        'set2
        '
        Me.set2.AutoSize = True
        Me.set2.Location = New System.Drawing.Point(14, 61)
        Me.set2.Name = "set2"
        Me.set2.Size = New System.Drawing.Size(334, 19)
        Me.set2.TabIndex = 25
        Me.set2.Text = "Remove the Address bar completely from Internet Explorer"
        Me.set2.UseVisualStyleBackColor = True
        '
        'set1
        '
        Me.set1.AutoSize = True
        Me.set1.Location = New System.Drawing.Point(14, 127)
        Me.set1.Name = "set1"
        Me.set1.Size = New System.Drawing.Size(211, 19)
        Me.set1.TabIndex = 24
        Me.set1.Text = "Turn off Compatibility View button"
        Me.set1.UseVisualStyleBackColor = True
        '
        'sReset
        '
        Me.sReset.Location = New System.Drawing.Point(446, 387)
        Me.sReset.Name = "sReset"
        Me.sReset.Size = New System.Drawing.Size(75, 23)
        Me.sReset.TabIndex = 23
        Me.sReset.Text = "Reset"
        Me.sReset.UseVisualStyleBackColor = True
        '
        'sApply
        '
        Me.sApply.Location = New System.Drawing.Point(353, 388)
        Me.sApply.Name = "sApply"
        Me.sApply.Size = New System.Drawing.Size(75, 23)
        Me.sApply.TabIndex = 22
        Me.sApply.Text = "Apply"
        Me.sApply.UseVisualStyleBackColor = True
        '
        'Settings
        '
        Me.Settings.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Settings.AutoSize = True
        Me.Settings.BackColor = System.Drawing.Color.Transparent
        Me.Settings.DisabledLinkColor = System.Drawing.Color.Black
        Me.Settings.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Settings.ForeColor = System.Drawing.Color.White
        Me.Settings.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Settings.LinkColor = System.Drawing.Color.White
        Me.Settings.Location = New System.Drawing.Point(12, 158)
        Me.Settings.Name = "Settings"
        Me.Settings.Size = New System.Drawing.Size(54, 17)
        Me.Settings.TabIndex = 14
        Me.Settings.TabStop = True
        Me.Settings.Text = "Settings"
        '
        'Welcome
        '
        Me.Welcome.ActiveLinkColor = System.Drawing.SystemColors.ActiveCaption
        Me.Welcome.AutoSize = True
        Me.Welcome.BackColor = System.Drawing.Color.Transparent
        Me.Welcome.DisabledLinkColor = System.Drawing.Color.Black
        Me.Welcome.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Welcome.ForeColor = System.Drawing.Color.White
        Me.Welcome.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.Welcome.LinkColor = System.Drawing.Color.White
        Me.Welcome.Location = New System.Drawing.Point(12, 14)
        Me.Welcome.Name = "Welcome"
        Me.Welcome.Size = New System.Drawing.Size(62, 17)
        Me.Welcome.TabIndex = 15
        Me.Welcome.TabStop = True
        Me.Welcome.Text = "Welcome"
        '
        'welcomepanel
        '
        Me.welcomepanel.BackColor = System.Drawing.SystemColors.Window
        Me.welcomepanel.Controls.Add(Me.Label3)
        Me.welcomepanel.Controls.Add(Me.GroupBox5)
        Me.welcomepanel.Controls.Add(Me.RichTextBox2)
        Me.welcomepanel.Controls.Add(Me.Button1)
        Me.welcomepanel.Controls.Add(Me.RichTextBox1)
        Me.welcomepanel.Location = New System.Drawing.Point(169, 0)
        Me.welcomepanel.Name = "welcomepanel"
        Me.welcomepanel.Size = New System.Drawing.Size(555, 445)
        Me.welcomepanel.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 30)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Tweak IE"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ietips)
        Me.GroupBox5.Controls.Add(Me.beinpc)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(12, 363)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(527, 67)
        Me.GroupBox5.TabIndex = 15
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Tweak IE"
        '
        'ietips
        '
        Me.ietips.AutoSize = True
        Me.ietips.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ietips.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.ietips.Location = New System.Drawing.Point(408, 30)
        Me.ietips.Name = "ietips"
        Me.ietips.Size = New System.Drawing.Size(108, 17)
        Me.ietips.TabIndex = 2
        Me.ietips.TabStop = True
        Me.ietips.Text = "SamplePublisher"
        '
        'beinpc
        '
        Me.beinpc.AutoSize = True
        Me.beinpc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.beinpc.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.beinpc.Location = New System.Drawing.Point(73, 30)
        Me.beinpc.Name = "beinpc"
        Me.beinpc.Size = New System.Drawing.Size(104, 17)
        Me.beinpc.TabIndex = 1
        Me.beinpc.TabStop = True
        Me.beinpc.Text = "Jordan Sample"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(337, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(71, 17)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Publisher :"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(17, 30)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 17)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Author :"
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(12, 203)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(527, 147)
        Me.RichTextBox2.TabIndex = 2
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(189, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(156, 31)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Restore Defaults"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(10, 49)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(529, 84)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'LinkLabel47
        '
        Me.LinkLabel47.AutoSize = True
        Me.LinkLabel47.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel47.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel47.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel47.LinkColor = System.Drawing.Color.White
        Me.LinkLabel47.Location = New System.Drawing.Point(16, 398)
        Me.LinkLabel47.Name = "LinkLabel47"
        Me.LinkLabel47.Size = New System.Drawing.Size(116, 17)
        Me.LinkLabel47.TabIndex = 22
        Me.LinkLabel47.TabStop = True
        Me.LinkLabel47.Text = "Sample Publisher"
        '
        'PictureBox35
        '
        Me.PictureBox35.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(35, 310)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(97, 86)
        Me.PictureBox35.TabIndex = 21
        Me.PictureBox35.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(726, 445)
        Me.Controls.Add(Me.LinkLabel47)
        Me.Controls.Add(Me.PictureBox35)
        Me.Controls.Add(Me.Welcome)
        Me.Controls.Add(Me.Settings)
        Me.Controls.Add(Me.Restrictions)
        Me.Controls.Add(Me.Control)
        Me.Controls.Add(Me.Toolbar)
        Me.Controls.Add(Me.welcomepanel)
        Me.Controls.Add(Me.settingspanel)
        Me.Controls.Add(Me.Respanel)
        Me.Controls.Add(Me.ToolPanel)
        Me.Controls.Add(Me.ControlPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Tweak IE v 1.0"
        Me.ToolPanel.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ControlPanel.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Respanel.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.settingspanel.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.welcomepanel.ResumeLayout(False)
        Me.welcomepanel.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
