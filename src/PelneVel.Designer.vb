Partial Class PelneVel
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PelneVel))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.lb_status = New System.Windows.Forms.ToolStripMenuItem
        Me.la_version = New System.Windows.Forms.ToolStripMenuItem
        Me.mn_logo = New System.Windows.Forms.ToolStripMenuItem
        Me.mn_site = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.FolderBrowserDialoga = New System.Windows.Forms.FolderBrowserDialog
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
        Me.Main_TabControl = New System.Windows.Forms.TabControl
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
        Me.Backup_TabPage = New System.Windows.Forms.TabPage
        Me.GroupBox_SourceDir = New System.Windows.Forms.GroupBox
        Me.ListBox_DirectoriesToBackup = New System.Windows.Forms.ListBox
        Me.Button_AddDir = New System.Windows.Forms.Button
        Me.Button_Remove = New System.Windows.Forms.Button
        Me.Button_AddWindowsDefaultDirs = New System.Windows.Forms.Button
        Me.Label_ExcludedDirs = New System.Windows.Forms.Label
        Me.ListBox_ExcludedDirs = New System.Windows.Forms.ListBox
        Me.Button_AddExcluded = New System.Windows.Forms.Button
        Me.Button_RemoveExcluded = New System.Windows.Forms.Button
        Me.Button_AutoAddExcludedWindowsDirs = New System.Windows.Forms.Button
        Me.lblBackupDir = New System.Windows.Forms.Label
        Me.TextBox_DestinationDirectory = New System.Windows.Forms.TextBox
        Me.Button_ChangeDestination = New System.Windows.Forms.Button
        Me.Button_StartBackup = New System.Windows.Forms.Button
        Me.Label_ErrorDesc = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label_Description = New System.Windows.Forms.Label
        Me.pctStatus = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.FilesLocated_Label = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.FilesScanned_Label = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.FilesCopied_Label = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.FilesErrors_Label = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.DirectoriesScanned_Label = New System.Windows.Forms.Label
        Me.cmdSetBackupServer = New System.Windows.Forms.Button
        Me.cmdOpenRoutineBackupDir = New System.Windows.Forms.LinkLabel
        Me.lblInfo = New System.Windows.Forms.LinkLabel
        Me.Options_TabPage = New System.Windows.Forms.TabPage
        Me.GroupBox_Log = New System.Windows.Forms.GroupBox
        Me.LogScanned_CheckBox = New System.Windows.Forms.CheckBox
        Me.LogCopied_CheckBox = New System.Windows.Forms.CheckBox
        Me.LogSkipped_CheckBox = New System.Windows.Forms.CheckBox
        Me.LogErrors_CheckBox = New System.Windows.Forms.CheckBox
        Me.LogToFile_CheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox_ContinueslyBackup = New System.Windows.Forms.GroupBox
        Me.CheckBox_ContinuouslyBackup = New System.Windows.Forms.CheckBox
        Me.Label_CopyChangedFilesEvery = New System.Windows.Forms.Label
        Me.NumericUpDown_RunEveryMinutes = New System.Windows.Forms.NumericUpDown
        Me.RadioButton_Second = New System.Windows.Forms.RadioButton
        Me.RadioButton_Minutes = New System.Windows.Forms.RadioButton
        Me.GroupBox_StartupShutDown = New System.Windows.Forms.GroupBox
        Me.CheckBox_Shutdown = New System.Windows.Forms.CheckBox
        Me.CheckBox_ExitWhenDone = New System.Windows.Forms.CheckBox
        Me.CheckBox_RunAtStartup = New System.Windows.Forms.CheckBox
        Me.GroupBox_Options = New System.Windows.Forms.GroupBox
        Me.CheckBox_BackupEvenIfCompared = New System.Windows.Forms.CheckBox
        Me.LowPriority_CheckBox = New System.Windows.Forms.CheckBox
        Me.optExcludeWMP = New System.Windows.Forms.CheckBox
        Me.optExcludeITunes = New System.Windows.Forms.CheckBox
        Me.opExcludeFiles = New System.Windows.Forms.CheckBox
        Me.optExcludeEmailFiles = New System.Windows.Forms.CheckBox
        Me.optExcludeHiddenFiles = New System.Windows.Forms.CheckBox
        Me.optExcludeSystemFiles = New System.Windows.Forms.CheckBox
        Me.chkExcludeTemporaryFiles = New System.Windows.Forms.CheckBox
        Me.chkEncryption = New System.Windows.Forms.CheckBox
        Me.chkMasterRunEnable = New System.Windows.Forms.CheckBox
        Me.chkOverRideProgress = New System.Windows.Forms.CheckBox
        Me.chkCompress = New System.Windows.Forms.CheckBox
        Me.chkAutomaticDeleteOldArchives = New System.Windows.Forms.CheckBox
        Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive = New System.Windows.Forms.CheckBox
        Me.numDeleteOldArchivesWhenDiskThreshold = New System.Windows.Forms.NumericUpDown
        Me.grpFileBackupSelection = New System.Windows.Forms.GroupBox
        Me.optFileEnable = New System.Windows.Forms.RadioButton
        Me.optFileIncremental = New System.Windows.Forms.RadioButton
        Me.optFileDisable = New System.Windows.Forms.RadioButton
        Me.Log_TabPage = New System.Windows.Forms.TabPage
        Me.ListBox_Log = New System.Windows.Forms.ListBox
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmailSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip_TrayIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_StartStop = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem_ExitProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnShowStartup = New System.Windows.Forms.Button
        Me.btnStartupFilesBackupAndClean = New System.Windows.Forms.Button
        Me.btnStartupFilesUndo = New System.Windows.Forms.Button
        Me.pnlVIEWSTARTUPLOG = New System.Windows.Forms.Panel
        Me.Animation_Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_WatchCopy = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_ShutDown = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Exit = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPauseQuit = New System.Windows.Forms.Timer(Me.components)
        Me.tmrScanAndask = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb_codes.SuspendLayout()
        Me.Main_TabControl.SuspendLayout()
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
        Me.Backup_TabPage.SuspendLayout()
        Me.GroupBox_SourceDir.SuspendLayout()
        Me.Options_TabPage.SuspendLayout()
        Me.GroupBox_Log.SuspendLayout()
        Me.GroupBox_ContinueslyBackup.SuspendLayout()
        Me.GroupBox_StartupShutDown.SuspendLayout()
        Me.GroupBox_Options.SuspendLayout()
        Me.grpFileBackupSelection.SuspendLayout()
        Me.Log_TabPage.SuspendLayout()
        CType(Me.NumericUpDown_RunEveryMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDeleteOldArchivesWhenDiskThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip_TrayIcon.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.AToolStripMenuItem, Me.BToolStripMenuItem, Me.lb_status, Me.la_version})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(712, 24)
        Me.MenuStrip1.TabIndex = 16
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.toolStripSeparator, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.toolStripSeparator2, Me.ExitToolStripMenuItem})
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
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(143, 6)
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
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(143, 6)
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
        'Main_TabControl
        '
        Me.Main_TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Main_TabControl.Controls.Add(Me.Backup_TabPage)
        Me.Main_TabControl.Controls.Add(Me.Options_TabPage)
        Me.Main_TabControl.Controls.Add(Me.Log_TabPage)
        Me.Main_TabControl.Controls.Add(Me.Page_1)
        Me.Main_TabControl.Controls.Add(Me.Page_2)
        Me.Main_TabControl.Controls.Add(Me.TabPage3)
        Me.Main_TabControl.Location = New System.Drawing.Point(12, 27)
        Me.Main_TabControl.Name = "Main_TabControl"
        Me.Main_TabControl.SelectedIndex = 0
        Me.Main_TabControl.Size = New System.Drawing.Size(688, 482)
        Me.Main_TabControl.TabIndex = 21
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
        Me.Timer1.Enabled = True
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
        'Backup_TabPage
        '
        Me.Backup_TabPage.Controls.Add(Me.GroupBox_SourceDir)
        Me.Backup_TabPage.Controls.Add(Me.lblBackupDir)
        Me.Backup_TabPage.Controls.Add(Me.TextBox_DestinationDirectory)
        Me.Backup_TabPage.Controls.Add(Me.Button_ChangeDestination)
        Me.Backup_TabPage.Controls.Add(Me.Button_StartBackup)
        Me.Backup_TabPage.Controls.Add(Me.Label_ErrorDesc)
        Me.Backup_TabPage.Controls.Add(Me.lblStatus)
        Me.Backup_TabPage.Controls.Add(Me.Label_Description)
        Me.Backup_TabPage.Controls.Add(Me.pctStatus)
        Me.Backup_TabPage.Controls.Add(Me.Label1)
        Me.Backup_TabPage.Controls.Add(Me.FilesLocated_Label)
        Me.Backup_TabPage.Controls.Add(Me.Label2)
        Me.Backup_TabPage.Controls.Add(Me.FilesScanned_Label)
        Me.Backup_TabPage.Controls.Add(Me.Label3)
        Me.Backup_TabPage.Controls.Add(Me.FilesCopied_Label)
        Me.Backup_TabPage.Controls.Add(Me.Label4)
        Me.Backup_TabPage.Controls.Add(Me.FilesErrors_Label)
        Me.Backup_TabPage.Controls.Add(Me.Label12)
        Me.Backup_TabPage.Controls.Add(Me.DirectoriesScanned_Label)
        Me.Backup_TabPage.Controls.Add(Me.cmdSetBackupServer)
        Me.Backup_TabPage.Controls.Add(Me.cmdOpenRoutineBackupDir)
        Me.Backup_TabPage.Controls.Add(Me.lblInfo)
        Me.Backup_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Backup_TabPage.Name = "Backup_TabPage"
        Me.Backup_TabPage.Size = New System.Drawing.Size(680, 456)
        Me.Backup_TabPage.TabIndex = 0
        Me.Backup_TabPage.Text = "Backup"
        Me.Backup_TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Backup_TabPage.UseVisualStyleBackColor = True
        '
        'GroupBox_SourceDir
        '
        Me.GroupBox_SourceDir.Controls.Add(Me.ListBox_DirectoriesToBackup)
        Me.GroupBox_SourceDir.Controls.Add(Me.Button_AddDir)
        Me.GroupBox_SourceDir.Controls.Add(Me.Button_Remove)
        Me.GroupBox_SourceDir.Controls.Add(Me.Button_AddWindowsDefaultDirs)
        Me.GroupBox_SourceDir.Controls.Add(Me.Label_ExcludedDirs)
        Me.GroupBox_SourceDir.Controls.Add(Me.ListBox_ExcludedDirs)
        Me.GroupBox_SourceDir.Controls.Add(Me.Button_AddExcluded)
        Me.GroupBox_SourceDir.Controls.Add(Me.Button_RemoveExcluded)
        Me.GroupBox_SourceDir.Controls.Add(Me.Button_AutoAddExcludedWindowsDirs)
        Me.GroupBox_SourceDir.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_SourceDir.Name = "GroupBox_SourceDir"
        Me.GroupBox_SourceDir.Size = New System.Drawing.Size(668, 250)
        Me.GroupBox_SourceDir.TabIndex = 0
        Me.GroupBox_SourceDir.Text = "Folders to back up"
        Me.GroupBox_SourceDir.TabStop = False
        '
        'ListBox_DirectoriesToBackup
        '
        Me.ListBox_DirectoriesToBackup.Location = New System.Drawing.Point(6, 19)
        Me.ListBox_DirectoriesToBackup.Name = "ListBox_DirectoriesToBackup"
        Me.ListBox_DirectoriesToBackup.Size = New System.Drawing.Size(520, 95)
        Me.ListBox_DirectoriesToBackup.TabIndex = 0
        Me.ListBox_DirectoriesToBackup.FormattingEnabled = True
        Me.ListBox_DirectoriesToBackup.HorizontalScrollbar = True
        Me.ListBox_DirectoriesToBackup.IntegralHeight = False
        '
        'Button_AddDir
        '
        Me.Button_AddDir.Location = New System.Drawing.Point(532, 19)
        Me.Button_AddDir.Name = "Button_AddDir"
        Me.Button_AddDir.Size = New System.Drawing.Size(130, 23)
        Me.Button_AddDir.TabIndex = 1
        Me.Button_AddDir.Text = "Add folder..."
        Me.Button_AddDir.UseVisualStyleBackColor = True
        '
        'Button_Remove
        '
        Me.Button_Remove.Location = New System.Drawing.Point(532, 48)
        Me.Button_Remove.Name = "Button_Remove"
        Me.Button_Remove.Size = New System.Drawing.Size(130, 23)
        Me.Button_Remove.TabIndex = 2
        Me.Button_Remove.Text = "Remove"
        Me.Button_Remove.Enabled = False
        Me.Button_Remove.UseVisualStyleBackColor = True
        '
        'Button_AddWindowsDefaultDirs
        '
        Me.Button_AddWindowsDefaultDirs.Location = New System.Drawing.Point(532, 77)
        Me.Button_AddWindowsDefaultDirs.Name = "Button_AddWindowsDefaultDirs"
        Me.Button_AddWindowsDefaultDirs.Size = New System.Drawing.Size(130, 23)
        Me.Button_AddWindowsDefaultDirs.TabIndex = 3
        Me.Button_AddWindowsDefaultDirs.Text = "Add default folders"
        Me.Button_AddWindowsDefaultDirs.UseVisualStyleBackColor = True
        '
        'Label_ExcludedDirs
        '
        Me.Label_ExcludedDirs.Location = New System.Drawing.Point(6, 120)
        Me.Label_ExcludedDirs.Name = "Label_ExcludedDirs"
        Me.Label_ExcludedDirs.Size = New System.Drawing.Size(200, 13)
        Me.Label_ExcludedDirs.TabIndex = 4
        Me.Label_ExcludedDirs.Text = "Excluded folders:"
        Me.Label_ExcludedDirs.AutoSize = True
        '
        'ListBox_ExcludedDirs
        '
        Me.ListBox_ExcludedDirs.Location = New System.Drawing.Point(6, 136)
        Me.ListBox_ExcludedDirs.Name = "ListBox_ExcludedDirs"
        Me.ListBox_ExcludedDirs.Size = New System.Drawing.Size(520, 95)
        Me.ListBox_ExcludedDirs.TabIndex = 5
        Me.ListBox_ExcludedDirs.FormattingEnabled = True
        Me.ListBox_ExcludedDirs.HorizontalScrollbar = True
        Me.ListBox_ExcludedDirs.IntegralHeight = False
        '
        'Button_AddExcluded
        '
        Me.Button_AddExcluded.Location = New System.Drawing.Point(532, 136)
        Me.Button_AddExcluded.Name = "Button_AddExcluded"
        Me.Button_AddExcluded.Size = New System.Drawing.Size(130, 23)
        Me.Button_AddExcluded.TabIndex = 6
        Me.Button_AddExcluded.Text = "Add excluded..."
        Me.Button_AddExcluded.UseVisualStyleBackColor = True
        '
        'Button_RemoveExcluded
        '
        Me.Button_RemoveExcluded.Location = New System.Drawing.Point(532, 165)
        Me.Button_RemoveExcluded.Name = "Button_RemoveExcluded"
        Me.Button_RemoveExcluded.Size = New System.Drawing.Size(130, 23)
        Me.Button_RemoveExcluded.TabIndex = 7
        Me.Button_RemoveExcluded.Text = "Remove excluded"
        Me.Button_RemoveExcluded.Enabled = False
        Me.Button_RemoveExcluded.UseVisualStyleBackColor = True
        '
        'Button_AutoAddExcludedWindowsDirs
        '
        Me.Button_AutoAddExcludedWindowsDirs.Location = New System.Drawing.Point(532, 194)
        Me.Button_AutoAddExcludedWindowsDirs.Name = "Button_AutoAddExcludedWindowsDirs"
        Me.Button_AutoAddExcludedWindowsDirs.Size = New System.Drawing.Size(130, 23)
        Me.Button_AutoAddExcludedWindowsDirs.TabIndex = 8
        Me.Button_AutoAddExcludedWindowsDirs.Text = "Exclude system folders"
        Me.Button_AutoAddExcludedWindowsDirs.UseVisualStyleBackColor = True
        '
        'lblBackupDir
        '
        Me.lblBackupDir.Location = New System.Drawing.Point(6, 268)
        Me.lblBackupDir.Name = "lblBackupDir"
        Me.lblBackupDir.Size = New System.Drawing.Size(98, 13)
        Me.lblBackupDir.TabIndex = 1
        Me.lblBackupDir.Text = "Destination folder:"
        Me.lblBackupDir.AutoSize = True
        '
        'TextBox_DestinationDirectory
        '
        Me.TextBox_DestinationDirectory.Location = New System.Drawing.Point(110, 265)
        Me.TextBox_DestinationDirectory.Name = "TextBox_DestinationDirectory"
        Me.TextBox_DestinationDirectory.Size = New System.Drawing.Size(416, 20)
        Me.TextBox_DestinationDirectory.TabIndex = 2
        '
        'Button_ChangeDestination
        '
        Me.Button_ChangeDestination.Location = New System.Drawing.Point(538, 263)
        Me.Button_ChangeDestination.Name = "Button_ChangeDestination"
        Me.Button_ChangeDestination.Size = New System.Drawing.Size(130, 23)
        Me.Button_ChangeDestination.TabIndex = 3
        Me.Button_ChangeDestination.Text = "Change..."
        Me.Button_ChangeDestination.UseVisualStyleBackColor = True
        '
        'Button_StartBackup
        '
        Me.Button_StartBackup.Location = New System.Drawing.Point(6, 296)
        Me.Button_StartBackup.Name = "Button_StartBackup"
        Me.Button_StartBackup.Size = New System.Drawing.Size(130, 30)
        Me.Button_StartBackup.TabIndex = 4
        Me.Button_StartBackup.Text = "Start"
        Me.Button_StartBackup.UseVisualStyleBackColor = True
        '
        'Label_ErrorDesc
        '
        Me.Label_ErrorDesc.Location = New System.Drawing.Point(142, 296)
        Me.Label_ErrorDesc.Name = "Label_ErrorDesc"
        Me.Label_ErrorDesc.Size = New System.Drawing.Size(384, 15)
        Me.Label_ErrorDesc.TabIndex = 5
        Me.Label_ErrorDesc.ForeColor = System.Drawing.Color.Red
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(142, 313)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(384, 15)
        Me.lblStatus.TabIndex = 6
        '
        'Label_Description
        '
        Me.Label_Description.Location = New System.Drawing.Point(6, 334)
        Me.Label_Description.Name = "Label_Description"
        Me.Label_Description.Size = New System.Drawing.Size(520, 15)
        Me.Label_Description.TabIndex = 7
        '
        'pctStatus
        '
        Me.pctStatus.Location = New System.Drawing.Point(538, 296)
        Me.pctStatus.Name = "pctStatus"
        Me.pctStatus.Size = New System.Drawing.Size(32, 32)
        Me.pctStatus.TabIndex = 8
        Me.pctStatus.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 360)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Files located:"
        '
        'FilesLocated_Label
        '
        Me.FilesLocated_Label.Location = New System.Drawing.Point(120, 360)
        Me.FilesLocated_Label.Name = "FilesLocated_Label"
        Me.FilesLocated_Label.Size = New System.Drawing.Size(80, 13)
        Me.FilesLocated_Label.TabIndex = 10
        Me.FilesLocated_Label.Text = "0"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 378)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Files scanned:"
        '
        'FilesScanned_Label
        '
        Me.FilesScanned_Label.Location = New System.Drawing.Point(120, 378)
        Me.FilesScanned_Label.Name = "FilesScanned_Label"
        Me.FilesScanned_Label.Size = New System.Drawing.Size(80, 13)
        Me.FilesScanned_Label.TabIndex = 12
        Me.FilesScanned_Label.Text = "0"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 396)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Files copied:"
        '
        'FilesCopied_Label
        '
        Me.FilesCopied_Label.Location = New System.Drawing.Point(120, 396)
        Me.FilesCopied_Label.Name = "FilesCopied_Label"
        Me.FilesCopied_Label.Size = New System.Drawing.Size(80, 13)
        Me.FilesCopied_Label.TabIndex = 14
        Me.FilesCopied_Label.Text = "0"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(220, 360)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Files with errors:"
        '
        'FilesErrors_Label
        '
        Me.FilesErrors_Label.Location = New System.Drawing.Point(334, 360)
        Me.FilesErrors_Label.Name = "FilesErrors_Label"
        Me.FilesErrors_Label.Size = New System.Drawing.Size(80, 13)
        Me.FilesErrors_Label.TabIndex = 16
        Me.FilesErrors_Label.Text = "0"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(220, 378)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Folders scanned:"
        '
        'DirectoriesScanned_Label
        '
        Me.DirectoriesScanned_Label.Location = New System.Drawing.Point(334, 378)
        Me.DirectoriesScanned_Label.Name = "DirectoriesScanned_Label"
        Me.DirectoriesScanned_Label.Size = New System.Drawing.Size(80, 13)
        Me.DirectoriesScanned_Label.TabIndex = 18
        Me.DirectoriesScanned_Label.Text = "0"
        '
        'cmdSetBackupServer
        '
        Me.cmdSetBackupServer.Location = New System.Drawing.Point(474, 355)
        Me.cmdSetBackupServer.Name = "cmdSetBackupServer"
        Me.cmdSetBackupServer.Size = New System.Drawing.Size(194, 23)
        Me.cmdSetBackupServer.TabIndex = 19
        Me.cmdSetBackupServer.Text = "Routine backup folder (Click to change)"
        Me.cmdSetBackupServer.UseVisualStyleBackColor = True
        '
        'cmdOpenRoutineBackupDir
        '
        Me.cmdOpenRoutineBackupDir.Location = New System.Drawing.Point(474, 384)
        Me.cmdOpenRoutineBackupDir.Name = "cmdOpenRoutineBackupDir"
        Me.cmdOpenRoutineBackupDir.Size = New System.Drawing.Size(194, 13)
        Me.cmdOpenRoutineBackupDir.TabIndex = 20
        Me.cmdOpenRoutineBackupDir.Text = "Open routine backup folder"
        Me.cmdOpenRoutineBackupDir.TabStop = True
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(474, 402)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(194, 13)
        Me.lblInfo.TabIndex = 21
        Me.lblInfo.Text = "Forum"
        Me.lblInfo.TabStop = True
        '
        'Options_TabPage
        '
        Me.Options_TabPage.Controls.Add(Me.GroupBox_Log)
        Me.Options_TabPage.Controls.Add(Me.GroupBox_ContinueslyBackup)
        Me.Options_TabPage.Controls.Add(Me.GroupBox_StartupShutDown)
        Me.Options_TabPage.Controls.Add(Me.GroupBox_Options)
        Me.Options_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Options_TabPage.Name = "Options_TabPage"
        Me.Options_TabPage.Size = New System.Drawing.Size(680, 456)
        Me.Options_TabPage.TabIndex = 1
        Me.Options_TabPage.Text = "Settings"
        Me.Options_TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Options_TabPage.UseVisualStyleBackColor = True
        '
        'GroupBox_Log
        '
        Me.GroupBox_Log.Controls.Add(Me.LogScanned_CheckBox)
        Me.GroupBox_Log.Controls.Add(Me.LogCopied_CheckBox)
        Me.GroupBox_Log.Controls.Add(Me.LogSkipped_CheckBox)
        Me.GroupBox_Log.Controls.Add(Me.LogErrors_CheckBox)
        Me.GroupBox_Log.Controls.Add(Me.LogToFile_CheckBox)
        Me.GroupBox_Log.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox_Log.Name = "GroupBox_Log"
        Me.GroupBox_Log.Size = New System.Drawing.Size(330, 140)
        Me.GroupBox_Log.TabIndex = 0
        Me.GroupBox_Log.Text = "Log"
        Me.GroupBox_Log.TabStop = False
        '
        'LogScanned_CheckBox
        '
        Me.LogScanned_CheckBox.Location = New System.Drawing.Point(6, 19)
        Me.LogScanned_CheckBox.Name = "LogScanned_CheckBox"
        Me.LogScanned_CheckBox.Size = New System.Drawing.Size(300, 17)
        Me.LogScanned_CheckBox.TabIndex = 0
        Me.LogScanned_CheckBox.Text = "Log scanned folders"
        Me.LogScanned_CheckBox.UseVisualStyleBackColor = True
        '
        'LogCopied_CheckBox
        '
        Me.LogCopied_CheckBox.Location = New System.Drawing.Point(6, 42)
        Me.LogCopied_CheckBox.Name = "LogCopied_CheckBox"
        Me.LogCopied_CheckBox.Size = New System.Drawing.Size(300, 17)
        Me.LogCopied_CheckBox.TabIndex = 1
        Me.LogCopied_CheckBox.Text = "Log copied files"
        Me.LogCopied_CheckBox.UseVisualStyleBackColor = True
        '
        'LogSkipped_CheckBox
        '
        Me.LogSkipped_CheckBox.Location = New System.Drawing.Point(6, 65)
        Me.LogSkipped_CheckBox.Name = "LogSkipped_CheckBox"
        Me.LogSkipped_CheckBox.Size = New System.Drawing.Size(300, 17)
        Me.LogSkipped_CheckBox.TabIndex = 2
        Me.LogSkipped_CheckBox.Text = "Log skipped files"
        Me.LogSkipped_CheckBox.UseVisualStyleBackColor = True
        '
        'LogErrors_CheckBox
        '
        Me.LogErrors_CheckBox.Location = New System.Drawing.Point(6, 88)
        Me.LogErrors_CheckBox.Name = "LogErrors_CheckBox"
        Me.LogErrors_CheckBox.Size = New System.Drawing.Size(300, 17)
        Me.LogErrors_CheckBox.TabIndex = 3
        Me.LogErrors_CheckBox.Text = "Log errors"
        Me.LogErrors_CheckBox.UseVisualStyleBackColor = True
        '
        'LogToFile_CheckBox
        '
        Me.LogToFile_CheckBox.Location = New System.Drawing.Point(6, 111)
        Me.LogToFile_CheckBox.Name = "LogToFile_CheckBox"
        Me.LogToFile_CheckBox.Size = New System.Drawing.Size(300, 17)
        Me.LogToFile_CheckBox.TabIndex = 4
        Me.LogToFile_CheckBox.Text = "Extended log"
        Me.LogToFile_CheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox_ContinueslyBackup
        '
        Me.GroupBox_ContinueslyBackup.Controls.Add(Me.CheckBox_ContinuouslyBackup)
        Me.GroupBox_ContinueslyBackup.Controls.Add(Me.Label_CopyChangedFilesEvery)
        Me.GroupBox_ContinueslyBackup.Controls.Add(Me.NumericUpDown_RunEveryMinutes)
        Me.GroupBox_ContinueslyBackup.Controls.Add(Me.RadioButton_Second)
        Me.GroupBox_ContinueslyBackup.Controls.Add(Me.RadioButton_Minutes)
        Me.GroupBox_ContinueslyBackup.Location = New System.Drawing.Point(342, 6)
        Me.GroupBox_ContinueslyBackup.Name = "GroupBox_ContinueslyBackup"
        Me.GroupBox_ContinueslyBackup.Size = New System.Drawing.Size(332, 140)
        Me.GroupBox_ContinueslyBackup.TabIndex = 1
        Me.GroupBox_ContinueslyBackup.Text = "Continuous backup"
        Me.GroupBox_ContinueslyBackup.TabStop = False
        '
        'CheckBox_ContinuouslyBackup
        '
        Me.CheckBox_ContinuouslyBackup.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_ContinuouslyBackup.Name = "CheckBox_ContinuouslyBackup"
        Me.CheckBox_ContinuouslyBackup.Size = New System.Drawing.Size(300, 17)
        Me.CheckBox_ContinuouslyBackup.TabIndex = 0
        Me.CheckBox_ContinuouslyBackup.Text = "Continuously back up changed files"
        Me.CheckBox_ContinuouslyBackup.UseVisualStyleBackColor = True
        '
        'Label_CopyChangedFilesEvery
        '
        Me.Label_CopyChangedFilesEvery.Location = New System.Drawing.Point(6, 47)
        Me.Label_CopyChangedFilesEvery.Name = "Label_CopyChangedFilesEvery"
        Me.Label_CopyChangedFilesEvery.Size = New System.Drawing.Size(130, 13)
        Me.Label_CopyChangedFilesEvery.TabIndex = 1
        Me.Label_CopyChangedFilesEvery.Text = "Copy changed files every"
        '
        'NumericUpDown_RunEveryMinutes
        '
        Me.NumericUpDown_RunEveryMinutes.Location = New System.Drawing.Point(140, 45)
        Me.NumericUpDown_RunEveryMinutes.Name = "NumericUpDown_RunEveryMinutes"
        Me.NumericUpDown_RunEveryMinutes.Size = New System.Drawing.Size(50, 20)
        Me.NumericUpDown_RunEveryMinutes.TabIndex = 2
        Me.NumericUpDown_RunEveryMinutes.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown_RunEveryMinutes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_RunEveryMinutes.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'RadioButton_Second
        '
        Me.RadioButton_Second.Location = New System.Drawing.Point(200, 45)
        Me.RadioButton_Second.Name = "RadioButton_Second"
        Me.RadioButton_Second.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton_Second.TabIndex = 3
        Me.RadioButton_Second.Text = "seconds"
        Me.RadioButton_Second.Checked = True
        Me.RadioButton_Second.TabStop = True
        Me.RadioButton_Second.UseVisualStyleBackColor = True
        '
        'RadioButton_Minutes
        '
        Me.RadioButton_Minutes.Location = New System.Drawing.Point(200, 68)
        Me.RadioButton_Minutes.Name = "RadioButton_Minutes"
        Me.RadioButton_Minutes.Size = New System.Drawing.Size(80, 17)
        Me.RadioButton_Minutes.TabIndex = 4
        Me.RadioButton_Minutes.Text = "minutes"
        Me.RadioButton_Minutes.UseVisualStyleBackColor = True
        '
        'GroupBox_StartupShutDown
        '
        Me.GroupBox_StartupShutDown.Controls.Add(Me.CheckBox_Shutdown)
        Me.GroupBox_StartupShutDown.Controls.Add(Me.CheckBox_ExitWhenDone)
        Me.GroupBox_StartupShutDown.Controls.Add(Me.CheckBox_RunAtStartup)
        Me.GroupBox_StartupShutDown.Location = New System.Drawing.Point(6, 152)
        Me.GroupBox_StartupShutDown.Name = "GroupBox_StartupShutDown"
        Me.GroupBox_StartupShutDown.Size = New System.Drawing.Size(330, 95)
        Me.GroupBox_StartupShutDown.TabIndex = 2
        Me.GroupBox_StartupShutDown.Text = "When the backup is done"
        Me.GroupBox_StartupShutDown.TabStop = False
        '
        'CheckBox_Shutdown
        '
        Me.CheckBox_Shutdown.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_Shutdown.Name = "CheckBox_Shutdown"
        Me.CheckBox_Shutdown.Size = New System.Drawing.Size(300, 17)
        Me.CheckBox_Shutdown.TabIndex = 0
        Me.CheckBox_Shutdown.Text = "Shut down the computer"
        Me.CheckBox_Shutdown.UseVisualStyleBackColor = True
        '
        'CheckBox_ExitWhenDone
        '
        Me.CheckBox_ExitWhenDone.Location = New System.Drawing.Point(6, 42)
        Me.CheckBox_ExitWhenDone.Name = "CheckBox_ExitWhenDone"
        Me.CheckBox_ExitWhenDone.Size = New System.Drawing.Size(300, 17)
        Me.CheckBox_ExitWhenDone.TabIndex = 1
        Me.CheckBox_ExitWhenDone.Text = "Exit the program"
        Me.CheckBox_ExitWhenDone.UseVisualStyleBackColor = True
        '
        'CheckBox_RunAtStartup
        '
        Me.CheckBox_RunAtStartup.Location = New System.Drawing.Point(6, 65)
        Me.CheckBox_RunAtStartup.Name = "CheckBox_RunAtStartup"
        Me.CheckBox_RunAtStartup.Size = New System.Drawing.Size(300, 17)
        Me.CheckBox_RunAtStartup.TabIndex = 2
        Me.CheckBox_RunAtStartup.Text = "Run at startup"
        Me.CheckBox_RunAtStartup.UseVisualStyleBackColor = True
        '
        'GroupBox_Options
        '
        Me.GroupBox_Options.Controls.Add(Me.CheckBox_BackupEvenIfCompared)
        Me.GroupBox_Options.Controls.Add(Me.LowPriority_CheckBox)
        Me.GroupBox_Options.Controls.Add(Me.optExcludeWMP)
        Me.GroupBox_Options.Controls.Add(Me.optExcludeITunes)
        Me.GroupBox_Options.Controls.Add(Me.opExcludeFiles)
        Me.GroupBox_Options.Controls.Add(Me.optExcludeEmailFiles)
        Me.GroupBox_Options.Controls.Add(Me.optExcludeHiddenFiles)
        Me.GroupBox_Options.Controls.Add(Me.optExcludeSystemFiles)
        Me.GroupBox_Options.Controls.Add(Me.chkExcludeTemporaryFiles)
        Me.GroupBox_Options.Controls.Add(Me.chkEncryption)
        Me.GroupBox_Options.Controls.Add(Me.chkMasterRunEnable)
        Me.GroupBox_Options.Controls.Add(Me.chkOverRideProgress)
        Me.GroupBox_Options.Controls.Add(Me.chkCompress)
        Me.GroupBox_Options.Controls.Add(Me.chkAutomaticDeleteOldArchives)
        Me.GroupBox_Options.Controls.Add(Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive)
        Me.GroupBox_Options.Controls.Add(Me.numDeleteOldArchivesWhenDiskThreshold)
        Me.GroupBox_Options.Controls.Add(Me.grpFileBackupSelection)
        Me.GroupBox_Options.Location = New System.Drawing.Point(342, 152)
        Me.GroupBox_Options.Name = "GroupBox_Options"
        Me.GroupBox_Options.Size = New System.Drawing.Size(332, 298)
        Me.GroupBox_Options.TabIndex = 3
        Me.GroupBox_Options.Text = "Options"
        Me.GroupBox_Options.TabStop = False
        '
        'CheckBox_BackupEvenIfCompared
        '
        Me.CheckBox_BackupEvenIfCompared.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox_BackupEvenIfCompared.Name = "CheckBox_BackupEvenIfCompared"
        Me.CheckBox_BackupEvenIfCompared.Size = New System.Drawing.Size(320, 17)
        Me.CheckBox_BackupEvenIfCompared.TabIndex = 0
        Me.CheckBox_BackupEvenIfCompared.Text = "Copy every file, even when unchanged"
        Me.CheckBox_BackupEvenIfCompared.UseVisualStyleBackColor = True
        '
        'LowPriority_CheckBox
        '
        Me.LowPriority_CheckBox.Location = New System.Drawing.Point(6, 38)
        Me.LowPriority_CheckBox.Name = "LowPriority_CheckBox"
        Me.LowPriority_CheckBox.Size = New System.Drawing.Size(320, 17)
        Me.LowPriority_CheckBox.TabIndex = 1
        Me.LowPriority_CheckBox.Text = "Low priority"
        Me.LowPriority_CheckBox.UseVisualStyleBackColor = True
        '
        'optExcludeWMP
        '
        Me.optExcludeWMP.Location = New System.Drawing.Point(6, 57)
        Me.optExcludeWMP.Name = "optExcludeWMP"
        Me.optExcludeWMP.Size = New System.Drawing.Size(155, 17)
        Me.optExcludeWMP.TabIndex = 2
        Me.optExcludeWMP.Text = "Exclude WMP media"
        Me.optExcludeWMP.UseVisualStyleBackColor = True
        '
        'optExcludeITunes
        '
        Me.optExcludeITunes.Location = New System.Drawing.Point(167, 57)
        Me.optExcludeITunes.Name = "optExcludeITunes"
        Me.optExcludeITunes.Size = New System.Drawing.Size(155, 17)
        Me.optExcludeITunes.TabIndex = 3
        Me.optExcludeITunes.Text = "Exclude iTunes media"
        Me.optExcludeITunes.UseVisualStyleBackColor = True
        '
        'opExcludeFiles
        '
        Me.opExcludeFiles.Location = New System.Drawing.Point(6, 76)
        Me.opExcludeFiles.Name = "opExcludeFiles"
        Me.opExcludeFiles.Size = New System.Drawing.Size(155, 17)
        Me.opExcludeFiles.TabIndex = 4
        Me.opExcludeFiles.Text = "Exclude media files"
        Me.opExcludeFiles.UseVisualStyleBackColor = True
        '
        'optExcludeEmailFiles
        '
        Me.optExcludeEmailFiles.Location = New System.Drawing.Point(167, 76)
        Me.optExcludeEmailFiles.Name = "optExcludeEmailFiles"
        Me.optExcludeEmailFiles.Size = New System.Drawing.Size(155, 17)
        Me.optExcludeEmailFiles.TabIndex = 5
        Me.optExcludeEmailFiles.Text = "Exclude email files"
        Me.optExcludeEmailFiles.UseVisualStyleBackColor = True
        '
        'optExcludeHiddenFiles
        '
        Me.optExcludeHiddenFiles.Location = New System.Drawing.Point(6, 95)
        Me.optExcludeHiddenFiles.Name = "optExcludeHiddenFiles"
        Me.optExcludeHiddenFiles.Size = New System.Drawing.Size(155, 17)
        Me.optExcludeHiddenFiles.TabIndex = 6
        Me.optExcludeHiddenFiles.Text = "Exclude hidden files"
        Me.optExcludeHiddenFiles.UseVisualStyleBackColor = True
        '
        'optExcludeSystemFiles
        '
        Me.optExcludeSystemFiles.Location = New System.Drawing.Point(167, 95)
        Me.optExcludeSystemFiles.Name = "optExcludeSystemFiles"
        Me.optExcludeSystemFiles.Size = New System.Drawing.Size(155, 17)
        Me.optExcludeSystemFiles.TabIndex = 7
        Me.optExcludeSystemFiles.Text = "Exclude system files"
        Me.optExcludeSystemFiles.UseVisualStyleBackColor = True
        '
        'chkExcludeTemporaryFiles
        '
        Me.chkExcludeTemporaryFiles.Location = New System.Drawing.Point(6, 114)
        Me.chkExcludeTemporaryFiles.Name = "chkExcludeTemporaryFiles"
        Me.chkExcludeTemporaryFiles.Size = New System.Drawing.Size(155, 17)
        Me.chkExcludeTemporaryFiles.TabIndex = 8
        Me.chkExcludeTemporaryFiles.Text = "Exclude temporary files"
        Me.chkExcludeTemporaryFiles.UseVisualStyleBackColor = True
        '
        'chkEncryption
        '
        Me.chkEncryption.Location = New System.Drawing.Point(167, 114)
        Me.chkEncryption.Name = "chkEncryption"
        Me.chkEncryption.Size = New System.Drawing.Size(155, 17)
        Me.chkEncryption.TabIndex = 9
        Me.chkEncryption.Text = "Encryption"
        Me.chkEncryption.UseVisualStyleBackColor = True
        '
        'chkMasterRunEnable
        '
        Me.chkMasterRunEnable.Location = New System.Drawing.Point(6, 133)
        Me.chkMasterRunEnable.Name = "chkMasterRunEnable"
        Me.chkMasterRunEnable.Size = New System.Drawing.Size(155, 17)
        Me.chkMasterRunEnable.TabIndex = 10
        Me.chkMasterRunEnable.Text = "Scan and ask"
        Me.chkMasterRunEnable.UseVisualStyleBackColor = True
        '
        'chkOverRideProgress
        '
        Me.chkOverRideProgress.Location = New System.Drawing.Point(167, 133)
        Me.chkOverRideProgress.Name = "chkOverRideProgress"
        Me.chkOverRideProgress.Size = New System.Drawing.Size(155, 17)
        Me.chkOverRideProgress.TabIndex = 11
        Me.chkOverRideProgress.Text = "Override progress"
        Me.chkOverRideProgress.UseVisualStyleBackColor = True
        '
        'chkCompress
        '
        Me.chkCompress.Location = New System.Drawing.Point(6, 152)
        Me.chkCompress.Name = "chkCompress"
        Me.chkCompress.Size = New System.Drawing.Size(155, 17)
        Me.chkCompress.TabIndex = 12
        Me.chkCompress.Text = "Compress"
        Me.chkCompress.UseVisualStyleBackColor = True
        '
        'chkAutomaticDeleteOldArchives
        '
        Me.chkAutomaticDeleteOldArchives.Location = New System.Drawing.Point(167, 152)
        Me.chkAutomaticDeleteOldArchives.Name = "chkAutomaticDeleteOldArchives"
        Me.chkAutomaticDeleteOldArchives.Size = New System.Drawing.Size(155, 17)
        Me.chkAutomaticDeleteOldArchives.TabIndex = 13
        Me.chkAutomaticDeleteOldArchives.Text = "Delete old archives"
        Me.chkAutomaticDeleteOldArchives.UseVisualStyleBackColor = True
        '
        'chkIncludeNoSelectedDirectoriesToIncrementalArchive
        '
        Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive.Location = New System.Drawing.Point(6, 171)
        Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive.Name = "chkIncludeNoSelectedDirectoriesToIncrementalArchive"
        Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive.Size = New System.Drawing.Size(320, 17)
        Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive.TabIndex = 14
        Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive.Text = "Include folders not selected in the incremental archive"
        Me.chkIncludeNoSelectedDirectoriesToIncrementalArchive.UseVisualStyleBackColor = True
        '
        'numDeleteOldArchivesWhenDiskThreshold
        '
        Me.numDeleteOldArchivesWhenDiskThreshold.Location = New System.Drawing.Point(6, 192)
        Me.numDeleteOldArchivesWhenDiskThreshold.Name = "numDeleteOldArchivesWhenDiskThreshold"
        Me.numDeleteOldArchivesWhenDiskThreshold.Size = New System.Drawing.Size(50, 20)
        Me.numDeleteOldArchivesWhenDiskThreshold.TabIndex = 15
        '
        'grpFileBackupSelection
        '
        Me.grpFileBackupSelection.Controls.Add(Me.optFileEnable)
        Me.grpFileBackupSelection.Controls.Add(Me.optFileIncremental)
        Me.grpFileBackupSelection.Controls.Add(Me.optFileDisable)
        Me.grpFileBackupSelection.Location = New System.Drawing.Point(6, 218)
        Me.grpFileBackupSelection.Name = "grpFileBackupSelection"
        Me.grpFileBackupSelection.Size = New System.Drawing.Size(320, 70)
        Me.grpFileBackupSelection.TabIndex = 16
        Me.grpFileBackupSelection.Text = "File backup"
        Me.grpFileBackupSelection.TabStop = False
        '
        'optFileEnable
        '
        Me.optFileEnable.Location = New System.Drawing.Point(6, 19)
        Me.optFileEnable.Name = "optFileEnable"
        Me.optFileEnable.Size = New System.Drawing.Size(100, 17)
        Me.optFileEnable.TabIndex = 0
        Me.optFileEnable.Text = "Full"
        Me.optFileEnable.UseVisualStyleBackColor = True
        '
        'optFileIncremental
        '
        Me.optFileIncremental.Location = New System.Drawing.Point(112, 19)
        Me.optFileIncremental.Name = "optFileIncremental"
        Me.optFileIncremental.Size = New System.Drawing.Size(100, 17)
        Me.optFileIncremental.TabIndex = 1
        Me.optFileIncremental.Text = "Incremental"
        Me.optFileIncremental.UseVisualStyleBackColor = True
        '
        'optFileDisable
        '
        Me.optFileDisable.Location = New System.Drawing.Point(218, 19)
        Me.optFileDisable.Name = "optFileDisable"
        Me.optFileDisable.Size = New System.Drawing.Size(96, 17)
        Me.optFileDisable.TabIndex = 2
        Me.optFileDisable.Text = "Normal"
        Me.optFileDisable.UseVisualStyleBackColor = True
        '
        'Log_TabPage
        '
        Me.Log_TabPage.Controls.Add(Me.ListBox_Log)
        Me.Log_TabPage.Location = New System.Drawing.Point(4, 22)
        Me.Log_TabPage.Name = "Log_TabPage"
        Me.Log_TabPage.Size = New System.Drawing.Size(680, 456)
        Me.Log_TabPage.TabIndex = 2
        Me.Log_TabPage.Text = "Log"
        Me.Log_TabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.Log_TabPage.UseVisualStyleBackColor = True
        '
        'ListBox_Log
        '
        Me.ListBox_Log.Location = New System.Drawing.Point(3, 3)
        Me.ListBox_Log.Name = "ListBox_Log"
        Me.ListBox_Log.Size = New System.Drawing.Size(674, 450)
        Me.ListBox_Log.TabIndex = 0
        Me.ListBox_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBox_Log.FormattingEnabled = True
        Me.ListBox_Log.HorizontalScrollbar = True
        Me.ListBox_Log.IntegralHeight = False
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.OptionsToolStripMenuItem.Text = "Options..."
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RegisterToolStripMenuItem, Me.EmailSupportToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.RegisterToolStripMenuItem.Text = "Register..."
        '
        'EmailSupportToolStripMenuItem
        '
        Me.EmailSupportToolStripMenuItem.Name = "EmailSupportToolStripMenuItem"
        Me.EmailSupportToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.EmailSupportToolStripMenuItem.Text = "Email support..."
        '
        'ContextMenuStrip_TrayIcon
        '
        Me.ContextMenuStrip_TrayIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_StartStop, Me.ToolStripMenuItem_ExitProgram})
        Me.ContextMenuStrip_TrayIcon.Name = "ContextMenuStrip_TrayIcon"
        Me.ContextMenuStrip_TrayIcon.Size = New System.Drawing.Size(141, 48)
        '
        'ToolStripMenuItem_StartStop
        '
        Me.ToolStripMenuItem_StartStop.Name = "ToolStripMenuItem_StartStop"
        Me.ToolStripMenuItem_StartStop.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem_StartStop.Text = "Start backup"
        '
        'ToolStripMenuItem_ExitProgram
        '
        Me.ToolStripMenuItem_ExitProgram.Name = "ToolStripMenuItem_ExitProgram"
        Me.ToolStripMenuItem_ExitProgram.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem_ExitProgram.Text = "Exit"
        '
        'btnStop
        '
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.Text = "Stop"
        '
        'btnShowStartup
        '
        Me.btnShowStartup.Name = "btnShowStartup"
        Me.btnShowStartup.Size = New System.Drawing.Size(75, 23)
        Me.btnShowStartup.Text = "Show startup"
        '
        'btnStartupFilesBackupAndClean
        '
        Me.btnStartupFilesBackupAndClean.Name = "btnStartupFilesBackupAndClean"
        Me.btnStartupFilesBackupAndClean.Size = New System.Drawing.Size(75, 23)
        Me.btnStartupFilesBackupAndClean.Text = "Back up and clean"
        '
        'btnStartupFilesUndo
        '
        Me.btnStartupFilesUndo.Name = "btnStartupFilesUndo"
        Me.btnStartupFilesUndo.Size = New System.Drawing.Size(75, 23)
        Me.btnStartupFilesUndo.Text = "Undo"
        '
        'pnlVIEWSTARTUPLOG
        '
        Me.pnlVIEWSTARTUPLOG.Name = "pnlVIEWSTARTUPLOG"
        Me.pnlVIEWSTARTUPLOG.Size = New System.Drawing.Size(200, 100)
        '
        'PelneVel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 562)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Main_TabControl)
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
        Me.Main_TabControl.ResumeLayout(False)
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
        Me.Backup_TabPage.ResumeLayout(False)
        Me.GroupBox_SourceDir.ResumeLayout(False)
        Me.GroupBox_SourceDir.PerformLayout()
        Me.Options_TabPage.ResumeLayout(False)
        Me.GroupBox_Log.ResumeLayout(False)
        Me.GroupBox_Log.PerformLayout()
        Me.GroupBox_ContinueslyBackup.ResumeLayout(False)
        Me.GroupBox_ContinueslyBackup.PerformLayout()
        Me.GroupBox_StartupShutDown.ResumeLayout(False)
        Me.GroupBox_StartupShutDown.PerformLayout()
        Me.GroupBox_Options.ResumeLayout(False)
        Me.GroupBox_Options.PerformLayout()
        Me.grpFileBackupSelection.ResumeLayout(False)
        Me.grpFileBackupSelection.PerformLayout()
        Me.Log_TabPage.ResumeLayout(False)
        CType(Me.NumericUpDown_RunEveryMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDeleteOldArchivesWhenDiskThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip_TrayIcon.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lb_status As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents la_version As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_logo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mn_site As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_backup As System.Windows.Forms.Button
    Friend WithEvents bt_restore As System.Windows.Forms.Button
    Friend WithEvents lb_backup As System.Windows.Forms.Label
    Friend WithEvents bt_deselect As System.Windows.Forms.Button
    Friend WithEvents bt_selectall As System.Windows.Forms.Button
    Friend WithEvents ls_lib_nocheck As System.Windows.Forms.ListBox
    Friend WithEvents bt_browse As System.Windows.Forms.Button
    Friend WithEvents bt_delete As System.Windows.Forms.Button
    Friend WithEvents ls_logic As System.Windows.Forms.ListBox
    Friend WithEvents lb_logic As System.Windows.Forms.Label
    Friend WithEvents bt_nav_l As System.Windows.Forms.Button
    Friend WithEvents tb_logic As System.Windows.Forms.TextBox
    Friend WithEvents ckb_fullscreen As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_clawin7 As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_cwm As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_bypass As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_perms As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_emmc As System.Windows.Forms.CheckBox
    Friend WithEvents bt_filecreate As System.Windows.Forms.Button
    Friend WithEvents ckb_scp As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_devmount As System.Windows.Forms.CheckBox
    Friend WithEvents gb_codes As System.Windows.Forms.GroupBox
    Friend WithEvents cb_pulled As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_terminate As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_abort As System.Windows.Forms.CheckBox
    Friend WithEvents ls_smali As System.Windows.Forms.ListBox
    Friend WithEvents Page_1 As System.Windows.Forms.TabPage
    Friend WithEvents Page_2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents ckb_adv As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2b As System.Windows.Forms.GroupBox
    Friend WithEvents r_encrypt As System.Windows.Forms.RadioButton
    Friend WithEvents r_store As System.Windows.Forms.RadioButton
    Friend WithEvents lb_gen As System.Windows.Forms.Label
    Friend WithEvents lb_cores As System.Windows.Forms.Label
    Friend WithEvents num_threads As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckb_compress As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ls_adb As System.Windows.Forms.Label
    Friend WithEvents lb_dev As System.Windows.Forms.Label
    Friend WithEvents lb_managed As System.Windows.Forms.Label
    Friend WithEvents lb_help As System.Windows.Forms.Label
    Friend WithEvents lb_support As System.Windows.Forms.Label
    Friend WithEvents lb_trans As System.Windows.Forms.Label
    Friend WithEvents lb_donate As System.Windows.Forms.Label
    Friend WithEvents lb_created As System.Windows.Forms.Label
    Friend WithEvents lb_title As System.Windows.Forms.Label
    Friend WithEvents lb_tsrteam As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ckb_autosynname As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_autoserip As System.Windows.Forms.CheckBox
    Friend WithEvents cb_paths As System.Windows.Forms.CheckBox
    Friend WithEvents ckb_scpmode As System.Windows.Forms.CheckBox
    Friend WithEvents ls_read As System.Windows.Forms.ListBox
    Friend WithEvents ckb_daemon As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents timer_read As System.Windows.Forms.Timer
    Friend WithEvents timer_state As System.Windows.Forms.Timer
    Friend WithEvents timer_write As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyPathToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblBackupDir As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents pctStatus As System.Windows.Forms.PictureBox
    Friend WithEvents cmdSetBackupServer As System.Windows.Forms.Button
    Friend WithEvents cmdOpenRoutineBackupDir As System.Windows.Forms.LinkLabel
    Friend WithEvents lblInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents optExcludeWMP As System.Windows.Forms.CheckBox
    Friend WithEvents optExcludeITunes As System.Windows.Forms.CheckBox
    Friend WithEvents opExcludeFiles As System.Windows.Forms.CheckBox
    Friend WithEvents optExcludeEmailFiles As System.Windows.Forms.CheckBox
    Friend WithEvents optExcludeHiddenFiles As System.Windows.Forms.CheckBox
    Friend WithEvents optExcludeSystemFiles As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeTemporaryFiles As System.Windows.Forms.CheckBox
    Friend WithEvents chkEncryption As System.Windows.Forms.CheckBox
    Friend WithEvents chkMasterRunEnable As System.Windows.Forms.CheckBox
    Friend WithEvents chkOverRideProgress As System.Windows.Forms.CheckBox
    Friend WithEvents numDeleteOldArchivesWhenDiskThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents optFileEnable As System.Windows.Forms.RadioButton
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnShowStartup As System.Windows.Forms.Button
    Friend WithEvents btnStartupFilesBackupAndClean As System.Windows.Forms.Button
    Friend WithEvents btnStartupFilesUndo As System.Windows.Forms.Button
    Friend WithEvents pnlVIEWSTARTUPLOG As System.Windows.Forms.Panel

End Class
