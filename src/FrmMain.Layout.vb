Partial Public Class FrmMain

    Inherits System.Windows.Forms.Form

    'Windows Form Designer generated code
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.HotSpotFileSystemWatcher = New System.IO.FileSystemWatcher()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StayOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowExtraIndicatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowActivityPanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.HScrollBar1 = New System.Windows.Forms.HScrollBar()
        Me.HotSpotPictureBox = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckSplash = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LogClearButton = New System.Windows.Forms.Button()
        Me.TextOmit = New System.Windows.Forms.TextBox()
        Me.CheckOmit = New System.Windows.Forms.CheckBox()
        Me.CheckTime = New System.Windows.Forms.CheckBox()
        Me.CheckDeleted = New System.Windows.Forms.CheckBox()
        Me.CheckChanged = New System.Windows.Forms.CheckBox()
        Me.HotSpotPictureBox3 = New System.Windows.Forms.PictureBox()
        Me.CheckOntop = New System.Windows.Forms.CheckBox()
        Me.CheckRemovable = New System.Windows.Forms.CheckBox()
        Me.TextInc = New System.Windows.Forms.TextBox()
        Me.CheckInc = New System.Windows.Forms.CheckBox()
        Me.LblEnableLog = New System.Windows.Forms.Label()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.CheckSaveOnExit = New System.Windows.Forms.CheckBox()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.TextSave = New System.Windows.Forms.TextBox()
        Me.CheckAutoSave = New System.Windows.Forms.CheckBox()
        Me.CheckLimitLog = New System.Windows.Forms.CheckBox()
        Me.CheckEnableLog = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckKeyboard = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckWrap = New System.Windows.Forms.CheckBox()
        Me.PicPreviewIcon = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.MyCancelButton = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.PicMnu1 = New System.Windows.Forms.PictureBox()
        Me.PicMnu2 = New System.Windows.Forms.PictureBox()
        Me.PicMnu3 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Pnl1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LblInactive = New System.Windows.Forms.Label()
        Me.PicActive = New System.Windows.Forms.PictureBox()
        Me.PicInactive = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.ChkShowActivity = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.UpDn1 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LblNoLog = New System.Windows.Forms.Label()
        Me.logRTextBox = New System.Windows.Forms.RichTextBox()
        Me.HoldRTextBox = New System.Windows.Forms.RichTextBox()
        Me.StLbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StLbl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StLbl3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateShortcutToDesktopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearLogToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToMakeASecongInstanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForNewVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoToWebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhyAskingForDonationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatLbl1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatLbl2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatLbl3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatLblSave = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STlblUDP = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TmrBrowse = New System.Windows.Forms.Timer(Me.components)
        Me.TmrDelay = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lblpnl2 = New System.Windows.Forms.Label()
        Me.mnuLink2 = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lblpnl1 = New System.Windows.Forms.Label()
        Me.mnuLink1 = New System.Windows.Forms.LinkLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Lblpnl3 = New System.Windows.Forms.Label()
        Me.mnuLink3 = New System.Windows.Forms.LinkLabel()
        Me.PanGen1 = New System.Windows.Forms.Panel()
        Me.PanGen2 = New System.Windows.Forms.Panel()
        Me.Pnl6 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PanGen3 = New System.Windows.Forms.Panel()
        Me.CheckHold = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TmrDonation = New System.Windows.Forms.Timer(Me.components)
        CType(Me.HotSpotFileSystemWatcher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HotSpotPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HotSpotPictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPreviewIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMnu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMnu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicMnu3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PicActive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicInactive, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.UpDn1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PanGen1.SuspendLayout()
        Me.PanGen2.SuspendLayout()
        Me.Pnl6.SuspendLayout()
        Me.PanGen3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'HotSpotFileSystemWatcher
        '
        Me.HotSpotFileSystemWatcher.EnableRaisingEvents = True
        Me.HotSpotFileSystemWatcher.IncludeSubdirectories = True
        Me.HotSpotFileSystemWatcher.NotifyFilter = CType(System.IO.NotifyFilters.LastAccess, System.IO.NotifyFilters)
        Me.HotSpotFileSystemWatcher.SynchronizingObject = Me
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "DirectoryWatcher"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PropertiesToolStripMenuItem, Me.StayOnTopToolStripMenuItem, Me.ToolStripMenuItem7, Me.ShowExtraIndicatorToolStripMenuItem, Me.ShowActivityPanelToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem, Me.ToolStripMenuItem6, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(191, 154)
        Me.ContextMenuStrip1.Text = "Hotspot"
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.PropertiesToolStripMenuItem.Text = "Show main window..."
        '
        'StayOnTopToolStripMenuItem
        '
        Me.StayOnTopToolStripMenuItem.Name = "StayOnTopToolStripMenuItem"
        Me.StayOnTopToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.StayOnTopToolStripMenuItem.Text = "Stay on top"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(187, 6)
        '
        'ShowExtraIndicatorToolStripMenuItem
        '
        Me.ShowExtraIndicatorToolStripMenuItem.Name = "ShowExtraIndicatorToolStripMenuItem"
        Me.ShowExtraIndicatorToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ShowExtraIndicatorToolStripMenuItem.Text = "Show extra indicator..."
        '
        'ShowActivityPanelToolStripMenuItem
        '
        Me.ShowActivityPanelToolStripMenuItem.Name = "ShowActivityPanelToolStripMenuItem"
        Me.ShowActivityPanelToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ShowActivityPanelToolStripMenuItem.Text = "Show activity panel..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(187, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.AI_New_Round_Logo2_128
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(187, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.LightBlue
        Me.LinkLabel2.Location = New System.Drawing.Point(144, 90)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(85, 13)
        Me.LinkLabel2.TabIndex = 28
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Refresh drive list"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "Refreshes the drive list.")
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(28, 53)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(31, 20)
        Me.TextBox1.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Selected drive")
        Me.TextBox1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(25, 43)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(201, 21)
        Me.ComboBox1.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Drop down to select a different drive.")
        '
        'HScrollBar1
        '
        Me.HScrollBar1.LargeChange = 100
        Me.HScrollBar1.Location = New System.Drawing.Point(17, 40)
        Me.HScrollBar1.Maximum = 501
        Me.HScrollBar1.Minimum = 50
        Me.HScrollBar1.Name = "HScrollBar1"
        Me.HScrollBar1.Size = New System.Drawing.Size(201, 19)
        Me.HScrollBar1.SmallChange = 50
        Me.HScrollBar1.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.HScrollBar1, "Select the blinking speed for the indicator.")
        Me.HScrollBar1.Value = 200
        '
        'HotSpotPictureBox
        '
        Me.HotSpotPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.HotSpotPictureBox.Location = New System.Drawing.Point(16, 40)
        Me.HotSpotPictureBox.Margin = New System.Windows.Forms.Padding(2)
        Me.HotSpotPictureBox.Name = "HotSpotPictureBox"
        Me.HotSpotPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.HotSpotPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HotSpotPictureBox.TabIndex = 40
        Me.HotSpotPictureBox.TabStop = False
        Me.ToolTip1.SetToolTip(Me.HotSpotPictureBox, "Inactive icon")
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.Location = New System.Drawing.Point(28, 58)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox1.TabIndex = 39
        Me.CheckBox1.Text = "Start in tray"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Avoid to show the window on start up")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckSplash
        '
        Me.CheckSplash.AutoSize = True
        Me.CheckSplash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckSplash.Location = New System.Drawing.Point(294, 61)
        Me.CheckSplash.Name = "CheckSplash"
        Me.CheckSplash.Size = New System.Drawing.Size(118, 17)
        Me.CheckSplash.TabIndex = 40
        Me.CheckSplash.Text = "Show splash screen"
        Me.ToolTip1.SetToolTip(Me.CheckSplash, "Enables the startup splash screen")
        Me.CheckSplash.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Enabled = False
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(1148, 25)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(52, 52)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "Save log"
        Me.ToolTip1.SetToolTip(Me.Button2, "Saves contents of the log pane")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'LogClearButton
        '
        Me.LogClearButton.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LogClearButton.BackColor = System.Drawing.SystemColors.Control
        Me.LogClearButton.Enabled = False
        Me.LogClearButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LogClearButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LogClearButton.Location = New System.Drawing.Point(1080, 25)
        Me.LogClearButton.Margin = New System.Windows.Forms.Padding(2)
        Me.LogClearButton.Name = "LogClearButton"
        Me.LogClearButton.Size = New System.Drawing.Size(52, 52)
        Me.LogClearButton.TabIndex = 26
        Me.LogClearButton.Text = "Clear log"
        Me.ToolTip1.SetToolTip(Me.LogClearButton, "Clears log pane")
        Me.LogClearButton.UseVisualStyleBackColor = False
        '
        'TextOmit
        '
        Me.TextOmit.AutoCompleteCustomSource.AddRange(New String() {"\system", "\system32", "\windows", "\program", "\program files", "\temp", "\internet", "\documents", "\temporary", "\users", "\programdata", "temporary", "test", "recycle", "restore", "my", "ms", "microsoft", "restore", "user", "nt", ".log", ".doc", ".xls", ".tmp", ".dat", ".txt", ".mp3", ".wav", ".bak", ".sys", ".pf", ".htm", ".html", ".ini"})
        Me.TextOmit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextOmit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextOmit.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextOmit.Location = New System.Drawing.Point(168, 36)
        Me.TextOmit.Name = "TextOmit"
        Me.TextOmit.Size = New System.Drawing.Size(329, 20)
        Me.TextOmit.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.TextOmit, "Enter here text (or a part of a text) to skip logging a line." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Multiple words may be entered using '';'' as delimiter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(without the quotes).")
        '
        'CheckOmit
        '
        Me.CheckOmit.AutoSize = True
        Me.CheckOmit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckOmit.Location = New System.Drawing.Point(168, 17)
        Me.CheckOmit.Name = "CheckOmit"
        Me.CheckOmit.Size = New System.Drawing.Size(144, 17)
        Me.CheckOmit.TabIndex = 24
        Me.CheckOmit.Text = "Don't log lines containing:"
        Me.ToolTip1.SetToolTip(Me.CheckOmit, "Omits the lines that contain the text below:")
        Me.CheckOmit.UseVisualStyleBackColor = True
        '
        'CheckTime
        '
        Me.CheckTime.AutoSize = True
        Me.CheckTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckTime.Location = New System.Drawing.Point(12, 19)
        Me.CheckTime.Name = "CheckTime"
        Me.CheckTime.Size = New System.Drawing.Size(95, 17)
        Me.CheckTime.TabIndex = 23
        Me.CheckTime.Text = "Use time stamp"
        Me.ToolTip1.SetToolTip(Me.CheckTime, "Writes the current time stamp in each activity line.")
        Me.CheckTime.UseVisualStyleBackColor = True
        '
        'CheckDeleted
        '
        Me.CheckDeleted.AutoSize = True
        Me.CheckDeleted.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckDeleted.Location = New System.Drawing.Point(12, 82)
        Me.CheckDeleted.Name = "CheckDeleted"
        Me.CheckDeleted.Size = New System.Drawing.Size(107, 17)
        Me.CheckDeleted.TabIndex = 22
        Me.CheckDeleted.Text = "Don't log ''Delete''"
        Me.ToolTip1.SetToolTip(Me.CheckDeleted, "Omits the ''Delete'' lines.")
        Me.CheckDeleted.UseVisualStyleBackColor = True
        '
        'CheckChanged
        '
        Me.CheckChanged.AutoSize = True
        Me.CheckChanged.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckChanged.Location = New System.Drawing.Point(12, 61)
        Me.CheckChanged.Name = "CheckChanged"
        Me.CheckChanged.Size = New System.Drawing.Size(113, 17)
        Me.CheckChanged.TabIndex = 21
        Me.CheckChanged.Text = "Don't log ''Change''"
        Me.ToolTip1.SetToolTip(Me.CheckChanged, "Omits the ''Change'' lines.")
        Me.CheckChanged.UseVisualStyleBackColor = True
        '
        'HotSpotPictureBox3
        '
        Me.HotSpotPictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.HotSpotPictureBox3.Location = New System.Drawing.Point(16, 83)
        Me.HotSpotPictureBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.HotSpotPictureBox3.Name = "HotSpotPictureBox3"
        Me.HotSpotPictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.HotSpotPictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.HotSpotPictureBox3.TabIndex = 49
        Me.HotSpotPictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.HotSpotPictureBox3, "Active icon")
        '
        'CheckOntop
        '
        Me.CheckOntop.AutoSize = True
        Me.CheckOntop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckOntop.Location = New System.Drawing.Point(294, 26)
        Me.CheckOntop.Name = "CheckOntop"
        Me.CheckOntop.Size = New System.Drawing.Size(77, 17)
        Me.CheckOntop.TabIndex = 47
        Me.CheckOntop.Text = "Stay on top"
        Me.ToolTip1.SetToolTip(Me.CheckOntop, "Enables the program to stay on the top of others")
        Me.CheckOntop.UseVisualStyleBackColor = True
        '
        'CheckRemovable
        '
        Me.CheckRemovable.AutoSize = True
        Me.CheckRemovable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckRemovable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckRemovable.Location = New System.Drawing.Point(85, 70)
        Me.CheckRemovable.Name = "CheckRemovable"
        Me.CheckRemovable.Size = New System.Drawing.Size(141, 17)
        Me.CheckRemovable.TabIndex = 29
        Me.CheckRemovable.Text = "Include removable drives"
        Me.ToolTip1.SetToolTip(Me.CheckRemovable, "Enables the drive list to contain removable drives.")
        Me.CheckRemovable.UseVisualStyleBackColor = True
        '
        'TextInc
        '
        Me.TextInc.AutoCompleteCustomSource.AddRange(New String() {"\system", "\system32", "\windows", "\program", "\program files", "\temp", "\internet", "\documents", "\temporary", "\users", "\programdata", "temporary", "test", "recycle", "restore", "my", "ms", "microsoft", "restore", "user", "nt", ".log", ".doc", ".xls", ".tmp", ".dat", ".txt", ".mp3", ".wav", ".bak", ".sys", ".pf", ".htm", ".html", ".ini"})
        Me.TextInc.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextInc.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextInc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextInc.Location = New System.Drawing.Point(168, 77)
        Me.TextInc.Name = "TextInc"
        Me.TextInc.Size = New System.Drawing.Size(329, 20)
        Me.TextInc.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.TextInc, "Enter here text (or a part of a text) to search in order to log a line." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Multiple words may be entered using '';'' as delimiter" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(without the quotes).")
        '
        'CheckInc
        '
        Me.CheckInc.AutoSize = True
        Me.CheckInc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckInc.Location = New System.Drawing.Point(168, 60)
        Me.CheckInc.Name = "CheckInc"
        Me.CheckInc.Size = New System.Drawing.Size(150, 17)
        Me.CheckInc.TabIndex = 28
        Me.CheckInc.Text = "Log lines only if containing:"
        Me.ToolTip1.SetToolTip(Me.CheckInc, "Logs only the lines with the following text:")
        Me.CheckInc.UseVisualStyleBackColor = True
        '
        'LblEnableLog
        '
        Me.LblEnableLog.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblEnableLog.BackColor = System.Drawing.Color.Silver
        Me.LblEnableLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblEnableLog.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblEnableLog.Location = New System.Drawing.Point(518, 63)
        Me.LblEnableLog.Name = "LblEnableLog"
        Me.LblEnableLog.Size = New System.Drawing.Size(111, 15)
        Me.LblEnableLog.TabIndex = 7
        Me.LblEnableLog.Text = "Click here to enable it"
        Me.ToolTip1.SetToolTip(Me.LblEnableLog, "Click here to enable log directly (quick enable).")
        Me.LblEnableLog.Visible = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.LinkColor = System.Drawing.Color.LightBlue
        Me.LinkLabel5.Location = New System.Drawing.Point(136, 138)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(73, 13)
        Me.LinkLabel5.TabIndex = 55
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Delete all logs"
        Me.ToolTip1.SetToolTip(Me.LinkLabel5, "Deletes all log files in program folder.")
        Me.LinkLabel5.Visible = False
        '
        'CheckSaveOnExit
        '
        Me.CheckSaveOnExit.AutoSize = True
        Me.CheckSaveOnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckSaveOnExit.Location = New System.Drawing.Point(66, 50)
        Me.CheckSaveOnExit.Name = "CheckSaveOnExit"
        Me.CheckSaveOnExit.Size = New System.Drawing.Size(140, 17)
        Me.CheckSaveOnExit.TabIndex = 54
        Me.CheckSaveOnExit.Text = "Save log on program exit"
        Me.ToolTip1.SetToolTip(Me.CheckSaveOnExit, "Enables the autosave on exit." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CheckSaveOnExit.UseVisualStyleBackColor = True
        '
        'LinkLabel4
        '
        Me.LinkLabel4.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.LinkColor = System.Drawing.Color.LightBlue
        Me.LinkLabel4.Location = New System.Drawing.Point(352, 139)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(93, 13)
        Me.LinkLabel4.TabIndex = 51
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Browse logs folder"
        Me.ToolTip1.SetToolTip(Me.LinkLabel4, "Opens program folder. This folder contains all the saved logs.")
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.LinkColor = System.Drawing.Color.LightBlue
        Me.LinkLabel3.Location = New System.Drawing.Point(230, 138)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(101, 13)
        Me.LinkLabel3.TabIndex = 50
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Open last saved log"
        Me.ToolTip1.SetToolTip(Me.LinkLabel3, "Opens the last saved log file.")
        Me.LinkLabel3.Visible = False
        '
        'TextSave
        '
        Me.TextSave.AutoCompleteCustomSource.AddRange(New String() {"default", "time", "datetime", "drive"})
        Me.TextSave.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.TextSave.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextSave.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextSave.Location = New System.Drawing.Point(139, 106)
        Me.TextSave.Name = "TextSave"
        Me.TextSave.Size = New System.Drawing.Size(174, 20)
        Me.TextSave.TabIndex = 45
        Me.TextSave.Text = "default"
        Me.ToolTip1.SetToolTip(Me.TextSave, resources.GetString("TextSave.ToolTip"))
        '
        'CheckAutoSave
        '
        Me.CheckAutoSave.AutoSize = True
        Me.CheckAutoSave.Enabled = False
        Me.CheckAutoSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckAutoSave.Location = New System.Drawing.Point(260, 79)
        Me.CheckAutoSave.Name = "CheckAutoSave"
        Me.CheckAutoSave.Size = New System.Drawing.Size(186, 17)
        Me.CheckAutoSave.TabIndex = 44
        Me.CheckAutoSave.Text = "Autosave log when limit is reached"
        Me.ToolTip1.SetToolTip(Me.CheckAutoSave, "Check this to autosave the log when the above limit is reached.")
        Me.CheckAutoSave.UseVisualStyleBackColor = True
        '
        'CheckLimitLog
        '
        Me.CheckLimitLog.AutoSize = True
        Me.CheckLimitLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckLimitLog.Location = New System.Drawing.Point(66, 76)
        Me.CheckLimitLog.Name = "CheckLimitLog"
        Me.CheckLimitLog.Size = New System.Drawing.Size(73, 17)
        Me.CheckLimitLog.TabIndex = 43
        Me.CheckLimitLog.Text = "Limit log at"
        Me.ToolTip1.SetToolTip(Me.CheckLimitLog, "Check this to limit the log file." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Limitation is highly recommended! " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Will help the program decrease CPU and memory usage." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CheckLimitLog.UseVisualStyleBackColor = True
        '
        'CheckEnableLog
        '
        Me.CheckEnableLog.AutoSize = True
        Me.CheckEnableLog.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckEnableLog.Location = New System.Drawing.Point(18, 27)
        Me.CheckEnableLog.Name = "CheckEnableLog"
        Me.CheckEnableLog.Size = New System.Drawing.Size(73, 17)
        Me.CheckEnableLog.TabIndex = 42
        Me.CheckEnableLog.Text = "Enable log"
        Me.ToolTip1.SetToolTip(Me.CheckEnableLog, "Enables the activity logging.")
        Me.CheckEnableLog.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox2.Location = New System.Drawing.Point(18, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(143, 17)
        Me.CheckBox2.TabIndex = 42
        Me.CheckBox2.Text = "Interact with LCD Smartie"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Exports values to LCD Smartie." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Requires LCD Smartie plugin")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckKeyboard
        '
        Me.CheckKeyboard.AutoSize = True
        Me.CheckKeyboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckKeyboard.Location = New System.Drawing.Point(18, 74)
        Me.CheckKeyboard.Name = "CheckKeyboard"
        Me.CheckKeyboard.Size = New System.Drawing.Size(155, 17)
        Me.CheckKeyboard.TabIndex = 43
        Me.CheckKeyboard.Text = "Interact with keyboard lights"
        Me.ToolTip1.SetToolTip(Me.CheckKeyboard, "Uses one of the keyboard status lights for indication." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Warning: This option interacts with the real status of the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "keyboard not only the lights. ")
        Me.CheckKeyboard.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox4.Location = New System.Drawing.Point(319, 19)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(119, 17)
        Me.CheckBox4.TabIndex = 56
        Me.CheckBox4.Text = "Show extra indicator"
        Me.ToolTip1.SetToolTip(Me.CheckBox4, "Enables the additional indicator control (in users working area) ")
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckWrap
        '
        Me.CheckWrap.AutoSize = True
        Me.CheckWrap.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckWrap.Location = New System.Drawing.Point(12, 39)
        Me.CheckWrap.Name = "CheckWrap"
        Me.CheckWrap.Size = New System.Drawing.Size(140, 17)
        Me.CheckWrap.TabIndex = 30
        Me.CheckWrap.Text = "Wrap text on log window"
        Me.ToolTip1.SetToolTip(Me.CheckWrap, "Enables/disables word wrapping on log window")
        Me.CheckWrap.UseVisualStyleBackColor = True
        '
        'PicPreviewIcon
        '
        Me.PicPreviewIcon.BackColor = System.Drawing.Color.DimGray
        Me.PicPreviewIcon.Location = New System.Drawing.Point(42, 21)
        Me.PicPreviewIcon.Margin = New System.Windows.Forms.Padding(2)
        Me.PicPreviewIcon.Name = "PicPreviewIcon"
        Me.PicPreviewIcon.Size = New System.Drawing.Size(48, 48)
        Me.PicPreviewIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicPreviewIcon.TabIndex = 45
        Me.PicPreviewIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicPreviewIcon, "Activity indication")
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(40, 90)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 52)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "About"
        Me.ToolTip1.SetToolTip(Me.Button1, "Shows credits")
        Me.Button1.UseVisualStyleBackColor = False
        '
        'MyCancelButton
        '
        Me.MyCancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MyCancelButton.BackColor = System.Drawing.SystemColors.Control
        Me.MyCancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.MyCancelButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MyCancelButton.Location = New System.Drawing.Point(40, 145)
        Me.MyCancelButton.Margin = New System.Windows.Forms.Padding(2)
        Me.MyCancelButton.Name = "MyCancelButton"
        Me.MyCancelButton.Size = New System.Drawing.Size(52, 52)
        Me.MyCancelButton.TabIndex = 10
        Me.MyCancelButton.Text = "Tray"
        Me.ToolTip1.SetToolTip(Me.MyCancelButton, "Send application to tray icon only")
        Me.MyCancelButton.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Location = New System.Drawing.Point(40, 200)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(2)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(52, 52)
        Me.ExitButton.TabIndex = 14
        Me.ExitButton.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.ExitButton, "Teminates program")
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'PicMnu1
        '
        Me.PicMnu1.BackColor = System.Drawing.Color.DimGray
        Me.PicMnu1.Image = My.Resources.Resources.light_bulb_white
        Me.PicMnu1.Location = New System.Drawing.Point(24, 4)
        Me.PicMnu1.Margin = New System.Windows.Forms.Padding(2)
        Me.PicMnu1.Name = "PicMnu1"
        Me.PicMnu1.Size = New System.Drawing.Size(28, 32)
        Me.PicMnu1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicMnu1.TabIndex = 46
        Me.PicMnu1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicMnu1, "Activity indication")
        '
        'PicMnu2
        '
        Me.PicMnu2.BackColor = System.Drawing.Color.DimGray
        Me.PicMnu2.Image = My.Resources.Resources.settings_work_tool_white
        Me.PicMnu2.Location = New System.Drawing.Point(24, 7)
        Me.PicMnu2.Margin = New System.Windows.Forms.Padding(2)
        Me.PicMnu2.Name = "PicMnu2"
        Me.PicMnu2.Size = New System.Drawing.Size(24, 24)
        Me.PicMnu2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicMnu2.TabIndex = 47
        Me.PicMnu2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicMnu2, "Activity indication")
        '
        'PicMnu3
        '
        Me.PicMnu3.BackColor = System.Drawing.Color.DimGray
        Me.PicMnu3.Image = My.Resources.Resources.text_line_form_white
        Me.PicMnu3.Location = New System.Drawing.Point(23, 7)
        Me.PicMnu3.Margin = New System.Windows.Forms.Padding(2)
        Me.PicMnu3.Name = "PicMnu3"
        Me.PicMnu3.Size = New System.Drawing.Size(24, 24)
        Me.PicMnu3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicMnu3.TabIndex = 48
        Me.PicMnu3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicMnu3, "Activity indication")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.LightBlue
        Me.LinkLabel1.Location = New System.Drawing.Point(127, 58)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel1.TabIndex = 33
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Select icon set"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "Refreshes the drive list.")
        '
        'LinkLabel6
        '
        Me.LinkLabel6.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.LinkColor = System.Drawing.Color.LightBlue
        Me.LinkLabel6.Location = New System.Drawing.Point(337, 124)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(118, 13)
        Me.LinkLabel6.TabIndex = 56
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "WiFi HDD LED Options"
        Me.ToolTip1.SetToolTip(Me.LinkLabel6, "Opens the UDP options to set WiFi HDD LED.")
        Me.LinkLabel6.Visible = False
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox8.Location = New System.Drawing.Point(10, 9)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(54, 17)
        Me.CheckBox8.TabIndex = 59
        Me.CheckBox8.Text = "Sound"
        Me.ToolTip1.SetToolTip(Me.CheckBox8, "Exports values to LCD Smartie." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Requires LCD Smartie plugin")
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'Timer2
        '
        Me.Timer2.Interval = 10000
        '
        'Pnl1
        '
        Me.Pnl1.BackColor = System.Drawing.Color.DarkCyan
        Me.Pnl1.Controls.Add(Me.Label3)
        Me.Pnl1.Location = New System.Drawing.Point(9, 367)
        Me.Pnl1.Name = "Pnl1"
        Me.Pnl1.Size = New System.Drawing.Size(530, 25)
        Me.Pnl1.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(5, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(265, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Your help is needed to keep this project alive"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox6)
        Me.GroupBox3.Controls.Add(Me.CheckOntop)
        Me.GroupBox3.Controls.Add(Me.CheckSplash)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox3.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(530, 94)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Program behavior"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox6.Location = New System.Drawing.Point(28, 27)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox6.TabIndex = 49
        Me.CheckBox6.Text = "Start with Windows"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox6)
        Me.GroupBox2.Controls.Add(Me.GroupBox7)
        Me.GroupBox2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Location = New System.Drawing.Point(9, 217)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(530, 144)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Indicator "
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.HScrollBar1)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox6.Location = New System.Drawing.Point(13, 14)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(239, 120)
        Me.GroupBox6.TabIndex = 54
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Blinking response"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(188, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Slow"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Fast"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.LinkLabel1)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.LblInactive)
        Me.GroupBox7.Controls.Add(Me.HotSpotPictureBox3)
        Me.GroupBox7.Controls.Add(Me.HotSpotPictureBox)
        Me.GroupBox7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox7.Location = New System.Drawing.Point(266, 14)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(249, 120)
        Me.GroupBox7.TabIndex = 53
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Icon Set"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Disk activity"
        '
        'LblInactive
        '
        Me.LblInactive.AutoSize = True
        Me.LblInactive.Location = New System.Drawing.Point(11, 23)
        Me.LblInactive.Name = "LblInactive"
        Me.LblInactive.Size = New System.Drawing.Size(79, 13)
        Me.LblInactive.TabIndex = 50
        Me.LblInactive.Text = "No disk activity"
        '
        'PicActive
        '
        Me.PicActive.Image = My.Resources.Resources.RectanglePurple
        Me.PicActive.Location = New System.Drawing.Point(84, 329)
        Me.PicActive.Name = "PicActive"
        Me.PicActive.Size = New System.Drawing.Size(48, 48)
        Me.PicActive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicActive.TabIndex = 57
        Me.PicActive.TabStop = False
        Me.PicActive.Visible = False
        '
        'PicInactive
        '
        Me.PicInactive.Image = My.Resources.Resources.RectangleGray
        Me.PicInactive.Location = New System.Drawing.Point(84, 379)
        Me.PicInactive.Name = "PicInactive"
        Me.PicInactive.Size = New System.Drawing.Size(48, 48)
        Me.PicInactive.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicInactive.TabIndex = 56
        Me.PicInactive.TabStop = False
        Me.PicInactive.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.CheckRemovable)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Location = New System.Drawing.Point(9, 103)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(530, 111)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Drive selection"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Select drive from the list"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(291, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Selected drive"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.LightBlue
        Me.Label12.Location = New System.Drawing.Point(375, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "C:\  "
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Panel6)
        Me.GroupBox8.Controls.Add(Me.LinkLabel6)
        Me.GroupBox8.Controls.Add(Me.CheckBox7)
        Me.GroupBox8.Controls.Add(Me.ChkShowActivity)
        Me.GroupBox8.Controls.Add(Me.CheckBox5)
        Me.GroupBox8.Controls.Add(Me.CheckBox4)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.CheckBox2)
        Me.GroupBox8.Controls.Add(Me.CheckBox3)
        Me.GroupBox8.Controls.Add(Me.CheckKeyboard)
        Me.GroupBox8.Controls.Add(Me.RadioButton1)
        Me.GroupBox8.Controls.Add(Me.RadioButton3)
        Me.GroupBox8.Controls.Add(Me.RadioButton2)
        Me.GroupBox8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox8.Location = New System.Drawing.Point(9, 186)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(530, 175)
        Me.GroupBox8.TabIndex = 45
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Interactions"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton6)
        Me.Panel6.Controls.Add(Me.RadioButton5)
        Me.Panel6.Controls.Add(Me.RadioButton4)
        Me.Panel6.Controls.Add(Me.CheckBox8)
        Me.Panel6.Location = New System.Drawing.Point(8, 117)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(290, 56)
        Me.Panel6.TabIndex = 60
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton6.Location = New System.Drawing.Point(180, 26)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton6.TabIndex = 33
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Type 3"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton5.Location = New System.Drawing.Point(120, 26)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton5.TabIndex = 32
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Type 2"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton4.Location = New System.Drawing.Point(58, 25)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton4.TabIndex = 31
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "Type 1"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox7.Location = New System.Drawing.Point(319, 100)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(156, 17)
        Me.CheckBox7.TabIndex = 58
        Me.CheckBox7.Text = "Interact with WiFi HDD LED"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'ChkShowActivity
        '
        Me.ChkShowActivity.AutoSize = True
        Me.ChkShowActivity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChkShowActivity.Location = New System.Drawing.Point(319, 73)
        Me.ChkShowActivity.Name = "ChkShowActivity"
        Me.ChkShowActivity.Size = New System.Drawing.Size(115, 17)
        Me.ChkShowActivity.TabIndex = 56
        Me.ChkShowActivity.Text = "Show activity panel"
        Me.ChkShowActivity.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox5.Location = New System.Drawing.Point(319, 46)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(145, 17)
        Me.CheckBox5.TabIndex = 57
        Me.CheckBox5.Text = "Blink program icon as well"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(465, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 55
        Me.Label8.Text = "index"
        Me.Label8.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Enabled = False
        Me.CheckBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox3.Location = New System.Drawing.Point(66, 42)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(195, 17)
        Me.CheckBox3.TabIndex = 48
        Me.CheckBox3.Text = "Send line information to LCD Smartie"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton1.Location = New System.Drawing.Point(66, 97)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButton1.TabIndex = 44
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Caps"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton3.Location = New System.Drawing.Point(188, 97)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(50, 17)
        Me.RadioButton3.TabIndex = 46
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Scroll"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RadioButton2.Location = New System.Drawing.Point(128, 97)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(46, 17)
        Me.RadioButton2.TabIndex = 45
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Num"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LinkLabel5)
        Me.GroupBox4.Controls.Add(Me.CheckSaveOnExit)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.LinkLabel4)
        Me.GroupBox4.Controls.Add(Me.LinkLabel3)
        Me.GroupBox4.Controls.Add(Me.UpDn1)
        Me.GroupBox4.Controls.Add(Me.TextSave)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.CheckAutoSave)
        Me.GroupBox4.Controls.Add(Me.CheckLimitLog)
        Me.GroupBox4.Controls.Add(Me.CheckEnableLog)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox4.Location = New System.Drawing.Point(9, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(530, 174)
        Me.GroupBox4.TabIndex = 44
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Logging"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(316, 109)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = ".log"
        '
        'UpDn1
        '
        Me.UpDn1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.UpDn1.Increment = New Decimal(New Integer() {500, 0, 0, 0})
        Me.UpDn1.Location = New System.Drawing.Point(139, 76)
        Me.UpDn1.Maximum = New Decimal(New Integer() {200000, 0, 0, 0})
        Me.UpDn1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.UpDn1.Name = "UpDn1"
        Me.UpDn1.Size = New System.Drawing.Size(57, 20)
        Me.UpDn1.TabIndex = 49
        Me.UpDn1.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(67, 109)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 13)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Log filename:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(201, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 13)
        Me.Label10.TabIndex = 52
        Me.Label10.Text = "lines"
        '
        'LblNoLog
        '
        Me.LblNoLog.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LblNoLog.BackColor = System.Drawing.Color.Silver
        Me.LblNoLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LblNoLog.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.LblNoLog.Location = New System.Drawing.Point(298, 16)
        Me.LblNoLog.Name = "LblNoLog"
        Me.LblNoLog.Size = New System.Drawing.Size(331, 47)
        Me.LblNoLog.TabIndex = 6
        Me.LblNoLog.Text = "The log is disabled"
        Me.LblNoLog.Visible = False
        '
        'logRTextBox
        '
        Me.logRTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.logRTextBox.Location = New System.Drawing.Point(9, 9)
        Me.logRTextBox.Name = "logRTextBox"
        Me.logRTextBox.Size = New System.Drawing.Size(1080, 372)
        Me.logRTextBox.TabIndex = 8
        Me.logRTextBox.Text = ""
        '
        'HoldRTextBox
        '
        Me.HoldRTextBox.Location = New System.Drawing.Point(125, 100)
        Me.HoldRTextBox.Name = "HoldRTextBox"
        Me.HoldRTextBox.Size = New System.Drawing.Size(379, 73)
        Me.HoldRTextBox.TabIndex = 9
        Me.HoldRTextBox.Text = ""
        Me.HoldRTextBox.Visible = False
        '
        'StLbl1
        '
        Me.StLbl1.Name = "StLbl1"
        Me.StLbl1.Size = New System.Drawing.Size(0, 17)
        '
        'StLbl2
        '
        Me.StLbl2.Name = "StLbl2"
        Me.StLbl2.Size = New System.Drawing.Size(0, 17)
        '
        'StLbl3
        '
        Me.StLbl3.Name = "StLbl3"
        Me.StLbl3.Size = New System.Drawing.Size(0, 17)
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.Silver
        Me.GroupBox5.Controls.Add(Me.LogClearButton)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.Controls.Add(Me.CheckWrap)
        Me.GroupBox5.Controls.Add(Me.TextInc)
        Me.GroupBox5.Controls.Add(Me.CheckInc)
        Me.GroupBox5.Controls.Add(Me.TextOmit)
        Me.GroupBox5.Controls.Add(Me.CheckOmit)
        Me.GroupBox5.Controls.Add(Me.CheckTime)
        Me.GroupBox5.Controls.Add(Me.CheckDeleted)
        Me.GroupBox5.Controls.Add(Me.CheckChanged)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 430)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1227, 104)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Advanced log options / filters"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Silver
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem1, Me.EditToolStripMenuItem1, Me.HelpToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1237, 24)
        Me.MenuStrip1.TabIndex = 27
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem1
        '
        Me.FileToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateShortcutToDesktopToolStripMenuItem, Me.ExitToolStripMenuItem2, Me.ExitToolStripMenuItem3})
        Me.FileToolStripMenuItem1.Name = "FileToolStripMenuItem1"
        Me.FileToolStripMenuItem1.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem1.Text = "File"
        '
        'CreateShortcutToDesktopToolStripMenuItem
        '
        Me.CreateShortcutToDesktopToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.CreateShortcutToDesktopToolStripMenuItem.Name = "CreateShortcutToDesktopToolStripMenuItem"
        Me.CreateShortcutToDesktopToolStripMenuItem.Size = New System.Drawing.Size(214, 22)
        Me.CreateShortcutToDesktopToolStripMenuItem.Text = "Create shortcut to desktop"
        Me.CreateShortcutToDesktopToolStripMenuItem.Visible = False
        '
        'ExitToolStripMenuItem2
        '
        Me.ExitToolStripMenuItem2.BackColor = System.Drawing.Color.Silver
        Me.ExitToolStripMenuItem2.Name = "ExitToolStripMenuItem2"
        Me.ExitToolStripMenuItem2.Size = New System.Drawing.Size(214, 22)
        Me.ExitToolStripMenuItem2.Text = "Send to system tray"
        '
        'ExitToolStripMenuItem3
        '
        Me.ExitToolStripMenuItem3.BackColor = System.Drawing.Color.Silver
        Me.ExitToolStripMenuItem3.Name = "ExitToolStripMenuItem3"
        Me.ExitToolStripMenuItem3.Size = New System.Drawing.Size(214, 22)
        Me.ExitToolStripMenuItem3.Text = "Exit"
        '
        'EditToolStripMenuItem1
        '
        Me.EditToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveLogToolStripMenuItem1, Me.ClearLogToolStripMenuItem1})
        Me.EditToolStripMenuItem1.Name = "EditToolStripMenuItem1"
        Me.EditToolStripMenuItem1.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem1.Text = "Edit"
        '
        'SaveLogToolStripMenuItem1
        '
        Me.SaveLogToolStripMenuItem1.BackColor = System.Drawing.Color.Silver
        Me.SaveLogToolStripMenuItem1.Name = "SaveLogToolStripMenuItem1"
        Me.SaveLogToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.SaveLogToolStripMenuItem1.Text = "Save log"
        '
        'ClearLogToolStripMenuItem1
        '
        Me.ClearLogToolStripMenuItem1.BackColor = System.Drawing.Color.Silver
        Me.ClearLogToolStripMenuItem1.Name = "ClearLogToolStripMenuItem1"
        Me.ClearLogToolStripMenuItem1.Size = New System.Drawing.Size(121, 22)
        Me.ClearLogToolStripMenuItem1.Text = "Clear log"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowToMakeASecongInstanceToolStripMenuItem, Me.CheckForNewVersionToolStripMenuItem, Me.GoToWebSiteToolStripMenuItem, Me.WhyAskingForDonationToolStripMenuItem, Me.AboutToolStripMenuItem2})
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'HowToMakeASecongInstanceToolStripMenuItem
        '
        Me.HowToMakeASecongInstanceToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.HowToMakeASecongInstanceToolStripMenuItem.Name = "HowToMakeASecongInstanceToolStripMenuItem"
        Me.HowToMakeASecongInstanceToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.HowToMakeASecongInstanceToolStripMenuItem.Text = "Second instance guide"
        '
        'CheckForNewVersionToolStripMenuItem
        '
        Me.CheckForNewVersionToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.CheckForNewVersionToolStripMenuItem.Name = "CheckForNewVersionToolStripMenuItem"
        Me.CheckForNewVersionToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.CheckForNewVersionToolStripMenuItem.Text = "Check for updates"
        '
        'GoToWebSiteToolStripMenuItem
        '
        Me.GoToWebSiteToolStripMenuItem.BackColor = System.Drawing.Color.Silver
        Me.GoToWebSiteToolStripMenuItem.Name = "GoToWebSiteToolStripMenuItem"
        Me.GoToWebSiteToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.GoToWebSiteToolStripMenuItem.Text = "Open website"
        '
        'WhyAskingForDonationToolStripMenuItem
        '
        Me.WhyAskingForDonationToolStripMenuItem.BackColor = System.Drawing.Color.DarkCyan
        Me.WhyAskingForDonationToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.WhyAskingForDonationToolStripMenuItem.Name = "WhyAskingForDonationToolStripMenuItem"
        Me.WhyAskingForDonationToolStripMenuItem.Size = New System.Drawing.Size(251, 22)
        Me.WhyAskingForDonationToolStripMenuItem.Text = "Why we are asking for donations?"
        '
        'AboutToolStripMenuItem2
        '
        Me.AboutToolStripMenuItem2.BackColor = System.Drawing.Color.Silver
        Me.AboutToolStripMenuItem2.Image = My.Resources.Resources.AI_New_Round_Logo2_128
        Me.AboutToolStripMenuItem2.Name = "AboutToolStripMenuItem2"
        Me.AboutToolStripMenuItem2.Size = New System.Drawing.Size(251, 22)
        Me.AboutToolStripMenuItem2.Text = "About"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'TrayToolStripMenuItem
        '
        Me.TrayToolStripMenuItem.Name = "TrayToolStripMenuItem"
        Me.TrayToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.TrayToolStripMenuItem.Text = "Tray"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'SaveLogToolStripMenuItem
        '
        Me.SaveLogToolStripMenuItem.Name = "SaveLogToolStripMenuItem"
        Me.SaveLogToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaveLogToolStripMenuItem.Text = "Save log"
        '
        'ClearLogToolStripMenuItem
        '
        Me.ClearLogToolStripMenuItem.Name = "ClearLogToolStripMenuItem"
        Me.ClearLogToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ClearLogToolStripMenuItem.Text = "Clear log"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Silver
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatLbl1, Me.StatLbl2, Me.StatLbl3, Me.StatLblSave, Me.STlblUDP})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 550)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1237, 22)
        Me.StatusStrip1.TabIndex = 47
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatLbl1
        '
        Me.StatLbl1.ActiveLinkColor = System.Drawing.Color.ForestGreen
        Me.StatLbl1.Name = "StatLbl1"
        Me.StatLbl1.Size = New System.Drawing.Size(13, 17)
        Me.StatLbl1.Text = "1"
        '
        'StatLbl2
        '
        Me.StatLbl2.ActiveLinkColor = System.Drawing.Color.ForestGreen
        Me.StatLbl2.Name = "StatLbl2"
        Me.StatLbl2.Size = New System.Drawing.Size(13, 17)
        Me.StatLbl2.Text = "2"
        '
        'StatLbl3
        '
        Me.StatLbl3.ActiveLinkColor = System.Drawing.Color.ForestGreen
        Me.StatLbl3.Name = "StatLbl3"
        Me.StatLbl3.Size = New System.Drawing.Size(13, 17)
        Me.StatLbl3.Text = "3"
        '
        'StatLblSave
        '
        Me.StatLblSave.ActiveLinkColor = System.Drawing.Color.ForestGreen
        Me.StatLblSave.Name = "StatLblSave"
        Me.StatLblSave.Size = New System.Drawing.Size(30, 17)
        Me.StatLblSave.Text = "save"
        Me.StatLblSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'STlblUDP
        '
        Me.STlblUDP.Name = "STlblUDP"
        Me.STlblUDP.Size = New System.Drawing.Size(53, 17)
        Me.STlblUDP.Text = "WiFi LED"
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'TmrBrowse
        '
        Me.TmrBrowse.Interval = 1000
        '
        'TmrDelay
        '
        Me.TmrDelay.Interval = 1500
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.DimGray
        Me.Panel2.Controls.Add(Me.PicMnu2)
        Me.Panel2.Controls.Add(Me.Lblpnl2)
        Me.Panel2.Controls.Add(Me.mnuLink2)
        Me.Panel2.Location = New System.Drawing.Point(3, 69)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(127, 40)
        Me.Panel2.TabIndex = 49
        '
        'Lblpnl2
        '
        Me.Lblpnl2.AutoSize = True
        Me.Lblpnl2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpnl2.ForeColor = System.Drawing.Color.White
        Me.Lblpnl2.Location = New System.Drawing.Point(52, 12)
        Me.Lblpnl2.Name = "Lblpnl2"
        Me.Lblpnl2.Size = New System.Drawing.Size(40, 15)
        Me.Lblpnl2.TabIndex = 2
        Me.Lblpnl2.Text = "More"
        '
        'mnuLink2
        '
        Me.mnuLink2.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.mnuLink2.AutoSize = True
        Me.mnuLink2.LinkColor = System.Drawing.Color.LightBlue
        Me.mnuLink2.Location = New System.Drawing.Point(35, 14)
        Me.mnuLink2.Name = "mnuLink2"
        Me.mnuLink2.Size = New System.Drawing.Size(70, 13)
        Me.mnuLink2.TabIndex = 1
        Me.mnuLink2.TabStop = True
        Me.mnuLink2.Text = "More settings"
        Me.mnuLink2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuLink2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.PicMnu1)
        Me.Panel1.Controls.Add(Me.Lblpnl1)
        Me.Panel1.Controls.Add(Me.mnuLink1)
        Me.Panel1.Location = New System.Drawing.Point(3, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(127, 40)
        Me.Panel1.TabIndex = 48
        '
        'Lblpnl1
        '
        Me.Lblpnl1.AutoSize = True
        Me.Lblpnl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpnl1.ForeColor = System.Drawing.Color.White
        Me.Lblpnl1.Location = New System.Drawing.Point(52, 12)
        Me.Lblpnl1.Name = "Lblpnl1"
        Me.Lblpnl1.Size = New System.Drawing.Size(58, 15)
        Me.Lblpnl1.TabIndex = 1
        Me.Lblpnl1.Text = "General"
        '
        'mnuLink1
        '
        Me.mnuLink1.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.mnuLink1.AutoSize = True
        Me.mnuLink1.LinkColor = System.Drawing.Color.LightBlue
        Me.mnuLink1.Location = New System.Drawing.Point(35, 14)
        Me.mnuLink1.Name = "mnuLink1"
        Me.mnuLink1.Size = New System.Drawing.Size(83, 13)
        Me.mnuLink1.TabIndex = 0
        Me.mnuLink1.TabStop = True
        Me.mnuLink1.Text = "General settings"
        Me.mnuLink1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuLink1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DimGray
        Me.Panel3.Controls.Add(Me.PicMnu3)
        Me.Panel3.Controls.Add(Me.Lblpnl3)
        Me.Panel3.Controls.Add(Me.mnuLink3)
        Me.Panel3.Location = New System.Drawing.Point(3, 111)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(127, 40)
        Me.Panel3.TabIndex = 50
        '
        'Lblpnl3
        '
        Me.Lblpnl3.AutoSize = True
        Me.Lblpnl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpnl3.ForeColor = System.Drawing.Color.White
        Me.Lblpnl3.Location = New System.Drawing.Point(52, 9)
        Me.Lblpnl3.Name = "Lblpnl3"
        Me.Lblpnl3.Size = New System.Drawing.Size(50, 15)
        Me.Lblpnl3.TabIndex = 3
        Me.Lblpnl3.Text = "Activity"
        '
        'mnuLink3
        '
        Me.mnuLink3.ActiveLinkColor = System.Drawing.Color.RoyalBlue
        Me.mnuLink3.AutoSize = True
        Me.mnuLink3.LinkColor = System.Drawing.Color.LightBlue
        Me.mnuLink3.Location = New System.Drawing.Point(35, 11)
        Me.mnuLink3.Name = "mnuLink3"
        Me.mnuLink3.Size = New System.Drawing.Size(58, 13)
        Me.mnuLink3.TabIndex = 1
        Me.mnuLink3.TabStop = True
        Me.mnuLink3.Text = "Activity log"
        Me.mnuLink3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuLink3.Visible = False
        '
        'PanGen1
        '
        Me.PanGen1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanGen1.BackColor = System.Drawing.Color.DimGray
        Me.PanGen1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanGen1.Controls.Add(Me.Pnl1)
        Me.PanGen1.Controls.Add(Me.GroupBox3)
        Me.PanGen1.Controls.Add(Me.GroupBox2)
        Me.PanGen1.Controls.Add(Me.GroupBox1)
        Me.PanGen1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PanGen1.Location = New System.Drawing.Point(132, 27)
        Me.PanGen1.Name = "PanGen1"
        Me.PanGen1.Size = New System.Drawing.Size(1100, 399)
        Me.PanGen1.TabIndex = 51
        '
        'PanGen2
        '
        Me.PanGen2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanGen2.BackColor = System.Drawing.Color.DimGray
        Me.PanGen2.Controls.Add(Me.GroupBox4)
        Me.PanGen2.Controls.Add(Me.Pnl6)
        Me.PanGen2.Controls.Add(Me.GroupBox8)
        Me.PanGen2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PanGen2.Location = New System.Drawing.Point(690, 27)
        Me.PanGen2.Name = "PanGen2"
        Me.PanGen2.Size = New System.Drawing.Size(1100, 399)
        Me.PanGen2.TabIndex = 52
        '
        'Pnl6
        '
        Me.Pnl6.BackColor = System.Drawing.Color.DarkCyan
        Me.Pnl6.Controls.Add(Me.Label6)
        Me.Pnl6.Location = New System.Drawing.Point(9, 367)
        Me.Pnl6.Name = "Pnl6"
        Me.Pnl6.Size = New System.Drawing.Size(530, 25)
        Me.Pnl6.TabIndex = 46
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(5, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(265, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Your help is needed to keep this project alive"
        '
        'PanGen3
        '
        Me.PanGen3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanGen3.BackColor = System.Drawing.Color.DimGray
        Me.PanGen3.Controls.Add(Me.logRTextBox)
        Me.PanGen3.Controls.Add(Me.CheckHold)
        Me.PanGen3.Controls.Add(Me.LblEnableLog)
        Me.PanGen3.Controls.Add(Me.LblNoLog)
        Me.PanGen3.Controls.Add(Me.HoldRTextBox)
        Me.PanGen3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.PanGen3.Location = New System.Drawing.Point(692, 146)
        Me.PanGen3.Name = "PanGen3"
        Me.PanGen3.Size = New System.Drawing.Size(1100, 398)
        Me.PanGen3.TabIndex = 53
        '
        'CheckHold
        '
        Me.CheckHold.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckHold.AutoSize = True
        Me.CheckHold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckHold.Location = New System.Drawing.Point(8, 381)
        Me.CheckHold.Name = "CheckHold"
        Me.CheckHold.Size = New System.Drawing.Size(62, 17)
        Me.CheckHold.TabIndex = 10
        Me.CheckHold.Text = "Hold log"
        Me.CheckHold.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.PicActive)
        Me.Panel4.Controls.Add(Me.PicInactive)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1237, 572)
        Me.Panel4.TabIndex = 58
        '
        'Panel5
        '
        Me.Panel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel5.BackColor = System.Drawing.Color.DimGray
        Me.Panel5.Controls.Add(Me.PicPreviewIcon)
        Me.Panel5.Controls.Add(Me.ExitButton)
        Me.Panel5.Controls.Add(Me.Button1)
        Me.Panel5.Controls.Add(Me.MyCancelButton)
        Me.Panel5.Location = New System.Drawing.Point(3, 153)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(127, 274)
        Me.Panel5.TabIndex = 51
        '
        'TmrDonation
        '
        Me.TmrDonation.Interval = 15000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1237, 572)
        Me.Controls.Add(Me.PanGen2)
        Me.Controls.Add(Me.PanGen3)
        Me.Controls.Add(Me.PanGen1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Panel4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MinimumSize = New System.Drawing.Size(704, 610)
        Me.Name = "FrmMain"
        Me.Text = "Activity Indicator"
        CType(Me.HotSpotFileSystemWatcher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HotSpotPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HotSpotPictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPreviewIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMnu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMnu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicMnu3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl1.ResumeLayout(False)
        Me.Pnl1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PicActive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicInactive, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.UpDn1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.PanGen1.ResumeLayout(False)
        Me.PanGen2.ResumeLayout(False)
        Me.Pnl6.ResumeLayout(False)
        Me.Pnl6.PerformLayout()
        Me.PanGen3.ResumeLayout(False)
        Me.PanGen3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
