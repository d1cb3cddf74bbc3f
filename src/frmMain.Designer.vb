<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.tabMain = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.picStatus = New System.Windows.Forms.PictureBox
        Me.lblRemoteStatus = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.lblDiskSpace = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblVirtualRAM = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblPhysicalRAM = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.picWebStatus = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.picServerStatus = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnBackup = New System.Windows.Forms.Button
        Me.btnWebBackup = New System.Windows.Forms.Button
        Me.btnDatabaseBackup = New System.Windows.Forms.Button
        Me.btnServerBackup = New System.Windows.Forms.Button
        Me.btnRestart = New System.Windows.Forms.Button
        Me.btnShutdown = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnOpenDatabase = New System.Windows.Forms.Button
        Me.btnTextpad = New System.Windows.Forms.Button
        Me.btnSettings = New System.Windows.Forms.Button
        Me.btnForums = New System.Windows.Forms.Button
        Me.btnHome = New System.Windows.Forms.Button
        Me.btnRun = New System.Windows.Forms.Button
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.chkCloseTray = New System.Windows.Forms.CheckBox
        Me.chkMinToTray = New System.Windows.Forms.CheckBox
        Me.chkBalloonClick = New System.Windows.Forms.CheckBox
        Me.chkStartTray = New System.Windows.Forms.CheckBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.chkTray = New System.Windows.Forms.CheckBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.numMinutes = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkWarn = New System.Windows.Forms.CheckBox
        Me.chkAutoRestart = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.btnBrowse3 = New System.Windows.Forms.Button
        Me.btnLaunch = New System.Windows.Forms.Button
        Me.btnSaveRemote = New System.Windows.Forms.Button
        Me.txtDrive = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.btnBrowse2 = New System.Windows.Forms.Button
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.txtDatabase = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox
        Me.LabelProductName = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelCopyright = New System.Windows.Forms.Label
        Me.LabelCompanyName = New System.Windows.Forms.Label
        Me.TextBoxDescription = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.picMainStatus = New System.Windows.Forms.PictureBox
        Me.OfflineTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.mnuTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestartServerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Update1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatusChange = New System.Windows.Forms.Label
        Me.OnlineTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.folDatabase = New System.Windows.Forms.FolderBrowserDialog
        Me.folServer = New System.Windows.Forms.FolderBrowserDialog
        Me.folDrive = New System.Windows.Forms.FolderBrowserDialog
        Me.tabMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWebStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picServerStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel.SuspendLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMainStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTray.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Location = New System.Drawing.Point(407, 239)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Location = New System.Drawing.Point(13, 239)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(75, 23)
        Me.btnExit.TabIndex = 1
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.TabPage1)
        Me.tabMain.Controls.Add(Me.TabPage2)
        Me.tabMain.Controls.Add(Me.TabPage3)
        Me.tabMain.Controls.Add(Me.TabPage6)
        Me.tabMain.Controls.Add(Me.TabPage4)
        Me.tabMain.Controls.Add(Me.TabPage5)
        Me.tabMain.Location = New System.Drawing.Point(13, 13)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(469, 220)
        Me.tabMain.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.picStatus)
        Me.TabPage1.Controls.Add(Me.lblRemoteStatus)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.btnRefresh)
        Me.TabPage1.Controls.Add(Me.lblDiskSpace)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.lblVirtualRAM)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.lblPhysicalRAM)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.picWebStatus)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.picServerStatus)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(461, 194)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Status"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'picStatus
        '
        Me.picStatus.Image = My.Resources.Resources.online_big
        Me.picStatus.Location = New System.Drawing.Point(423, 6)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(32, 32)
        Me.picStatus.TabIndex = 0
        Me.picStatus.TabStop = False
        '
        'lblRemoteStatus
        '
        Me.lblRemoteStatus.AutoSize = True
        Me.lblRemoteStatus.Location = New System.Drawing.Point(128, 115)
        Me.lblRemoteStatus.Name = "lblRemoteStatus"
        Me.lblRemoteStatus.Size = New System.Drawing.Size(79, 13)
        Me.lblRemoteStatus.TabIndex = 12
        Me.lblRemoteStatus.Text = "Not Connected"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 115)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(78, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Access Status:"
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(380, 165)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 10
        Me.btnRefresh.Text = "&Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'lblDiskSpace
        '
        Me.lblDiskSpace.AutoSize = True
        Me.lblDiskSpace.Location = New System.Drawing.Point(128, 86)
        Me.lblDiskSpace.Name = "lblDiskSpace"
        Me.lblDiskSpace.Size = New System.Drawing.Size(48, 13)
        Me.lblDiskSpace.TabIndex = 9
        Me.lblDiskSpace.Text = "Disabled"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Disk Space:"
        '
        'lblVirtualRAM
        '
        Me.lblVirtualRAM.AutoSize = True
        Me.lblVirtualRAM.Location = New System.Drawing.Point(128, 73)
        Me.lblVirtualRAM.Name = "lblVirtualRAM"
        Me.lblVirtualRAM.Size = New System.Drawing.Size(48, 13)
        Me.lblVirtualRAM.TabIndex = 7
        Me.lblVirtualRAM.Text = "Disabled"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(99, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Virtual RAM Status:"
        '
        'lblPhysicalRAM
        '
        Me.lblPhysicalRAM.AutoSize = True
        Me.lblPhysicalRAM.Location = New System.Drawing.Point(128, 60)
        Me.lblPhysicalRAM.Name = "lblPhysicalRAM"
        Me.lblPhysicalRAM.Size = New System.Drawing.Size(48, 13)
        Me.lblPhysicalRAM.TabIndex = 5
        Me.lblPhysicalRAM.Text = "Disabled"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Physical RAM Status:"
        '
        'picWebStatus
        '
        Me.picWebStatus.Location = New System.Drawing.Point(131, 35)
        Me.picWebStatus.Name = "picWebStatus"
        Me.picWebStatus.Size = New System.Drawing.Size(65, 15)
        Me.picWebStatus.TabIndex = 3
        Me.picWebStatus.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Talterex Web Site Status:"
        '
        'picServerStatus
        '
        Me.picServerStatus.Location = New System.Drawing.Point(131, 8)
        Me.picServerStatus.Name = "picServerStatus"
        Me.picServerStatus.Size = New System.Drawing.Size(65, 15)
        Me.picServerStatus.TabIndex = 1
        Me.picServerStatus.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Talterex Server Status: "
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnBackup)
        Me.TabPage2.Controls.Add(Me.btnWebBackup)
        Me.TabPage2.Controls.Add(Me.btnDatabaseBackup)
        Me.TabPage2.Controls.Add(Me.btnServerBackup)
        Me.TabPage2.Controls.Add(Me.btnRestart)
        Me.TabPage2.Controls.Add(Me.btnShutdown)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(461, 194)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Maintenance"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnBackup
        '
        Me.btnBackup.Location = New System.Drawing.Point(4, 154)
        Me.btnBackup.Name = "btnBackup"
        Me.btnBackup.Size = New System.Drawing.Size(448, 23)
        Me.btnBackup.TabIndex = 5
        Me.btnBackup.Text = "Start &All Backups"
        Me.btnBackup.UseVisualStyleBackColor = True
        '
        'btnWebBackup
        '
        Me.btnWebBackup.Location = New System.Drawing.Point(4, 124)
        Me.btnWebBackup.Name = "btnWebBackup"
        Me.btnWebBackup.Size = New System.Drawing.Size(448, 23)
        Me.btnWebBackup.TabIndex = 4
        Me.btnWebBackup.Text = "Start Talterex &Web Site Backup"
        Me.btnWebBackup.UseVisualStyleBackColor = True
        '
        'btnDatabaseBackup
        '
        Me.btnDatabaseBackup.Location = New System.Drawing.Point(4, 94)
        Me.btnDatabaseBackup.Name = "btnDatabaseBackup"
        Me.btnDatabaseBackup.Size = New System.Drawing.Size(448, 23)
        Me.btnDatabaseBackup.TabIndex = 3
        Me.btnDatabaseBackup.Text = "Start Talterex &Database Backup"
        Me.btnDatabaseBackup.UseVisualStyleBackColor = True
        '
        'btnServerBackup
        '
        Me.btnServerBackup.Location = New System.Drawing.Point(4, 64)
        Me.btnServerBackup.Name = "btnServerBackup"
        Me.btnServerBackup.Size = New System.Drawing.Size(448, 23)
        Me.btnServerBackup.TabIndex = 2
        Me.btnServerBackup.Text = "Start Talterex &Server Backup"
        Me.btnServerBackup.UseVisualStyleBackColor = True
        '
        'btnRestart
        '
        Me.btnRestart.Location = New System.Drawing.Point(4, 34)
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(448, 23)
        Me.btnRestart.TabIndex = 1
        Me.btnRestart.Text = "&Restart Server"
        Me.btnRestart.UseVisualStyleBackColor = True
        '
        'btnShutdown
        '
        Me.btnShutdown.Location = New System.Drawing.Point(4, 4)
        Me.btnShutdown.Name = "btnShutdown"
        Me.btnShutdown.Size = New System.Drawing.Size(448, 23)
        Me.btnShutdown.TabIndex = 0
        Me.btnShutdown.Text = "&Shutdown Server"
        Me.btnShutdown.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnOpenDatabase)
        Me.TabPage3.Controls.Add(Me.btnTextpad)
        Me.TabPage3.Controls.Add(Me.btnSettings)
        Me.TabPage3.Controls.Add(Me.btnForums)
        Me.TabPage3.Controls.Add(Me.btnHome)
        Me.TabPage3.Controls.Add(Me.btnRun)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(461, 194)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Control"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnOpenDatabase
        '
        Me.btnOpenDatabase.Location = New System.Drawing.Point(4, 154)
        Me.btnOpenDatabase.Name = "btnOpenDatabase"
        Me.btnOpenDatabase.Size = New System.Drawing.Size(454, 23)
        Me.btnOpenDatabase.TabIndex = 5
        Me.btnOpenDatabase.Text = "Open &Database"
        Me.btnOpenDatabase.UseVisualStyleBackColor = True
        '
        'btnTextpad
        '
        Me.btnTextpad.Location = New System.Drawing.Point(4, 124)
        Me.btnTextpad.Name = "btnTextpad"
        Me.btnTextpad.Size = New System.Drawing.Size(454, 23)
        Me.btnTextpad.TabIndex = 4
        Me.btnTextpad.Text = "Run &text editor"
        Me.btnTextpad.UseVisualStyleBackColor = True
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(4, 94)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(454, 23)
        Me.btnSettings.TabIndex = 3
        Me.btnSettings.Text = "Edit &settings.ini"
        Me.btnSettings.UseVisualStyleBackColor = True
        '
        'btnForums
        '
        Me.btnForums.Location = New System.Drawing.Point(4, 64)
        Me.btnForums.Name = "btnForums"
        Me.btnForums.Size = New System.Drawing.Size(454, 23)
        Me.btnForums.TabIndex = 2
        Me.btnForums.Text = "Visit Talterex Hotel &Forums"
        Me.btnForums.UseVisualStyleBackColor = True
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(4, 34)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(454, 23)
        Me.btnHome.TabIndex = 1
        Me.btnHome.Text = "Visit Talterex Hotel &Homepage"
        Me.btnHome.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.Location = New System.Drawing.Point(4, 4)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(454, 23)
        Me.btnRun.TabIndex = 0
        Me.btnRun.Text = "&Run Talterex Hotel Client"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.chkCloseTray)
        Me.TabPage6.Controls.Add(Me.chkMinToTray)
        Me.TabPage6.Controls.Add(Me.chkBalloonClick)
        Me.TabPage6.Controls.Add(Me.chkStartTray)
        Me.TabPage6.Controls.Add(Me.btnSave)
        Me.TabPage6.Controls.Add(Me.chkTray)
        Me.TabPage6.Controls.Add(Me.Label8)
        Me.TabPage6.Controls.Add(Me.numMinutes)
        Me.TabPage6.Controls.Add(Me.Label7)
        Me.TabPage6.Controls.Add(Me.chkWarn)
        Me.TabPage6.Controls.Add(Me.chkAutoRestart)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(461, 194)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Options"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'chkCloseTray
        '
        Me.chkCloseTray.AutoSize = True
        Me.chkCloseTray.Location = New System.Drawing.Point(4, 165)
        Me.chkCloseTray.Name = "chkCloseTray"
        Me.chkCloseTray.Size = New System.Drawing.Size(84, 17)
        Me.chkCloseTray.TabIndex = 10
        Me.chkCloseTray.Text = "&Close to tray"
        Me.chkCloseTray.UseVisualStyleBackColor = True
        '
        'chkMinToTray
        '
        Me.chkMinToTray.AutoSize = True
        Me.chkMinToTray.Location = New System.Drawing.Point(4, 141)
        Me.chkMinToTray.Name = "chkMinToTray"
        Me.chkMinToTray.Size = New System.Drawing.Size(98, 17)
        Me.chkMinToTray.TabIndex = 9
        Me.chkMinToTray.Text = "&Minimize to tray"
        Me.chkMinToTray.UseVisualStyleBackColor = True
        '
        'chkBalloonClick
        '
        Me.chkBalloonClick.AutoSize = True
        Me.chkBalloonClick.Location = New System.Drawing.Point(4, 117)
        Me.chkBalloonClick.Name = "chkBalloonClick"
        Me.chkBalloonClick.Size = New System.Drawing.Size(236, 17)
        Me.chkBalloonClick.TabIndex = 8
        Me.chkBalloonClick.Text = "&Restart server when offline balloon is clicked"
        Me.chkBalloonClick.UseVisualStyleBackColor = True
        '
        'chkStartTray
        '
        Me.chkStartTray.AutoSize = True
        Me.chkStartTray.Checked = True
        Me.chkStartTray.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartTray.Location = New System.Drawing.Point(4, 93)
        Me.chkStartTray.Name = "chkStartTray"
        Me.chkStartTray.Size = New System.Drawing.Size(127, 17)
        Me.chkStartTray.TabIndex = 7
        Me.chkStartTray.Text = "Start minimized &in tray"
        Me.chkStartTray.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSave.Location = New System.Drawing.Point(358, 168)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save S&ettings"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'chkTray
        '
        Me.chkTray.AutoSize = True
        Me.chkTray.Checked = True
        Me.chkTray.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTray.Location = New System.Drawing.Point(4, 69)
        Me.chkTray.Name = "chkTray"
        Me.chkTray.Size = New System.Drawing.Size(96, 17)
        Me.chkTray.TabIndex = 5
        Me.chkTray.Text = "&Show tray icon"
        Me.chkTray.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(163, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "minute"
        '
        'numMinutes
        '
        Me.numMinutes.Location = New System.Drawing.Point(114, 52)
        Me.numMinutes.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.numMinutes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMinutes.Name = "numMinutes"
        Me.numMinutes.Size = New System.Drawing.Size(41, 20)
        Me.numMinutes.TabIndex = 3
        Me.numMinutes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Check status every: "
        '
        'chkWarn
        '
        Me.chkWarn.AutoSize = True
        Me.chkWarn.Checked = True
        Me.chkWarn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWarn.Location = New System.Drawing.Point(4, 28)
        Me.chkWarn.Name = "chkWarn"
        Me.chkWarn.Size = New System.Drawing.Size(204, 17)
        Me.chkWarn.TabIndex = 1
        Me.chkWarn.Text = "Warn me when server is offline/online"
        Me.chkWarn.UseVisualStyleBackColor = True
        '
        'chkAutoRestart
        '
        Me.chkAutoRestart.AutoSize = True
        Me.chkAutoRestart.Location = New System.Drawing.Point(4, 4)
        Me.chkAutoRestart.Name = "chkAutoRestart"
        Me.chkAutoRestart.Size = New System.Drawing.Size(172, 17)
        Me.chkAutoRestart.TabIndex = 0
        Me.chkAutoRestart.Text = "&Auto restart server when offline"
        Me.chkAutoRestart.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnBrowse3)
        Me.TabPage4.Controls.Add(Me.btnLaunch)
        Me.TabPage4.Controls.Add(Me.btnSaveRemote)
        Me.TabPage4.Controls.Add(Me.txtDrive)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Controls.Add(Me.btnBrowse2)
        Me.TabPage4.Controls.Add(Me.txtServer)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.btnBrowse)
        Me.TabPage4.Controls.Add(Me.txtDatabase)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(461, 194)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.Text = "Database Editor"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnBrowse3
        '
        Me.btnBrowse3.Location = New System.Drawing.Point(390, 61)
        Me.btnBrowse3.Name = "btnBrowse3"
        Me.btnBrowse3.Size = New System.Drawing.Size(67, 23)
        Me.btnBrowse3.TabIndex = 10
        Me.btnBrowse3.Text = "Browse"
        Me.btnBrowse3.UseVisualStyleBackColor = True
        '
        'btnLaunch
        '
        Me.btnLaunch.Location = New System.Drawing.Point(280, 168)
        Me.btnLaunch.Name = "btnLaunch"
        Me.btnLaunch.Size = New System.Drawing.Size(177, 23)
        Me.btnLaunch.TabIndex = 9
        Me.btnLaunch.Text = "&Launch Remote Database Editor"
        Me.btnLaunch.UseVisualStyleBackColor = True
        '
        'btnSaveRemote
        '
        Me.btnSaveRemote.Location = New System.Drawing.Point(7, 168)
        Me.btnSaveRemote.Name = "btnSaveRemote"
        Me.btnSaveRemote.Size = New System.Drawing.Size(95, 23)
        Me.btnSaveRemote.TabIndex = 8
        Me.btnSaveRemote.Text = "&Save Settings"
        Me.btnSaveRemote.UseVisualStyleBackColor = True
        '
        'txtDrive
        '
        Me.txtDrive.Location = New System.Drawing.Point(151, 61)
        Me.txtDrive.Name = "txtDrive"
        Me.txtDrive.Size = New System.Drawing.Size(233, 20)
        Me.txtDrive.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(4, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Remote Drive:"
        '
        'btnBrowse2
        '
        Me.btnBrowse2.Location = New System.Drawing.Point(391, 31)
        Me.btnBrowse2.Name = "btnBrowse2"
        Me.btnBrowse2.Size = New System.Drawing.Size(67, 23)
        Me.btnBrowse2.TabIndex = 5
        Me.btnBrowse2.Text = "Browse"
        Me.btnBrowse2.UseVisualStyleBackColor = True
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(151, 34)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(233, 20)
        Me.txtServer.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(4, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Remote Server Location:"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(390, 4)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(68, 23)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(151, 8)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(233, 20)
        Me.txtDatabase.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(140, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Remote Database Location:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(461, 194)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "About"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel
        '
        Me.TableLayoutPanel.ColumnCount = 2
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.0!))
        Me.TableLayoutPanel.Controls.Add(Me.LogoPictureBox, 0, 0)
        Me.TableLayoutPanel.Controls.Add(Me.LabelProductName, 1, 0)
        Me.TableLayoutPanel.Controls.Add(Me.LabelVersion, 1, 1)
        Me.TableLayoutPanel.Controls.Add(Me.LabelCopyright, 1, 2)
        Me.TableLayoutPanel.Controls.Add(Me.LabelCompanyName, 1, 3)
        Me.TableLayoutPanel.Controls.Add(Me.TextBoxDescription, 1, 4)
        Me.TableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel.Name = "TableLayoutPanel"
        Me.TableLayoutPanel.RowCount = 5
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel.Size = New System.Drawing.Size(461, 194)
        Me.TableLayoutPanel.TabIndex = 1
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPictureBox.Image = My.Resources.Resources.about
        Me.LogoPictureBox.Location = New System.Drawing.Point(3, 3)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.TableLayoutPanel.SetRowSpan(Me.LogoPictureBox, 5)
        Me.LogoPictureBox.Size = New System.Drawing.Size(146, 188)
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'LabelProductName
        '
        Me.LabelProductName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelProductName.Location = New System.Drawing.Point(158, 0)
        Me.LabelProductName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelProductName.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(300, 17)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "Product Name"
        Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelVersion
        '
        Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelVersion.Location = New System.Drawing.Point(158, 21)
        Me.LabelVersion.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(300, 17)
        Me.LabelVersion.TabIndex = 0
        Me.LabelVersion.Text = "Version"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCopyright
        '
        Me.LabelCopyright.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCopyright.Location = New System.Drawing.Point(158, 42)
        Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCopyright.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(300, 17)
        Me.LabelCopyright.TabIndex = 0
        Me.LabelCopyright.Text = "Copyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelCompanyName.Location = New System.Drawing.Point(158, 63)
        Me.LabelCompanyName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.LabelCompanyName.MaximumSize = New System.Drawing.Size(0, 17)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(300, 17)
        Me.LabelCompanyName.TabIndex = 0
        Me.LabelCompanyName.Text = "Company Name"
        Me.LabelCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxDescription.Location = New System.Drawing.Point(158, 87)
        Me.TextBoxDescription.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBoxDescription.Size = New System.Drawing.Size(300, 104)
        Me.TextBoxDescription.TabIndex = 0
        Me.TextBoxDescription.TabStop = False
        Me.TextBoxDescription.Text = resources.GetString("TextBoxDescription.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(169, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Status:"
        '
        'picMainStatus
        '
        Me.picMainStatus.Location = New System.Drawing.Point(215, 246)
        Me.picMainStatus.Name = "picMainStatus"
        Me.picMainStatus.Size = New System.Drawing.Size(111, 11)
        Me.picMainStatus.TabIndex = 4
        Me.picMainStatus.TabStop = False
        '
        'OfflineTray
        '
        Me.OfflineTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.OfflineTray.BalloonTipText = "Talterex is now offline."
        Me.OfflineTray.BalloonTipTitle = "Offline"
        Me.OfflineTray.ContextMenuStrip = Me.mnuTray
        Me.OfflineTray.Icon = CType(resources.GetObject("OfflineTray.Icon"), System.Drawing.Icon)
        Me.OfflineTray.Text = "TelroRex : Offline"
        '
        'mnuTray
        '
        Me.mnuTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdateToolStripMenuItem, Me.RestartServerToolStripMenuItem, Me.ToolStripMenuItem1, Me.RestoreToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.mnuTray.Name = "mnuTray"
        Me.mnuTray.Size = New System.Drawing.Size(146, 98)
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.UpdateToolStripMenuItem.Text = "&Update"
        '
        'RestartServerToolStripMenuItem
        '
        Me.RestartServerToolStripMenuItem.Name = "RestartServerToolStripMenuItem"
        Me.RestartServerToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.RestartServerToolStripMenuItem.Text = "&Restart Server"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(142, 6)
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.RestoreToolStripMenuItem.Text = "Re&store"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'Update1
        '
        Me.Update1.Enabled = True
        Me.Update1.Interval = 1000
        '
        'lblStatusChange
        '
        Me.lblStatusChange.AutoSize = True
        Me.lblStatusChange.Location = New System.Drawing.Point(94, 239)
        Me.lblStatusChange.Name = "lblStatusChange"
        Me.lblStatusChange.Size = New System.Drawing.Size(25, 13)
        Me.lblStatusChange.TabIndex = 5
        Me.lblStatusChange.Text = "Null"
        Me.lblStatusChange.Visible = False
        '
        'OnlineTray
        '
        Me.OnlineTray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.OnlineTray.BalloonTipText = "Talterex is now online!"
        Me.OnlineTray.BalloonTipTitle = "Online"
        Me.OnlineTray.ContextMenuStrip = Me.mnuTray
        Me.OnlineTray.Icon = CType(resources.GetObject("OnlineTray.Icon"), System.Drawing.Icon)
        Me.OnlineTray.Text = "TelroRex : Online"
        '
        'folDatabase
        '
        Me.folDatabase.Description = "Choose Database Location"
        Me.folDatabase.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.folDatabase.ShowNewFolderButton = False
        '
        'folServer
        '
        Me.folServer.Description = "Choose Database Location"
        Me.folServer.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.folServer.ShowNewFolderButton = False
        '
        'folDrive
        '
        Me.folDrive.Description = "Choose Database Location"
        Me.folDrive.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.folDrive.ShowNewFolderButton = False
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 274)
        Me.Controls.Add(Me.lblStatusChange)
        Me.Controls.Add(Me.picMainStatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tabMain)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "TelroRex"
        Me.tabMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWebStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picServerStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.numMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel.ResumeLayout(False)
        Me.TableLayoutPanel.PerformLayout()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMainStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTray.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picMainStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents picServerStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents picWebStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPhysicalRAM As System.Windows.Forms.Label
    Friend WithEvents lblVirtualRAM As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblDiskSpace As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OfflineTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents btnRestart As System.Windows.Forms.Button
    Friend WithEvents btnShutdown As System.Windows.Forms.Button
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents btnWebBackup As System.Windows.Forms.Button
    Friend WithEvents btnDatabaseBackup As System.Windows.Forms.Button
    Friend WithEvents btnServerBackup As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnForums As System.Windows.Forms.Button
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnTextpad As System.Windows.Forms.Button
    Friend WithEvents btnOpenDatabase As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numMinutes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkWarn As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoRestart As System.Windows.Forms.CheckBox
    Friend WithEvents chkTray As System.Windows.Forms.CheckBox
    Friend WithEvents Update1 As System.Windows.Forms.Timer
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkStartTray As System.Windows.Forms.CheckBox
    Friend WithEvents lblStatusChange As System.Windows.Forms.Label
    Friend WithEvents OnlineTray As System.Windows.Forms.NotifyIcon
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents chkMinToTray As System.Windows.Forms.CheckBox
    Friend WithEvents chkBalloonClick As System.Windows.Forms.CheckBox
    Friend WithEvents chkCloseTray As System.Windows.Forms.CheckBox
    Friend WithEvents mnuTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestartServerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblRemoteStatus As System.Windows.Forms.Label
    Friend WithEvents picStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse2 As System.Windows.Forms.Button
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents txtDrive As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnLaunch As System.Windows.Forms.Button
    Friend WithEvents btnSaveRemote As System.Windows.Forms.Button
    Friend WithEvents btnBrowse3 As System.Windows.Forms.Button
    Friend WithEvents folDatabase As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents folServer As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents folDrive As System.Windows.Forms.FolderBrowserDialog

End Class
