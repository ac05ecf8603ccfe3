Imports System.Net
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Text

''' <summary>The engine stand-in through the program: registering, ports, and a dialled call.</summary>
Public Class EngineTests

    ''' <summary>
    ''' Returns the MD5 of the UTF-8 text as lowercase hex, two digits per byte. Digest
    ''' authentication hashes in this form, so the test can compute the expected response without
    ''' using the program's code.
    ''' </summary>
    Private Shared Function Hex(text As String) As String
        Using hash As MD5 = System.Security.Cryptography.MD5.Create()
            Return String.Concat(hash.ComputeHash(Encoding.UTF8.GetBytes(text)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    ''' <summary>
    ''' Takes the value after the first "name=" in the header, with or without quotes, up to the
    ''' next quote or comma. If there is no match, Groups(1).Value is an empty string, not Nothing.
    ''' </summary>
    Private Shared Function Param(header As String, name As String) As String
        Return Text.RegularExpressions.Regex.Match(header, name & "=""?([^"",]*)").Groups(1).Value
    End Function

    ''' <summary>
    ''' The first REGISTER must go out without credentials. After a 401 challenge with qop=auth, the
    ''' second REGISTER must carry a digest the test can recompute. Going offline must then send a
    ''' REGISTER with Expires 0.
    ''' </summary>
    <Fact>
    Public Sub OnlineRegistersAnsweringTheDigestChallenge()
        Using peer As New Peer(), app As New App()
            app.Find(Of TextBox)("EditAccountAuthPassword").Text = "secret"
            app.GoOnline(peer, True)
            Dim first As SipMessage = peer.Expect("REGISTER")
            Assert.Null(first("Authorization"))
            peer.Reply(first, "401 Unauthorized", "WWW-Authenticate: Digest realm=""pbx"", nonce=""n0nce"", qop=""auth""" & vbCrLf)
            Dim second As SipMessage = peer.Expect("REGISTER")
            Dim auth As String = second("Authorization")
            Dim cnonce As String = Param(auth, "cnonce")
            ' Digest with qop: response = MD5(MD5(user:realm:password) ":" nonce ":" nc ":" cnonce
            ' ":" qop ":" MD5(method:uri)). The nc is 00000001 because this is the first use of
            ' the nonce. The cnonce is read back from the program's own header because the client
            ' picks it.
            Dim expected As String = Hex(Hex("5550100123:pbx:secret") & ":n0nce:00000001:" & cnonce & ":auth:" & Hex("REGISTER:sip:pbx.sip-provider.example"))
            Assert.Equal(expected, Param(auth, "response"))
            Assert.Equal("5550100123", Param(auth, "username"))
            peer.Reply(second, "200 OK", "Expires: 1800" & vbCrLf)
            ' The 200 OK is handled only while UI messages are pumped, so the test waits for the
            ' log line instead of checking at once.
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Success to register.")))
            ' The registering message must be the first entry in the status log.
            Assert.Equal("Registering to SIP Proxy.", app.Log(0))

            ' Clicking the button while online takes the program offline, which must remove the
            ' binding at the proxy.
            app.Click("BtnOnline")
            Dim unregister As SipMessage = peer.Expect("REGISTER")
            Assert.Equal("0", unregister("Expires"))
            peer.Reply(unregister, "200 OK")
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Unregistered successfully.")))
            Assert.Contains("Trying to Unregister.", app.Log)
        End Using
    End Sub

    ''' <summary>
    ''' Right after the click the button already reads Online. Only once the 403 has been handled
    ''' and logged does it flip back to Offline.
    ''' </summary>
    <Fact>
    Public Sub ARefusedRegistrationLeavesTheProgramOffline()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer, True)
            Assert.Equal("Online", app.Find(Of Button)("BtnOnline").Text)
            peer.Reply(peer.Expect("REGISTER"), "403 Forbidden")
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Failed: Forbidden")))
            Assert.Equal("Offline", app.Find(Of Button)("BtnOnline").Text)
        End Using
    End Sub

    ''' <summary>The first port from start up that this test can bind, kept bound.</summary>
    Private Shared Function Take(start As Integer, [step] As Integer) As Socket
        ' Tries start, start+step and so on up to start+200. It binds on every local address so
        ' the engine cannot use that port. The bound socket is returned so the caller holds the
        ' port until it disposes it.
        For port As Integer = start To start + 200 Step [step]
            Dim socket As New Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp)
            Try
                socket.Bind(New IPEndPoint(IPAddress.Any, port))
                Return socket
            Catch ex As SocketException
                ' A port already in use throws here. The socket is closed before the next port is
                ' tried.
                socket.Close()
            End Try
        Next
        Throw New InvalidOperationException("no free port")
    End Function

    <Fact>
    Public Sub TakenSipAndRtpPortsAreSkipped()
        ' The held ports are taken before App starts, so the engine finds them occupied when it
        ' picks its SIP and RTP ports.
        Using sipTaken As Socket = Take(5060, 1), rtpTaken As Socket = Take(7000, 2), peer As New Peer(), app As New App()
            Dim sipPort As Integer = CType(sipTaken.LocalEndPoint, IPEndPoint).Port
            Dim rtpPort As Integer = CType(rtpTaken.LocalEndPoint, IPEndPoint).Port
            Dim enginePort As Integer = app.GoOnlineRegistered(peer)
            Assert.True(enginePort > sipPort)
            Assert.Empty(app.Messages)
            Dim invite As SipMessage = app.Dial(peer)
            ' The media port is the second space-separated field of the SDP "m=audio" line. For
            ' example, "m=audio 7002 RTP/AVP 0 8" yields 7002. Single throws if the body has no
            ' such line or more than one.
            Dim media As Integer = CInt(invite.Body.Split({vbCrLf}, StringSplitOptions.None).Single(Function(l) l.StartsWith("m=audio")).Split(" "c)(1))
            Assert.True(media > rtpPort, media & " after " & rtpPort)
        End Using
    End Sub

    <Fact>
    Public Sub ADialledCallThatIsAnsweredConnectsWithTheTickedCodecs()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            Dim invite As SipMessage = app.Dial(peer)
            Assert.StartsWith("INVITE sip:5550100123@pbx.sip-provider.example SIP/2.0", invite.Text)
            Assert.Contains(vbCrLf & "m=audio ", invite.Body)
            ' Only payload types 0 and 8 may be offered, in that order, matching the ticked
            ' codecs.
            Assert.Matches("m=audio \d+ RTP/AVP 0 8\r\n", invite.Body)
            Assert.Contains("a=rtpmap:0 PCMU/8000", invite.Body)
            Assert.Contains("a=rtpmap:8 PCMA/8000", invite.Body)
            Assert.Equal({"Line- 1: Dialing.", "Line- 1: Connecting.", "Line- 1: Response: Ringing", "Line- 1: Success to connect."}, app.Log)
            ' A connected call shows its line as BUSY.
            Assert.Equal("Line-1 : BUSY", app.Find(Of ListBox)("ListLines").Items(0))
        End Using
    End Sub

    <Fact>
    Public Sub ABusyFarEndIsLoggedAndFreesTheLine()
        Using peer As New Peer(), app As New App()
            app.GoOnline(peer)
            app.Find(Of TextBox)("EditPhoneNo").Text = "5550100123"
            app.Click("BtnDial")
            Dim invite As SipMessage = peer.Expect("INVITE")
            peer.Reply(invite, "486 Busy Here")
            Assert.NotNull(peer.Expect("ACK"))
            Assert.True(App.PumpUntil(Function() app.Log.Contains("Line- 1: Response: Busy Here")), String.Join(" | ", app.Log))
            Assert.False(app.Engine.IsLineBusy(0))
            Assert.True(App.PumpUntil(Function() CStr(app.Find(Of ListBox)("ListLines").Items(0)) = "Line-1 : IDLE", 3000))
            ' Label21 must still show the value 20 from the shipped settings after the failed
            ' call.
            Assert.Equal("20", app.Find(Of Label)("Label21").Text)
        End Using
    End Sub
End Class
