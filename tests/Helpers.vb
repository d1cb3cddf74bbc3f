Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the stand-ins' state and log, the registry key, a main window opened as the
''' program opens it, a message pump, and a way to answer a message box.
''' </summary>
Friend Module Helpers

    Friend Const KeyPath As String = "Software\Sample Co.\TelroRex"

    Friend ReadOnly StubDir As String = Environment.GetEnvironmentVariable("TELROREX_STUBS")
    Friend ReadOnly ExeDir As String = Path.GetDirectoryName(GetType(TelroRex.frmMain).Assembly.Location)

    Friend Sub SetState(ByVal text As String)
        File.WriteAllText(Path.Combine(StubDir, "state"), text)
    End Sub

    ''' <summary>The stand-ins' log lines from the given count on.</summary>
    Friend Function LogSince(ByVal start As Integer) As String()
        Dim file As String = Path.Combine(StubDir, "log")
        If Not IO.File.Exists(file) Then Return New String() {}
        Return IO.File.ReadAllLines(file).Skip(start).ToArray()
    End Function

    Friend Function LogCount() As Integer
        Return LogSince(0).Length
    End Function

    Friend Sub ClearOptions()
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
    End Sub

    ''' <summary>Opens the main window with the options saved, if any, and the stand-in Online.</summary>
    Friend Function OpenMain() As TelroRex.frmMain
        SetState("Online")
        Dim form As New TelroRex.frmMain()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Opens the main window and waits for its first check to show Online.</summary>
    Friend Function OnlineAfterFirstCheck() As TelroRex.frmMain
        Dim form As TelroRex.frmMain = OpenMain()
        Assert.True(PumpUntil(Function() form.lblStatusChange.Text = "Online"))
        Return form
    End Function

    ''' <summary>Pumps messages until the condition holds; False after the timeout.</summary>
    Friend Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        Loop While DateTime.Now < deadline
        Return False
    End Function

    ''' <summary>Runs the action and closes the message box it opens; returns that box's text.</summary>
    Friend Function AnswerMessageBox(ByVal action As Action) As String
        Dim text As String = Nothing
        Dim watcher As New Timer() With {.Interval = 50}
        AddHandler watcher.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If box.GetType().Name = "MessageBoxForm" Then
                        text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
                        box.Close()
                    End If
                Next
            End Sub
        watcher.Start()
        action()
        watcher.Dispose()
        Return text
    End Function
End Module
