Partial Class mainFrm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainFrm))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ProgressBarBR = New System.Windows.Forms.ToolStripProgressBar()
        Me.StatusBarLabelMain = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusTxt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ExitBtn = New System.Windows.Forms.Button()
        Me.messageLbl = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SSAXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.retryBtn = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BackupWizardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoBackupTimer = New System.Windows.Forms.Timer(Me.components)
        Me.DevTestBackupBtn = New System.Windows.Forms.Button()
        Me.EventLog1 = New System.Diagnostics.EventLog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabAdminsitrator = New System.Windows.Forms.TabPage()
        Me.SplitContainerAdmin = New System.Windows.Forms.SplitContainer()
        Me.SplitContainerSysInfo = New System.Windows.Forms.SplitContainer()
        Me.GridSystems = New System.Windows.Forms.ListView()
        Me.aMachineID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.aIPAddress = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.aDeployable = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.aDeployed = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.aVersion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.aRunning = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TCNetEditionConfig = New System.Windows.Forms.TabControl()
        Me.pageServerConfig = New System.Windows.Forms.TabPage()
        Me.srvBackupPathTxt = New System.Windows.Forms.Label()
        Me.srvBackupPathLbl = New System.Windows.Forms.Label()
        Me.srvDbPathTxt = New System.Windows.Forms.Label()
        Me.srvDescriptionLbl = New System.Windows.Forms.Label()
        Me.srvDbPathLbl = New System.Windows.Forms.Label()
        Me.srvDomainNameTxt = New System.Windows.Forms.Label()
        Me.srvDomainNameLbl = New System.Windows.Forms.Label()
        Me.srvNameTxt = New System.Windows.Forms.Label()
        Me.srvNameLbl = New System.Windows.Forms.Label()
        Me.pageClientConfig = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.srvDaysToKeep = New System.Windows.Forms.ComboBox()
        Me.srvEnforceCanExitChk = New System.Windows.Forms.CheckBox()
        Me.srvEnforceScheduleChk = New System.Windows.Forms.CheckBox()
        Me.srvEnforceSelectionsChk = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.saveClientBtn = New System.Windows.Forms.Button()
        Me.Tab_OtherSettings = New System.Windows.Forms.TabPage()
        Me.saveOtherSettingsBtn = New System.Windows.Forms.Button()
        Me.srvDailyReportChk = New System.Windows.Forms.CheckBox()
        Me.srvEmailAddressTxt = New System.Windows.Forms.TextBox()
        Me.srvEmailAddressLbl = New System.Windows.Forms.Label()
        Me.srvSMTPTxt = New System.Windows.Forms.TextBox()
        Me.srvSMTPLbl = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ScanMachineBtn = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.ForceBackupBtn = New System.Windows.Forms.Button()
        Me.ClientUnInstallBtn = New System.Windows.Forms.Button()
        Me.ClientInstallBtn = New System.Windows.Forms.Button()
        Me.TabTools = New System.Windows.Forms.TabPage()
        Me.lastBackupTxt = New System.Windows.Forms.Label()
        Me.lastBackupLbl = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ProductTxt = New System.Windows.Forms.Label()
        Me.LblProduct = New System.Windows.Forms.Label()
        Me.CurrUserTxt = New System.Windows.Forms.Label()
        Me.FullProfilePathTxt = New System.Windows.Forms.Label()
        Me.LblCurrUser = New System.Windows.Forms.Label()
        Me.LblFullSettingsDir = New System.Windows.Forms.Label()
        Me.OpSysTxt = New System.Windows.Forms.Label()
        Me.LblOpSys = New System.Windows.Forms.Label()
        Me.LocalProfilePathTxt = New System.Windows.Forms.Label()
        Me.LblLocalSettingsDir = New System.Windows.Forms.Label()
        Me.InstallRootPathTxt = New System.Windows.Forms.Label()
        Me.LblOfficeDir = New System.Windows.Forms.Label()
        Me.TabGeneral = New System.Windows.Forms.TabPage()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.HistoryView = New System.Windows.Forms.ListView()
        Me.hBackupID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hUserID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hBackupDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hResult = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hType = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hAbleToRestore = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hMachineID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.NextBackupDateLbl = New System.Windows.Forms.Label()
        Me.LblNextAutoBackup = New System.Windows.Forms.Label()
        Me.LastBackupDateTxt = New System.Windows.Forms.Label()
        Me.LblLastBackupDate = New System.Windows.Forms.Label()
        Me.RestoreBtn = New System.Windows.Forms.Button()
        Me.RemoveSelectedBtn = New System.Windows.Forms.Button()
        Me.BackupBtn = New System.Windows.Forms.Button()
        Me.BU_AdvancedBtn = New System.Windows.Forms.Button()
        Me.BackupLabel = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TCMain = New System.Windows.Forms.TabControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.LicExpDateTxt = New System.Windows.Forms.Label()
        Me.LicExpDateLbl = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAdminsitrator.SuspendLayout()
        Me.SplitContainerAdmin.Panel1.SuspendLayout()
        Me.SplitContainerAdmin.Panel2.SuspendLayout()
        Me.SplitContainerAdmin.SuspendLayout()
        Me.SplitContainerSysInfo.Panel1.SuspendLayout()
        Me.SplitContainerSysInfo.Panel2.SuspendLayout()
        Me.SplitContainerSysInfo.SuspendLayout()
        Me.TCNetEditionConfig.SuspendLayout()
        Me.pageServerConfig.SuspendLayout()
        Me.pageClientConfig.SuspendLayout()
        Me.Tab_OtherSettings.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTools.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabGeneral.SuspendLayout()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TCMain.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBarBR, Me.StatusBarLabelMain, Me.StatusTxt})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 450)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(750, 30)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ProgressBarBR
        '
        Me.ProgressBarBR.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ProgressBarBR.AutoSize = False
        Me.ProgressBarBR.Name = "ProgressBarBR"
        Me.ProgressBarBR.Size = New System.Drawing.Size(100, 24)
        Me.ProgressBarBR.Visible = False
        '
        'StatusBarLabelMain
        '
        Me.StatusBarLabelMain.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBarLabelMain.Name = "StatusBarLabelMain"
        Me.StatusBarLabelMain.Size = New System.Drawing.Size(0, 25)
        Me.StatusBarLabelMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusTxt
        '
        Me.StatusTxt.Name = "StatusTxt"
        Me.StatusTxt.Size = New System.Drawing.Size(238, 25)
        Me.StatusTxt.Text = "Welcome to Office 2007 Backup Wizard Pro!"
        '
        'ExitBtn
        '
        Me.ExitBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ExitBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ExitBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitBtn.Location = New System.Drawing.Point(2, 17)
        Me.ExitBtn.Name = "ExitBtn"
        Me.ExitBtn.Size = New System.Drawing.Size(157, 23)
        Me.ExitBtn.TabIndex = 11
        Me.ExitBtn.Text = "E&xit"
        Me.ExitBtn.UseVisualStyleBackColor = False
        '
        'messageLbl
        '
        Me.messageLbl.AutoSize = True
        Me.messageLbl.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.messageLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.messageLbl.Location = New System.Drawing.Point(13, 6)
        Me.messageLbl.Name = "messageLbl"
        Me.messageLbl.Size = New System.Drawing.Size(0, 18)
        Me.messageLbl.TabIndex = 12
        Me.messageLbl.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.MenuBar
        Me.MenuStrip1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(750, 24)
        Me.MenuStrip1.TabIndex = 13
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImportToolStripMenuItem, Me.CloseToolStripMenuItem, Me.SSAXToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ImportToolStripMenuItem
        '
        Me.ImportToolStripMenuItem.Name = "ImportToolStripMenuItem"
        Me.ImportToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ImportToolStripMenuItem.Text = "&Import"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CloseToolStripMenuItem.Text = "E&xit"
        '
        'SSAXToolStripMenuItem
        '
        Me.SSAXToolStripMenuItem.Name = "SSAXToolStripMenuItem"
        Me.SSAXToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.SSAXToolStripMenuItem.Text = "S&top Schedule and Exit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.DocumentationToolStripMenuItem, Me.RegisterToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AboutToolStripMenuItem.Text = "&About"
        '
        'DocumentationToolStripMenuItem
        '
        Me.DocumentationToolStripMenuItem.Name = "DocumentationToolStripMenuItem"
        Me.DocumentationToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DocumentationToolStripMenuItem.Text = "&Documentation"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'retryBtn
        '
        Me.retryBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.retryBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.retryBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retryBtn.Location = New System.Drawing.Point(12, 27)
        Me.retryBtn.Name = "retryBtn"
        Me.retryBtn.Size = New System.Drawing.Size(75, 23)
        Me.retryBtn.TabIndex = 14
        Me.retryBtn.Text = "Retr&y"
        Me.retryBtn.UseVisualStyleBackColor = False
        Me.retryBtn.Visible = False
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Your Office 2007 Setings  Backup Schedule."
        Me.NotifyIcon1.BalloonTipTitle = "O2007 Settings Backup"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Office 2007 Settings Backup Scheduler"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupWizardToolStripMenuItem, Me.OptionsToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(143, 70)
        '
        'BackupWizardToolStripMenuItem
        '
        Me.BackupWizardToolStripMenuItem.Name = "BackupWizardToolStripMenuItem"
        Me.BackupWizardToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.BackupWizardToolStripMenuItem.Text = "Show Wizard"
        '
        'OptionsToolStripMenuItem1
        '
        Me.OptionsToolStripMenuItem1.Name = "OptionsToolStripMenuItem1"
        Me.OptionsToolStripMenuItem1.Size = New System.Drawing.Size(142, 22)
        Me.OptionsToolStripMenuItem1.Text = "Options"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'AutoBackupTimer
        '
        Me.AutoBackupTimer.Interval = 1200000
        '
        'DevTestBackupBtn
        '
        Me.DevTestBackupBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.DevTestBackupBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.DevTestBackupBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DevTestBackupBtn.Location = New System.Drawing.Point(3, 10)
        Me.DevTestBackupBtn.Name = "DevTestBackupBtn"
        Me.DevTestBackupBtn.Size = New System.Drawing.Size(157, 23)
        Me.DevTestBackupBtn.TabIndex = 15
        Me.DevTestBackupBtn.Text = "Backup in 10 seconds"
        Me.DevTestBackupBtn.UseVisualStyleBackColor = False
        Me.DevTestBackupBtn.Visible = False
        '
        'EventLog1
        '
        Me.EventLog1.Log = "Application"
        Me.EventLog1.Source = "OfficeSettingsBackup"
        Me.EventLog1.SynchronizingObject = Me
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "osbuwHelp.chm"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabAdminsitrator
        '
        Me.TabAdminsitrator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabAdminsitrator.Controls.Add(Me.SplitContainerAdmin)
        Me.TabAdminsitrator.Location = New System.Drawing.Point(4, 24)
        Me.TabAdminsitrator.Name = "TabAdminsitrator"
        Me.TabAdminsitrator.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAdminsitrator.Size = New System.Drawing.Size(742, 340)
        Me.TabAdminsitrator.TabIndex = 4
        Me.TabAdminsitrator.Text = "Administrator"
        '
        'SplitContainerAdmin
        '
        Me.SplitContainerAdmin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainerAdmin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerAdmin.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerAdmin.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainerAdmin.Name = "SplitContainerAdmin"
        '
        'SplitContainerAdmin.Panel1
        '
        Me.SplitContainerAdmin.Panel1.Controls.Add(Me.SplitContainerSysInfo)
        Me.SplitContainerAdmin.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainerAdmin.Panel2
        '
        Me.SplitContainerAdmin.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.PictureBox5)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.PictureBox2)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.ScanMachineBtn)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.Label5)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.Label3)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.Button10)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.ForceBackupBtn)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.ClientUnInstallBtn)
        Me.SplitContainerAdmin.Panel2.Controls.Add(Me.ClientInstallBtn)
        Me.SplitContainerAdmin.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainerAdmin.Size = New System.Drawing.Size(736, 334)
        Me.SplitContainerAdmin.SplitterDistance = 533
        Me.SplitContainerAdmin.TabIndex = 0
        '
        'SplitContainerSysInfo
        '
        Me.SplitContainerSysInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerSysInfo.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainerSysInfo.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerSysInfo.Name = "SplitContainerSysInfo"
        Me.SplitContainerSysInfo.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerSysInfo.Panel1
        '
        Me.SplitContainerSysInfo.Panel1.Controls.Add(Me.GridSystems)
        Me.SplitContainerSysInfo.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainerSysInfo.Panel2
        '
        Me.SplitContainerSysInfo.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainerSysInfo.Panel2.Controls.Add(Me.TCNetEditionConfig)
        Me.SplitContainerSysInfo.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainerSysInfo.Size = New System.Drawing.Size(531, 332)
        Me.SplitContainerSysInfo.SplitterDistance = 161
        Me.SplitContainerSysInfo.TabIndex = 1
        '
        'GridSystems
        '
        Me.GridSystems.AllowColumnReorder = True
        Me.GridSystems.BackColor = System.Drawing.Color.White
        Me.GridSystems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridSystems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.aMachineID, Me.aIPAddress, Me.aDeployable, Me.aDeployed, Me.aVersion, Me.aRunning})
        Me.GridSystems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSystems.FullRowSelect = True
        Me.GridSystems.GridLines = True
        Me.GridSystems.Location = New System.Drawing.Point(0, 0)
        Me.GridSystems.MultiSelect = False
        Me.GridSystems.Name = "GridSystems"
        Me.GridSystems.Size = New System.Drawing.Size(531, 161)
        Me.GridSystems.TabIndex = 1
        Me.GridSystems.UseCompatibleStateImageBehavior = False
        Me.GridSystems.View = System.Windows.Forms.View.Details
        '
        'aMachineID
        '
        Me.aMachineID.Text = "Machine"
        Me.aMachineID.Width = 120
        '
        'aIPAddress
        '
        Me.aIPAddress.Text = "IPAddress"
        Me.aIPAddress.Width = 100
        '
        'aDeployable
        '
        Me.aDeployable.Text = "Deployable"
        Me.aDeployable.Width = 80
        '
        'aDeployed
        '
        Me.aDeployed.Text = "Deployed"
        Me.aDeployed.Width = 100
        '
        'aVersion
        '
        Me.aVersion.Text = "Version"
        '
        'aRunning
        '
        Me.aRunning.Text = "Is Running"
        Me.aRunning.Width = 100
        '
        'TCNetEditionConfig
        '
        Me.TCNetEditionConfig.Controls.Add(Me.pageServerConfig)
        Me.TCNetEditionConfig.Controls.Add(Me.pageClientConfig)
        Me.TCNetEditionConfig.Controls.Add(Me.Tab_OtherSettings)
        Me.TCNetEditionConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCNetEditionConfig.Location = New System.Drawing.Point(0, 0)
        Me.TCNetEditionConfig.Name = "TCNetEditionConfig"
        Me.TCNetEditionConfig.SelectedIndex = 0
        Me.TCNetEditionConfig.Size = New System.Drawing.Size(531, 167)
        Me.TCNetEditionConfig.TabIndex = 0
        '
        'pageServerConfig
        '
        Me.pageServerConfig.Controls.Add(Me.srvBackupPathTxt)
        Me.pageServerConfig.Controls.Add(Me.srvBackupPathLbl)
        Me.pageServerConfig.Controls.Add(Me.srvDbPathTxt)
        Me.pageServerConfig.Controls.Add(Me.srvDescriptionLbl)
        Me.pageServerConfig.Controls.Add(Me.srvDbPathLbl)
        Me.pageServerConfig.Controls.Add(Me.srvDomainNameTxt)
        Me.pageServerConfig.Controls.Add(Me.srvDomainNameLbl)
        Me.pageServerConfig.Controls.Add(Me.srvNameTxt)
        Me.pageServerConfig.Controls.Add(Me.srvNameLbl)
        Me.pageServerConfig.Location = New System.Drawing.Point(4, 24)
        Me.pageServerConfig.Name = "pageServerConfig"
        Me.pageServerConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.pageServerConfig.Size = New System.Drawing.Size(523, 139)
        Me.pageServerConfig.TabIndex = 0
        Me.pageServerConfig.Text = "Server Configuration"
        Me.pageServerConfig.UseVisualStyleBackColor = True
        '
        'srvBackupPathTxt
        '
        Me.srvBackupPathTxt.AutoSize = True
        Me.srvBackupPathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvBackupPathTxt.ForeColor = System.Drawing.Color.DimGray
        Me.srvBackupPathTxt.Location = New System.Drawing.Point(112, 101)
        Me.srvBackupPathTxt.Name = "srvBackupPathTxt"
        Me.srvBackupPathTxt.Size = New System.Drawing.Size(58, 15)
        Me.srvBackupPathTxt.TabIndex = 12
        Me.srvBackupPathTxt.Text = "Unknown"
        '
        'srvBackupPathLbl
        '
        Me.srvBackupPathLbl.AutoSize = True
        Me.srvBackupPathLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvBackupPathLbl.ForeColor = System.Drawing.Color.Black
        Me.srvBackupPathLbl.Location = New System.Drawing.Point(25, 101)
        Me.srvBackupPathLbl.Name = "srvBackupPathLbl"
        Me.srvBackupPathLbl.Size = New System.Drawing.Size(81, 15)
        Me.srvBackupPathLbl.TabIndex = 11
        Me.srvBackupPathLbl.Text = "Backup Path: "
        Me.srvBackupPathLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'srvDbPathTxt
        '
        Me.srvDbPathTxt.AutoSize = True
        Me.srvDbPathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDbPathTxt.ForeColor = System.Drawing.Color.DimGray
        Me.srvDbPathTxt.Location = New System.Drawing.Point(112, 79)
        Me.srvDbPathTxt.Name = "srvDbPathTxt"
        Me.srvDbPathTxt.Size = New System.Drawing.Size(58, 15)
        Me.srvDbPathTxt.TabIndex = 10
        Me.srvDbPathTxt.Text = "Unknown"
        '
        'srvDescriptionLbl
        '
        Me.srvDescriptionLbl.AutoSize = True
        Me.srvDescriptionLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDescriptionLbl.Location = New System.Drawing.Point(7, 7)
        Me.srvDescriptionLbl.Name = "srvDescriptionLbl"
        Me.srvDescriptionLbl.Size = New System.Drawing.Size(336, 15)
        Me.srvDescriptionLbl.TabIndex = 8
        Me.srvDescriptionLbl.Text = "These settings show how your Network Edition is configured"
        '
        'srvDbPathLbl
        '
        Me.srvDbPathLbl.AutoSize = True
        Me.srvDbPathLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDbPathLbl.ForeColor = System.Drawing.Color.Black
        Me.srvDbPathLbl.Location = New System.Drawing.Point(13, 79)
        Me.srvDbPathLbl.Name = "srvDbPathLbl"
        Me.srvDbPathLbl.Size = New System.Drawing.Size(93, 15)
        Me.srvDbPathLbl.TabIndex = 4
        Me.srvDbPathLbl.Text = "Database Path: "
        Me.srvDbPathLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'srvDomainNameTxt
        '
        Me.srvDomainNameTxt.AutoSize = True
        Me.srvDomainNameTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDomainNameTxt.ForeColor = System.Drawing.Color.DimGray
        Me.srvDomainNameTxt.Location = New System.Drawing.Point(112, 57)
        Me.srvDomainNameTxt.Name = "srvDomainNameTxt"
        Me.srvDomainNameTxt.Size = New System.Drawing.Size(58, 15)
        Me.srvDomainNameTxt.TabIndex = 3
        Me.srvDomainNameTxt.Text = "Unknown"
        '
        'srvDomainNameLbl
        '
        Me.srvDomainNameLbl.AutoSize = True
        Me.srvDomainNameLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDomainNameLbl.ForeColor = System.Drawing.Color.Black
        Me.srvDomainNameLbl.Location = New System.Drawing.Point(16, 57)
        Me.srvDomainNameLbl.Name = "srvDomainNameLbl"
        Me.srvDomainNameLbl.Size = New System.Drawing.Size(90, 15)
        Me.srvDomainNameLbl.TabIndex = 2
        Me.srvDomainNameLbl.Text = "Domain Name: "
        Me.srvDomainNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'srvNameTxt
        '
        Me.srvNameTxt.AutoSize = True
        Me.srvNameTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvNameTxt.ForeColor = System.Drawing.Color.DimGray
        Me.srvNameTxt.Location = New System.Drawing.Point(112, 35)
        Me.srvNameTxt.Name = "srvNameTxt"
        Me.srvNameTxt.Size = New System.Drawing.Size(58, 15)
        Me.srvNameTxt.TabIndex = 1
        Me.srvNameTxt.Text = "Unknown"
        '
        'srvNameLbl
        '
        Me.srvNameLbl.AutoSize = True
        Me.srvNameLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvNameLbl.ForeColor = System.Drawing.Color.Black
        Me.srvNameLbl.Location = New System.Drawing.Point(25, 35)
        Me.srvNameLbl.Name = "srvNameLbl"
        Me.srvNameLbl.Size = New System.Drawing.Size(81, 15)
        Me.srvNameLbl.TabIndex = 0
        Me.srvNameLbl.Text = "Server Name: "
        Me.srvNameLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pageClientConfig
        '
        Me.pageClientConfig.Controls.Add(Me.Label2)
        Me.pageClientConfig.Controls.Add(Me.srvDaysToKeep)
        Me.pageClientConfig.Controls.Add(Me.srvEnforceCanExitChk)
        Me.pageClientConfig.Controls.Add(Me.srvEnforceScheduleChk)
        Me.pageClientConfig.Controls.Add(Me.srvEnforceSelectionsChk)
        Me.pageClientConfig.Controls.Add(Me.Label1)
        Me.pageClientConfig.Controls.Add(Me.saveClientBtn)
        Me.pageClientConfig.Location = New System.Drawing.Point(4, 24)
        Me.pageClientConfig.Name = "pageClientConfig"
        Me.pageClientConfig.Padding = New System.Windows.Forms.Padding(3)
        Me.pageClientConfig.Size = New System.Drawing.Size(523, 139)
        Me.pageClientConfig.TabIndex = 2
        Me.pageClientConfig.Text = "Client Configuration"
        Me.pageClientConfig.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(40, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 15)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Backups to keep"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'srvDaysToKeep
        '
        Me.srvDaysToKeep.FormattingEnabled = True
        Me.srvDaysToKeep.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7"})
        Me.srvDaysToKeep.Location = New System.Drawing.Point(144, 107)
        Me.srvDaysToKeep.Name = "srvDaysToKeep"
        Me.srvDaysToKeep.Size = New System.Drawing.Size(44, 23)
        Me.srvDaysToKeep.TabIndex = 13
        '
        'srvEnforceCanExitChk
        '
        Me.srvEnforceCanExitChk.AutoSize = True
        Me.srvEnforceCanExitChk.Location = New System.Drawing.Point(43, 84)
        Me.srvEnforceCanExitChk.Name = "srvEnforceCanExitChk"
        Me.srvEnforceCanExitChk.Size = New System.Drawing.Size(169, 19)
        Me.srvEnforceCanExitChk.TabIndex = 12
        Me.srvEnforceCanExitChk.Text = "Users can exit application"
        Me.srvEnforceCanExitChk.UseVisualStyleBackColor = True
        '
        'srvEnforceScheduleChk
        '
        Me.srvEnforceScheduleChk.AutoSize = True
        Me.srvEnforceScheduleChk.Location = New System.Drawing.Point(43, 61)
        Me.srvEnforceScheduleChk.Name = "srvEnforceScheduleChk"
        Me.srvEnforceScheduleChk.Size = New System.Drawing.Size(181, 19)
        Me.srvEnforceScheduleChk.TabIndex = 11
        Me.srvEnforceScheduleChk.Text = "Enforce my backup schedule"
        Me.srvEnforceScheduleChk.UseVisualStyleBackColor = True
        '
        'srvEnforceSelectionsChk
        '
        Me.srvEnforceSelectionsChk.AutoSize = True
        Me.srvEnforceSelectionsChk.Location = New System.Drawing.Point(43, 38)
        Me.srvEnforceSelectionsChk.Name = "srvEnforceSelectionsChk"
        Me.srvEnforceSelectionsChk.Size = New System.Drawing.Size(187, 19)
        Me.srvEnforceSelectionsChk.TabIndex = 10
        Me.srvEnforceSelectionsChk.Text = "Enforce my backup selections"
        Me.srvEnforceSelectionsChk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 15)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "These settings affect the application configuration for ALL clients."
        '
        'saveClientBtn
        '
        Me.saveClientBtn.Location = New System.Drawing.Point(408, 6)
        Me.saveClientBtn.Name = "saveClientBtn"
        Me.saveClientBtn.Size = New System.Drawing.Size(108, 23)
        Me.saveClientBtn.TabIndex = 8
        Me.saveClientBtn.Text = "Apply Changes"
        Me.saveClientBtn.UseVisualStyleBackColor = True
        '
        'Tab_OtherSettings
        '
        Me.Tab_OtherSettings.Controls.Add(Me.saveOtherSettingsBtn)
        Me.Tab_OtherSettings.Controls.Add(Me.srvDailyReportChk)
        Me.Tab_OtherSettings.Controls.Add(Me.srvEmailAddressTxt)
        Me.Tab_OtherSettings.Controls.Add(Me.srvEmailAddressLbl)
        Me.Tab_OtherSettings.Controls.Add(Me.srvSMTPTxt)
        Me.Tab_OtherSettings.Controls.Add(Me.srvSMTPLbl)
        Me.Tab_OtherSettings.Location = New System.Drawing.Point(4, 24)
        Me.Tab_OtherSettings.Name = "Tab_OtherSettings"
        Me.Tab_OtherSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_OtherSettings.Size = New System.Drawing.Size(523, 139)
        Me.Tab_OtherSettings.TabIndex = 3
        Me.Tab_OtherSettings.Text = "Other Settings"
        Me.Tab_OtherSettings.UseVisualStyleBackColor = True
        '
        'saveOtherSettingsBtn
        '
        Me.saveOtherSettingsBtn.Location = New System.Drawing.Point(408, 6)
        Me.saveOtherSettingsBtn.Name = "saveOtherSettingsBtn"
        Me.saveOtherSettingsBtn.Size = New System.Drawing.Size(108, 23)
        Me.saveOtherSettingsBtn.TabIndex = 24
        Me.saveOtherSettingsBtn.Text = "Apply Changes"
        Me.saveOtherSettingsBtn.UseVisualStyleBackColor = True
        '
        'srvDailyReportChk
        '
        Me.srvDailyReportChk.AutoSize = True
        Me.srvDailyReportChk.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvDailyReportChk.Location = New System.Drawing.Point(22, 23)
        Me.srvDailyReportChk.Name = "srvDailyReportChk"
        Me.srvDailyReportChk.Size = New System.Drawing.Size(235, 19)
        Me.srvDailyReportChk.TabIndex = 23
        Me.srvDailyReportChk.Text = "Send me a daily status report by email"
        Me.srvDailyReportChk.UseVisualStyleBackColor = True
        '
        'srvEmailAddressTxt
        '
        Me.srvEmailAddressTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvEmailAddressTxt.Location = New System.Drawing.Point(109, 74)
        Me.srvEmailAddressTxt.Name = "srvEmailAddressTxt"
        Me.srvEmailAddressTxt.Size = New System.Drawing.Size(206, 23)
        Me.srvEmailAddressTxt.TabIndex = 22
        '
        'srvEmailAddressLbl
        '
        Me.srvEmailAddressLbl.AutoSize = True
        Me.srvEmailAddressLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvEmailAddressLbl.Location = New System.Drawing.Point(18, 77)
        Me.srvEmailAddressLbl.Name = "srvEmailAddressLbl"
        Me.srvEmailAddressLbl.Size = New System.Drawing.Size(85, 15)
        Me.srvEmailAddressLbl.TabIndex = 21
        Me.srvEmailAddressLbl.Text = "Email Address"
        '
        'srvSMTPTxt
        '
        Me.srvSMTPTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvSMTPTxt.Location = New System.Drawing.Point(109, 48)
        Me.srvSMTPTxt.Name = "srvSMTPTxt"
        Me.srvSMTPTxt.Size = New System.Drawing.Size(206, 23)
        Me.srvSMTPTxt.TabIndex = 20
        '
        'srvSMTPLbl
        '
        Me.srvSMTPLbl.AutoSize = True
        Me.srvSMTPLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.srvSMTPLbl.Location = New System.Drawing.Point(19, 51)
        Me.srvSMTPLbl.Name = "srvSMTPLbl"
        Me.srvSMTPLbl.Size = New System.Drawing.Size(84, 15)
        Me.srvSMTPLbl.TabIndex = 19
        Me.srvSMTPLbl.Text = "SMTP Address"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.computer_32
        Me.PictureBox5.Location = New System.Drawing.Point(11, 120)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 73
        Me.PictureBox5.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.documents_32
        Me.PictureBox2.Location = New System.Drawing.Point(11, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 72
        Me.PictureBox2.TabStop = False
        '
        'ScanMachineBtn
        '
        Me.ScanMachineBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ScanMachineBtn.Enabled = False
        Me.ScanMachineBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ScanMachineBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanMachineBtn.Location = New System.Drawing.Point(11, 158)
        Me.ScanMachineBtn.Name = "ScanMachineBtn"
        Me.ScanMachineBtn.Size = New System.Drawing.Size(155, 24)
        Me.ScanMachineBtn.TabIndex = 71
        Me.ScanMachineBtn.Text = "Scan Machine"
        Me.ScanMachineBtn.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label5.Location = New System.Drawing.Point(49, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 23)
        Me.Label5.TabIndex = 70
        Me.Label5.Text = "Machine Options"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label3.Location = New System.Drawing.Point(49, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 23)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "List Options"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button10.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(11, 52)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(155, 24)
        Me.Button10.TabIndex = 1
        Me.Button10.Text = "Refresh Systems"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'ForceBackupBtn
        '
        Me.ForceBackupBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ForceBackupBtn.Enabled = False
        Me.ForceBackupBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ForceBackupBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForceBackupBtn.Location = New System.Drawing.Point(11, 188)
        Me.ForceBackupBtn.Name = "ForceBackupBtn"
        Me.ForceBackupBtn.Size = New System.Drawing.Size(155, 24)
        Me.ForceBackupBtn.TabIndex = 2
        Me.ForceBackupBtn.Text = "Force Backup"
        Me.ForceBackupBtn.UseVisualStyleBackColor = False
        '
        'ClientUnInstallBtn
        '
        Me.ClientUnInstallBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientUnInstallBtn.Enabled = False
        Me.ClientUnInstallBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ClientUnInstallBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientUnInstallBtn.Location = New System.Drawing.Point(11, 247)
        Me.ClientUnInstallBtn.Name = "ClientUnInstallBtn"
        Me.ClientUnInstallBtn.Size = New System.Drawing.Size(155, 24)
        Me.ClientUnInstallBtn.TabIndex = 4
        Me.ClientUnInstallBtn.Text = "Uninstall Client"
        Me.ClientUnInstallBtn.UseVisualStyleBackColor = False
        '
        'ClientInstallBtn
        '
        Me.ClientInstallBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientInstallBtn.Enabled = False
        Me.ClientInstallBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ClientInstallBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClientInstallBtn.Location = New System.Drawing.Point(11, 218)
        Me.ClientInstallBtn.Name = "ClientInstallBtn"
        Me.ClientInstallBtn.Size = New System.Drawing.Size(155, 23)
        Me.ClientInstallBtn.TabIndex = 3
        Me.ClientInstallBtn.Text = "Install Client"
        Me.ClientInstallBtn.UseVisualStyleBackColor = False
        '
        'TabTools
        '
        Me.TabTools.BackColor = System.Drawing.Color.White
        Me.TabTools.Controls.Add(Me.LicExpDateTxt)
        Me.TabTools.Controls.Add(Me.LicExpDateLbl)
        Me.TabTools.Controls.Add(Me.lastBackupTxt)
        Me.TabTools.Controls.Add(Me.lastBackupLbl)
        Me.TabTools.Controls.Add(Me.PictureBox1)
        Me.TabTools.Controls.Add(Me.Label9)
        Me.TabTools.Controls.Add(Me.ProductTxt)
        Me.TabTools.Controls.Add(Me.LblProduct)
        Me.TabTools.Controls.Add(Me.CurrUserTxt)
        Me.TabTools.Controls.Add(Me.FullProfilePathTxt)
        Me.TabTools.Controls.Add(Me.LblCurrUser)
        Me.TabTools.Controls.Add(Me.LblFullSettingsDir)
        Me.TabTools.Controls.Add(Me.OpSysTxt)
        Me.TabTools.Controls.Add(Me.LblOpSys)
        Me.TabTools.Controls.Add(Me.LocalProfilePathTxt)
        Me.TabTools.Controls.Add(Me.LblLocalSettingsDir)
        Me.TabTools.Controls.Add(Me.InstallRootPathTxt)
        Me.TabTools.Controls.Add(Me.LblOfficeDir)
        Me.TabTools.Location = New System.Drawing.Point(4, 24)
        Me.TabTools.Name = "TabTools"
        Me.TabTools.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTools.Size = New System.Drawing.Size(742, 340)
        Me.TabTools.TabIndex = 3
        Me.TabTools.Text = "General Information"
        '
        'lastBackupTxt
        '
        Me.lastBackupTxt.AutoSize = True
        Me.lastBackupTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastBackupTxt.ForeColor = System.Drawing.Color.Maroon
        Me.lastBackupTxt.Location = New System.Drawing.Point(176, 165)
        Me.lastBackupTxt.Name = "lastBackupTxt"
        Me.lastBackupTxt.Size = New System.Drawing.Size(41, 15)
        Me.lastBackupTxt.TabIndex = 73
        Me.lastBackupTxt.Text = "Never"
        '
        'lastBackupLbl
        '
        Me.lastBackupLbl.AutoSize = True
        Me.lastBackupLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lastBackupLbl.ForeColor = System.Drawing.Color.Black
        Me.lastBackupLbl.Location = New System.Drawing.Point(96, 165)
        Me.lastBackupLbl.Name = "lastBackupLbl"
        Me.lastBackupLbl.Size = New System.Drawing.Size(75, 15)
        Me.lastBackupLbl.TabIndex = 72
        Me.lastBackupLbl.Text = "Last Backup:"
        Me.lastBackupLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.computer_32
        Me.PictureBox1.Location = New System.Drawing.Point(6, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 71
        Me.PictureBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(41, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(182, 23)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "Installation Properties"
        '
        'ProductTxt
        '
        Me.ProductTxt.AutoSize = True
        Me.ProductTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProductTxt.ForeColor = System.Drawing.Color.DimGray
        Me.ProductTxt.Location = New System.Drawing.Point(176, 54)
        Me.ProductTxt.Name = "ProductTxt"
        Me.ProductTxt.Size = New System.Drawing.Size(63, 15)
        Me.ProductTxt.TabIndex = 70
        Me.ProductTxt.Text = "Not Found"
        '
        'LblProduct
        '
        Me.LblProduct.AutoSize = True
        Me.LblProduct.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProduct.ForeColor = System.Drawing.Color.Black
        Me.LblProduct.Location = New System.Drawing.Point(67, 54)
        Me.LblProduct.Name = "LblProduct"
        Me.LblProduct.Size = New System.Drawing.Size(105, 15)
        Me.LblProduct.TabIndex = 69
        Me.LblProduct.Text = "Product Installed:"
        Me.LblProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CurrUserTxt
        '
        Me.CurrUserTxt.AutoSize = True
        Me.CurrUserTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CurrUserTxt.ForeColor = System.Drawing.Color.DimGray
        Me.CurrUserTxt.Location = New System.Drawing.Point(176, 146)
        Me.CurrUserTxt.Name = "CurrUserTxt"
        Me.CurrUserTxt.Size = New System.Drawing.Size(63, 15)
        Me.CurrUserTxt.TabIndex = 61
        Me.CurrUserTxt.Text = "Not Found"
        '
        'FullProfilePathTxt
        '
        Me.FullProfilePathTxt.AutoSize = True
        Me.FullProfilePathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullProfilePathTxt.ForeColor = System.Drawing.Color.DimGray
        Me.FullProfilePathTxt.Location = New System.Drawing.Point(176, 128)
        Me.FullProfilePathTxt.Name = "FullProfilePathTxt"
        Me.FullProfilePathTxt.Size = New System.Drawing.Size(63, 15)
        Me.FullProfilePathTxt.TabIndex = 67
        Me.FullProfilePathTxt.Text = "Not Found"
        '
        'LblCurrUser
        '
        Me.LblCurrUser.AutoSize = True
        Me.LblCurrUser.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCurrUser.ForeColor = System.Drawing.Color.Black
        Me.LblCurrUser.Location = New System.Drawing.Point(92, 146)
        Me.LblCurrUser.Name = "LblCurrUser"
        Me.LblCurrUser.Size = New System.Drawing.Size(79, 15)
        Me.LblCurrUser.TabIndex = 59
        Me.LblCurrUser.Text = "Current User:"
        Me.LblCurrUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblFullSettingsDir
        '
        Me.LblFullSettingsDir.AutoSize = True
        Me.LblFullSettingsDir.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFullSettingsDir.ForeColor = System.Drawing.Color.Black
        Me.LblFullSettingsDir.Location = New System.Drawing.Point(73, 128)
        Me.LblFullSettingsDir.Name = "LblFullSettingsDir"
        Me.LblFullSettingsDir.Size = New System.Drawing.Size(98, 15)
        Me.LblFullSettingsDir.TabIndex = 65
        Me.LblFullSettingsDir.Text = "Full Profile Path:"
        Me.LblFullSettingsDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OpSysTxt
        '
        Me.OpSysTxt.AutoSize = True
        Me.OpSysTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpSysTxt.ForeColor = System.Drawing.Color.DimGray
        Me.OpSysTxt.Location = New System.Drawing.Point(176, 73)
        Me.OpSysTxt.Name = "OpSysTxt"
        Me.OpSysTxt.Size = New System.Drawing.Size(63, 15)
        Me.OpSysTxt.TabIndex = 64
        Me.OpSysTxt.Text = "Not Found"
        '
        'LblOpSys
        '
        Me.LblOpSys.AutoSize = True
        Me.LblOpSys.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOpSys.ForeColor = System.Drawing.Color.Black
        Me.LblOpSys.Location = New System.Drawing.Point(66, 73)
        Me.LblOpSys.Name = "LblOpSys"
        Me.LblOpSys.Size = New System.Drawing.Size(105, 15)
        Me.LblOpSys.TabIndex = 63
        Me.LblOpSys.Text = "Operating System:"
        Me.LblOpSys.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LocalProfilePathTxt
        '
        Me.LocalProfilePathTxt.AutoSize = True
        Me.LocalProfilePathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LocalProfilePathTxt.ForeColor = System.Drawing.Color.DimGray
        Me.LocalProfilePathTxt.Location = New System.Drawing.Point(176, 109)
        Me.LocalProfilePathTxt.Name = "LocalProfilePathTxt"
        Me.LocalProfilePathTxt.Size = New System.Drawing.Size(63, 15)
        Me.LocalProfilePathTxt.TabIndex = 62
        Me.LocalProfilePathTxt.Text = "Not Found"
        '
        'LblLocalSettingsDir
        '
        Me.LblLocalSettingsDir.AutoSize = True
        Me.LblLocalSettingsDir.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLocalSettingsDir.ForeColor = System.Drawing.Color.Black
        Me.LblLocalSettingsDir.Location = New System.Drawing.Point(65, 109)
        Me.LblLocalSettingsDir.Name = "LblLocalSettingsDir"
        Me.LblLocalSettingsDir.Size = New System.Drawing.Size(106, 15)
        Me.LblLocalSettingsDir.TabIndex = 60
        Me.LblLocalSettingsDir.Text = "Local Profile Path:"
        Me.LblLocalSettingsDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InstallRootPathTxt
        '
        Me.InstallRootPathTxt.AutoSize = True
        Me.InstallRootPathTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstallRootPathTxt.ForeColor = System.Drawing.Color.DimGray
        Me.InstallRootPathTxt.Location = New System.Drawing.Point(176, 91)
        Me.InstallRootPathTxt.Name = "InstallRootPathTxt"
        Me.InstallRootPathTxt.Size = New System.Drawing.Size(63, 15)
        Me.InstallRootPathTxt.TabIndex = 58
        Me.InstallRootPathTxt.Text = "Not Found"
        '
        'LblOfficeDir
        '
        Me.LblOfficeDir.AutoSize = True
        Me.LblOfficeDir.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOfficeDir.ForeColor = System.Drawing.Color.Black
        Me.LblOfficeDir.Location = New System.Drawing.Point(75, 91)
        Me.LblOfficeDir.Name = "LblOfficeDir"
        Me.LblOfficeDir.Size = New System.Drawing.Size(96, 15)
        Me.LblOfficeDir.TabIndex = 57
        Me.LblOfficeDir.Text = "Office Directory:"
        Me.LblOfficeDir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabGeneral
        '
        Me.TabGeneral.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabGeneral.Controls.Add(Me.SplitContainer4)
        Me.TabGeneral.Location = New System.Drawing.Point(4, 24)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGeneral.Size = New System.Drawing.Size(742, 340)
        Me.TabGeneral.TabIndex = 0
        Me.TabGeneral.Text = "Backups"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer4.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer4.Name = "SplitContainer4"
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.HistoryView)
        Me.SplitContainer4.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label6)
        Me.SplitContainer4.Panel2.Controls.Add(Me.PictureBox6)
        Me.SplitContainer4.Panel2.Controls.Add(Me.Label4)
        Me.SplitContainer4.Panel2.Controls.Add(Me.PictureBox4)
        Me.SplitContainer4.Panel2.Controls.Add(Me.NextBackupDateLbl)
        Me.SplitContainer4.Panel2.Controls.Add(Me.LblNextAutoBackup)
        Me.SplitContainer4.Panel2.Controls.Add(Me.LastBackupDateTxt)
        Me.SplitContainer4.Panel2.Controls.Add(Me.LblLastBackupDate)
        Me.SplitContainer4.Panel2.Controls.Add(Me.RestoreBtn)
        Me.SplitContainer4.Panel2.Controls.Add(Me.RemoveSelectedBtn)
        Me.SplitContainer4.Panel2.Controls.Add(Me.BackupBtn)
        Me.SplitContainer4.Panel2.Controls.Add(Me.BU_AdvancedBtn)
        Me.SplitContainer4.Panel2.Controls.Add(Me.BackupLabel)
        Me.SplitContainer4.Panel2.Controls.Add(Me.PictureBox3)
        Me.SplitContainer4.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer4.Size = New System.Drawing.Size(736, 334)
        Me.SplitContainer4.SplitterDistance = 463
        Me.SplitContainer4.TabIndex = 1
        '
        'HistoryView
        '
        Me.HistoryView.AllowColumnReorder = True
        Me.HistoryView.BackColor = System.Drawing.Color.White
        Me.HistoryView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HistoryView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.hBackupID, Me.hUserID, Me.hBackupDate, Me.hResult, Me.hType, Me.hPath, Me.hAbleToRestore, Me.hMachineID})
        Me.HistoryView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistoryView.FullRowSelect = True
        Me.HistoryView.GridLines = True
        Me.HistoryView.Location = New System.Drawing.Point(0, 0)
        Me.HistoryView.MultiSelect = False
        Me.HistoryView.Name = "HistoryView"
        Me.HistoryView.Size = New System.Drawing.Size(461, 332)
        Me.HistoryView.TabIndex = 0
        Me.HistoryView.UseCompatibleStateImageBehavior = False
        Me.HistoryView.View = System.Windows.Forms.View.Details
        '
        'hBackupID
        '
        Me.hBackupID.Text = "BackupID"
        Me.hBackupID.Width = 0
        '
        'hUserID
        '
        Me.hUserID.Text = "User"
        Me.hUserID.Width = 0
        '
        'hBackupDate
        '
        Me.hBackupDate.Text = "Date"
        Me.hBackupDate.Width = 140
        '
        'hResult
        '
        Me.hResult.Text = "Result"
        Me.hResult.Width = 80
        '
        'hType
        '
        Me.hType.Text = "Type"
        Me.hType.Width = 0
        '
        'hPath
        '
        Me.hPath.Text = "Backup Location"
        Me.hPath.Width = 200
        '
        'hAbleToRestore
        '
        Me.hAbleToRestore.Text = "Restorable"
        Me.hAbleToRestore.Width = 80
        '
        'hMachineID
        '
        Me.hMachineID.Text = "From Machine"
        Me.hMachineID.Width = 100
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(56, 262)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 23)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Remove Selected Backup"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.delete_32
        Me.PictureBox6.Location = New System.Drawing.Point(18, 257)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 39
        Me.PictureBox6.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(56, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(173, 23)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "Restore Your Settings"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.redo_321
        Me.PictureBox4.Location = New System.Drawing.Point(18, 173)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 37
        Me.PictureBox4.TabStop = False
        '
        'NextBackupDateLbl
        '
        Me.NextBackupDateLbl.AutoSize = True
        Me.NextBackupDateLbl.BackColor = System.Drawing.Color.Transparent
        Me.NextBackupDateLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextBackupDateLbl.ForeColor = System.Drawing.Color.Gray
        Me.NextBackupDateLbl.Location = New System.Drawing.Point(121, 79)
        Me.NextBackupDateLbl.Name = "NextBackupDateLbl"
        Me.NextBackupDateLbl.Size = New System.Drawing.Size(63, 15)
        Me.NextBackupDateLbl.TabIndex = 35
        Me.NextBackupDateLbl.Text = "Not Found"
        '
        'LblNextAutoBackup
        '
        Me.LblNextAutoBackup.AutoSize = True
        Me.LblNextAutoBackup.BackColor = System.Drawing.Color.Transparent
        Me.LblNextAutoBackup.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNextAutoBackup.ForeColor = System.Drawing.Color.Gray
        Me.LblNextAutoBackup.Location = New System.Drawing.Point(15, 79)
        Me.LblNextAutoBackup.Name = "LblNextAutoBackup"
        Me.LblNextAutoBackup.Size = New System.Drawing.Size(108, 15)
        Me.LblNextAutoBackup.TabIndex = 34
        Me.LblNextAutoBackup.Text = "Next Auto Backup: "
        '
        'LastBackupDateTxt
        '
        Me.LastBackupDateTxt.AutoSize = True
        Me.LastBackupDateTxt.BackColor = System.Drawing.Color.Transparent
        Me.LastBackupDateTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastBackupDateTxt.ForeColor = System.Drawing.Color.Gray
        Me.LastBackupDateTxt.Location = New System.Drawing.Point(121, 61)
        Me.LastBackupDateTxt.Name = "LastBackupDateTxt"
        Me.LastBackupDateTxt.Size = New System.Drawing.Size(63, 15)
        Me.LastBackupDateTxt.TabIndex = 32
        Me.LastBackupDateTxt.Text = "Not Found"
        '
        'LblLastBackupDate
        '
        Me.LblLastBackupDate.AutoSize = True
        Me.LblLastBackupDate.BackColor = System.Drawing.Color.Transparent
        Me.LblLastBackupDate.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastBackupDate.ForeColor = System.Drawing.Color.Gray
        Me.LblLastBackupDate.Location = New System.Drawing.Point(15, 61)
        Me.LblLastBackupDate.Name = "LblLastBackupDate"
        Me.LblLastBackupDate.Size = New System.Drawing.Size(106, 15)
        Me.LblLastBackupDate.TabIndex = 33
        Me.LblLastBackupDate.Text = "Last Backup Date: "
        '
        'RestoreBtn
        '
        Me.RestoreBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.RestoreBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RestoreBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RestoreBtn.Location = New System.Drawing.Point(18, 211)
        Me.RestoreBtn.Name = "RestoreBtn"
        Me.RestoreBtn.Size = New System.Drawing.Size(150, 25)
        Me.RestoreBtn.TabIndex = 27
        Me.RestoreBtn.Text = "Restore Selected"
        Me.RestoreBtn.UseVisualStyleBackColor = False
        '
        'RemoveSelectedBtn
        '
        Me.RemoveSelectedBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.RemoveSelectedBtn.Enabled = False
        Me.RemoveSelectedBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.RemoveSelectedBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemoveSelectedBtn.Location = New System.Drawing.Point(18, 295)
        Me.RemoveSelectedBtn.Name = "RemoveSelectedBtn"
        Me.RemoveSelectedBtn.Size = New System.Drawing.Size(150, 25)
        Me.RemoveSelectedBtn.TabIndex = 26
        Me.RemoveSelectedBtn.Text = "Remove Selected"
        Me.RemoveSelectedBtn.UseVisualStyleBackColor = False
        '
        'BackupBtn
        '
        Me.BackupBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BackupBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BackupBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupBtn.Location = New System.Drawing.Point(18, 129)
        Me.BackupBtn.Name = "BackupBtn"
        Me.BackupBtn.Size = New System.Drawing.Size(150, 25)
        Me.BackupBtn.TabIndex = 29
        Me.BackupBtn.Text = "&Backup"
        Me.BackupBtn.UseVisualStyleBackColor = False
        '
        'BU_AdvancedBtn
        '
        Me.BU_AdvancedBtn.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BU_AdvancedBtn.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BU_AdvancedBtn.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BU_AdvancedBtn.Location = New System.Drawing.Point(18, 98)
        Me.BU_AdvancedBtn.Name = "BU_AdvancedBtn"
        Me.BU_AdvancedBtn.Size = New System.Drawing.Size(150, 25)
        Me.BU_AdvancedBtn.TabIndex = 28
        Me.BU_AdvancedBtn.Text = "Advanced Selections"
        Me.BU_AdvancedBtn.UseVisualStyleBackColor = False
        '
        'BackupLabel
        '
        Me.BackupLabel.AutoSize = True
        Me.BackupLabel.BackColor = System.Drawing.Color.Transparent
        Me.BackupLabel.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackupLabel.ForeColor = System.Drawing.Color.SteelBlue
        Me.BackupLabel.Location = New System.Drawing.Point(56, 18)
        Me.BackupLabel.Name = "BackupLabel"
        Me.BackupLabel.Size = New System.Drawing.Size(170, 23)
        Me.BackupLabel.TabIndex = 31
        Me.BackupLabel.Text = "Backup Your Settings"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.add_32
        Me.PictureBox3.Location = New System.Drawing.Point(18, 13)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 30
        Me.PictureBox3.TabStop = False
        '
        'TCMain
        '
        Me.TCMain.Controls.Add(Me.TabGeneral)
        Me.TCMain.Controls.Add(Me.TabTools)
        Me.TCMain.Controls.Add(Me.TabAdminsitrator)
        Me.TCMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TCMain.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCMain.Location = New System.Drawing.Point(0, 0)
        Me.TCMain.Name = "TCMain"
        Me.TCMain.SelectedIndex = 0
        Me.TCMain.Size = New System.Drawing.Size(750, 368)
        Me.TCMain.TabIndex = 17
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 24)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TCMain)
        Me.SplitContainer1.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer1.Size = New System.Drawing.Size(750, 426)
        Me.SplitContainer1.SplitterDistance = 368
        Me.SplitContainer1.TabIndex = 18
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.messageLbl)
        Me.SplitContainer2.Panel1.Controls.Add(Me.retryBtn)
        Me.SplitContainer2.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.ExitBtn)
        Me.SplitContainer2.Panel2.Controls.Add(Me.DevTestBackupBtn)
        Me.SplitContainer2.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SplitContainer2.Size = New System.Drawing.Size(750, 54)
        Me.SplitContainer2.SplitterDistance = 580
        Me.SplitContainer2.TabIndex = 16
        '
        'LicExpDateTxt
        '
        Me.LicExpDateTxt.AutoSize = True
        Me.LicExpDateTxt.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicExpDateTxt.ForeColor = System.Drawing.Color.DimGray
        Me.LicExpDateTxt.Location = New System.Drawing.Point(176, 184)
        Me.LicExpDateTxt.Name = "LicExpDateTxt"
        Me.LicExpDateTxt.Size = New System.Drawing.Size(88, 15)
        Me.LicExpDateTxt.TabIndex = 75
        Me.LicExpDateTxt.Text = "Not Applicable"
        '
        'LicExpDateLbl
        '
        Me.LicExpDateLbl.AutoSize = True
        Me.LicExpDateLbl.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicExpDateLbl.ForeColor = System.Drawing.Color.Black
        Me.LicExpDateLbl.Location = New System.Drawing.Point(36, 184)
        Me.LicExpDateLbl.Name = "LicExpDateLbl"
        Me.LicExpDateLbl.Size = New System.Drawing.Size(135, 15)
        Me.LicExpDateLbl.TabIndex = 74
        Me.LicExpDateLbl.Text = "Registration Expiration:"
        Me.LicExpDateLbl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(750, 480)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.HelpButton = True
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(766, 516)
        Me.Name = "mainFrm"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Office 2007 Settings Backup Wizard Pro by ZENNOMEX LLC."
        Me.TransparencyKey = System.Drawing.Color.Magenta
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.EventLog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAdminsitrator.ResumeLayout(False)
        Me.SplitContainerAdmin.Panel1.ResumeLayout(False)
        Me.SplitContainerAdmin.Panel2.ResumeLayout(False)
        Me.SplitContainerAdmin.Panel2.PerformLayout()
        Me.SplitContainerAdmin.ResumeLayout(False)
        Me.SplitContainerSysInfo.Panel1.ResumeLayout(False)
        Me.SplitContainerSysInfo.Panel2.ResumeLayout(False)
        Me.SplitContainerSysInfo.ResumeLayout(False)
        Me.TCNetEditionConfig.ResumeLayout(False)
        Me.pageServerConfig.ResumeLayout(False)
        Me.pageServerConfig.PerformLayout()
        Me.pageClientConfig.ResumeLayout(False)
        Me.pageClientConfig.PerformLayout()
        Me.Tab_OtherSettings.ResumeLayout(False)
        Me.Tab_OtherSettings.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTools.ResumeLayout(False)
        Me.TabTools.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabGeneral.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TCMain.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
