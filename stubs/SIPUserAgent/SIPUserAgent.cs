// STAND-IN for the vendor's SIP user-agent ActiveX control, which cannot be had here (no COM, no
// Windows DLL). It speaks a small subset of SIP (RFC 3261) over UDP for real: REGISTER with digest
// authentication, INVITE, CANCEL, ACK, BYE, REFER, INFO, SUBSCRIBE and MESSAGE, and binds its SIP
// and RTP ports for real. There is no sound card, codec or DSP: no RTP media is sent, and volumes,
// mutes, hold, conference and the voice changer are kept as state. Wave files are really read and
// written. Every event is posted to the UI thread's SynchronizationContext. The licence is never
// granted: only a test's own call, through the private field 'licensed', passes it.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Security.Cryptography;
using System.Text;
using System.Threading;

namespace SIPUserAgentStandIn
{
    public partial class SIPUserAgent : MiriTra._DZalvinorSIPUserAgentOCX
    {
        enum CallState { Idle, Calling, Connected }

        sealed class Line
        {
            public Socket Rtp;
            public int Port;
            public CallState State;
            public bool Hold, MuteSpk, MuteMic, InbandDTMF, ListenConf = true, SpeakConf = true;
            public int Channel;
            public Dialog Dialog;
            public Transaction Invite;
            public string InviteBranch;
            public bool Cancelled;
            public Timer NoAnswer;
            public Wave Wave;
            public bool Recording;
            public MemoryStream Recorded = new MemoryStream();
            public Wave RecordedFormat;
        }

        /// <summary>A call's dialog: what in-dialog requests need.</summary>
        sealed class Dialog
        {
            public string CallId, LocalTag, RemoteTag, RemoteUri, Target;
            public int CSeq;
        }

        /// <summary>A PCM wave file opened for playing, and where its playing stands.</summary>
        sealed class Wave
        {
            public short Channels, Bits;
            public int Rate;
            public byte[] Data;
            public int Position, Flushed;
            public bool Playing, Listen;
            public DateTime Since;
            public Timer Done;
            public int BytesPerSecond { get { return Rate * Channels * Bits / 8; } }
        }

        /// <summary>A parsed SIP request or response.</summary>
        sealed class Message
        {
            public string Method, Uri, Reason, Body = "";
            public int Status;
            public List<KeyValuePair<string, string>> Headers = new List<KeyValuePair<string, string>>();
            public IPEndPoint From;

            public string this[string name]
            {
                get { return Headers.Where(h => string.Equals(h.Key, name, StringComparison.OrdinalIgnoreCase)).Select(h => h.Value).FirstOrDefault(); }
            }

            public static Message Parse(string text, IPEndPoint from)
            {
                int split = text.IndexOf("\r\n\r\n", StringComparison.Ordinal);
                string head = split < 0 ? text : text.Substring(0, split);
                string[] lines = head.Split(new[] { "\r\n" }, StringSplitOptions.None);
                Message m = new Message { From = from, Body = split < 0 ? "" : text.Substring(split + 4) };
                string[] parts = lines[0].Split(new[] { ' ' }, 3);
                if (parts.Length < 3) return null;
                if (parts[0].StartsWith("SIP/", StringComparison.Ordinal))
                {
                    if (!int.TryParse(parts[1], out m.Status)) return null;
                    m.Reason = parts[2];
                }
                else
                {
                    m.Method = parts[0];
                    m.Uri = parts[1];
                }
                foreach (string line in lines.Skip(1))
                {
                    int colon = line.IndexOf(':');
                    if (colon > 0) m.Headers.Add(new KeyValuePair<string, string>(line.Substring(0, colon).Trim(), line.Substring(colon + 1).Trim()));
                }
                return m;
            }
        }

        /// <summary>A request sent and waiting for its final response.</summary>
        sealed class Transaction
        {
            public string Method, Uri, To, CallId, FromTag, ToTag, Body, ContentType;
            public List<string> Extra = new List<string>();
            public int CSeq;
            public bool Authorized;
            public Socket Socket;
            public Action<Message> Final;
            public Action<Message> Provisional;
        }

        static readonly string[] CodecNames = { "3 GSM/8000", "97 iLBC/8000", "8 PCMA/8000", "0 PCMU/8000", "18 G729/8000" };

        readonly MiriTra._DZalvinorSIPUserAgentOCXEvents events;
        SynchronizationContext ui;
        bool licensed;
        int error;

        Socket sip;
        IPEndPoint proxy;
        string myIP, user, login, password, display, domain;
        int sipPort;
        Line[] lines = new Line[0];
        readonly Dictionary<string, Transaction> transactions = new Dictionary<string, Transaction>();
        readonly Dictionary<string, Message> incoming = new Dictionary<string, Message>();
        readonly List<int> codecs = new List<int>();
        readonly List<string> contacts = new List<string>();
        bool registered, doNotDisturb, forward;
        string forwardTo;
        int registerExpires;
        Timer reRegister, keepAlive;
        int spkVolume = 200, micVolume = 200, pitch;
        bool micBoost, agc, echo, muteMic, muteSpk;

        /// <summary>The stand-in raises its events on this sink, the host's event multicaster.</summary>
        public SIPUserAgent(MiriTra._DZalvinorSIPUserAgentOCXEvents events)
        {
            this.events = events;
        }

        bool Fail(int code)
        {
            error = code;
            return false;
        }

        void Post(Action action)
        {
            (ui ?? new SynchronizationContext()).Post(_ => action(), null);
        }

        Timer After(int milliseconds, Action action)
        {
            return new Timer(_ => Post(action), null, milliseconds, Timeout.Infinite);
        }

        static string NewTag()
        {
            return Guid.NewGuid().ToString("N").Substring(0, 10);
        }

        static bool ValidUser(string name)
        {
            return !string.IsNullOrEmpty(name) && name.All(c => char.IsLetterOrDigit(c) || "-_.!~*'()&=+$,;?/%#".IndexOf(c) >= 0);
        }

        string UriOf(string name)
        {
            return "sip:" + name + "@" + domain;
        }

        string MyUri
        {
            get { return UriOf(user); }
        }

        public bool SetLicenceKey(string licenceKey)
        {
            return Fail(12);
        }

        public int GetZalvinorObjectError()
        {
            return error;
        }

        public string GetMyIP()
        {
            foreach (IPAddress address in Dns.GetHostAddresses(Dns.GetHostName()))
            {
                if (address.AddressFamily == AddressFamily.InterNetwork && !IPAddress.IsLoopback(address)) return address.ToString();
            }
            return "127.0.0.1";
        }

        static IPEndPoint Resolve(string hostPort)
        {
            if (string.IsNullOrWhiteSpace(hostPort)) return null;
            string host = hostPort.Trim();
            int port = 5060;
            int colon = host.LastIndexOf(':');
            if (colon > 0 && !int.TryParse(host.Substring(colon + 1), out port)) return null;
            if (colon > 0) host = host.Substring(0, colon);
            try
            {
                IPAddress address;
                if (!IPAddress.TryParse(host, out address))
                    address = Dns.GetHostAddresses(host).FirstOrDefault(a => a.AddressFamily == AddressFamily.InterNetwork);
                return address == null ? null : new IPEndPoint(address, port);
            }
            catch (SocketException)
            {
                return null;
            }
        }

        static Socket Bind(bool bindToIP, string ip, int port)
        {
            Socket socket = new Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp);
            try
            {
                // Mono shares addresses by default; a port in use must be refused.
                socket.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReuseAddress, false);
                socket.Bind(new IPEndPoint(bindToIP ? IPAddress.Parse(ip) : IPAddress.Any, port));
                return socket;
            }
            catch (SocketException)
            {
                socket.Close();
                return null;
            }
        }

        public bool InitializeEx(bool bindToListenIP, string listenIP, int listenPort, string userName, string login, string loginPwd, string displayName, string domainRealm, string sIPProxy, string sIPOutBoundProxy, bool useSoundDevice, int totalLine)
        {
            if (!licensed) return Fail(12);
            if (sip != null) UnInitialize();
            if (totalLine <= 0) return Fail(33);
            Socket socket = Bind(bindToListenIP, listenIP, listenPort);
            if (socket == null) return Fail(11);
            ui = SynchronizationContext.Current;
            sip = socket;
            sipPort = ((IPEndPoint)socket.LocalEndPoint).Port;
            myIP = string.IsNullOrEmpty(listenIP) ? GetMyIP() : listenIP;
            user = userName;
            this.login = string.IsNullOrEmpty(login) ? userName : login;
            password = loginPwd;
            display = displayName;
            domain = domainRealm;
            proxy = Resolve(string.IsNullOrEmpty(sIPOutBoundProxy) ? sIPProxy : sIPOutBoundProxy);
            lines = new Line[totalLine];
            Thread receiver = new Thread(() => Receive(socket)) { IsBackground = true };
            receiver.Start();
            return true;
        }

        void Receive(Socket socket)
        {
            byte[] buffer = new byte[65536];
            while (true)
            {
                EndPoint from = new IPEndPoint(IPAddress.Any, 0);
                int length;
                try
                {
                    length = socket.ReceiveFrom(buffer, ref from);
                }
                catch (SocketException)
                {
                    continue;
                }
                catch (ObjectDisposedException)
                {
                    return;
                }
                Message message = Message.Parse(Encoding.UTF8.GetString(buffer, 0, length), (IPEndPoint)from);
                if (message != null) Post(() => Handle(socket, message));
            }
        }

        public bool OpenLine(int lineNo, bool bindToRTPRxIP, string rTPRxIP, int rTPRxPort)
        {
            if (sip == null) return Fail(10);
            if (lineNo < 0 || lineNo >= lines.Length) return Fail(33);
            if (lines[lineNo] != null) return Fail(30);
            Socket rtp = Bind(bindToRTPRxIP, rTPRxIP, rTPRxPort);
            if (rtp == null) return Fail(11);
            lines[lineNo] = new Line { Rtp = rtp, Port = rTPRxPort };
            return true;
        }

        /// <summary>The open line of that number, or null with error 33 (no such line) or 31.</summary>
        Line OpenedLine(int lineNo)
        {
            if (lineNo < 0 || lineNo >= lines.Length)
            {
                Fail(33);
                return null;
            }
            if (lines[lineNo] == null) Fail(31);
            return lines[lineNo];
        }

        /// <summary>The line of that number if it is in a call, else null with the error set.</summary>
        Line CallLine(int lineNo)
        {
            Line line = OpenedLine(lineNo);
            if (line != null && line.State != CallState.Connected)
            {
                Fail(34);
                return null;
            }
            return line;
        }

        public void UnInitialize()
        {
            if (sip == null) return;
            for (int i = 0; i < lines.Length; i++)
            {
                if (lines[i] == null) continue;
                if (lines[i].State != CallState.Idle) Disconnect(i);
                StopWave(lines[i].Wave);
                lines[i].Rtp.Close();
                lines[i] = null;
            }
            foreach (Message invite in incoming.Values.ToList()) Respond(invite, 486, "Busy Here");
            incoming.Clear();
            if (reRegister != null) reRegister.Dispose();
            if (keepAlive != null) keepAlive.Dispose();
            reRegister = keepAlive = null;
            Socket socket = sip;
            sip = null;
            contacts.Clear();
            if (!registered)
            {
                socket.Close();
                return;
            }
            registered = false;
            Post(() => events.OnTryingToUnRegister());
            Timer giveUp = null;
            Action close = () =>
            {
                giveUp.Dispose();
                foreach (string key in transactions.Where(t => t.Value.Socket == socket).Select(t => t.Key).ToList()) transactions.Remove(key);
                socket.Close();
            };
            giveUp = After(4000, () =>
            {
                close();
                events.OnFailToUnRegister();
            });
            SendRegister(socket, 0, response =>
            {
                close();
                if (response.Status < 300) events.OnSuccessToUnRegister();
                else events.OnFailToUnRegister();
            });
        }

        // ---- Sending ----

        void Send(Socket socket, string text, IPEndPoint to)
        {
            byte[] bytes = Encoding.UTF8.GetBytes(text);
            try
            {
                socket.SendTo(bytes, to);
            }
            catch (SocketException)
            {
            }
            catch (ObjectDisposedException)
            {
            }
        }

        string Via(string branch)
        {
            return "Via: SIP/2.0/UDP " + myIP + ":" + sipPort + ";branch=" + branch + ";rport\r\n";
        }

        string ContactHeader
        {
            get { return "Contact: <sip:" + user + "@" + myIP + ":" + sipPort + ">\r\n"; }
        }

        /// <summary>
        /// Sends a request of a transaction, with the digest answer once it is challenged. A CANCEL
        /// takes the branch of the INVITE it cancels; like an ACK, it waits for no answer.
        /// </summary>
        string SendRequest(Transaction t, Message challenge, string branch = null)
        {
            branch = branch ?? "z9hG4bK" + NewTag();
            if (t.Method != "ACK" && t.Method != "CANCEL") transactions[branch] = t;
            StringBuilder b = new StringBuilder();
            b.Append(t.Method).Append(' ').Append(t.Uri).Append(" SIP/2.0\r\n");
            b.Append(Via(branch));
            b.Append("Max-Forwards: 70\r\n");
            b.Append("From: ").Append(string.IsNullOrEmpty(display) ? "" : "\"" + display + "\" ").Append('<').Append(MyUri).Append(">;tag=").Append(t.FromTag).Append("\r\n");
            b.Append("To: <").Append(t.To ?? t.Uri).Append('>');
            if (t.ToTag != null) b.Append(";tag=").Append(t.ToTag);
            b.Append("\r\n");
            b.Append("Call-ID: ").Append(t.CallId).Append("\r\n");
            b.Append("CSeq: ").Append(t.CSeq).Append(' ').Append(t.Method).Append("\r\n");
            b.Append(ContactHeader);
            b.Append("User-Agent: SIPUserAgent stand-in\r\n");
            foreach (string header in t.Extra) b.Append(header).Append("\r\n");
            if (challenge != null)
            {
                bool proxyAuth = challenge.Status == 407;
                string text = challenge[proxyAuth ? "Proxy-Authenticate" : "WWW-Authenticate"] ?? "";
                b.Append(proxyAuth ? "Proxy-Authorization: " : "Authorization: ").Append(Digest(text, t.Method, t.Uri)).Append("\r\n");
            }
            if (t.Body != null) b.Append("Content-Type: ").Append(t.ContentType).Append("\r\n");
            string body = t.Body ?? "";
            b.Append("Content-Length: ").Append(Encoding.UTF8.GetByteCount(body)).Append("\r\n\r\n").Append(body);
            Send(t.Socket, b.ToString(), proxy);
            return branch;
        }

        static string Param(string header, string name)
        {
            foreach (string part in header.Substring(header.IndexOf(' ') + 1).Split(','))
            {
                string[] pair = part.Split(new[] { '=' }, 2);
                if (pair.Length == 2 && pair[0].Trim().Equals(name, StringComparison.OrdinalIgnoreCase)) return pair[1].Trim().Trim('"');
            }
            return null;
        }

        static string Md5(string text)
        {
            using (MD5 md5 = MD5.Create())
            {
                return string.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(text)).Select(x => x.ToString("x2")));
            }
        }

        /// <summary>The digest answer (RFC 2617) to a challenge, with qop=auth when it is offered.</summary>
        string Digest(string challenge, string method, string uri)
        {
            string realm = Param(challenge, "realm") ?? domain, nonce = Param(challenge, "nonce") ?? "", opaque = Param(challenge, "opaque"), qop = Param(challenge, "qop");
            string ha1 = Md5(login + ":" + realm + ":" + password), ha2 = Md5(method + ":" + uri);
            string answer = "Digest username=\"" + login + "\", realm=\"" + realm + "\", nonce=\"" + nonce + "\", uri=\"" + uri + "\", algorithm=MD5";
            if (qop != null && qop.Split(',').Any(q => q.Trim() == "auth"))
            {
                string cnonce = NewTag();
                answer += ", qop=auth, nc=00000001, cnonce=\"" + cnonce + "\", response=\"" + Md5(ha1 + ":" + nonce + ":00000001:" + cnonce + ":auth:" + ha2) + "\"";
            }
            else
            {
                answer += ", response=\"" + Md5(ha1 + ":" + nonce + ":" + ha2) + "\"";
            }
            return opaque == null ? answer : answer + ", opaque=\"" + opaque + "\"";
        }

        Transaction NewTransaction(string method, string uri, Action<Message> final)
        {
            return new Transaction { Method = method, Uri = uri, CallId = NewTag() + "@" + myIP, FromTag = NewTag(), CSeq = 1, Socket = sip, Final = final };
        }

        /// <summary>A request in a call's dialog.</summary>
        Transaction InDialog(Dialog d, string method, Action<Message> final)
        {
            return new Transaction { Method = method, Uri = d.Target, To = d.RemoteUri, CallId = d.CallId, FromTag = d.LocalTag, ToTag = d.RemoteTag, CSeq = ++d.CSeq, Socket = sip, Final = final };
        }

        void SendAck(Transaction t, Message response, string uri)
        {
            SendRequest(new Transaction { Method = "ACK", Uri = uri, To = t.To, CallId = t.CallId, FromTag = t.FromTag, ToTag = Tag(response["To"]), CSeq = t.CSeq, Socket = t.Socket }, null);
        }

        static string Tag(string header)
        {
            if (header == null) return null;
            int at = header.IndexOf(";tag=", StringComparison.OrdinalIgnoreCase);
            return at < 0 ? null : header.Substring(at + 5).Split(';', '>')[0];
        }

        static string UriIn(string header)
        {
            if (header == null) return null;
            int open = header.IndexOf('<');
            if (open >= 0) return header.Substring(open + 1, header.IndexOf('>', open) - open - 1);
            return header.Split(';')[0].Trim();
        }

        void Respond(Message request, int status, string reason, string extra = "", string toTag = null, string body = null)
        {
            StringBuilder b = new StringBuilder("SIP/2.0 " + status + " " + reason + "\r\n");
            foreach (var h in request.Headers.Where(h => h.Key.Equals("Via", StringComparison.OrdinalIgnoreCase))) b.Append("Via: ").Append(h.Value).Append("\r\n");
            b.Append("From: ").Append(request["From"]).Append("\r\n");
            string to = request["To"];
            if (toTag != null && Tag(to) == null) to += ";tag=" + toTag;
            b.Append("To: ").Append(to).Append("\r\n");
            b.Append("Call-ID: ").Append(request["Call-ID"]).Append("\r\n");
            b.Append("CSeq: ").Append(request["CSeq"]).Append("\r\n");
            b.Append(extra);
            if (body != null) b.Append(ContactHeader).Append("Content-Type: application/sdp\r\n");
            body = body ?? "";
            b.Append("Content-Length: ").Append(Encoding.UTF8.GetByteCount(body)).Append("\r\n\r\n").Append(body);
            Send(sip, b.ToString(), request.From);
        }

        // ---- Receiving ----

        void Handle(Socket socket, Message m)
        {
            if (m.Method == null)
            {
                string via = m["Via"] ?? "";
                int at = via.IndexOf("branch=", StringComparison.Ordinal);
                string branch = at < 0 ? "" : via.Substring(at + 7).Split(';', ',')[0];
                Transaction t;
                if (!transactions.TryGetValue(branch, out t)) return;
                if (m.Status < 200)
                {
                    if (t.Provisional != null) t.Provisional(m);
                    return;
                }
                transactions.Remove(branch);
                if ((m.Status == 401 || m.Status == 407) && !t.Authorized)
                {
                    if (t.Method == "INVITE") SendAck(t, m, t.Uri);
                    t.Authorized = true;
                    t.CSeq++;
                    SendRequest(t, m);
                    return;
                }
                t.Final(m);
                return;
            }
            if (socket != sip) return;
            string callId = m["Call-ID"];
            Line line = lines.FirstOrDefault(l => l != null && l.Dialog != null && l.Dialog.CallId == callId);
            switch (m.Method)
            {
                case "INVITE":
                    if (line != null)
                    {
                        Respond(m, 200, "OK", "", line.Dialog.LocalTag, Sdp(line, codecs));
                    }
                    else if (doNotDisturb)
                    {
                        Respond(m, 486, "Busy Here", "", NewTag());
                    }
                    else if (forward)
                    {
                        Respond(m, 302, "Moved Temporarily", "Contact: <" + UriOf(forwardTo) + ">\r\n", NewTag());
                    }
                    else
                    {
                        bool known = incoming.ContainsKey(callId);
                        if (!known) m.Headers.Add(new KeyValuePair<string, string>("X-Tag", NewTag()));
                        else m.Headers.Add(new KeyValuePair<string, string>("X-Tag", incoming[callId]["X-Tag"]));
                        incoming[callId] = m;
                        Respond(m, 180, "Ringing", "", m["X-Tag"]);
                        if (known) return;
                        string from = m["From"];
                        string uri = UriIn(from);
                        string name = from.Contains("\"") ? from.Split('"')[1] : "";
                        string caller = uri.StartsWith("sip:", StringComparison.Ordinal) ? uri.Substring(4).Split('@')[0] : uri;
                        events.OnIncomingCall(callId, name, caller, uri, UriIn(m["To"]));
                        events.OnIncomingCallRingingStart(callId);
                    }
                    return;
                case "CANCEL":
                    Respond(m, 200, "OK");
                    Message invite;
                    if (incoming.TryGetValue(callId, out invite))
                    {
                        incoming.Remove(callId);
                        Respond(invite, 487, "Request Terminated", "", invite["X-Tag"]);
                        events.OnIncomingCallRingingStop(callId);
                    }
                    return;
                case "ACK":
                    return;
                case "BYE":
                    if (line == null)
                    {
                        Respond(m, 481, "Call/Transaction Does Not Exist");
                        return;
                    }
                    Respond(m, 200, "OK");
                    EndCall(line);
                    events.OnDisconnectCall(Array.IndexOf(lines, line));
                    return;
                // Every other request only gets 200 OK. This includes MESSAGE, NOTIFY, INFO,
                // SUBSCRIBE and REFER. The stub raises no chat, NOTIFY or DTMF event for them,
                // while the control reports such requests through its matching events.
                default:
                    Respond(m, 200, "OK");
                    return;
            }
        }

        void EndCall(Line line)
        {
            if (line.NoAnswer != null) line.NoAnswer.Dispose();
            line.NoAnswer = null;
            line.State = CallState.Idle;
            line.Dialog = null;
            line.Invite = null;
            line.Hold = false;
        }

        // ---- Registration ----

        void SendRegister(Socket socket, int expires, Action<Message> final)
        {
            Transaction t = NewTransaction("REGISTER", "sip:" + domain, final);
            t.Socket = socket;
            t.Extra.Add("Expires: " + expires);
            SendRequest(t, null);
        }

        public bool RegisterToProxy(int expire)
        {
            if (sip == null) return Fail(10);
            if (proxy == null || string.IsNullOrEmpty(domain) || !ValidUser(user) || Uri.CheckHostName(domain) == UriHostNameType.Unknown) return Fail(26);
            registerExpires = expire;
            Post(() => events.OnTryingToRegister());
            SendRegister(sip, expire, response => Registered(response, false));
            return true;
        }

        void Registered(Message response, bool renewal)
        {
            if (response.Status >= 300)
            {
                registered = false;
                if (renewal) events.OnFailToReRegisterEx(response.Status, response.Reason);
                else events.OnFailToRegisterEx(response.Status, response.Reason);
                return;
            }
            registered = true;
            int granted;
            string expires = response["Expires"] ?? Param(" " + (response["Contact"] ?? "").Replace(';', ','), "expires");
            if (expires == null || !int.TryParse(expires, out granted)) granted = registerExpires;
            if (renewal) events.OnSuccessToReRegister();
            else events.OnSuccessToRegister();
            if (reRegister != null) reRegister.Dispose();
            reRegister = After(Math.Max(1, granted * 9 / 10) * 1000, () =>
            {
                if (sip == null) return;
                events.OnTryingToReRegister();
                SendRegister(sip, registerExpires, r => Registered(r, true));
            });
        }

        public bool EnableKeepAlive(int seconds)
        {
            if (sip == null) return Fail(10);
            if (seconds <= 0) return Fail(33);
            if (keepAlive != null) keepAlive.Dispose();
            Socket socket = sip;
            keepAlive = new Timer(_ => Send(socket, "\r\n\r\n", proxy), null, seconds * 1000, seconds * 1000);
            return true;
        }

        // ---- Codecs ----

        public void DeselectAllVoiceCodec()
        {
            codecs.Clear();
        }

        public bool SelectVoiceCodec(int codecNo)
        {
            if (codecNo < 0 || codecNo >= CodecNames.Length) return Fail(23);
            if (!codecs.Contains(codecNo)) codecs.Add(codecNo);
            return true;
        }

        public bool DeselectVoiceCodec(int codecNo)
        {
            if (codecNo < 0 || codecNo >= CodecNames.Length) return Fail(23);
            codecs.Remove(codecNo);
            return true;
        }

        string Sdp(Line line, IEnumerable<int> offer)
        {
            string[] names = offer.Select(c => CodecNames[c]).ToArray();
            StringBuilder b = new StringBuilder();
            b.Append("v=0\r\no=").Append(user).Append(" 1 1 IN IP4 ").Append(myIP).Append("\r\ns=-\r\nc=IN IP4 ").Append(myIP).Append("\r\nt=0 0\r\n");
            b.Append("m=audio ").Append(line.Port).Append(" RTP/AVP ").Append(string.Join(" ", names.Select(n => n.Split(' ')[0]))).Append("\r\n");
            foreach (string name in names) b.Append("a=rtpmap:").Append(name).Append("\r\n");
            b.Append("a=sendrecv\r\n");
            return b.ToString();
        }

        /// <summary>The far end's RTP address and port from its SDP.</summary>
        static void Media(string sdp, out string ip, out int port, out int[] payloads)
        {
            ip = "";
            port = 0;
            payloads = new int[0];
            foreach (string l in sdp.Split(new[] { "\r\n", "\n" }, StringSplitOptions.RemoveEmptyEntries))
            {
                if (l.StartsWith("c=IN IP4 ", StringComparison.Ordinal)) ip = l.Substring(9).Trim();
                if (l.StartsWith("m=audio ", StringComparison.Ordinal))
                {
                    string[] f = l.Split(' ');
                    int.TryParse(f[1], out port);
                    payloads = f.Skip(3).Select(p => { int n; return int.TryParse(p, out n) ? n : -1; }).ToArray();
                }
            }
        }

        // ---- Calls ----

        public bool IsLineBusy(int lineNo)
        {
            Line line = OpenedLine(lineNo);
            return line != null && line.State != CallState.Idle;
        }

        /// <summary>
        /// Only -1 for both ids passes. Any other input id fails with 14, and otherwise any other
        /// output id fails with 15, because the stub has no devices to choose from. The control
        /// accepts the ids of the devices it finds.
        /// </summary>
        static bool DefaultDevices(int inputDeviceId, int outputDeviceId, out int code)
        {
            code = inputDeviceId != -1 ? 14 : outputDeviceId != -1 ? 15 : 0;
            return code == 0;
        }

        Line FreeLine(int lineNo)
        {
            if (sip == null)
            {
                Fail(10);
                return null;
            }
            Line line = OpenedLine(lineNo);
            if (line != null && line.State != CallState.Idle)
            {
                Fail(30);
                return null;
            }
            return line;
        }

        public bool DialCall(int lineNo, string dialNo, int inputDeviceId, int outputDeviceId)
        {
            Line line = FreeLine(lineNo);
            if (line == null) return false;
            if (!ValidUser(dialNo)) return Fail(22);
            if (codecs.Count == 0) return Fail(24);
            int device;
            if (!DefaultDevices(inputDeviceId, outputDeviceId, out device)) return Fail(device);
            string target = UriOf(dialNo);
            Transaction t = NewTransaction("INVITE", target, null);
            t.Body = Sdp(line, codecs);
            t.ContentType = "application/sdp";
            line.State = CallState.Calling;
            line.Cancelled = false;
            line.Dialog = new Dialog { CallId = t.CallId, LocalTag = t.FromTag, RemoteUri = target, Target = target, CSeq = 1 };
            line.Invite = t;
            t.Provisional = response =>
            {
                if (line.Invite != t || line.Cancelled) return;
                events.OnProvisionalResponse(lineNo, response.Status, response.Reason);
            };
            t.Final = response => Answered(lineNo, line, t, response);
            line.InviteBranch = SendRequest(t, null);
            line.NoAnswer = After(32000, () =>
            {
                if (line.Dialog == null || line.Dialog.CallId != t.CallId || line.State != CallState.Calling) return;
                CancelInvite(line);
                EndCall(line);
                events.OnFailToConnect(lineNo);
            });
            Post(() => events.OnConnecting(lineNo));
            return true;
        }

        void Answered(int lineNo, Line line, Transaction t, Message response)
        {
            bool current = line.Dialog != null && line.Dialog.CallId == t.CallId && !line.Cancelled;
            string contact = UriIn(response["Contact"]);
            if (response.Status >= 300 || !current)
            {
                SendAck(t, response, t.Uri);
                if (response.Status < 300)
                {
                    // Answered after it was given up: that call ends at once.
                    Dialog late = new Dialog { CallId = t.CallId, LocalTag = t.FromTag, RemoteTag = Tag(response["To"]), RemoteUri = t.Uri, Target = contact ?? t.Uri, CSeq = t.CSeq };
                    SendRequest(InDialog(late, "BYE", _ => { }), null);
                }
                if (!current) return;
                EndCall(line);
                if (response.Status < 400) events.OnRedirectionResponse(lineNo, response.Status, response.Reason, contact ?? "");
                else if (response.Status < 500) events.OnRequestFailureResponse(lineNo, response.Status, response.Reason);
                else if (response.Status < 600) events.OnServerFailureResponse(lineNo, response.Status, response.Reason);
                else events.OnGeneralFailureResponse(lineNo, response.Status, response.Reason);
                return;
            }
            line.NoAnswer.Dispose();
            line.NoAnswer = null;
            line.Dialog.RemoteTag = Tag(response["To"]);
            line.Dialog.Target = contact ?? t.Uri;
            line.Dialog.CSeq = t.CSeq;
            SendAck(t, response, line.Dialog.Target);
            line.State = CallState.Connected;
            line.Invite = null;
            string ip;
            int port;
            int[] payloads;
            Media(response.Body, out ip, out port, out payloads);
            events.OnSuccessToConnect(lineNo, ip, port);
        }

        void CancelInvite(Line line)
        {
            Transaction invite = line.Invite;
            if (invite == null || !transactions.ContainsKey(line.InviteBranch)) return;
            line.Cancelled = true;
            SendRequest(new Transaction { Method = "CANCEL", Uri = invite.Uri, CallId = invite.CallId, FromTag = invite.FromTag, CSeq = invite.CSeq, Socket = sip }, null, line.InviteBranch);
        }

        public bool Disconnect(int lineNo)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            if (line.State == CallState.Idle) return Fail(34);
            if (line.State == CallState.Calling) CancelInvite(line);
            else SendRequest(InDialog(line.Dialog, "BYE", _ => { }), null);
            EndCall(line);
            return true;
        }

        public bool AcceptCall(int lineNo, string callId, int inputDeviceId, int outputDeviceId)
        {
            Line line = FreeLine(lineNo);
            if (line == null) return false;
            Message invite;
            if (callId == null || !incoming.TryGetValue(callId, out invite)) return Fail(32);
            if (codecs.Count == 0) return Fail(24);
            int device;
            if (!DefaultDevices(inputDeviceId, outputDeviceId, out device)) return Fail(device);
            string ip;
            int port;
            int[] payloads;
            Media(invite.Body, out ip, out port, out payloads);
            List<int> answer = codecs.Where(c => payloads.Contains(int.Parse(CodecNames[c].Split(' ')[0]))).ToList();
            incoming.Remove(callId);
            string tag = invite["X-Tag"];
            Respond(invite, 200, "OK", "", tag, Sdp(line, answer.Count > 0 ? answer : codecs));
            int cseq;
            int.TryParse((invite["CSeq"] ?? "0").Split(' ')[0], out cseq);
            line.Dialog = new Dialog { CallId = callId, LocalTag = tag, RemoteTag = Tag(invite["From"]), RemoteUri = UriIn(invite["From"]), Target = UriIn(invite["Contact"]) ?? UriIn(invite["From"]), CSeq = cseq + 100 };
            line.State = CallState.Connected;
            Post(() => events.OnSuccessToConnect(lineNo, ip, port));
            return true;
        }

        public bool RejectCall(string callId)
        {
            Message invite;
            if (sip == null) return Fail(10);
            if (callId == null || !incoming.TryGetValue(callId, out invite)) return Fail(32);
            incoming.Remove(callId);
            Respond(invite, 486, "Busy Here", "", invite["X-Tag"]);
            return true;
        }

        public bool HoldLine(int lineNo)
        {
            Line line = CallLine(lineNo);
            if (line == null) return false;
            line.Hold = true;
            return true;
        }

        public bool UnHoldLine(int lineNo)
        {
            Line line = CallLine(lineNo);
            if (line == null) return false;
            line.Hold = false;
            return true;
        }

        void Refer(int lineNo, Line line, string referTo)
        {
            Transaction t = InDialog(line.Dialog, "REFER", response =>
            {
                if (response.Status < 300) events.OnCallTransferAccepted(lineNo);
                else events.OnFailToTransfer(lineNo, response.Status, response.Reason);
            });
            t.Extra.Add("Refer-To: <" + referTo + ">");
            t.Extra.Add("Referred-By: <" + MyUri + ">");
            SendRequest(t, null);
        }

        public bool TransferCallEx(int lineNo, string toUserName)
        {
            Line line = CallLine(lineNo);
            if (line == null) return false;
            if (!ValidUser(toUserName)) return Fail(22);
            Refer(lineNo, line, UriOf(toUserName));
            return true;
        }

        public bool JoinTwoLine(int lineNoA, int lineNoB)
        {
            Line a = CallLine(lineNoA);
            if (a == null) return false;
            Line b = CallLine(lineNoB);
            if (b == null) return false;
            if (a == b) return Fail(33);
            Dialog d = b.Dialog;
            Refer(lineNoA, a, d.Target + "?Replaces=" + Uri.EscapeDataString(d.CallId + ";to-tag=" + d.RemoteTag + ";from-tag=" + d.LocalTag));
            return true;
        }

        public bool DigitDTMF(int lineNo, string digit)
        {
            Line line = CallLine(lineNo);
            if (line == null) return false;
            if (string.IsNullOrEmpty(digit) || digit.Length != 1 || "0123456789*#ABCD".IndexOf(digit[0]) < 0) return Fail(33);
            // With inband DTMF the digit would travel in the audio. Since no RTP is sent, this
            // returns true and nothing reaches the far end, while the control plays the tone into
            // the call.
            if (line.InbandDTMF) return true;
            Transaction t = InDialog(line.Dialog, "INFO", _ => { });
            t.ContentType = "application/dtmf-relay";
            t.Body = "Signal=" + digit + "\r\nDuration=160\r\n";
            SendRequest(t, null);
            return true;
        }

        public bool EnableForceInbandDTMF(int lineNo)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            line.InbandDTMF = true;
            return true;
        }

        public bool DisableForceInbandDTMF(int lineNo)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            line.InbandDTMF = false;
            return true;
        }

        public void EnableDonotDisturb()
        {
            doNotDisturb = true;
        }

        public void DisableDonotDisturb()
        {
            doNotDisturb = false;
        }

        public bool ForwardCall(bool enable, string toUserName)
        {
            if (enable && !ValidUser(toUserName)) return Fail(22);
            forward = enable;
            forwardTo = toUserName;
            return true;
        }

        // ---- Chat ----

        void Subscribe(string userName, int expires)
        {
            Transaction t = NewTransaction("SUBSCRIBE", UriOf(userName), _ => { });
            t.Extra.Add("Event: presence");
            t.Extra.Add("Accept: application/pidf+xml");
            t.Extra.Add("Expires: " + expires);
            SendRequest(t, null);
        }

        public bool ChatAddContact(string userName)
        {
            if (sip == null) return Fail(10);
            if (!ValidUser(userName)) return Fail(43);
            Subscribe(userName, 3600);
            if (!contacts.Contains(userName)) contacts.Add(userName);
            return true;
        }

        public bool ChatRemoveContact(string userName)
        {
            if (sip == null) return Fail(10);
            if (!contacts.Contains(userName)) return Fail(40);
            Subscribe(userName, 0);
            contacts.Remove(userName);
            return true;
        }

        public bool ChatSendMessageText(string userName, string msgText, int msgType, int userValue32bit)
        {
            if (sip == null) return Fail(10);
            if (!ValidUser(userName)) return Fail(22);
            Transaction t = NewTransaction("MESSAGE", UriOf(userName), response =>
            {
                if (response.Status < 300) events.OnChatSendMsgTextSuccess(userName, msgText, userValue32bit);
                else events.OnChatSendMsgTextFail(userName, response.Status, response.Reason, msgText, userValue32bit);
            });
            t.ContentType = "text/plain";
            t.Body = msgText ?? "";
            SendRequest(t, null);
            return true;
        }

        // ---- Sound: kept as state, no device ----

        public bool MuteMic(bool mute)
        {
            muteMic = mute;
            return true;
        }

        public bool MuteSpk(bool mute)
        {
            muteSpk = mute;
            return true;
        }

        public int GetMicVolume()
        {
            return micVolume;
        }

        public bool SetMicVolume(int volume)
        {
            if (volume < 0 || volume > 255) return Fail(33);
            micVolume = volume;
            return true;
        }

        public int GetSpkVolume()
        {
            return spkVolume;
        }

        public bool SetSpkVolume(int volume)
        {
            if (volume < 0 || volume > 255) return Fail(33);
            spkVolume = volume;
            return true;
        }

        public bool EnableMicBoost()
        {
            return micBoost = true;
        }

        public bool DisableMicBoost()
        {
            micBoost = false;
            return true;
        }

        public bool IsMicBoostEnable()
        {
            return micBoost;
        }

        public bool EnableAGC(int level)
        {
            if (level < 0 || level > 32767) return Fail(33);
            return agc = true;
        }

        public bool DisableAGC()
        {
            agc = false;
            return true;
        }

        public bool EnableEchoNoiseCancellation()
        {
            return echo = true;
        }

        public bool DisableEchoNoiseCancellation()
        {
            echo = false;
            return true;
        }

        /// <summary>
        /// Both device totals are always 0, and both name lookups always fail with 33, whatever the
        /// machine has. The control reports the sound devices it finds.
        /// </summary>
        public int GetAudioInDevTotal()
        {
            return 0;
        }

        public int GetAudioOutDevTotal()
        {
            return 0;
        }

        public string GetAudioInDevName(int deviceId)
        {
            Fail(33);
            return "";
        }

        public string GetAudioOutDevName(int deviceId)
        {
            Fail(33);
            return "";
        }

        public bool MuteLineSPK(int lineNo, bool enable)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            line.MuteSpk = enable;
            return true;
        }

        public bool MuteLineMIC(int lineNo, bool enable)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            line.MuteMic = enable;
            return true;
        }

        /// <summary>Channel 0 is both speakers, 1 the left only, 2 the right only, 3 none.</summary>
        public bool LineVoiceChannelSPK(int lineNo, int channel)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            if (channel < 0 || channel > 3) return Fail(33);
            line.Channel = channel;
            return true;
        }

        public bool ConfAllowLine(int lineNo, bool allowListen, bool allowSpeak)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            line.ListenConf = allowListen;
            line.SpeakConf = allowSpeak;
            return true;
        }

        public bool VoiceChanger(int pitch)
        {
            if (pitch < -12 || pitch > 12) return Fail(33);
            this.pitch = pitch;
            return true;
        }

        /// <summary>The level (0 to 100) of what a playing wave plays now; 0 when nothing plays.</summary>
        int Level(bool heard)
        {
            foreach (Line line in lines)
            {
                Wave w = line == null ? null : line.Wave;
                if (w == null || !w.Playing || (heard && !w.Listen) || w.Bits != 16) continue;
                int at = Math.Min(Position(w), w.Data.Length) & ~1;
                int peak = 0;
                for (int i = at; i < Math.Min(at + w.BytesPerSecond / 20, w.Data.Length - 1); i += 2) peak = Math.Max(peak, Math.Abs((int)BitConverter.ToInt16(w.Data, i)));
                return peak * 100 / 32768;
            }
            return 0;
        }

        public int GetMicSoundLevel()
        {
            // With no microphone, this level comes from the first 16-bit wave any line is playing,
            // listened or not. The speaker level below counts only waves started with listen set.
            // The control measures the sound devices instead.
            return muteMic ? 0 : Level(false);
        }

        public int GetSpkSoundLevel()
        {
            return muteSpk ? 0 : Level(true);
        }

        // ---- Wave playing and recording ----

        static int Position(Wave w)
        {
            if (!w.Playing) return w.Position;
            long moved = (long)((DateTime.UtcNow - w.Since).TotalSeconds * w.BytesPerSecond);
            int align = w.Channels * w.Bits / 8;
            return (int)Math.Min(w.Data.Length, w.Position + moved / align * align);
        }

        /// <summary>Stops a wave where it is now (or at its end), keeping what it played into a recording line.</summary>
        void Halt(Line line, bool atEnd = false)
        {
            Wave w = line.Wave;
            if (w == null || !w.Playing) return;
            w.Position = atEnd ? w.Data.Length : Position(w);
            w.Playing = false;
            if (w.Done != null) w.Done.Dispose();
            Flush(line);
        }

        void Flush(Line line)
        {
            Wave w = line.Wave;
            int to = Position(w);
            if (line.Recording && to > w.Flushed)
            {
                line.Recorded.Write(w.Data, w.Flushed, to - w.Flushed);
                line.RecordedFormat = w;
            }
            w.Flushed = to;
        }

        static void StopWave(Wave w)
        {
            if (w != null && w.Done != null) w.Done.Dispose();
        }

        public bool PlayWaveOpen(int lineNo, string fileName)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            byte[] bytes;
            try
            {
                bytes = File.ReadAllBytes(fileName);
            }
            catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException || ex is ArgumentException || ex is NotSupportedException)
            {
                return Fail(21);
            }
            if (bytes.Length < 12 || Encoding.ASCII.GetString(bytes, 0, 4) != "RIFF" || Encoding.ASCII.GetString(bytes, 8, 4) != "WAVE") return Fail(35);
            Wave w = new Wave();
            bool format = false;
            for (int at = 12; at + 8 <= bytes.Length;)
            {
                string id = Encoding.ASCII.GetString(bytes, at, 4);
                int size = BitConverter.ToInt32(bytes, at + 4);
                if (size < 0 || at + 8 + size > bytes.Length) size = bytes.Length - at - 8;
                if (id == "fmt " && size >= 16)
                {
                    if (BitConverter.ToInt16(bytes, at + 8) != 1) return Fail(37);
                    w.Channels = BitConverter.ToInt16(bytes, at + 10);
                    w.Rate = BitConverter.ToInt32(bytes, at + 12);
                    w.Bits = BitConverter.ToInt16(bytes, at + 22);
                    format = true;
                }
                else if (id == "data")
                {
                    w.Data = new byte[size];
                    Array.Copy(bytes, at + 8, w.Data, 0, size);
                }
                at += 8 + size + (size & 1);
            }
            if (!format || w.Data == null) return Fail(35);
            if (w.Channels < 1 || w.Rate < 1 || (w.Bits != 8 && w.Bits != 16)) return Fail(37);
            Halt(line);
            StopWave(line.Wave);
            line.Wave = w;
            return true;
        }

        Wave OpenedWave(int lineNo, out Line line)
        {
            line = OpenedLine(lineNo);
            if (line == null) return null;
            if (line.Wave == null) Fail(21);
            return line.Wave;
        }

        public bool PlayWaveStart(int lineNo, bool listen)
        {
            Line line;
            Wave w = OpenedWave(lineNo, out line);
            if (w == null) return false;
            if (w.Playing) return true;
            if (w.Position >= w.Data.Length) w.Position = 0;
            w.Flushed = w.Position;
            w.Listen = listen;
            w.Playing = true;
            w.Since = DateTime.UtcNow;
            Schedule(lineNo, line);
            return true;
        }

        void Schedule(int lineNo, Line line)
        {
            Wave w = line.Wave;
            if (w.Done != null) w.Done.Dispose();
            int left = (int)((long)(w.Data.Length - Position(w)) * 1000 / w.BytesPerSecond);
            w.Done = After(left, () =>
            {
                if (line.Wave != w || !w.Playing) return;
                Halt(line, true);
                events.OnPlayWaveDone(lineNo);
            });
        }

        public int PlayWavePosition(int lineNo)
        {
            Line line;
            Wave w = OpenedWave(lineNo, out line);
            return w == null ? 0 : Position(w) / w.BytesPerSecond;
        }

        public bool PlayWaveSkipTo(int lineNo, int seconds)
        {
            Line line;
            Wave w = OpenedWave(lineNo, out line);
            if (w == null) return false;
            long to = (long)seconds * w.BytesPerSecond;
            if (seconds < 0 || to > w.Data.Length) return Fail(33);
            bool playing = w.Playing;
            Halt(line);
            w.Position = w.Flushed = (int)to;
            if (playing)
            {
                w.Playing = true;
                w.Since = DateTime.UtcNow;
                Schedule(lineNo, line);
            }
            return true;
        }

        public bool PlayWavePause(int lineNo)
        {
            Line line;
            if (OpenedWave(lineNo, out line) == null) return false;
            Halt(line);
            return true;
        }

        public bool PlayWaveStop(int lineNo)
        {
            Line line;
            Wave w = OpenedWave(lineNo, out line);
            if (w == null) return false;
            Halt(line);
            w.Position = 0;
            return true;
        }

        /// <summary>
        /// The recordVoice and recordCompress arguments are ignored. Only the wave bytes this line
        /// plays while recording go into the recording, and no call audio does.
        /// SaveRecordingToWaveFile then writes those bytes as uncompressed PCM in the format of the
        /// last wave flushed, or as 8000 Hz, 16-bit mono if none was.
        /// </summary>
        public bool StartRecording(int lineNo, int recordVoice, bool recordCompress)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            if (line.Wave != null && line.Wave.Playing) Flush(line);
            line.Recording = true;
            return true;
        }

        public bool StopRecording(int lineNo)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            if (line.Wave != null && line.Wave.Playing) Flush(line);
            line.Recording = false;
            return true;
        }

        public bool ResetRecording(int lineNo)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            if (line.Wave != null && line.Wave.Playing) line.Wave.Flushed = Position(line.Wave);
            line.Recorded.SetLength(0);
            return true;
        }

        public bool SaveRecordingToWaveFile(int lineNo, string fileName)
        {
            Line line = OpenedLine(lineNo);
            if (line == null) return false;
            if (line.Wave != null && line.Wave.Playing) Flush(line);
            Wave f = line.RecordedFormat ?? new Wave { Channels = 1, Rate = 8000, Bits = 16 };
            byte[] data = line.Recorded.ToArray();
            try
            {
                using (BinaryWriter w = new BinaryWriter(File.Create(fileName)))
                {
                    w.Write(Encoding.ASCII.GetBytes("RIFF"));
                    w.Write(36 + data.Length);
                    w.Write(Encoding.ASCII.GetBytes("WAVEfmt "));
                    w.Write(16);
                    w.Write((short)1);
                    w.Write(f.Channels);
                    w.Write(f.Rate);
                    w.Write(f.BytesPerSecond);
                    w.Write((short)(f.Channels * f.Bits / 8));
                    w.Write(f.Bits);
                    w.Write(Encoding.ASCII.GetBytes("data"));
                    w.Write(data.Length);
                    w.Write(data);
                }
            }
            catch (Exception ex) when (ex is IOException || ex is UnauthorizedAccessException || ex is ArgumentException || ex is NotSupportedException)
            {
                return Fail(36);
            }
            return true;
        }
    }
}
