''' <summary>The hidden softphone panel's handlers, through the program.</summary>
Public Class SoftphoneTests

    ''' <summary>
    ''' Adding a contact must send a presence SUBSCRIBE to the contact at the account's domain. A
    ''' chat message must go out as a text/plain MESSAGE whose body is exactly the typed text, and
    ''' be listed as "To bob: ...".
    ''' </summary>
    <Fact>
    Public Sub ChatContactsAndAMessage()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Find(Of TextBox)("EditChatContact").Text = "bob"
            app.Click("BtnAddChatContact")
            Dim subscribe As SipMessage = peer.Expect("SUBSCRIBE sip:bob@pbx.sip-provider.example")
            Assert.Equal("presence", subscribe("Event"))
            Assert.Equal({"bob"}, app.Find(Of ListBox)("ListChatContact").Items.Cast(Of String)())

            app.Find(Of TextBox)("EditSendChatUserName").Text = "bob"
            app.Find(Of TextBox)("EditSendChatMsg").Text = "hello bob"
            app.Click("BtnSendChatMsg")
            Dim message As SipMessage = peer.Expect("MESSAGE sip:bob@pbx.sip-provider.example")
            Assert.Equal("text/plain", message("Content-Type"))
            Assert.Equal("hello bob", message.Body)
            Assert.Equal({"To bob: hello bob"}, app.Find(Of ListBox)("ListChatMsg").Items.Cast(Of String)())
            Assert.Empty(app.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub RemovingAContactTheEngineDoesNotHoldIsRefused()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Find(Of TextBox)("EditChatContact").Text = "bob"
            app.Click("BtnAddChatContact")
            ' Two clicks: the first goes offline, the second comes online again. After that the
            ' engine no longer finds the contact, yet the list still holds it.
            app.Click("BtnOnline")
            app.Click("BtnOnline")
            Dim contacts As ListBox = app.Find(Of ListBox)("ListChatContact")
            contacts.SelectedIndex = 0
            app.Click("BtnRemoveChatContact")
            ' The refusal shows as a message box and the entry stays in the list.
            Assert.Equal({"Unable to find contact or contact is not added."}, app.Messages)
            Assert.Equal(1, contacts.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub JoinBothLinesRefersLineAToLineB()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            Dim first As SipMessage = app.Dial(peer)
            Dim second As SipMessage = app.Dial(peer, "5550100155")
            Assert.Equal("Line-2 : HOLD", app.Find(Of ListBox)("ListLines").Items(1))
            app.Click("BtnConsultTransfer")
            Dim refer As SipMessage = peer.Expect("REFER")
            ' The REFER is sent in the first call's dialog, so it carries that call's Call-ID.
            Assert.Equal(first("Call-ID"), refer("Call-ID"))
            ' Refer-To is the second call's Contact with an escaped Replaces. It holds that call's
            ' Call-ID, the peer's to-tag "peer" and the program's from-tag. The from-tag is the
            ' text after "tag=" in the INVITE's From header.
            Assert.Equal("<sip:callee@127.0.0.1:" & peer.Port & "?Replaces=" & Uri.EscapeDataString(second("Call-ID") & ";to-tag=peer;from-tag=" & second("From").Split({"tag="}, StringSplitOptions.None)(1)) & ">", refer("Refer-To"))
        End Using
    End Sub

    <Fact>
    Public Sub AForwardedCallIsRedirected()
        Using peer As New Peer(), app As New App()
            Dim port As Integer = app.GoOnlineRegistered(peer)
            app.Find(Of TextBox)("EditForwardCallPhoneNo").Text = "5550100188"
            app.Find(Of CheckBox)("CheckForwardCall").Checked = True
            ' The engine's SIP port comes from the registration, so the INVITE reaches it
            ' directly.
            peer.Invite(port)
            Dim moved As SipMessage = peer.Expect("SIP/2.0 302")
            ' The 302 must redirect to the forward number at the account's domain.
            Assert.Equal("<sip:5550100188@pbx.sip-provider.example>", moved("Contact"))
            App.Pump(200)
            ' A forwarded call must never appear in the incoming-call list, checked after a 200 ms
            ' pump.
            Assert.Equal(0, app.Find(Of ListBox)("ListIncomingCall").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub AWavePlayedIntoARecordingLineIsSaved()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Dial(peer)
            Dim wave As String = CallTests.WaveFile(1)
            Dim saved As String = IO.Path.GetTempFileName()
            ' Recording is ticked before playback starts, so the played wave is captured on the
            ' line.
            app.Find(Of CheckBox)("CheckStartRecording").Checked = True
            app.Find(Of TextBox)("EditPlayFileName").Text = wave
            app.Click("BtnSetPlayFile")
            app.Click("BtnStartPlay")
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Line- 1: Play wave done.")))
            app.Find(Of TextBox)("EditSaveFileName").Text = saved
            app.Click("BtnSaveToWaveFile")
            Assert.Equal({"Saved Successfully"}, app.Messages)
            ' The saved file must be byte-for-byte the file that was played.
            Assert.Equal(IO.File.ReadAllBytes(wave), IO.File.ReadAllBytes(saved))
        End Using
    End Sub

    <Fact>
    Public Sub AForcedInbandDigitSendsNoInfo()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Dial(peer)
            app.Find(Of CheckBox)("CheckForceInbandDTMF").Checked = True
            app.Click("BtnDialPad5")
            ' Expect with a 500 ms limit returns Nothing when no INFO arrives, which is what a
            ' forced in-band digit must produce.
            Assert.Null(peer.Expect("INFO", 500))
            Assert.Empty(app.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub AConferenceTakesTheHeldLineOffHoldAndBack()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Dial(peer)
            app.Dial(peer, "5550100155")
            Dim lines As ListBox = app.Find(Of ListBox)("ListLines")
            ' CheckedChanged runs as the property is set, so the list can be read at once without
            ' pumping.
            app.Find(Of CheckBox)("CheckStartConf").Checked = True
            Assert.Equal({"Line-1 : BUSY", "Line-2 : BUSY"}, lines.Items.Cast(Of String)())
            app.Find(Of CheckBox)("CheckStartConf").Checked = False
            Assert.Equal({"Line-1 : BUSY", "Line-2 : HOLD"}, lines.Items.Cast(Of String)())
            Assert.Empty(app.Messages)
        End Using
    End Sub
End Class
