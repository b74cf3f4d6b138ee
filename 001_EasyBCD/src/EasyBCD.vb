Partial Public Class EasyBCD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is true only for an explicit Dispose call, not finalization, so
        ' managed objects are released only then. The components container is created at the start
        ' of InitializeComponent. It holds the Icons and UtilityImages image lists and the Expire
        ' timer, which are built with Me.components and are not in the Controls tree, so the base
        ' Form would not release them.
        If disposing AndAlso components IsNot Nothing Then
            ' This releases the two image lists and stops and frees the Expire timer. Without it,
            ' the timer would keep raising Tick every 3000 ms after the form closes. UpdateChecker
            ' and FileFinder are not added to this container here, so this call does not reach
            ' them.
            components.Dispose()
        End If
        ' This runs on both paths and comes last, so the Form releases its handle and every
        ' control reachable through Controls, from Tabs and GroupBox1 down to the nested tab
        ' pages.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EasyBCD))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Utilities = New System.Windows.Forms.Button
        Me.ManageBootloader = New System.Windows.Forms.Button
        Me.AdvancedOptions = New System.Windows.Forms.Button
        Me.ChangeEntries = New System.Windows.Forms.Button
        Me.ConfigureBCD = New System.Windows.Forms.Button
        Me.ViewSettings = New System.Windows.Forms.Button
        Me.StatusBar = New System.Windows.Forms.StatusStrip
        Me.Progress = New System.Windows.Forms.ToolStripProgressBar
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RescanBCDStoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditLegacyEntriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestartComputerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DocumentationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SubmitABugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrivacyPolicyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Uninstall = New System.Windows.Forms.RadioButton
        Me.Reinstall = New System.Windows.Forms.RadioButton
        Me.FileFinder = New System.Windows.Forms.OpenFileDialog
        Me.TabManageBootloader = New System.Windows.Forms.TabPage
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.BackupInfo = New System.Windows.Forms.TextBox
        Me.RestoreBrowse = New System.Windows.Forms.Button
        Me.RestorePath = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Restore = New System.Windows.Forms.Button
        Me.Backup = New System.Windows.Forms.Button
        Me.BackupBrowse = New System.Windows.Forms.Button
        Me.SavePath = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.WriteMBR = New System.Windows.Forms.Button
        Me.InstallNT = New System.Windows.Forms.RadioButton
        Me.InstallLH = New System.Windows.Forms.RadioButton
        Me.TabAdvancedOptions = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.AdvancedApply = New System.Windows.Forms.Button
        Me.LimCPU = New System.Windows.Forms.NumericUpDown
        Me.DeductMem = New System.Windows.Forms.NumericUpDown
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.SOS = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.BootDebug = New System.Windows.Forms.CheckBox
        Me.KernelDebug = New System.Windows.Forms.CheckBox
        Me.NX = New System.Windows.Forms.CheckBox
        Me.PAE = New System.Windows.Forms.CheckBox
        Me.NoDriverVerify = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.LHList = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabChangeEntries = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Platform = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label16 = New System.Windows.Forms.Label
        Me.WindowsVersion = New System.Windows.Forms.ComboBox
        Me.DriveHelp2 = New System.Windows.Forms.Button
        Me.WindowsAdd = New System.Windows.Forms.Button
        Me.EntryName = New System.Windows.Forms.TextBox
        Me.EntryDrive = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.lBootloader = New System.Windows.Forms.ComboBox
        Me.lDrive = New System.Windows.Forms.NumericUpDown
        Me.Label19 = New System.Windows.Forms.Label
        Me.lPartition = New System.Windows.Forms.NumericUpDown
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LinuxName = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Drive_number_help = New System.Windows.Forms.Button
        Me.LinuxAdd = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.mDriveHelp = New System.Windows.Forms.Button
        Me.mDrive = New System.Windows.Forms.NumericUpDown
        Me.mPartition = New System.Windows.Forms.NumericUpDown
        Me.Label23 = New System.Windows.Forms.Label
        Me.Mac_man = New System.Windows.Forms.RadioButton
        Me.Mac_auto = New System.Windows.Forms.RadioButton
        Me.MacVersion = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.MacName = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.MacAdd = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.NeoGrub_Config = New System.Windows.Forms.Button
        Me.NeoGrub = New System.Windows.Forms.Button
        Me.NGTalk = New System.Windows.Forms.TextBox
        Me.Icons = New System.Windows.Forms.ImageList(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.EntryList = New System.Windows.Forms.ListBox
        Me.SaveOrder = New System.Windows.Forms.Button
        Me.MoveDown = New System.Windows.Forms.Button
        Me.Delete = New System.Windows.Forms.Button
        Me.MoveUp = New System.Windows.Forms.Button
        Me.TabConfigureBCD = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.EntrySettings = New System.Windows.Forms.Button
        Me.DriveHelp = New System.Windows.Forms.Button
        Me.NewName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.NewDrive = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.EntryOS = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GlobalSettings = New System.Windows.Forms.Button
        Me.BootTimeout = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.DefaultOS = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabViewSettings = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.WordWrap = New System.Windows.Forms.CheckBox
        Me.Detailed = New System.Windows.Forms.RadioButton
        Me.Overview = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.BCDbox = New System.Windows.Forms.RichTextBox
        Me.Tabs = New System.Windows.Forms.TabControl
        Me.TabUtilities = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.UtilityDescription = New System.Windows.Forms.TextBox
        Me.UtilityName = New System.Windows.Forms.Label
        Me.ControlPanel = New System.Windows.Forms.Button
        Me.UtilityImages = New System.Windows.Forms.ImageList(Me.components)
        Me.SecurityCenter = New System.Windows.Forms.Button
        Me.SystemRestore = New System.Windows.Forms.Button
        Me.TweakVI = New System.Windows.Forms.Button
        Me.PowerConsole = New System.Windows.Forms.Button
        Me.SystemInfo = New System.Windows.Forms.Button
        Me.Expire = New System.Windows.Forms.Timer(Me.components)
        Me.UpdateChecker = New System.ComponentModel.BackgroundWorker
        Me.GroupBox1.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabManageBootloader.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabAdvancedOptions.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.LimCPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DeductMem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.TabChangeEntries.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Platform.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.lDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lPartition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.mDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mPartition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabConfigureBCD.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.BootTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabViewSettings.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Tabs.SuspendLayout()
        Me.TabUtilities.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Utilities)
        Me.GroupBox1.Controls.Add(Me.ManageBootloader)
        Me.GroupBox1.Controls.Add(Me.AdvancedOptions)
        Me.GroupBox1.Controls.Add(Me.ChangeEntries)
        Me.GroupBox1.Controls.Add(Me.ConfigureBCD)
        Me.GroupBox1.Controls.Add(Me.ViewSettings)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(155, 373)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "EasyBCD Toolbox"
        '
        'Utilities
        '
        Me.Utilities.Image = Global.EasyBCD.My.Resources.Resources.application_view_gallery
        Me.Utilities.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Utilities.Location = New System.Drawing.Point(7, 190)
        Me.Utilities.Name = "Utilities"
        Me.Utilities.Size = New System.Drawing.Size(142, 28)
        Me.Utilities.TabIndex = 3
        Me.Utilities.Text = "Useful Utilities"
        Me.Utilities.UseVisualStyleBackColor = True
        '
        'ManageBootloader
        '
        Me.ManageBootloader.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ManageBootloader.Image = CType(resources.GetObject("ManageBootloader.Image"), System.Drawing.Image)
        Me.ManageBootloader.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ManageBootloader.Location = New System.Drawing.Point(7, 156)
        Me.ManageBootloader.Name = "ManageBootloader"
        Me.ManageBootloader.Size = New System.Drawing.Size(142, 28)
        Me.ManageBootloader.TabIndex = 0
        Me.ManageBootloader.Text = "    Manage Bootloader"
        Me.ManageBootloader.UseVisualStyleBackColor = True
        '
        'AdvancedOptions
        '
        Me.AdvancedOptions.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.AdvancedOptions.Image = CType(resources.GetObject("AdvancedOptions.Image"), System.Drawing.Image)
        Me.AdvancedOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AdvancedOptions.Location = New System.Drawing.Point(7, 122)
        Me.AdvancedOptions.Name = "AdvancedOptions"
        Me.AdvancedOptions.Size = New System.Drawing.Size(142, 28)
        Me.AdvancedOptions.TabIndex = 2
        Me.AdvancedOptions.Text = "     Advanced Options"
        Me.AdvancedOptions.UseVisualStyleBackColor = True
        '
        'ChangeEntries
        '
        Me.ChangeEntries.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ChangeEntries.Image = CType(resources.GetObject("ChangeEntries.Image"), System.Drawing.Image)
        Me.ChangeEntries.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChangeEntries.Location = New System.Drawing.Point(7, 88)
        Me.ChangeEntries.Name = "ChangeEntries"
        Me.ChangeEntries.Size = New System.Drawing.Size(142, 28)
        Me.ChangeEntries.TabIndex = 0
        Me.ChangeEntries.Text = "     Add/Remove Entries"
        Me.ChangeEntries.UseVisualStyleBackColor = True
        '
        'ConfigureBCD
        '
        Me.ConfigureBCD.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ConfigureBCD.Image = CType(resources.GetObject("ConfigureBCD.Image"), System.Drawing.Image)
        Me.ConfigureBCD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfigureBCD.Location = New System.Drawing.Point(7, 54)
        Me.ConfigureBCD.Name = "ConfigureBCD"
        Me.ConfigureBCD.Size = New System.Drawing.Size(142, 28)
        Me.ConfigureBCD.TabIndex = 1
        Me.ConfigureBCD.Text = "Configure Boot"
        Me.ConfigureBCD.UseVisualStyleBackColor = True
        '
        'ViewSettings
        '
        Me.ViewSettings.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ViewSettings.Image = CType(resources.GetObject("ViewSettings.Image"), System.Drawing.Image)
        Me.ViewSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ViewSettings.Location = New System.Drawing.Point(7, 20)
        Me.ViewSettings.Name = "ViewSettings"
        Me.ViewSettings.Size = New System.Drawing.Size(142, 28)
        Me.ViewSettings.TabIndex = 0
        Me.ViewSettings.Text = "View Settings"
        Me.ViewSettings.UseVisualStyleBackColor = True
        '
        'StatusBar
        '
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Progress, Me.StatusLabel})
        Me.StatusBar.Location = New System.Drawing.Point(0, 426)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(555, 22)
        Me.StatusBar.TabIndex = 2
        '
        'Progress
        '
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(100, 16)
        Me.Progress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.Progress.Visible = False
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(555, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RescanBCDStoreToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'RescanBCDStoreToolStripMenuItem
        '
        Me.RescanBCDStoreToolStripMenuItem.Image = CType(resources.GetObject("RescanBCDStoreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RescanBCDStoreToolStripMenuItem.Name = "RescanBCDStoreToolStripMenuItem"
        Me.RescanBCDStoreToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.RescanBCDStoreToolStripMenuItem.Text = "Re&fresh BCD Store"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = CType(resources.GetObject("CheckForUpdatesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for &Updates"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.EditLegacyEntriesToolStripMenuItem, Me.RestartComputerToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OptionsToolStripMenuItem.Text = "O&ptions"
        '
        'EditLegacyEntriesToolStripMenuItem
        '
        Me.EditLegacyEntriesToolStripMenuItem.Image = CType(resources.GetObject("EditLegacyEntriesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditLegacyEntriesToolStripMenuItem.Name = "EditLegacyEntriesToolStripMenuItem"
        Me.EditLegacyEntriesToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.EditLegacyEntriesToolStripMenuItem.Text = "Edit &Legacy Entries"
        '
        'RestartComputerToolStripMenuItem
        '
        Me.RestartComputerToolStripMenuItem.Image = CType(resources.GetObject("RestartComputerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RestartComputerToolStripMenuItem.Name = "RestartComputerToolStripMenuItem"
        Me.RestartComputerToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.RestartComputerToolStripMenuItem.Text = "&Restart Computer"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DocumentationToolStripMenuItem, Me.SupportToolStripMenuItem, Me.SubmitABugToolStripMenuItem, Me.ToolStripSeparator1, Me.PrivacyPolicyToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'DocumentationToolStripMenuItem
        '
        Me.DocumentationToolStripMenuItem.Image = Global.EasyBCD.My.Resources.Resources.book_open
        Me.DocumentationToolStripMenuItem.Name = "DocumentationToolStripMenuItem"
        Me.DocumentationToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DocumentationToolStripMenuItem.Text = "Doc&umentation"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Image = CType(resources.GetObject("SupportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SupportToolStripMenuItem.Text = "Get &Support"
        '
        'SubmitABugToolStripMenuItem
        '
        Me.SubmitABugToolStripMenuItem.Image = CType(resources.GetObject("SubmitABugToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SubmitABugToolStripMenuItem.Name = "SubmitABugToolStripMenuItem"
        Me.SubmitABugToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SubmitABugToolStripMenuItem.Text = "Sub&mit a Bug"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(154, 6)
        '
        'PrivacyPolicyToolStripMenuItem
        '
        Me.PrivacyPolicyToolStripMenuItem.Image = CType(resources.GetObject("PrivacyPolicyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrivacyPolicyToolStripMenuItem.Name = "PrivacyPolicyToolStripMenuItem"
        Me.PrivacyPolicyToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.PrivacyPolicyToolStripMenuItem.Text = "Pr&ivacy Policy"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = Global.EasyBCD.My.Resources.Resources.information
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AboutToolStripMenuItem.Text = "A&bout"
        '
        'Uninstall
        '
        Me.Uninstall.AutoSize = True
        Me.Uninstall.Location = New System.Drawing.Point(7, 49)
        Me.Uninstall.Name = "Uninstall"
        Me.Uninstall.Size = New System.Drawing.Size(253, 17)
        Me.Uninstall.TabIndex = 1
        Me.Uninstall.TabStop = True
        Me.Uninstall.Text = "Uninstall the Vista Bootloader (use to restore XP)"
        Me.Uninstall.UseVisualStyleBackColor = True
        '
        'Reinstall
        '
        Me.Reinstall.AutoSize = True
        Me.Reinstall.Location = New System.Drawing.Point(7, 23)
        Me.Reinstall.Name = "Reinstall"
        Me.Reinstall.Size = New System.Drawing.Size(163, 17)
        Me.Reinstall.TabIndex = 0
        Me.Reinstall.TabStop = True
        Me.Reinstall.Text = "Reinstall the Vista Bootloader"
        Me.Reinstall.UseVisualStyleBackColor = True
        '
        'FileFinder
        '
        Me.FileFinder.FileName = "bcdedit.exe"
        '
        'TabManageBootloader
        '
        Me.TabManageBootloader.Controls.Add(Me.GroupBox9)
        Me.TabManageBootloader.Controls.Add(Me.GroupBox11)
        Me.TabManageBootloader.Location = New System.Drawing.Point(4, 25)
        Me.TabManageBootloader.Name = "TabManageBootloader"
        Me.TabManageBootloader.Size = New System.Drawing.Size(373, 381)
        Me.TabManageBootloader.TabIndex = 5
        Me.TabManageBootloader.Text = "ManageBootloader"
        Me.TabManageBootloader.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox9.Controls.Add(Me.BackupInfo)
        Me.GroupBox9.Controls.Add(Me.RestoreBrowse)
        Me.GroupBox9.Controls.Add(Me.RestorePath)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.Restore)
        Me.GroupBox9.Controls.Add(Me.Backup)
        Me.GroupBox9.Controls.Add(Me.BackupBrowse)
        Me.GroupBox9.Controls.Add(Me.SavePath)
        Me.GroupBox9.Controls.Add(Me.Label10)
        Me.GroupBox9.Location = New System.Drawing.Point(7, 126)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(358, 253)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Backup and Restore Bootloader Settings"
        '
        'BackupInfo
        '
        Me.BackupInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BackupInfo.Font = New System.Drawing.Font("Segoe UI", 8.5!, System.Drawing.FontStyle.Italic)
        Me.BackupInfo.Location = New System.Drawing.Point(6, 168)
        Me.BackupInfo.Multiline = True
        Me.BackupInfo.Name = "BackupInfo"
        Me.BackupInfo.ReadOnly = True
        Me.BackupInfo.Size = New System.Drawing.Size(338, 52)
        Me.BackupInfo.TabIndex = 13
        Me.BackupInfo.Text = "Note: This only backs up the Windows Vista bootloader settings! To backup the ent" & _
            "ire MBR, use the Options | Automated Backup page."
        '
        'RestoreBrowse
        '
        Me.RestoreBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestoreBrowse.Image = CType(resources.GetObject("RestoreBrowse.Image"), System.Drawing.Image)
        Me.RestoreBrowse.Location = New System.Drawing.Point(326, 101)
        Me.RestoreBrowse.Name = "RestoreBrowse"
        Me.RestoreBrowse.Size = New System.Drawing.Size(26, 24)
        Me.RestoreBrowse.TabIndex = 12
        Me.RestoreBrowse.UseVisualStyleBackColor = True
        '
        'RestorePath
        '
        Me.RestorePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RestorePath.Location = New System.Drawing.Point(40, 101)
        Me.RestorePath.Name = "RestorePath"
        Me.RestorePath.Size = New System.Drawing.Size(280, 23)
        Me.RestorePath.TabIndex = 11
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 15)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "File:"
        '
        'Restore
        '
        Me.Restore.Image = CType(resources.GetObject("Restore.Image"), System.Drawing.Image)
        Me.Restore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Restore.Location = New System.Drawing.Point(7, 130)
        Me.Restore.Name = "Restore"
        Me.Restore.Size = New System.Drawing.Size(125, 32)
        Me.Restore.TabIndex = 9
        Me.Restore.Text = "      Restore Backup"
        Me.Restore.UseVisualStyleBackColor = True
        '
        'Backup
        '
        Me.Backup.Image = CType(resources.GetObject("Backup.Image"), System.Drawing.Image)
        Me.Backup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Backup.Location = New System.Drawing.Point(6, 51)
        Me.Backup.Name = "Backup"
        Me.Backup.Size = New System.Drawing.Size(125, 32)
        Me.Backup.TabIndex = 8
        Me.Backup.Text = "      Backup Settings"
        Me.Backup.UseVisualStyleBackColor = True
        '
        'BackupBrowse
        '
        Me.BackupBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BackupBrowse.Image = CType(resources.GetObject("BackupBrowse.Image"), System.Drawing.Image)
        Me.BackupBrowse.Location = New System.Drawing.Point(326, 22)
        Me.BackupBrowse.Name = "BackupBrowse"
        Me.BackupBrowse.Size = New System.Drawing.Size(26, 24)
        Me.BackupBrowse.TabIndex = 2
        Me.BackupBrowse.UseVisualStyleBackColor = True
        '
        'SavePath
        '
        Me.SavePath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SavePath.Location = New System.Drawing.Point(40, 22)
        Me.SavePath.Name = "SavePath"
        Me.SavePath.Size = New System.Drawing.Size(280, 23)
        Me.SavePath.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 15)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "File:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.WriteMBR)
        Me.GroupBox11.Controls.Add(Me.InstallNT)
        Me.GroupBox11.Controls.Add(Me.InstallLH)
        Me.GroupBox11.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(358, 116)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Bootloader Installation Options"
        '
        'WriteMBR
        '
        Me.WriteMBR.Image = CType(resources.GetObject("WriteMBR.Image"), System.Drawing.Image)
        Me.WriteMBR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WriteMBR.Location = New System.Drawing.Point(9, 78)
        Me.WriteMBR.Name = "WriteMBR"
        Me.WriteMBR.Size = New System.Drawing.Size(91, 32)
        Me.WriteMBR.TabIndex = 7
        Me.WriteMBR.Text = "      Write MBR"
        Me.WriteMBR.UseVisualStyleBackColor = True
        '
        'InstallNT
        '
        Me.InstallNT.AutoSize = True
        Me.InstallNT.Location = New System.Drawing.Point(7, 49)
        Me.InstallNT.Name = "InstallNT"
        Me.InstallNT.Size = New System.Drawing.Size(279, 19)
        Me.InstallNT.TabIndex = 1
        Me.InstallNT.TabStop = True
        Me.InstallNT.Text = "Uninstall the Vista Bootloader (use to restore XP)"
        Me.InstallNT.UseVisualStyleBackColor = True
        '
        'InstallLH
        '
        Me.InstallLH.AutoSize = True
        Me.InstallLH.Checked = True
        Me.InstallLH.Location = New System.Drawing.Point(7, 23)
        Me.InstallLH.Name = "InstallLH"
        Me.InstallLH.Size = New System.Drawing.Size(178, 19)
        Me.InstallLH.TabIndex = 0
        Me.InstallLH.TabStop = True
        Me.InstallLH.Text = "Reinstall the Vista Bootloader"
        Me.InstallLH.UseVisualStyleBackColor = True
        '
        'TabAdvancedOptions
        '
        Me.TabAdvancedOptions.Controls.Add(Me.GroupBox8)
        Me.TabAdvancedOptions.Controls.Add(Me.GroupBox7)
        Me.TabAdvancedOptions.Location = New System.Drawing.Point(4, 25)
        Me.TabAdvancedOptions.Name = "TabAdvancedOptions"
        Me.TabAdvancedOptions.Size = New System.Drawing.Size(373, 381)
        Me.TabAdvancedOptions.TabIndex = 3
        Me.TabAdvancedOptions.Text = "Advanced Options"
        Me.TabAdvancedOptions.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.AdvancedApply)
        Me.GroupBox8.Controls.Add(Me.LimCPU)
        Me.GroupBox8.Controls.Add(Me.DeductMem)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.SOS)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.BootDebug)
        Me.GroupBox8.Controls.Add(Me.KernelDebug)
        Me.GroupBox8.Controls.Add(Me.NX)
        Me.GroupBox8.Controls.Add(Me.PAE)
        Me.GroupBox8.Controls.Add(Me.NoDriverVerify)
        Me.GroupBox8.Location = New System.Drawing.Point(7, 86)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(358, 291)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Advanced Options:"
        '
        'AdvancedApply
        '
        Me.AdvancedApply.Image = CType(resources.GetObject("AdvancedApply.Image"), System.Drawing.Image)
        Me.AdvancedApply.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AdvancedApply.Location = New System.Drawing.Point(6, 242)
        Me.AdvancedApply.Name = "AdvancedApply"
        Me.AdvancedApply.Size = New System.Drawing.Size(114, 32)
        Me.AdvancedApply.TabIndex = 30
        Me.AdvancedApply.Text = "      Apply Settings"
        Me.AdvancedApply.UseVisualStyleBackColor = True
        '
        'LimCPU
        '
        Me.LimCPU.Font = New System.Drawing.Font("Consolas", 10.0!)
        Me.LimCPU.Location = New System.Drawing.Point(106, 204)
        Me.LimCPU.Name = "LimCPU"
        Me.LimCPU.Size = New System.Drawing.Size(40, 23)
        Me.LimCPU.TabIndex = 29
        '
        'DeductMem
        '
        Me.DeductMem.Font = New System.Drawing.Font("Consolas", 10.0!)
        Me.DeductMem.Location = New System.Drawing.Point(49, 174)
        Me.DeductMem.Name = "DeductMem"
        Me.DeductMem.Size = New System.Drawing.Size(49, 23)
        Me.DeductMem.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(146, 206)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(147, 15)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "CPUs (leave blank to reset)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(2, 206)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 15)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Limit Windows  to"
        '
        'SOS
        '
        Me.SOS.AutoSize = True
        Me.SOS.Location = New System.Drawing.Point(5, 149)
        Me.SOS.Name = "SOS"
        Me.SOS.Size = New System.Drawing.Size(333, 19)
        Me.SOS.TabIndex = 24
        Me.SOS.Text = "Run in SOS Mode (verbose boot mode, no adverse effects)"
        Me.SOS.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(97, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(260, 15)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "MB from physical memory (leave blank to reset)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 177)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Deduct "
        '
        'BootDebug
        '
        Me.BootDebug.AutoSize = True
        Me.BootDebug.Location = New System.Drawing.Point(5, 98)
        Me.BootDebug.Name = "BootDebug"
        Me.BootDebug.Size = New System.Drawing.Size(334, 19)
        Me.BootDebug.TabIndex = 21
        Me.BootDebug.Text = "Debug the boot process (use only if having errors booting)"
        Me.BootDebug.UseVisualStyleBackColor = True
        '
        'KernelDebug
        '
        Me.KernelDebug.AutoSize = True
        Me.KernelDebug.Location = New System.Drawing.Point(5, 123)
        Me.KernelDebug.Name = "KernelDebug"
        Me.KernelDebug.Size = New System.Drawing.Size(338, 19)
        Me.KernelDebug.TabIndex = 20
        Me.KernelDebug.Text = "Run Windows  in Kernel-Debug Mode (not recommended!)"
        Me.KernelDebug.UseVisualStyleBackColor = True
        '
        'NX
        '
        Me.NX.AutoSize = True
        Me.NX.Location = New System.Drawing.Point(5, 73)
        Me.NX.Name = "NX"
        Me.NX.Size = New System.Drawing.Size(276, 19)
        Me.NX.TabIndex = 19
        Me.NX.Text = "Data Execution Prevention enabled (NoExecute)"
        Me.NX.UseVisualStyleBackColor = True
        '
        'PAE
        '
        Me.PAE.AutoSize = True
        Me.PAE.Location = New System.Drawing.Point(6, 48)
        Me.PAE.Name = "PAE"
        Me.PAE.Size = New System.Drawing.Size(310, 19)
        Me.PAE.TabIndex = 18
        Me.PAE.Text = "Enable PAE (Physical Address Extension, opt-in mode)"
        Me.PAE.UseVisualStyleBackColor = True
        '
        'NoDriverVerify
        '
        Me.NoDriverVerify.AutoSize = True
        Me.NoDriverVerify.Location = New System.Drawing.Point(6, 22)
        Me.NoDriverVerify.Name = "NoDriverVerify"
        Me.NoDriverVerify.Size = New System.Drawing.Size(307, 19)
        Me.NoDriverVerify.TabIndex = 17
        Me.NoDriverVerify.Text = "Allow unsigned driver installation on Vista x64 Edition"
        Me.NoDriverVerify.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.LHList)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(358, 76)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Select an OS"
        '
        'LHList
        '
        Me.LHList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LHList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LHList.FormattingEnabled = True
        Me.LHList.Location = New System.Drawing.Point(7, 42)
        Me.LHList.Name = "LHList"
        Me.LHList.Size = New System.Drawing.Size(345, 21)
        Me.LHList.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(247, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Pick an LH-Based entry from the list to tweak."
        '
        'TabChangeEntries
        '
        Me.TabChangeEntries.Controls.Add(Me.GroupBox6)
        Me.TabChangeEntries.Controls.Add(Me.GroupBox5)
        Me.TabChangeEntries.Location = New System.Drawing.Point(4, 25)
        Me.TabChangeEntries.Name = "TabChangeEntries"
        Me.TabChangeEntries.Size = New System.Drawing.Size(373, 381)
        Me.TabChangeEntries.TabIndex = 2
        Me.TabChangeEntries.Text = "Add/Remove Entries"
        Me.TabChangeEntries.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Platform)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 207)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(358, 171)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Add an Entry"
        '
        'Platform
        '
        Me.Platform.Controls.Add(Me.TabPage1)
        Me.Platform.Controls.Add(Me.TabPage4)
        Me.Platform.Controls.Add(Me.TabPage5)
        Me.Platform.Controls.Add(Me.TabPage2)
        Me.Platform.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Platform.HotTrack = True
        Me.Platform.ImageList = Me.Icons
        Me.Platform.Location = New System.Drawing.Point(3, 19)
        Me.Platform.Multiline = True
        Me.Platform.Name = "Platform"
        Me.Platform.SelectedIndex = 0
        Me.Platform.Size = New System.Drawing.Size(352, 149)
        Me.Platform.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.Platform.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.WindowsVersion)
        Me.TabPage1.Controls.Add(Me.DriveHelp2)
        Me.TabPage1.Controls.Add(Me.WindowsAdd)
        Me.TabPage1.Controls.Add(Me.EntryName)
        Me.TabPage1.Controls.Add(Me.EntryDrive)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.ImageIndex = 2
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(344, 122)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Windows"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 15)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "Version: "
        '
        'WindowsVersion
        '
        Me.WindowsVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.WindowsVersion.FormattingEnabled = True
        Me.WindowsVersion.Items.AddRange(New Object() {"Windows Vista/Longhorn", "Windows NT/2k/XP/2k3", "Windows 95/98/ME"})
        Me.WindowsVersion.Location = New System.Drawing.Point(64, 6)
        Me.WindowsVersion.Name = "WindowsVersion"
        Me.WindowsVersion.Size = New System.Drawing.Size(160, 21)
        Me.WindowsVersion.TabIndex = 16
        '
        'DriveHelp2
        '
        Me.DriveHelp2.Image = CType(resources.GetObject("DriveHelp2.Image"), System.Drawing.Image)
        Me.DriveHelp2.Location = New System.Drawing.Point(200, 32)
        Me.DriveHelp2.Name = "DriveHelp2"
        Me.DriveHelp2.Size = New System.Drawing.Size(24, 24)
        Me.DriveHelp2.TabIndex = 15
        Me.DriveHelp2.UseVisualStyleBackColor = True
        '
        'WindowsAdd
        '
        Me.WindowsAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WindowsAdd.Enabled = False
        Me.WindowsAdd.Image = CType(resources.GetObject("WindowsAdd.Image"), System.Drawing.Image)
        Me.WindowsAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WindowsAdd.Location = New System.Drawing.Point(247, 85)
        Me.WindowsAdd.Name = "WindowsAdd"
        Me.WindowsAdd.Size = New System.Drawing.Size(91, 32)
        Me.WindowsAdd.TabIndex = 14
        Me.WindowsAdd.Text = "      Add Entry"
        Me.WindowsAdd.UseVisualStyleBackColor = True
        '
        'EntryName
        '
        Me.EntryName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EntryName.Location = New System.Drawing.Point(64, 62)
        Me.EntryName.Name = "EntryName"
        Me.EntryName.Size = New System.Drawing.Size(160, 23)
        Me.EntryName.TabIndex = 13
        Me.EntryName.Text = "Microsoft Windows"
        '
        'EntryDrive
        '
        Me.EntryDrive.Location = New System.Drawing.Point(64, 33)
        Me.EntryDrive.Name = "EntryDrive"
        Me.EntryDrive.Size = New System.Drawing.Size(130, 23)
        Me.EntryDrive.TabIndex = 12
        Me.EntryDrive.Text = "C:\"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 15)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Name: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Drive: "
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.lBootloader)
        Me.TabPage4.Controls.Add(Me.lDrive)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.lPartition)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.LinuxName)
        Me.TabPage4.Controls.Add(Me.TextBox1)
        Me.TabPage4.Controls.Add(Me.Drive_number_help)
        Me.TabPage4.Controls.Add(Me.LinuxAdd)
        Me.TabPage4.ImageKey = "tux.png"
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(344, 125)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Linux/BSD"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 89)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 15)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Hard Drive"
        '
        'lBootloader
        '
        Me.lBootloader.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lBootloader.FormattingEnabled = True
        Me.lBootloader.Items.AddRange(New Object() {"Grub", "LILO/eLILO", "FreeBSD"})
        Me.lBootloader.Location = New System.Drawing.Point(64, 31)
        Me.lBootloader.Name = "lBootloader"
        Me.lBootloader.Size = New System.Drawing.Size(160, 21)
        Me.lBootloader.TabIndex = 26
        '
        'lDrive
        '
        Me.lDrive.Location = New System.Drawing.Point(71, 87)
        Me.lDrive.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.lDrive.Name = "lDrive"
        Me.lDrive.Size = New System.Drawing.Size(34, 23)
        Me.lDrive.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 15)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "Type: "
        '
        'lPartition
        '
        Me.lPartition.Location = New System.Drawing.Point(157, 87)
        Me.lPartition.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.lPartition.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.lPartition.Name = "lPartition"
        Me.lPartition.Size = New System.Drawing.Size(39, 23)
        Me.lPartition.TabIndex = 21
        Me.lPartition.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(104, 89)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 15)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Partition"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 15)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Name: "
        '
        'LinuxName
        '
        Me.LinuxName.Location = New System.Drawing.Point(64, 58)
        Me.LinuxName.Name = "LinuxName"
        Me.LinuxName.Size = New System.Drawing.Size(160, 23)
        Me.LinuxName.TabIndex = 2
        Me.LinuxName.Text = "NST Linux Loader"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI", 8.5!, System.Drawing.FontStyle.Italic)
        Me.TextBox1.Location = New System.Drawing.Point(6, 9)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(335, 16)
        Me.TextBox1.TabIndex = 24
        Me.TextBox1.Text = "The bootloader must be installed to the bootsector of the partition."
        '
        'Drive_number_help
        '
        Me.Drive_number_help.Image = CType(resources.GetObject("Drive_number_help.Image"), System.Drawing.Image)
        Me.Drive_number_help.Location = New System.Drawing.Point(200, 86)
        Me.Drive_number_help.Name = "Drive_number_help"
        Me.Drive_number_help.Size = New System.Drawing.Size(24, 24)
        Me.Drive_number_help.TabIndex = 22
        Me.Drive_number_help.UseVisualStyleBackColor = True
        '
        'LinuxAdd
        '
        Me.LinuxAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinuxAdd.Enabled = False
        Me.LinuxAdd.Image = CType(resources.GetObject("LinuxAdd.Image"), System.Drawing.Image)
        Me.LinuxAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinuxAdd.Location = New System.Drawing.Point(247, 91)
        Me.LinuxAdd.Name = "LinuxAdd"
        Me.LinuxAdd.Size = New System.Drawing.Size(91, 32)
        Me.LinuxAdd.TabIndex = 17
        Me.LinuxAdd.Text = "      Add Entry"
        Me.LinuxAdd.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.mDriveHelp)
        Me.TabPage5.Controls.Add(Me.mDrive)
        Me.TabPage5.Controls.Add(Me.mPartition)
        Me.TabPage5.Controls.Add(Me.Label23)
        Me.TabPage5.Controls.Add(Me.Mac_man)
        Me.TabPage5.Controls.Add(Me.Mac_auto)
        Me.TabPage5.Controls.Add(Me.MacVersion)
        Me.TabPage5.Controls.Add(Me.Label17)
        Me.TabPage5.Controls.Add(Me.MacName)
        Me.TabPage5.Controls.Add(Me.Label18)
        Me.TabPage5.Controls.Add(Me.MacAdd)
        Me.TabPage5.ImageIndex = 1
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(344, 125)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Mac OS X"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'mDriveHelp
        '
        Me.mDriveHelp.Image = CType(resources.GetObject("mDriveHelp.Image"), System.Drawing.Image)
        Me.mDriveHelp.Location = New System.Drawing.Point(200, 86)
        Me.mDriveHelp.Name = "mDriveHelp"
        Me.mDriveHelp.Size = New System.Drawing.Size(24, 24)
        Me.mDriveHelp.TabIndex = 31
        Me.mDriveHelp.UseVisualStyleBackColor = True
        '
        'mDrive
        '
        Me.mDrive.Enabled = False
        Me.mDrive.Location = New System.Drawing.Point(89, 87)
        Me.mDrive.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.mDrive.Name = "mDrive"
        Me.mDrive.Size = New System.Drawing.Size(28, 23)
        Me.mDrive.TabIndex = 28
        '
        'mPartition
        '
        Me.mPartition.Enabled = False
        Me.mPartition.Location = New System.Drawing.Point(166, 87)
        Me.mPartition.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.mPartition.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mPartition.Name = "mPartition"
        Me.mPartition.Size = New System.Drawing.Size(30, 23)
        Me.mPartition.TabIndex = 30
        Me.mPartition.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(116, 89)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 15)
        Me.Label23.TabIndex = 29
        Me.Label23.Text = "Partition"
        '
        'Mac_man
        '
        Me.Mac_man.AutoSize = True
        Me.Mac_man.Location = New System.Drawing.Point(9, 87)
        Me.Mac_man.Name = "Mac_man"
        Me.Mac_man.Size = New System.Drawing.Size(81, 19)
        Me.Mac_man.TabIndex = 27
        Me.Mac_man.TabStop = True
        Me.Mac_man.Text = "Hard Drive"
        Me.Mac_man.UseVisualStyleBackColor = True
        '
        'Mac_auto
        '
        Me.Mac_auto.AutoSize = True
        Me.Mac_auto.Checked = True
        Me.Mac_auto.Location = New System.Drawing.Point(9, 62)
        Me.Mac_auto.Name = "Mac_auto"
        Me.Mac_auto.Size = New System.Drawing.Size(177, 19)
        Me.Mac_auto.TabIndex = 26
        Me.Mac_auto.TabStop = True
        Me.Mac_auto.Text = "Auto-configure Mac settings"
        Me.Mac_auto.UseVisualStyleBackColor = True
        '
        'MacVersion
        '
        Me.MacVersion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MacVersion.FormattingEnabled = True
        Me.MacVersion.Items.AddRange(New Object() {"iMac/MacBook", "Generic x86 PC"})
        Me.MacVersion.Location = New System.Drawing.Point(64, 6)
        Me.MacVersion.Name = "MacVersion"
        Me.MacVersion.Size = New System.Drawing.Size(160, 21)
        Me.MacVersion.TabIndex = 24
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 15)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Platform: "
        '
        'MacName
        '
        Me.MacName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MacName.Location = New System.Drawing.Point(64, 33)
        Me.MacName.Name = "MacName"
        Me.MacName.Size = New System.Drawing.Size(160, 23)
        Me.MacName.TabIndex = 21
        Me.MacName.Text = "NST Mac OS X"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 36)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 15)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Name: "
        '
        'MacAdd
        '
        Me.MacAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MacAdd.Enabled = False
        Me.MacAdd.Image = CType(resources.GetObject("MacAdd.Image"), System.Drawing.Image)
        Me.MacAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MacAdd.Location = New System.Drawing.Point(247, 91)
        Me.MacAdd.Name = "MacAdd"
        Me.MacAdd.Size = New System.Drawing.Size(91, 32)
        Me.MacAdd.TabIndex = 22
        Me.MacAdd.Text = "      Add Entry"
        Me.MacAdd.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.NeoGrub_Config)
        Me.TabPage2.Controls.Add(Me.NeoGrub)
        Me.TabPage2.Controls.Add(Me.NGTalk)
        Me.TabPage2.ImageIndex = 3
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(344, 125)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "NeoGrub   "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'NeoGrub_Config
        '
        Me.NeoGrub_Config.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NeoGrub_Config.Enabled = False
        Me.NeoGrub_Config.Image = Global.EasyBCD.My.Resources.Resources.zoom
        Me.NeoGrub_Config.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NeoGrub_Config.Location = New System.Drawing.Point(174, 66)
        Me.NeoGrub_Config.Name = "NeoGrub_Config"
        Me.NeoGrub_Config.Size = New System.Drawing.Size(129, 43)
        Me.NeoGrub_Config.TabIndex = 27
        Me.NeoGrub_Config.Text = "  Configure"
        Me.NeoGrub_Config.UseVisualStyleBackColor = True
        '
        'NeoGrub
        '
        Me.NeoGrub.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NeoGrub.Image = Global.EasyBCD.My.Resources.Resources.cog
        Me.NeoGrub.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NeoGrub.Location = New System.Drawing.Point(33, 66)
        Me.NeoGrub.Name = "NeoGrub"
        Me.NeoGrub.Size = New System.Drawing.Size(129, 43)
        Me.NeoGrub.TabIndex = 26
        Me.NeoGrub.Text = "   Install NeoGrub"
        Me.NeoGrub.UseVisualStyleBackColor = True
        '
        'NGTalk
        '
        Me.NGTalk.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.NGTalk.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NGTalk.Location = New System.Drawing.Point(6, 9)
        Me.NGTalk.Multiline = True
        Me.NGTalk.Name = "NGTalk"
        Me.NGTalk.ReadOnly = True
        Me.NGTalk.Size = New System.Drawing.Size(320, 42)
        Me.NGTalk.TabIndex = 25
        Me.NGTalk.Text = "If you don't have Grub or LILO already installed to the bootsector, you can use t" & _
            "he NeoGrub Loader to boot into Linux, SkyOS, or BSD from Windows."
        '
        'Icons
        '
        Me.Icons.ImageStream = CType(resources.GetObject("Icons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Icons.TransparentColor = System.Drawing.Color.Transparent
        Me.Icons.Images.SetKeyName(0, "tux.png")
        Me.Icons.Images.SetKeyName(1, "finder.png")
        Me.Icons.Images.SetKeyName(2, "Vista.png")
        Me.Icons.Images.SetKeyName(3, "favicon.ico")
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.EntryList)
        Me.GroupBox5.Controls.Add(Me.SaveOrder)
        Me.GroupBox5.Controls.Add(Me.MoveDown)
        Me.GroupBox5.Controls.Add(Me.Delete)
        Me.GroupBox5.Controls.Add(Me.MoveUp)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(358, 196)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Manage Existing Entries"
        '
        'EntryList
        '
        Me.EntryList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EntryList.FormattingEnabled = True
        Me.EntryList.Location = New System.Drawing.Point(6, 60)
        Me.EntryList.Name = "EntryList"
        Me.EntryList.ScrollAlwaysVisible = True
        Me.EntryList.Size = New System.Drawing.Size(345, 121)
        Me.EntryList.TabIndex = 5
        '
        'SaveOrder
        '
        Me.SaveOrder.Image = CType(resources.GetObject("SaveOrder.Image"), System.Drawing.Image)
        Me.SaveOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveOrder.Location = New System.Drawing.Point(228, 22)
        Me.SaveOrder.Name = "SaveOrder"
        Me.SaveOrder.Size = New System.Drawing.Size(68, 32)
        Me.SaveOrder.TabIndex = 4
        Me.SaveOrder.Text = "    Save"
        Me.SaveOrder.UseVisualStyleBackColor = True
        '
        'MoveDown
        '
        Me.MoveDown.Image = CType(resources.GetObject("MoveDown.Image"), System.Drawing.Image)
        Me.MoveDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MoveDown.Location = New System.Drawing.Point(154, 22)
        Me.MoveDown.Name = "MoveDown"
        Me.MoveDown.Size = New System.Drawing.Size(68, 32)
        Me.MoveDown.TabIndex = 3
        Me.MoveDown.Text = "  Down"
        Me.MoveDown.UseVisualStyleBackColor = True
        '
        'Delete
        '
        Me.Delete.Image = CType(resources.GetObject("Delete.Image"), System.Drawing.Image)
        Me.Delete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Delete.Location = New System.Drawing.Point(80, 22)
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(68, 32)
        Me.Delete.TabIndex = 2
        Me.Delete.Text = "    Delete"
        Me.Delete.UseVisualStyleBackColor = True
        '
        'MoveUp
        '
        Me.MoveUp.Image = CType(resources.GetObject("MoveUp.Image"), System.Drawing.Image)
        Me.MoveUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.MoveUp.Location = New System.Drawing.Point(6, 22)
        Me.MoveUp.Name = "MoveUp"
        Me.MoveUp.Size = New System.Drawing.Size(68, 32)
        Me.MoveUp.TabIndex = 1
        Me.MoveUp.Text = "Up"
        Me.MoveUp.UseVisualStyleBackColor = True
        '
        'TabConfigureBCD
        '
        Me.TabConfigureBCD.Controls.Add(Me.GroupBox4)
        Me.TabConfigureBCD.Controls.Add(Me.GroupBox3)
        Me.TabConfigureBCD.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.TabConfigureBCD.Location = New System.Drawing.Point(4, 25)
        Me.TabConfigureBCD.Name = "TabConfigureBCD"
        Me.TabConfigureBCD.Padding = New System.Windows.Forms.Padding(3)
        Me.TabConfigureBCD.Size = New System.Drawing.Size(373, 381)
        Me.TabConfigureBCD.TabIndex = 1
        Me.TabConfigureBCD.Text = "Configure BCD"
        Me.TabConfigureBCD.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.EntrySettings)
        Me.GroupBox4.Controls.Add(Me.DriveHelp)
        Me.GroupBox4.Controls.Add(Me.NewName)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.NewDrive)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.EntryOS)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 132)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(358, 247)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Entry-Based Settings"
        '
        'EntrySettings
        '
        Me.EntrySettings.Image = CType(resources.GetObject("EntrySettings.Image"), System.Drawing.Image)
        Me.EntrySettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EntrySettings.Location = New System.Drawing.Point(6, 143)
        Me.EntrySettings.Name = "EntrySettings"
        Me.EntrySettings.Size = New System.Drawing.Size(108, 32)
        Me.EntrySettings.TabIndex = 7
        Me.EntrySettings.Text = "      Save Settings"
        Me.EntrySettings.UseVisualStyleBackColor = True
        '
        'DriveHelp
        '
        Me.DriveHelp.Image = CType(resources.GetObject("DriveHelp.Image"), System.Drawing.Image)
        Me.DriveHelp.Location = New System.Drawing.Point(158, 105)
        Me.DriveHelp.Name = "DriveHelp"
        Me.DriveHelp.Size = New System.Drawing.Size(24, 24)
        Me.DriveHelp.TabIndex = 6
        Me.DriveHelp.UseVisualStyleBackColor = True
        '
        'NewName
        '
        Me.NewName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NewName.Location = New System.Drawing.Point(52, 73)
        Me.NewName.Name = "NewName"
        Me.NewName.Size = New System.Drawing.Size(297, 22)
        Me.NewName.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Name: "
        '
        'NewDrive
        '
        Me.NewDrive.Location = New System.Drawing.Point(52, 106)
        Me.NewDrive.Name = "NewDrive"
        Me.NewDrive.Size = New System.Drawing.Size(100, 22)
        Me.NewDrive.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Drive: "
        '
        'EntryOS
        '
        Me.EntryOS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EntryOS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EntryOS.FormattingEnabled = True
        Me.EntryOS.Location = New System.Drawing.Point(7, 39)
        Me.EntryOS.Name = "EntryOS"
        Me.EntryOS.Size = New System.Drawing.Size(345, 21)
        Me.EntryOS.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(256, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Choose an OS to change the associated settings"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.GlobalSettings)
        Me.GroupBox3.Controls.Add(Me.BootTimeout)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.DefaultOS)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(358, 122)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Global Settings"
        '
        'GlobalSettings
        '
        Me.GlobalSettings.Image = CType(resources.GetObject("GlobalSettings.Image"), System.Drawing.Image)
        Me.GlobalSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.GlobalSettings.Location = New System.Drawing.Point(6, 84)
        Me.GlobalSettings.Name = "GlobalSettings"
        Me.GlobalSettings.Size = New System.Drawing.Size(108, 32)
        Me.GlobalSettings.TabIndex = 4
        Me.GlobalSettings.Text = "      Save Settings"
        Me.GlobalSettings.UseVisualStyleBackColor = True
        '
        'BootTimeout
        '
        Me.BootTimeout.Font = New System.Drawing.Font("Consolas", 10.0!)
        Me.BootTimeout.Location = New System.Drawing.Point(142, 54)
        Me.BootTimeout.Name = "BootTimeout"
        Me.BootTimeout.Size = New System.Drawing.Size(38, 23)
        Me.BootTimeout.TabIndex = 3
        Me.BootTimeout.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"), System.Drawing.Image)
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(6, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(134, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "      Bootloader Timeout:"
        '
        'DefaultOS
        '
        Me.DefaultOS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DefaultOS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DefaultOS.FormattingEnabled = True
        Me.DefaultOS.Location = New System.Drawing.Point(78, 19)
        Me.DefaultOS.Name = "DefaultOS"
        Me.DefaultOS.Size = New System.Drawing.Size(274, 21)
        Me.DefaultOS.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Default OS:"
        '
        'TabViewSettings
        '
        Me.TabViewSettings.Controls.Add(Me.GroupBox2)
        Me.TabViewSettings.Controls.Add(Me.BCDbox)
        Me.TabViewSettings.Location = New System.Drawing.Point(4, 25)
        Me.TabViewSettings.Name = "TabViewSettings"
        Me.TabViewSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.TabViewSettings.Size = New System.Drawing.Size(373, 381)
        Me.TabViewSettings.TabIndex = 0
        Me.TabViewSettings.Text = "View Settings"
        Me.TabViewSettings.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.WordWrap)
        Me.GroupBox2.Controls.Add(Me.Detailed)
        Me.GroupBox2.Controls.Add(Me.Overview)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 48)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Display Mode"
        '
        'WordWrap
        '
        Me.WordWrap.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordWrap.AutoSize = True
        Me.WordWrap.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.WordWrap.Location = New System.Drawing.Point(260, 23)
        Me.WordWrap.Name = "WordWrap"
        Me.WordWrap.Size = New System.Drawing.Size(15, 14)
        Me.WordWrap.TabIndex = 2
        Me.WordWrap.UseVisualStyleBackColor = True
        '
        'Detailed
        '
        Me.Detailed.AutoSize = True
        Me.Detailed.Location = New System.Drawing.Point(87, 19)
        Me.Detailed.Name = "Detailed"
        Me.Detailed.Size = New System.Drawing.Size(148, 19)
        Me.Detailed.TabIndex = 1
        Me.Detailed.Text = "Detailed (Debug Mode)"
        Me.Detailed.UseVisualStyleBackColor = True
        '
        'Overview
        '
        Me.Overview.AutoSize = True
        Me.Overview.Location = New System.Drawing.Point(7, 19)
        Me.Overview.Name = "Overview"
        Me.Overview.Size = New System.Drawing.Size(74, 19)
        Me.Overview.TabIndex = 0
        Me.Overview.Text = "Overview"
        Me.Overview.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.Location = New System.Drawing.Point(273, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "     WordWrap"
        '
        'BCDbox
        '
        Me.BCDbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BCDbox.Font = New System.Drawing.Font("Calibri", 9.0!)
        Me.BCDbox.Location = New System.Drawing.Point(7, 59)
        Me.BCDbox.Name = "BCDbox"
        Me.BCDbox.Size = New System.Drawing.Size(360, 318)
        Me.BCDbox.TabIndex = 1
        Me.BCDbox.Text = ""
        Me.BCDbox.WordWrap = False
        '
        'Tabs
        '
        Me.Tabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tabs.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tabs.Controls.Add(Me.TabViewSettings)
        Me.Tabs.Controls.Add(Me.TabConfigureBCD)
        Me.Tabs.Controls.Add(Me.TabChangeEntries)
        Me.Tabs.Controls.Add(Me.TabAdvancedOptions)
        Me.Tabs.Controls.Add(Me.TabManageBootloader)
        Me.Tabs.Controls.Add(Me.TabUtilities)
        Me.Tabs.HotTrack = True
        Me.Tabs.Location = New System.Drawing.Point(174, 13)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(381, 410)
        Me.Tabs.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.Tabs.TabIndex = 1
        '
        'TabUtilities
        '
        Me.TabUtilities.Controls.Add(Me.GroupBox10)
        Me.TabUtilities.Location = New System.Drawing.Point(4, 25)
        Me.TabUtilities.Name = "TabUtilities"
        Me.TabUtilities.Size = New System.Drawing.Size(373, 381)
        Me.TabUtilities.TabIndex = 6
        Me.TabUtilities.Text = "Utilities"
        Me.TabUtilities.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.UtilityDescription)
        Me.GroupBox10.Controls.Add(Me.UtilityName)
        Me.GroupBox10.Controls.Add(Me.ControlPanel)
        Me.GroupBox10.Controls.Add(Me.SecurityCenter)
        Me.GroupBox10.Controls.Add(Me.SystemRestore)
        Me.GroupBox10.Controls.Add(Me.TweakVI)
        Me.GroupBox10.Controls.Add(Me.PowerConsole)
        Me.GroupBox10.Controls.Add(Me.SystemInfo)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(358, 373)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Useful Utilities"
        '
        'UtilityDescription
        '
        Me.UtilityDescription.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UtilityDescription.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UtilityDescription.Location = New System.Drawing.Point(10, 261)
        Me.UtilityDescription.Multiline = True
        Me.UtilityDescription.Name = "UtilityDescription"
        Me.UtilityDescription.ReadOnly = True
        Me.UtilityDescription.Size = New System.Drawing.Size(342, 106)
        Me.UtilityDescription.TabIndex = 7
        Me.UtilityDescription.Text = "This is a program. It does this."
        '
        'UtilityName
        '
        Me.UtilityName.AutoSize = True
        Me.UtilityName.Font = New System.Drawing.Font("Corbel", 13.0!, System.Drawing.FontStyle.Bold)
        Me.UtilityName.Location = New System.Drawing.Point(6, 234)
        Me.UtilityName.Name = "UtilityName"
        Me.UtilityName.Size = New System.Drawing.Size(95, 22)
        Me.UtilityName.TabIndex = 6
        Me.UtilityName.Text = "Test Utility"
        '
        'ControlPanel
        '
        Me.ControlPanel.ImageIndex = 6
        Me.ControlPanel.ImageList = Me.UtilityImages
        Me.ControlPanel.Location = New System.Drawing.Point(207, 23)
        Me.ControlPanel.Name = "ControlPanel"
        Me.ControlPanel.Size = New System.Drawing.Size(75, 60)
        Me.ControlPanel.TabIndex = 5
        Me.ControlPanel.UseVisualStyleBackColor = True
        '
        'UtilityImages
        '
        Me.UtilityImages.ImageStream = CType(resources.GetObject("UtilityImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.UtilityImages.TransparentColor = System.Drawing.Color.Transparent
        Me.UtilityImages.Images.SetKeyName(0, "Information.ico")
        Me.UtilityImages.Images.SetKeyName(1, "System Restore.ico")
        Me.UtilityImages.Images.SetKeyName(2, "Help.ico")
        Me.UtilityImages.Images.SetKeyName(3, "PowerShell.ico")
        Me.UtilityImages.Images.SetKeyName(4, "TweakVI.ico")
        Me.UtilityImages.Images.SetKeyName(5, "Badge.ico")
        Me.UtilityImages.Images.SetKeyName(6, "Configuration.ico")
        '
        'SecurityCenter
        '
        Me.SecurityCenter.ImageIndex = 5
        Me.SecurityCenter.ImageList = Me.UtilityImages
        Me.SecurityCenter.Location = New System.Drawing.Point(107, 108)
        Me.SecurityCenter.Name = "SecurityCenter"
        Me.SecurityCenter.Size = New System.Drawing.Size(75, 60)
        Me.SecurityCenter.TabIndex = 4
        Me.SecurityCenter.UseVisualStyleBackColor = True
        '
        'SystemRestore
        '
        Me.SystemRestore.ImageIndex = 1
        Me.SystemRestore.ImageList = Me.UtilityImages
        Me.SystemRestore.Location = New System.Drawing.Point(7, 108)
        Me.SystemRestore.Name = "SystemRestore"
        Me.SystemRestore.Size = New System.Drawing.Size(75, 60)
        Me.SystemRestore.TabIndex = 3
        Me.SystemRestore.UseVisualStyleBackColor = True
        '
        'TweakVI
        '
        Me.TweakVI.ImageIndex = 4
        Me.TweakVI.ImageList = Me.UtilityImages
        Me.TweakVI.Location = New System.Drawing.Point(207, 108)
        Me.TweakVI.Name = "TweakVI"
        Me.TweakVI.Size = New System.Drawing.Size(75, 60)
        Me.TweakVI.TabIndex = 2
        Me.TweakVI.UseVisualStyleBackColor = True
        '
        'PowerConsole
        '
        Me.PowerConsole.ImageIndex = 3
        Me.PowerConsole.ImageList = Me.UtilityImages
        Me.PowerConsole.Location = New System.Drawing.Point(107, 23)
        Me.PowerConsole.Name = "PowerConsole"
        Me.PowerConsole.Size = New System.Drawing.Size(75, 60)
        Me.PowerConsole.TabIndex = 1
        Me.PowerConsole.UseVisualStyleBackColor = True
        '
        'SystemInfo
        '
        Me.SystemInfo.ImageIndex = 0
        Me.SystemInfo.ImageList = Me.UtilityImages
        Me.SystemInfo.Location = New System.Drawing.Point(7, 23)
        Me.SystemInfo.Name = "SystemInfo"
        Me.SystemInfo.Size = New System.Drawing.Size(75, 60)
        Me.SystemInfo.TabIndex = 0
        Me.SystemInfo.UseVisualStyleBackColor = True
        '
        'Expire
        '
        Me.Expire.Enabled = True
        Me.Expire.Interval = 3000
        '
        'UpdateChecker
        '
        Me.UpdateChecker.WorkerReportsProgress = True
        Me.UpdateChecker.WorkerSupportsCancellation = True
        '
        'EasyBCD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(555, 448)
        Me.Controls.Add(Me.Tabs)
        Me.Controls.Add(Me.StatusBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.5!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(571, 464)
        Me.Name = "EasyBCD"
        Me.Text = "EasyBCD - NeoSmart Technologies"
        Me.TransparencyKey = System.Drawing.Color.Thistle
        Me.GroupBox1.ResumeLayout(False)
        Me.StatusBar.ResumeLayout(False)
        Me.StatusBar.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabManageBootloader.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabAdvancedOptions.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.LimCPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DeductMem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabChangeEntries.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Platform.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.lDrive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lPartition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.mDrive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mPartition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.TabConfigureBCD.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.BootTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabViewSettings.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Tabs.ResumeLayout(False)
        Me.TabUtilities.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Utilities As System.Windows.Forms.Button
    Friend WithEvents ManageBootloader As System.Windows.Forms.Button
    Friend WithEvents AdvancedOptions As System.Windows.Forms.Button
    Friend WithEvents ChangeEntries As System.Windows.Forms.Button
    Friend WithEvents ConfigureBCD As System.Windows.Forms.Button
    Friend WithEvents ViewSettings As System.Windows.Forms.Button
    ''' <summary>
    ''' The strip holds Progress and StatusLabel in that order, so the progress bar sits left of the
    ''' status text.
    ''' </summary>
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' The marquee style animates without a Value. The bar starts hidden, so it must be made
    ''' visible for the animation to show.
    ''' </summary>
    Friend WithEvents Progress As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RescanBCDStoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditLegacyEntriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartComputerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumentationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubmitABugToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrivacyPolicyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Uninstall As System.Windows.Forms.RadioButton
    Friend WithEvents Reinstall As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The dialog opens with "bcdedit.exe" already in the file name box.
    ''' </summary>
    Friend WithEvents FileFinder As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabManageBootloader As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents BackupInfo As System.Windows.Forms.TextBox
    Friend WithEvents RestoreBrowse As System.Windows.Forms.Button
    Friend WithEvents RestorePath As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Restore As System.Windows.Forms.Button
    Friend WithEvents Backup As System.Windows.Forms.Button
    Friend WithEvents BackupBrowse As System.Windows.Forms.Button
    Friend WithEvents SavePath As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents WriteMBR As System.Windows.Forms.Button
    Friend WithEvents InstallNT As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' InstallLH starts checked and shares GroupBox11 with InstallNT. Windows Forms makes radio
    ''' buttons in one container exclusive, so exactly one of the pair is selected from the start.
    ''' </summary>
    Friend WithEvents InstallLH As System.Windows.Forms.RadioButton
    Friend WithEvents TabAdvancedOptions As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents AdvancedApply As System.Windows.Forms.Button
    ''' <summary>
    ''' LimCPU and DeductMem set no Minimum or Maximum, so they keep the NumericUpDown defaults of 0
    ''' to 100. For example, DeductMem cannot go above 100 even though its label speaks of
    ''' megabytes.
    ''' </summary>
    Friend WithEvents LimCPU As System.Windows.Forms.NumericUpDown
    Friend WithEvents DeductMem As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SOS As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BootDebug As System.Windows.Forms.CheckBox
    Friend WithEvents KernelDebug As System.Windows.Forms.CheckBox
    Friend WithEvents NX As System.Windows.Forms.CheckBox
    Friend WithEvents PAE As System.Windows.Forms.CheckBox
    Friend WithEvents NoDriverVerify As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' DropDownList style lets the user pick only listed items. No items are set here, so the list
    ''' starts empty.
    ''' </summary>
    Friend WithEvents LHList As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TabChangeEntries As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Platform takes its tab icons from Icons in two ways. TabPage1 uses index 2 (Vista.png),
    ''' TabPage5 index 1 (finder.png) and TabPage2 index 3 (favicon.ico), while TabPage4 uses the
    ''' key "tux.png". Reordering the images in Icons changes the index-based icons but not the
    ''' keyed one.
    ''' </summary>
    Friend WithEvents Platform As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' The items are Vista, NT-family and 9x at indices 0, 1 and 2. No selection is set, so
    ''' SelectedIndex is -1 until the user picks one.
    ''' </summary>
    Friend WithEvents WindowsVersion As System.Windows.Forms.ComboBox
    Friend WithEvents DriveHelp2 As System.Windows.Forms.Button
    ''' <summary>
    ''' WindowsAdd starts disabled, as do LinuxAdd, MacAdd and NeoGrub_Config, so each must be
    ''' enabled before it can be clicked.
    ''' </summary>
    Friend WithEvents WindowsAdd As System.Windows.Forms.Button
    Friend WithEvents EntryName As System.Windows.Forms.TextBox
    Friend WithEvents EntryDrive As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' The items are Grub, LILO/eLILO and FreeBSD at indices 0, 1 and 2.
    ''' </summary>
    Friend WithEvents lBootloader As System.Windows.Forms.ComboBox
    Friend WithEvents lDrive As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The range is 1 to 31 and the start value is 1. lDrive runs from 0 to 9 because its Minimum
    ''' keeps the default of 0.
    ''' </summary>
    Friend WithEvents lPartition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LinuxName As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Drive_number_help As System.Windows.Forms.Button
    Friend WithEvents LinuxAdd As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents mDriveHelp As System.Windows.Forms.Button
    Friend WithEvents mDrive As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' The Mac drive and partition boxes have the same ranges as the Linux ones but start disabled.
    ''' Mac_auto starts checked.
    ''' </summary>
    Friend WithEvents mPartition As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Mac_man As System.Windows.Forms.RadioButton
    Friend WithEvents Mac_auto As System.Windows.Forms.RadioButton
    Friend WithEvents MacVersion As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MacName As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MacAdd As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents NeoGrub_Config As System.Windows.Forms.Button
    Friend WithEvents NeoGrub As System.Windows.Forms.Button
    Friend WithEvents NGTalk As System.Windows.Forms.TextBox
    Friend WithEvents Icons As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents EntryList As System.Windows.Forms.ListBox
    Friend WithEvents SaveOrder As System.Windows.Forms.Button
    Friend WithEvents MoveDown As System.Windows.Forms.Button
    Friend WithEvents Delete As System.Windows.Forms.Button
    Friend WithEvents MoveUp As System.Windows.Forms.Button
    Friend WithEvents TabConfigureBCD As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EntrySettings As System.Windows.Forms.Button
    Friend WithEvents DriveHelp As System.Windows.Forms.Button
    Friend WithEvents NewName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NewDrive As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EntryOS As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GlobalSettings As System.Windows.Forms.Button
    ''' <summary>
    ''' BootTimeout also keeps the default range of 0 to 100.
    ''' </summary>
    Friend WithEvents BootTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DefaultOS As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabViewSettings As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The checkbox has no text of its own, so Label1 beside it supplies the caption. BCDbox starts
    ''' with WordWrap off.
    ''' </summary>
    Friend WithEvents WordWrap As System.Windows.Forms.CheckBox
    Friend WithEvents Detailed As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Neither Overview nor Detailed is set to Checked, so both start unchecked.
    ''' </summary>
    Friend WithEvents Overview As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BCDbox As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Page order follows the Controls.Add calls, not each page's TabIndex: ViewSettings 0,
    ''' ConfigureBCD 1, ChangeEntries 2, AdvancedOptions 3, ManageBootloader 4 and Utilities 5.
    ''' Button appearance draws the tabs as buttons.
    ''' </summary>
    Friend WithEvents Tabs As System.Windows.Forms.TabControl
    Friend WithEvents TabUtilities As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents UtilityDescription As System.Windows.Forms.TextBox
    Friend WithEvents UtilityName As System.Windows.Forms.Label
    Friend WithEvents ControlPanel As System.Windows.Forms.Button
    ''' <summary>
    ''' The utility buttons pick images by index: SystemInfo 0, SystemRestore 1, PowerConsole 3,
    ''' TweakVI 4, SecurityCenter 5 and ControlPanel 6. Inserting an image shifts these choices.
    ''' </summary>
    Friend WithEvents UtilityImages As System.Windows.Forms.ImageList
    Friend WithEvents SecurityCenter As System.Windows.Forms.Button
    Friend WithEvents SystemRestore As System.Windows.Forms.Button
    Friend WithEvents TweakVI As System.Windows.Forms.Button
    Friend WithEvents PowerConsole As System.Windows.Forms.Button
    Friend WithEvents SystemInfo As System.Windows.Forms.Button
    ''' <summary>
    ''' The timer is enabled when it is constructed, so Tick fires every 3 seconds on the UI thread
    ''' from form creation until something stops it.
    ''' </summary>
    Friend WithEvents Expire As System.Windows.Forms.Timer
    ''' <summary>
    ''' ReportProgress and CancelAsync are permitted because both flags are set. With either flag
    ''' cleared, the matching call throws InvalidOperationException.
    ''' </summary>
    Friend WithEvents UpdateChecker As System.ComponentModel.BackgroundWorker
End Class
