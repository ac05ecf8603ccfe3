Imports System.Text

''' <summary>The Main tab's calls and the softphone panel's call handlers, end to end.</summary>
Public Class CallTests

    <Fact>
    Public Sub ACleanedNumberIsDialledAndTheAnsweredCallCountsDown()
        ' Both the fake peer and the app are disposed when the Using block ends, even if an
        ' assertion fails.
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            ' The request URI and the phone field both end up as "5550100123", so the plus sign,
            ' the leading 1, spaces, brackets and dashes are all gone before dialling.
            Dim invite As SipMessage = app.Dial(peer, "+1 (555) 010-0123")
            Assert.StartsWith("INVITE sip:5550100123@", invite.Text)
            Assert.Equal("5550100123", app.Find(Of TextBox)("EditPhoneNo").Text)
            ' The countdown starts at 30 and drops by one each tick, so "29" within 2.5 s shows
            ' the first tick happened after the call was answered.
            Assert.True(App.PumpUntil(Function() app.Find(Of Label)("Label20").Text = "29", 2500))
            Assert.True(app.Find(Of Label)("Label20").Visible)
            Assert.Equal("19", app.Find(Of Label)("Label21").Text)
            Assert.Contains("Label21=19", IO.File.ReadAllLines(App.SettingsFile))
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyNumberIsNotDialled()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            ' This text has no digits, so cleaning leaves an empty number. The call is refused
            ' with one message, and no INVITE arrives within 300 ms.
            app.Find(Of TextBox)("EditPhoneNo").Text = "()-"
            app.Click("BtnDial")
            Assert.Equal({"Please enter a phone number."}, app.Messages)
            Assert.Null(peer.Expect("INVITE", 300))
        End Using
    End Sub

    <Fact>
    Public Sub WithNoTestCallsLeftTheTestAppIsCompleted()
        ' The App is started with settings text whose test-call count is changed from 20 to 0.
        Using peer As New Peer(), app As New App(IO.File.ReadAllText(App.SettingsFile).Replace("Label21=20", "Label21=0"))
            app.GoOnline(peer)
            app.Find(Of TextBox)("EditPhoneNo").Text = "5550100123"
            app.Click("BtnDial")
            Assert.Equal({"Test App is completed."}, app.Messages)
            ' Running out of test calls hides the Online button. The count in the file stays 0.
            Assert.False(app.Find(Of Button)("BtnOnline").Visible)
            Assert.Null(peer.Expect("INVITE", 300))
            Assert.Contains("Label21=0", IO.File.ReadAllLines(App.SettingsFile))
        End Using
    End Sub

    <Fact>
    Public Sub HangUpSendsBye()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            Dim invite As SipMessage = app.Dial(peer)
            app.Click("BtnHangUp")
            Dim bye As SipMessage = peer.Expect("BYE")
            ' The BYE goes to the callee's address at the peer's port and keeps the INVITE's
            ' Call-ID, so it ends that dialog.
            Assert.StartsWith("BYE sip:callee@127.0.0.1:" & peer.Port & " SIP/2.0", bye.Text)
            Assert.Equal(invite("Call-ID"), bye("Call-ID"))
            Assert.False(app.Field(Of Windows.Forms.Timer)("startupTimer").Enabled)
            Assert.False(app.Engine.IsLineBusy(0))
        End Using
    End Sub

    <Fact>
    Public Sub HangUpWhileRingingCancelsTheInvite()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Find(Of TextBox)("EditPhoneNo").Text = "5550100123"
            app.Click("BtnDial")
            Dim invite As SipMessage = peer.Expect("INVITE")
            ' A 180 means the call is still unanswered, so hanging up must send CANCEL rather than
            ' BYE.
            peer.Reply(invite, "180 Ringing")
            App.Pump(100)
            app.Click("BtnHangUp")
            Dim cancel As SipMessage = peer.Expect("CANCEL")
            ' A CANCEL has to repeat the INVITE's Via and From, and its CSeq keeps the INVITE's
            ' number 1 with the method CANCEL.
            Assert.Equal(invite("Via"), cancel("Via"))
            Assert.Equal(invite("From"), cancel("From"))
            Assert.Equal("1 CANCEL", cancel("CSeq"))
            peer.Reply(cancel, "200 OK")
            ' The 487 that ends the cancelled INVITE must be ACKed, and it must not appear in the
            ' log as an ordinary response.
            peer.Reply(invite, "487 Request Terminated")
            Assert.NotNull(peer.Expect("ACK"))
            App.Pump(200)
            Assert.DoesNotContain("Line- 1: Response: Request Terminated", app.Log)
            Assert.False(app.Engine.IsLineBusy(0))
        End Using
    End Sub

    <Fact>
    Public Sub TheFarEndHangingUpIsLoggedAndStopsTheCountdown()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            Dim invite As SipMessage = app.Dial(peer)
            ' The far end's BYE swaps From and To compared with the INVITE, adds the peer's tag,
            ' and is sent back to the address the peer last heard from.
            peer.Send("BYE sip:5550100123@127.0.0.1 SIP/2.0" & vbCrLf & "Via: SIP/2.0/UDP 127.0.0.1:" & peer.Port & ";branch=z9hG4bKbye" & vbCrLf &
                      "From: " & invite("To") & ";tag=peer" & vbCrLf & "To: " & invite("From") & vbCrLf & "Call-ID: " & invite("Call-ID") & vbCrLf &
                      "CSeq: 2 BYE" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf, peer.LastFrom)
            Assert.StartsWith("SIP/2.0 200", peer.Expect("SIP/2.0").Text)
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Line- 1: Hung up.")))
            Assert.False(app.Field(Of Windows.Forms.Timer)("startupTimer").Enabled)
            ' Once the far end hangs up, the countdown label is reset to 30 for the next call.
            Assert.Equal("30", app.Find(Of Label)("Label20").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheCountdownsEndHangsUp()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Dial(peer)
            ' No BYE in the first 28 s, then a BYE within the next 8 s, so the call ends at
            ' roughly the 30-second mark.
            Assert.Null(peer.Expect("BYE", 28000))
            Assert.NotNull(peer.Expect("BYE", 8000))
            Assert.Equal("30", app.Find(Of Label)("Label20").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnIncomingCallIsListedAndAccepted()
        Using peer As New Peer(), app As New App()
            ' GoOnlineRegistered gives the port the engine registered. Invite returns the engine's
            ' endpoint, which later tests use to send requests back to it.
            Dim engine As Net.IPEndPoint = peer.Invite(app.GoOnlineRegistered(peer))
            Assert.StartsWith("SIP/2.0 180 Ringing", peer.Expect("SIP/2.0").Text)
            Dim callers As ListBox = app.Find(Of ListBox)("ListIncomingCall")
            Assert.True(App.PumpUntil(Function() callers.Items.Count = 1))
            ' The listed caller is "CLI: " followed by the display name from the INVITE's From
            ' header.
            Assert.Equal("CLI: Alice", callers.Items(0))
            app.Click("BtnAccept")
            Dim ok As SipMessage = peer.Expect("SIP/2.0")
            Assert.StartsWith("SIP/2.0 200 OK", ok.Text)
            Assert.Contains("m=audio ", ok.Body)
            Assert.Equal(0, callers.Items.Count)
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Line- 1: Success to connect.")))
            Assert.True(app.Engine.IsLineBusy(0))
        End Using
    End Sub

    <Fact>
    Public Sub AnIncomingCallIsRejectedOrCancelled()
        Using peer As New Peer(), app As New App()
            Dim port As Integer = app.GoOnlineRegistered(peer)
            Dim callers As ListBox = app.Find(Of ListBox)("ListIncomingCall")
            ' Two calls with different Call-IDs ring together. Reject acts on the first one
            ' listed, so the 486 carries call-1@peer.
            Dim engine As Net.IPEndPoint = peer.Invite(port, "call-1@peer")
            peer.Invite(port, "call-2@peer")
            Assert.True(App.PumpUntil(Function() callers.Items.Count = 2))
            app.Click("BtnReject")
            Dim busy As SipMessage = peer.Expect("SIP/2.0 486")
            Assert.Equal("call-1@peer", busy("Call-ID"))
            Assert.Equal(1, callers.Items.Count)

            ' The Via branch is built from the Call-ID's hash, because a CANCEL must carry the
            ' branch of the INVITE it cancels.
            peer.Send("CANCEL sip:5550100123@127.0.0.1 SIP/2.0" & vbCrLf & "Via: SIP/2.0/UDP 127.0.0.1:" & peer.Port & ";branch=z9hG4bK" & "call-2@peer".GetHashCode() & vbCrLf &
                      "From: ""Alice"" <sip:alice@127.0.0.1>;tag=alice" & vbCrLf & "To: <sip:5550100123@127.0.0.1>" & vbCrLf &
                      "Call-ID: call-2@peer" & vbCrLf & "CSeq: 1 CANCEL" & vbCrLf & "Content-Length: 0" & vbCrLf & vbCrLf, engine)
            ' The cancelled INVITE is answered 487, and the remaining caller drops off the list.
            Assert.NotNull(peer.Expect("SIP/2.0 487"))
            Assert.True(App.PumpUntil(Function() callers.Items.Count = 0))
        End Using
    End Sub

    <Fact>
    Public Sub KeypadDigitsGoOutAsInfoAndABlindTransferIsAccepted()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            Dim invite As SipMessage = app.Dial(peer)
            app.Click("BtnDialPadStar")
            Dim info As SipMessage = peer.Expect("INFO")
            ' Keypad digits travel as SIP INFO with a dtmf-relay body, here "Signal=*", inside the
            ' call's own dialog.
            Assert.Equal("application/dtmf-relay", info("Content-Type"))
            Assert.StartsWith("Signal=*", info.Body)
            Assert.Equal(invite("Call-ID"), info("Call-ID"))
            peer.Reply(info, "200 OK")

            app.Find(Of TextBox)("EditTransferPhoneNo").Text = "5550100199"
            app.Click("BtnTransferCall")
            Dim refer As SipMessage = peer.Expect("REFER")
            ' The transfer number is placed in a SIP URI in angle brackets, and the peer's 202 is
            ' logged as an accepted transfer.
            Assert.Equal("<sip:5550100199@pbx.sip-provider.example>", refer("Refer-To"))
            peer.Reply(refer, "202 Accepted")
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Line- 1: Transfer accepted.")))
        End Using
    End Sub

    ''' <summary>A 16-bit mono PCM wave of the given seconds at 8 kHz, a sine wave.</summary>
    Public Shared Function WaveFile(seconds As Integer) As String
        Dim path As String = IO.Path.GetTempFileName()
        Dim samples As Integer = 8000 * seconds
        Using w As New IO.BinaryWriter(IO.File.Create(path))
            ' The RIFF size is 36 plus the data bytes. For 6 seconds that is 48000 samples, 96000
            ' bytes, so the field holds 96036.
            w.Write(Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + samples * 2) : w.Write(Encoding.ASCII.GetBytes("WAVEfmt "))
            ' This is the fmt chunk: size 16, format 1 (PCM), one channel, 8000 Hz, 16000 bytes a
            ' second (8000 × 2), block align 2 and 16 bits per sample.
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(8000) : w.Write(16000) : w.Write(CShort(2)) : w.Write(CShort(16))
            w.Write(Encoding.ASCII.GetBytes("data")) : w.Write(samples * 2)
            For i As Integer = 0 To samples - 1
                ' The amplitude is 10000 out of 32767. The phase steps 0.1 radian per sample, so
                ' one period is about 62.8 samples, roughly 127 Hz at 8 kHz.
                w.Write(CShort(Math.Round(10000 * Math.Sin(i / 10.0))))
            Next
        End Using
        Return path
    End Function

    <Fact>
    Public Sub AWavePlayedIntoTheCallMovesAndEnds()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Dial(peer)
            app.Find(Of TextBox)("EditPlayFileName").Text = WaveFile(6)
            app.Click("BtnSetPlayFile")
            app.Click("BtnStartPlay")
            app.Click("BtnPlayForward")
            app.Click("BtnPlayForward")
            ' Two forward steps from 0 reach 4 and one rewind returns to 2, so each step moves 2
            ' seconds.
            Assert.Equal(4, app.Engine.PlayWavePosition(0))
            app.Click("BtnPlayRewind")
            Assert.Equal(2, app.Engine.PlayWavePosition(0))
            Assert.True(App.PumpUntil(Function() app.Field(Of ProgressBar)("MicProgBar").Value > 0, 1000))
            Assert.Empty(app.Messages)
            ' Playing from second 2 of a 6-second file leaves about 4 s. The done event must not
            ' come within the first 3 s but must come within the next 3 s.
            Assert.False(App.PumpUntil(Function() app.Log.Contains("Line- 1: Play wave done."), 3000))
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Line- 1: Play wave done."), 3000))
        End Using
    End Sub

    <Fact>
    Public Sub ACodecClearedWhileOnlineIsLeftOutOfTheNextOffer()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Find(Of CheckBox)("CheckG711U").Checked = False
            app.Find(Of CheckBox)("CheckG729").Checked = True
            Dim invite As SipMessage = app.Dial(peer)
            ' With PCMU off and G.729 on, the offer lists RTP payloads 8 (PCMA) and 18 (G.729) in
            ' that order, and 0 is absent.
            Assert.Matches("m=audio \d+ RTP/AVP 8 18\r\n", invite.Body)
        End Using
    End Sub

    <Fact>
    Public Sub DoNotDisturbAnswersBusyAndListsNothing()
        Using peer As New Peer(), app As New App()
            Dim port As Integer = app.GoOnlineRegistered(peer)
            app.Find(Of CheckBox)("CheckDisturb").Checked = True
            peer.Invite(port)
            ' With Do Not Disturb on, the INVITE is answered 486 Busy Here and the caller list
            ' stays empty.
            Assert.NotNull(peer.Expect("SIP/2.0 486"))
            App.Pump(200)
            Assert.Equal(0, app.Find(Of ListBox)("ListIncomingCall").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheVolumeSliderAndMicBoostReachTheEngine()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            Dim slider As TrackBar = app.Find(Of TrackBar)("SliderSpkVol")
            slider.Value = 4
            ' Setting Value in code raises no Scroll event, so OnScroll is invoked by reflection
            ' to act like a user drag. Slider position 4 reaches the engine as volume 100.
            slider.GetType().GetMethod("OnScroll", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(slider, New Object() {EventArgs.Empty})
            Assert.Equal(100, app.Engine.GetSpkVolume())
            app.Find(Of CheckBox)("CheckMicBoost").Checked = True
            Assert.True(app.Engine.IsMicBoostEnable())
            app.Dial(peer)
            ' Dialling a call leaves both the slider and the mic boost setting as they were.
            Assert.Equal(4, slider.Value)
            Assert.True(app.Find(Of CheckBox)("CheckMicBoost").Checked)
        End Using
    End Sub
End Class
