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

    <Fact>
    Public Sub GetYourIpShowsTheEnginesAddress()
        Using app As New App()
            app.Click("getipPush")
            Assert.Equal({"Your IP address is " & app.Engine.GetMyIP()}, app.Messages)
            Assert.NotEqual("", app.Engine.GetMyIP())
        End Using
    End Sub

    <Fact>
    Public Sub ALauncherStartsItsProgramByName()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "launchers-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim asked As String = IO.Path.Combine(folder, "asked")
        IO.File.WriteAllText(IO.Path.Combine(folder, "control.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" >> " & asked & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & IO.Path.Combine(folder, "control.exe")).WaitForExit()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & path)
        Try
            Using app As New App()
                app.Click("audioDevices")
                Assert.True(App.PumpUntil(Function() IO.File.Exists(asked) AndAlso IO.File.ReadAllText(asked).Contains("mmsys.cpl")))
                app.Click("Button4")
                Assert.True(App.PumpUntil(Function() IO.File.ReadAllText(asked).Contains("firewall.cpl")))
            End Using
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

    <Fact>
    Public Sub ADoneTickComesBackAfterARestart()
        Dim saved As String
        Using app As New App()
            app.Click("CheckBox3")
            saved = IO.File.ReadAllText(App.SettingsFile)
        End Using
        Using app As New App(saved)
            Assert.True(app.Find(Of CheckBox)("CheckBox3").Checked)
            Assert.False(app.Find(Of CheckBox)("CheckBox2").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Label22TellsTheTestCallsLeftAndKeepsThem()
        Using app As New App(IO.File.ReadAllText(App.SettingsFile).Replace("Label21=20", "Label21=4"))
            app.Click("Label22")
            Assert.Equal({"Test calls remaining: 4"}, app.Messages)
            Assert.Equal("4", app.Find(Of Label)("Label21").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadIniBringsBackWhatSaveIniSaved()
        Using app As New App()
            app.Find(Of TextBox)("EditAccountDisplayName").Text = "5550100177"
            app.Click("Button1")
            app.Find(Of TextBox)("EditAccountDisplayName").Text = "changed"
            app.Click("Button2")
            Assert.Equal("5550100177", app.Find(Of TextBox)("EditAccountDisplayName").Text)
        End Using
    End Sub
End Class
