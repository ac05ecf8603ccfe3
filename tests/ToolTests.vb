''' <summary>The tools panel on the right: the eight buttons, the Done ticks and Label22.</summary>
Public Class ToolTests

    <Fact>
    Public Sub PingTestLogsTheProxysReplies()
        Using app As New App()
            app.Find(Of TextBox)("EditAccountSIPProxy").Text = "127.0.0.1:5060"
            app.Click("PingCmd")
            Assert.Equal("Pinging 127.0.0.1:", app.Log(0))
            Assert.Equal(5, app.Log.Count)
            Assert.All(app.Log.Skip(1), Sub(line) Assert.Matches("^Reply from 127\.0\.0\.1: time=\d+ms$", line))
        End Using
    End Sub

    <Fact>
    Public Sub PingTestLogsAFailure()
        Using app As New App()
            app.Find(Of TextBox)("EditAccountSIPProxy").Text = "no-such-host.invalid"
            app.Click("PingCmd")
            Assert.Equal(5, app.Log.Count)
            Assert.All(app.Log.Skip(1), Sub(line) Assert.StartsWith("Ping failed: ", line))
        End Using
    End Sub

    ''' <summary>
    ''' Compares against the engine's own GetMyIP, so the test does not depend on the machine's real
    ''' address; the second assertion stops an empty address from passing.
    ''' </summary>
    <Fact>
    Public Sub GetYourIpShowsTheEnginesAddress()
        Using app As New App()
            app.Click("getipPush")
            Assert.Equal({"Your IP address is " & app.Engine.GetMyIP()}, app.Messages)
            Assert.NotEqual("", app.Engine.GetMyIP())
        End Using
    End Sub

    ''' <summary>
    ''' dup and dup2 from the C library copy file descriptors, so descriptor 2 (stderr), which child
    ''' processes inherit, can be pointed at a file and later restored.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function

    <System.Runtime.InteropServices.DllImport("libc")>
    Private Shared Function dup2(fd As Integer, target As Integer) As Integer
    End Function

    ''' <summary>
    ''' The six buttons start the project's own stand-ins in stubs/bin, put on PATH as the start
    ''' command does; what the stand-ins write to the inherited stderr goes to a file meanwhile.
    ''' </summary>
    <Fact>
    Public Sub TheToolButtonsStartTheirProgramsByName()
        Dim standIns As String = IO.Path.GetFullPath(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(ToolTests).Assembly.Location), "..", "..", "..", "..", "stubs", "bin"))
        Dim said As String = IO.Path.GetTempFileName()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' Keeps a copy of the original stderr descriptor so the Finally block can put it back.
        Dim stderr As Integer = dup(2)
        Using file As New IO.FileStream(said, IO.FileMode.Append)
            ' dup2 makes descriptor 2 a separate copy of the file's handle, so closing the
            ' FileStream at End Using leaves stderr open. Append mode makes every program's writes
            ' land at the end.
            dup2(CInt(file.SafeFileHandle.DangerousGetHandle()), 2)
        End Using
        ' Prepending puts the stubs directory ahead of the inherited PATH; ":" is the Unix
        ' separator.
        Environment.SetEnvironmentVariable("PATH", standIns & ":" & path)
        Try
            Using app As New App()
                ' These six buttons match, in order, the six expected lines below.
                For Each button As String In {"Button5", "SpeedTestCmd", "Button3", "Button4", "audioDevices", "controlCmd"}
                    app.Click(button)
                Next
                Dim expected As String() = {"msinfo32.exe: asked to open System Information", "explorer.exe: asked to open https://www.speedtest.net/",
                    "UserAccountControlSettings.exe: asked to open the User Account Control settings", "control.exe: asked to open firewall.cpl",
                    "control.exe: asked to open mmsys.cpl", "control.exe: asked to open the Control Panel"}
                ' The set difference is empty once every expected line is in the file, in any
                ' order and despite extra lines. The file's contents become the failure message.
                Assert.True(App.PumpUntil(Function() Not expected.Except(IO.File.ReadAllLines(said)).Any()), IO.File.ReadAllText(said))
                ' Launching the programs must not hide or close the form.
                Assert.True(app.Form.Visible)
            End Using
        Finally
            ' Restores PATH and stderr even when an assertion throws, so later tests in the same
            ' process see the usual values.
            Environment.SetEnvironmentVariable("PATH", path)
            dup2(stderr, 2)
        End Try
    End Sub

    <Fact>
    Public Sub ADoneTickComesBackAfterARestart()
        ' The settings text is read while the first instance is still open, then passed to a new
        ' App to act as a restart.
        Dim saved As String
        Using app As New App()
            app.Click("CheckBox3")
            saved = IO.File.ReadAllText(App.SettingsFile)
        End Using
        Using app As New App(saved)
            Assert.True(app.Find(Of CheckBox)("CheckBox3").Checked)
            ' Only the clicked tick comes back.
            Assert.False(app.Find(Of CheckBox)("CheckBox2").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Label22TellsTheTestCallsLeftAndKeepsThem()
        ' Changes the stored Label21 value from 20 to 4 before startup. If the file lacks
        ' "Label21=20", Replace changes nothing and the test fails.
        Using app As New App(IO.File.ReadAllText(App.SettingsFile).Replace("Label21=20", "Label21=4"))
            app.Click("Label22")
            Assert.Equal({"Test calls remaining: 4"}, app.Messages)
            ' The click only reports the count; it does not use up a call.
            Assert.Equal("4", app.Find(Of Label)("Label21").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadIniBringsBackWhatSaveIniSaved()
        Using app As New App()
            app.Find(Of TextBox)("EditAccountDisplayName").Text = "5550100177"
            app.Click("Button1")
            ' The text changes between the two clicks, so passing shows that Button2 restored the
            ' value saved by Button1.
            app.Find(Of TextBox)("EditAccountDisplayName").Text = "changed"
            app.Click("Button2")
            Assert.Equal("5550100177", app.Find(Of TextBox)("EditAccountDisplayName").Text)
        End Using
    End Sub
End Class
