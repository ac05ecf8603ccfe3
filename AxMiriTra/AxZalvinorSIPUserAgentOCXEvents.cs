/*
 * Forwards notifications from a COM event source to the Windows Forms control that hosts it. The
 * multicaster implements the COM event interface, so each incoming call arrives with plain ints,
 * strings and bools. It packs those values into the matching argument object and hands that object
 * to a RaiseOnOn method on the parent control, with the parent as sender. Notifications that carry
 * no data get a new System.EventArgs instead of a dedicated class. Each argument class has a
 * delegate type at the end of the file taking the same (sender, argument) pair. Compiler warning
 * 1591 is turned off for the whole namespace and restored after it.
 */
#pragma warning disable 1591

namespace AxMiriTra
{
    using System;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEvent
    {
        /// <summary>
        /// Like every argument class in this file, this one does not derive from System.EventArgs.
        /// It is a plain object with public, writable fields and no validation, so null or empty
        /// text arrives exactly as the caller passed it.
        /// </summary>
        public string msgSIP;

        /// <summary>
        /// The source address is kept as text and never parsed, so any string, including an empty
        /// one, is stored unchanged.
        /// </summary>
        public string fromIP;

        /// <summary>
        /// No range check is made, so zero, negative or out-of-range port numbers are stored
        /// exactly as received.
        /// </summary>
        public int fromPort;

        /// <summary>
        /// Copies the arguments onto the fields by position. msgSIP and fromIP are both strings, so
        /// swapping them at a call site still compiles and silently mixes up the fields.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEvent(string msgSIP, string fromIP, int fromPort)
        {
            this.msgSIP = msgSIP;
            this.fromIP = fromIP;
            this.fromPort = fromPort;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEvent
    {
        /// <summary>
        /// Same shape as the incoming diagnostic arguments, but the address and port name the
        /// destination rather than the source.
        /// </summary>
        public string msgSIP;

        /// <summary>
        /// Stored as received, with no parsing or format check.
        /// </summary>
        public string toIP;

        /// <summary>
        /// Any int is accepted, including zero or a negative value.
        /// </summary>
        public int toPort;

        /// <summary>
        /// Plain positional copy, so the string-string-int order must match the call in
        /// OnOutgoingDiagnostic or the text fields end up swapped.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEvent(string msgSIP, string toIP, int toPort)
        {
            this.msgSIP = msgSIP;
            this.toIP = toIP;
            this.toPort = toPort;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEvent
    {
        /// <summary>
        /// The line number is passed through unchecked, so any int value reaches the handler.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// The digit is a string, not a char. Nothing here checks that it holds exactly one
        /// character, so an empty or multi-character string is kept as is.
        /// </summary>
        public string digit;

        /// <summary>
        /// Takes the line first and the digit second, matching the argument order of OnDTMFDigit.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEvent(int lineNo, string digit)
        {
            this.lineNo = lineNo;
            this.digit = digit;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEvent
    {
        /// <summary>
        /// The line number is the only payload. Handlers that need more about the line must look it
        /// up elsewhere by this value.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number unchanged, with no bounds check.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEvent
    {
        /// <summary>
        /// Holds the whole notification text as one string. This class does not split, parse or
        /// check it.
        /// </summary>
        public string msg;

        /// <summary>
        /// Copies the reference as given, so a null msg reaches the handler as null.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEvent(string msg)
        {
            this.msg = msg;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEvent
    {
        /// <summary>
        /// Identifies the line whose connection attempt is reported. The value is not validated
        /// here.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Single-field copy used by OnFailToConnect.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnConnectingEvent
    {
        /// <summary>
        /// Same single-field layout as the connect-failure arguments. They are still distinct
        /// types, so a handler for one cannot be attached to the other's delegate.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number passed to OnConnecting.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnConnectingEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent
    {
        /// <summary>
        /// The ringing-start and ringing-stop arguments each carry only this call identifier, so a
        /// handler pairing the two notifications must compare these strings.
        /// </summary>
        public string callId;

        /// <summary>
        /// Copies the identifier reference without trimming or a null check.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent(string callId)
        {
            this.callId = callId;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent
    {
        /// <summary>
        /// Matches the field in the ringing-start arguments, so equal strings in the two
        /// notifications refer to the same identifier value.
        /// </summary>
        public string callId;

        /// <summary>
        /// Stores the identifier passed to OnIncomingCallRingingStop.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent(string callId)
        {
            this.callId = callId;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEvent
    {
        /// <summary>
        /// The line number is the only data handed to disconnect handlers.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number unchanged.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent
    {
        /// <summary>
        /// Carries only the line number; no status code or reason is passed for this notification.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Single-field copy used by OnCallTransferAccepted.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEvent
    {
        /// <summary>
        /// The provisional, request-failure, server-failure, general-failure and transfer-failure
        /// arguments all share this line, status, reason layout. They remain separate types, so
        /// each needs its own delegate.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// The status code is copied as received. Nothing here checks which range it falls in, so
        /// the notification it came from is the only thing that classifies it.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Reason text stored unchanged, so it may be null or empty.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Order is line, status, reason. For example, a call with 1, 180 and "Ringing" yields
        /// lineNo 1, statusCode 180 and reasonPhrase "Ringing".
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEvent(int lineNo, int statusCode, string reasonPhrase)
        {
            this.lineNo = lineNo;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEvent
    {
        /// <summary>
        /// Line number for the redirection response. It is stored without a check.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stored as received, with no range check.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Free reason text, copied by reference.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// The only extra field over the other response argument classes. It holds the contact
        /// value as one unparsed string.
        /// </summary>
        public string contact;

        /// <summary>
        /// Four positional values. The last two are both strings, so passing contact and
        /// reasonPhrase in the wrong order compiles without error. For example, (2, 302, "Moved",
        /// "c") stores "Moved" as the reason and "c" as the contact.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEvent(int lineNo, int statusCode, string reasonPhrase, string contact)
        {
            this.lineNo = lineNo;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
            this.contact = contact;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEvent
    {
        /// <summary>
        /// Same layout as the provisional response arguments; the line number is stored unchecked.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// No check ties this code to any range; it is copied as passed to
        /// OnRequestFailureResponse.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Stored as received.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Positional copy in line, status, reason order.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEvent(int lineNo, int statusCode, string reasonPhrase)
        {
            this.lineNo = lineNo;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEvent
    {
        /// <summary>
        /// Line number for the server failure, stored as given.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Copied unchanged from OnServerFailureResponse.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Reason text kept as received, including null.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Same three-field copy as the other response argument classes.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEvent(int lineNo, int statusCode, string reasonPhrase)
        {
            this.lineNo = lineNo;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent
    {
        /// <summary>
        /// Line number for the general failure notification.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stored as given, with no range check.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Reason text, unparsed.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Line, status and reason are copied in that order.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent(int lineNo, int statusCode, string reasonPhrase)
        {
            this.lineNo = lineNo;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEvent
    {
        /// <summary>
        /// Line that connected. Unlike the failure arguments, this notification carries no status
        /// code.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// The remote media address is stored as text with no format check.
        /// </summary>
        public string toRTPIP;

        /// <summary>
        /// Any int is accepted for the remote media port.
        /// </summary>
        public int toRTPPort;

        /// <summary>
        /// Order is line, address, port, matching the parameters of OnSuccessToConnect.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEvent(int lineNo, string toRTPIP, int toRTPPort)
        {
            this.lineNo = lineNo;
            this.toRTPIP = toRTPIP;
            this.toRTPPort = toRTPPort;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEvent
    {
        /// <summary>
        /// Identifier for the incoming call. It is the same kind of string the ringing start and
        /// stop arguments carry.
        /// </summary>
        public string callId;

        /// <summary>
        /// Display text for the caller, stored as received and possibly empty.
        /// </summary>
        public string displayName;

        /// <summary>
        /// User part passed separately from the URIs. Nothing here checks that it matches fromURI.
        /// </summary>
        public string userName;

        /// <summary>
        /// Caller URI kept as one string; this class does not parse it.
        /// </summary>
        public string fromURI;

        /// <summary>
        /// Called URI, also unparsed.
        /// </summary>
        public string toURI;

        /// <summary>
        /// All five parameters are strings, so the compiler cannot catch a reordering. The
        /// positional order callId, displayName, userName, fromURI, toURI must match the call in
        /// OnIncomingCall.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEvent(string callId, string displayName, string userName, string fromURI, string toURI)
        {
            this.callId = callId;
            this.displayName = displayName;
            this.userName = userName;
            this.fromURI = fromURI;
            this.toURI = toURI;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEvent
    {
        /// <summary>
        /// Stored independently of the counts. Nothing ties it to them, so a value of false
        /// together with newMsgCount 3 is kept exactly as received.
        /// </summary>
        public bool isMsgWaiting;

        /// <summary>
        /// No sum or consistency check is made against the other counts. Each of the four counts is
        /// stored on its own.
        /// </summary>
        public int newMsgCount;

        /// <summary>
        /// Copied unchanged; negative values are not rejected.
        /// </summary>
        public int oldMsgCount;

        /// <summary>
        /// Stored as received, separate from newMsgCount. Nothing checks that it is not larger than
        /// that count.
        /// </summary>
        public int newUrgentMsgCount;

        /// <summary>
        /// Stored as received.
        /// </summary>
        public int oldUrgentMsgCount;

        /// <summary>
        /// Account text for the message summary, kept as one string.
        /// </summary>
        public string msgAccount;

        /// <summary>
        /// Six positional values. For example, (true, 3, 5, 1, 0, "acct") stores isMsgWaiting true,
        /// newMsgCount 3, oldMsgCount 5, newUrgentMsgCount 1, oldUrgentMsgCount 0 and msgAccount
        /// "acct". The four ints are easy to misorder without a compile error.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEvent(bool isMsgWaiting, int newMsgCount, int oldMsgCount, int newUrgentMsgCount, int oldUrgentMsgCount, string msgAccount)
        {
            this.isMsgWaiting = isMsgWaiting;
            this.newMsgCount = newMsgCount;
            this.oldMsgCount = oldMsgCount;
            this.newUrgentMsgCount = newUrgentMsgCount;
            this.oldUrgentMsgCount = oldUrgentMsgCount;
            this.msgAccount = msgAccount;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEvent
    {
        /// <summary>
        /// Line whose transfer failed.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Status code stored unchanged; unlike the transfer-accepted arguments, this notification
        /// carries one.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Reason text, possibly null or empty.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Line, status, reason copy, matching OnFailToTransfer.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEvent(int lineNo, int statusCode, string reasonPhrase)
        {
            this.lineNo = lineNo;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEvent
    {
        /// <summary>
        /// Carries no line number. Registration notifications in this file are not tied to a line.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Reason text stored as received.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Status first, reason second.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEvent(int statusCode, string reasonPhrase)
        {
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEvent
    {
        /// <summary>
        /// Same layout as the registration failure arguments but a separate type, so the two
        /// delegates are not interchangeable.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Stored unchanged.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Status first, reason second, as passed to OnFailToReRegisterEx.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEvent(int statusCode, string reasonPhrase)
        {
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEvent
    {
        /// <summary>
        /// The doubled suffix in the class name follows the file's pattern of method name plus
        /// "Event", and the method here is OnSessionLostEvent.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number for the lost session.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEvent
    {
        /// <summary>
        /// The three hold and three unhold argument classes each carry only a line number. Handlers
        /// tell them apart by delegate type, not by data.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Single-field copy used by OnSuccessToHold.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEvent
    {
        /// <summary>
        /// Line number for a hold attempt in progress.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number unchanged.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEvent
    {
        /// <summary>
        /// Line number only; no status code or reason is passed for a failed hold.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Single-field copy used by OnFailToHold.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEvent
    {
        /// <summary>
        /// Line number for a completed unhold.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number unchanged.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEvent
    {
        /// <summary>
        /// Line number for an unhold attempt in progress.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Single-field copy used by OnTryingToUnHold.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEvent
    {
        /// <summary>
        /// Line number only, like the failed-hold arguments.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number unchanged.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEvent
    {
        /// <summary>
        /// Contact name, stored as one string.
        /// </summary>
        public string userName;

        /// <summary>
        /// A plain int that is not interpreted here; any value passes through.
        /// </summary>
        public int statusId;

        /// <summary>
        /// Name first, status second.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEvent(string userName, int statusId)
        {
            this.userName = userName;
            this.statusId = statusId;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent
    {
        /// <summary>
        /// Recipient name for the sent text.
        /// </summary>
        public string userName;

        /// <summary>
        /// The sent text is carried back with the notification, so a handler can see which message
        /// it concerns without keeping its own copy.
        /// </summary>
        public string msgText;

        /// <summary>
        /// Carried unchanged through the success and failure argument classes. This file never sets
        /// or reads it beyond storing it.
        /// </summary>
        public int userValue32bit;

        /// <summary>
        /// Order is name, text, value. For example, ("bob", "hi", 7) stores userValue32bit 7.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent(string userName, string msgText, int userValue32bit)
        {
            this.userName = userName;
            this.msgText = msgText;
            this.userValue32bit = userValue32bit;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent
    {
        /// <summary>
        /// Recipient name for the failed text.
        /// </summary>
        public string userName;

        /// <summary>
        /// Status code for the failure, stored unchecked.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Reason text stored as received.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// The failed message text, so a handler can retry or show it without keeping its own copy.
        /// </summary>
        public string msgText;

        /// <summary>
        /// Same pass-through value as in the success arguments.
        /// </summary>
        public int userValue32bit;

        /// <summary>
        /// Five positional values. reasonPhrase and msgText are both strings between ints, so
        /// swapping them compiles silently.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent(string userName, int statusCode, string reasonPhrase, string msgText, int userValue32bit)
        {
            this.userName = userName;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
            this.msgText = msgText;
            this.userValue32bit = userValue32bit;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEvent
    {
        /// <summary>
        /// Recipient name for the typing notice.
        /// </summary>
        public string userName;

        /// <summary>
        /// Pass-through value, stored unchanged.
        /// </summary>
        public int userValue32bit;

        /// <summary>
        /// Name first, value second.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEvent(string userName, int userValue32bit)
        {
            this.userName = userName;
            this.userValue32bit = userValue32bit;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEvent
    {
        /// <summary>
        /// Recipient name for the failed typing notice.
        /// </summary>
        public string userName;

        /// <summary>
        /// Failure status code, not range-checked.
        /// </summary>
        public int statusCode;

        /// <summary>
        /// Reason text for the failure.
        /// </summary>
        public string reasonPhrase;

        /// <summary>
        /// Pass-through value, stored unchanged.
        /// </summary>
        public int userValue32bit;

        /// <summary>
        /// Order is name, status, reason, value, matching OnChatSendMsgTypingFail.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEvent(string userName, int statusCode, string reasonPhrase, int userValue32bit)
        {
            this.userName = userName;
            this.statusCode = statusCode;
            this.reasonPhrase = reasonPhrase;
            this.userValue32bit = userValue32bit;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent
    {
        /// <summary>
        /// Sender name for the received text.
        /// </summary>
        public string userName;

        /// <summary>
        /// Received text stored as one string, with no length or content check.
        /// </summary>
        public string msgText;

        /// <summary>
        /// Name first, text second; both are strings, so order mistakes compile.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent(string userName, string msgText)
        {
            this.userName = userName;
            this.msgText = msgText;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent
    {
        /// <summary>
        /// Name only. The start and stop typing arguments have identical layouts but separate
        /// types.
        /// </summary>
        public string userName;

        /// <summary>
        /// Stores the name passed to OnChatRecvMsgTypingStart.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent(string userName)
        {
            this.userName = userName;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent
    {
        /// <summary>
        /// Name only, mirroring the start-typing arguments.
        /// </summary>
        public string userName;

        /// <summary>
        /// Stores the name passed to OnChatRecvMsgTypingStop.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent(string userName)
        {
            this.userName = userName;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEvent
    {
        /// <summary>
        /// Line the voice data belongs to.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// A plain int. This class neither reads memory through it nor interprets it; it only
        /// stores it.
        /// </summary>
        public int dataPCM;

        /// <summary>
        /// Stored as given, with no check against dataPCM or against zero.
        /// </summary>
        public int sizePCM;

        /// <summary>
        /// Three ints in line, data, size order. Swapping any two compiles without error, so the
        /// order must match OnVoiceStreamPCM.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEvent(int lineNo, int dataPCM, int sizePCM)
        {
            this.lineNo = lineNo;
            this.dataPCM = dataPCM;
            this.sizePCM = sizePCM;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEvent
    {
        /// <summary>
        /// Line the detection result applies to.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// The detection result is reduced to one bool, so no third outcome can be carried.
        /// </summary>
        public bool isHuman;

        /// <summary>
        /// Line first, flag second.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEvent(int lineNo, bool isHuman)
        {
            this.lineNo = lineNo;
            this.isHuman = isHuman;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEvent
    {
        /// <summary>
        /// Line number only; a separate type from the hold-attempt arguments.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number passed to OnHoldCall.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Event arguments for _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler.
    /// </summary>
    public class _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEvent
    {
        /// <summary>
        /// Line number only, mirroring the hold-call arguments.
        /// </summary>
        public int lineNo;

        /// <summary>
        /// Stores the line number passed to OnUnHoldCall.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEvent(int lineNo)
        {
            this.lineNo = lineNo;
        }
    }

    /// <summary>
    /// Handles _DZalvinorSIPUserAgentOCXEvents interface requests and routes
    /// calls to the hosting control.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxZalvinorSIPUserAgentOCXEventMulticaster : MiriTra._DZalvinorSIPUserAgentOCXEvents
    {

        /// <summary>
        /// Set once by the constructor and dereferenced by every event method. There is no null
        /// check, so with a null parent each event method builds its argument object and then
        /// throws NullReferenceException.
        /// </summary>
        private AxMiriTra.AxZalvinorSIPUserAgentOCX parent;

        /// <summary>
        /// ClassInterfaceType.None exposes no class interface to COM, so COM callers reach these
        /// methods only through the event interface this class implements.
        /// </summary>
        public AxZalvinorSIPUserAgentOCXEventMulticaster(AxMiriTra.AxZalvinorSIPUserAgentOCX parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Every method below follows the same path: build a fresh argument object from the raw
        /// values, then call the parent's matching RaiseOnOn method with the parent, not this
        /// multicaster, as sender. Being virtual, a subclass can override to filter or alter
        /// events; an override that skips the base call stops the parent from receiving them.
        /// </summary>
        public virtual void OnIncomingDiagnostic(string msgSIP, string fromIP, int fromPort)
        {
            // A new object is built per call. Handlers that change its public fields affect only
            // this delivery, and the caller's values are unchanged because every parameter is
            // passed by value.
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEvent(msgSIP, fromIP, fromPort);
            // No try/catch surrounds this call, so anything it throws propagates back out of
            // OnIncomingDiagnostic to its caller.
            this.parent.RaiseOnOnIncomingDiagnostic(this.parent, e);
        }

        /// <summary>
        /// Same forwarding as the incoming diagnostic, with destination address and port in place
        /// of source ones.
        /// </summary>
        public virtual void OnOutgoingDiagnostic(string msgSIP, string toIP, int toPort)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEvent(msgSIP, toIP, toPort);
            this.parent.RaiseOnOnOutgoingDiagnostic(this.parent, e);
        }

        /// <summary>
        /// Forwards the line and digit string unchanged; an empty digit string is passed on as is.
        /// </summary>
        public virtual void OnDTMFDigit(int lineNo, string digit)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEvent(lineNo, digit);
            this.parent.RaiseOnOnDTMFDigit(this.parent, e);
        }

        /// <summary>
        /// Wraps the single line number and forwards it.
        /// </summary>
        public virtual void OnPlayWaveDone(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEvent(lineNo);
            this.parent.RaiseOnOnPlayWaveDone(this.parent, e);
        }

        /// <summary>
        /// Forwards the notification text in one argument object without parsing it.
        /// </summary>
        public virtual void OnMsgNOTIFY(string msg)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEvent(msg);
            this.parent.RaiseOnOnMsgNOTIFY(this.parent, e);
        }

        /// <summary>
        /// Carries no data, so a new System.EventArgs is created on each call rather than a
        /// dedicated argument class. The other parameterless notifications below follow the same
        /// pattern.
        /// </summary>
        public virtual void OnTryingToUnRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnTryingToUnRegister(this.parent, e);
        }

        /// <summary>
        /// Parameterless: forwards a new System.EventArgs.
        /// </summary>
        public virtual void OnFailToUnRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnFailToUnRegister(this.parent, e);
        }

        /// <summary>
        /// Parameterless; only the sender identifies where it came from.
        /// </summary>
        public virtual void OnSuccessToUnRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnSuccessToUnRegister(this.parent, e);
        }

        /// <summary>
        /// Parameterless forward, like the other registration notifications.
        /// </summary>
        public virtual void OnTryingToRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnTryingToRegister(this.parent, e);
        }

        /// <summary>
        /// Carries no status code; OnFailToRegisterEx is the variant that passes one.
        /// </summary>
        public virtual void OnFailToRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnFailToRegister(this.parent, e);
        }

        /// <summary>
        /// Parameterless: forwards a new System.EventArgs.
        /// </summary>
        public virtual void OnSuccessToRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnSuccessToRegister(this.parent, e);
        }

        /// <summary>
        /// Forwards only the line number; no reason or status is available to handlers.
        /// </summary>
        public virtual void OnFailToConnect(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEvent(lineNo);
            this.parent.RaiseOnOnFailToConnect(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it.
        /// </summary>
        public virtual void OnConnecting(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnConnectingEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnConnectingEvent(lineNo);
            this.parent.RaiseOnOnConnecting(this.parent, e);
        }

        /// <summary>
        /// Forwards the call identifier. Handlers can pair it with the one later passed to
        /// OnIncomingCallRingingStop.
        /// </summary>
        public virtual void OnIncomingCallRingingStart(string callId)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent(callId);
            this.parent.RaiseOnOnIncomingCallRingingStart(this.parent, e);
        }

        /// <summary>
        /// Forwards the identifier unchanged.
        /// </summary>
        public virtual void OnIncomingCallRingingStop(string callId)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent(callId);
            this.parent.RaiseOnOnIncomingCallRingingStop(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it.
        /// </summary>
        public virtual void OnDisconnectCall(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEvent(lineNo);
            this.parent.RaiseOnOnDisconnectCall(this.parent, e);
        }

        /// <summary>
        /// Forwards only the line number.
        /// </summary>
        public virtual void OnCallTransferAccepted(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent(lineNo);
            this.parent.RaiseOnOnCallTransferAccepted(this.parent, e);
        }

        /// <summary>
        /// Forwards line, status and reason. For example, (1, 180, "Ringing") reaches handlers as
        /// lineNo 1, statusCode 180 and reasonPhrase "Ringing".
        /// </summary>
        public virtual void OnProvisionalResponse(int lineNo, int statusCode, string reasonPhrase)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEvent(lineNo, statusCode, reasonPhrase);
            this.parent.RaiseOnOnProvisionalResponse(this.parent, e);
        }

        /// <summary>
        /// The only response forwarder with a fourth value; contact is passed last, after the
        /// reason.
        /// </summary>
        public virtual void OnRedirectionResponse(int lineNo, int statusCode, string reasonPhrase, string contact)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEvent(lineNo, statusCode, reasonPhrase, contact);
            this.parent.RaiseOnOnRedirectionResponse(this.parent, e);
        }

        /// <summary>
        /// Same shape as the provisional forwarder but raises through a different parent method and
        /// argument type.
        /// </summary>
        public virtual void OnRequestFailureResponse(int lineNo, int statusCode, string reasonPhrase)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEvent(lineNo, statusCode, reasonPhrase);
            this.parent.RaiseOnOnRequestFailureResponse(this.parent, e);
        }

        /// <summary>
        /// Line, status and reason forwarded unchanged.
        /// </summary>
        public virtual void OnServerFailureResponse(int lineNo, int statusCode, string reasonPhrase)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEvent(lineNo, statusCode, reasonPhrase);
            this.parent.RaiseOnOnServerFailureResponse(this.parent, e);
        }

        /// <summary>
        /// Line, status and reason forwarded unchanged.
        /// </summary>
        public virtual void OnGeneralFailureResponse(int lineNo, int statusCode, string reasonPhrase)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent(lineNo, statusCode, reasonPhrase);
            this.parent.RaiseOnOnGeneralFailureResponse(this.parent, e);
        }

        /// <summary>
        /// Forwards the line and the remote media address and port; no status code is involved.
        /// </summary>
        public virtual void OnSuccessToConnect(int lineNo, string toRTPIP, int toRTPPort)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEvent(lineNo, toRTPIP, toRTPPort);
            this.parent.RaiseOnOnSuccessToConnect(this.parent, e);
        }

        /// <summary>
        /// Five strings are forwarded in one argument object. The order in the constructor call
        /// must stay in step with the class's constructor.
        /// </summary>
        public virtual void OnIncomingCall(string callId, string displayName, string userName, string fromURI, string toURI)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEvent(callId, displayName, userName, fromURI, toURI);
            this.parent.RaiseOnOnIncomingCall(this.parent, e);
        }

        /// <summary>
        /// Forwards all six voice mail values unchanged. For example, (true, 3, 5, 1, 0, "acct")
        /// arrives with newMsgCount 3 and oldMsgCount 5.
        /// </summary>
        public virtual void OnVoiceMailMsg(bool isMsgWaiting, int newMsgCount, int oldMsgCount, int newUrgentMsgCount, int oldUrgentMsgCount, string msgAccount)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEvent(isMsgWaiting, newMsgCount, oldMsgCount, newUrgentMsgCount, oldUrgentMsgCount, msgAccount);
            this.parent.RaiseOnOnVoiceMailMsg(this.parent, e);
        }

        /// <summary>
        /// Parameterless: forwards a new System.EventArgs.
        /// </summary>
        public virtual void OnTryingToReRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnTryingToReRegister(this.parent, e);
        }

        /// <summary>
        /// Carries no status code; OnFailToReRegisterEx is the variant that passes one.
        /// </summary>
        public virtual void OnFailToReRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnFailToReRegister(this.parent, e);
        }

        /// <summary>
        /// Parameterless: forwards a new System.EventArgs.
        /// </summary>
        public virtual void OnSuccessToReRegister()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnSuccessToReRegister(this.parent, e);
        }

        /// <summary>
        /// Forwards line, status and reason for the failed transfer.
        /// </summary>
        public virtual void OnFailToTransfer(int lineNo, int statusCode, string reasonPhrase)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEvent(lineNo, statusCode, reasonPhrase);
            this.parent.RaiseOnOnFailToTransfer(this.parent, e);
        }

        /// <summary>
        /// Forwards status and reason with no line number.
        /// </summary>
        public virtual void OnFailToRegisterEx(int statusCode, string reasonPhrase)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEvent(statusCode, reasonPhrase);
            this.parent.RaiseOnOnFailToRegisterEx(this.parent, e);
        }

        /// <summary>
        /// Forwards status and reason with no line number, through a separate argument type from
        /// the registration failure.
        /// </summary>
        public virtual void OnFailToReRegisterEx(int statusCode, string reasonPhrase)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEvent(statusCode, reasonPhrase);
            this.parent.RaiseOnOnFailToReRegisterEx(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number in the argument type whose name ends in "EventEvent".
        /// </summary>
        public virtual void OnSessionLostEvent(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEvent(lineNo);
            this.parent.RaiseOnOnSessionLostEvent(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it.
        /// </summary>
        public virtual void OnSuccessToHold(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEvent(lineNo);
            this.parent.RaiseOnOnSuccessToHold(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it.
        /// </summary>
        public virtual void OnTryingToHold(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEvent(lineNo);
            this.parent.RaiseOnOnTryingToHold(this.parent, e);
        }

        /// <summary>
        /// Forwards only the line number; handlers get no reason for the failure.
        /// </summary>
        public virtual void OnFailToHold(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEvent(lineNo);
            this.parent.RaiseOnOnFailToHold(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it.
        /// </summary>
        public virtual void OnSuccessToUnHold(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEvent(lineNo);
            this.parent.RaiseOnOnSuccessToUnHold(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it.
        /// </summary>
        public virtual void OnTryingToUnHold(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEvent(lineNo);
            this.parent.RaiseOnOnTryingToUnHold(this.parent, e);
        }

        /// <summary>
        /// Forwards only the line number, like the failed-hold forwarder.
        /// </summary>
        public virtual void OnFailToUnHold(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEvent(lineNo);
            this.parent.RaiseOnOnFailToUnHold(this.parent, e);
        }

        /// <summary>
        /// Forwards name and status id unchanged.
        /// </summary>
        public virtual void OnChatContactStatus(string userName, int statusId)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEvent(userName, statusId);
            this.parent.RaiseOnOnChatContactStatus(this.parent, e);
        }

        /// <summary>
        /// The pass-through value travels with the name and text so handlers receive all three
        /// together.
        /// </summary>
        public virtual void OnChatSendMsgTextSuccess(string userName, string msgText, int userValue32bit)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent(userName, msgText, userValue32bit);
            this.parent.RaiseOnOnChatSendMsgTextSuccess(this.parent, e);
        }

        /// <summary>
        /// Forwards five values; the pass-through value is last, as in the success forwarder.
        /// </summary>
        public virtual void OnChatSendMsgTextFail(string userName, int statusCode, string reasonPhrase, string msgText, int userValue32bit)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent(userName, statusCode, reasonPhrase, msgText, userValue32bit);
            this.parent.RaiseOnOnChatSendMsgTextFail(this.parent, e);
        }

        /// <summary>
        /// Forwards name and pass-through value.
        /// </summary>
        public virtual void OnChatSendMsgTypingSuccess(string userName, int userValue32bit)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEvent(userName, userValue32bit);
            this.parent.RaiseOnOnChatSendMsgTypingSuccess(this.parent, e);
        }

        /// <summary>
        /// Forwards name, status, reason and pass-through value.
        /// </summary>
        public virtual void OnChatSendMsgTypingFail(string userName, int statusCode, string reasonPhrase, int userValue32bit)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEvent(userName, statusCode, reasonPhrase, userValue32bit);
            this.parent.RaiseOnOnChatSendMsgTypingFail(this.parent, e);
        }

        /// <summary>
        /// Forwards the sender name and the received text.
        /// </summary>
        public virtual void OnChatRecvMsgText(string userName, string msgText)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent(userName, msgText);
            this.parent.RaiseOnOnChatRecvMsgText(this.parent, e);
        }

        /// <summary>
        /// Forwards only the name.
        /// </summary>
        public virtual void OnChatRecvMsgTypingStart(string userName)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent(userName);
            this.parent.RaiseOnOnChatRecvMsgTypingStart(this.parent, e);
        }

        /// <summary>
        /// Forwards only the name.
        /// </summary>
        public virtual void OnChatRecvMsgTypingStop(string userName)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent(userName);
            this.parent.RaiseOnOnChatRecvMsgTypingStop(this.parent, e);
        }

        /// <summary>
        /// Forwards the three ints exactly as received. Nothing here reads data through dataPCM, so
        /// handlers decide what the values mean.
        /// </summary>
        public virtual void OnVoiceStreamPCM(int lineNo, int dataPCM, int sizePCM)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEvent(lineNo, dataPCM, sizePCM);
            this.parent.RaiseOnOnVoiceStreamPCM(this.parent, e);
        }

        /// <summary>
        /// Forwards the line and the single detection flag.
        /// </summary>
        public virtual void OnDetectedAMD(int lineNo, bool isHuman)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEvent(lineNo, isHuman);
            this.parent.RaiseOnOnDetectedAMD(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it.
        /// </summary>
        public virtual void OnHoldCall(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnHoldCallEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnHoldCallEvent(lineNo);
            this.parent.RaiseOnOnHoldCall(this.parent, e);
        }

        /// <summary>
        /// Wraps the line number and forwards it, mirroring OnHoldCall through its own argument
        /// type and parent method.
        /// </summary>
        public virtual void OnUnHoldCall(int lineNo)
        {
            AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEvent e = new AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEvent(lineNo);
            this.parent.RaiseOnOnUnHoldCall(this.parent, e);
        }
    }

    /// <summary>
    ///Delegate type for hooking up OnCallTransferAccepted notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatContactStatus notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatRecvMsgText notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatRecvMsgTypingStart notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatRecvMsgTypingStop notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatSendMsgTextFail notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatSendMsgTextSuccess notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatSendMsgTypingFail notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEvent e);

    /// <summary>
    ///Delegate type for hooking up OnChatSendMsgTypingSuccess notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEvent e);

    /// <summary>
    ///Delegate type for hooking up OnConnecting notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnConnectingEvent e);

    /// <summary>
    ///Delegate type for hooking up OnDTMFDigit notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEvent e);

    /// <summary>
    ///Delegate type for hooking up OnDetectedAMD notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEvent e);

    /// <summary>
    ///Delegate type for hooking up OnDisconnectCall notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEvent e);

    /// <summary>
    ///Delegate type for hooking up OnFailToConnect notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEvent e);

    /// <summary>
    ///Delegate type for hooking up OnFailToHold notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEvent e);

    /// <summary>
    ///Delegate type for hooking up OnFailToReRegisterEx notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEvent e);

    /// <summary>
    ///Delegate type for hooking up OnFailToRegisterEx notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEvent e);

    /// <summary>
    ///Delegate type for hooking up OnFailToTransfer notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEvent e);

    /// <summary>
    ///Delegate type for hooking up OnFailToUnHold notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEvent e);

    /// <summary>
    ///Delegate type for hooking up OnGeneralFailureResponse notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent e);

    /// <summary>
    ///Delegate type for hooking up OnHoldCall notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnHoldCallEvent e);

    /// <summary>
    ///Delegate type for hooking up OnIncomingCall notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEvent e);

    /// <summary>
    ///Delegate type for hooking up OnIncomingCallRingingStart notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent e);

    /// <summary>
    ///Delegate type for hooking up OnIncomingCallRingingStop notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent e);

    /// <summary>
    ///Delegate type for hooking up OnIncomingDiagnostic notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEvent e);

    /// <summary>
    ///Delegate type for hooking up OnMsgNOTIFY notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEvent e);

    /// <summary>
    ///Delegate type for hooking up OnOutgoingDiagnostic notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEvent e);

    /// <summary>
    ///Delegate type for hooking up OnPlayWaveDone notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEvent e);

    /// <summary>
    ///Delegate type for hooking up OnProvisionalResponse notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEvent e);

    /// <summary>
    ///Delegate type for hooking up OnRedirectionResponse notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEvent e);

    /// <summary>
    ///Delegate type for hooking up OnRequestFailureResponse notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEvent e);

    /// <summary>
    ///Delegate type for hooking up OnServerFailureResponse notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEvent e);

    /// <summary>
    ///Delegate type for hooking up OnSessionLostEvent notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEvent e);

    /// <summary>
    ///Delegate type for hooking up OnSuccessToConnect notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEvent e);

    /// <summary>
    ///Delegate type for hooking up OnSuccessToHold notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEvent e);

    /// <summary>
    ///Delegate type for hooking up OnSuccessToUnHold notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEvent e);

    /// <summary>
    ///Delegate type for hooking up OnTryingToHold notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEvent e);

    /// <summary>
    ///Delegate type for hooking up OnTryingToUnHold notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEvent e);

    /// <summary>
    ///Delegate type for hooking up OnUnHoldCall notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEvent e);

    /// <summary>
    ///Delegate type for hooking up OnVoiceMailMsg notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEvent e);

    /// <summary>
    ///Delegate type for hooking up OnVoiceStreamPCM notifications.
    ///</summary>
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler(object sender, AxMiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEvent e);
}

#pragma warning restore 1591
