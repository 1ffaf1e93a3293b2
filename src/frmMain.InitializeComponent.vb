Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmsEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsHtml2Text = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCreateTextFromHtml = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTextEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfiles = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfilesLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfilesCreate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfilesSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfilesSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfilesRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfilesUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProfileSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuProfilesDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpHelpTopics = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.tabPgSmtpSettings = New System.Windows.Forms.TabPage()
        Me.cmdSmtpTestConnection = New System.Windows.Forms.Button()
        Me.txtSmtpPassword = New System.Windows.Forms.TextBox()
        Me.lblSmtpPassword = New System.Windows.Forms.Label()
        Me.txtSmtpUserName = New System.Windows.Forms.TextBox()
        Me.lblSmtpUsername = New System.Windows.Forms.Label()
        Me.txtSmtpPort = New System.Windows.Forms.TextBox()
        Me.lblSmtpPort = New System.Windows.Forms.Label()
        Me.txtSmtpServer = New System.Windows.Forms.TextBox()
        Me.lblSmtpServer = New System.Windows.Forms.Label()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabPgEmailSettings = New System.Windows.Forms.TabPage()
        Me.afcbUseBcc = New AlignableFixedComboBox()
        Me.lblUseBcc2 = New System.Windows.Forms.Label()
        Me.lblUseBcc = New System.Windows.Forms.Label()
        Me.cmdAttachments = New System.Windows.Forms.Button()
        Me.lvAttachments = New System.Windows.Forms.ListView()
        Me.clmnFileName = New System.Windows.Forms.ColumnHeader()
        Me.lblAttachments = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtReplyTo = New System.Windows.Forms.TextBox()
        Me.lblReplyTo = New System.Windows.Forms.Label()
        Me.txtSender = New System.Windows.Forms.TextBox()
        Me.lblSender = New System.Windows.Forms.Label()
        Me.cmdSubscriberList = New System.Windows.Forms.Button()
        Me.txtSubscriberList = New System.Windows.Forms.TextBox()
        Me.lblSubscriberList = New System.Windows.Forms.Label()
        Me.cmdTextBody = New System.Windows.Forms.Button()
        Me.txtTextBody = New System.Windows.Forms.TextBox()
        Me.lblTextBody = New System.Windows.Forms.Label()
        Me.cmdHtmlBody = New System.Windows.Forms.Button()
        Me.txtHtmlBody = New System.Windows.Forms.TextBox()
        Me.lblHtmlBody = New System.Windows.Forms.Label()
        Me.tabPgPop3Settings = New System.Windows.Forms.TabPage()
        Me.cmdPop3Receive = New System.Windows.Forms.Button()
        Me.tabPop3 = New System.Windows.Forms.TabControl()
        Me.tabPgPop3Join = New System.Windows.Forms.TabPage()
        Me.cmdPop3JoinTestConnection = New System.Windows.Forms.Button()
        Me.cmdCopyFromLeave = New System.Windows.Forms.Button()
        Me.txtPop3JoinSubject = New System.Windows.Forms.TextBox()
        Me.lblPop3JoinSubject = New System.Windows.Forms.Label()
        Me.lblPop3JoinServer = New System.Windows.Forms.Label()
        Me.txtPop3JoinServer = New System.Windows.Forms.TextBox()
        Me.lblPop3JoinPort = New System.Windows.Forms.Label()
        Me.txtPop3JoinPort = New System.Windows.Forms.TextBox()
        Me.lblPop3JoinPassword = New System.Windows.Forms.Label()
        Me.txtPop3JoinPassword = New System.Windows.Forms.TextBox()
        Me.txtPop3JoinAccount = New System.Windows.Forms.TextBox()
        Me.lblPop3JoinAccount = New System.Windows.Forms.Label()
        Me.tabPgPop3Leave = New System.Windows.Forms.TabPage()
        Me.cmdPop3LeaveTestConnection = New System.Windows.Forms.Button()
        Me.cmdCopyFromJoin = New System.Windows.Forms.Button()
        Me.txtPop3LeaveAccount = New System.Windows.Forms.TextBox()
        Me.lblPop3LeaveAccount = New System.Windows.Forms.Label()
        Me.txtPop3LeavePassword = New System.Windows.Forms.TextBox()
        Me.lblPop3LeavePassword = New System.Windows.Forms.Label()
        Me.txtPop3LeaveSubject = New System.Windows.Forms.TextBox()
        Me.lblPop3LeaveSubject = New System.Windows.Forms.Label()
        Me.lblPop3LeaveServer = New System.Windows.Forms.Label()
        Me.txtPop3LeaveServer = New System.Windows.Forms.TextBox()
        Me.lblPop3LeavePort = New System.Windows.Forms.Label()
        Me.txtPop3LeavePort = New System.Windows.Forms.TextBox()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.nudPop3Interval = New System.Windows.Forms.NumericUpDown()
        Me.lblInterval = New System.Windows.Forms.Label()
        Me.tabPgAbout = New System.Windows.Forms.TabPage()
        Me.lblLicensed = New System.Windows.Forms.Label()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.lblEmailAddress = New System.Windows.Forms.LinkLabel()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.lblAboutHeadline = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdSend = New System.Windows.Forms.Button()
        Me.lblProgressBar = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.cmsEdit.SuspendLayout()
        Me.cmsHtml2Text.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tabPgSmtpSettings.SuspendLayout()
        Me.tabMain.SuspendLayout()
        Me.tabPgEmailSettings.SuspendLayout()
        Me.tabPgPop3Settings.SuspendLayout()
        Me.tabPop3.SuspendLayout()
        Me.tabPgPop3Join.SuspendLayout()
        Me.tabPgPop3Leave.SuspendLayout()
        CType(Me.nudPop3Interval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPgAbout.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 30000
        '
        'cmsEdit
        '
        Me.cmsEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEdit})
        Me.cmsEdit.Name = ""
        Me.cmsEdit.Size = New System.Drawing.Size(127, 26)
        '
        'mnuEdit
        '
        Me.mnuEdit.Name = ""
        Me.mnuEdit.Size = New System.Drawing.Size(126, 22)
        Me.mnuEdit.Text = NativeLibraryLoader.DecodeBase64Text("QgBlAGEAcgBiAGUAaQB0AGUAbgA=")
        '
        'cmsHtml2Text
        '
        Me.cmsHtml2Text.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCreateTextFromHtml, Me.mnuTextEdit})
        Me.cmsHtml2Text.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAHMASABUAE0ATAAyAFQAZQB4AHQA")
        Me.cmsHtml2Text.Size = New System.Drawing.Size(223, 48)
        '
        'mnuCreateTextFromHtml
        '
        Me.mnuCreateTextFromHtml.Name = NativeLibraryLoader.DecodeBase64Text("bQBuAHUAQwByAGUAYQB0AGUAVABlAHgAdABGAHIAbwBtAEgAVABNAEwA")
        Me.mnuCreateTextFromHtml.Size = New System.Drawing.Size(222, 22)
        Me.mnuCreateTextFromHtml.Text = NativeLibraryLoader.DecodeBase64Text("VABlAHgAdAAgAGEAdQBzACAASABUAE0ATAAtAEQAYQB0AGUAaQAgAGUAcgB6AGUAdQBnAGUAbgA=")
        '
        'mnuTextEdit
        '
        Me.mnuTextEdit.Name = NativeLibraryLoader.DecodeBase64Text("bQBuAHUAVABlAHgAdABFAGQAaQB0AA==")
        Me.mnuTextEdit.Size = New System.Drawing.Size(222, 22)
        Me.mnuTextEdit.Text = NativeLibraryLoader.DecodeBase64Text("QgBlAGEAcgBiAGUAaQB0AGUAbgA=")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuProfiles, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = NativeLibraryLoader.DecodeBase64Text("TQBlAG4AdQBTAHQAcgBpAHAAMQA=")
        Me.MenuStrip1.Size = New System.Drawing.Size(803, 24)
        Me.MenuStrip1.TabIndex = 22
        Me.MenuStrip1.Text = NativeLibraryLoader.DecodeBase64Text("TQBlAG4AdQBTAHQAcgBpAHAAMQA=")
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileLanguage, Me.mnuFileExit})
        Me.mnuFile.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUARgBJAEwARQA=")
        Me.mnuFile.Size = New System.Drawing.Size(44, 20)
        Me.mnuFile.Text = ""
        '
        'mnuFileLanguage
        '
        Me.mnuFileLanguage.Image = GetWorldImage()
        Me.mnuFileLanguage.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUARgBJAEwARQBMAEEATgBHAFUAQQBHAEUA")
        Me.mnuFileLanguage.Size = New System.Drawing.Size(159, 22)
        Me.mnuFileLanguage.Text = ""
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Image = GetDoorOpenImage()
        Me.mnuFileExit.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUARgBJAEwARQBFAFgASQBUAA==")
        Me.mnuFileExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.mnuFileExit.Size = New System.Drawing.Size(159, 22)
        Me.mnuFileExit.Text = NativeLibraryLoader.DecodeBase64Text("JgBCAGUAZQBuAGQAZQBuAA==")
        '
        'mnuProfiles
        '
        Me.mnuProfiles.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProfilesLoad, Me.mnuProfilesCreate, Me.mnuProfilesSave, Me.mnuProfilesSaveAs, Me.mnuProfilesRename, Me.mnuProfilesUpdate, Me.mnuProfileSeparator1, Me.mnuProfilesDelete})
        Me.mnuProfiles.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAA==")
        Me.mnuProfiles.Size = New System.Drawing.Size(43, 20)
        Me.mnuProfiles.Text = ""
        '
        'mnuProfilesLoad
        '
        Me.mnuProfilesLoad.Image = GetPageGoImage()
        Me.mnuProfilesLoad.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEwATwBBAEQA")
        Me.mnuProfilesLoad.Size = New System.Drawing.Size(279, 22)
        Me.mnuProfilesLoad.Text = ""
        '
        'mnuProfilesCreate
        '
        Me.mnuProfilesCreate.Image = GetPageAddImage()
        Me.mnuProfilesCreate.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEMAUgBFAEEAVABFAA==")
        Me.mnuProfilesCreate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuProfilesCreate.Size = New System.Drawing.Size(279, 22)
        Me.mnuProfilesCreate.Text = NativeLibraryLoader.DecodeBase64Text("JgBFAHIAcwB0AGUAbABsAGUAbgA=")
        '
        'mnuProfilesSave
        '
        Me.mnuProfilesSave.Image = GetPageSaveIcon()
        Me.mnuProfilesSave.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUA")
        Me.mnuProfilesSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuProfilesSave.Size = New System.Drawing.Size(279, 22)
        Me.mnuProfilesSave.Text = NativeLibraryLoader.DecodeBase64Text("JgBTAHAAZQBpAGMAaABlAHIAbgA=")
        '
        'mnuProfilesSaveAs
        '
        Me.mnuProfilesSaveAs.Image = GetPageSaveIcon()
        Me.mnuProfilesSaveAs.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFMAQQBWAEUAQQBTAA==")
        Me.mnuProfilesSaveAs.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuProfilesSaveAs.Size = New System.Drawing.Size(279, 22)
        Me.mnuProfilesSaveAs.Text = NativeLibraryLoader.DecodeBase64Text("UwAmAHAAZQBpAGMAaABlAHIAbgAgAHUAbgB0AGUAcgAuAC4ALgA=")
        '
        'mnuProfilesRename
        '
        Me.mnuProfilesRename.Image = GetPageUndoIcon()
        Me.mnuProfilesRename.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFIARQBOAEEATQBFAA==")
        Me.mnuProfilesRename.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuProfilesRename.Size = New System.Drawing.Size(279, 22)
        Me.mnuProfilesRename.Text = NativeLibraryLoader.DecodeBase64Text("JgBVAG0AYgBlAG4AZQBuAG4AZQBuAA==")
        '
        'mnuProfilesUpdate
        '
        Me.mnuProfilesUpdate.Image = GetPageRefreshIcon()
        Me.mnuProfilesUpdate.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAFUAUABEAEEAVABFAA==")
        Me.mnuProfilesUpdate.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuProfilesUpdate.Size = New System.Drawing.Size(279, 22)
        Me.mnuProfilesUpdate.Text = ""
        '
        'mnuProfileSeparator1
        '
        Me.mnuProfileSeparator1.Name = NativeLibraryLoader.DecodeBase64Text("bQBuAHUAUAByAG8AZgBpAGwAZQBTAGUAcABhAHIAYQB0AG8AcgAxAA==")
        Me.mnuProfileSeparator1.Size = New System.Drawing.Size(276, 6)
        '
        'mnuProfilesDelete
        '
        Me.mnuProfilesDelete.Image = GetPageDeleteIcon()
        Me.mnuProfilesDelete.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUAUABSAE8ARgBJAEwARQBTAEQARQBMAEUAVABFAA==")
        Me.mnuProfilesDelete.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.mnuProfilesDelete.Size = New System.Drawing.Size(279, 22)
        Me.mnuProfilesDelete.Text = NativeLibraryLoader.DecodeBase64Text("TAAmAPYAcwBjAGgAZQBuAA==")
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpHelpTopics, Me.mnuHelpAbout})
        Me.mnuHelp.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUASABFAEwAUAA=")
        Me.mnuHelp.Size = New System.Drawing.Size(24, 20)
        Me.mnuHelp.Text = ""
        '
        'mnuHelpHelpTopics
        '
        Me.mnuHelpHelpTopics.Image = GetHelpIcon()
        Me.mnuHelpHelpTopics.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUASABFAEwAUABIAEUATABQAFQATwBQAEkAQwBTAA==")
        Me.mnuHelpHelpTopics.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHelpHelpTopics.Size = New System.Drawing.Size(204, 22)
        Me.mnuHelpHelpTopics.Text = ""
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Image = GetInformationIcon()
        Me.mnuHelpAbout.Name = NativeLibraryLoader.DecodeBase64Text("TQBOAFUASABFAEwAUABBAEIATwBVAFQA")
        Me.mnuHelpAbout.Size = New System.Drawing.Size(204, 22)
        Me.mnuHelpAbout.Text = NativeLibraryLoader.DecodeBase64Text("JgDcAGIAZQByACAAJQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlAA==")
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = ""
        '
        'tabPgSmtpSettings
        '
        Me.tabPgSmtpSettings.Controls.Add(Me.cmdSmtpTestConnection)
        Me.tabPgSmtpSettings.Controls.Add(Me.txtSmtpPassword)
        Me.tabPgSmtpSettings.Controls.Add(Me.lblSmtpPassword)
        Me.tabPgSmtpSettings.Controls.Add(Me.txtSmtpUserName)
        Me.tabPgSmtpSettings.Controls.Add(Me.lblSmtpUsername)
        Me.tabPgSmtpSettings.Controls.Add(Me.txtSmtpPort)
        Me.tabPgSmtpSettings.Controls.Add(Me.lblSmtpPort)
        Me.tabPgSmtpSettings.Controls.Add(Me.txtSmtpServer)
        Me.tabPgSmtpSettings.Controls.Add(Me.lblSmtpServer)
        Me.HelpProvider1.SetHelpKeyword(Me.tabPgSmtpSettings, NativeLibraryLoader.DecodeBase64Text("UwBNAFQAUABTAGUAdAB0AGkAbgBnAHMALgBoAHQAbQA="))
        Me.HelpProvider1.SetHelpNavigator(Me.tabPgSmtpSettings, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.tabPgSmtpSettings, "")
        Me.tabPgSmtpSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabPgSmtpSettings.Name = ""
        Me.tabPgSmtpSettings.Tag = NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFMATQBUAFAAUwBFAFQAVABJAE4ARwBTAA==")
        Me.tabPgSmtpSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.tabPgSmtpSettings, True)
        Me.tabPgSmtpSettings.Size = New System.Drawing.Size(433, 342)
        Me.tabPgSmtpSettings.TabIndex = 1
        Me.tabPgSmtpSettings.Text = NativeLibraryLoader.DecodeBase64Text("UwBNAFQAUAAtAEUAaQBuAHMAdABlAGwAbAB1AG4AZwBlAG4A")
        Me.tabPgSmtpSettings.UseVisualStyleBackColor = True
        '
        'cmdSmtpTestConnection
        '
        Me.cmdSmtpTestConnection.Enabled = False
        Me.cmdSmtpTestConnection.Location = New System.Drawing.Point(162, 132)
        Me.cmdSmtpTestConnection.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAUwBNAFQAUABUAGUAcwB0AEMAbwBuAG4AZQBjAHQAaQBvAG4A")
        Me.cmdSmtpTestConnection.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUwBNAFQAUABUAEUAUwBUAEMATwBOAE4ARQBDAFQASQBPAE4A")
        Me.cmdSmtpTestConnection.Size = New System.Drawing.Size(106, 26)
        Me.cmdSmtpTestConnection.TabIndex = 25
        Me.cmdSmtpTestConnection.Text = ""
        Me.cmdSmtpTestConnection.UseVisualStyleBackColor = True
        '
        'txtSmtpPassword
        '
        Me.txtSmtpPassword.Location = New System.Drawing.Point(162, 106)
        Me.txtSmtpPassword.MaxLength = 30
        Me.txtSmtpPassword.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUwBNAFQAUABQAGEAcwBzAHcAbwByAGQA")
        Me.txtSmtpPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSmtpPassword.Size = New System.Drawing.Size(236, 20)
        Me.txtSmtpPassword.TabIndex = 24
        '
        'lblSmtpPassword
        '
        Me.lblSmtpPassword.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmtpPassword.Location = New System.Drawing.Point(15, 99)
        Me.lblSmtpPassword.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUwBNAFQAUABQAGEAcwBzAHcAbwByAGQA")
        Me.lblSmtpPassword.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAEEAUwBTAFcATwBSAEQA")
        Me.lblSmtpPassword.Size = New System.Drawing.Size(141, 32)
        Me.lblSmtpPassword.TabIndex = 23
        Me.lblSmtpPassword.Text = NativeLibraryLoader.DecodeBase64Text("UAJnRUOQrlZ9NT3XiiI5ORyU")
        Me.lblSmtpPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmtpUserName
        '
        Me.txtSmtpUserName.Location = New System.Drawing.Point(162, 74)
        Me.txtSmtpUserName.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUwBNAFQAUABVAHMAZQByAE4AYQBtAGUA")
        Me.txtSmtpUserName.Size = New System.Drawing.Size(236, 20)
        Me.txtSmtpUserName.TabIndex = 22
        '
        'lblSmtpUsername
        '
        Me.lblSmtpUsername.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmtpUsername.Location = New System.Drawing.Point(15, 67)
        Me.lblSmtpUsername.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUwBNAFQAUABVAHMAZQByAG4AYQBtAGUA")
        Me.lblSmtpUsername.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABVAFMARQBSAE4AQQBNAEUA")
        Me.lblSmtpUsername.Size = New System.Drawing.Size(150, 32)
        Me.lblSmtpUsername.TabIndex = 21
        Me.lblSmtpUsername.Text = ""
        Me.lblSmtpUsername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmtpPort
        '
        Me.txtSmtpPort.Location = New System.Drawing.Point(162, 45)
        Me.txtSmtpPort.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUwBNAFQAUABQAG8AcgB0AA==")
        Me.txtSmtpPort.Size = New System.Drawing.Size(236, 20)
        Me.txtSmtpPort.TabIndex = 20
        '
        'lblSmtpPort
        '
        Me.lblSmtpPort.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmtpPort.Location = New System.Drawing.Point(15, 42)
        Me.lblSmtpPort.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUwBNAFQAUABQAG8AcgB0AA==")
        Me.lblSmtpPort.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABQAE8AUgBUAA==")
        Me.lblSmtpPort.Size = New System.Drawing.Size(141, 32)
        Me.lblSmtpPort.TabIndex = 19
        Me.lblSmtpPort.Text = NativeLibraryLoader.DecodeBase64Text("UABvAHIAdAA6AA==")
        Me.lblSmtpPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSmtpServer
        '
        Me.txtSmtpServer.Location = New System.Drawing.Point(162, 17)
        Me.txtSmtpServer.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUwBNAFQAUABTAGUAcgB2AGUAcgA=")
        Me.txtSmtpServer.Size = New System.Drawing.Size(236, 20)
        Me.txtSmtpServer.TabIndex = 18
        '
        'lblSmtpServer
        '
        Me.lblSmtpServer.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmtpServer.Location = New System.Drawing.Point(15, 10)
        Me.lblSmtpServer.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUwBNAFQAUABTAGUAcgB2AGUAcgA=")
        Me.lblSmtpServer.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBNAFQAUABTAEUAUgBWAEUAUgA=")
        Me.lblSmtpServer.Size = New System.Drawing.Size(141, 32)
        Me.lblSmtpServer.TabIndex = 17
        Me.lblSmtpServer.Text = NativeLibraryLoader.DecodeBase64Text("UwBlAHIAdgBlAHIAOgA=")
        Me.lblSmtpServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabPgEmailSettings)
        Me.tabMain.Controls.Add(Me.tabPgSmtpSettings)
        Me.tabMain.Controls.Add(Me.tabPgPop3Settings)
        Me.tabMain.Controls.Add(Me.tabPgAbout)
        Me.HelpProvider1.SetHelpKeyword(Me.tabMain, "")
        Me.HelpProvider1.SetHelpNavigator(Me.tabMain, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.tabMain, "")
        Me.tabMain.HotTrack = True
        Me.tabMain.Location = New System.Drawing.Point(0, 3)
        Me.tabMain.Name = ""
        Me.tabMain.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.tabMain, True)
        Me.tabMain.Size = New System.Drawing.Size(441, 368)
        Me.tabMain.TabIndex = 2
        Me.tabMain.Tag = ""
        '
        'tabPgEmailSettings
        '
        Me.tabPgEmailSettings.Controls.Add(Me.afcbUseBcc)
        Me.tabPgEmailSettings.Controls.Add(Me.lblUseBcc2)
        Me.tabPgEmailSettings.Controls.Add(Me.lblUseBcc)
        Me.tabPgEmailSettings.Controls.Add(Me.cmdAttachments)
        Me.tabPgEmailSettings.Controls.Add(Me.lvAttachments)
        Me.tabPgEmailSettings.Controls.Add(Me.lblAttachments)
        Me.tabPgEmailSettings.Controls.Add(Me.txtSubject)
        Me.tabPgEmailSettings.Controls.Add(Me.lblSubject)
        Me.tabPgEmailSettings.Controls.Add(Me.txtReplyTo)
        Me.tabPgEmailSettings.Controls.Add(Me.lblReplyTo)
        Me.tabPgEmailSettings.Controls.Add(Me.txtSender)
        Me.tabPgEmailSettings.Controls.Add(Me.lblSender)
        Me.tabPgEmailSettings.Controls.Add(Me.cmdSubscriberList)
        Me.tabPgEmailSettings.Controls.Add(Me.txtSubscriberList)
        Me.tabPgEmailSettings.Controls.Add(Me.lblSubscriberList)
        Me.tabPgEmailSettings.Controls.Add(Me.cmdTextBody)
        Me.tabPgEmailSettings.Controls.Add(Me.txtTextBody)
        Me.tabPgEmailSettings.Controls.Add(Me.lblTextBody)
        Me.tabPgEmailSettings.Controls.Add(Me.cmdHtmlBody)
        Me.tabPgEmailSettings.Controls.Add(Me.txtHtmlBody)
        Me.tabPgEmailSettings.Controls.Add(Me.lblHtmlBody)
        Me.HelpProvider1.SetHelpKeyword(Me.tabPgEmailSettings, "")
        Me.HelpProvider1.SetHelpNavigator(Me.tabPgEmailSettings, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.tabPgEmailSettings, "")
        Me.tabPgEmailSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabPgEmailSettings.Name = ""
        Me.tabPgEmailSettings.Tag = NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAEUATQBBAEkATABTAEUAVABUAEkATgBHAFMA")
        Me.tabPgEmailSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.HelpProvider1.SetShowHelp(Me.tabPgEmailSettings, True)
        Me.tabPgEmailSettings.Size = New System.Drawing.Size(433, 342)
        Me.tabPgEmailSettings.TabIndex = 0
        Me.tabPgEmailSettings.Text = NativeLibraryLoader.DecodeBase64Text("RQBtAGEAaQBsAC0ARQBpAG4AcwB0AGUAbABsAHUAbgBnAGUAbgA=")
        Me.tabPgEmailSettings.UseVisualStyleBackColor = True
        '
        'afcbUseBcc
        '
        Me.afcbUseBcc.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.afcbUseBcc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.afcbUseBcc.FormattingEnabled = True
        Me.afcbUseBcc.ItemAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.afcbUseBcc.Items.AddRange(New Object() {NativeLibraryLoader.DecodeBase64Text("MAA="), NativeLibraryLoader.DecodeBase64Text("MwA="), NativeLibraryLoader.DecodeBase64Text("NAA="), NativeLibraryLoader.DecodeBase64Text("NQA="), NativeLibraryLoader.DecodeBase64Text("NgA="), NativeLibraryLoader.DecodeBase64Text("NwA="), NativeLibraryLoader.DecodeBase64Text("OAA="), NativeLibraryLoader.DecodeBase64Text("OQA="), _
            NativeLibraryLoader.DecodeBase64Text("MQAwAA=="), NativeLibraryLoader.DecodeBase64Text("MQAxAA=="), NativeLibraryLoader.DecodeBase64Text("MQAyAA=="), NativeLibraryLoader.DecodeBase64Text("MQAzAA=="), NativeLibraryLoader.DecodeBase64Text("MQA0AA=="), NativeLibraryLoader.DecodeBase64Text("MQA1AA=="), NativeLibraryLoader.DecodeBase64Text("MQA2AA=="), NativeLibraryLoader.DecodeBase64Text("MQA3AA=="), NativeLibraryLoader.DecodeBase64Text("MQA4AA=="), NativeLibraryLoader.DecodeBase64Text("MQA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("MgAwAA=="), NativeLibraryLoader.DecodeBase64Text("MgAxAA=="), NativeLibraryLoader.DecodeBase64Text("MgAyAA=="), NativeLibraryLoader.DecodeBase64Text("MgAzAA=="), NativeLibraryLoader.DecodeBase64Text("MgA0AA=="), NativeLibraryLoader.DecodeBase64Text("MgA1AA=="), NativeLibraryLoader.DecodeBase64Text("MgA2AA=="), NativeLibraryLoader.DecodeBase64Text("MgA3AA=="), NativeLibraryLoader.DecodeBase64Text("MgA4AA=="), NativeLibraryLoader.DecodeBase64Text("MgA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("MwAwAA=="), NativeLibraryLoader.DecodeBase64Text("MwAxAA=="), NativeLibraryLoader.DecodeBase64Text("MwAyAA=="), NativeLibraryLoader.DecodeBase64Text("MwAzAA=="), NativeLibraryLoader.DecodeBase64Text("MwA0AA=="), NativeLibraryLoader.DecodeBase64Text("MwA1AA=="), NativeLibraryLoader.DecodeBase64Text("MwA2AA=="), NativeLibraryLoader.DecodeBase64Text("MwA3AA=="), NativeLibraryLoader.DecodeBase64Text("MwA4AA=="), NativeLibraryLoader.DecodeBase64Text("MwA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("NAAwAA=="), NativeLibraryLoader.DecodeBase64Text("NAAxAA=="), NativeLibraryLoader.DecodeBase64Text("NAAyAA=="), NativeLibraryLoader.DecodeBase64Text("NAAzAA=="), NativeLibraryLoader.DecodeBase64Text("NAA0AA=="), NativeLibraryLoader.DecodeBase64Text("NAA1AA=="), NativeLibraryLoader.DecodeBase64Text("NAA2AA=="), NativeLibraryLoader.DecodeBase64Text("NAA3AA=="), NativeLibraryLoader.DecodeBase64Text("NAA4AA=="), NativeLibraryLoader.DecodeBase64Text("NAA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("NQAwAA=="), NativeLibraryLoader.DecodeBase64Text("NQAxAA=="), NativeLibraryLoader.DecodeBase64Text("NQAyAA=="), NativeLibraryLoader.DecodeBase64Text("NQAzAA=="), NativeLibraryLoader.DecodeBase64Text("NQA0AA=="), NativeLibraryLoader.DecodeBase64Text("NQA1AA=="), NativeLibraryLoader.DecodeBase64Text("NQA2AA=="), NativeLibraryLoader.DecodeBase64Text("NQA3AA=="), NativeLibraryLoader.DecodeBase64Text("NQA4AA=="), NativeLibraryLoader.DecodeBase64Text("NQA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("NgAwAA=="), NativeLibraryLoader.DecodeBase64Text("NgAxAA=="), NativeLibraryLoader.DecodeBase64Text("NgAyAA=="), NativeLibraryLoader.DecodeBase64Text("NgAzAA=="), NativeLibraryLoader.DecodeBase64Text("NgA0AA=="), NativeLibraryLoader.DecodeBase64Text("NgA1AA=="), NativeLibraryLoader.DecodeBase64Text("NgA2AA=="), NativeLibraryLoader.DecodeBase64Text("NgA3AA=="), NativeLibraryLoader.DecodeBase64Text("NgA4AA=="), NativeLibraryLoader.DecodeBase64Text("NgA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("NwAwAA=="), NativeLibraryLoader.DecodeBase64Text("NwAxAA=="), NativeLibraryLoader.DecodeBase64Text("NwAyAA=="), NativeLibraryLoader.DecodeBase64Text("NwAzAA=="), NativeLibraryLoader.DecodeBase64Text("NwA0AA=="), NativeLibraryLoader.DecodeBase64Text("NwA1AA=="), NativeLibraryLoader.DecodeBase64Text("NwA2AA=="), NativeLibraryLoader.DecodeBase64Text("NwA3AA=="), NativeLibraryLoader.DecodeBase64Text("NwA4AA=="), NativeLibraryLoader.DecodeBase64Text("NwA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("OAAwAA=="), NativeLibraryLoader.DecodeBase64Text("OAAxAA=="), NativeLibraryLoader.DecodeBase64Text("OAAyAA=="), NativeLibraryLoader.DecodeBase64Text("OAAzAA=="), NativeLibraryLoader.DecodeBase64Text("OAA0AA=="), NativeLibraryLoader.DecodeBase64Text("OAA1AA=="), NativeLibraryLoader.DecodeBase64Text("OAA2AA=="), NativeLibraryLoader.DecodeBase64Text("OAA3AA=="), NativeLibraryLoader.DecodeBase64Text("OAA4AA=="), NativeLibraryLoader.DecodeBase64Text("OAA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("OQAwAA=="), NativeLibraryLoader.DecodeBase64Text("OQAxAA=="), NativeLibraryLoader.DecodeBase64Text("OQAyAA=="), NativeLibraryLoader.DecodeBase64Text("OQAzAA=="), NativeLibraryLoader.DecodeBase64Text("OQA0AA=="), NativeLibraryLoader.DecodeBase64Text("OQA1AA=="), NativeLibraryLoader.DecodeBase64Text("OQA2AA=="), NativeLibraryLoader.DecodeBase64Text("OQA3AA=="), NativeLibraryLoader.DecodeBase64Text("OQA4AA=="), NativeLibraryLoader.DecodeBase64Text("OQA5AA=="), _
            NativeLibraryLoader.DecodeBase64Text("MQAwADAA")})
        Me.afcbUseBcc.Location = New System.Drawing.Point(162, 312)
        Me.afcbUseBcc.Name = NativeLibraryLoader.DecodeBase64Text("YQBmAGMAYgBVAHMAZQBCAEMAQwA=")
        Me.afcbUseBcc.Size = New System.Drawing.Size(54, 21)
        Me.afcbUseBcc.TabIndex = 23
        Me.afcbUseBcc.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        '
        'lblUseBcc2
        '
        Me.lblUseBcc2.AutoSize = True
        Me.lblUseBcc2.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUseBcc2.Location = New System.Drawing.Point(222, 315)
        Me.lblUseBcc2.Name = ""
        Me.lblUseBcc2.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMAMgA=")
        Me.lblUseBcc2.Size = New System.Drawing.Size(83, 13)
        Me.lblUseBcc2.TabIndex = 22
        Me.lblUseBcc2.Text = NativeLibraryLoader.DecodeBase64Text("RQAtAE0AYQBpAGwALQBBAGQAcgBlAHMAcwBlAG4A")
        '
        'lblUseBcc
        '
        Me.lblUseBcc.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUseBcc.Location = New System.Drawing.Point(15, 305)
        Me.lblUseBcc.Name = ""
        Me.lblUseBcc.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAVQBTAEUAQgBDAEMA")
        Me.lblUseBcc.Size = New System.Drawing.Size(141, 32)
        Me.lblUseBcc.TabIndex = 20
        Me.lblUseBcc.Text = ""
        Me.lblUseBcc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdAttachments
        '
        Me.cmdAttachments.Location = New System.Drawing.Point(407, 216)
        Me.cmdAttachments.Name = ""
        Me.cmdAttachments.Size = New System.Drawing.Size(20, 20)
        Me.cmdAttachments.TabIndex = 19
        Me.cmdAttachments.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.cmdAttachments.Text = NativeLibraryLoader.DecodeBase64Text("JiA=")
        Me.cmdAttachments.UseVisualStyleBackColor = True
        '
        'lvAttachments
        '
        Me.lvAttachments.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lvAttachments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmnFileName})
        Me.lvAttachments.HotTracking = True
        Me.lvAttachments.HoverSelection = True
        Me.lvAttachments.Location = New System.Drawing.Point(162, 210)
        Me.lvAttachments.MultiSelect = False
        Me.lvAttachments.Name = NativeLibraryLoader.DecodeBase64Text("bAB2AEEAdAB0AGEAYwBoAG0AZQBuAHQAcwA=")
        Me.lvAttachments.ShowGroups = False
        Me.lvAttachments.ShowItemToolTips = True
        Me.lvAttachments.Size = New System.Drawing.Size(236, 90)
        Me.lvAttachments.TabIndex = 18
        Me.lvAttachments.UseCompatibleStateImageBehavior = False
        Me.lvAttachments.View = System.Windows.Forms.View.Details
        '
        'clmnFileName
        '
        Me.clmnFileName.Text = ""
        Me.clmnFileName.Width = 226
        '
        'lblAttachments
        '
        Me.lblAttachments.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttachments.Location = New System.Drawing.Point(15, 210)
        Me.lblAttachments.Name = ""
        Me.lblAttachments.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAQQBUAFQAQQBDAEgATQBFAE4AVABTAA==")
        Me.lblAttachments.Size = New System.Drawing.Size(141, 32)
        Me.lblAttachments.TabIndex = 17
        Me.lblAttachments.Text = ""
        Me.lblAttachments.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(162, 182)
        Me.txtSubject.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUwB1AGIAagBlAGMAdAA=")
        Me.txtSubject.Size = New System.Drawing.Size(236, 20)
        Me.txtSubject.TabIndex = 16
        '
        'lblSubject
        '
        Me.lblSubject.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubject.Location = New System.Drawing.Point(17, 170)
        Me.lblSubject.Name = ""
        Me.lblSubject.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBVAEIASgBFAEMAVAA=")
        Me.lblSubject.Size = New System.Drawing.Size(141, 32)
        Me.lblSubject.TabIndex = 15
        Me.lblSubject.Text = ""
        Me.lblSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReplyTo
        '
        Me.txtReplyTo.Location = New System.Drawing.Point(162, 145)
        Me.txtReplyTo.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUgBlAHAAbAB5AFQAbwA=")
        Me.txtReplyTo.Size = New System.Drawing.Size(236, 20)
        Me.txtReplyTo.TabIndex = 14
        '
        'lblReplyTo
        '
        Me.lblReplyTo.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReplyTo.Location = New System.Drawing.Point(15, 138)
        Me.lblReplyTo.Name = NativeLibraryLoader.DecodeBase64Text("TABiAGwAUgBlAHAAbAB5AFQAbwA=")
        Me.lblReplyTo.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUgBFAFAATABZAFQATwA=")
        Me.lblReplyTo.Size = New System.Drawing.Size(141, 32)
        Me.lblReplyTo.TabIndex = 13
        Me.lblReplyTo.Text = NativeLibraryLoader.DecodeBase64Text("JgBBAG4AdAB3AG8AcgB0AC0AQQBkAHIAZQBzAHMAZQA6AA==")
        Me.lblReplyTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSender
        '
        Me.txtSender.Location = New System.Drawing.Point(162, 113)
        Me.txtSender.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUwBlAG4AZABlAHIA")
        Me.txtSender.Size = New System.Drawing.Size(236, 20)
        Me.txtSender.TabIndex = 12
        '
        'lblSender
        '
        Me.lblSender.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSender.Location = New System.Drawing.Point(14, 106)
        Me.lblSender.Name = ""
        Me.lblSender.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBFAE4ARABFAFIA")
        Me.lblSender.Size = New System.Drawing.Size(141, 32)
        Me.lblSender.TabIndex = 11
        Me.lblSender.Text = NativeLibraryLoader.DecodeBase64Text("QQBiACYAcwBlAG4AZABlAHIALQBBAGQAcgBlAHMAcwBlADoA")
        Me.lblSender.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSubscriberList
        '
        Me.cmdSubscriberList.ContextMenuStrip = Me.cmsEdit
        Me.cmdSubscriberList.Location = New System.Drawing.Point(407, 81)
        Me.cmdSubscriberList.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAUwB1AGIAcwBjAHIAaQBiAGUAcgBMAGkAcwB0AA==")
        Me.cmdSubscriberList.Size = New System.Drawing.Size(20, 20)
        Me.cmdSubscriberList.TabIndex = 10
        Me.cmdSubscriberList.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.cmdSubscriberList.Text = NativeLibraryLoader.DecodeBase64Text("JiA=")
        Me.cmdSubscriberList.UseVisualStyleBackColor = True
        '
        'txtSubscriberList
        '
        Me.txtSubscriberList.Location = New System.Drawing.Point(162, 81)
        Me.txtSubscriberList.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUwB1AGIAcwBjAHIAaQBiAGUAcgBMAGkAcwB0AA==")
        Me.txtSubscriberList.Size = New System.Drawing.Size(236, 20)
        Me.txtSubscriberList.TabIndex = 9
        '
        'lblSubscriberList
        '
        Me.lblSubscriberList.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubscriberList.Location = New System.Drawing.Point(17, 74)
        Me.lblSubscriberList.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUwB1AGIAcwBjAHIAaQBiAGUAcgBMAGkAcwB0AA==")
        Me.lblSubscriberList.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUwBVAEIAUwBDAFIASQBCAEUAUgBMAEkAUwBUAA==")
        Me.lblSubscriberList.Size = New System.Drawing.Size(141, 32)
        Me.lblSubscriberList.TabIndex = 8
        Me.lblSubscriberList.Text = NativeLibraryLoader.DecodeBase64Text("JgBBAGIAbwAtAEQAYQB0AGUAaQA6AA==")
        Me.lblSubscriberList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdTextBody
        '
        Me.cmdTextBody.ContextMenuStrip = Me.cmsHtml2Text
        Me.cmdTextBody.Location = New System.Drawing.Point(407, 49)
        Me.cmdTextBody.Name = ""
        Me.cmdTextBody.Size = New System.Drawing.Size(20, 20)
        Me.cmdTextBody.TabIndex = 7
        Me.cmdTextBody.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.cmdTextBody.Text = NativeLibraryLoader.DecodeBase64Text("JiA=")
        Me.cmdTextBody.UseVisualStyleBackColor = True
        '
        'txtTextBody
        '
        Me.txtTextBody.Location = New System.Drawing.Point(162, 49)
        Me.txtTextBody.Name = ""
        Me.txtTextBody.Size = New System.Drawing.Size(236, 20)
        Me.txtTextBody.TabIndex = 6
        '
        'lblTextBody
        '
        Me.lblTextBody.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextBody.Location = New System.Drawing.Point(14, 42)
        Me.lblTextBody.Name = ""
        Me.lblTextBody.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAVABFAFgAVAA=")
        Me.lblTextBody.Size = New System.Drawing.Size(141, 32)
        Me.lblTextBody.TabIndex = 5
        Me.lblTextBody.Text = NativeLibraryLoader.DecodeBase64Text("JgBUAGUAeAB0AC0ARABhAHQAZQBpADoA")
        Me.lblTextBody.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdHtmlBody
        '
        Me.cmdHtmlBody.ContextMenuStrip = Me.cmsEdit
        Me.cmdHtmlBody.Location = New System.Drawing.Point(407, 16)
        Me.cmdHtmlBody.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQASABUAE0ATAA=")
        Me.cmdHtmlBody.Size = New System.Drawing.Size(20, 20)
        Me.cmdHtmlBody.TabIndex = 4
        Me.cmdHtmlBody.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.cmdHtmlBody.Text = NativeLibraryLoader.DecodeBase64Text("JiA=")
        Me.cmdHtmlBody.UseVisualStyleBackColor = True
        '
        'txtHtmlBody
        '
        Me.txtHtmlBody.Location = New System.Drawing.Point(162, 17)
        Me.txtHtmlBody.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQASABUAE0ATAA=")
        Me.txtHtmlBody.Size = New System.Drawing.Size(236, 20)
        Me.txtHtmlBody.TabIndex = 3
        '
        'lblHtmlBody
        '
        Me.lblHtmlBody.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHtmlBody.Location = New System.Drawing.Point(15, 10)
        Me.lblHtmlBody.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwASABUAE0ATAA=")
        Me.lblHtmlBody.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwASABUAE0ATAA=")
        Me.lblHtmlBody.Size = New System.Drawing.Size(141, 32)
        Me.lblHtmlBody.TabIndex = 2
        Me.lblHtmlBody.Text = NativeLibraryLoader.DecodeBase64Text("JgBIAFQATQBMAC0ARABhAHQAZQBpADoA")
        Me.lblHtmlBody.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabPgPop3Settings
        '
        Me.tabPgPop3Settings.Controls.Add(Me.cmdPop3Receive)
        Me.tabPgPop3Settings.Controls.Add(Me.tabPop3)
        Me.tabPgPop3Settings.Controls.Add(Me.lblMinutes)
        Me.tabPgPop3Settings.Controls.Add(Me.nudPop3Interval)
        Me.tabPgPop3Settings.Controls.Add(Me.lblInterval)
        Me.HelpProvider1.SetHelpKeyword(Me.tabPgPop3Settings, NativeLibraryLoader.DecodeBase64Text("UABPAFAAMwBTAGUAdAB0AGkAbgBnAHMALgBoAHQAbQA="))
        Me.HelpProvider1.SetHelpNavigator(Me.tabPgPop3Settings, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.tabPgPop3Settings, "")
        Me.tabPgPop3Settings.Location = New System.Drawing.Point(4, 22)
        Me.tabPgPop3Settings.Name = ""
        Me.tabPgPop3Settings.Tag = NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMAUwBFAFQAVABJAE4ARwBTAA==")
        Me.HelpProvider1.SetShowHelp(Me.tabPgPop3Settings, True)
        Me.tabPgPop3Settings.Size = New System.Drawing.Size(433, 342)
        Me.tabPgPop3Settings.TabIndex = 2
        Me.tabPgPop3Settings.Text = ""
        Me.tabPgPop3Settings.UseVisualStyleBackColor = True
        '
        'cmdPop3Receive
        '
        Me.cmdPop3Receive.Location = New System.Drawing.Point(165, 274)
        Me.cmdPop3Receive.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAUABPAFAAMwBSAGUAYwBlAGkAdgBlAA==")
        Me.cmdPop3Receive.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUABPAFAAMwBSAEUAQwBFAEkAVgBFAA==")
        Me.cmdPop3Receive.Size = New System.Drawing.Size(106, 26)
        Me.cmdPop3Receive.TabIndex = 56
        Me.cmdPop3Receive.Text = NativeLibraryLoader.DecodeBase64Text("QQBiAHIAdQBmAGUAbgA=")
        Me.cmdPop3Receive.UseVisualStyleBackColor = True
        '
        'tabPop3
        '
        Me.tabPop3.Controls.Add(Me.tabPgPop3Join)
        Me.tabPop3.Controls.Add(Me.tabPgPop3Leave)
        Me.tabPop3.Location = New System.Drawing.Point(8, 3)
        Me.tabPop3.Name = ""
        Me.tabPop3.SelectedIndex = 0
        Me.tabPop3.Size = New System.Drawing.Size(426, 239)
        Me.tabPop3.TabIndex = 55
        '
        'tabPgPop3Join
        '
        Me.tabPgPop3Join.BackColor = GetLightGreenColor()
        Me.tabPgPop3Join.Controls.Add(Me.cmdPop3JoinTestConnection)
        Me.tabPgPop3Join.Controls.Add(Me.cmdCopyFromLeave)
        Me.tabPgPop3Join.Controls.Add(Me.txtPop3JoinSubject)
        Me.tabPgPop3Join.Controls.Add(Me.lblPop3JoinSubject)
        Me.tabPgPop3Join.Controls.Add(Me.lblPop3JoinServer)
        Me.tabPgPop3Join.Controls.Add(Me.txtPop3JoinServer)
        Me.tabPgPop3Join.Controls.Add(Me.lblPop3JoinPort)
        Me.tabPgPop3Join.Controls.Add(Me.txtPop3JoinPort)
        Me.tabPgPop3Join.Controls.Add(Me.lblPop3JoinPassword)
        Me.tabPgPop3Join.Controls.Add(Me.txtPop3JoinPassword)
        Me.tabPgPop3Join.Controls.Add(Me.txtPop3JoinAccount)
        Me.tabPgPop3Join.Controls.Add(Me.lblPop3JoinAccount)
        Me.tabPgPop3Join.Location = New System.Drawing.Point(4, 22)
        Me.tabPgPop3Join.Name = ""
        Me.tabPgPop3Join.Tag = NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMASgBPAEkATgA=")
        Me.tabPgPop3Join.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPgPop3Join.Size = New System.Drawing.Size(418, 213)
        Me.tabPgPop3Join.TabIndex = 0
        Me.tabPgPop3Join.Text = NativeLibraryLoader.DecodeBase64Text("QQBuAG0AZQBsAGQAdQBuAGcA")
        Me.tabPgPop3Join.UseVisualStyleBackColor = True
        '
        'cmdPop3JoinTestConnection
        '
        Me.cmdPop3JoinTestConnection.Enabled = False
        Me.cmdPop3JoinTestConnection.Location = New System.Drawing.Point(265, 171)
        Me.cmdPop3JoinTestConnection.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAUABPAFAAMwBKAG8AaQBuAFQAZQBzAHQAQwBvAG4AbgBlAGMAdABpAG8AbgA=")
        Me.cmdPop3JoinTestConnection.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUABPAFAAMwBKAE8ASQBOAFQARQBTAFQAQwBPAE4ATgBFAEMAVABJAE8ATgA=")
        Me.cmdPop3JoinTestConnection.Size = New System.Drawing.Size(106, 26)
        Me.cmdPop3JoinTestConnection.TabIndex = 53
        Me.cmdPop3JoinTestConnection.Text = ""
        Me.cmdPop3JoinTestConnection.UseVisualStyleBackColor = True
        '
        'cmdCopyFromLeave
        '
        Me.cmdCopyFromLeave.Location = New System.Drawing.Point(153, 171)
        Me.cmdCopyFromLeave.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAQwBvAHAAeQBGAHIAbwBtAEwAZQBhAHYAZQA=")
        Me.cmdCopyFromLeave.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEwARQBBAFYARQA=")
        Me.cmdCopyFromLeave.Size = New System.Drawing.Size(106, 26)
        Me.cmdCopyFromLeave.TabIndex = 52
        Me.cmdCopyFromLeave.Text = ""
        Me.cmdCopyFromLeave.UseVisualStyleBackColor = True
        '
        'txtPop3JoinSubject
        '
        Me.txtPop3JoinSubject.Location = New System.Drawing.Point(153, 145)
        Me.txtPop3JoinSubject.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBKAG8AaQBuAFMAdQBiAGoAZQBjAHQA")
        Me.txtPop3JoinSubject.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3JoinSubject.TabIndex = 40
        '
        'lblPop3JoinSubject
        '
        Me.lblPop3JoinSubject.ForeColor = GetControlTextColor()
        Me.lblPop3JoinSubject.Location = New System.Drawing.Point(6, 138)
        Me.lblPop3JoinSubject.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBKAG8AaQBuAFMAdQBiAGoAZQBjAHQA")
        Me.lblPop3JoinSubject.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMAVQBCAEoARQBDAFQA")
        Me.lblPop3JoinSubject.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3JoinSubject.TabIndex = 39
        Me.lblPop3JoinSubject.Text = NativeLibraryLoader.DecodeBase64Text("QQBuAG0AZQBsAGQAZQAtAEIAZQB0AHIAZQBmAGYAOgA=")
        Me.lblPop3JoinSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPop3JoinServer
        '
        Me.lblPop3JoinServer.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPop3JoinServer.Location = New System.Drawing.Point(6, 10)
        Me.lblPop3JoinServer.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBKAG8AaQBuAFMAZQByAHYAZQByAA==")
        Me.lblPop3JoinServer.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFMARQBSAFYARQBSAA==")
        Me.lblPop3JoinServer.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3JoinServer.TabIndex = 25
        Me.lblPop3JoinServer.Text = NativeLibraryLoader.DecodeBase64Text("UwBlAHIAdgBlAHIAOgA=")
        Me.lblPop3JoinServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPop3JoinServer
        '
        Me.txtPop3JoinServer.Location = New System.Drawing.Point(153, 17)
        Me.txtPop3JoinServer.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBKAG8AaQBuAFMAZQByAHYAZQByAA==")
        Me.txtPop3JoinServer.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3JoinServer.TabIndex = 26
        '
        'lblPop3JoinPort
        '
        Me.lblPop3JoinPort.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPop3JoinPort.Location = New System.Drawing.Point(6, 42)
        Me.lblPop3JoinPort.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBKAG8AaQBuAFAAbwByAHQA")
        Me.lblPop3JoinPort.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAATwBSAFQA")
        Me.lblPop3JoinPort.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3JoinPort.TabIndex = 27
        Me.lblPop3JoinPort.Text = NativeLibraryLoader.DecodeBase64Text("UABvAHIAdAA6AA==")
        Me.lblPop3JoinPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPop3JoinPort
        '
        Me.txtPop3JoinPort.Location = New System.Drawing.Point(153, 49)
        Me.txtPop3JoinPort.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBKAG8AaQBuAFAAbwByAHQA")
        Me.txtPop3JoinPort.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3JoinPort.TabIndex = 28
        '
        'lblPop3JoinPassword
        '
        Me.lblPop3JoinPassword.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPop3JoinPassword.ForeColor = GetControlTextColor()
        Me.lblPop3JoinPassword.Location = New System.Drawing.Point(6, 106)
        Me.lblPop3JoinPassword.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBKAG8AaQBuAFAAYQBzAHMAdwBvAHIAZAA=")
        Me.lblPop3JoinPassword.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAFAAQQBTAFMAVwBPAFIARAA=")
        Me.lblPop3JoinPassword.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3JoinPassword.TabIndex = 37
        Me.lblPop3JoinPassword.Text = NativeLibraryLoader.DecodeBase64Text("QQBuAG0AZQBsAGQAZQAtAFAAYQBzAHMAdwBvAHIAdAA6AA==")
        Me.lblPop3JoinPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPop3JoinPassword
        '
        Me.txtPop3JoinPassword.Location = New System.Drawing.Point(153, 113)
        Me.txtPop3JoinPassword.MaxLength = 30
        Me.txtPop3JoinPassword.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBKAG8AaQBuAFAAYQBzAHMAdwBvAHIAZAA=")
        Me.txtPop3JoinPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPop3JoinPassword.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3JoinPassword.TabIndex = 38
        '
        'txtPop3JoinAccount
        '
        Me.txtPop3JoinAccount.Location = New System.Drawing.Point(153, 81)
        Me.txtPop3JoinAccount.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBKAG8AaQBuAEEAYwBjAG8AdQBuAHQA")
        Me.txtPop3JoinAccount.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3JoinAccount.TabIndex = 36
        '
        'lblPop3JoinAccount
        '
        Me.lblPop3JoinAccount.ForeColor = GetControlTextColor()
        Me.lblPop3JoinAccount.Location = New System.Drawing.Point(6, 74)
        Me.lblPop3JoinAccount.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBKAG8AaQBuAEEAYwBjAG8AdQBuAHQA")
        Me.lblPop3JoinAccount.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBKAE8ASQBOAEEAQwBDAE8AVQBOAFQA")
        Me.lblPop3JoinAccount.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3JoinAccount.TabIndex = 35
        Me.lblPop3JoinAccount.Text = NativeLibraryLoader.DecodeBase64Text("QQBuAG0AZQBsAGQAZQAtAEsAbwBuAHQAbwA6AA==")
        Me.lblPop3JoinAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabPgPop3Leave
        '
        Me.tabPgPop3Leave.BackColor = GetLightSalmonColor()
        Me.tabPgPop3Leave.Controls.Add(Me.cmdPop3LeaveTestConnection)
        Me.tabPgPop3Leave.Controls.Add(Me.cmdCopyFromJoin)
        Me.tabPgPop3Leave.Controls.Add(Me.txtPop3LeaveAccount)
        Me.tabPgPop3Leave.Controls.Add(Me.lblPop3LeaveAccount)
        Me.tabPgPop3Leave.Controls.Add(Me.txtPop3LeavePassword)
        Me.tabPgPop3Leave.Controls.Add(Me.lblPop3LeavePassword)
        Me.tabPgPop3Leave.Controls.Add(Me.txtPop3LeaveSubject)
        Me.tabPgPop3Leave.Controls.Add(Me.lblPop3LeaveSubject)
        Me.tabPgPop3Leave.Controls.Add(Me.lblPop3LeaveServer)
        Me.tabPgPop3Leave.Controls.Add(Me.txtPop3LeaveServer)
        Me.tabPgPop3Leave.Controls.Add(Me.lblPop3LeavePort)
        Me.tabPgPop3Leave.Controls.Add(Me.txtPop3LeavePort)
        Me.tabPgPop3Leave.ForeColor = GetControlTextColor()
        Me.tabPgPop3Leave.Location = New System.Drawing.Point(4, 22)
        Me.tabPgPop3Leave.Name = ""
        Me.tabPgPop3Leave.Tag = NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAFAATwBQADMATABFAEEAVgBFAA==")
        Me.tabPgPop3Leave.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPgPop3Leave.Size = New System.Drawing.Size(418, 213)
        Me.tabPgPop3Leave.TabIndex = 1
        Me.tabPgPop3Leave.Text = NativeLibraryLoader.DecodeBase64Text("QQBiAG0AZQBsAGQAdQBuAGcA")
        Me.tabPgPop3Leave.UseVisualStyleBackColor = True
        '
        'cmdPop3LeaveTestConnection
        '
        Me.cmdPop3LeaveTestConnection.Enabled = False
        Me.cmdPop3LeaveTestConnection.Location = New System.Drawing.Point(265, 171)
        Me.cmdPop3LeaveTestConnection.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAUABPAFAAMwBMAGUAYQB2AGUAVABlAHMAdABDAG8AbgBuAGUAYwB0AGkAbwBuAA==")
        Me.cmdPop3LeaveTestConnection.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUABPAFAAMwBMAEUAQQBWAEUAVABFAFMAVABDAE8ATgBOAEUAQwBUAEkATwBOAA==")
        Me.cmdPop3LeaveTestConnection.Size = New System.Drawing.Size(106, 26)
        Me.cmdPop3LeaveTestConnection.TabIndex = 52
        Me.cmdPop3LeaveTestConnection.Text = ""
        Me.cmdPop3LeaveTestConnection.UseVisualStyleBackColor = True
        '
        'cmdCopyFromJoin
        '
        Me.cmdCopyFromJoin.Location = New System.Drawing.Point(153, 171)
        Me.cmdCopyFromJoin.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAQwBvAHAAeQBGAHIAbwBtAEoAbwBpAG4A")
        Me.cmdCopyFromJoin.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQAQwBPAFAAWQBGAFIATwBNAEoATwBJAE4A")
        Me.cmdCopyFromJoin.Size = New System.Drawing.Size(106, 26)
        Me.cmdCopyFromJoin.TabIndex = 51
        Me.cmdCopyFromJoin.Text = ""
        Me.cmdCopyFromJoin.UseVisualStyleBackColor = True
        '
        'txtPop3LeaveAccount
        '
        Me.txtPop3LeaveAccount.Location = New System.Drawing.Point(153, 81)
        Me.txtPop3LeaveAccount.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBMAGUAYQB2AGUAQQBjAGMAbwB1AG4AdAA=")
        Me.txtPop3LeaveAccount.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3LeaveAccount.TabIndex = 48
        '
        'lblPop3LeaveAccount
        '
        Me.lblPop3LeaveAccount.ForeColor = GetControlTextColor()
        Me.lblPop3LeaveAccount.Location = New System.Drawing.Point(6, 74)
        Me.lblPop3LeaveAccount.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBMAGUAYQB2AGUAQQBjAGMAbwB1AG4AdAA=")
        Me.lblPop3LeaveAccount.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAQQBDAEMATwBVAE4AVAA=")
        Me.lblPop3LeaveAccount.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3LeaveAccount.TabIndex = 47
        Me.lblPop3LeaveAccount.Text = NativeLibraryLoader.DecodeBase64Text("QQBiAG0AZQBsAGQAZQAtAEsAbwBuAHQAbwA=")
        Me.lblPop3LeaveAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPop3LeavePassword
        '
        Me.txtPop3LeavePassword.Location = New System.Drawing.Point(153, 113)
        Me.txtPop3LeavePassword.MaxLength = 30
        Me.txtPop3LeavePassword.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBMAGUAYQB2AGUAUABhAHMAcwB3AG8AcgBkAA==")
        Me.txtPop3LeavePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPop3LeavePassword.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3LeavePassword.TabIndex = 50
        '
        'lblPop3LeavePassword
        '
        Me.lblPop3LeavePassword.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPop3LeavePassword.ForeColor = GetControlTextColor()
        Me.lblPop3LeavePassword.Location = New System.Drawing.Point(6, 106)
        Me.lblPop3LeavePassword.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBMAGUAYQB2AGUAUABhAHMAcwB3AG8AcgBkAA==")
        Me.lblPop3LeavePassword.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABBAFMAUwBXAE8AUgBEAA==")
        Me.lblPop3LeavePassword.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3LeavePassword.TabIndex = 49
        Me.lblPop3LeavePassword.Text = NativeLibraryLoader.DecodeBase64Text("QQBiAG0AZQBsAGQAZQAtAFAAYQBzAHMAdwBvAHIAdAA6AA==")
        Me.lblPop3LeavePassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPop3LeaveSubject
        '
        Me.txtPop3LeaveSubject.Location = New System.Drawing.Point(153, 145)
        Me.txtPop3LeaveSubject.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBMAGUAYQB2AGUAUwB1AGIAagBlAGMAdAA=")
        Me.txtPop3LeaveSubject.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3LeaveSubject.TabIndex = 46
        '
        'lblPop3LeaveSubject
        '
        Me.lblPop3LeaveSubject.ForeColor = GetControlTextColor()
        Me.lblPop3LeaveSubject.Location = New System.Drawing.Point(6, 138)
        Me.lblPop3LeaveSubject.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBMAGUAYQB2AGUAUwB1AGIAagBlAGMAdAA=")
        Me.lblPop3LeaveSubject.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBVAEIASgBFAEMAVAA=")
        Me.lblPop3LeaveSubject.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3LeaveSubject.TabIndex = 45
        Me.lblPop3LeaveSubject.Text = NativeLibraryLoader.DecodeBase64Text("QQBiAG0AZQBsAGQAZQAtAEIAZQB0AHIAZQBmAGYAOgA=")
        Me.lblPop3LeaveSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPop3LeaveServer
        '
        Me.lblPop3LeaveServer.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPop3LeaveServer.Location = New System.Drawing.Point(6, 10)
        Me.lblPop3LeaveServer.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBMAGUAYQB2AGUAUwBlAHIAdgBlAHIA")
        Me.lblPop3LeaveServer.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUwBFAFIAVgBFAFIA")
        Me.lblPop3LeaveServer.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3LeaveServer.TabIndex = 41
        Me.lblPop3LeaveServer.Text = NativeLibraryLoader.DecodeBase64Text("UwBlAHIAdgBlAHIAOgA=")
        Me.lblPop3LeaveServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPop3LeaveServer
        '
        Me.txtPop3LeaveServer.Location = New System.Drawing.Point(153, 17)
        Me.txtPop3LeaveServer.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBMAGUAYQB2AGUAUwBlAHIAdgBlAHIA")
        Me.txtPop3LeaveServer.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3LeaveServer.TabIndex = 42
        '
        'lblPop3LeavePort
        '
        Me.lblPop3LeavePort.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPop3LeavePort.Location = New System.Drawing.Point(6, 42)
        Me.lblPop3LeavePort.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUABPAFAAMwBMAGUAYQB2AGUAUABvAHIAdAA=")
        Me.lblPop3LeavePort.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAUABPAFAAMwBMAEUAQQBWAEUAUABPAFIAVAA=")
        Me.lblPop3LeavePort.Size = New System.Drawing.Size(141, 32)
        Me.lblPop3LeavePort.TabIndex = 43
        Me.lblPop3LeavePort.Text = NativeLibraryLoader.DecodeBase64Text("UABvAHIAdAA6AA==")
        Me.lblPop3LeavePort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPop3LeavePort
        '
        Me.txtPop3LeavePort.Location = New System.Drawing.Point(153, 49)
        Me.txtPop3LeavePort.Name = NativeLibraryLoader.DecodeBase64Text("dAB4AHQAUABPAFAAMwBMAGUAYQB2AGUAUABvAHIAdAA=")
        Me.txtPop3LeavePort.Size = New System.Drawing.Size(236, 20)
        Me.txtPop3LeavePort.TabIndex = 44
        '
        'lblMinutes
        '
        Me.lblMinutes.AutoSize = True
        Me.lblMinutes.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinutes.Location = New System.Drawing.Point(236, 250)
        Me.lblMinutes.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwATQBpAG4AdQB0AGUAcwA=")
        Me.lblMinutes.Size = New System.Drawing.Size(45, 13)
        Me.lblMinutes.TabIndex = 31
        Me.lblMinutes.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.lblMinutes.Text = NativeLibraryLoader.DecodeBase64Text("TQBpAG4AdQB0AGUAbgA=")
        '
        'nudPop3Interval
        '
        Me.nudPop3Interval.Location = New System.Drawing.Point(165, 248)
        Me.nudPop3Interval.Maximum = New Decimal(New Integer() {1440, 0, 0, 0})
        Me.nudPop3Interval.Name = ""
        Me.nudPop3Interval.Size = New System.Drawing.Size(65, 20)
        Me.nudPop3Interval.TabIndex = 30
        '
        'lblInterval
        '
        Me.lblInterval.AutoSize = True
        Me.lblInterval.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterval.Location = New System.Drawing.Point(18, 250)
        Me.lblInterval.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwASQBuAHQAZQByAHYAYQBsAA==")
        Me.lblInterval.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwASQBOAFQARQBSAFYAQQBMAA==")
        Me.lblInterval.Size = New System.Drawing.Size(47, 13)
        Me.lblInterval.TabIndex = 29
        Me.lblInterval.Text = NativeLibraryLoader.DecodeBase64Text("SQBuAHQAZQByAHYAYQBsAGwAOgA=")
        '
        'tabPgAbout
        '
        Me.tabPgAbout.Controls.Add(Me.lblLicensed)
        Me.tabPgAbout.Controls.Add(Me.lblLicense)
        Me.tabPgAbout.Controls.Add(Me.lblEmailAddress)
        Me.tabPgAbout.Controls.Add(Me.lblEmail)
        Me.tabPgAbout.Controls.Add(Me.lblAddress)
        Me.tabPgAbout.Controls.Add(Me.lblAboutHeadline)
        Me.HelpProvider1.SetHelpKeyword(Me.tabPgAbout, NativeLibraryLoader.DecodeBase64Text("VAByAGkAYQBsAC4AaAB0AG0A"))
        Me.HelpProvider1.SetHelpNavigator(Me.tabPgAbout, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.tabPgAbout, "")
        Me.tabPgAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabPgAbout.Name = NativeLibraryLoader.DecodeBase64Text("VABhAGIAUABnAEEAYgBvAHUAdAA=")
        Me.HelpProvider1.SetShowHelp(Me.tabPgAbout, True)
        Me.tabPgAbout.Size = New System.Drawing.Size(433, 342)
        Me.tabPgAbout.TabIndex = 3
        Me.tabPgAbout.Tag = NativeLibraryLoader.DecodeBase64Text("VABBAEIAUABHAEEAQgBPAFUAVAA=")
        Me.tabPgAbout.Text = NativeLibraryLoader.DecodeBase64Text("3ABiAGUAcgAgACUAUABSAE8ARABVAEMAVABfAE4AQQBNAEUAJQA=")
        Me.tabPgAbout.UseVisualStyleBackColor = True
        '
        'lblLicensed
        '
        Me.lblLicensed.AutoSize = True
        Me.lblLicensed.Location = New System.Drawing.Point(114, 153)
        Me.lblLicensed.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwATABpAGMAZQBuAHMAZQBkAA==")
        Me.lblLicensed.Size = New System.Drawing.Size(76, 13)
        Me.lblLicensed.TabIndex = 48
        Me.lblLicensed.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.lblLicensed.Text = NativeLibraryLoader.DecodeBase64Text("VABSAEkAQQBMACAAVgBlAHIAcwBpAG8AbgA=")
        '
        'lblLicense
        '
        Me.lblLicense.AutoSize = True
        Me.lblLicense.Location = New System.Drawing.Point(114, 140)
        Me.lblLicense.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwATABpAGMAZQBuAHMAZQA=")
        Me.lblLicense.Size = New System.Drawing.Size(187, 13)
        Me.lblLicense.TabIndex = 47
        Me.lblLicense.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.lblLicense.Text = NativeLibraryLoader.DecodeBase64Text("JQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlACAAaQBzAHQAIABsAGkAegBlAG4AcwBpAGUAcgB0ACAAYQBuADoA")
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.AutoSize = True
        Me.lblEmailAddress.Location = New System.Drawing.Point(149, 115)
        Me.lblEmailAddress.Name = ""
        Me.lblEmailAddress.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwARQBNAEEASQBMAEEARABEAFIARQBTAFMA")
        Me.lblEmailAddress.Size = New System.Drawing.Size(126, 13)
        Me.lblEmailAddress.TabIndex = 46
        Me.lblEmailAddress.TabStop = True
        Me.lblEmailAddress.Text = ""
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(114, 115)
        Me.lblEmail.Name = ""
        Me.lblEmail.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwARQBNAEEASQBMAA==")
        Me.lblEmail.Size = New System.Drawing.Size(39, 13)
        Me.lblEmail.TabIndex = 45
        Me.lblEmail.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(114, 50)
        Me.lblAddress.Name = ""
        Me.lblAddress.Size = New System.Drawing.Size(204, 65)
        Me.lblAddress.TabIndex = 44
        Me.lblAddress.Tag = NativeLibraryLoader.DecodeBase64Text("TABCAEwAQQBEAEQAUgBFAFMAUwA=")
        Me.lblAddress.Text = NativeLibraryLoader.DecodeBase64Text("UwBjAGgAcgBlAGkAYgBlAG4AIABTAGkAZQAgAGEAbgA6AA0ACgANAAoATQBhAHIAdABpAG4AIABIAGUAbgBrAGUADQAKAE4AbwByAGQAaABhAHUAcwBlAHIAIABTAHQAcgAuACAAMQA2AA0ACgAxADAANQA4ADkAIABCAGUAcgBsAGkAbgAtAEMAaABhAHIAbABvAHQAdABlAG4AYgB1AHIAZwAsACAARABlAHUAdABzAGMAaABsAGEAbgBkAA==")
        '
        'lblAboutHeadline
        '
        Me.lblAboutHeadline.Font = New System.Drawing.Font(NativeLibraryLoader.DecodeBase64Text("TQBpAGMAcgBvAHMAbwBmAHQAIABTAGEAbgBzACAAUwBlAHIAaQBmAA=="), 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAboutHeadline.Location = New System.Drawing.Point(3, 13)
        Me.lblAboutHeadline.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAQQBiAG8AdQB0AEgAZQBhAGQAbABpAG4AZQA=")
        Me.lblAboutHeadline.Size = New System.Drawing.Size(401, 19)
        Me.lblAboutHeadline.TabIndex = 43
        Me.lblAboutHeadline.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.lblAboutHeadline.Text = NativeLibraryLoader.DecodeBase64Text("JQBQAFIATwBEAFUAQwBUAF8ATgBBAE0ARQAlACAAJQBDAE8AUABZAFIASQBHAEgAVAAlACAASABlAG4AawBlAC0ASwB1ACAAUwBvAGYAdAB3AGEAcgBlACAAKAAyADAAMAA4ACkA")
        Me.lblAboutHeadline.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.lblProgressBar)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Controls.Add(Me.tabMain)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.HelpProvider1.SetHelpKeyword(Me.Panel1, "")
        Me.HelpProvider1.SetHelpNavigator(Me.Panel1, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me.Panel1, "")
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = NativeLibraryLoader.DecodeBase64Text("UABhAG4AZQBsADEA")
        Me.HelpProvider1.SetShowHelp(Me.Panel1, True)
        Me.Panel1.Size = New System.Drawing.Size(803, 411)
        Me.Panel1.TabIndex = 52
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.cmdExit)
        Me.Panel2.Controls.Add(Me.cmdSend)
        Me.Panel2.Location = New System.Drawing.Point(4, 375)
        Me.Panel2.Name = NativeLibraryLoader.DecodeBase64Text("UABhAG4AZQBsADIA")
        Me.Panel2.Size = New System.Drawing.Size(442, 33)
        Me.Panel2.TabIndex = 56
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(336, 3)
        Me.cmdExit.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQARQB4AGkAdAA=")
        Me.cmdExit.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQARQBYAEkAVAA=")
        Me.cmdExit.Size = New System.Drawing.Size(101, 26)
        Me.cmdExit.TabIndex = 54
        Me.cmdExit.Text = NativeLibraryLoader.DecodeBase64Text("JgBCAGUAZQBuAGQAZQBuAA==")
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdSend
        '
        Me.cmdSend.Location = New System.Drawing.Point(4, 4)
        Me.cmdSend.Name = NativeLibraryLoader.DecodeBase64Text("YwBtAGQAUwBlAG4AZAA=")
        Me.cmdSend.Tag = NativeLibraryLoader.DecodeBase64Text("QwBNAEQAUwBFAE4ARAA=")
        Me.cmdSend.Size = New System.Drawing.Size(101, 26)
        Me.cmdSend.TabIndex = 52
        Me.cmdSend.Text = NativeLibraryLoader.DecodeBase64Text("JgBWAGUAcgBzAGUAbgBkAGUAbgA=")
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'lblProgressBar
        '
        Me.lblProgressBar.Location = New System.Drawing.Point(3, 374)
        Me.lblProgressBar.Name = NativeLibraryLoader.DecodeBase64Text("bABiAGwAUAByAG8AZwByAGUAcwBzAEIAYQByAA==")
        Me.lblProgressBar.Size = New System.Drawing.Size(441, 16)
        Me.lblProgressBar.TabIndex = 55
        Me.lblProgressBar.Tag = NativeLibraryLoader.DecodeBase64Text("TgBPAFQAUgBBAE4AUwA=")
        Me.lblProgressBar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(4, 373)
        Me.ProgressBar1.Name = NativeLibraryLoader.DecodeBase64Text("UAByAG8AZwByAGUAcwBzAEIAYQByADEA")
        Me.ProgressBar1.Size = New System.Drawing.Size(441, 17)
        Me.ProgressBar1.TabIndex = 53
        Me.ProgressBar1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(465, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = NativeLibraryLoader.DecodeBase64Text("VwBlAGIAQgByAG8AdwBzAGUAcgAxAA==")
        Me.WebBrowser1.Size = New System.Drawing.Size(327, 405)
        Me.WebBrowser1.TabIndex = 51
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 443)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpProvider1.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject(""), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = ""
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = NativeLibraryLoader.DecodeBase64Text("SABLAFMAIABNAGEAaQBsAGUAcgA=")
        Me.cmsEdit.ResumeLayout(False)
        Me.cmsHtml2Text.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabPgSmtpSettings.ResumeLayout(False)
        Me.tabPgSmtpSettings.PerformLayout()
        Me.tabMain.ResumeLayout(False)
        Me.tabPgEmailSettings.ResumeLayout(False)
        Me.tabPgEmailSettings.PerformLayout()
        Me.tabPgPop3Settings.ResumeLayout(False)
        Me.tabPgPop3Settings.PerformLayout()
        Me.tabPop3.ResumeLayout(False)
        Me.tabPgPop3Join.ResumeLayout(False)
        Me.tabPgPop3Join.PerformLayout()
        Me.tabPgPop3Leave.ResumeLayout(False)
        Me.tabPgPop3Leave.PerformLayout()
        CType(Me.nudPop3Interval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPgAbout.ResumeLayout(False)
        Me.tabPgAbout.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
