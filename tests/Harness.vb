Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's own form as its Sub Main does, clicks its controls, closes and reads its
''' message boxes, and restores the settings file that a test changed.
''' </summary>
Public Class App
    Implements IDisposable

    Public ReadOnly Form As Project.MainForm
    ''' <summary>
    ''' Text of each message box the timer closed, in the order the boxes were closed. Tests assert
    ''' on it to see which refusals the program showed.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Shared, so it is read once, before any test writes the file. Every App writes it back in
    ''' Dispose, so one test's settings never reach the next.
    ''' </summary>
    Private Shared ReadOnly Shipped As String = IO.File.ReadAllText(SettingsFile)
    ''' <summary>
    ''' A WinForms timer, so it ticks only while the UI thread pumps messages. That includes a modal
    ''' box's own message loop, which would otherwise block the test.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 50}

    Public Shared ReadOnly Property SettingsFile As String
        Get
            Return IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Project.MainForm).Assembly.Location), "Settings.ini")
        End Get
    End Property

    ''' <summary>
    ''' The settings are written before the form is constructed so the form starts with them. The
    ''' closer starts before Show so boxes raised during loading are caught too. The 200 ms pump
    ''' lets loading finish.
    ''' </summary>
    Public Sub New(Optional settings As String = Nothing)
        IO.File.WriteAllText(SettingsFile, If(settings, Shipped))
        Form = New Project.MainForm()
        AddHandler closer.Tick, AddressOf CloseMessageBoxes
        closer.Start()
        Form.Show()
        Pump(200)
    End Sub

    ''' <summary>Closes each open message box and keeps its text.</summary>
    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        ' OpenForms is copied first because closing a box removes it from the collection during
        ' the loop.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                ' The box's text is read from its non-public field "msgbox_text" through
                ' reflection.
                Messages.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(open)))
                open.Close()
            End If
        Next
    End Sub

    Public Function Find(Of T As Control)(name As String) As T
        ' Searches nested containers as well. Single throws if no control or more than one control
        ' has the name.
        Return CType(Form.Controls.Find(name, True).Single(), T)
    End Function

    ''' <summary>A form field that is no control in the form's tree, such as a timer.</summary>
    Public Function Field(Of T)(name As String) As T
        ' Looks up the non-public instance field named with a leading underscore. CType throws if
        ' the field's value is not a T.
        Return CType(GetType(Project.MainForm).GetField("_" & name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Form), T)
    End Function

    Public Sub Click(name As String)
        Dim target As Control = Find(Of Control)(name)
        ' Calls the protected OnClick directly, so the Click handlers run for any control type and
        ' whether or not it is shown or selectable.
        Dim method As MethodInfo = target.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        method.Invoke(target, New Object() {EventArgs.Empty})
        ' Lets anything the handlers posted to the message queue run before the test checks
        ' results.
        Pump(50)
    End Sub

    Public ReadOnly Property Log As List(Of String)
        Get
            ' Builds a fresh copy on each read, so a list taken earlier does not change. Every
            ' item must be a String or Cast throws.
            Return Find(Of ListBox)("ListStatusLog").Items.Cast(Of String)().ToList()
        End Get
    End Property

    ''' <summary>Runs the UI thread's messages for a while.</summary>
    Public Shared Sub Pump(milliseconds As Integer)
        ' Always pumps at least once. The 5 ms sleep keeps the loop from spinning at full speed.
        Dim until As DateTime = DateTime.UtcNow.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While DateTime.UtcNow < until
    End Sub

    ''' <summary>Runs the UI thread's messages until the condition holds; False after the time.</summary>
    Public Shared Function PumpUntil(condition As Func(Of Boolean), Optional milliseconds As Integer = 5000) As Boolean
        ' The condition is checked after each pump, at least once, so a condition that already
        ' holds returns True at once.
        Dim until As DateTime = DateTime.UtcNow.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(5)
        Loop While DateTime.UtcNow < until
        Return False
    End Function

    ''' <summary>
    ''' The test's own licence: it sets the engine stand-in's field that nothing else sets.
    ''' </summary>
    Public Sub License()
        ' The engine object is the host's non-public "ocx" field. Without "licensed" set, going
        ' online is refused with "License Key is not valid." (see StartTests).
        Dim host As Object = Find(Of Control)("ZalvinorSIPUserAgentOCX")
        Dim engine As Object = GetType(AxMiriTra.AxZalvinorSIPUserAgentOCX).GetField("ocx", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(host)
        engine.GetType().GetField("licensed", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(engine, True)
    End Sub

    Public ReadOnly Property Engine As AxMiriTra.AxZalvinorSIPUserAgentOCX
        Get
            Return Find(Of AxMiriTra.AxZalvinorSIPUserAgentOCX)("ZalvinorSIPUserAgentOCX")
        End Get
    End Property

    ''' <summary>
    ''' Set only by GoOnlineRegistered. Dispose uses it to answer the unregister REGISTER that going
    ''' offline sends.
    ''' </summary>
    Private registeredAt As Peer

    ''' <summary>Points the account at the test's SIP peer and goes online, licensed.</summary>
    Public Sub GoOnline(peer As Peer, Optional register As Boolean = False)
        ' The licence comes first so going online is not refused. The proxy is set to the peer's
        ' loopback port so all SIP traffic reaches the test.
        License()
        Find(Of TextBox)("EditAccountSIPProxy").Text = "127.0.0.1:" & peer.Port
        Find(Of CheckBox)("CheckRegisterToProxy").Checked = register
        Click("BtnOnline")
    End Sub

    ''' <summary>Goes online registered at the peer; returns the engine's SIP port.</summary>
    Public Function GoOnlineRegistered(peer As Peer) As Integer
        GoOnline(peer, True)
        Dim register As SipMessage = peer.Expect("REGISTER")
        peer.Reply(register, "200 OK", "Expires: 1800" & vbCrLf)
        Assert.True(PumpUntil(Function() Log.Contains("Success to register.")))
        registeredAt = peer
        ' The REGISTER's source endpoint is the engine's SIP socket, so its port is the port the
        ' engine chose.
        Return register.From.Port
    End Function

    ''' <summary>Dials the number, and the peer rings and answers; returns the INVITE.</summary>
    Public Function Dial(peer As Peer, Optional number As String = "5550100123") As SipMessage
        Find(Of TextBox)("EditPhoneNo").Text = number
        Click("BtnDial")
        Dim invite As SipMessage = peer.Expect("INVITE")
        peer.Reply(invite, "180 Ringing")
        ' The 180 comes first so "Response: Ringing" is logged. The 200 carries the peer's SDP and
        ' a Contact at the peer, so later requests in this dialog, such as REFER, also reach the
        ' peer.
        peer.Reply(invite, "200 OK", "Contact: <sip:callee@127.0.0.1:" & peer.Port & ">" & vbCrLf, Peer.Answer)
        Assert.NotNull(peer.Expect("ACK"))
        ' If the call never connects, the failure text shows the log and every box text together.
        Assert.True(PumpUntil(Function() Log.Any(Function(l) l.EndsWith("Success to connect."))), String.Join(" | ", Log.Concat(Messages)))
        Return invite
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Going offline first means a registered App sends its unregister. Expect returns Nothing
        ' after its 5 s timeout, so the reply is guarded.
        If Find(Of Button)("BtnOnline").Text = "Online" Then Click("BtnOnline")
        If registeredAt IsNot Nothing Then
            Dim unregister As SipMessage = registeredAt.Expect("REGISTER")
            If unregister IsNot Nothing Then registeredAt.Reply(unregister, "200 OK")
            PumpUntil(Function() Log.Contains("Unregistered successfully."))
        End If
        closer.Stop()
        Form.Close()
        Form.Dispose()
        Pump(50)
        ' The shipped settings are restored last, after the form has been closed and disposed.
        IO.File.WriteAllText(SettingsFile, Shipped)
    End Sub
End Class

''' <summary>
''' The far end: a SIP proxy and phone on a UDP socket on 127.0.0.1, driven by the test.
''' </summary>
Public Class Peer
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system choose a free loopback port, which Port then reports.
    ''' </summary>
    Public ReadOnly Socket As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
    Public LastFrom As IPEndPoint

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Socket.Client.LocalEndPoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>The next message whose first line starts with the text, pumping the UI meanwhile.</summary>
    Public Function Expect(start As String, Optional milliseconds As Integer = 5000) As SipMessage
        ' Drains every waiting datagram. Any that does not start with the text is read and
        ' dropped, so it cannot be expected later. Returns Nothing when nothing matches within the
        ' time.
        Dim found As SipMessage = Nothing
        App.PumpUntil(Function()
                          While Socket.Available > 0
                              Dim from As New IPEndPoint(IPAddress.Any, 0)
                              Dim text As String = Encoding.UTF8.GetString(Socket.Receive(from))
                              If text.StartsWith(start) Then
                                  LastFrom = from
                                  found = New SipMessage(text, from)
                                  Return True
                              End If
                          End While
                          Return False
                      End Function, milliseconds)
        Return found
    End Function

    Public Sub Send(text As String, [to] As IPEndPoint)
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(text)
        Socket.Send(bytes, bytes.Length, [to])
    End Sub

    ''' <summary>Answers a request, copying its Via, From, To, Call-ID and CSeq.</summary>
    Public Sub Reply(request As SipMessage, status As String, Optional extra As String = "", Optional body As String = "")
        Dim text As New StringBuilder("SIP/2.0 " & status & vbCrLf)
        For Each name As String In {"Via", "From", "To", "Call-ID", "CSeq"}
            ' A To header without a tag gets ";tag=peer", so every dialog the peer answers has the
            ' to-tag "peer", as the REFER test relies on. A request without a To header makes
            ' Contains throw.
            text.Append(name & ": " & request(name) & If(name = "To" AndAlso Not request("To").Contains("tag="), ";tag=peer", "") & vbCrLf)
        Next
        text.Append(extra)
        If body <> "" Then text.Append("Content-Type: application/sdp" & vbCrLf)
        ' Content-Length counts UTF-8 bytes of the body. The empty line after it ends the headers.
        text.Append("Content-Length: " & Encoding.UTF8.GetByteCount(body) & vbCrLf & vbCrLf & body)
        ' Replies go to the datagram's source endpoint, not to the address in Via.
        Send(text.ToString(), request.From)
    End Sub

    ''' <summary>
    ''' Offers PCMU only (payload 0) on port 40000. It serves both as the 200 OK answer and as the
    ''' offer of an incoming INVITE.
    ''' </summary>
    Public Const Answer As String = "v=0" & vbCrLf & "o=peer 1 1 IN IP4 127.0.0.1" & vbCrLf & "s=-" & vbCrLf & "c=IN IP4 127.0.0.1" & vbCrLf & "t=0 0" & vbCrLf & "m=audio 40000 RTP/AVP 0" & vbCrLf

    ''' <summary>Sends an INVITE from the caller to the engine at the given port.</summary>
    Public Function Invite(enginePort As Integer, Optional callId As String = "call-1@peer") As IPEndPoint
        Dim engine As New IPEndPoint(IPAddress.Loopback, enginePort)
        ' Content-Length uses Answer.Length, which equals its byte count because the text is
        ' ASCII. The branch is built from the call id's hash.
        Send("INVITE sip:5550100123@127.0.0.1 SIP/2.0" & vbCrLf &
             "Via: SIP/2.0/UDP 127.0.0.1:" & Port & ";branch=z9hG4bK" & callId.GetHashCode() & vbCrLf &
             "From: ""Alice"" <sip:alice@127.0.0.1>;tag=alice" & vbCrLf &
             "To: <sip:5550100123@127.0.0.1>" & vbCrLf &
             "Call-ID: " & callId & vbCrLf & "CSeq: 1 INVITE" & vbCrLf &
             "Contact: <sip:alice@127.0.0.1:" & Port & ">" & vbCrLf &
             "Content-Type: application/sdp" & vbCrLf & "Content-Length: " & Answer.Length & vbCrLf & vbCrLf & Answer, engine)
        Return engine
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Socket.Close()
    End Sub
End Class

Public Class SipMessage
    Public ReadOnly Text As String
    Public ReadOnly From As IPEndPoint

    Public Sub New(text As String, from As IPEndPoint)
        Me.Text = text
        Me.From = from
    End Sub

    Default Public ReadOnly Property Header(name As String) As String
        Get
            ' Only header lines are searched, since the loop stops at the first empty line. The
            ' match ignores case and the first match wins. The name must be followed directly by a
            ' colon.
            For Each line As String In Text.Split({vbCrLf}, StringSplitOptions.None)
                If line.StartsWith(name & ":", StringComparison.OrdinalIgnoreCase) Then Return line.Substring(name.Length + 1).Trim()
                If line = "" Then Exit For
            Next
            Return Nothing
        End Get
    End Property

    Public ReadOnly Property Body As String
        Get
            ' Everything after the first empty line. With no empty line, IndexOf gives -1, so the
            ' text is returned from index 3.
            Return Text.Substring(Text.IndexOf(vbCrLf & vbCrLf) + 4)
        End Get
    End Property
End Class
