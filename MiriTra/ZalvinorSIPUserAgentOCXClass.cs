/*
 * Wraps a COM-creatable ActiveX control as a runtime-callable wrapper. The class has no managed
 * method bodies. Each extern method is forwarded by the runtime to the member of the COM object
 * whose dispatch id matches its DispId, and those ids run from 1 to 119 in declaration order.
 * Strings cross the boundary as BSTR, while line numbers, device ids, volumes, levels and flags
 * cross as plain int or bool with no checking, clamping or mapping on the managed side. For
 * example, HoldLine(2) reaches member id 10 with the int 2 unchanged, and whatever bool comes back
 * is the whole result. No call order is enforced in managed code, so any required sequence, such
 * as setting up the engine before using lines, is left to the COM object.
 */
namespace MiriTra {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ClassInterfaceType.None stops a class interface from being generated, so COM clients see
    /// only the implemented interfaces. The GUID is the CLSID used to create the object. FCanCreate
    /// and FControl mark it as creatable and as a control. The source-interfaces string is the
    /// null-separated list of event interface names, ended by a double null. The list names a
    /// single interface, and managed handlers attach to its events through the implemented _Event
    /// interface.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    [ComSourceInterfacesAttribute("MiriTra._DZalvinorSIPUserAgentOCXEvents\0\0")]
    [GuidAttribute("2935849A-3F6A-4DF8-8395-CF9AB3BE1835")]
    [TypeLibTypeAttribute(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComImportAttribute()]
    public class ZalvinorSIPUserAgentOCXClass : _DZalvinorSIPUserAgentOCX, ZalvinorSIPUserAgentOCX, _DZalvinorSIPUserAgentOCXEvents_Event {
        /// <summary>
        /// The runtime supplies the body (InternalCall) and forwards the call to the COM object.
        /// PreserveSig keeps the declared signature rather than rewriting it around an HRESULT. The
        /// void return gives the caller no result to check.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(1)]
        public virtual extern void UnInitialize();
        
        /// <summary>
        /// LicenceKey is declared as BStr. The marshaler builds a BSTR copy for the call and frees
        /// it when the call returns, and a null managed string arrives as a null BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(2)]
        public virtual extern bool SetLicenceKey([MarshalAs(UnmanagedType.BStr)] string LicenceKey);
        
        /// <summary>
        /// Returns a raw int with no managed enum or mapping applied, so its meaning is defined
        /// only by the COM object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(3)]
        public virtual extern int GetZalvinorObjectError();
        
        /// <summary>
        /// LineNo is passed by value with no managed bounds check. A negative or out-of-range value
        /// reaches the COM object unchanged, and the bool return is the only feedback, which holds
        /// for every per-line member below.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(4)]
        public virtual extern bool CloseLine(int LineNo);
        
        /// <summary>
        /// Arguments go out in declared order. ToURI becomes a BSTR, while the two device ids are
        /// plain ints of the same type that GetAudioInDevId and GetAudioOutDevId return.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(5)]
        public virtual extern bool Connect(int LineNo, [MarshalAs(UnmanagedType.BStr)] string ToURI, int InputDeviceId, int OutputDeviceId);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(6)]
        public virtual extern bool Disconnect(int LineNo);
        
        /// <summary>
        /// CallId is a BStr of the same type that GetCallId (DispId 74) returns per line. Passing a
        /// string from one to the other needs no conversion.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(7)]
        public virtual extern bool AcceptCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string CallId, int InputDeviceId, int OutputDeviceId);
        
        /// <summary>
        /// Unlike AcceptCall, this takes only the CallId string and no line number or device ids.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(8)]
        public virtual extern bool RejectCall([MarshalAs(UnmanagedType.BStr)] string CallId);
        
        /// <summary>
        /// ToURI is copied into a BSTR just for the call. Nothing on the managed side checks that
        /// the line is open or connected first.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(9)]
        public virtual extern bool TransferCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string ToURI);
        
        /// <summary>
        /// HoldLine and UnHoldLine (DispIds 10 and 11) take the same bare LineNo. Nothing in
        /// managed code tracks hold state between them, and IsLineHold asks the COM object instead.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(10)]
        public virtual extern bool HoldLine(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(11)]
        public virtual extern bool UnHoldLine(int LineNo);
        
        /// <summary>
        /// Expire is a raw int whose unit is defined by the COM object. Zero and negative values
        /// pass through unchanged.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(12)]
        public virtual extern bool RegisterToProxy(int Expire);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(13)]
        public virtual extern bool UnRegisterToProxy();
        
        /// <summary>
        /// IsLineOpen, IsLineHold and IsLineBusy each query the COM object on every call. Their
        /// results are not cached here, so two calls can disagree if the object changes state
        /// between them.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(14)]
        public virtual extern bool IsLineOpen(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(15)]
        public virtual extern bool IsLineHold(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(16)]
        public virtual extern bool IsLineBusy(int LineNo);
        
        /// <summary>
        /// Seconds is passed unchanged. DisableKeepAlive (DispId 18) takes no argument and returns
        /// void, so it gives no result to check.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(17)]
        public virtual extern bool EnableKeepAlive(int Seconds);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(18)]
        public virtual extern void DisableKeepAlive();
        
        /// <summary>
        /// DeselectAllVoiceCodec and SelectAllVoiceCodec return void. The per-codec
        /// SelectVoiceCodec and DeselectVoiceCodec take an int CodecNo and return bool, and no
        /// codec list is held on the managed side.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(19)]
        public virtual extern void DeselectAllVoiceCodec();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(20)]
        public virtual extern void SelectAllVoiceCodec();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(21)]
        public virtual extern bool SelectVoiceCodec(int CodecNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(22)]
        public virtual extern bool DeselectVoiceCodec(int CodecNo);
        
        /// <summary>
        /// The returned BSTR is turned into a managed string and its native copy is freed by the
        /// marshaler, so the caller has nothing to release. A null BSTR comes back as null.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(23)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetMyIP();
        
        /// <summary>
        /// Digit is a string rather than a char, so a multi-character value reaches the COM object
        /// as given.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(24)]
        public virtual extern bool DigitDTMF(int LineNo, [MarshalAs(UnmanagedType.BStr)] string Digit);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(25)]
        public virtual extern bool MuteMic(bool Mute);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(26)]
        public virtual extern bool MuteSpk(bool Mute);
        
        /// <summary>
        /// The volume getters and setters for mic, speaker, DTMF and per-line speaker exchange
        /// plain ints. No clamping or scaling happens here, so the valid range is whatever the COM
        /// object accepts.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(27)]
        public virtual extern int GetMicVolume();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(28)]
        public virtual extern bool SetMicVolume(int Volume);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(29)]
        public virtual extern int GetSpkVolume();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(30)]
        public virtual extern bool SetSpkVolume(int Volume);
        
        /// <summary>
        /// The enable and disable calls for mic boost, AGC and echo/noise cancellation each return
        /// bool. IsMicBoostEnable is the only matching query declared, so the state of the other
        /// two is not readable through this class.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(31)]
        public virtual extern bool EnableMicBoost();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(32)]
        public virtual extern bool DisableMicBoost();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(33)]
        public virtual extern bool IsMicBoostEnable();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(34)]
        public virtual extern bool EnableAGC(int Level);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(35)]
        public virtual extern bool DisableAGC();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(36)]
        public virtual extern bool EnableEchoNoiseCancellation();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(37)]
        public virtual extern bool DisableEchoNoiseCancellation();
        
        /// <summary>
        /// The recording members (IsRecording, StopRecording, ResetRecording,
        /// SaveRecordingToWaveFile and StartRecording at DispId 57) all key on the same LineNo.
        /// Nothing here records whether recording was started.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(38)]
        public virtual extern bool IsRecording(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(39)]
        public virtual extern bool StopRecording(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(40)]
        public virtual extern bool ResetRecording(int LineNo);
        
        /// <summary>
        /// FileName crosses as a BSTR exactly as given, with no path normalization or existence
        /// check on the managed side.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(41)]
        public virtual extern bool SaveRecordingToWaveFile(int LineNo, [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(42)]
        public virtual extern bool IsWaveFilePlaying(int LineNo);
        
        /// <summary>
        /// The wave playback members (Open, SkipTo, TotalTime, Pause, Start, Stop, Position and
        /// Close at DispId 78) share the LineNo key. Open and Close have DispIds 43 and 78, far
        /// apart, so grouping by id does not show the pairing.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(43)]
        public virtual extern bool PlayWaveOpen(int LineNo, [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(44)]
        public virtual extern bool PlayWaveSkipTo(int LineNo, int Seconds);
        
        /// <summary>
        /// PlayWaveTotalTime and PlayWavePosition return raw ints. PlayWaveSkipTo takes its target
        /// as an int named Seconds, so comparing the values assumes the COM object uses one unit
        /// for all three.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(45)]
        public virtual extern int PlayWaveTotalTime(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(46)]
        public virtual extern bool PlayWavePause(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(47)]
        public virtual extern bool PlayWaveStart(int LineNo, bool Listen);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(48)]
        public virtual extern bool PlayWaveStop(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(49)]
        public virtual extern int PlayWavePosition(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(50)]
        public virtual extern void EnableDonotDisturb();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(51)]
        public virtual extern void DisableDonotDisturb();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(52)]
        public virtual extern bool EnableForceInbandDTMF(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(53)]
        public virtual extern bool DisableForceInbandDTMF(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(54)]
        public virtual extern bool SetDTMFVolume(int Volume);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(55)]
        public virtual extern int GetDTMFVolume();
        
        /// <summary>
        /// Takes ten arguments: six BSTR strings, two bools and two ints. The marshaler frees each
        /// string copy when the call returns. TotalLine is passed unchanged, and nothing here
        /// limits the LineNo values later given to other members.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(56)]
        public virtual extern bool Initialize(bool BindToListenIP, [MarshalAs(UnmanagedType.BStr)] string ListenIP, int ListenPort, [MarshalAs(UnmanagedType.BStr)] string FromURI, [MarshalAs(UnmanagedType.BStr)] string SIPOutBoundProxy, [MarshalAs(UnmanagedType.BStr)] string SIPProxy, [MarshalAs(UnmanagedType.BStr)] string LoginId, [MarshalAs(UnmanagedType.BStr)] string LoginPwd, bool UseSoundDevice, int TotalLine);
        
        /// <summary>
        /// RecordVoice is an int and RecordCompress a bool, both passed through unchanged. This
        /// member sits at DispId 57, away from the other recording calls at 38 to 41.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(57)]
        public virtual extern bool StartRecording(int LineNo, int RecordVoice, bool RecordCompress);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(58)]
        public virtual extern int GetMicSoundLevel();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(59)]
        public virtual extern int GetSpkSoundLevel();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(60)]
        public virtual extern int GetOutboundCodec(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(61)]
        public virtual extern int GetInboundCodec(int LineNo);
        
        /// <summary>
        /// RTPRxIP and RTPRxPort are passed unchanged. BindToRTPRxIP is a separate bool, so the
        /// managed side does not tie the address to the flag.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(62)]
        public virtual extern bool OpenLine(int LineNo, bool BindToRTPRxIP, [MarshalAs(UnmanagedType.BStr)] string RTPRxIP, int RTPRxPort);
        
        /// <summary>
        /// The device totals are ints computed by the COM object on each call. The managed side
        /// does not cache them, so a later device change can give a different total.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(63)]
        public virtual extern int GetAudioInDevTotal();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(64)]
        public virtual extern int GetAudioOutDevTotal();
        
        /// <summary>
        /// The device name getters each take an int DeviceId and return a managed string built from
        /// the BSTR result, or null for a null BSTR.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(65)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetAudioOutDevName(int DeviceId);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(66)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetAudioInDevName(int DeviceId);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(67)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetVersionSDK();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(68)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetVersionFile();
        
        /// <summary>
        /// Two line numbers are passed with no managed check that they differ or are open.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(69)]
        public virtual extern bool JoinTwoLine(int LineNoA, int LineNoB);
        
        /// <summary>
        /// Minute is passed unchanged, and the void return gives no sign of whether the value was
        /// accepted.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(70)]
        public virtual extern void SetSessionLostTick(int Minute);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(71)]
        public virtual extern bool MuteLineSPK(int LineNo, bool Enable);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(72)]
        public virtual extern bool MuteLineMIC(int LineNo, bool Enable);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(73)]
        public virtual extern bool SetSpkSoftVolume(int Volume);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(74)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetCallId(int LineNo);
        
        /// <summary>
        /// Twelve arguments. SIPProxy comes before SIPOutBoundProxy here, while Initialize takes
        /// SIPOutBoundProxy first, so swapping calls between the two overloads without reordering
        /// passes the proxies into each other's slots.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(75)]
        public virtual extern bool InitializeEx(bool BindToListenIP, [MarshalAs(UnmanagedType.BStr)] string ListenIP, int ListenPort, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Login, [MarshalAs(UnmanagedType.BStr)] string LoginPwd, [MarshalAs(UnmanagedType.BStr)] string DisplayName, [MarshalAs(UnmanagedType.BStr)] string DomainRealm, [MarshalAs(UnmanagedType.BStr)] string SIPProxy, [MarshalAs(UnmanagedType.BStr)] string SIPOutBoundProxy, bool UseSoundDevice, int TotalLine);
        
        /// <summary>
        /// DialNo is a string of any form, copied into a BSTR as given. The two device ids follow
        /// the same int convention as Connect.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(76)]
        public virtual extern bool DialCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string DialNo, int InputDeviceId, int OutputDeviceId);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(77)]
        public virtual extern bool TransferCallEx(int LineNo, [MarshalAs(UnmanagedType.BStr)] string ToUserName);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(78)]
        public virtual extern bool PlayWaveClose(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(79)]
        public virtual extern bool SetLineSpkVol(int LineNo, int Volume);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(80)]
        public virtual extern int GetLineSpkVol(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(81)]
        public virtual extern bool SetUserAgentSIP([MarshalAs(UnmanagedType.BStr)] string UserAgentName);
        
        /// <summary>
        /// The UserAgent and SubjectSDP members come in set/get pairs that exchange BSTR strings.
        /// The setters return bool and the getters return a managed string that the caller does not
        /// release.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(82)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetUserAgentSIP();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(83)]
        public virtual extern bool SetSubjectSDP([MarshalAs(UnmanagedType.BStr)] string SubjectSDP);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(84)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetSubjectSDP();
        
        /// <summary>
        /// AllowListen and AllowSpeak are two independent bools, so all four combinations reach the
        /// COM object.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(85)]
        public virtual extern bool ConfAllowLine(int LineNo, bool AllowListen, bool AllowSpeak);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(86)]
        public virtual extern bool LineVoiceChannelSPK(int LineNo, int Channel);
        
        /// <summary>
        /// The chat members identify peers by a UserName string. UserValue32bit is an int passed
        /// through untouched, so the managed side gives it no meaning.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(87)]
        public virtual extern bool ChatAddContact([MarshalAs(UnmanagedType.BStr)] string UserName);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(88)]
        public virtual extern bool ChatRemoveContact([MarshalAs(UnmanagedType.BStr)] string UserName);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(89)]
        public virtual extern bool ChatSendMessageTyping([MarshalAs(UnmanagedType.BStr)] string UserName, int UserValue32bit);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(90)]
        public virtual extern bool ChatSetMyStatus(int StatusId);
        
        /// <summary>
        /// MsgType and UserValue32bit are plain ints alongside two BSTR strings. Nothing here
        /// validates that MsgText is non-empty.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(91)]
        public virtual extern bool ChatSendMessageText([MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string MsgText, int MsgType, int UserValue32bit);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(92)]
        public virtual extern bool VoiceChanger(int Pitch);
        
        /// <summary>
        /// Enable and ToUserName are independent, so a call with Enable false still sends the
        /// string.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(93)]
        public virtual extern bool ForwardCall(bool Enable, [MarshalAs(UnmanagedType.BStr)] string ToUserName);
        
        /// <summary>
        /// GetStartMyIP returns bool and GetNextMyIP returns a string. Any walk across several
        /// addresses depends on the COM object keeping position between calls, since no cursor is
        /// held here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(94)]
        public virtual extern bool GetStartMyIP();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(95)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetNextMyIP();
        
        /// <summary>
        /// DataPCM and SizePCM are plain 32-bit ints, not a managed array. The marshaler copies no
        /// buffer, and both values reach the COM object exactly as the caller computed them.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(96)]
        public virtual extern bool PlayAddPCM(int LineNo, int DataPCM, int SizePCM);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(97)]
        public virtual extern bool PlayResetPCM(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(98)]
        public virtual extern bool CaptureStreamPCM(int LineNo, bool Enable);
        
        /// <summary>
        /// The three timing and count parameters are passed unchanged, with no unit or range
        /// applied in managed code.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(99)]
        public virtual extern bool DetectAMD(int LineNo, bool Enable, int AnalysisTime, int SilenceTime, int SilenceCount);
        
        /// <summary>
        /// The argument and the result are both named device ids but typed only as int. The types
        /// cannot tell one from the other, so passing the wrong one to Connect or DialCall compiles
        /// without error.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(100)]
        public virtual extern int GetAudioInDevId(int DeviceId);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(101)]
        public virtual extern int GetAudioOutDevId(int DeviceId);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(102)]
        public virtual extern bool IsLineConnected(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(103)]
        public virtual extern bool ConnectCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string FromURI, [MarshalAs(UnmanagedType.BStr)] string ToURI, int InputDeviceId, int OutputDeviceId);
        
        /// <summary>
        /// ReqId is an int that the COM object interprets. The add, remove and remove-all header
        /// calls take the same LineNo and ReqId pair, and no header list is kept here.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(104)]
        public virtual extern bool AddCustomHeader(int LineNo, int ReqId, [MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(105)]
        public virtual extern bool RemoveCustomHeader(int LineNo, int ReqId, [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(106)]
        public virtual extern bool RemoveCustomHeaderAll(int LineNo, int ReqId);
        
        /// <summary>
        /// PriorityQos is a raw int. The SIP-level deactivate takes no argument, and the RTP-level
        /// pair is keyed by LineNo, with both deactivates returning void.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(107)]
        public virtual extern bool ActivateQosSIP(int PriorityQos);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(108)]
        public virtual extern void DeactivateQosSIP();
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(109)]
        public virtual extern bool ActivateQosRTP(int LineNo, int PriorityQos);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(110)]
        public virtual extern void DeactivateQosRTP(int LineNo);
        
        /// <summary>
        /// The INFO and RFC 2833 DTMF force switches come as per-line enable/disable pairs like the
        /// inband pair at DispIds 52 and 53. The managed side does not keep these modes mutually
        /// exclusive.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(111)]
        public virtual extern bool EnableForceInfoDTMF(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(112)]
        public virtual extern bool DisableForceInfoDTMF(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(113)]
        public virtual extern bool EnableForceRfc2833DTMF(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(114)]
        public virtual extern bool DisableForceRfc2833DTMF(int LineNo);
        
        /// <summary>
        /// Returns a raw int count computed by the COM object on each call. Overflow or reset
        /// behavior is not defined in managed code.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(115)]
        public virtual extern int GetCountPacketLost(int LineNo);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(116)]
        public virtual extern int GetSizeJitterBuffer(int LineNo);
        
        /// <summary>
        /// Swaps the device ids for one line using the same int convention as Connect and DialCall.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(117)]
        public virtual extern bool ChangeMEDIA(int LineNo, int InputDeviceId, int OutputDeviceId);
        
        /// <summary>
        /// OpenMediaSecondry and CloseMediaSecondry are a pair that takes no line number. No
        /// managed flag records whether the secondary media is open.
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(118)]
        public virtual extern bool OpenMediaSecondry(int InputDeviceId, int OutputDeviceId);
        
        [MethodImplAttribute(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispIdAttribute(119)]
        public virtual extern bool CloseMediaSecondry();
    }
}
