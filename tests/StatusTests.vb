''' <summary>
''' Checks the periodic status check: the state the status script reports drives the label, the
''' status image, status.txt, which tray icon shows, the warning balloons and the automatic restart.
''' CheckNow clicks Refresh, which sets Update1 to 1000 ms, and waits until the interval changes
''' again, because the check resets it to numMinutes × 60000; that change marks that one check has
''' finished. Balloon tips are found among the open forms by type name, their titles read from a
''' private field, and then closed, so the next read sees only new balloons.
''' </summary>
Public Class StatusTests

    ''' <summary>Clicks Refresh and waits for the check it brings; the check sets the interval back.</summary>
    Private Shared Function CheckNow(ByVal form As TelroRex.frmMain) As Boolean
        form.btnRefresh.PerformClick()
        Assert.Equal(1000, form.Update1.Interval)
        ' False after 5 seconds without a check.
        Return PumpUntil(Function() form.Update1.Interval <> 1000, 5)
    End Function

    ''' <summary>Closes the open balloon tips and returns their titles.</summary>
    Private Shared Function TakeBalloons() As String()
        ' Balloon tips show up as open forms, so they are found by their type name.
        Dim balloons As Form() = Application.OpenForms.Cast(Of Form)().Where(Function(box) box.GetType().Name = "BalloonWindow").ToArray()
        Dim titles As String() = balloons.Select(Function(box) box.GetType().GetField("title", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box).ToString()).ToArray()
        For Each box As Form In balloons
            box.Close()
        Next
        Return titles
    End Function

    <Fact>
    Public Sub CheckShowsTheStateThatTheStatusServerReports()
        ClearOptions()
        Using form As TelroRex.frmMain = OpenMain()
            Dim designerImage As Image = form.picStatus.Image
            Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Online"))
            ' The default of one minute gives 60000 ms.
            Assert.Equal(60000, form.Update1.Interval)
            Assert.Equal("Connected", form.lblRemoteStatus.Text)
            Assert.Equal("http://hotel-status.example/statusimg.php", form.picServerStatus.ImageLocation)
            ' The check replaces the image the designer set.
            Assert.NotSame(designerImage, form.picStatus.Image)
            Assert.True(form.OnlineTray.Visible)
            Assert.False(form.OfflineTray.Visible)

            SetState("Offline")
            form.numMinutes.Value = 3
            Dim onlineImage As Image = form.picStatus.Image
            Assert.True(CheckNow(form))
            ' numMinutes was set before the check, which picks it up: 3 × 60000 = 180000 ms.
            Assert.Equal(180000, form.Update1.Interval)
            Assert.Equal("Offline", form.lblStatusChange.Text)
            ' The check also writes the last state to status.txt next to the program.
            Assert.Equal("Offline", File.ReadAllText(Path.Combine(ExeDir, "status.txt")))
            Assert.NotSame(onlineImage, form.picStatus.Image)
            Assert.False(form.OnlineTray.Visible)
            Assert.True(form.OfflineTray.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub CheckGoesOnWhenTheStatusServerOrTheServerCannotBeReached()
        ClearOptions()
        Using form As TelroRex.frmMain = OnlineAfterFirstCheck()
            ' Without the state file the status script has no answer, and the label keeps Online.
            File.Delete(Path.Combine(StubDir, "state"))
            Assert.True(CheckNow(form))
            Assert.Equal("Online", form.lblStatusChange.Text)
            SetState("Offline")
            Assert.True(CheckNow(form))
            Assert.Equal("Offline", form.lblStatusChange.Text)

            Dim hosts As String = File.ReadAllText("/etc/hosts")
            Try
                ' Removing the server name from the hosts file makes the server unreachable, so
                ' the remote status reads Not Connected; Finally puts the file back.
                File.WriteAllText("/etc/hosts", hosts.Replace(" HOTEL-SERVER", ""))
                Assert.True(CheckNow(form))
                Assert.Equal("Not Connected", form.lblRemoteStatus.Text)
            Finally
                File.WriteAllText("/etc/hosts", hosts)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TextOtherThanOnlineOrOfflineLeavesTheStateAsItWas()
        ClearOptions()
        Using form As TelroRex.frmMain = OnlineAfterFirstCheck()
            ' Only exact text counts: the trailing line feed makes it differ from "Offline", so
            ' the state stays Online.
            SetState("Offline" & vbLf)
            Assert.True(CheckNow(form))
            Assert.Equal("Online", form.lblStatusChange.Text)
            Assert.True(form.OnlineTray.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub WarnShowsABalloonOnEachChange()
        ClearOptions()
        ' Clears balloons left over from earlier tests.
        TakeBalloons()
        Using form As TelroRex.frmMain = OnlineAfterFirstCheck()
            ' Warn is on by default, so the first check's change to Online shows a balloon.
            Assert.Equal({"Online"}, TakeBalloons())
            SetState("Offline")
            Assert.True(CheckNow(form))
            Assert.Equal({"Offline"}, TakeBalloons())
            Assert.True(CheckNow(form))
            ' A second Offline is not a change, so no balloon shows.
            Assert.Empty(TakeBalloons())
            form.chkWarn.Checked = False
            SetState("Online")
            Assert.True(CheckNow(form))
            ' With Warn off, even a change shows none.
            Assert.Empty(TakeBalloons())
        End Using
    End Sub

    <Fact>
    Public Sub ChangeToOfflineRestartsOnceWithAutoRestart()
        ClearOptions()
        Using form As TelroRex.frmMain = OnlineAfterFirstCheck()
            form.chkAutoRestart.Checked = True
            Dim start As Integer = LogCount()
            SetState("Offline")
            Assert.True(CheckNow(form))
            Assert.Equal("Offline", form.lblStatusChange.Text)
            ' The change to Offline restarts the server once.
            Assert.True(PumpUntil(Function() LogSince(start).Contains("restart.bat: server Online")))

            SetState("Offline")
            Assert.True(CheckNow(form))
            ' The pause gives a second restart time to log; the repeated Offline is not a change,
            ' so the count stays at one.
            Threading.Thread.Sleep(500)
            Assert.Equal(1, LogSince(start).Count(Function(line) line.StartsWith("restart.bat")))
        End Using
    End Sub
End Class
