/*
 * Declares the callbacks a COM control makes into managed code: SIP message text with a peer
 * address and port, registration progress, per-line call progress and hold state, incoming-call
 * notices, voicemail counts, chat results, audio values and detection results. An object
 * implementing the interface is called through IDispatch, so each callback is chosen by its
 * DispId, not by its name or position. The runtime supplies every member's marshaling, turning
 * each BStr argument into a System.String.
 */
namespace MiriTra
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with InterfaceIsIDispatch makes this a dispinterface, so calls arrive through
    /// IDispatch::Invoke, and the Guid is the interface ID COM uses to identify it. The DispIds run
    /// from 1 to 50 with no gaps or repeats, though some are written in hex (0x10 is 16, 0x1f is
    /// 31, 0x31 is 49). The caller invokes by number, so renumbering or reusing one sends that
    /// event to the wrong method.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), ComImport, Guid("747FAA95-5D00-4EA1-9F1F-035D2A88FDA4")]
    public interface _DZalvinorSIPUserAgentOCXEvents
    {
        /// <summary>
        /// MsgSIP, FromIP and FromPort arrive together for one message, while the outgoing twin
        /// below names the peer ToIP and ToPort. PreserveSig keeps the void signature as written,
        /// with no HRESULT translation.
        /// </summary>
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnIncomingDiagnostic([MarshalAs(UnmanagedType.BStr)] string MsgSIP, [MarshalAs(UnmanagedType.BStr)] string FromIP, int FromPort);
        [DispId(2), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnOutgoingDiagnostic([MarshalAs(UnmanagedType.BStr)] string MsgSIP, [MarshalAs(UnmanagedType.BStr)] string ToIP, int ToPort);
        /// <summary>
        /// Digit arrives as a string, not a char, and LineNo ties it to the same line numbering the
        /// call events use.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3), PreserveSig]
        void OnDTMFDigit(int LineNo, [MarshalAs(UnmanagedType.BStr)] string Digit);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnPlayWaveDone(int LineNo);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnMsgNOTIFY([MarshalAs(UnmanagedType.BStr)] string Msg);
        /// <summary>
        /// The unregister, register and re-register groups each come as trying, fail and success
        /// events with no arguments. Only the Ex variants at DispIds 30 and 31 add a StatusCode and
        /// ReasonPhrase for a failed attempt.
        /// </summary>
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        void OnTryingToUnRegister();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(7)]
        void OnFailToUnRegister();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(8)]
        void OnSuccessToUnRegister();
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        void OnTryingToRegister();
        [PreserveSig, DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnFailToRegister();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11), PreserveSig]
        void OnSuccessToRegister();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(12)]
        void OnFailToConnect(int LineNo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(13), PreserveSig]
        void OnConnecting(int LineNo);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(14)]
        void OnIncomingCallRingingStart([MarshalAs(UnmanagedType.BStr)] string CallId);
        [DispId(15), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnIncomingCallRingingStop([MarshalAs(UnmanagedType.BStr)] string CallId);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10), PreserveSig]
        void OnDisconnectCall(int LineNo);
        [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnCallTransferAccepted(int LineNo);
        [PreserveSig, DispId(0x12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnProvisionalResponse(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x13), PreserveSig]
        void OnRedirectionResponse(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase, [MarshalAs(UnmanagedType.BStr)] string Contact);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(20)]
        void OnRequestFailureResponse(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x15), PreserveSig]
        void OnServerFailureResponse(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
        [PreserveSig, DispId(0x16), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnGeneralFailureResponse(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
        [PreserveSig, DispId(0x17), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnSuccessToConnect(int LineNo, [MarshalAs(UnmanagedType.BStr)] string ToRTPIP, int ToRTPPort);
        [DispId(0x18), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnIncomingCall([MarshalAs(UnmanagedType.BStr)] string CallId, [MarshalAs(UnmanagedType.BStr)] string DisplayName, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string FromURI, [MarshalAs(UnmanagedType.BStr)] string ToURI);
        [DispId(0x19), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnVoiceMailMsg(bool IsMsgWaiting, int NewMsgCount, int OldMsgCount, int NewUrgentMsgCount, int OldUrgentMsgCount, [MarshalAs(UnmanagedType.BStr)] string MsgAccount);
        [DispId(0x1a), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnTryingToReRegister();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b), PreserveSig]
        void OnFailToReRegister();
        [DispId(0x1c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnSuccessToReRegister();
        [PreserveSig, DispId(0x1d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnFailToTransfer(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
        [DispId(30), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnFailToRegisterEx(int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f), PreserveSig]
        void OnFailToReRegisterEx(int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x20)]
        void OnSessionLostEvent(int LineNo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x21)]
        void OnSuccessToHold(int LineNo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x22), PreserveSig]
        void OnTryingToHold(int LineNo);
        [DispId(0x23), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnFailToHold(int LineNo);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x24), PreserveSig]
        void OnSuccessToUnHold(int LineNo);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void OnTryingToUnHold(int LineNo);
        [DispId(0x26), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnFailToUnHold(int LineNo);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x27)]
        void OnChatContactStatus([MarshalAs(UnmanagedType.BStr)] string UserName, int StatusId);
        [PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(40)]
        void OnChatSendMsgTextSuccess([MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string MsgText, int UserValue32bit);
        [DispId(0x29), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnChatSendMsgTextFail([MarshalAs(UnmanagedType.BStr)] string UserName, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase, [MarshalAs(UnmanagedType.BStr)] string MsgText, int UserValue32bit);
        [DispId(0x2a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig]
        void OnChatSendMsgTypingSuccess([MarshalAs(UnmanagedType.BStr)] string UserName, int UserValue32bit);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x2b)]
        void OnChatSendMsgTypingFail([MarshalAs(UnmanagedType.BStr)] string UserName, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase, int UserValue32bit);
        [DispId(0x2c), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnChatRecvMsgText([MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string MsgText);
        [DispId(0x2d), PreserveSig, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnChatRecvMsgTypingStart([MarshalAs(UnmanagedType.BStr)] string UserName);
        [PreserveSig, DispId(0x2e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnChatRecvMsgTypingStop([MarshalAs(UnmanagedType.BStr)] string UserName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x2f), PreserveSig]
        void OnVoiceStreamPCM(int LineNo, int DataPCM, int SizePCM);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), PreserveSig, DispId(0x30)]
        void OnDetectedAMD(int LineNo, bool IsHuman);
        [PreserveSig, DispId(0x31), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnHoldCall(int LineNo);
        [PreserveSig, DispId(50), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void OnUnHoldCall(int LineNo);
    }
}
