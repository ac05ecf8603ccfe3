/*
 * Presents a SIP user agent control to Windows Forms code as an AxHost component whose members
 * pass straight through to the object held in ocx. Calls flow one way: a public method checks ocx,
 * forwards its arguments unchanged and returns the control's result. Events flow the other way:
 * the control calls the multicaster, the multicaster calls an internal RaiseOn method here, and
 * that method invokes the delegate list that the matching public event keeps in its handler field.
 * The constructor sets ocx and the multicaster before any member can be called. AttachInterfaces,
 * CreateSink and DetachSink may later replace ocx, replace the multicaster or disconnect the
 * cookie as AxHost drives its lifecycle.
 */
namespace AxMiriTra {
    
    
    /// <summary>
    /// Wraps the control's COM interface in a Windows Forms host. Methods forward to the control,
    /// and the control's events are relayed to .NET handlers registered here.
    /// </summary>
    [System.ComponentModel.DesignTimeVisible(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{2935849a-3f6a-4df8-8395-cf9ab3be1835}")]
    [System.ComponentModel.DefaultEvent("OnIncomingDiagnostic")]
    public class AxZalvinorSIPUserAgentOCX : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Null until AttachInterfaces succeeds. Every forwarding method checks it first and throws
        /// InvalidActiveXStateException while it is null, so no call reaches the control before it
        /// is created or after creation fails.
        /// </summary>
        private MiriTra._DZalvinorSIPUserAgentOCX ocx;
        
        /// <summary>
        /// Receives the control's COM events and calls back into the internal Raise methods of this
        /// instance. It is created in CreateSink.
        /// </summary>
        private AxMiriTra.AxZalvinorSIPUserAgentOCXEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Keeps the connection-point subscription alive. DetachSink uses it to disconnect, so it
        /// must not be replaced while a sink is attached.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Each handler field stays null until something subscribes to it. The Raise methods skip a
        /// null field, so an event with no subscribers is dropped without error.
        /// </summary>
        private _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler onIncomingDiagnosticEventHandler;
        /// <summary>
        /// Like its neighbours, this field is written only by the CompareExchange calls in its
        /// event's add and remove accessors, and read only by its RaiseOn method, here
        /// RaiseOnOnOutgoingDiagnostic. Code that assigned it directly would bypass the retry loop
        /// and could drop a subscription made by another thread at the same moment.
        /// </summary>
        private _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler onOutgoingDiagnosticEventHandler;
        /// <summary>
        /// Holds the subscribers of OnDTMFDigit as one multicast delegate. Delegates are immutable,
        /// so adding or removing a handler builds a new delegate instead of changing this one. That
        /// is why RaiseOnOnDTMFDigit can invoke a copy it has read without taking a lock.
        /// </summary>
        private _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler onDTMFDigitEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler onPlayWaveDoneEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler onMsgNOTIFYEventHandler;
        /// <summary>
        /// The six registration and unregistration fields from here down are plain
        /// System.EventHandler, unlike the event-specific delegate types around them. Any method of
        /// shape (object, EventArgs) can therefore be attached to them.
        /// </summary>
        private System.EventHandler onTryingToUnRegisterEventHandler;
        private System.EventHandler onFailToUnRegisterEventHandler;
        private System.EventHandler onSuccessToUnRegisterEventHandler;
        private System.EventHandler onTryingToRegisterEventHandler;
        private System.EventHandler onFailToRegisterEventHandler;
        private System.EventHandler onSuccessToRegisterEventHandler;
        /// <summary>
        /// From here the fields return to event-specific delegate types, one per control event.
        /// Each type fixes the argument class its RaiseOn method passes, and a delegate instance of
        /// one of these types cannot be added to an event declared with another.
        /// </summary>
        private _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler onFailToConnectEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler onConnectingEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler onIncomingCallRingingStartEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler onIncomingCallRingingStopEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler onDisconnectCallEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler onCallTransferAcceptedEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler onProvisionalResponseEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler onRedirectionResponseEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler onRequestFailureResponseEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler onServerFailureResponseEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler onGeneralFailureResponseEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler onSuccessToConnectEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler onIncomingCallEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler onVoiceMailMsgEventHandler;
        /// <summary>
        /// The three re-registration fields are System.EventHandler as well. They are kept apart
        /// from the six registration fields above only by their position in the declarations, which
        /// has no effect on behaviour.
        /// </summary>
        private System.EventHandler onTryingToReRegisterEventHandler;
        private System.EventHandler onFailToReRegisterEventHandler;
        private System.EventHandler onSuccessToReRegisterEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler onFailToTransferEventHandler;
        /// <summary>
        /// OnFailToRegisterEx and OnFailToReRegisterEx have their own fields and delegate types,
        /// separate from OnFailToRegister and OnFailToReRegister above. Subscribing to one member
        /// of either pair does not deliver the other.
        /// </summary>
        private _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler onFailToRegisterExEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler onFailToReRegisterExEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler onSessionLostEventEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler onSuccessToHoldEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler onTryingToHoldEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler onFailToHoldEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler onSuccessToUnHoldEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler onTryingToUnHoldEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler onFailToUnHoldEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler onChatContactStatusEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler onChatSendMsgTextSuccessEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler onChatSendMsgTextFailEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler onChatSendMsgTypingSuccessEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler onChatSendMsgTypingFailEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler onChatRecvMsgTextEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler onChatRecvMsgTypingStartEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler onChatRecvMsgTypingStopEventHandler;
        /// <summary>
        /// Backs OnVoiceStreamPCM, which RaiseOnOnVoiceStreamPCM invokes for each PCM delivery from
        /// the control. While this field is null, each of those deliveries ends at the null test in
        /// that method.
        /// </summary>
        private _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler onVoiceStreamPCMEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler onDetectedAMDEventHandler;
        private _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler onHoldCallEventHandler;
        /// <summary>
        /// This is the last handler field. Adding an event to this class means adding a field here,
        /// an event with add and remove accessors shaped like the others, a RaiseOn method, and a
        /// call to that method from AxZalvinorSIPUserAgentOCXEventMulticaster.
        /// </summary>
        private _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler onUnHoldCallEventHandler;
        
        /// <summary>
        /// The string here must match the ClsidAttribute on the class. Under Mono no ActiveX
        /// control is hosted and AttachInterfaces and CreateSink are never called: the engine
        /// stand-in is created here as the control, and the event multicaster is handed to it in
        /// place of the COM connection point.
        /// </summary>
        public AxZalvinorSIPUserAgentOCX() : 
                base("2935849a-3f6a-4df8-8395-cf9ab3be1835") {
            // The multicaster must exist before the next line, because the object created there
            // receives it as its only argument. Passing this gives the multicaster the wrapper
            // whose internal RaiseOn methods it calls.
            this.eventMulticaster = new AxMiriTra.AxZalvinorSIPUserAgentOCXEventMulticaster(this);
            // Because ocx is set here, the null checks in the forwarding methods pass from the end
            // of construction. Method calls go to this SIPUserAgent object unless AttachInterfaces
            // later assigns a different one.
            this.ocx = new SIPUserAgentStandIn.SIPUserAgent(this.eventMulticaster);
        }

        /// <summary>
        /// The control is windowless and stays hidden: Mono's AxHost can neither create its
        /// handle nor change its visibility.
        /// </summary>
        protected override void CreateHandle() {
        }

        /// <summary>
        /// base.SetVisibleCore is not called, so a request to show or to hide the control, true or
        /// false alike, is discarded here instead of being passed on to Control.
        /// </summary>
        protected override void SetVisibleCore(bool value) {
        }

        /// <summary>
        /// Every add and remove accessor in this class uses the same lock-free loop. It builds a
        /// new delegate list from a snapshot and publishes it with CompareExchange only if the
        /// field still holds that snapshot. If another thread changed the field in between, the
        /// loop retries with the newer value, so concurrent subscriptions are never lost.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler OnIncomingDiagnostic {
            // Worked trace: the field holds list A. This thread snapshots A and builds A+B.
            // Meanwhile another thread stores A+C. CompareExchange now finds A+C, not A, so it
            // writes nothing and returns A+C. The loop retries with A+C as the snapshot and stores
            // A+C+B, so both subscriptions survive.
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler handler;
                // This is the only plain read of the field in the accessor. Every later value
                // comes from the return of CompareExchange, which is what the field held at the
                // moment of that exchange attempt.
                handler = this.onIncomingDiagnosticEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // Combine with a null value returns the existing list unchanged, so
                    // subscribing null has no effect.
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    // CompareExchange returns what the field held, whether or not it wrote
                    // newHandler. The loop compares that return with the snapshot to learn whether
                    // its write happened, and reuses it as the next snapshot if it did not.
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingDiagnosticEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            // Delegate.Remove drops the last occurrence of the value's invocation list. If B was
            // added twice, giving A+B+C+B, one removal leaves A+B+C, and B still fires once per
            // event until it is removed a second time.
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler handler;
                handler = this.onIncomingDiagnosticEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // Remove returns the list unchanged when the handler is not present, so
                    // unsubscribing something never added is harmless. Removing the last handler
                    // sets the field back to null.
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    // A handler removed here can still run once more. A
                    // RaiseOnOnIncomingDiagnostic call that copied the field before this exchange
                    // invokes the old list, and that list still contains the removed handler.
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingDiagnosticEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Subscribers receive what RaiseOnOnOutgoingDiagnostic is given. These accessors repeat
        /// the loop of OnIncomingDiagnostic and differ only in the field they update and the
        /// delegate type they cast to.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler OnOutgoingDiagnostic {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler handler;
                handler = this.onOutgoingDiagnosticEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // Combine does not check for duplicates. Adding the same handler twice stores
                    // it twice, and each outgoing diagnostic event then calls it two times.
                    _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onOutgoingDiagnosticEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler handler;
                handler = this.onOutgoingDiagnosticEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // To remove a handler, pass a delegate equal to the one that was added,
                    // meaning the same target object and the same method. An unequal delegate
                    // makes Remove return the list unchanged, and the exchange writes that same
                    // list back.
                    _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onOutgoingDiagnosticEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onDTMFDigitEventHandler and fired from RaiseOnOnDTMFDigit. There is no queue
        /// anywhere in this class, so digits delivered before a subscriber attaches are not
        /// replayed to it later.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler OnDTMFDigit {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler handler;
                handler = this.onDTMFDigitEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // First-subscription trace: the field is null, Combine(null, h) returns h
                    // itself, and CompareExchange swaps null for h. No multicast list exists until
                    // a second handler is combined with h.
                    _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onDTMFDigitEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler handler;
                handler = this.onDTMFDigitEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // A multicast value is removed only as a contiguous run. From A+B+C, removing
                    // B+C leaves A. Removing A+C leaves all three, because A and C are not next to
                    // each other in the list.
                    _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onDTMFDigitEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired through RaiseOnOnPlayWaveDone. Nothing in this class ties the event to the
        /// PlayWave methods below, so any link between playback calls and this event is made by the
        /// control.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler OnPlayWaveDone {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler handler;
                handler = this.onPlayWaveDoneEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // The cast back to the event's delegate type holds here, because Combine of
                    // null and a delegate returns that delegate, and Combine of two delegates of
                    // the same type returns that type.
                    _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onPlayWaveDoneEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler handler;
                handler = this.onPlayWaveDoneEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // A subscriber object stays reachable through the delegate's target for as
                    // long as it is in this list. A form that subscribes should remove its handler
                    // when it closes, or it stays referenced from this control.
                    _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onPlayWaveDoneEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired through RaiseOnOnMsgNOTIFY with its own argument type. Like every event here it
        /// can be subscribed before the control is attached, since the accessors touch only the
        /// handler field and never ocx.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler OnMsgNOTIFY {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler handler;
                handler = this.onMsgNOTIFYEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    // Each retry costs one more Combine. The loop repeats only when another
                    // thread's exchange succeeded in between, so some thread completes on every
                    // pass and none waits on a lock.
                    _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onMsgNOTIFYEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler handler;
                handler = this.onMsgNOTIFYEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onMsgNOTIFYEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// The registration-state events use plain EventHandler, so their relayed arguments carry
        /// no data beyond the sender.
        /// </summary>
        public event System.EventHandler OnTryingToUnRegister {
            // Subscribers receive the EventArgs that RaiseOnOnTryingToUnRegister is handed. One
            // method may be attached to several of the registration events, but such a shared
            // handler cannot tell from its arguments which event fired, so use a separate method
            // per event where that matters.
            add {
                System.EventHandler handler;
                handler = this.onTryingToUnRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToUnRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            // Removing a method from OnTryingToUnRegister does not remove it from
            // OnFailToUnRegister or OnSuccessToUnRegister, even if it was attached to all three,
            // because each event has its own field.
            remove {
                System.EventHandler handler;
                handler = this.onTryingToUnRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToUnRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToUnRegister. The wrapper adds no ordering between the trying,
        /// failure and success events of this group; they arrive in the order the control raises
        /// them.
        /// </summary>
        public event System.EventHandler OnFailToUnRegister {
            add {
                System.EventHandler handler;
                handler = this.onFailToUnRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToUnRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onFailToUnRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToUnRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onSuccessToUnRegisterEventHandler. UnRegisterToProxy's bool result and this
        /// event travel on separate paths: the result returns through ocx in the call, while the
        /// event comes through the multicaster.
        /// </summary>
        public event System.EventHandler OnSuccessToUnRegister {
            add {
                System.EventHandler handler;
                handler = this.onSuccessToUnRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToUnRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onSuccessToUnRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToUnRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnTryingToRegister. Attach registration handlers before calling methods
        /// that may lead the control to raise these events, since anything raised while the field
        /// is null is not kept.
        /// </summary>
        public event System.EventHandler OnTryingToRegister {
            add {
                System.EventHandler handler;
                handler = this.onTryingToRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onTryingToRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToRegister with plain EventArgs. A subscriber that wants the
        /// control's last error code can call GetZalvinorObjectError, which goes through ocx like
        /// any forwarding method.
        /// </summary>
        public event System.EventHandler OnFailToRegister {
            add {
                System.EventHandler handler;
                handler = this.onFailToRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onFailToRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onSuccessToRegisterEventHandler. If the control raises this on a thread other
        /// than the one that created the form, a handler must use Control.Invoke or BeginInvoke
        /// before touching any Windows Forms control.
        /// </summary>
        public event System.EventHandler OnSuccessToRegister {
            add {
                System.EventHandler handler;
                handler = this.onSuccessToRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onSuccessToRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToConnect with its own argument class. Connect, ConnectCall and
        /// DialCall return their bool results through ocx, separately from this event.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler OnFailToConnect {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler handler;
                handler = this.onFailToConnectEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToConnectEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler handler;
                handler = this.onFailToConnectEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToConnectEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onConnectingEventHandler. Handlers run one after another inside the relay; a
        /// handler that must not stop the others should catch its own exceptions.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler OnConnecting {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler handler;
                handler = this.onConnectingEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onConnectingEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler handler;
                handler = this.onConnectingEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onConnectingEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnIncomingCallRingingStart. Ringing start and ringing stop are separate
        /// events with separate fields, and nothing in this class pairs them, so a subscriber
        /// tracking ringing state attaches to both.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler OnIncomingCallRingingStart {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler handler;
                handler = this.onIncomingCallRingingStartEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingCallRingingStartEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler handler;
                handler = this.onIncomingCallRingingStartEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingCallRingingStartEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnIncomingCallRingingStop. A handler may remove itself while it runs:
        /// the running relay uses the snapshot it copied, and the removal takes effect from the
        /// next event.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler OnIncomingCallRingingStop {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler handler;
                handler = this.onIncomingCallRingingStopEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingCallRingingStopEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler handler;
                handler = this.onIncomingCallRingingStopEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingCallRingingStopEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnDisconnectCall. The Disconnect and CloseLine methods return bools
        /// through ocx; this event is the separate path through the multicaster, and the wrapper
        /// links neither to the other.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler OnDisconnectCall {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler handler;
                handler = this.onDisconnectCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onDisconnectCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler handler;
                handler = this.onDisconnectCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onDisconnectCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnCallTransferAccepted. OnFailToTransfer, further down, has its own
        /// field and delegate type, so attaching to one does not attach to the other.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler OnCallTransferAccepted {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler handler;
                handler = this.onCallTransferAcceptedEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onCallTransferAcceptedEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler handler;
                handler = this.onCallTransferAcceptedEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onCallTransferAcceptedEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// First of five response events, each with its own field and argument class: provisional,
        /// redirection, request failure, server failure and general failure. The wrapper classifies
        /// nothing; the control decides which one fires.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler OnProvisionalResponse {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler handler;
                handler = this.onProvisionalResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onProvisionalResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler handler;
                handler = this.onProvisionalResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onProvisionalResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnRedirectionResponse. The argument object reaches handlers exactly as
        /// the multicaster supplied it; nothing here copies or checks it.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler OnRedirectionResponse {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler handler;
                handler = this.onRedirectionResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onRedirectionResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler handler;
                handler = this.onRedirectionResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onRedirectionResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnRequestFailureResponse. Every subscriber receives the same argument
        /// object, so if its members can be written, a change made by one handler is seen by the
        /// handlers called after it.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler OnRequestFailureResponse {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler handler;
                handler = this.onRequestFailureResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onRequestFailureResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler handler;
                handler = this.onRequestFailureResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onRequestFailureResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onServerFailureResponseEventHandler. The add loop below keeps a subscription
        /// made here even when another thread subscribes to the same event at the same moment.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler OnServerFailureResponse {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler handler;
                handler = this.onServerFailureResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onServerFailureResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler handler;
                handler = this.onServerFailureResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onServerFailureResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnGeneralFailureResponse. Subscribing here does not subscribe to the
        /// other four response events; a handler wanting every response class must be attached to
        /// each of them.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler OnGeneralFailureResponse {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler handler;
                handler = this.onGeneralFailureResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onGeneralFailureResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler handler;
                handler = this.onGeneralFailureResponseEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onGeneralFailureResponseEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnSuccessToConnect. The wrapper keeps no line state, so IsLineConnected,
        /// which asks the control through ocx, is the only way in this class to read the connection
        /// back.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler OnSuccessToConnect {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler handler;
                handler = this.onSuccessToConnectEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToConnectEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler handler;
                handler = this.onSuccessToConnectEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToConnectEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnIncomingCall. AcceptCall and RejectCall take a callId string, and the
        /// wrapper keeps no record of incoming calls, so a handler that wants to answer must obtain
        /// the id itself, for example through GetCallId or from the event arguments if they carry
        /// it.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler OnIncomingCall {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler handler;
                handler = this.onIncomingCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler handler;
                handler = this.onIncomingCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onIncomingCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnVoiceMailMsg. Adding and removing use separate CompareExchange loops
        /// on the same field, so a removal racing with an addition of a different handler still
        /// keeps the added one.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler OnVoiceMailMsg {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler handler;
                handler = this.onVoiceMailMsgEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onVoiceMailMsgEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler handler;
                handler = this.onVoiceMailMsgEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onVoiceMailMsgEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Starts the re-registration trio, all System.EventHandler. These are different events
        /// from OnTryingToRegister and its pair, so a handler attached only there does not see
        /// re-registration.
        /// </summary>
        public event System.EventHandler OnTryingToReRegister {
            add {
                System.EventHandler handler;
                handler = this.onTryingToReRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToReRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onTryingToReRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToReRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToReRegister with plain EventArgs. OnFailToReRegisterEx below is a
        /// separate event with its own argument type, and the wrapper never raises one from the
        /// other.
        /// </summary>
        public event System.EventHandler OnFailToReRegister {
            add {
                System.EventHandler handler;
                handler = this.onFailToReRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToReRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onFailToReRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToReRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onSuccessToReRegisterEventHandler. This event reaches subscribers only through
        /// RaiseOnOnSuccessToReRegister; no public method of this class fires it.
        /// </summary>
        public event System.EventHandler OnSuccessToReRegister {
            add {
                System.EventHandler handler;
                handler = this.onSuccessToReRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToReRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                System.EventHandler handler;
                handler = this.onSuccessToReRegisterEventHandler;
                System.EventHandler prevHandler;
                do {
                    prevHandler = handler;
                    System.EventHandler newHandler = ((System.EventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToReRegisterEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToTransfer. TransferCall and TransferCallEx return bools through
        /// ocx, and that immediate result and this event reach the caller on different paths.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler OnFailToTransfer {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler handler;
                handler = this.onFailToTransferEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToTransferEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler handler;
                handler = this.onFailToTransferEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToTransferEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToRegisterEx. Unlike OnFailToRegister, its delegate type is
        /// specific to the event, so subscribers receive the argument class the multicaster builds
        /// for it instead of plain EventArgs.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler OnFailToRegisterEx {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler handler;
                handler = this.onFailToRegisterExEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToRegisterExEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler handler;
                handler = this.onFailToRegisterExEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToRegisterExEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onFailToReRegisterExEventHandler. Attaching here and attaching to
        /// OnFailToReRegister are independent; if the control raises both, a handler attached to
        /// both runs twice.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler OnFailToReRegisterEx {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler handler;
                handler = this.onFailToReRegisterExEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToReRegisterExEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler handler;
                handler = this.onFailToReRegisterExEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToReRegisterExEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnSessionLostEvent. SetSessionLostTick only forwards its value, and the
        /// wrapper runs no timer of its own, so any timing behind this event lies in the control.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler OnSessionLostEvent {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler handler;
                handler = this.onSessionLostEventEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSessionLostEventEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler handler;
                handler = this.onSessionLostEventEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSessionLostEventEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// First of six hold and unhold outcome events: trying, success and failure for each
        /// direction. HoldLine and UnHoldLine return bools through ocx independently of all six.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler OnSuccessToHold {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler handler;
                handler = this.onSuccessToHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler handler;
                handler = this.onSuccessToHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnTryingToHold. The six hold events have separate fields, so detaching
        /// from success and failure while staying attached here is valid and silences only those
        /// two.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler OnTryingToHold {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler handler;
                handler = this.onTryingToHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler handler;
                handler = this.onTryingToHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToHold. IsLineHold queries ocx directly; this class keeps no hold
        /// flag that these events would update.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler OnFailToHold {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler handler;
                handler = this.onFailToHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler handler;
                handler = this.onFailToHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onSuccessToUnHoldEventHandler. OnUnHoldCall near the end of the class is a
        /// different event with its own field and its own RaiseOn method.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler OnSuccessToUnHold {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler handler;
                handler = this.onSuccessToUnHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToUnHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler handler;
                handler = this.onSuccessToUnHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onSuccessToUnHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnTryingToUnHold, which copies the field before testing it, so an
        /// unsubscription on another thread while the relay runs cannot lead to a call through
        /// null.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler OnTryingToUnHold {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler handler;
                handler = this.onTryingToUnHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToUnHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler handler;
                handler = this.onTryingToUnHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onTryingToUnHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnFailToUnHold. UnHoldLine's false result and this event are not linked
        /// by the wrapper, so code checking one should not assume the other follows.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler OnFailToUnHold {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler handler;
                handler = this.onFailToUnHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToUnHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler handler;
                handler = this.onFailToUnHoldEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onFailToUnHoldEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// First of the chat events. ChatAddContact and ChatRemoveContact forward a user name, and
        /// the wrapper keeps no contact list, so statuses reported here are matched to contacts
        /// only through what the argument object carries.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler OnChatContactStatus {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler handler;
                handler = this.onChatContactStatusEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatContactStatusEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler handler;
                handler = this.onChatContactStatusEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatContactStatusEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnChatSendMsgTextSuccess. ChatSendMessageText forwards a userValue32bit
        /// untouched, and the wrapper stores nothing that would connect a particular send to this
        /// event.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler OnChatSendMsgTextSuccess {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler handler;
                handler = this.onChatSendMsgTextSuccessEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTextSuccessEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler handler;
                handler = this.onChatSendMsgTextSuccessEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTextSuccessEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnChatSendMsgTextFail. Success and failure of text sends are separate
        /// events and fields; attaching to one does not attach to the other.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler OnChatSendMsgTextFail {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler handler;
                handler = this.onChatSendMsgTextFailEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTextFailEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler handler;
                handler = this.onChatSendMsgTextFailEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTextFailEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnChatSendMsgTypingSuccess. Typing outcomes have their own pair of
        /// events, separate from the text pair above.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler OnChatSendMsgTypingSuccess {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler handler;
                handler = this.onChatSendMsgTypingSuccessEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTypingSuccessEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler handler;
                handler = this.onChatSendMsgTypingSuccessEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTypingSuccessEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Backed by onChatSendMsgTypingFailEventHandler. The add and remove bodies match every
        /// other accessor in the class except for field and delegate type, so a change to the
        /// pattern has to be repeated in each accessor by hand.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler OnChatSendMsgTypingFail {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler handler;
                handler = this.onChatSendMsgTypingFailEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTypingFailEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler handler;
                handler = this.onChatSendMsgTypingFailEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatSendMsgTypingFailEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnChatRecvMsgText. Message data reaches handlers only inside the
        /// argument object; the wrapper keeps no copy, so a handler that needs the text later must
        /// store it.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler OnChatRecvMsgText {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler handler;
                handler = this.onChatRecvMsgTextEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatRecvMsgTextEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler handler;
                handler = this.onChatRecvMsgTextEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatRecvMsgTextEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnChatRecvMsgTypingStart. The stop notice is a separate event,
        /// OnChatRecvMsgTypingStop, with its own field.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler OnChatRecvMsgTypingStart {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler handler;
                handler = this.onChatRecvMsgTypingStartEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatRecvMsgTypingStartEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler handler;
                handler = this.onChatRecvMsgTypingStartEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatRecvMsgTypingStartEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnChatRecvMsgTypingStop. The wrapper tracks no typing state, so a stop
        /// can arrive without a start having been handled, for example when the start handler was
        /// attached late.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler OnChatRecvMsgTypingStop {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler handler;
                handler = this.onChatRecvMsgTypingStopEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatRecvMsgTypingStopEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler handler;
                handler = this.onChatRecvMsgTypingStopEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onChatRecvMsgTypingStopEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnVoiceStreamPCM. CaptureStreamPCM forwards a per-line enable flag to
        /// the control; the wrapper neither starts nor stops these deliveries itself.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler OnVoiceStreamPCM {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler handler;
                handler = this.onVoiceStreamPCMEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onVoiceStreamPCMEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler handler;
                handler = this.onVoiceStreamPCMEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onVoiceStreamPCMEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnDetectedAMD. DetectAMD returns only the control's bool, and the
        /// wrapper holds no detection state of its own.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler OnDetectedAMD {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler handler;
                handler = this.onDetectedAMDEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onDetectedAMDEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler handler;
                handler = this.onDetectedAMDEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onDetectedAMDEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Fired by RaiseOnOnHoldCall. It is separate from the six hold and unhold outcome events
        /// above, and a handler attached there does not receive this one.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler OnHoldCall {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler handler;
                handler = this.onHoldCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onHoldCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler handler;
                handler = this.onHoldCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onHoldCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// The last event in the class, backed by onUnHoldCallEventHandler and fired by
        /// RaiseOnOnUnHoldCall. Its remove accessor returns normally whether or not the handler was
        /// present, so a caller cannot learn from it whether anything was removed.
        /// </summary>
        public event _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler OnUnHoldCall {
            add {
                _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler handler;
                handler = this.onUnHoldCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler)(System.Delegate.Combine(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onUnHoldCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
            remove {
                _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler handler;
                handler = this.onUnHoldCallEventHandler;
                _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler prevHandler;
                do {
                    prevHandler = handler;
                    _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler newHandler = ((_DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler)(System.Delegate.Remove(prevHandler, value)));
                    handler = System.Threading.Interlocked.CompareExchange(ref this.onUnHoldCallEventHandler, newHandler, prevHandler);
                }
                    while ((handler != prevHandler));
            }
        }
        
        /// <summary>
        /// Every forwarding method follows one pattern: throw if the control is not attached,
        /// otherwise pass the arguments through unchanged and return the control's result. The
        /// wrapper adds no validation of line numbers, device ids, volumes or strings; the control
        /// alone decides what a bool false or an int result means.
        /// </summary>
        public virtual bool LineVoiceChannelSPK(int lineNo, int channel) {
            // Checking ocx before each call makes an absent control surface as
            // InvalidActiveXStateException naming this method, instead of a NullReferenceException
            // from the forwarding line.
            if ((this.ocx == null)) {
                // The first argument names the member in the exception message, so it must be kept
                // in step if the method is renamed.
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LineVoiceChannelSPK", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The result is returned as is. A false here says only that the control refused;
            // GetZalvinorObjectError is the call in this class that can tell more.
            return this.ocx.LineVoiceChannelSPK(lineNo, channel);
        }
        
        /// <summary>
        /// A null userName is forwarded as null, and the control's answer decides the result.
        /// Adding the same name twice is also passed through, since no contact list is kept here to
        /// catch duplicates.
        /// </summary>
        public virtual bool ChatAddContact(string userName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChatAddContact", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ChatAddContact(userName);
        }
        
        /// <summary>
        /// Nothing is removed locally, because no contact state lives in the wrapper. The bool is
        /// the control's answer, including for a name that was never added.
        /// </summary>
        public virtual bool ChatRemoveContact(string userName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChatRemoveContact", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ChatRemoveContact(userName);
        }
        
        /// <summary>
        /// userValue32bit is passed through untouched. It is the caller's value, not interpreted
        /// here.
        /// </summary>
        public virtual bool ChatSendMessageTyping(string userName, int userValue32bit) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChatSendMessageTyping", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ChatSendMessageTyping(userName, userValue32bit);
        }
        
        /// <summary>
        /// statusId goes to the control unchecked. The wrapper defines no status constants, so the
        /// valid values are the control's own.
        /// </summary>
        public virtual bool ChatSetMyStatus(int statusId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChatSetMyStatus", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ChatSetMyStatus(statusId);
        }
        
        /// <summary>
        /// The four arguments pass through in order: recipient name, text, msgType code and the
        /// caller's userValue32bit. None is inspected, so an empty msgText reaches the control as
        /// empty.
        /// </summary>
        public virtual bool ChatSendMessageText(string userName, string msgText, int msgType, int userValue32bit) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChatSendMessageText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ChatSendMessageText(userName, msgText, msgType, userValue32bit);
        }
        
        /// <summary>
        /// pitch is forwarded unchanged, with no clamp and no default; a value of 0 reaches the
        /// control as 0.
        /// </summary>
        public virtual bool VoiceChanger(int pitch) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VoiceChanger", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.VoiceChanger(pitch);
        }
        
        /// <summary>
        /// enable and toUserName travel together. When enable is false, toUserName is still
        /// forwarded, null included, and the control decides what it ignores.
        /// </summary>
        public virtual bool ForwardCall(bool enable, string toUserName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ForwardCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ForwardCall(enable, toUserName);
        }
        
        /// <summary>
        /// Returns a bool, while GetNextMyIP returns a string. The wrapper holds no iteration
        /// state, so any call order needed between the two is kept by the control alone.
        /// </summary>
        public virtual bool GetStartMyIP() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetStartMyIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetStartMyIP();
        }
        
        /// <summary>
        /// The string comes straight from the control and may be null or empty as the control
        /// decides; the wrapper does not parse it as an address.
        /// </summary>
        public virtual string GetNextMyIP() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetNextMyIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetNextMyIP();
        }
        
        /// <summary>
        /// dataPCM is an int passed straight through. The wrapper does nothing to keep the data
        /// alive or to check sizePCM against it.
        /// </summary>
        public virtual bool PlayAddPCM(int lineNo, int dataPCM, int sizePCM) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayAddPCM", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayAddPCM(lineNo, dataPCM, sizePCM);
        }
        
        /// <summary>
        /// Only lineNo is sent. The wrapper holds no PCM queue of its own that this call would
        /// clear.
        /// </summary>
        public virtual bool PlayResetPCM(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayResetPCM", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayResetPCM(lineNo);
        }
        
        /// <summary>
        /// Turning capture on for a line subscribes nobody to OnVoiceStreamPCM; that event reaches
        /// no code until a handler is attached.
        /// </summary>
        public virtual bool CaptureStreamPCM(int lineNo, bool enable) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaptureStreamPCM", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CaptureStreamPCM(lineNo, enable);
        }
        
        /// <summary>
        /// The three timing and count arguments reach the control as given, with no range checks.
        /// </summary>
        public virtual bool DetectAMD(int lineNo, bool enable, int analysisTime, int silenceTime, int silenceCount) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DetectAMD", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DetectAMD(lineNo, enable, analysisTime, silenceTime, silenceCount);
        }
        
        /// <summary>
        /// deviceId goes in and an int comes back, both unchanged; the wrapper does no mapping
        /// between device indices and ids.
        /// </summary>
        public virtual int GetAudioInDevId(int deviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAudioInDevId", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetAudioInDevId(deviceId);
        }
        
        /// <summary>
        /// Output-side counterpart of GetAudioInDevId. Input and output devices are looked up
        /// through separate calls, and the wrapper does not relate an id from one to the other.
        /// </summary>
        public virtual int GetAudioOutDevId(int deviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAudioOutDevId", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetAudioOutDevId(deviceId);
        }
        
        /// <summary>
        /// Asks the control each time. No connection state is cached, so two calls in a row can
        /// return different answers if the control's state changes between them.
        /// </summary>
        public virtual bool IsLineConnected(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsLineConnected", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsLineConnected(lineNo);
        }
        
        /// <summary>
        /// Differs from Connect by also taking fromURI. Both device ids pass through unchanged, and
        /// the wrapper does not check them against GetAudioInDevTotal or GetAudioOutDevTotal.
        /// </summary>
        public virtual bool ConnectCall(int lineNo, string fromURI, string toURI, int inputDeviceId, int outputDeviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConnectCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConnectCall(lineNo, fromURI, toURI, inputDeviceId, outputDeviceId);
        }
        
        /// <summary>
        /// lineNo and reqId are forwarded as given. name and value go verbatim, with no check for
        /// empty strings, duplicates or characters a header cannot carry.
        /// </summary>
        public virtual bool AddCustomHeader(int lineNo, int reqId, string name, string value) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCustomHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddCustomHeader(lineNo, reqId, name, value);
        }
        
        /// <summary>
        /// Removal is by name. The wrapper keeps no header list, so removing a name never added is
        /// left to the control to answer.
        /// </summary>
        public virtual bool RemoveCustomHeader(int lineNo, int reqId, string name) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveCustomHeader", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveCustomHeader(lineNo, reqId, name);
        }
        
        /// <summary>
        /// Takes the same lineNo and reqId pair as AddCustomHeader, but no name.
        /// </summary>
        public virtual bool RemoveCustomHeaderAll(int lineNo, int reqId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveCustomHeaderAll", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveCustomHeaderAll(lineNo, reqId);
        }
        
        /// <summary>
        /// priorityQos is forwarded with no range check. DeactivateQosSIP takes no arguments and
        /// returns nothing, so the pair is not symmetric in what it reports.
        /// </summary>
        public virtual bool ActivateQosSIP(int priorityQos) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActivateQosSIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ActivateQosSIP(priorityQos);
        }
        
        public virtual void DeactivateQosSIP() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeactivateQosSIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeactivateQosSIP();
        }
        
        /// <summary>
        /// The RTP form works per line, unlike ActivateQosSIP: lineNo comes first, then the
        /// priority, both forwarded unchanged.
        /// </summary>
        public virtual bool ActivateQosRTP(int lineNo, int priorityQos) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActivateQosRTP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ActivateQosRTP(lineNo, priorityQos);
        }
        
        /// <summary>
        /// Takes only lineNo and returns nothing; it cannot restore a particular priority, it only
        /// forwards the line.
        /// </summary>
        public virtual void DeactivateQosRTP(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeactivateQosRTP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeactivateQosRTP(lineNo);
        }
        
        /// <summary>
        /// The Info, Rfc2833 and Inband DTMF switches are separate per-line calls. The wrapper does
        /// not turn one off when another is turned on, so any exclusivity between them is the
        /// control's.
        /// </summary>
        public virtual bool EnableForceInfoDTMF(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableForceInfoDTMF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableForceInfoDTMF(lineNo);
        }
        
        public virtual bool DisableForceInfoDTMF(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableForceInfoDTMF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DisableForceInfoDTMF(lineNo);
        }
        
        public virtual bool EnableForceRfc2833DTMF(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableForceRfc2833DTMF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableForceRfc2833DTMF(lineNo);
        }
        
        public virtual bool DisableForceRfc2833DTMF(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableForceRfc2833DTMF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DisableForceRfc2833DTMF(lineNo);
        }
        
        /// <summary>
        /// Returns the control's int for the line as is; the wrapper neither resets nor accumulates
        /// it between calls.
        /// </summary>
        public virtual int GetCountPacketLost(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCountPacketLost", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCountPacketLost(lineNo);
        }
        
        /// <summary>
        /// A per-line query; no unit conversion is applied to the returned int.
        /// </summary>
        public virtual int GetSizeJitterBuffer(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSizeJitterBuffer", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSizeJitterBuffer(lineNo);
        }
        
        /// <summary>
        /// Takes the same device-id pair as Connect, ConnectCall and DialCall, for the line given
        /// by lineNo. Both ids are forwarded unchecked.
        /// </summary>
        public virtual bool ChangeMEDIA(int lineNo, int inputDeviceId, int outputDeviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChangeMEDIA", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ChangeMEDIA(lineNo, inputDeviceId, outputDeviceId);
        }
        
        /// <summary>
        /// Takes a device pair but no line number. CloseMediaSecondry is its argument-free
        /// counterpart, and the wrapper records nothing about whether it is open.
        /// </summary>
        public virtual bool OpenMediaSecondry(int inputDeviceId, int outputDeviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenMediaSecondry", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.OpenMediaSecondry(inputDeviceId, outputDeviceId);
        }
        
        public virtual bool CloseMediaSecondry() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CloseMediaSecondry", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CloseMediaSecondry();
        }
        
        /// <summary>
        /// Void methods such as this one give no success result, so failure is visible only through
        /// an exception from the control or through GetZalvinorObjectError.
        /// </summary>
        public virtual void UnInitialize() {
            // Only ocx is checked. The wrapper does not clear its handler fields or disconnect the
            // cookie here, so subscribers stay attached after this call.
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnInitialize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UnInitialize();
        }
        
        /// <summary>
        /// The key goes to the control as passed. Nothing here stores or copies it.
        /// </summary>
        public virtual bool SetLicenceKey(string licenceKey) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetLicenceKey", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetLicenceKey(licenceKey);
        }
        
        /// <summary>
        /// Returns the control's last error code. Read it after a forwarding call returns false.
        /// </summary>
        public virtual int GetZalvinorObjectError() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZalvinorObjectError", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetZalvinorObjectError();
        }
        
        /// <summary>
        /// Pairs by name with OpenLine further down. The wrapper enforces no order between them and
        /// keeps no record of open lines; IsLineOpen asks the control.
        /// </summary>
        public virtual bool CloseLine(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CloseLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CloseLine(lineNo);
        }
        
        /// <summary>
        /// lineNo, the target URI and the two device ids go through in that order. The control's
        /// bool is the only immediate result.
        /// </summary>
        public virtual bool Connect(int lineNo, string toURI, int inputDeviceId, int outputDeviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Connect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Connect(lineNo, toURI, inputDeviceId, outputDeviceId);
        }
        
        /// <summary>
        /// Takes only the line number; the wrapper does not call IsLineConnected first.
        /// </summary>
        public virtual bool Disconnect(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Disconnect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Disconnect(lineNo);
        }
        
        /// <summary>
        /// Needs both a line and a callId, whereas RejectCall below needs only the callId. The
        /// wrapper does not check that the id belongs to a pending call.
        /// </summary>
        public virtual bool AcceptCall(int lineNo, string callId, int inputDeviceId, int outputDeviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AcceptCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AcceptCall(lineNo, callId, inputDeviceId, outputDeviceId);
        }
        
        /// <summary>
        /// callId is forwarded verbatim, null included, with no lookup on the wrapper's side.
        /// </summary>
        public virtual bool RejectCall(string callId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RejectCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RejectCall(callId);
        }
        
        /// <summary>
        /// Takes a URI, while TransferCallEx takes a user name. Both forward the line number first
        /// and return the control's bool.
        /// </summary>
        public virtual bool TransferCall(int lineNo, string toURI) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.TransferCall(lineNo, toURI);
        }
        
        /// <summary>
        /// The returned bool comes straight from the control. This class keeps no hold state, so
        /// IsLineHold is how the state is read back.
        /// </summary>
        public virtual bool HoldLine(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HoldLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.HoldLine(lineNo);
        }
        
        public virtual bool UnHoldLine(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnHoldLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.UnHoldLine(lineNo);
        }
        
        /// <summary>
        /// expire is forwarded as an int, without unit conversion or range check; a value of 0
        /// reaches the control as 0.
        /// </summary>
        public virtual bool RegisterToProxy(int expire) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RegisterToProxy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RegisterToProxy(expire);
        }
        
        /// <summary>
        /// No arguments. The wrapper does not track whether RegisterToProxy succeeded before this
        /// is called.
        /// </summary>
        public virtual bool UnRegisterToProxy() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnRegisterToProxy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.UnRegisterToProxy();
        }
        
        public virtual bool IsLineOpen(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsLineOpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsLineOpen(lineNo);
        }
        
        public virtual bool IsLineHold(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsLineHold", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsLineHold(lineNo);
        }
        
        /// <summary>
        /// IsLineOpen, IsLineHold and IsLineBusy each make their own call into the control. Reading
        /// them one after another gives three separate answers, and the line can change state in
        /// between.
        /// </summary>
        public virtual bool IsLineBusy(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsLineBusy", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsLineBusy(lineNo);
        }
        
        /// <summary>
        /// seconds is forwarded as given. DisableKeepAlive takes no argument and returns void, so
        /// only enabling reports a result.
        /// </summary>
        public virtual bool EnableKeepAlive(int seconds) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableKeepAlive", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableKeepAlive(seconds);
        }
        
        public virtual void DisableKeepAlive() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableKeepAlive", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DisableKeepAlive();
        }
        
        /// <summary>
        /// The two all-codec calls are void and report nothing. SelectVoiceCodec and
        /// DeselectVoiceCodec, which take a codecNo, return the control's bool, and the wrapper
        /// keeps no codec list.
        /// </summary>
        public virtual void DeselectAllVoiceCodec() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeselectAllVoiceCodec", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DeselectAllVoiceCodec();
        }
        
        public virtual void SelectAllVoiceCodec() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectAllVoiceCodec", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SelectAllVoiceCodec();
        }
        
        /// <summary>
        /// codecNo is forwarded unchecked. The wrapper defines no codec numbers, so the valid
        /// values are the control's.
        /// </summary>
        public virtual bool SelectVoiceCodec(int codecNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SelectVoiceCodec", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelectVoiceCodec(codecNo);
        }
        
        public virtual bool DeselectVoiceCodec(int codecNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeselectVoiceCodec", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DeselectVoiceCodec(codecNo);
        }
        
        /// <summary>
        /// From the wrapper's side this is one call returning one string, unlike the GetStartMyIP
        /// and GetNextMyIP pair.
        /// </summary>
        public virtual string GetMyIP() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMyIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetMyIP();
        }
        
        /// <summary>
        /// digit is a string, not a char, and is forwarded without length or content checks; what
        /// an empty or multi-character string does is up to the control.
        /// </summary>
        public virtual bool DigitDTMF(int lineNo, string digit) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DigitDTMF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DigitDTMF(lineNo, digit);
        }
        
        /// <summary>
        /// Global, with no line argument. MuteLineMIC takes a line and an enable flag instead, and
        /// the wrapper does not combine the two settings.
        /// </summary>
        public virtual bool MuteMic(bool mute) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MuteMic", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MuteMic(mute);
        }
        
        /// <summary>
        /// Speaker counterpart of MuteMic, also without a line; MuteLineSPK is the per-line form.
        /// </summary>
        public virtual bool MuteSpk(bool mute) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MuteSpk", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MuteSpk(mute);
        }
        
        /// <summary>
        /// Reads the control's value each time. SetMicVolume stores nothing here for this getter to
        /// return.
        /// </summary>
        public virtual int GetMicVolume() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMicVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetMicVolume();
        }
        
        /// <summary>
        /// volume is forwarded with no clamp. Any accepted range is the control's, and a rejected
        /// value shows up only as a false result.
        /// </summary>
        public virtual bool SetMicVolume(int volume) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMicVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetMicVolume(volume);
        }
        
        public virtual int GetSpkVolume() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSpkVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSpkVolume();
        }
        
        /// <summary>
        /// One of three speaker volume setters, with SetSpkSoftVolume and the per-line
        /// SetLineSpkVol. Each is a separate call, and the wrapper does not keep them in step.
        /// </summary>
        public virtual bool SetSpkVolume(int volume) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSpkVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetSpkVolume(volume);
        }
        
        /// <summary>
        /// IsMicBoostEnable asks the control, so it reflects this call only if the control applied
        /// it.
        /// </summary>
        public virtual bool EnableMicBoost() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableMicBoost", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableMicBoost();
        }
        
        public virtual bool DisableMicBoost() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableMicBoost", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DisableMicBoost();
        }
        
        public virtual bool IsMicBoostEnable() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsMicBoostEnable", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsMicBoostEnable();
        }
        
        /// <summary>
        /// level is forwarded unchecked; DisableAGC takes no argument.
        /// </summary>
        public virtual bool EnableAGC(int level) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableAGC", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableAGC(level);
        }
        
        public virtual bool DisableAGC() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableAGC", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DisableAGC();
        }
        
        /// <summary>
        /// No arguments; the enable and disable pair both return the control's bool unchanged.
        /// </summary>
        public virtual bool EnableEchoNoiseCancellation() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableEchoNoiseCancellation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableEchoNoiseCancellation();
        }
        
        public virtual bool DisableEchoNoiseCancellation() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableEchoNoiseCancellation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DisableEchoNoiseCancellation();
        }
        
        /// <summary>
        /// Recording state lives in the control. This query and StartRecording, StopRecording,
        /// ResetRecording and SaveRecordingToWaveFile are independent forwards, with no order
        /// enforced by the wrapper.
        /// </summary>
        public virtual bool IsRecording(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsRecording", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsRecording(lineNo);
        }
        
        public virtual bool StopRecording(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopRecording", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StopRecording(lineNo);
        }
        
        public virtual bool ResetRecording(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResetRecording", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ResetRecording(lineNo);
        }
        
        /// <summary>
        /// fileName is forwarded as given. The wrapper does not check that the path exists, can be
        /// written or has any particular extension.
        /// </summary>
        public virtual bool SaveRecordingToWaveFile(int lineNo, string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveRecordingToWaveFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveRecordingToWaveFile(lineNo, fileName);
        }
        
        /// <summary>
        /// A per-line query that reads the control directly, not a flag set by PlayWaveStart or by
        /// the OnPlayWaveDone event.
        /// </summary>
        public virtual bool IsWaveFilePlaying(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsWaveFilePlaying", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.IsWaveFilePlaying(lineNo);
        }
        
        /// <summary>
        /// fileName is forwarded unchecked. The PlayWave calls are separate forwards: the wrapper
        /// does not require Open before Start, or Close after Stop.
        /// </summary>
        public virtual bool PlayWaveOpen(int lineNo, string fileName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWaveOpen", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWaveOpen(lineNo, fileName);
        }
        
        /// <summary>
        /// seconds is passed as an int, with no check against PlayWaveTotalTime.
        /// </summary>
        public virtual bool PlayWaveSkipTo(int lineNo, int seconds) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWaveSkipTo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWaveSkipTo(lineNo, seconds);
        }
        
        /// <summary>
        /// Returns the control's int unchanged. PlayWavePosition, further down, is read the same
        /// way, and the wrapper does not compare the two.
        /// </summary>
        public virtual int PlayWaveTotalTime(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWaveTotalTime", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWaveTotalTime(lineNo);
        }
        
        public virtual bool PlayWavePause(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWavePause", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWavePause(lineNo);
        }
        
        /// <summary>
        /// listen is forwarded along with the line; the wrapper gives it no meaning of its own.
        /// </summary>
        public virtual bool PlayWaveStart(int lineNo, bool listen) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWaveStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWaveStart(lineNo, listen);
        }
        
        public virtual bool PlayWaveStop(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWaveStop", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWaveStop(lineNo);
        }
        
        public virtual int PlayWavePosition(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWavePosition", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWavePosition(lineNo);
        }
        
        /// <summary>
        /// A void pair with no arguments. The wrapper keeps no do-not-disturb flag and offers no
        /// getter for it.
        /// </summary>
        public virtual void EnableDonotDisturb() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableDonotDisturb", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.EnableDonotDisturb();
        }
        
        public virtual void DisableDonotDisturb() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableDonotDisturb", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DisableDonotDisturb();
        }
        
        /// <summary>
        /// The third of the per-line DTMF mode switches, forwarded exactly like the Info and
        /// Rfc2833 pairs.
        /// </summary>
        public virtual bool EnableForceInbandDTMF(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EnableForceInbandDTMF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnableForceInbandDTMF(lineNo);
        }
        
        public virtual bool DisableForceInbandDTMF(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisableForceInbandDTMF", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DisableForceInbandDTMF(lineNo);
        }
        
        /// <summary>
        /// volume is forwarded unchecked. GetDTMFVolume reads the control's value, not anything
        /// stored here.
        /// </summary>
        public virtual bool SetDTMFVolume(int volume) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDTMFVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetDTMFVolume(volume);
        }
        
        public virtual int GetDTMFVolume() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDTMFVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDTMFVolume();
        }
        
        /// <summary>
        /// Note the argument order: sIPOutBoundProxy comes before sIPProxy here, but InitializeEx
        /// takes sIPProxy first. Swapping them at a call site compiles without complaint because
        /// both are strings.
        /// </summary>
        public virtual bool Initialize(bool bindToListenIP, string listenIP, int listenPort, string fromURI, string sIPOutBoundProxy, string sIPProxy, string loginId, string loginPwd, bool useSoundDevice, int totalLine) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Initialize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All ten arguments reach the control in declared order, loginPwd included. The
            // wrapper neither stores the password nor clears it after the call.
            return this.ocx.Initialize(bindToListenIP, listenIP, listenPort, fromURI, sIPOutBoundProxy, sIPProxy, loginId, loginPwd, useSoundDevice, totalLine);
        }
        
        /// <summary>
        /// recordVoice is an int code and recordCompress a flag; both go to the control without
        /// interpretation.
        /// </summary>
        public virtual bool StartRecording(int lineNo, int recordVoice, bool recordCompress) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StartRecording", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StartRecording(lineNo, recordVoice, recordCompress);
        }
        
        /// <summary>
        /// Returns the level the control reports at call time. The wrapper does not average or
        /// smooth it, so a caller polling it sees exactly what the control returns.
        /// </summary>
        public virtual int GetMicSoundLevel() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMicSoundLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetMicSoundLevel();
        }
        
        public virtual int GetSpkSoundLevel() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSpkSoundLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSpkSoundLevel();
        }
        
        /// <summary>
        /// The outbound and inbound getters each return the control's int for the line. The wrapper
        /// does not map these numbers to codec names.
        /// </summary>
        public virtual int GetOutboundCodec(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetOutboundCodec", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetOutboundCodec(lineNo);
        }
        
        public virtual int GetInboundCodec(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetInboundCodec", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetInboundCodec(lineNo);
        }
        
        /// <summary>
        /// bindToRTPRxIP, rTPRxIP and rTPRxPort are forwarded as given. A port of 0 reaches the
        /// control as 0, and nothing ties rTPRxIP to GetMyIP.
        /// </summary>
        public virtual bool OpenLine(int lineNo, bool bindToRTPRxIP, string rTPRxIP, int rTPRxPort) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.OpenLine(lineNo, bindToRTPRxIP, rTPRxIP, rTPRxPort);
        }
        
        /// <summary>
        /// Returns the control's count. GetAudioInDevName and GetAudioInDevId take a deviceId and
        /// do not check it against this total.
        /// </summary>
        public virtual int GetAudioInDevTotal() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAudioInDevTotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetAudioInDevTotal();
        }
        
        public virtual int GetAudioOutDevTotal() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAudioOutDevTotal", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetAudioOutDevTotal();
        }
        
        /// <summary>
        /// deviceId is forwarded without a bounds check, so an index at or beyond
        /// GetAudioOutDevTotal reaches the control unchanged.
        /// </summary>
        public virtual string GetAudioOutDevName(int deviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAudioOutDevName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetAudioOutDevName(deviceId);
        }
        
        public virtual string GetAudioInDevName(int deviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAudioInDevName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetAudioInDevName(deviceId);
        }
        
        /// <summary>
        /// Both version getters return the control's strings unchanged; the wrapper does not parse
        /// or compare them.
        /// </summary>
        public virtual string GetVersionSDK() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetVersionSDK", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetVersionSDK();
        }
        
        public virtual string GetVersionFile() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetVersionFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetVersionFile();
        }
        
        /// <summary>
        /// lineNoA and lineNoB are forwarded in that order. The wrapper does not check that they
        /// differ, so the same line passed twice reaches the control as given.
        /// </summary>
        public virtual bool JoinTwoLine(int lineNoA, int lineNoB) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("JoinTwoLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.JoinTwoLine(lineNoA, lineNoB);
        }
        
        /// <summary>
        /// The argument name says minutes. The value is forwarded without conversion.
        /// </summary>
        public virtual void SetSessionLostTick(int minute) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSessionLostTick", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetSessionLostTick(minute);
        }
        
        /// <summary>
        /// The bool is named enable. The wrapper passes it unchanged and gives it no meaning of its
        /// own.
        /// </summary>
        public virtual bool MuteLineSPK(int lineNo, bool enable) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MuteLineSPK", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MuteLineSPK(lineNo, enable);
        }
        
        public virtual bool MuteLineMIC(int lineNo, bool enable) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MuteLineMIC", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MuteLineMIC(lineNo, enable);
        }
        
        /// <summary>
        /// A setter separate from SetSpkVolume and SetLineSpkVol; this class has no getter paired
        /// with it.
        /// </summary>
        public virtual bool SetSpkSoftVolume(int volume) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSpkSoftVolume", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetSpkSoftVolume(volume);
        }
        
        /// <summary>
        /// Returns the control's string for the line, the same type that AcceptCall and RejectCall
        /// take as callId. The wrapper does not cache it.
        /// </summary>
        public virtual string GetCallId(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCallId", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCallId(lineNo);
        }
        
        /// <summary>
        /// userName, login, displayName and domainRealm are all strings in sequence, so positional
        /// mistakes are not caught by the compiler.
        /// </summary>
        public virtual bool InitializeEx(bool bindToListenIP, string listenIP, int listenPort, string userName, string login, string loginPwd, string displayName, string domainRealm, string sIPProxy, string sIPOutBoundProxy, bool useSoundDevice, int totalLine) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitializeEx", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // All twelve arguments pass through in declared order. loginPwd, like in Initialize,
            // is neither stored nor cleared by the wrapper.
            return this.ocx.InitializeEx(bindToListenIP, listenIP, listenPort, userName, login, loginPwd, displayName, domainRealm, sIPProxy, sIPOutBoundProxy, useSoundDevice, totalLine);
        }
        
        /// <summary>
        /// Takes dialNo instead of a URI. The wrapper does not turn the number into a URI, so any
        /// such conversion happens in the control.
        /// </summary>
        public virtual bool DialCall(int lineNo, string dialNo, int inputDeviceId, int outputDeviceId) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DialCall", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DialCall(lineNo, dialNo, inputDeviceId, outputDeviceId);
        }
        
        public virtual bool TransferCallEx(int lineNo, string toUserName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TransferCallEx", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.TransferCallEx(lineNo, toUserName);
        }
        
        /// <summary>
        /// Forwards lineNo only. Calling it twice forwards twice; the wrapper tracks no open state
        /// to skip the second call.
        /// </summary>
        public virtual bool PlayWaveClose(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PlayWaveClose", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PlayWaveClose(lineNo);
        }
        
        /// <summary>
        /// Per-line volume. GetLineSpkVol below reads the control's value back, not a copy held
        /// here.
        /// </summary>
        public virtual bool SetLineSpkVol(int lineNo, int volume) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetLineSpkVol", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetLineSpkVol(lineNo, volume);
        }
        
        public virtual int GetLineSpkVol(int lineNo) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLineSpkVol", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetLineSpkVol(lineNo);
        }
        
        /// <summary>
        /// userAgentName is forwarded verbatim. GetUserAgentSIP asks the control and returns what
        /// the control reports, not a copy held in the wrapper.
        /// </summary>
        public virtual bool SetUserAgentSIP(string userAgentName) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetUserAgentSIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetUserAgentSIP(userAgentName);
        }
        
        public virtual string GetUserAgentSIP() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetUserAgentSIP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetUserAgentSIP();
        }
        
        /// <summary>
        /// Same set-then-get pattern as the user agent name: the string goes to the control, and
        /// nothing is cached here for GetSubjectSDP.
        /// </summary>
        public virtual bool SetSubjectSDP(string subjectSDP) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSubjectSDP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetSubjectSDP(subjectSDP);
        }
        
        public virtual string GetSubjectSDP() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSubjectSDP", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSubjectSDP();
        }
        
        /// <summary>
        /// allowListen and allowSpeak are two separate flags for the line, forwarded unchanged in
        /// that order.
        /// </summary>
        public virtual bool ConfAllowLine(int lineNo, bool allowListen, bool allowSpeak) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ConfAllowLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ConfAllowLine(lineNo, allowListen, allowSpeak);
        }
        
        /// <summary>
        /// Called by AxHost when the control is ready for events. The multicaster gets this
        /// instance so that COM events reach the Raise methods below.
        /// </summary>
        protected override void CreateSink() {
            // The try covers both the multicaster and the cookie. If either step throws, cookie
            // keeps its previous value, which is null when no earlier CreateSink succeeded.
            try {
                // This replaces the multicaster made in the constructor. The object in ocx was
                // handed that earlier instance, so after this line two multicasters exist, each
                // holding a reference to this same wrapper.
                this.eventMulticaster = new AxZalvinorSIPUserAgentOCXEventMulticaster(this);
                // Connects the multicaster to the control's event interface. If this throws, the
                // empty catch swallows it, and no events are ever relayed while method calls keep
                // working.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(MiriTra._DZalvinorSIPUserAgentOCXEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called by AxHost when events should stop. If CreateSink failed, cookie is null, and the
        /// resulting exception is swallowed here as well.
        /// </summary>
        protected override void DetachSink() {
            try {
                // cookie is not set to null after disconnecting, so a second DetachSink calls
                // Disconnect on the same cookie again; any exception from either call ends in the
                // catch below.
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Called by AxHost once the control exists. A failed cast leaves ocx null without an
        /// error, and every forwarding method then throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // If GetOcx returns an object that does not implement the interface, the cast
                // throws before the assignment, so ocx keeps the object set in the constructor. If
                // GetOcx returns null, the cast succeeds and ocx becomes null.
                this.ocx = ((MiriTra._DZalvinorSIPUserAgentOCX)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Raise methods are internal and called by the multicaster. The event fires only when at
        /// least one handler is registered, and it runs on whatever thread the control delivers the
        /// event on.
        /// </summary>
        internal void RaiseOnOnIncomingDiagnostic(object sender, _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEvent e) {
            // Copying the field into a local first means a removal on another thread that nulls
            // the field after the test cannot turn the call into a NullReferenceException. The
            // call runs the list as it was when copied.
            _DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler handler = this.onIncomingDiagnosticEventHandler;
            if ((handler != null)) {
                // Handlers run in subscription order. An exception from one handler stops the rest
                // and propagates back into the event delivery.
                handler(sender, e);
            }
        }
        
        /// <summary>
        /// Relay for OnOutgoingDiagnostic. sender and e are handed on untouched, so subscribers see
        /// the sender the multicaster chose, not necessarily this wrapper.
        /// </summary>
        internal void RaiseOnOnOutgoingDiagnostic(object sender, _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEvent e) {
            _DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler handler = this.onOutgoingDiagnosticEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        /// <summary>
        /// Relay for OnDTMFDigit. With no subscriber it returns at once, and the argument object is
        /// dropped.
        /// </summary>
        internal void RaiseOnOnDTMFDigit(object sender, _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEvent e) {
            _DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler handler = this.onDTMFDigitEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        /// <summary>
        /// Relay for OnPlayWaveDone. Being internal, it can be called from other code in this
        /// assembly, which would fire the event just as a delivery from the control does.
        /// </summary>
        internal void RaiseOnOnPlayWaveDone(object sender, _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEvent e) {
            _DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler handler = this.onPlayWaveDoneEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        /// <summary>
        /// Relay for OnMsgNOTIFY. Handlers run synchronously inside this call, so the multicaster
        /// does not regain control until the last subscriber returns.
        /// </summary>
        internal void RaiseOnOnMsgNOTIFY(object sender, _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEvent e) {
            _DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler handler = this.onMsgNOTIFYEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        /// <summary>
        /// The registration relays pass the EventArgs they receive unchanged to subscribers.
        /// </summary>
        internal void RaiseOnOnTryingToUnRegister(object sender, System.EventArgs e) {
            // Relay for OnTryingToUnRegister. Because the delegate type is System.EventHandler, a
            // subscriber attached here could equally be attached to any other EventHandler event
            // in the program.
            System.EventHandler handler = this.onTryingToUnRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToUnRegister(object sender, System.EventArgs e) {
            // Relay for OnFailToUnRegister, reading onFailToUnRegisterEventHandler once. A handler
            // added while this runs is first called on the next failure event.
            System.EventHandler handler = this.onFailToUnRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnSuccessToUnRegister(object sender, System.EventArgs e) {
            // Relay for OnSuccessToUnRegister. Apart from reading its handler field, it touches no
            // state of the wrapper.
            System.EventHandler handler = this.onSuccessToUnRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnTryingToRegister(object sender, System.EventArgs e) {
            // Relay for OnTryingToRegister. It differs from the relay for OnTryingToReRegister
            // only in which field it reads.
            System.EventHandler handler = this.onTryingToRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToRegister(object sender, System.EventArgs e) {
            // Relay for OnFailToRegister. It does not also fire OnFailToRegisterEx; that event has
            // its own relay, RaiseOnOnFailToRegisterEx.
            System.EventHandler handler = this.onFailToRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnSuccessToRegister(object sender, System.EventArgs e) {
            // Relay for OnSuccessToRegister. Nothing here marks the wrapper as registered, so code
            // that needs that state must keep it in a subscriber.
            System.EventHandler handler = this.onSuccessToRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToConnect(object sender, _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEvent e) {
            // Relay for OnFailToConnect. The argument object is built elsewhere and only passed
            // on; this method allocates nothing.
            _DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler handler = this.onFailToConnectEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnConnecting(object sender, _DZalvinorSIPUserAgentOCXEvents_OnConnectingEvent e) {
            // Relay for OnConnecting. A handler that blocks here holds up the multicaster's
            // delivery for as long as it runs.
            _DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler handler = this.onConnectingEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnIncomingCallRingingStart(object sender, _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEvent e) {
            // Relay for OnIncomingCallRingingStart. It and the stop relay below read different
            // fields, so their subscriber lists are unrelated.
            _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler handler = this.onIncomingCallRingingStartEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnIncomingCallRingingStop(object sender, _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEvent e) {
            // Relay for OnIncomingCallRingingStop, invoking the snapshot with whatever argument
            // object the multicaster built.
            _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler handler = this.onIncomingCallRingingStopEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnDisconnectCall(object sender, _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEvent e) {
            // Relay for OnDisconnectCall. A subscriber that calls a forwarding method such as
            // CloseLine from here goes straight to ocx; that call does not pass back through this
            // relay.
            _DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler handler = this.onDisconnectCallEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnCallTransferAccepted(object sender, _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEvent e) {
            // Relay for OnCallTransferAccepted. The field is read once, so the subscriber list
            // cannot change part-way through one delivery.
            _DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler handler = this.onCallTransferAcceptedEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnProvisionalResponse(object sender, _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEvent e) {
            // Relay for OnProvisionalResponse, the first of five response relays that differ only
            // in field and argument type.
            _DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler handler = this.onProvisionalResponseEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnRedirectionResponse(object sender, _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEvent e) {
            // Relay for OnRedirectionResponse. Nothing here acts on a redirection; it only hands
            // the arguments to subscribers.
            _DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler handler = this.onRedirectionResponseEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnRequestFailureResponse(object sender, _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEvent e) {
            // Relay for OnRequestFailureResponse. With several subscribers, each is called in the
            // order it was added.
            _DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler handler = this.onRequestFailureResponseEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnServerFailureResponse(object sender, _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEvent e) {
            // Relay for OnServerFailureResponse. If the multicaster passes a null e, handlers
            // receive null; this method does not check it.
            _DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler handler = this.onServerFailureResponseEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnGeneralFailureResponse(object sender, _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEvent e) {
            // Relay for OnGeneralFailureResponse, the last of the five response relays.
            _DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler handler = this.onGeneralFailureResponseEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnSuccessToConnect(object sender, _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEvent e) {
            // Relay for OnSuccessToConnect. The wrapper records no connected line here;
            // IsLineConnected remains the only query for that.
            _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler handler = this.onSuccessToConnectEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnIncomingCall(object sender, _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEvent e) {
            // Relay for OnIncomingCall. Handlers run before the multicaster's call returns, so a
            // handler that answers through AcceptCall does so from inside the event delivery.
            _DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler handler = this.onIncomingCallEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnVoiceMailMsg(object sender, _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEvent e) {
            // Relay for OnVoiceMailMsg. The argument object is passed on and not kept, so only
            // subscribers ever see it.
            _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler handler = this.onVoiceMailMsgEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnTryingToReRegister(object sender, System.EventArgs e) {
            // Relay for OnTryingToReRegister, reading its own EventHandler field, separate from
            // the one behind OnTryingToRegister.
            System.EventHandler handler = this.onTryingToReRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToReRegister(object sender, System.EventArgs e) {
            // Relay for OnFailToReRegister. OnFailToReRegisterEx is relayed separately by
            // RaiseOnOnFailToReRegisterEx.
            System.EventHandler handler = this.onFailToReRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnSuccessToReRegister(object sender, System.EventArgs e) {
            // Relay for OnSuccessToReRegister. e goes on as received, so subscribers get a plain
            // EventArgs unless the multicaster supplies a subclass.
            System.EventHandler handler = this.onSuccessToReRegisterEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToTransfer(object sender, _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEvent e) {
            // Relay for OnFailToTransfer. The transfer methods' bool results never pass through
            // here; this path carries only what the multicaster delivers.
            _DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler handler = this.onFailToTransferEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToRegisterEx(object sender, _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEvent e) {
            // Relay for OnFailToRegisterEx, typed with its own argument class instead of
            // EventArgs.
            _DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler handler = this.onFailToRegisterExEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToReRegisterEx(object sender, _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEvent e) {
            // Relay for OnFailToReRegisterEx. Like every relay it returns void, so handlers cannot
            // send a result back to the control through it.
            _DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler handler = this.onFailToReRegisterExEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnSessionLostEvent(object sender, _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEvent e) {
            // Relay for OnSessionLostEvent. The wrapper closes no lines and clears no state when
            // this fires; any such reaction belongs in a subscriber.
            _DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler handler = this.onSessionLostEventEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnSuccessToHold(object sender, _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEvent e) {
            // Relay for OnSuccessToHold, the first of the six hold and unhold outcome relays.
            _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler handler = this.onSuccessToHoldEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnTryingToHold(object sender, _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEvent e) {
            // Relay for OnTryingToHold. Its handler list is read at call time, so a subscriber
            // added between the trying and success events sees only the later one.
            _DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler handler = this.onTryingToHoldEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToHold(object sender, _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEvent e) {
            // Relay for OnFailToHold. No hold flag in the wrapper is reset here; IsLineHold asks
            // the control.
            _DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler handler = this.onFailToHoldEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnSuccessToUnHold(object sender, _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEvent e) {
            // Relay for OnSuccessToUnHold, independent of RaiseOnOnUnHoldCall further down.
            _DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler handler = this.onSuccessToUnHoldEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnTryingToUnHold(object sender, _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEvent e) {
            // Relay for OnTryingToUnHold. Nothing here orders this event relative to UnHoldLine
            // returning; the control and the multicaster decide when it fires.
            _DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler handler = this.onTryingToUnHoldEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnFailToUnHold(object sender, _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEvent e) {
            // Relay for OnFailToUnHold, reading onFailToUnHoldEventHandler once and invoking that
            // snapshot.
            _DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler handler = this.onFailToUnHoldEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatContactStatus(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEvent e) {
            // Relay for OnChatContactStatus. The wrapper keeps no presence table, so a status
            // exists only in the arguments and in whatever subscribers store.
            _DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler handler = this.onChatContactStatusEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatSendMsgTextSuccess(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEvent e) {
            // Relay for OnChatSendMsgTextSuccess. No link to the userValue32bit passed to
            // ChatSendMessageText is made here; if the control echoes it, it can only be inside e.
            _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler handler = this.onChatSendMsgTextSuccessEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatSendMsgTextFail(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEvent e) {
            // Relay for OnChatSendMsgTextFail, separate from the success relay above and reading
            // its own field.
            _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler handler = this.onChatSendMsgTextFailEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatSendMsgTypingSuccess(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEvent e) {
            // Relay for OnChatSendMsgTypingSuccess. The typing relays mirror the text relays, each
            // with its own field and argument type.
            _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler handler = this.onChatSendMsgTypingSuccessEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatSendMsgTypingFail(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEvent e) {
            // Relay for OnChatSendMsgTypingFail. With no subscriber it costs one field read and
            // one null test.
            _DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler handler = this.onChatSendMsgTypingFailEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatRecvMsgText(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEvent e) {
            // Relay for OnChatRecvMsgText. Received messages are not queued, so text that arrives
            // with no subscriber attached is kept nowhere in the wrapper.
            _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler handler = this.onChatRecvMsgTextEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatRecvMsgTypingStart(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEvent e) {
            // Relay for OnChatRecvMsgTypingStart, reading a field separate from the stop relay's.
            _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler handler = this.onChatRecvMsgTypingStartEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnChatRecvMsgTypingStop(object sender, _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEvent e) {
            // Relay for OnChatRecvMsgTypingStop. It fires whether or not a start was relayed
            // before it, since no typing state is kept.
            _DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler handler = this.onChatRecvMsgTypingStopEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        /// <summary>
        /// This relay runs once per PCM delivery from the control, so subscribers should return
        /// quickly.
        /// </summary>
        internal void RaiseOnOnVoiceStreamPCM(object sender, _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEvent e) {
            // With no subscriber, each PCM delivery costs only the field read and null test here,
            // so leaving capture enabled without a handler adds little work in this class.
            _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler handler = this.onVoiceStreamPCMEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnDetectedAMD(object sender, _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEvent e) {
            // Relay for OnDetectedAMD. It passes the argument object on unchanged and stores no
            // detection result in the wrapper.
            _DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler handler = this.onDetectedAMDEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnHoldCall(object sender, _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEvent e) {
            // Relay for OnHoldCall, reading onHoldCallEventHandler, a field separate from those of
            // the six hold outcome events.
            _DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler handler = this.onHoldCallEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
        
        internal void RaiseOnOnUnHoldCall(object sender, _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEvent e) {
            // Relay for OnUnHoldCall, the last relay in the class; it reads only
            // onUnHoldCallEventHandler and touches no other member.
            _DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler handler = this.onUnHoldCallEventHandler;
            if ((handler != null)) {
                handler(sender, e);
            }
        }
    }
}
