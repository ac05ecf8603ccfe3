/*
 * Declares a managed view of a COM dispatch interface that exposes a SIP user agent's calls,
 * lines, audio devices, codecs, recording, wave playback, chat, headers and QoS. ComImport with
 * the Guid ties the interface to an existing COM definition, and InterfaceIsIDispatch makes the
 * runtime route every call through IDispatch::Invoke by DispId instead of through a vtable. The
 * type library flags mark it dispatchable and hidden from type browsers. No C# code implements it;
 * a caller obtains the interface from a COM object and calls its members directly.
 */
namespace MiriTra
{
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// _DZalvinorSIPUserAgentOCX Interface
    /// </summary>
    [ComImport()]
    [Guid("9858F01E-3474-40B6-996B-7867195B6A6C")]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DZalvinorSIPUserAgentOCX
    {
        
        /// <summary>
        /// Calls are matched to the component by DispId, not by member order or name. Renaming a C#
        /// method changes nothing, but changing a DispId sends the call to a different member. The
        /// shown DispIds run from 1 to 119 with no gaps or repeats.
        /// </summary>
        [DispId(1)]
        void UnInitialize();
        
        /// <summary>
        /// Each string parameter here and below is marshaled as a BSTR, and a null C# string
        /// arrives as a null BSTR. A failed HRESULT from Invoke surfaces as a COMException rather
        /// than as a false return.
        /// </summary>
        [DispId(2)]
        bool SetLicenceKey([MarshalAs(UnmanagedType.BStr)] string LicenceKey);
        
        /// <summary>
        /// The int comes back unchanged from the component, and nothing in this interface maps its
        /// values to meanings.
        /// </summary>
        [DispId(3)]
        int GetZalvinorObjectError();
        
        [DispId(4)]
        bool CloseLine(int LineNo);
        
        /// <summary>
        /// InputDeviceId and OutputDeviceId are plain ints. GetAudioInDevTotal, GetAudioInDevName
        /// and GetAudioInDevId, with their Out counterparts, are the members here that take or
        /// return device ids.
        /// </summary>
        [DispId(5)]
        bool Connect(int LineNo, [MarshalAs(UnmanagedType.BStr)] string ToURI, int InputDeviceId, int OutputDeviceId);
        
        [DispId(6)]
        bool Disconnect(int LineNo);
        
        /// <summary>
        /// AcceptCall identifies the call by its CallId string as well as by a line number, while
        /// RejectCall below takes only the CallId.
        /// </summary>
        [DispId(7)]
        bool AcceptCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string CallId, int InputDeviceId, int OutputDeviceId);
        
        [DispId(8)]
        bool RejectCall([MarshalAs(UnmanagedType.BStr)] string CallId);
        
        [DispId(9)]
        bool TransferCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string ToURI);
        
        [DispId(10)]
        bool HoldLine(int LineNo);
        
        [DispId(11)]
        bool UnHoldLine(int LineNo);
        
        /// <summary>
        /// Expire is passed through as an int with no unit stated in the code. UnRegisterToProxy is
        /// the matching member and takes no arguments.
        /// </summary>
        [DispId(12)]
        bool RegisterToProxy(int Expire);
        
        [DispId(13)]
        bool UnRegisterToProxy();
        
        [DispId(14)]
        bool IsLineOpen(int LineNo);
        
        [DispId(15)]
        bool IsLineHold(int LineNo);
        
        [DispId(16)]
        bool IsLineBusy(int LineNo);
        
        /// <summary>
        /// DisableKeepAlive returns void, so unlike EnableKeepAlive it gives the caller no result
        /// to check.
        /// </summary>
        [DispId(17)]
        bool EnableKeepAlive(int Seconds);
        
        [DispId(18)]
        void DisableKeepAlive();
        
        /// <summary>
        /// The all-codec members return void, while the single-codec SelectVoiceCodec and
        /// DeselectVoiceCodec return bool for each CodecNo.
        /// </summary>
        [DispId(19)]
        void DeselectAllVoiceCodec();
        
        [DispId(20)]
        void SelectAllVoiceCodec();
        
        [DispId(21)]
        bool SelectVoiceCodec(int CodecNo);
        
        [DispId(22)]
        bool DeselectVoiceCodec(int CodecNo);
        
        /// <summary>
        /// GetMyIP returns one BSTR. GetStartMyIP and GetNextMyIP further down split the same kind
        /// of lookup into a bool call and a string call.
        /// </summary>
        [DispId(23)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetMyIP();
        
        [DispId(24)]
        bool DigitDTMF(int LineNo, [MarshalAs(UnmanagedType.BStr)] string Digit);
        
        [DispId(25)]
        bool MuteMic(bool Mute);
        
        [DispId(26)]
        bool MuteSpk(bool Mute);
        
        [DispId(27)]
        int GetMicVolume();
        
        [DispId(28)]
        bool SetMicVolume(int Volume);
        
        [DispId(29)]
        int GetSpkVolume();
        
        [DispId(30)]
        bool SetSpkVolume(int Volume);
        
        [DispId(31)]
        bool EnableMicBoost();
        
        [DispId(32)]
        bool DisableMicBoost();
        
        [DispId(33)]
        bool IsMicBoostEnable();
        
        [DispId(34)]
        bool EnableAGC(int Level);
        
        [DispId(35)]
        bool DisableAGC();
        
        [DispId(36)]
        bool EnableEchoNoiseCancellation();
        
        [DispId(37)]
        bool DisableEchoNoiseCancellation();
        
        /// <summary>
        /// The recording members are spread across the DispId range. StartRecording sits at DispId
        /// 57, apart from the IsRecording, StopRecording, ResetRecording and
        /// SaveRecordingToWaveFile block.
        /// </summary>
        [DispId(38)]
        bool IsRecording(int LineNo);
        
        [DispId(39)]
        bool StopRecording(int LineNo);
        
        [DispId(40)]
        bool ResetRecording(int LineNo);
        
        [DispId(41)]
        bool SaveRecordingToWaveFile(int LineNo, [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(42)]
        bool IsWaveFilePlaying(int LineNo);
        
        /// <summary>
        /// The wave playback members take a line number, and PlayWaveClose is at DispId 78,
        /// separate from this block. PlayWaveSkipTo takes seconds, while PlayWaveTotalTime and
        /// PlayWavePosition return ints.
        /// </summary>
        [DispId(43)]
        bool PlayWaveOpen(int LineNo, [MarshalAs(UnmanagedType.BStr)] string FileName);
        
        [DispId(44)]
        bool PlayWaveSkipTo(int LineNo, int Seconds);
        
        [DispId(45)]
        int PlayWaveTotalTime(int LineNo);
        
        [DispId(46)]
        bool PlayWavePause(int LineNo);
        
        [DispId(47)]
        bool PlayWaveStart(int LineNo, bool Listen);
        
        [DispId(48)]
        bool PlayWaveStop(int LineNo);
        
        [DispId(49)]
        int PlayWavePosition(int LineNo);
        
        [DispId(50)]
        void EnableDonotDisturb();
        
        [DispId(51)]
        void DisableDonotDisturb();
        
        [DispId(52)]
        bool EnableForceInbandDTMF(int LineNo);
        
        [DispId(53)]
        bool DisableForceInbandDTMF(int LineNo);
        
        [DispId(54)]
        bool SetDTMFVolume(int Volume);
        
        [DispId(55)]
        int GetDTMFVolume();
        
        /// <summary>
        /// Arguments go to Invoke positionally, so reordering these ten parameters in C# would
        /// silently pass values into the wrong slots. Here SIPOutBoundProxy is the fifth argument
        /// and SIPProxy the sixth.
        /// </summary>
        [DispId(56)]
        bool Initialize(
                    bool BindToListenIP, 
                    [MarshalAs(UnmanagedType.BStr)] string ListenIP, 
                    int ListenPort, 
                    [MarshalAs(UnmanagedType.BStr)] string FromURI, 
                    [MarshalAs(UnmanagedType.BStr)] string SIPOutBoundProxy, 
                    [MarshalAs(UnmanagedType.BStr)] string SIPProxy, 
                    [MarshalAs(UnmanagedType.BStr)] string LoginId, 
                    [MarshalAs(UnmanagedType.BStr)] string LoginPwd, 
                    bool UseSoundDevice, 
                    int TotalLine);
        
        /// <summary>
        /// RecordVoice is an int and RecordCompress a bool. Both are passed through unchanged.
        /// </summary>
        [DispId(57)]
        bool StartRecording(int LineNo, int RecordVoice, bool RecordCompress);
        
        [DispId(58)]
        int GetMicSoundLevel();
        
        [DispId(59)]
        int GetSpkSoundLevel();
        
        [DispId(60)]
        int GetOutboundCodec(int LineNo);
        
        [DispId(61)]
        int GetInboundCodec(int LineNo);
        
        /// <summary>
        /// OpenLine optionally binds a receive address and port for the line, in the same way
        /// Initialize takes BindToListenIP with ListenIP and ListenPort.
        /// </summary>
        [DispId(62)]
        bool OpenLine(int LineNo, bool BindToRTPRxIP, [MarshalAs(UnmanagedType.BStr)] string RTPRxIP, int RTPRxPort);
        
        [DispId(63)]
        int GetAudioInDevTotal();
        
        [DispId(64)]
        int GetAudioOutDevTotal();
        
        [DispId(65)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAudioOutDevName(int DeviceId);
        
        [DispId(66)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetAudioInDevName(int DeviceId);
        
        [DispId(67)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetVersionSDK();
        
        [DispId(68)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetVersionFile();
        
        [DispId(69)]
        bool JoinTwoLine(int LineNoA, int LineNoB);
        
        [DispId(70)]
        void SetSessionLostTick(int Minute);
        
        [DispId(71)]
        bool MuteLineSPK(int LineNo, bool Enable);
        
        [DispId(72)]
        bool MuteLineMIC(int LineNo, bool Enable);
        
        [DispId(73)]
        bool SetSpkSoftVolume(int Volume);
        
        [DispId(74)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetCallId(int LineNo);
        
        /// <summary>
        /// InitializeEx reverses the proxy order used by Initialize. SIPProxy is the ninth argument
        /// and SIPOutBoundProxy the tenth, so a call ported from Initialize must swap them.
        /// </summary>
        [DispId(75)]
        bool InitializeEx(
                    bool BindToListenIP, 
                    [MarshalAs(UnmanagedType.BStr)] string ListenIP, 
                    int ListenPort, 
                    [MarshalAs(UnmanagedType.BStr)] string UserName, 
                    [MarshalAs(UnmanagedType.BStr)] string Login, 
                    [MarshalAs(UnmanagedType.BStr)] string LoginPwd, 
                    [MarshalAs(UnmanagedType.BStr)] string DisplayName, 
                    [MarshalAs(UnmanagedType.BStr)] string DomainRealm, 
                    [MarshalAs(UnmanagedType.BStr)] string SIPProxy, 
                    [MarshalAs(UnmanagedType.BStr)] string SIPOutBoundProxy, 
                    bool UseSoundDevice, 
                    int TotalLine);
        
        /// <summary>
        /// DialCall takes a DialNo string where Connect takes a ToURI, and both take the same line
        /// and device id arguments.
        /// </summary>
        [DispId(76)]
        bool DialCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string DialNo, int InputDeviceId, int OutputDeviceId);
        
        [DispId(77)]
        bool TransferCallEx(int LineNo, [MarshalAs(UnmanagedType.BStr)] string ToUserName);
        
        [DispId(78)]
        bool PlayWaveClose(int LineNo);
        
        [DispId(79)]
        bool SetLineSpkVol(int LineNo, int Volume);
        
        [DispId(80)]
        int GetLineSpkVol(int LineNo);
        
        [DispId(81)]
        bool SetUserAgentSIP([MarshalAs(UnmanagedType.BStr)] string UserAgentName);
        
        [DispId(82)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetUserAgentSIP();
        
        [DispId(83)]
        bool SetSubjectSDP([MarshalAs(UnmanagedType.BStr)] string SubjectSDP);
        
        [DispId(84)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetSubjectSDP();
        
        /// <summary>
        /// ConfAllowLine sets listening and speaking as two separate flags for one line.
        /// </summary>
        [DispId(85)]
        bool ConfAllowLine(int LineNo, bool AllowListen, bool AllowSpeak);
        
        [DispId(86)]
        bool LineVoiceChannelSPK(int LineNo, int Channel);
        
        [DispId(87)]
        bool ChatAddContact([MarshalAs(UnmanagedType.BStr)] string UserName);
        
        [DispId(88)]
        bool ChatRemoveContact([MarshalAs(UnmanagedType.BStr)] string UserName);
        
        [DispId(89)]
        bool ChatSendMessageTyping([MarshalAs(UnmanagedType.BStr)] string UserName, int UserValue32bit);
        
        [DispId(90)]
        bool ChatSetMyStatus(int StatusId);
        
        /// <summary>
        /// MsgType and UserValue32bit are passed through as ints. ChatSendMessageTyping takes the
        /// same 32-bit user value.
        /// </summary>
        [DispId(91)]
        bool ChatSendMessageText([MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string MsgText, int MsgType, int UserValue32bit);
        
        [DispId(92)]
        bool VoiceChanger(int Pitch);
        
        [DispId(93)]
        bool ForwardCall(bool Enable, [MarshalAs(UnmanagedType.BStr)] string ToUserName);
        
        [DispId(94)]
        bool GetStartMyIP();
        
        [DispId(95)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string GetNextMyIP();
        
        /// <summary>
        /// DataPCM and SizePCM are both 32-bit ints, so any buffer reference travels as a plain int
        /// value. PlayResetPCM is the matching member for the same line.
        /// </summary>
        [DispId(96)]
        bool PlayAddPCM(int LineNo, int DataPCM, int SizePCM);
        
        [DispId(97)]
        bool PlayResetPCM(int LineNo);
        
        [DispId(98)]
        bool CaptureStreamPCM(int LineNo, bool Enable);
        
        /// <summary>
        /// AnalysisTime, SilenceTime and SilenceCount are passed through unchanged as ints,
        /// alongside the Enable flag.
        /// </summary>
        [DispId(99)]
        bool DetectAMD(int LineNo, bool Enable, int AnalysisTime, int SilenceTime, int SilenceCount);
        
        [DispId(100)]
        int GetAudioInDevId(int DeviceId);
        
        [DispId(101)]
        int GetAudioOutDevId(int DeviceId);
        
        [DispId(102)]
        bool IsLineConnected(int LineNo);
        
        /// <summary>
        /// ConnectCall extends Connect with an explicit FromURI in front of the ToURI and device
        /// ids.
        /// </summary>
        [DispId(103)]
        bool ConnectCall(int LineNo, [MarshalAs(UnmanagedType.BStr)] string FromURI, [MarshalAs(UnmanagedType.BStr)] string ToURI, int InputDeviceId, int OutputDeviceId);
        
        /// <summary>
        /// Custom headers are keyed by line number and ReqId. RemoveCustomHeader removes one header
        /// by Name, and RemoveCustomHeaderAll clears every header for that pair.
        /// </summary>
        [DispId(104)]
        bool AddCustomHeader(int LineNo, int ReqId, [MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Value);
        
        [DispId(105)]
        bool RemoveCustomHeader(int LineNo, int ReqId, [MarshalAs(UnmanagedType.BStr)] string Name);
        
        [DispId(106)]
        bool RemoveCustomHeaderAll(int LineNo, int ReqId);
        
        /// <summary>
        /// The SIP QoS members take no line number, while the RTP QoS members below take one per
        /// line. Both deactivate calls return void.
        /// </summary>
        [DispId(107)]
        bool ActivateQosSIP(int PriorityQos);
        
        [DispId(108)]
        void DeactivateQosSIP();
        
        [DispId(109)]
        bool ActivateQosRTP(int LineNo, int PriorityQos);
        
        [DispId(110)]
        void DeactivateQosRTP(int LineNo);
        
        /// <summary>
        /// The Info and Rfc2833 DTMF members follow the same per-line enable and disable pattern as
        /// EnableForceInbandDTMF.
        /// </summary>
        [DispId(111)]
        bool EnableForceInfoDTMF(int LineNo);
        
        [DispId(112)]
        bool DisableForceInfoDTMF(int LineNo);
        
        [DispId(113)]
        bool EnableForceRfc2833DTMF(int LineNo);
        
        [DispId(114)]
        bool DisableForceRfc2833DTMF(int LineNo);
        
        [DispId(115)]
        int GetCountPacketLost(int LineNo);
        
        [DispId(116)]
        int GetSizeJitterBuffer(int LineNo);
        
        /// <summary>
        /// ChangeMEDIA takes a line number and the same input and output device id pair used by
        /// Connect and AcceptCall.
        /// </summary>
        [DispId(117)]
        bool ChangeMEDIA(int LineNo, int InputDeviceId, int OutputDeviceId);
        
        /// <summary>
        /// OpenMediaSecondry and CloseMediaSecondry take no line number. The open call takes only a
        /// pair of device ids, and the close call takes no arguments.
        /// </summary>
        [DispId(118)]
        bool OpenMediaSecondry(int InputDeviceId, int OutputDeviceId);
        
        [DispId(119)]
        bool CloseMediaSecondry();
    }
}
