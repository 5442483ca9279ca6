Partial Class PelneVel
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent() Handles Me.FormClosing
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PelneVel))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lb_status = New System.Windows.Forms.ToolStripMenuItem
        Me.la_version = New System.Windows.Forms.ToolStripMenuItem
        Me.mn_logo = New System.Windows.Forms.ToolStripMenuItem
        Me.mn_site = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.bt_backup = New System.Windows.Forms.Button
        Me.bt_restore = New System.Windows.Forms.Button
        Me.lb_backup = New System.Windows.Forms.Label
        Me.bt_deselect = New System.Windows.Forms.Button
        Me.bt_selectall = New System.Windows.Forms.Button
        Me.ls_lib_nocheck = New System.Windows.Forms.ListBox
        Me.bt_browse = New System.Windows.Forms.Button
        Me.bt_delete = New System.Windows.Forms.Button
        Me.ls_logic = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lb_logic = New System.Windows.Forms.Label
        Me.bt_nav_l = New System.Windows.Forms.Button
        Me.tb_logic = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ckb_fullscreen = New System.Windows.Forms.CheckBox
        Me.ckb_clawin7 = New System.Windows.Forms.CheckBox
        Me.ckb_cwm = New System.Windows.Forms.CheckBox
        Me.ckb_bypass = New System.Windows.Forms.CheckBox
        Me.ckb_perms = New System.Windows.Forms.CheckBox
        Me.ckb_emmc = New System.Windows.Forms.CheckBox
        Me.bt_filecreate = New System.Windows.Forms.Button
        Me.ckb_scp = New System.Windows.Forms.CheckBox
        Me.ckb_devmount = New System.Windows.Forms.CheckBox
        Me.gb_codes = New System.Windows.Forms.GroupBox
        Me.cb_pulled = New System.Windows.Forms.CheckBox
        Me.ckb_terminate = New System.Windows.Forms.CheckBox
        Me.ckb_abort = New System.Windows.Forms.CheckBox
        Me.ls_smali = New System.Windows.Forms.ListBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Page_1 = New System.Windows.Forms.TabPage
        Me.Page_2 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.ckb_adv = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox2b = New System.Windows.Forms.GroupBox
        Me.r_encrypt = New System.Windows.Forms.RadioButton
        Me.r_store = New System.Windows.Forms.RadioButton
        Me.lb_gen = New System.Windows.Forms.Label
        Me.lb_cores = New System.Windows.Forms.Label
        Me.num_threads = New System.Windows.Forms.NumericUpDown
        Me.ckb_compress = New System.Windows.Forms.CheckBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ls_adb = New System.Windows.Forms.Label
        Me.lb_dev = New System.Windows.Forms.Label
        Me.lb_managed = New System.Windows.Forms.Label
        Me.lb_help = New System.Windows.Forms.Label
        Me.lb_support = New System.Windows.Forms.Label
        Me.lb_trans = New System.Windows.Forms.Label
        Me.lb_donate = New System.Windows.Forms.Label
        Me.lb_created = New System.Windows.Forms.Label
        Me.lb_title = New System.Windows.Forms.Label
        Me.lb_tsrteam = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.ckb_autosynname = New System.Windows.Forms.CheckBox
        Me.ckb_autoserip = New System.Windows.Forms.CheckBox
        Me.cb_paths = New System.Windows.Forms.CheckBox
        Me.ckb_scpmode = New System.Windows.Forms.CheckBox
        Me.ls_read = New System.Windows.Forms.ListBox
        Me.ckb_daemon = New System.Windows.Forms.CheckBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.timer_read = New System.Windows.Forms.Timer(Me.components)
        Me.timer_state = New System.Windows.Forms.Timer(Me.components)
        Me.timer_write = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyPathToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb_codes.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Page_1.SuspendLayout()
        Me.Page_2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2b.SuspendLayout()
        CType(Me.num_threads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.AToolStripMenuItem, Me.BToolStripMenuItem, Me.lb_status, Me.la_version})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(712, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripMenuItem1, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.NewToolStripMenuItem.Text = "New..."
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.OpenToolStripMenuItem.Text = "Open..."
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(143, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveToolStripMenuItem.Text = "Save..."
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save As..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(143, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.AToolStripMenuItem.BackColor = System.Drawing.Color.PaleGreen
        Me.AToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(175, 20)
        Me.AToolStripMenuItem.Text = "SELLAVEX devs"
        Me.AToolStripMenuItem.Visible = False
        '
        'BToolStripMenuItem
        '
        Me.BToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BToolStripMenuItem.Name = "BToolStripMenuItem"
        Me.BToolStripMenuItem.Size = New System.Drawing.Size(159, 20)
        Me.BToolStripMenuItem.Text = "Backup/Restore Ringtones"
        '
        'lb_status
        '
        Me.lb_status.Image = Global.PelneVel.My.Resources.Resources.r_alert
        Me.lb_status.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.lb_status.Name = "lb_status"
        Me.lb_status.Size = New System.Drawing.Size(108, 20)
        Me.lb_status.Text = "STATUS: READY"
        '
        'la_version
        '
        Me.la_version.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_logo, Me.mn_site})
        Me.la_version.Image = Global.PelneVel.My.Resources.Resources.r_logo
        Me.la_version.Name = "la_version"
        Me.la_version.Size = New System.Drawing.Size(60, 20)
        Me.la_version.Text = "v1.2.4.9"
        '
        'mn_logo
        '
        Me.mn_logo.Name = "mn_logo"
        Me.mn_logo.Size = New System.Drawing.Size(116, 22)
        Me.mn_logo.Text = "SELLAVEX Team Site"
        '
        'mn_site
        '
        Me.mn_site.Name = "mn_site"
        Me.mn_site.Size = New System.Drawing.Size(116, 22)
        Me.mn_site.Text = ""
        '
        'OpenFileDialog
        '
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.bt_backup)
        Me.GroupBox4.Controls.Add(Me.bt_restore)
        Me.GroupBox4.Controls.Add(Me.lb_backup)
        Me.GroupBox4.Controls.Add(Me.bt_deselect)
        Me.GroupBox4.Controls.Add(Me.bt_selectall)
        Me.GroupBox4.Controls.Add(Me.ls_lib_nocheck)
        Me.GroupBox4.Controls.Add(Me.bt_browse)
        Me.GroupBox4.Controls.Add(Me.bt_delete)
        Me.GroupBox4.Controls.Add(Me.ls_logic)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(668, 362)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Library (available ringtones)"
        '
        'bt_backup
        '
        Me.bt_backup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bt_backup.Location = New System.Drawing.Point(6, 162)
        Me.bt_backup.Name = "bt_backup"
        Me.bt_backup.Size = New System.Drawing.Size(194, 23)
        Me.bt_backup.TabIndex = 25
        Me.bt_backup.Text = "Back Up Selections"
        Me.bt_backup.UseVisualStyleBackColor = True
        '
        'bt_restore
        '
        Me.bt_restore.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bt_restore.Location = New System.Drawing.Point(6, 331)
        Me.bt_restore.Name = "bt_restore"
        Me.bt_restore.Size = New System.Drawing.Size(194, 23)
        Me.bt_restore.TabIndex = 24
        Me.bt_restore.Text = "Restore Selections"
        Me.bt_restore.UseVisualStyleBackColor = True
        '
        'lb_backup
        '
        Me.lb_backup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_backup.AutoSize = True
        Me.lb_backup.Location = New System.Drawing.Point(6, 198)
        Me.lb_backup.Name = "lb_backup"
        Me.lb_backup.Size = New System.Drawing.Size(104, 13)
        Me.lb_backup.TabIndex = 23
        Me.lb_backup.Text = "Backup Queue items:"
        '
        'bt_deselect
        '
        Me.bt_deselect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_deselect.Enabled = False
        Me.bt_deselect.Location = New System.Drawing.Point(506, 331)
        Me.bt_deselect.Name = "bt_deselect"
        Me.bt_deselect.Size = New System.Drawing.Size(75, 23)
        Me.bt_deselect.TabIndex = 22
        Me.bt_deselect.Text = "Deselect All"
        Me.bt_deselect.UseVisualStyleBackColor = True
        '
        'bt_selectall
        '
        Me.bt_selectall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_selectall.Location = New System.Drawing.Point(587, 331)
        Me.bt_selectall.Name = "bt_selectall"
        Me.bt_selectall.Size = New System.Drawing.Size(75, 23)
        Me.bt_selectall.TabIndex = 21
        Me.bt_selectall.Text = "Select All"
        Me.bt_selectall.UseVisualStyleBackColor = True
        '
        'ls_lib_nocheck
        '
        Me.ls_lib_nocheck.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ls_lib_nocheck.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ls_lib_nocheck.FormattingEnabled = True
        Me.ls_lib_nocheck.HorizontalScrollbar = True
        Me.ls_lib_nocheck.IntegralHeight = False
        Me.ls_lib_nocheck.ItemHeight = 14
        Me.ls_lib_nocheck.Location = New System.Drawing.Point(6, 214)
        Me.ls_lib_nocheck.Name = "ls_lib_nocheck"
        Me.ls_lib_nocheck.Size = New System.Drawing.Size(656, 111)
        Me.ls_lib_nocheck.TabIndex = 20
        '
        'bt_browse
        '
        Me.bt_browse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_browse.Enabled = False
        Me.bt_browse.Location = New System.Drawing.Point(506, 162)
        Me.bt_browse.Name = "bt_browse"
        Me.bt_browse.Size = New System.Drawing.Size(75, 23)
        Me.bt_browse.TabIndex = 19
        Me.bt_browse.Text = "Deselect All"
        Me.bt_browse.UseVisualStyleBackColor = True
        '
        'bt_delete
        '
        Me.bt_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_delete.Location = New System.Drawing.Point(587, 162)
        Me.bt_delete.Name = "bt_delete"
        Me.bt_delete.Size = New System.Drawing.Size(75, 23)
        Me.bt_delete.TabIndex = 18
        Me.bt_delete.Text = "Select All"
        Me.bt_delete.UseVisualStyleBackColor = True
        '
        'ls_logic
        '
        Me.ls_logic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ls_logic.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ls_logic.FormattingEnabled = True
        Me.ls_logic.HorizontalScrollbar = True
        Me.ls_logic.IntegralHeight = False
        Me.ls_logic.ItemHeight = 14
        Me.ls_logic.Location = New System.Drawing.Point(6, 24)
        Me.ls_logic.Name = "ls_logic"
        Me.ls_logic.Size = New System.Drawing.Size(656, 132)
        Me.ls_logic.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lb_logic)
        Me.GroupBox2.Controls.Add(Me.bt_nav_l)
        Me.GroupBox2.Controls.Add(Me.tb_logic)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 374)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(668, 75)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Logical Path"
        '
        'lb_logic
        '
        Me.lb_logic.Location = New System.Drawing.Point(6, 45)
        Me.lb_logic.Name = "lb_logic"
        Me.lb_logic.Size = New System.Drawing.Size(575, 23)
        Me.lb_logic.TabIndex = 21
        Me.lb_logic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bt_nav_l
        '
        Me.bt_nav_l.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_nav_l.Location = New System.Drawing.Point(587, 45)
        Me.bt_nav_l.Name = "bt_nav_l"
        Me.bt_nav_l.Size = New System.Drawing.Size(75, 23)
        Me.bt_nav_l.TabIndex = 20
        Me.bt_nav_l.Text = "Navigate"
        Me.bt_nav_l.UseVisualStyleBackColor = True
        '
        'tb_logic
        '
        Me.tb_logic.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_logic.Enabled = False
        Me.tb_logic.Location = New System.Drawing.Point(6, 19)
        Me.tb_logic.Name = "tb_logic"
        Me.tb_logic.Size = New System.Drawing.Size(656, 20)
        Me.tb_logic.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ckb_fullscreen)
        Me.GroupBox1.Controls.Add(Me.ckb_clawin7)
        Me.GroupBox1.Controls.Add(Me.ckb_cwm)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(321, 131)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options"
        '
        'ckb_fullscreen
        '
        Me.ckb_fullscreen.AutoSize = True
        Me.ckb_fullscreen.Location = New System.Drawing.Point(6, 65)
        Me.ckb_fullscreen.Name = "ckb_fullscreen"
        Me.ckb_fullscreen.Size = New System.Drawing.Size(98, 17)
        Me.ckb_fullscreen.TabIndex = 24
        Me.ckb_fullscreen.Text = "Full Screen Mode"
        Me.ckb_fullscreen.UseVisualStyleBackColor = True
        '
        'ckb_clawin7
        '
        Me.ckb_clawin7.AutoSize = True
        Me.ckb_clawin7.Location = New System.Drawing.Point(6, 42)
        Me.ckb_clawin7.Name = "ckb_clawin7"
        Me.ckb_clawin7.Size = New System.Drawing.Size(79, 17)
        Me.ckb_clawin7.TabIndex = 23
        Me.ckb_clawin7.Text = "Under CLA"
        Me.ckb_clawin7.UseVisualStyleBackColor = True
        '
        'ckb_cwm
        '
        Me.ckb_cwm.AutoSize = True
        Me.ckb_cwm.Location = New System.Drawing.Point(6, 19)
        Me.ckb_cwm.Name = "ckb_cwm"
        Me.ckb_cwm.Size = New System.Drawing.Size(237, 17)
        Me.ckb_cwm.TabIndex = 22
        Me.ckb_cwm.Text = "Use Compatible Root Mount for ClockworkMod"
        Me.ckb_cwm.UseVisualStyleBackColor = True
        '
        'ckb_bypass
        '
        Me.ckb_bypass.AutoSize = True
        Me.ckb_bypass.Location = New System.Drawing.Point(6, 86)
        Me.ckb_bypass.Name = "ckb_bypass"
        Me.ckb_bypass.Size = New System.Drawing.Size(130, 17)
        Me.ckb_bypass.TabIndex = 26
        Me.ckb_bypass.Text = "Bypass Code Checks"
        Me.ckb_bypass.UseVisualStyleBackColor = True
        '
        'ckb_perms
        '
        Me.ckb_perms.AutoSize = True
        Me.ckb_perms.Location = New System.Drawing.Point(6, 63)
        Me.ckb_perms.Name = "ckb_perms"
        Me.ckb_perms.Size = New System.Drawing.Size(99, 17)
        Me.ckb_perms.TabIndex = 25
        Me.ckb_perms.Text = "Laptop Mode"
        Me.ckb_perms.UseVisualStyleBackColor = True
        '
        'ckb_emmc
        '
        Me.ckb_emmc.AutoSize = True
        Me.ckb_emmc.Location = New System.Drawing.Point(6, 40)
        Me.ckb_emmc.Name = "ckb_emmc"
        Me.ckb_emmc.Size = New System.Drawing.Size(203, 17)
        Me.ckb_emmc.TabIndex = 24
        Me.ckb_emmc.Text = "Auto Mount eMMC when backing up"
        Me.ckb_emmc.UseVisualStyleBackColor = True
        '
        'bt_filecreate
        '
        Me.bt_filecreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bt_filecreate.Location = New System.Drawing.Point(625, 12)
        Me.bt_filecreate.Name = "bt_filecreate"
        Me.bt_filecreate.Size = New System.Drawing.Size(75, 23)
        Me.bt_filecreate.TabIndex = 21
        Me.bt_filecreate.Text = "Create File"
        Me.bt_filecreate.UseVisualStyleBackColor = True
        '
        'ckb_scp
        '
        Me.ckb_scp.AutoSize = True
        Me.ckb_scp.Location = New System.Drawing.Point(464, 19)
        Me.ckb_scp.Name = "ckb_scp"
        Me.ckb_scp.Size = New System.Drawing.Size(72, 17)
        Me.ckb_scp.TabIndex = 25
        Me.ckb_scp.Text = "SCP Mode"
        Me.ckb_scp.UseVisualStyleBackColor = True
        Me.ckb_scp.Visible = False
        '
        'ckb_devmount
        '
        Me.ckb_devmount.AutoSize = True
        Me.ckb_devmount.Location = New System.Drawing.Point(385, 19)
        Me.ckb_devmount.Name = "ckb_devmount"
        Me.ckb_devmount.Size = New System.Drawing.Size(73, 17)
        Me.ckb_devmount.TabIndex = 23
        Me.ckb_devmount.Text = "Developer"
        Me.ckb_devmount.UseVisualStyleBackColor = True
        '
        'gb_codes
        '
        Me.gb_codes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_codes.Controls.Add(Me.cb_pulled)
        Me.gb_codes.Controls.Add(Me.ckb_terminate)
        Me.gb_codes.Controls.Add(Me.ckb_abort)
        Me.gb_codes.Controls.Add(Me.ckb_scp)
        Me.gb_codes.Controls.Add(Me.ls_smali)
        Me.gb_codes.Controls.Add(Me.ckb_devmount)
        Me.gb_codes.Location = New System.Drawing.Point(6, 6)
        Me.gb_codes.Name = "gb_codes"
        Me.gb_codes.Size = New System.Drawing.Size(668, 355)
        Me.gb_codes.TabIndex = 20
        Me.gb_codes.TabStop = False
        Me.gb_codes.Text = "Utility Options"
        '
        'cb_pulled
        '
        Me.cb_pulled.AutoSize = True
        Me.cb_pulled.Location = New System.Drawing.Point(259, 19)
        Me.cb_pulled.Name = "cb_pulled"
        Me.cb_pulled.Size = New System.Drawing.Size(120, 17)
        Me.cb_pulled.TabIndex = 28
        Me.cb_pulled.Text = "Pull Method: PULLED"
        Me.cb_pulled.UseVisualStyleBackColor = True
        '
        'ckb_terminate
        '
        Me.ckb_terminate.AutoSize = True
        Me.ckb_terminate.Location = New System.Drawing.Point(138, 19)
        Me.ckb_terminate.Name = "ckb_terminate"
        Me.ckb_terminate.Size = New System.Drawing.Size(115, 17)
        Me.ckb_terminate.TabIndex = 27
        Me.ckb_terminate.Text = "Pull Method: DD|CAT"
        Me.ckb_terminate.UseVisualStyleBackColor = True
        '
        'ckb_abort
        '
        Me.ckb_abort.AutoSize = True
        Me.ckb_abort.Location = New System.Drawing.Point(8, 19)
        Me.ckb_abort.Name = "ckb_abort"
        Me.ckb_abort.Size = New System.Drawing.Size(124, 17)
        Me.ckb_abort.TabIndex = 26
        Me.ckb_abort.Text = "Abort on Progression"
        Me.ckb_abort.UseVisualStyleBackColor = True
        '
        'ls_smali
        '
        Me.ls_smali.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ls_smali.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ls_smali.FormattingEnabled = True
        Me.ls_smali.HorizontalScrollbar = True
        Me.ls_smali.IntegralHeight = False
        Me.ls_smali.ItemHeight = 14
        Me.ls_smali.Location = New System.Drawing.Point(8, 42)
        Me.ls_smali.Name = "ls_smali"
        Me.ls_smali.Size = New System.Drawing.Size(654, 307)
        Me.ls_smali.TabIndex = 20
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.Page_1)
        Me.TabControl1.Controls.Add(Me.Page_2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 27)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(688, 482)
        Me.TabControl1.TabIndex = 21
        '
        'Page_1
        '
        Me.Page_1.Controls.Add(Me.GroupBox4)
        Me.Page_1.Controls.Add(Me.GroupBox2)
        Me.Page_1.Location = New System.Drawing.Point(4, 22)
        Me.Page_1.Name = "Page_1"
        Me.Page_1.Padding = New System.Windows.Forms.Padding(3)
        Me.Page_1.Size = New System.Drawing.Size(680, 456)
        Me.Page_1.TabIndex = 0
        Me.Page_1.Text = "Ringtone Backup"
        Me.Page_1.UseVisualStyleBackColor = True
        '
        'Page_2
        '
        Me.Page_2.Controls.Add(Me.GroupBox8)
        Me.Page_2.Controls.Add(Me.GroupBox7)
        Me.Page_2.Controls.Add(Me.GroupBox2b)
        Me.Page_2.Controls.Add(Me.GroupBox1)
        Me.Page_2.Location = New System.Drawing.Point(4, 22)
        Me.Page_2.Name = "Page_2"
        Me.Page_2.Padding = New System.Windows.Forms.Padding(3)
        Me.Page_2.Size = New System.Drawing.Size(680, 456)
        Me.Page_2.TabIndex = 1
        Me.Page_2.Text = "Options"
        Me.Page_2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.ckb_bypass)
        Me.GroupBox8.Controls.Add(Me.ckb_adv)
        Me.GroupBox8.Controls.Add(Me.ckb_perms)
        Me.GroupBox8.Controls.Add(Me.ckb_emmc)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 143)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(321, 131)
        Me.GroupBox8.TabIndex = 28
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Advanced Options"
        '
        'ckb_adv
        '
        Me.ckb_adv.AutoSize = True
        Me.ckb_adv.Location = New System.Drawing.Point(6, 17)
        Me.ckb_adv.Name = "ckb_adv"
        Me.ckb_adv.Size = New System.Drawing.Size(250, 17)
        Me.ckb_adv.TabIndex = 0
        Me.ckb_adv.Text = "Display 'Advanced Options' Tab in Utilities Page"
        Me.ckb_adv.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.LinkLabel2)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Location = New System.Drawing.Point(333, 143)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(341, 131)
        Me.GroupBox7.TabIndex = 27
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "About SELLAVEX"
        Me.GroupBox7.Visible = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(6, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(328, 35)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Because SELLAVEX is a non-profit project, if you would like to support and further the" & _
            " development of SELLAVEX, donations are appreciated."
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LinkLabel2.Location = New System.Drawing.Point(6, 88)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(329, 25)
        Me.LinkLabel2.TabIndex = 22
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID" & _
            "&lc=AU&item_name=SELLAVEX%20Backup&item_number=SELLAVEX%5Fad" & _
            "mobile&currency_code=AUD&bn=PP%2dDonationsBF%3abtn_donate_LG%2egif%3aNonHosted"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(7, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(328, 35)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "If you donate, you may send a SOH parcel via this address with a hand written '~$" & _
            "VelsaNia' stated on it, via Australia Post. Consignment note, may optionally be" & _
            " sent to the developer as well."
        '
        'GroupBox2b
        '
        Me.GroupBox2b.Controls.Add(Me.r_encrypt)
        Me.GroupBox2b.Controls.Add(Me.r_store)
        Me.GroupBox2b.Controls.Add(Me.lb_gen)
        Me.GroupBox2b.Controls.Add(Me.lb_cores)
        Me.GroupBox2b.Controls.Add(Me.num_threads)
        Me.GroupBox2b.Controls.Add(Me.ckb_compress)
        Me.GroupBox2b.Location = New System.Drawing.Point(333, 6)
        Me.GroupBox2b.Name = "GroupBox2b"
        Me.GroupBox2b.Size = New System.Drawing.Size(341, 131)
        Me.GroupBox2b.TabIndex = 26
        Me.GroupBox2b.TabStop = False
        Me.GroupBox2b.Text = "Backup Options"
        '
        'r_encrypt
        '
        Me.r_encrypt.AutoSize = True
        Me.r_encrypt.Location = New System.Drawing.Point(126, 59)
        Me.r_encrypt.Name = "r_encrypt"
        Me.r_encrypt.Size = New System.Drawing.Size(73, 17)
        Me.r_encrypt.TabIndex = 28
        Me.r_encrypt.Text = "Encrypted"
        Me.r_encrypt.UseVisualStyleBackColor = True
        '
        'r_store
        '
        Me.r_store.AutoSize = True
        Me.r_store.Checked = True
        Me.r_store.Location = New System.Drawing.Point(52, 59)
        Me.r_store.Name = "r_store"
        Me.r_store.Size = New System.Drawing.Size(68, 17)
        Me.r_store.TabIndex = 27
        Me.r_store.TabStop = True
        Me.r_store.Text = "Stored OS"
        Me.r_store.UseVisualStyleBackColor = True
        '
        'lb_gen
        '
        Me.lb_gen.Location = New System.Drawing.Point(6, 81)
        Me.lb_gen.Name = "lb_gen"
        Me.lb_gen.Size = New System.Drawing.Size(329, 47)
        Me.lb_gen.TabIndex = 26
        Me.lb_gen.Text = "When SELLAVEX Backup creates a backup, do you want it to be stored directly in your Wo" & _
            "rking directory, or deep within its Operating System."
        '
        'lb_cores
        '
        Me.lb_cores.AutoSize = True
        Me.lb_cores.Location = New System.Drawing.Point(7, 42)
        Me.lb_cores.Name = "lb_cores"
        Me.lb_cores.Size = New System.Drawing.Size(286, 13)
        Me.lb_cores.TabIndex = 24
        Me.lb_cores.Text = "Your processor(s) support this amount of threads (logical cores):"
        '
        'num_threads
        '
        Me.num_threads.Location = New System.Drawing.Point(6, 58)
        Me.num_threads.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num_threads.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_threads.Name = "num_threads"
        Me.num_threads.Size = New System.Drawing.Size(40, 20)
        Me.num_threads.TabIndex = 23
        Me.num_threads.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'ckb_compress
        '
        Me.ckb_compress.AutoSize = True
        Me.ckb_compress.Location = New System.Drawing.Point(6, 19)
        Me.ckb_compress.Name = "ckb_compress"
        Me.ckb_compress.Size = New System.Drawing.Size(147, 17)
        Me.ckb_compress.TabIndex = 22
        Me.ckb_compress.Text = "Compress In-Program OS"
        Me.ckb_compress.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ls_adb)
        Me.TabPage3.Controls.Add(Me.lb_dev)
        Me.TabPage3.Controls.Add(Me.lb_managed)
        Me.TabPage3.Controls.Add(Me.lb_help)
        Me.TabPage3.Controls.Add(Me.lb_support)
        Me.TabPage3.Controls.Add(Me.lb_trans)
        Me.TabPage3.Controls.Add(Me.lb_donate)
        Me.TabPage3.Controls.Add(Me.lb_created)
        Me.TabPage3.Controls.Add(Me.lb_title)
        Me.TabPage3.Controls.Add(Me.lb_tsrteam)
        Me.TabPage3.Controls.Add(Me.gb_codes)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(680, 456)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "What's this?"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ls_adb
        '
        Me.ls_adb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ls_adb.AutoSize = True
        Me.ls_adb.Location = New System.Drawing.Point(454, 364)
        Me.ls_adb.Name = "ls_adb"
        Me.ls_adb.Size = New System.Drawing.Size(13, 13)
        Me.ls_adb.TabIndex = 30
        Me.ls_adb.Text = "-"
        '
        'lb_dev
        '
        Me.lb_dev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_dev.AutoSize = True
        Me.lb_dev.Location = New System.Drawing.Point(344, 364)
        Me.lb_dev.Name = "lb_dev"
        Me.lb_dev.Size = New System.Drawing.Size(104, 13)
        Me.lb_dev.TabIndex = 29
        Me.lb_dev.Text = "Your ADB State is: "
        '
        'lb_managed
        '
        Me.lb_managed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_managed.AutoSize = True
        Me.lb_managed.Location = New System.Drawing.Point(254, 379)
        Me.lb_managed.Name = "lb_managed"
        Me.lb_managed.Size = New System.Drawing.Size(13, 13)
        Me.lb_managed.TabIndex = 28
        Me.lb_managed.Text = "-"
        '
        'lb_help
        '
        Me.lb_help.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_help.AutoSize = True
        Me.lb_help.Location = New System.Drawing.Point(173, 379)
        Me.lb_help.Name = "lb_help"
        Me.lb_help.Size = New System.Drawing.Size(55, 13)
        Me.lb_help.TabIndex = 27
        Me.lb_help.Text = "Help from "
        '
        'lb_support
        '
        Me.lb_support.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_support.AutoSize = True
        Me.lb_support.Location = New System.Drawing.Point(254, 363)
        Me.lb_support.Name = "lb_support"
        Me.lb_support.Size = New System.Drawing.Size(13, 13)
        Me.lb_support.TabIndex = 26
        Me.lb_support.Text = "-"
        '
        'lb_trans
        '
        Me.lb_trans.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_trans.AutoSize = True
        Me.lb_trans.Location = New System.Drawing.Point(173, 363)
        Me.lb_trans.Name = "lb_trans"
        Me.lb_trans.Size = New System.Drawing.Size(75, 13)
        Me.lb_trans.TabIndex = 25
        Me.lb_trans.Text = "Translated by "
        '
        'lb_donate
        '
        Me.lb_donate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_donate.AutoSize = True
        Me.lb_donate.Location = New System.Drawing.Point(86, 379)
        Me.lb_donate.Name = "lb_donate"
        Me.lb_donate.Size = New System.Drawing.Size(13, 13)
        Me.lb_donate.TabIndex = 24
        Me.lb_donate.Text = "-"
        '
        'lb_created
        '
        Me.lb_created.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_created.AutoSize = True
        Me.lb_created.Location = New System.Drawing.Point(86, 363)
        Me.lb_created.Name = "lb_created"
        Me.lb_created.Size = New System.Drawing.Size(13, 13)
        Me.lb_created.TabIndex = 23
        Me.lb_created.Text = "-"
        '
        'lb_title
        '
        Me.lb_title.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_title.AutoSize = True
        Me.lb_title.Location = New System.Drawing.Point(11, 379)
        Me.lb_title.Name = "lb_title"
        Me.lb_title.Size = New System.Drawing.Size(66, 13)
        Me.lb_title.TabIndex = 22
        Me.lb_title.Text = "Donations: "
        '
        'lb_tsrteam
        '
        Me.lb_tsrteam.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lb_tsrteam.AutoSize = True
        Me.lb_tsrteam.Location = New System.Drawing.Point(11, 363)
        Me.lb_tsrteam.Name = "lb_tsrteam"
        Me.lb_tsrteam.Size = New System.Drawing.Size(69, 13)
        Me.lb_tsrteam.TabIndex = 21
        Me.lb_tsrteam.Text = "SELLAVEX is TEAM:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.bt_filecreate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 515)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(712, 47)
        Me.Panel1.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Label11.Location = New System.Drawing.Point(15, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(227, 17)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = ""
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(173, 361)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(75, 13)
        Me.Label16.TabIndex = 25
        Me.Label16.Text = "Translated by "
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(254, 361)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "-"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(86, 377)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "-"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(86, 361)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "-"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(11, 377)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(66, 13)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Donations: "
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 361)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "SELLAVEX is TEAM:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.ckb_autosynname)
        Me.GroupBox6.Controls.Add(Me.ckb_autoserip)
        Me.GroupBox6.Controls.Add(Me.cb_paths)
        Me.GroupBox6.Controls.Add(Me.ckb_scpmode)
        Me.GroupBox6.Controls.Add(Me.ls_read)
        Me.GroupBox6.Controls.Add(Me.ckb_daemon)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(668, 355)
        Me.GroupBox6.TabIndex = 20
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Utility Options"
        '
        'ckb_autosynname
        '
        Me.ckb_autosynname.AutoSize = True
        Me.ckb_autosynname.Location = New System.Drawing.Point(259, 19)
        Me.ckb_autosynname.Name = "ckb_autosynname"
        Me.ckb_autosynname.Size = New System.Drawing.Size(120, 17)
        Me.ckb_autosynname.TabIndex = 28
        Me.ckb_autosynname.Text = "Pull Method: PULLED"
        Me.ckb_autosynname.UseVisualStyleBackColor = True
        '
        'ckb_autoserip
        '
        Me.ckb_autoserip.AutoSize = True
        Me.ckb_autoserip.Location = New System.Drawing.Point(138, 19)
        Me.ckb_autoserip.Name = "ckb_autoserip"
        Me.ckb_autoserip.Size = New System.Drawing.Size(115, 17)
        Me.ckb_autoserip.TabIndex = 27
        Me.ckb_autoserip.Text = "Pull Method: DD|CAT"
        Me.ckb_autoserip.UseVisualStyleBackColor = True
        '
        'cb_paths
        '
        Me.cb_paths.AutoSize = True
        Me.cb_paths.Location = New System.Drawing.Point(8, 19)
        Me.cb_paths.Name = "cb_paths"
        Me.cb_paths.Size = New System.Drawing.Size(124, 17)
        Me.cb_paths.TabIndex = 26
        Me.cb_paths.Text = "Abort on Progression"
        Me.cb_paths.UseVisualStyleBackColor = True
        '
        'ckb_scpmode
        '
        Me.ckb_scpmode.AutoSize = True
        Me.ckb_scpmode.Location = New System.Drawing.Point(464, 19)
        Me.ckb_scpmode.Name = "ckb_scpmode"
        Me.ckb_scpmode.Size = New System.Drawing.Size(72, 17)
        Me.ckb_scpmode.TabIndex = 25
        Me.ckb_scpmode.Text = "SCP Mode"
        Me.ckb_scpmode.UseVisualStyleBackColor = True
        Me.ckb_scpmode.Visible = False
        '
        'ls_read
        '
        Me.ls_read.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ls_read.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ls_read.FormattingEnabled = True
        Me.ls_read.HorizontalScrollbar = True
        Me.ls_read.IntegralHeight = False
        Me.ls_read.ItemHeight = 14
        Me.ls_read.Location = New System.Drawing.Point(8, 42)
        Me.ls_read.Name = "ls_read"
        Me.ls_read.Size = New System.Drawing.Size(654, 307)
        Me.ls_read.TabIndex = 20
        '
        'ckb_daemon
        '
        Me.ckb_daemon.AutoSize = True
        Me.ckb_daemon.Location = New System.Drawing.Point(385, 19)
        Me.ckb_daemon.Name = "ckb_daemon"
        Me.ckb_daemon.Size = New System.Drawing.Size(73, 17)
        Me.ckb_daemon.TabIndex = 23
        Me.ckb_daemon.Text = "Developer"
        Me.ckb_daemon.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'timer_read
        '
        Me.timer_read.Interval = 2500
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyPathToolStripMenuItem, Me.CopyPathToolStripMenuItem1})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(141, 48)
        '
        'CopyPathToolStripMenuItem
        '
        Me.CopyPathToolStripMenuItem.Name = "CopyPathToolStripMenuItem"
        Me.CopyPathToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.CopyPathToolStripMenuItem.Text = "Create File"
        '
        'CopyPathToolStripMenuItem1
        '
        Me.CopyPathToolStripMenuItem1.Name = "CopyPathToolStripMenuItem1"
        Me.CopyPathToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.CopyPathToolStripMenuItem1.Text = "Copy Path"
        '
        'PelneVel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 562)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(728, 600)
        Me.Name = "PelneVel"
        Me.Text = "SELLAVEX Team Ringtone Backup/Restore Utility"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb_codes.ResumeLayout(False)
        Me.gb_codes.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Page_1.ResumeLayout(False)
        Me.Page_2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox2b.ResumeLayout(False)
        Me.GroupBox2b.PerformLayout()
        CType(Me.num_threads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
