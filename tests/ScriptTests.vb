''' <summary>
''' Checks that each button runs its script, that the database path boxes keep their format rules,
''' and that saved paths travel from the text boxes through Save into the ini file and registry and
''' on to the editor Launch starts. AssertRuns clicks the chosen buttons in order, waits for enough
''' log lines, and compares them sorted, because the scripts run as separate processes and may log
''' in any order. Message boxes are answered through AnswerMessageBox, which returns the text of the
''' box the action opened, or Nothing if none opened.
''' </summary>
Public Class ScriptTests

    ''' <summary>Clicks the chosen buttons and waits until the stand-ins have logged the expected lines.</summary>
    Private Shared Sub AssertRuns(ByVal choose As Func(Of TelroRex.frmMain, Button()), ByVal expected As String())
        ClearOptions()
        Using form As TelroRex.frmMain = OpenMain()
            Dim start As Integer = LogCount()
            For Each button As Button In choose(form)
                ' PerformClick does nothing unless the button can be selected, which needs it
                ' visible, so the tab page holding it is selected first.
                form.tabMain.SelectedTab = button.Parent
                button.PerformClick()
            Next
            ' Waits for at least as many lines as expected; any extra lines then make the
            ' comparison below fail.
            Assert.True(PumpUntil(Function() LogSince(start).Length >= expected.Length))
            ' Both sides are sorted because the scripts can finish in any order.
            Assert.Equal(expected.OrderBy(Function(line) line), LogSince(start).OrderBy(Function(line) line))
        End Using
    End Sub

    <Fact>
    Public Sub MaintenanceButtonsRunTheirScripts()
        AssertRuns(Function(form) {form.btnShutdown, form.btnRestart, form.btnServerBackup, form.btnDatabaseBackup, form.btnWebBackup, form.btnBackup},
            {"shutdown.bat: server Offline", "restart.bat: server Online", "backup_server.bat: server backup asked for",
             "backup_database.bat: database backup asked for", "backup_web.bat: web site backup asked for", "backup.bat: all backups asked for"})
    End Sub

    <Fact>
    Public Sub ControlButtonsRunTheirScripts()
        AssertRuns(Function(form) {form.btnSettings, form.btnTextpad, form.btnOpenDatabase},
            {"config.bat: settings.ini editor asked for", "textpad.bat: text editor asked for", "database.bat: database tool asked for"})
    End Sub

    <Fact>
    Public Sub DatabasePathKeepsATrailingBackslashAndRefusesSlashes()
        ClearOptions()
        Using form As TelroRex.frmMain = OpenMain()
            form.txtDatabase.Text = "D:\hotel\database"
            ' Changing the text appends a missing trailing backslash; an empty box becomes a
            ' single "\".
            Assert.Equal("D:\hotel\database\", form.txtDatabase.Text)
            form.txtDatabase.Text = ""
            Assert.Equal("\", form.txtDatabase.Text)
            ' A forward slash in the database path opens an error box.
            Assert.Equal("Error. Use \ instead of / or database editor will not work!",
                         AnswerMessageBox(Sub() form.txtDatabase.Text = "D:/hotel/"))
            ' The server path has the opposite rule: a trailing backslash brings a warning, and a
            ' path without one opens no box, so Nothing comes back.
            Assert.Equal("Warning! Do not end with \ or database editor will not work!",
                         AnswerMessageBox(Sub() form.txtServer.Text = "D:\hotel\"))
            Assert.Null(AnswerMessageBox(Sub() form.txtServer.Text = "D:\hotel"))
        End Using
    End Sub

    <Fact>
    Public Sub SavedPathsReachTheEditorThatLaunchStarts()
        ClearOptions()
        Dim ini As String = Path.Combine(ExeDir, "remote.ini")
        Dim editor As String = Path.Combine(ExeDir, "database.exe")
        ' With no ini file, the first Launch can only report missing settings.
        File.Delete(ini)
        Using form As TelroRex.frmMain = OpenMain()
            form.tabMain.SelectedTab = form.TabPage4
            Assert.Equal("Cannot locate Remote Database Editor settings, make sure you clicked 'Save Settings' first!",
                         AnswerMessageBox(Sub() form.btnLaunch.PerformClick()))

            form.txtDatabase.Text = "Y:\hotel\database\"
            form.txtServer.Text = "Y:\hotel"
            form.txtDrive.Text = "Y:\"
            form.btnSaveRemote.PerformClick()
            ' The file holds a [remote] section with three quoted values joined by CRLF and no
            ' line break after the last one.
            Assert.Equal("[remote]" & vbCrLf & "remotedatabase=""Y:\hotel\database\""" & vbCrLf & "remotelocation=""Y:\hotel""" & vbCrLf & "remotedrive=""Y:\""", File.ReadAllText(ini))
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyPath)
                Assert.Equal({"Y:\hotel\database\", "Y:\hotel", "Y:\"}, {key.GetValue("RemoteDatabase"), key.GetValue("RemoteServer"), key.GetValue("RemoteDrive")})
            End Using

            ' Moving the editor away brings the second message; Finally moves it back so the later
            ' launch and other tests still find it.
            File.Move(editor, editor & ".away")
            Try
                Assert.Equal("Cannot locate Remote Database Editor!", AnswerMessageBox(Sub() form.btnLaunch.PerformClick()))
            Finally
                File.Move(editor & ".away", editor)
            End Try

            Dim start As Integer = LogCount()
            form.btnLaunch.PerformClick()
            Assert.True(PumpUntil(Function() LogSince(start).Length >= 3))
            ' The editor logs one line per key, with the quotes from the ini file removed.
            Assert.Equal({"database.exe: remotedatabase=Y:\hotel\database\", "database.exe: remotelocation=Y:\hotel", "database.exe: remotedrive=Y:\"}, LogSince(start))
        End Using
    End Sub
End Class
