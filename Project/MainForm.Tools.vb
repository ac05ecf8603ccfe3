Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub getipPush_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles getipPush.Click
        MsgBox("Your IP address is " & ZalvinorSIPUserAgentOCX.GetMyIP())
    End Sub

    ''' <summary>
    ''' Pings the host of the SIP proxy four times and logs each reply's time, or its failure.
    ''' </summary>
    Private Sub PingCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PingCmd.Click
        ' Only the text before the first colon is pinged, so a proxy of "host:5060" pings "host".
        ' Text with no colon is used whole.
        Dim host As String = EditAccountSIPProxy.Text.Split(":"c)(0)
        Dim reply As System.Net.NetworkInformation.PingReply
        Dim i As Integer

        AddToStatusLog("Pinging " & host & ":")
        For i = 1 To 4
            Try
                ' A new Ping is made for each of the four tries, and each waits at most 1000 ms. A
                ' timeout comes back as a reply status, not as an exception.
                reply = New System.Net.NetworkInformation.Ping().Send(host, 1000)
                If reply.Status = System.Net.NetworkInformation.IPStatus.Success Then
                    AddToStatusLog("Reply from " & reply.Address.ToString() & ": time=" & reply.RoundtripTime & "ms")
                Else
                    ' Any status other than Success, such as TimedOut, is logged by its enum name.
                    AddToStatusLog("Ping failed: " & reply.Status.ToString())
                End If
            Catch ex As Exception When TypeOf ex Is System.Net.NetworkInformation.PingException Or TypeOf ex Is System.Net.Sockets.SocketException
                ' The When filter catches only ping and socket exceptions, so any other kind
                ' leaves the handler. GetBaseException gives the innermost cause, because a
                ' PingException usually wraps the real error.
                AddToStatusLog("Ping failed: " & ex.GetBaseException().Message)
            End Try
        Next
    End Sub

    ' The tool buttons open Windows' own programs by name.
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Started by file name alone, so Windows finds the program on its search path.
        Process.Start("msinfo32.exe")
    End Sub

    Private Sub SpeedTestCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeedTestCmd.Click
        ' Giving explorer.exe a web address opens it in the default browser.
        Process.Start("explorer.exe", "https://www.speedtest.net/")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Process.Start("UserAccountControlSettings.exe")
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' control.exe with a .cpl name opens that Control Panel applet, here the firewall
        ' settings.
        Process.Start("control.exe", "firewall.cpl")
    End Sub

    Private Sub audioDevices_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles audioDevices.Click
        Process.Start("control.exe", "mmsys.cpl")
    End Sub

    Private Sub controlCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles controlCmd.Click
        Process.Start("control.exe")
    End Sub

    ''' <summary>
    ''' A Done tick is kept in the settings file at once.
    ''' </summary>
    Private Sub DoneTick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click, CheckBox2.Click, CheckBox3.Click, CheckBox4.Click, CheckBox5.Click, CheckBox6.Click
        ' Saves every settings control, not just the box clicked. The handler listens to Click
        ' rather than CheckedChanged, so setting Checked in code, as LoadIniData does, does not
        ' rewrite the file.
        SaveIniData()
    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click
        ' Shows Label21's text unchanged, the same count the settings file keeps.
        MsgBox("Test calls remaining: " & Label21.Text)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SaveIniData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Overwrites any unsaved edits with the file's values. If the file is missing, nothing
        ' changes.
        LoadIniData()
    End Sub

End Class
