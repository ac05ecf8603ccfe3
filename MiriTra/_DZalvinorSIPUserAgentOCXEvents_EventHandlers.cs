/*
 * Declares one delegate type for each event of the control, so managed code can attach handlers
 * whose parameter lists match the COM event signatures. Each delegate returns void and is marked
 * ComVisible(false), which keeps these managed-only types out of anything exported to COM. String
 * parameters carry MarshalAs BStr, so they cross the COM boundary as BSTRs and reach handlers as
 * managed strings; int and bool parameters use default marshaling. Call events name the call by an
 * integer LineNo, incoming-call events use a string CallId instead, and registration, chat,
 * voicemail and diagnostic events carry neither. The delegates hold no state and impose no call
 * order.
 */
namespace MiriTra
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// A handler gets only the line number here; a refused transfer arrives through the separate
    /// OnFailToTransfer delegate, which adds a status code and reason phrase.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler(int LineNo);
    /// <summary>
    /// StatusId is a plain int with no mapping to named states in these declarations, so handlers
    /// must interpret the raw value themselves.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName, int StatusId);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string MsgText);
    /// <summary>
    /// Typing start and stop share the same single-string signature, so one method taking a string
    /// can be attached to both delegates.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName);
    /// <summary>
    /// The failure form adds StatusCode and ReasonPhrase to the success form's UserName, MsgText
    /// and UserValue32bit. A handler for both outcomes can therefore read the same three shared
    /// values from either one.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase, [MarshalAs(UnmanagedType.BStr)] string MsgText, int UserValue32bit);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string MsgText, int UserValue32bit);
    /// <summary>
    /// Unlike the text-send pair, the typing-notice pair carries no message text, only the user,
    /// the 32-bit value and, on failure, the status code and reason phrase.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase, int UserValue32bit);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler([MarshalAs(UnmanagedType.BStr)] string UserName, int UserValue32bit);
    /// <summary>
    /// Connecting and failing to connect pass only LineNo; the success delegate further down also
    /// carries an RTP IP and port.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler(int LineNo);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler(int LineNo, [MarshalAs(UnmanagedType.BStr)] string Digit);
    /// <summary>
    /// IsHuman has no MarshalAs attribute, so the marshaler applies its default bool conversion for
    /// this delegate.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler(int LineNo, bool IsHuman);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler(int LineNo);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler(int LineNo);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler(int LineNo);
    /// <summary>
    /// Register and ReRegister each have two failure delegates: this parameterless one and an Ex
    /// one that adds StatusCode and ReasonPhrase. A handler needing the status code must attach to
    /// the Ex form.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterEventHandler();
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler(int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterEventHandler();
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler(int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler(int LineNo);
    /// <summary>
    /// Unregistration has only the parameterless failure delegate, so no status code or reason
    /// phrase reaches handlers for it.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToUnRegisterEventHandler();
    /// <summary>
    /// General, provisional, request-failure and server-failure responses share the signature
    /// (LineNo, StatusCode, ReasonPhrase), so one method with that shape can be attached to all
    /// four.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler(int LineNo);
    /// <summary>
    /// Incoming-call delegates take a string CallId instead of LineNo, so a handler cannot index
    /// per-line state with it directly. The five strings arrive in the order CallId, DisplayName,
    /// UserName, FromURI, ToURI.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler([MarshalAs(UnmanagedType.BStr)] string CallId, [MarshalAs(UnmanagedType.BStr)] string DisplayName, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string FromURI, [MarshalAs(UnmanagedType.BStr)] string ToURI);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler([MarshalAs(UnmanagedType.BStr)] string CallId);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler([MarshalAs(UnmanagedType.BStr)] string CallId);
    /// <summary>
    /// The incoming and outgoing diagnostic delegates have the same shape: message text, peer IP as
    /// a string and port as an int, with From for incoming and To for outgoing.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler([MarshalAs(UnmanagedType.BStr)] string MsgSIP, [MarshalAs(UnmanagedType.BStr)] string FromIP, int FromPort);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler([MarshalAs(UnmanagedType.BStr)] string Msg);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler([MarshalAs(UnmanagedType.BStr)] string MsgSIP, [MarshalAs(UnmanagedType.BStr)] string ToIP, int ToPort);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler(int LineNo);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
    /// <summary>
    /// This is the only response delegate with a fourth parameter, the Contact string, placed after
    /// ReasonPhrase.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase, [MarshalAs(UnmanagedType.BStr)] string Contact);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler(int LineNo, int StatusCode, [MarshalAs(UnmanagedType.BStr)] string ReasonPhrase);
    [ComVisible(false)]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler(int LineNo);
    
    /// <summary>
    /// SuppressMessage only silences code-analysis rule CA1711, which checks type-name suffixes,
    /// for this name ending in EventHandler; it changes nothing at run time. The same attribute
    /// recurs on each delegate below.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler(int LineNo, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ToRTPIP, int ToRTPPort);
    
    /// <summary>
    /// The hold and unhold lifecycles each have trying, success and failure delegates plus HoldCall
    /// and UnHoldCall, and every one of them takes only LineNo.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler(int LineNo);
    
    /// <summary>
    /// Registration lifecycle delegates take no parameters, so handlers learn nothing beyond which
    /// stage fired; status details exist only on the Ex failure delegates.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToReRegisterEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToRegisterEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler(int LineNo);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnRegisterEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler(int LineNo);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnTryingToReRegisterEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnTryingToRegisterEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler(int LineNo);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnRegisterEventHandler();
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler(int LineNo);
    
    /// <summary>
    /// The four message counts are separate ints in the order new, old, new urgent, old urgent,
    /// followed by the account string; a swapped argument order in a handler would still compile.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler(bool IsMsgWaiting, int NewMsgCount, int OldMsgCount, int NewUrgentMsgCount, int OldUrgentMsgCount, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MsgAccount);
    
    /// <summary>
    /// DataPCM and SizePCM are both 32-bit ints, so the marshaler hands the handler two integers
    /// and no managed array or buffer.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler(int LineNo, int DataPCM, int SizePCM);
}
