Imports System.Reflection

''' <summary>
''' Drives the main window through its options tab and its tray icons, checking what is saved and
''' read back and how the window hides and returns. Each test first deletes the saved options from
''' the registry, so every window starts from defaults. Tray icon clicks are imitated by invoking
''' NotifyIcon's non-public On methods through reflection. Most tests begin from
''' RestoredAfterFirstCheck, which waits for the first check to report Online and then puts the
''' window in the Normal state that minimize and close act on. Log lines are counted before an
''' action and read from that count on, so earlier lines are ignored.
''' </summary>
Public Class OptionsTrayTests

    ''' <summary>Raises a tray icon's event the way a click on the icon does.</summary>
    Private Shared Sub RaiseOn(ByVal icon As NotifyIcon, ByVal method As String, ByVal args As EventArgs)
        ' GetMethod finds the protected handler by name, for example OnMouseDoubleClick; a wrong
        ' name yields Nothing, and the Invoke then throws, so the test fails rather than passing
        ' quietly.
        GetType(NotifyIcon).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(icon, {args})
    End Sub

    ''' <summary>Opens the main window, waits for the first check and restores the window.</summary>
    Private Shared Function RestoredAfterFirstCheck() As TelroRex.frmMain
        Dim form As TelroRex.frmMain = OnlineAfterFirstCheck()
        ' A fresh start with no saved options ends minimized (see the first test below), so the
        ' window is restored before anything is minimized or closed.
        Restore(form)
        Return form
    End Function

    Private Shared Sub Restore(ByVal form As TelroRex.frmMain)
        form.WindowState = FormWindowState.Normal
        ' Pumps messages until the state reads Normal, so the form's resize handling has run
        ' before the caller goes on.
        Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Normal))
    End Sub

    <Fact>
    Public Sub SavedOptionsAreReadBackOnTheNextStart()
        ClearOptions()
        Using form As TelroRex.frmMain = OpenMain()
            ' With no saved options the window first settles minimized.
            Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Minimized))
            ' Controls on a tab page that isn't selected report Visible as False, so the options
            ' tab is shown before its controls are used.
            form.tabMain.SelectedTab = form.TabPage6
            form.chkAutoRestart.Checked = True
            form.chkWarn.Checked = False
            form.numMinutes.Value = 7
            form.chkStartTray.Checked = False
            form.chkBalloonClick.Checked = True
            form.chkMinToTray.Checked = True
            form.btnSave.PerformClick()
        End Using
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyPath)
            ' ShowTray and CloseTray are never touched here, so "True" and "False" are their
            ' defaults; each value is compared as text.
            Assert.Equal({"True", "False", "7", "True", "False", "True", "True", "False"},
                         {"AutoRestart", "Warn", "CheckMin", "ShowTray", "StartTray", "BalloonClick", "MinTray", "CloseTray"}.Select(Function(name) key.GetValue(name).ToString()))
        End Using
        Using form As TelroRex.frmMain = OpenMain()
            ' StartTray was saved as False, so this start stays Normal instead of minimizing.
            Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Normal))
            Assert.Equal({True, False, True, False, True, True, False},
                         {form.chkAutoRestart.Checked, form.chkWarn.Checked, form.chkTray.Checked, form.chkStartTray.Checked, form.chkBalloonClick.Checked, form.chkMinToTray.Checked, form.chkCloseTray.Checked})
            Assert.Equal(7D, form.numMinutes.Value)
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Online"))
            ' The first check sets the timer from numMinutes: 7 × 60000 = 420000 ms, which is why
            ' the interval is read only after that check.
            Assert.Equal(7 * 60000, form.Update1.Interval)
        End Using
    End Sub

    <Fact>
    Public Sub UncheckingShowTrayClearsAndHidesTheTrayOptions()
        ClearOptions()
        Using form As TelroRex.frmMain = OpenMain()
            form.tabMain.SelectedTab = form.TabPage6
            Dim trayOptions As CheckBox() = {form.chkStartTray, form.chkBalloonClick, form.chkMinToTray, form.chkCloseTray}
            For Each box As CheckBox In trayOptions
                box.Checked = True
            Next
            form.chkTray.Checked = False
            ' Unchecking Show Tray both clears and hides each of the four tray options.
            Assert.All(trayOptions, Sub(box) Assert.False(box.Checked Or box.Visible))
            form.chkTray.Checked = True
            ' Checking it again shows them but leaves them unchecked, so earlier choices are not
            ' restored.
            Assert.All(trayOptions, Sub(box) Assert.True(box.Visible And Not box.Checked))
        End Using
    End Sub

    <Fact>
    Public Sub MinimizeHidesTheWindowToTheTray()
        ClearOptions()
        Using form As TelroRex.frmMain = RestoredAfterFirstCheck()
            form.chkMinToTray.Checked = True
            form.WindowState = FormWindowState.Minimized
            Assert.True(PumpUntil(Function() Not form.Visible))
            ' The first check reported Online, so only the Online icon is shown.
            Assert.True(form.OnlineTray.Visible)
            Assert.False(form.OfflineTray.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CloseGoesToTheTrayAndTheIconsRestore()
        ClearOptions()
        Using form As TelroRex.frmMain = RestoredAfterFirstCheck()
            form.chkCloseTray.Checked = True
            form.Close()
            ' With chkCloseTray, the close is cancelled, the form is not disposed, and the window
            ' is minimized instead.
            Assert.False(form.IsDisposed)
            Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Minimized))

            Restore(form)
            ' The icon is hidden by hand so that the next assertions prove btnClose shows it
            ' again.
            form.OnlineTray.Visible = False
            form.btnClose.PerformClick()
            Assert.True(PumpUntil(Function() Not form.Visible))
            Assert.True(form.OnlineTray.Visible)
            form.RestoreToolStripMenuItem.PerformClick()
            Assert.True(PumpUntil(Function() form.Visible))
            ' Restoring from the tray menu hides both icons.
            Assert.False(form.OnlineTray.Visible Or form.OfflineTray.Visible)

            form.btnClose.PerformClick()
            Assert.True(PumpUntil(Function() Not form.Visible))
            ' Two clicks with the left button make the arguments a double click.
            RaiseOn(form.OnlineTray, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
            Assert.True(PumpUntil(Function() form.Visible))
        End Using
    End Sub

    <Fact>
    Public Sub TrayMenuChecksNowAndRestartsTheServer()
        ClearOptions()
        Using form As TelroRex.frmMain = RestoredAfterFirstCheck()
            Dim start As Integer = LogCount()
            SetState("Offline")
            form.UpdateToolStripMenuItem.PerformClick()
            ' The menu item drops the timer to 1000 ms so a check follows within about a second;
            ' that check sets it back to the default of one minute, 60000 ms.
            Assert.Equal(1000, form.Update1.Interval)
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Offline", 5))
            Assert.Equal(60000, form.Update1.Interval)

            form.RestartServerToolStripMenuItem.PerformClick()
            ' Contains on the array matches a whole log line.
            Assert.True(PumpUntil(Function() LogSince(start).Contains("restart.bat: server Online")))
        End Using
    End Sub

    <Fact>
    Public Sub OfflineBalloonClickRestoresAndRestartsOnlyWithItsOption()
        ClearOptions()
        Using form As TelroRex.frmMain = RestoredAfterFirstCheck()
            Dim start As Integer = LogCount()
            form.Hide()
            RaiseOn(form.OfflineTray, "OnBalloonTipClicked", EventArgs.Empty)
            Assert.True(PumpUntil(Function() form.Visible))
            Assert.True(PumpUntil(Function() form.WindowState = FormWindowState.Normal))
            ' The pause gives a restart time to log, so the empty log shows that none ran without
            ' chkBalloonClick.
            Threading.Thread.Sleep(500)
            Assert.Empty(LogSince(start))

            form.chkBalloonClick.Checked = True
            RaiseOn(form.OfflineTray, "OnBalloonTipClicked", EventArgs.Empty)
            ' With the option on, the same balloon click also restarts the server.
            Assert.True(PumpUntil(Function() LogSince(start).Contains("restart.bat: server Online")))
        End Using
    End Sub
End Class
