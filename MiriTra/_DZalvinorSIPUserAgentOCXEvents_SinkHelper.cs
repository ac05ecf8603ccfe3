/*
 * Forwards each event callback from the COM control to a delegate stored in a public field of the
 * same object, keeping the arguments and their order unchanged. Each interface method checks its
 * own field and invokes it only when the field is non-null. When the field is null, the event is
 * dropped without error, and nothing is queued for a handler assigned later. The internal
 * constructor starts every delegate field at null and the cookie at zero, so no event reaches a
 * handler until code in this assembly assigns that event's field. Because the fields are public
 * and read on every call, a handler can be replaced at any time and takes effect from the next
 * event.
 */
using System.Runtime.InteropServices;
namespace MiriTra
{
 /// <summary>
 /// Receives events raised by the COM control and forwards each to the matching delegate field. The
 /// class is sealed, hidden from the type library and exposes no class interface, so COM reaches it
 /// only through the _DZalvinorSIPUserAgentOCXEvents interface it implements.
 /// </summary>
 [TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
 public sealed class _DZalvinorSIPUserAgentOCXEvents_SinkHelper : _DZalvinorSIPUserAgentOCXEvents
 {
  /// <summary>
  /// Each field holds the handler for exactly one interface method, and null means that event is
  /// ignored. Assigning a field replaces the previous handler; a multicast delegate stored here
  /// runs all of its targets in invocation order.
  /// </summary>
  public _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler m_OnIncomingDiagnosticDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler m_OnOutgoingDiagnosticDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler m_OnDTMFDigitDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler m_OnPlayWaveDoneDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler m_OnMsgNOTIFYDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnRegisterEventHandler m_OnTryingToUnRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToUnRegisterEventHandler m_OnFailToUnRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnRegisterEventHandler m_OnSuccessToUnRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnTryingToRegisterEventHandler m_OnTryingToRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterEventHandler m_OnFailToRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToRegisterEventHandler m_OnSuccessToRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler m_OnFailToConnectDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler m_OnConnectingDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler m_OnIncomingCallRingingStartDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler m_OnIncomingCallRingingStopDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler m_OnDisconnectCallDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler m_OnCallTransferAcceptedDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler m_OnProvisionalResponseDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler m_OnRedirectionResponseDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler m_OnRequestFailureResponseDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler m_OnServerFailureResponseDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler m_OnGeneralFailureResponseDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler m_OnSuccessToConnectDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler m_OnIncomingCallDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler m_OnVoiceMailMsgDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnTryingToReRegisterEventHandler m_OnTryingToReRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterEventHandler m_OnFailToReRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToReRegisterEventHandler m_OnSuccessToReRegisterDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler m_OnFailToTransferDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler m_OnFailToRegisterExDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler m_OnFailToReRegisterExDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler m_OnSessionLostEventDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler m_OnSuccessToHoldDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler m_OnTryingToHoldDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler m_OnFailToHoldDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler m_OnSuccessToUnHoldDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler m_OnTryingToUnHoldDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler m_OnFailToUnHoldDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler m_OnChatContactStatusDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler m_OnChatSendMsgTextSuccessDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler m_OnChatSendMsgTextFailDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler m_OnChatSendMsgTypingSuccessDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler m_OnChatSendMsgTypingFailDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler m_OnChatRecvMsgTextDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler m_OnChatRecvMsgTypingStartDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler m_OnChatRecvMsgTypingStopDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler m_OnVoiceStreamPCMDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler m_OnDetectedAMDDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler m_OnHoldCallDelegate;
  public _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler m_OnUnHoldCallDelegate;
  /// <summary>
  /// Set to zero by the constructor and never read or written elsewhere in this class; any meaning
  /// it carries comes from the code that stores it.
  /// </summary>
  public int m_dwCookie;
  /// <summary>
  /// Every forwarding method follows this shape: test the field, invoke it with the received
  /// arguments, and return. The return inside the block leaves the method just as falling off the
  /// end would. An exception thrown by the handler is not caught here, so it propagates out of this
  /// method to whatever raised the event.
  /// </summary>
  public void OnIncomingDiagnostic(string msgSIP, string fromIP, int fromPort)
  {
   if(m_OnIncomingDiagnosticDelegate != null)
   {
    m_OnIncomingDiagnosticDelegate(msgSIP, fromIP, fromPort);
    return;
   }
  }
  /// <summary>
  /// Mirror of the incoming diagnostic event, except that the address and port describe the
  /// destination rather than the source. The message text is passed through untouched.
  /// </summary>
  public void OnOutgoingDiagnostic(string msgSIP, string toIP, int toPort)
  {
   if(m_OnOutgoingDiagnosticDelegate != null)
   {
    m_OnOutgoingDiagnosticDelegate(msgSIP, toIP, toPort);
    return;
   }
  }
  /// <summary>
  /// Argument names follow the event interface; only their position and type are fixed by it. A
  /// change to the order or types in any method signature must be made to the interface and the
  /// delegate type as well.
  /// </summary>
  public void OnDTMFDigit(int lineNo, string digit)
  {
   if(m_OnDTMFDigitDelegate != null)
   {
    m_OnDTMFDigitDelegate(lineNo, digit);
    return;
   }
  }
  /// <summary>
  /// Single-argument line events like this one pass only the line number, which the sink never
  /// checks or range-limits, so zero or negative values reach the handler as received.
  /// </summary>
  public void OnPlayWaveDone(int lineNo)
  {
   if(m_OnPlayWaveDoneDelegate != null)
   {
    m_OnPlayWaveDoneDelegate(lineNo);
    return;
   }
  }
  /// <summary>
  /// The notification text is forwarded as one string; the sink does not parse or split it, so an
  /// empty or null string reaches the handler unchanged.
  /// </summary>
  public void OnMsgNOTIFY(string msg)
  {
   if(m_OnMsgNOTIFYDelegate != null)
   {
    m_OnMsgNOTIFYDelegate(msg);
    return;
   }
  }
  /// <summary>
  /// The parameterless registration events (trying, fail, success, for register, unregister and
  /// re-register) carry no data. A handler can only learn that the event occurred, not why or on
  /// which line.
  /// </summary>
  public void OnTryingToUnRegister()
  {
   if(m_OnTryingToUnRegisterDelegate != null)
   {
    m_OnTryingToUnRegisterDelegate();
    return;
   }
  }
  public void OnFailToUnRegister()
  {
   if(m_OnFailToUnRegisterDelegate != null)
   {
    m_OnFailToUnRegisterDelegate();
    return;
   }
  }
  public void OnSuccessToUnRegister()
  {
   if(m_OnSuccessToUnRegisterDelegate != null)
   {
    m_OnSuccessToUnRegisterDelegate();
    return;
   }
  }
  public void OnTryingToRegister()
  {
   if(m_OnTryingToRegisterDelegate != null)
   {
    m_OnTryingToRegisterDelegate();
    return;
   }
  }
  public void OnFailToRegister()
  {
   if(m_OnFailToRegisterDelegate != null)
   {
    m_OnFailToRegisterDelegate();
    return;
   }
  }
  public void OnSuccessToRegister()
  {
   if(m_OnSuccessToRegisterDelegate != null)
   {
    m_OnSuccessToRegisterDelegate();
    return;
   }
  }
  /// <summary>
  /// From here, most call events take a line number as their first argument, which lets one handler
  /// tell simultaneous calls apart.
  /// </summary>
  public void OnFailToConnect(int lineNo)
  {
   if(m_OnFailToConnectDelegate != null)
   {
    m_OnFailToConnectDelegate(lineNo);
    return;
   }
  }
  public void OnConnecting(int lineNo)
  {
   if(m_OnConnectingDelegate != null)
   {
    m_OnConnectingDelegate(lineNo);
    return;
   }
  }
  /// <summary>
  /// The ringing events identify the call by its call-id string rather than a line number, so a
  /// handler matching these to line-based events must keep its own mapping.
  /// </summary>
  public void OnIncomingCallRingingStart(string callId)
  {
   if(m_OnIncomingCallRingingStartDelegate != null)
   {
    m_OnIncomingCallRingingStartDelegate(callId);
    return;
   }
  }
  public void OnIncomingCallRingingStop(string callId)
  {
   if(m_OnIncomingCallRingingStopDelegate != null)
   {
    m_OnIncomingCallRingingStopDelegate(callId);
    return;
   }
  }
  public void OnDisconnectCall(int lineNo)
  {
   if(m_OnDisconnectCallDelegate != null)
   {
    m_OnDisconnectCallDelegate(lineNo);
    return;
   }
  }
  public void OnCallTransferAccepted(int lineNo)
  {
   if(m_OnCallTransferAcceptedDelegate != null)
   {
    m_OnCallTransferAcceptedDelegate(lineNo);
    return;
   }
  }
  /// <summary>
  /// The response events share the shape line number, numeric status code and reason text. The sink
  /// does not choose between them by status code; whichever interface method the control calls
  /// decides which field runs, so a handler sees only the codes the control routes to that event.
  /// </summary>
  public void OnProvisionalResponse(int lineNo, int statusCode, string reasonPhrase)
  {
   if(m_OnProvisionalResponseDelegate != null)
   {
    m_OnProvisionalResponseDelegate(lineNo, statusCode, reasonPhrase);
    return;
   }
  }
  /// <summary>
  /// Redirection adds a contact string as a fourth argument, which the other response events lack.
  /// </summary>
  public void OnRedirectionResponse(int lineNo, int statusCode, string reasonPhrase, string contact)
  {
   if(m_OnRedirectionResponseDelegate != null)
   {
    m_OnRedirectionResponseDelegate(lineNo, statusCode, reasonPhrase, contact);
    return;
   }
  }
  public void OnRequestFailureResponse(int lineNo, int statusCode, string reasonPhrase)
  {
   if(m_OnRequestFailureResponseDelegate != null)
   {
    m_OnRequestFailureResponseDelegate(lineNo, statusCode, reasonPhrase);
    return;
   }
  }
  public void OnServerFailureResponse(int lineNo, int statusCode, string reasonPhrase)
  {
   if(m_OnServerFailureResponseDelegate != null)
   {
    m_OnServerFailureResponseDelegate(lineNo, statusCode, reasonPhrase);
    return;
   }
  }
  public void OnGeneralFailureResponse(int lineNo, int statusCode, string reasonPhrase)
  {
   if(m_OnGeneralFailureResponseDelegate != null)
   {
    m_OnGeneralFailureResponseDelegate(lineNo, statusCode, reasonPhrase);
    return;
   }
  }
  /// <summary>
  /// The remote media address and port are forwarded as a string and an int without validation.
  /// </summary>
  public void OnSuccessToConnect(int lineNo, string toRTPIP, int toRTPPort)
  {
   if(m_OnSuccessToConnectDelegate != null)
   {
    m_OnSuccessToConnectDelegate(lineNo, toRTPIP, toRTPPort);
    return;
   }
  }
  /// <summary>
  /// Five strings in a fixed order; swapping two of them in the delegate call would still compile,
  /// because all are strings, yet a handler would receive, for example, the from and to URIs
  /// reversed.
  /// </summary>
  public void OnIncomingCall(string callId, string displayName, string userName, string fromURI, string toURI)
  {
   if(m_OnIncomingCallDelegate != null)
   {
    m_OnIncomingCallDelegate(callId, displayName, userName, fromURI, toURI);
    return;
   }
  }
  /// <summary>
  /// The counts are forwarded as received, so a handler seeing isMsgWaiting true with all four
  /// counts zero gets exactly that pair. The sink neither derives the flag from the counts nor
  /// checks them against each other.
  /// </summary>
  public void OnVoiceMailMsg(bool isMsgWaiting, int newMsgCount, int oldMsgCount, int newUrgentMsgCount, int oldUrgentMsgCount, string msgAccount)
  {
   if(m_OnVoiceMailMsgDelegate != null)
   {
    m_OnVoiceMailMsgDelegate(isMsgWaiting, newMsgCount, oldMsgCount, newUrgentMsgCount, oldUrgentMsgCount, msgAccount);
    return;
   }
  }
  public void OnTryingToReRegister()
  {
   if(m_OnTryingToReRegisterDelegate != null)
   {
    m_OnTryingToReRegisterDelegate();
    return;
   }
  }
  public void OnFailToReRegister()
  {
   if(m_OnFailToReRegisterDelegate != null)
   {
    m_OnFailToReRegisterDelegate();
    return;
   }
  }
  public void OnSuccessToReRegister()
  {
   if(m_OnSuccessToReRegisterDelegate != null)
   {
    m_OnSuccessToReRegisterDelegate();
    return;
   }
  }
  /// <summary>
  /// Transfer failure carries a line number, status code and reason, while a transfer that is
  /// accepted is reported only by line number through the accepted event above.
  /// </summary>
  public void OnFailToTransfer(int lineNo, int statusCode, string reasonPhrase)
  {
   if(m_OnFailToTransferDelegate != null)
   {
    m_OnFailToTransferDelegate(lineNo, statusCode, reasonPhrase);
    return;
   }
  }
  /// <summary>
  /// Like the plain failure event but with a status code and reason phrase. Both the plain and the
  /// extended failure events have their own fields, so a handler wanting every failure must be
  /// assigned to both.
  /// </summary>
  public void OnFailToRegisterEx(int statusCode, string reasonPhrase)
  {
   if(m_OnFailToRegisterExDelegate != null)
   {
    m_OnFailToRegisterExDelegate(statusCode, reasonPhrase);
    return;
   }
  }
  /// <summary>
  /// The re-registration counterpart of the extended registration failure; it has no line number,
  /// like the rest of the registration events.
  /// </summary>
  public void OnFailToReRegisterEx(int statusCode, string reasonPhrase)
  {
   if(m_OnFailToReRegisterExDelegate != null)
   {
    m_OnFailToReRegisterExDelegate(statusCode, reasonPhrase);
    return;
   }
  }
  /// <summary>
  /// Session loss is reported per line and is separate from the disconnect event, which has its own
  /// field.
  /// </summary>
  public void OnSessionLostEvent(int lineNo)
  {
   if(m_OnSessionLostEventDelegate != null)
   {
    m_OnSessionLostEventDelegate(lineNo);
    return;
   }
  }
  /// <summary>
  /// Hold and unhold each come in trying, success and failure forms, each with a separate field. A
  /// handler tracking hold state needs all three assigned to see every outcome.
  /// </summary>
  public void OnSuccessToHold(int lineNo)
  {
   if(m_OnSuccessToHoldDelegate != null)
   {
    m_OnSuccessToHoldDelegate(lineNo);
    return;
   }
  }
  public void OnTryingToHold(int lineNo)
  {
   if(m_OnTryingToHoldDelegate != null)
   {
    m_OnTryingToHoldDelegate(lineNo);
    return;
   }
  }
  public void OnFailToHold(int lineNo)
  {
   if(m_OnFailToHoldDelegate != null)
   {
    m_OnFailToHoldDelegate(lineNo);
    return;
   }
  }
  public void OnSuccessToUnHold(int lineNo)
  {
   if(m_OnSuccessToUnHoldDelegate != null)
   {
    m_OnSuccessToUnHoldDelegate(lineNo);
    return;
   }
  }
  public void OnTryingToUnHold(int lineNo)
  {
   if(m_OnTryingToUnHoldDelegate != null)
   {
    m_OnTryingToUnHoldDelegate(lineNo);
    return;
   }
  }
  public void OnFailToUnHold(int lineNo)
  {
   if(m_OnFailToUnHoldDelegate != null)
   {
    m_OnFailToUnHoldDelegate(lineNo);
    return;
   }
  }
  /// <summary>
  /// Chat events identify the peer by user name rather than line number; the status id is forwarded
  /// as a plain int that the sink does not interpret.
  /// </summary>
  public void OnChatContactStatus(string userName, int statusId)
  {
   if(m_OnChatContactStatusDelegate != null)
   {
    m_OnChatContactStatusDelegate(userName, statusId);
    return;
   }
  }
  /// <summary>
  /// The 32-bit user value is returned to the handler unchanged. The sink adds nothing to it, so
  /// any pairing of a result with the send that caused it rests on values chosen elsewhere.
  /// </summary>
  public void OnChatSendMsgTextSuccess(string userName, string msgText, int userValue32bit)
  {
   if(m_OnChatSendMsgTextSuccessDelegate != null)
   {
    m_OnChatSendMsgTextSuccessDelegate(userName, msgText, userValue32bit);
    return;
   }
  }
  /// <summary>
  /// The failure form carries the status code, reason and original text as well, so a handler can
  /// tell which message failed without keeping its own copy.
  /// </summary>
  public void OnChatSendMsgTextFail(string userName, int statusCode, string reasonPhrase, string msgText, int userValue32bit)
  {
   if(m_OnChatSendMsgTextFailDelegate != null)
   {
    m_OnChatSendMsgTextFailDelegate(userName, statusCode, reasonPhrase, msgText, userValue32bit);
    return;
   }
  }
  /// <summary>
  /// Typing notifications report success and failure through separate fields from text messages,
  /// with the same user-value pass-through.
  /// </summary>
  public void OnChatSendMsgTypingSuccess(string userName, int userValue32bit)
  {
   if(m_OnChatSendMsgTypingSuccessDelegate != null)
   {
    m_OnChatSendMsgTypingSuccessDelegate(userName, userValue32bit);
    return;
   }
  }
  public void OnChatSendMsgTypingFail(string userName, int statusCode, string reasonPhrase, int userValue32bit)
  {
   if(m_OnChatSendMsgTypingFailDelegate != null)
   {
    m_OnChatSendMsgTypingFailDelegate(userName, statusCode, reasonPhrase, userValue32bit);
    return;
   }
  }
  /// <summary>
  /// Received chat text and typing start and stop are forwarded with the sender's user name only;
  /// no user value is attached to incoming events.
  /// </summary>
  public void OnChatRecvMsgText(string userName, string msgText)
  {
   if(m_OnChatRecvMsgTextDelegate != null)
   {
    m_OnChatRecvMsgTextDelegate(userName, msgText);
    return;
   }
  }
  public void OnChatRecvMsgTypingStart(string userName)
  {
   if(m_OnChatRecvMsgTypingStartDelegate != null)
   {
    m_OnChatRecvMsgTypingStartDelegate(userName);
    return;
   }
  }
  public void OnChatRecvMsgTypingStop(string userName)
  {
   if(m_OnChatRecvMsgTypingStopDelegate != null)
   {
    m_OnChatRecvMsgTypingStopDelegate(userName);
    return;
   }
  }
  /// <summary>
  /// dataPCM and sizePCM are both ints and are forwarded as numbers. Nothing in this method reads
  /// memory or copies a buffer, so interpreting them is entirely up to the handler.
  /// </summary>
  public void OnVoiceStreamPCM(int lineNo, int dataPCM, int sizePCM)
  {
   if(m_OnVoiceStreamPCMDelegate != null)
   {
    m_OnVoiceStreamPCMDelegate(lineNo, dataPCM, sizePCM);
    return;
   }
  }
  /// <summary>
  /// The detection result is a bool, forwarded for the given line exactly as received.
  /// </summary>
  public void OnDetectedAMD(int lineNo, bool isHuman)
  {
   if(m_OnDetectedAMDDelegate != null)
   {
    m_OnDetectedAMDDelegate(lineNo, isHuman);
    return;
   }
  }
  /// <summary>
  /// OnHoldCall and OnUnHoldCall have their own fields, separate from the trying, success and
  /// failure hold events above; assigning one set does not deliver the other.
  /// </summary>
  public void OnHoldCall(int lineNo)
  {
   if(m_OnHoldCallDelegate != null)
   {
    m_OnHoldCallDelegate(lineNo);
    return;
   }
  }
  public void OnUnHoldCall(int lineNo)
  {
   if(m_OnUnHoldCallDelegate != null)
   {
    m_OnUnHoldCallDelegate(lineNo);
    return;
   }
  }
  /// <summary>
  /// Being internal, the constructor lets only code in this assembly create the sink. The explicit
  /// assignments restate the default values, leaving the object with no handlers and a zero cookie;
  /// every event that arrives before a field is set is ignored.
  /// </summary>
  internal _DZalvinorSIPUserAgentOCXEvents_SinkHelper()
  {
   m_dwCookie = 0;
   m_OnIncomingDiagnosticDelegate = null;
   m_OnOutgoingDiagnosticDelegate = null;
   m_OnDTMFDigitDelegate = null;
   m_OnPlayWaveDoneDelegate = null;
   m_OnMsgNOTIFYDelegate = null;
   m_OnTryingToUnRegisterDelegate = null;
   m_OnFailToUnRegisterDelegate = null;
   m_OnSuccessToUnRegisterDelegate = null;
   m_OnTryingToRegisterDelegate = null;
   m_OnFailToRegisterDelegate = null;
   m_OnSuccessToRegisterDelegate = null;
   m_OnFailToConnectDelegate = null;
   m_OnConnectingDelegate = null;
   m_OnIncomingCallRingingStartDelegate = null;
   m_OnIncomingCallRingingStopDelegate = null;
   m_OnDisconnectCallDelegate = null;
   m_OnCallTransferAcceptedDelegate = null;
   m_OnProvisionalResponseDelegate = null;
   m_OnRedirectionResponseDelegate = null;
   m_OnRequestFailureResponseDelegate = null;
   m_OnServerFailureResponseDelegate = null;
   m_OnGeneralFailureResponseDelegate = null;
   m_OnSuccessToConnectDelegate = null;
   m_OnIncomingCallDelegate = null;
   m_OnVoiceMailMsgDelegate = null;
   m_OnTryingToReRegisterDelegate = null;
   m_OnFailToReRegisterDelegate = null;
   m_OnSuccessToReRegisterDelegate = null;
   m_OnFailToTransferDelegate = null;
   m_OnFailToRegisterExDelegate = null;
   m_OnFailToReRegisterExDelegate = null;
   m_OnSessionLostEventDelegate = null;
   m_OnSuccessToHoldDelegate = null;
   m_OnTryingToHoldDelegate = null;
   m_OnFailToHoldDelegate = null;
   m_OnSuccessToUnHoldDelegate = null;
   m_OnTryingToUnHoldDelegate = null;
   m_OnFailToUnHoldDelegate = null;
   m_OnChatContactStatusDelegate = null;
   m_OnChatSendMsgTextSuccessDelegate = null;
   m_OnChatSendMsgTextFailDelegate = null;
   m_OnChatSendMsgTypingSuccessDelegate = null;
   m_OnChatSendMsgTypingFailDelegate = null;
   m_OnChatRecvMsgTextDelegate = null;
   m_OnChatRecvMsgTypingStartDelegate = null;
   m_OnChatRecvMsgTypingStopDelegate = null;
   m_OnVoiceStreamPCMDelegate = null;
   m_OnDetectedAMDDelegate = null;
   m_OnHoldCallDelegate = null;
   m_OnUnHoldCallDelegate = null;
  }
 }
}
