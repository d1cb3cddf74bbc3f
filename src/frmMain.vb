Imports Microsoft.Win32

Public Class frmMain

    ''' <summary>
    ''' Closing is cancelled and the window minimized instead. Whether it then goes to the tray is
    ''' decided in frmMain_Resize.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If chkCloseTray.Checked AndAlso chkTray.Checked Then
            Me.WindowState = FormWindowState.Minimized
            e.Cancel = True
        End If
    End Sub

    Private Sub frmMain_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        If chkTray.Checked Then
            Me.Hide()
            If lblStatusChange.Text = "Online" Then
                OnlineTray.Visible = True
                OfflineTray.Visible = False
            End If
            If lblStatusChange.Text = "Offline" Then
                OnlineTray.Visible = False
                OfflineTray.Visible = True
            End If
        Else
            End
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Neither icon is shown until the first tick has a status to display.
        OnlineTray.Visible = False
        OfflineTray.Visible = False
        Me.WindowState = FormWindowState.Normal
        Update1.Start()

        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName

        Dim Exists As Boolean = False

        Try
            Dim SettingsKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Sample Co.\TelroRex")
            If SettingsKey Is Nothing Then
            Else
                Exists = True
                SettingsKey.Close()
            End If
        Finally
            My.Computer.Registry.CurrentUser.Close()
        End Try

        ' Values are read only when the key exists; otherwise the designer defaults stay. GetValue
        ' returns the given default for any single value name that is missing.
        If Exists = True Then
         
            'CHECK FOR PREVIOUS CONFIGURATION
            Dim AutoRestart As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "AutoRestart", "False")
        Dim Warn As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "Warn", "True")
        Dim CheckMin As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "CheckMin", "1")
        Dim ShowTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "ShowTray", "True")
        Dim StartTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "StartTray", "False")
        Dim BalloonClick As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "BalloonClick", "False")
        Dim MinTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "MinTray", "True")
        Dim CloseTray As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "CloseTray", "True")
        Dim RemoteDatabase As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteDatabase", "Z:\retro_location\database\")
        Dim RemoteServer As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteServer", "Z:\retro_location")
        Dim RemoteDrive As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteDrive", "Z:\")
        ' The stored strings "True" and "False" are converted implicitly to Boolean. They are
        ' written by Boolean.ToString, so they read back unchanged.
        chkAutoRestart.Checked = AutoRestart
        chkWarn.Checked = Warn
        ' CheckMin must convert to a number from 1 to 120, or assigning Value throws.
        numMinutes.Value = CheckMin
        ' Assigning False here raises chkTray_CheckedChanged, which clears and hides the four tray
        ' options. The lines after it then set those options from the registry.
        chkTray.Checked = ShowTray
        chkStartTray.Checked = StartTray
        chkBalloonClick.Checked = BalloonClick
        chkMinToTray.Checked = MinTray
        chkCloseTray.Checked = CloseTray
        txtDatabase.Text = RemoteDatabase
        txtServer.Text = RemoteServer
        txtDrive.Text = RemoteDrive
        End If


        ' Start-in-tray only minimizes the window. It is hidden to the tray only if the Resize
        ' handler's minimize-to-tray option is also on.
        If chkTray.Checked Then
            If chkStartTray.Checked Then
                Me.WindowState = FormWindowState.Minimized
            End If
        End If
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If FormWindowState.Minimized = Me.WindowState Then
            If chkMinToTray.Checked Then
                If chkTray.Checked Then
                    Me.Hide()
                    ' If no check has completed yet, the label is still "Null" and neither icon is
                    ' shown.
                    If lblStatusChange.Text = "Online" Then
                        OnlineTray.Visible = True
                        OfflineTray.Visible = False
                    End If
                    If lblStatusChange.Text = "Offline" Then
                        OnlineTray.Visible = False
                        OfflineTray.Visible = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the form's AcceptButton, so Enter also triggers it. With the tray option off, it
    ''' ends the process.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If chkTray.Checked Then
            Me.Hide()
            If lblStatusChange.Text = "Online" Then
                OnlineTray.Visible = True
                OfflineTray.Visible = False
            End If
            If lblStatusChange.Text = "Offline" Then
                OnlineTray.Visible = False
                OfflineTray.Visible = True
            End If
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once without raising FormClosing, so close-to-tray does not hold
    ''' back this exit.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        End
    End Sub

    Private Sub btnShutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShutdown.Click
        ' Scripts are resolved from a bat folder under the application directory. Process.Start
        ' throws if a file is missing.
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\shutdown.bat")
    End Sub

    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
    End Sub

    Private Sub btnServerBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnServerBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup_server.bat")
    End Sub

    Private Sub btnDatabaseBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatabaseBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup_database.bat")
    End Sub

    Private Sub btnWebBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup_web.bat")
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\backup.bat")
    End Sub

    Private Sub btnRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        System.Diagnostics.Process.Start("http://hotel-server.example/talterex/client.html")
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        System.Diagnostics.Process.Start("http://hotel-server.example/talterex/")
    End Sub

    Private Sub btnForums_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForums.Click
        System.Diagnostics.Process.Start("http://hotel-forums.example/forums/")
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\config.bat")
    End Sub

    Private Sub btnTextpad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextpad.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\textpad.bat")
    End Sub

    Private Sub btnOpenDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDatabase.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\database.bat")
    End Sub

    Private Sub Update_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Update1.Tick
        ' The first tick runs after the designer's 1000 ms. Each tick then resets the interval
        ' from the option, e.g. 5 minutes gives 5 * 60000 = 300000 ms. The option allows 1 to 120,
        ' so the range is 60000 to 7200000 ms.
        Update1.Interval = numMinutes.Value * 60000
        ' Without a network, the status images and text are not refreshed, so no transition can be
        ' raised. The ping below still runs either way.
        If My.Computer.Network.IsAvailable Then
            picMainStatus.ImageLocation = "http://hotel-status.example/statusimg_small.php"
            picServerStatus.ImageLocation = "http://hotel-status.example/statusimg.php"
            picWebStatus.ImageLocation = "http://hotel-status.example/statusimg_web.php"
            Dim Status As String = ""
            Dim FileFound As Boolean = My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\status.txt")
            Try
                If Not FileFound Then
                    My.Computer.Network.DownloadFile("http://hotel-status.example/statustext.php", My.Application.Info.DirectoryPath & "\status.txt")
                End If
                If FileFound Then
                    ' DownloadFile does not overwrite by default and throws if the file is already
                    ' there. The old file is deleted first so each check reads a fresh result.
                    My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\status.txt", Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                    My.Computer.Network.DownloadFile("http://hotel-status.example/statustext.php", My.Application.Info.DirectoryPath & "\status.txt")
                End If
                Status = My.Computer.FileSystem.ReadAllText(My.Application.Info.DirectoryPath & "\status.txt")
            Catch ex As System.Net.WebException
                ' The status server did not answer: the state shown stays as it was until a later
                ' check gets an answer.
            End Try
            ' Only the exact texts "Online" and "Offline" are recognised. Any other content,
            ' including extra whitespace or a newline, leaves the label and icons unchanged.
            Select Case Status
                Case "Online"
                    If chkTray.Checked Then
                        OnlineTray.Visible = True
                        OfflineTray.Visible = False
                    End If
                    ' The hidden label holds the last known state. Setting Text only raises
                    ' TextChanged when the value differs, so the balloon and auto-restart fire
                    ' once per transition, not on every tick. It starts as "Null", so the first
                    ' result always counts as a change.
                    lblStatusChange.Text = "Online"
                    picStatus.Image = My.Resources.online_big
                Case "Offline"
                    If chkTray.Checked Then
                        OnlineTray.Visible = False
                        OfflineTray.Visible = True
                    End If
                    lblStatusChange.Text = "Offline"
                    picStatus.Image = My.Resources.offline_big
            End Select
        End If
        Dim HasAccess As Boolean = False
        ' This pings by host name and runs on every tick, whether or not the network check above
        ' passed.
        Try
            HasAccess = My.Computer.Network.Ping("HOTEL-SERVER")
        Catch ex As Exception
            ' No network, or the name does not resolve: the server cannot be reached.
        End Try
        If HasAccess Then
            lblRemoteStatus.Text = "Connected"
        Else
            lblRemoteStatus.Text = "Not Connected"
        End If
    End Sub

    Private Sub lblStatusChange_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStatusChange.TextChanged
        If lblStatusChange.Text = "Online" Then
            If chkWarn.Checked Then
                OnlineTray.ShowBalloonTip(10000)
            End If
        End If
        If lblStatusChange.Text = "Offline" Then
            ' This runs only when the state changes to Offline, so a server that stays offline is
            ' not restarted again on later ticks.
            If chkAutoRestart.Checked Then
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
            End If
            If chkWarn.Checked Then
                ' The offline balloon is shown only while the offline icon is visible.
                If OfflineTray.Visible = True Then
                    OfflineTray.ShowBalloonTip(10000)
                End If
            End If
        End If
    End Sub

    Private Sub OnlineTray_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles OnlineTray.BalloonTipClicked
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub OnlineTray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OnlineTray.MouseDoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub OfflineTray_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles OfflineTray.BalloonTipClicked
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        ' The window is restored first. The restart runs only when this option is on.
        If chkBalloonClick.Checked Then
            System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
        End If
    End Sub

    Private Sub OfflineTray_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OfflineTray.MouseDoubleClick
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim Exists As Boolean = False

        Try
            Dim SettingsKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Sample Co.\TelroRex")
            If SettingsKey Is Nothing Then
            Else
                Exists = True
                SettingsKey.Close()
            End If
        Finally
            My.Computer.Registry.CurrentUser.Close()
        End Try

        If Exists = False Then
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sample Co.\TelroRex")
            regKey.Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "AutoRestart", chkAutoRestart.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "Warn", chkWarn.Checked.ToString)
            ' The Decimal value is stored as text. Load converts it back and requires it to stay
            ' within 1 to 120.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "CheckMin", numMinutes.Value)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "ShowTray", chkTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "StartTray", chkStartTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "BalloonClick", chkBalloonClick.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "MinTray", chkMinToTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "CloseTray", chkCloseTray.Checked.ToString)
        End If
      
        If Exists = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "AutoRestart", chkAutoRestart.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "Warn", chkWarn.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "CheckMin", numMinutes.Value)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "ShowTray", chkTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "StartTray", chkStartTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "BalloonClick", chkBalloonClick.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "MinTray", chkMinToTray.Checked.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "CloseTray", chkCloseTray.Checked.ToString)
        End If
     
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' The interval is set to 1000 so a check happens within a second. That tick then sets the
        ' interval back to the configured minutes. Stop and Start restart the countdown.
        Update1.Stop()
        Update1.Interval = 1000
        Update1.Start()
    End Sub

    ''' <summary>
    ''' Unchecking the tray option clears and hides the options that depend on it. Checking it again
    ''' only shows them and leaves them unchecked.
    ''' </summary>
    Private Sub chkTray_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTray.CheckedChanged
        If chkTray.Checked = False Then
            chkStartTray.Checked = False
            chkStartTray.Visible = False
         
            chkBalloonClick.Checked = False
            chkBalloonClick.Visible = False

            chkMinToTray.Checked = False
            chkMinToTray.Visible = False

            chkCloseTray.Checked = False
            chkCloseTray.Visible = False
        End If
        If chkTray.Checked = True Then
            chkStartTray.Visible = True
            chkBalloonClick.Visible = True
            chkMinToTray.Visible = True
            chkCloseTray.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' This is the tray menu entry labelled Update. It forces an early check the same way Refresh
    ''' does.
    ''' </summary>
    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click
        Update1.Stop()
        Update1.Interval = 1000
        Update1.Start()
    End Sub


    Private Sub RestartServerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartServerToolStripMenuItem.Click
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\bat\restart.bat")
    End Sub

    ''' <summary>
    ''' This is the tray menu entry labelled Restore. Both icons are hidden while the window is
    ''' shown, but the next tick makes one visible again if the tray option is on.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        OnlineTray.Visible = False
        OfflineTray.Visible = False
        Me.Show()
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    ''' <summary>
    ''' Appending "\" sets Text again, which re-enters this handler. The text then ends with "\", so
    ''' it stops after one pass. Empty text becomes "\".
    ''' </summary>
    Private Sub txtDatabase_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDatabase.TextChanged
        If txtDatabase.Text.EndsWith("\") Then
        Else
            txtDatabase.Text = txtDatabase.Text & "\"
        End If
        If txtDatabase.Text.Contains("/") Then
            MsgBox("Error. Use \ instead of / or database editor will not work!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TelroRex")
        End If

    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' The database path is kept with a trailing "\", as the TextChanged handler requires. Cancel
        ' keeps the path as it was.
        If folDatabase.ShowDialog() = DialogResult.OK Then txtDatabase.Text = folDatabase.SelectedPath & "\"
    End Sub

    Private Sub btnBrowse2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse2.Click
        ' The server path is kept without a trailing "\"; txtServer_TextChanged warns when one is
        ' present.
        If folServer.ShowDialog() = DialogResult.OK Then txtServer.Text = folServer.SelectedPath
    End Sub

    Private Sub btnBrowse3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse3.Click
        If folDrive.ShowDialog() = DialogResult.OK Then txtDrive.Text = folDrive.SelectedPath
    End Sub

    Private Sub btnSaveRemote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveRemote.Click
        Dim Exists As Boolean = False

        Try
            Dim SettingsKey As RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Sample Co.\TelroRex")
            If SettingsKey Is Nothing Then
            Else
                Exists = True
                SettingsKey.Close()
            End If
        Finally
            My.Computer.Registry.CurrentUser.Close()
        End Try

        If Exists = False Then
            Dim regKey As Microsoft.Win32.RegistryKey
            regKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Sample Co.\TelroRex")
            regKey.Close()
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteDatabase", txtDatabase.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteServer", txtServer.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteDrive", txtDrive.Text)
        End If

        If Exists = True Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteDatabase", txtDatabase.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteServer", txtServer.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Sample Co.\TelroRex", "RemoteDrive", txtDrive.Text)
        End If

        ' This overwrites remote.ini each time. With the registry defaults it reads:
        My.Computer.FileSystem.WriteAllText(My.Application.Info.DirectoryPath & "\remote.ini", "[remote]" & vbNewLine & "remotedatabase=""" & txtDatabase.Text & """" & vbNewLine & "remotelocation=""" & txtServer.Text & """" & vbNewLine & "remotedrive=""" & txtDrive.Text & """", False)

    End Sub

    Private Sub btnLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaunch.Click
        ' The editor is started only if both remote.ini and database.exe are present in the
        ' application folder.
        Dim Exists As Boolean = My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\remote.ini")
        Dim Exists2 As Boolean = My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\database.exe")
        If Exists = True Then
            If Exists2 = True Then
                System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath & "\database.exe")
            Else
                MsgBox("Cannot locate Remote Database Editor!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TelroRex")
            End If
        Else
            MsgBox("Cannot locate Remote Database Editor settings, make sure you clicked 'Save Settings' first!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TelroRex")
        End If
    End Sub

    Private Sub txtServer_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServer.TextChanged
        If txtServer.Text.EndsWith("\") Then
            MsgBox("Warning! Do not end with \ or database editor will not work!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TelroRex")
        End If
        If txtServer.Text.Contains("/") Then
            MsgBox("Error. Use \ instead of / or database editor will not work!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TelroRex")
        End If
    End Sub
End Class
