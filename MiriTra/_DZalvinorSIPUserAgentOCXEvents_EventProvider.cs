/*
 * Connects .NET event subscriptions to a COM source through its connection point. The constructor
 * keeps the source's IConnectionPointContainer. The first add_ call runs Init, which looks up one
 * connection point for a fixed outgoing interface id and starts an empty sink list. Each add_
 * method creates a new _DZalvinorSIPUserAgentOCXEvents_SinkHelper, advises it on that shared
 * connection point, stores the returned cookie and one handler in it, and appends it to the list.
 * Each remove_ method finds the first sink whose field for that event equals the handler, takes it
 * out of the list and unadvises its cookie; removing the last sink of any event releases the
 * connection point and nulls both fields, so the next add_ starts over with Init. All adds and
 * removes lock the provider instance.
 */
namespace MiriTra
{
    /// <summary>
    /// Internal COM event provider helper class.
    /// </summary>
    internal sealed partial class _DZalvinorSIPUserAgentOCXEvents_EventProvider : MiriTra._DZalvinorSIPUserAgentOCXEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Set once by the constructor and read by Init each time the connection point has to be
        /// looked up, including after a teardown. No method here reassigns or releases it.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer
               m_ConnectionPointContainer = null;
        /// <summary>
        /// Holds one sink helper per advised subscription, across all events, in the order they
        /// were added. It is null before the first add_ and again after the last sink is removed.
        /// It is created only by Init, and every add_ and remove_ reads or changes it under the
        /// lock.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers = null;
        /// <summary>
        /// Shared by every event in this class. A null value is the signal that the provider is not
        /// connected, and every add_ method tests exactly this field to decide whether to run Init.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint
               m_ConnectionPoint;

        /// <summary>
        /// Runs only from the add_ methods, under their lock, and only while m_ConnectionPoint is
        /// null. It fills the two fields that every later Advise and list append depend on.
        /// </summary>
        private void Init()
        {
            // A local receives the out value, so m_ConnectionPoint is assigned only after the
            // lookup has returned normally.
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmpConnectionPoint = null;
            // The identifier comes from a fixed sixteen-byte array and is passed by ref, because
            // FindConnectionPoint takes it that way. It names the outgoing interface whose
            // connection point is requested, and every event here uses that single connection
            // point.
            System.Guid tmpIID = new System.Guid(new System.Byte[] { 149, 170, 127, 116, 0, 93, 161, 78, 159, 31, 3, 93, 42, 136, 253, 164 });
            // The ComTypes signature returns void, so a failing HRESULT, for instance when the
            // container does not expose that interface, surfaces as an exception.
            // m_ConnectionPoint then stays null, no list is created, and the calling add_ method
            // throws before any sink exists.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            // Storing the connection point is what marks the provider as connected; from here on
            // the add_ methods skip Init until a removal empties the list.
            m_ConnectionPoint = tmpConnectionPoint;
            // A new list replaces the field on every Init. Init runs only while m_ConnectionPoint
            // is null, which happens at the start and after the last sink was removed, and at
            // those times the list is null too, so no tracked sink is lost.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }



        #region _DZalvinorSIPUserAgentOCXEvents_Event Member

/// <summary>
/// Adds an event handler for the OnIncomingDiagnostic event.
/// </summary>
        public void add_OnIncomingDiagnostic(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler handler)
        {
            // Locking the provider serializes this subscription with every other add_ and remove_
            // on the same instance. Without it, Init, the list append and a concurrent teardown of
            // the connection point could interleave.
            lock (this)
            {
                // A null connection point means no sink is advised. Either nothing was added yet,
                // or the last sink of any event was removed, which nulls both fields together.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Each subscription gets its own sink object, even when the same handler is added
                // again. The source therefore holds one advise connection per add_ call.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise registers the sink with the COM source and returns a cookie that
                // identifies this single connection. If Advise throws, the sink never reaches the
                // list, so the list holds only sinks that were advised.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // Only this event's handler field is assigned here. A removal for a different
                // event tests its own field on each sink, and this method leaves those fields
                // alone.
                tmpSink.m_OnIncomingDiagnosticDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnIncomingDiagnostic event.
/// </summary>
        public void remove_OnIncomingDiagnostic(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingDiagnosticEventHandler handler)
        {
            lock (this)
            {
                // A null list means there are no sinks at all: nothing was added yet, or the last
                // sink was removed. Returning here also keeps the call away from the connection
                // point, which is null in that state.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count is read once before the loop. Using it as the loop bound is sound only
                // because the loop breaks right after RemoveAt shortens the list.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // A sink matches when its OnIncomingDiagnostic field is non-null and Equals
                    // the handler. Delegate equality compares target and method, so a separately
                    // created delegate for the same method on the same object still matches.
                    if ((tmpSink.m_OnIncomingDiagnosticDelegate != null) && (tmpSink.m_OnIncomingDiagnosticDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // cnt is the list size before this removal and counts sinks of every
                        // event. Example: one OnIncomingDiagnostic sink and one OnDTMFDigit sink
                        // give cnt 2, so removing either keeps the connection point. Removing the
                        // other one later sees cnt 1 and releases it.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Only the first match is removed. A handler added twice needs two remove
                        // calls, and each call unadvises one cookie.
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnOutgoingDiagnostic event.
/// </summary>
        public void add_OnOutgoingDiagnostic(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler handler)
        {
            lock (this)
            {
                // Only the first subscription of any event performs the lookup. Later adds for
                // this event or any other reuse the connection point already stored.
                if (m_ConnectionPoint == null)
                {
                    // If Init throws, m_ConnectionPoint is still null and nothing was added, so a
                    // later add_ call simply tries the lookup again.
                    this.Init();
                }

                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                // The cookie is kept on the sink because remove_OnOutgoingDiagnostic must pass
                // exactly this value to Unadvise to end this one connection.
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnOutgoingDiagnosticDelegate = handler;
                // The append comes after Advise and after the cookie is stored, so every listed
                // sink is paired with the cookie of its own connection.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnOutgoingDiagnostic event.
/// </summary>
        public void remove_OnOutgoingDiagnostic(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnOutgoingDiagnosticEventHandler handler)
        {
            // The lock is held across the search, Unadvise and the release. This stops another
            // thread from adding a sink between the count test and the nulling of both fields.
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // Example: with three sinks listed, cnt is 3. If the OnOutgoingDiagnostic sink
                // sits at index 2, the loop examines and skips indexes 0 and 1, then removes index
                // 2.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Only add_OnOutgoingDiagnostic assigns this field in this class. Sinks
                    // created by the other add_ methods therefore do not hold this handler here
                    // and fail the match.
                    if ((tmpSink.m_OnOutgoingDiagnosticDelegate != null) && (tmpSink.m_OnOutgoingDiagnosticDelegate.Equals(handler)))
                    {
                        // The sink leaves the list before Unadvise is attempted. If Unadvise
                        // throws, the list already no longer holds the sink, and the exception
                        // reaches the caller.
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // ReleaseComObject drops the runtime wrapper's reference to the
                            // connection point. The next two lines clear both fields so no later
                            // call touches the released wrapper.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnDTMFDigit event.
/// </summary>
        public void add_OnDTMFDigit(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler handler)
        {
            // Removals lock the same object. A sink being appended here therefore cannot be missed
            // by a remove_ that is scanning the list at the same time.
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    // Init also creates the list that the Add call below needs. Without it, the
                    // first subscription would reach a null list.
                    this.Init();
                }

                // A new helper per call keeps handlers independent. Removing one OnDTMFDigit
                // handler unadvises only its own sink, while the other sinks stay connected.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // The handler is stored only after Advise has returned. This fills the field that
                // remove_OnDTMFDigit later compares against.
                tmpSink.m_OnDTMFDigitDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnDTMFDigit event.
/// </summary>
        public void remove_OnDTMFDigit(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnDTMFDigitEventHandler handler)
        {
            lock (this)
            {
                // Removing a handler that was never added, or removing after everything was
                // released, does nothing and raises no error.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                System.Int32 cnt = m_aEventSinkHelpers.Count;
                // The scan starts at index 0. When one handler was added twice, the older sink is
                // the one removed first.
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // A handler registered only for a different event does not match here, because
                    // the test reads only the OnDTMFDigit field of each sink.
                    if ((tmpSink.m_OnDTMFDigitDelegate != null) && (tmpSink.m_OnDTMFDigitDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // A count of 1 means this was the only sink across all events. After
                        // RemoveAt the list is empty, so the whole connection is torn down.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            // Nulling m_ConnectionPoint is what makes the next add_ call run Init
                            // again instead of advising on the released object.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnPlayWaveDone event.
/// </summary>
        public void add_OnPlayWaveDone(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler handler)
        {
            lock (this)
            {
                // The check and Init both run under the lock. Two threads adding the first
                // handlers at once therefore cannot both perform the lookup.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise hands the sink object, not the handler, to the COM source. The handler is
                // attached to that sink on the following lines.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnPlayWaveDoneDelegate = handler;
                // The list keeps a managed reference to each advised sink. Its order decides which
                // duplicate a removal finds first.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnPlayWaveDone event.
/// </summary>
        public void remove_OnPlayWaveDone(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnPlayWaveDoneEventHandler handler)
        {
            lock (this)
            {
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // cnt also decides the teardown below, so it has to be read before RemoveAt
                // changes the count.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: adding handler h to OnPlayWaveDone twice lists two sinks. One
                    // remove finds the first at the lower index, removes it and unadvises it, and
                    // the second sink stays advised.
                    if ((tmpSink.m_OnPlayWaveDoneDelegate != null) && (tmpSink.m_OnPlayWaveDoneDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie comes from the sink just removed. Exactly that advise
                        // connection ends, and the other sinks stay connected.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // The release happens only in the branch where this removal emptied
                            // the list. While any sink remains, the connection point is kept for
                            // it.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnMsgNOTIFY event.
/// </summary>
        public void add_OnMsgNOTIFY(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler handler)
        {
            lock (this)
            {
                // After an earlier teardown, this check is how the provider reconnects: the null
                // connection point sends the call through Init, which finds the connection point
                // again and creates an empty list.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise is called on the connection point stored by Init. All events share it, so
                // OnMsgNOTIFY sinks sit on the same connection point as the sinks of every other
                // event.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // Storing the handler on the sink is what lets remove_OnMsgNOTIFY find this sink
                // later by comparing delegates.
                tmpSink.m_OnMsgNOTIFYDelegate = handler;
                // The list count rises by one here. A later removal needs the count to be 1 before
                // the connection point is released.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnMsgNOTIFY event.
/// </summary>
        public void remove_OnMsgNOTIFY(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnMsgNOTIFYEventHandler handler)
        {
            lock (this)
            {
                // This null test guards both the loop and the Unadvise call. After a teardown, the
                // list and the connection point are null together.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                System.Int32 cnt = m_aEventSinkHelpers.Count;
                // Each iteration casts an element back to the sink helper type. The list receives
                // only such helpers from the add_ methods, so the cast holds.
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The null test comes first, so Equals is never called on a missing delegate.
                    // A sink without an OnMsgNOTIFY handler is skipped.
                    if ((tmpSink.m_OnMsgNOTIFYDelegate != null) && (tmpSink.m_OnMsgNOTIFYDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: only OnMsgNOTIFY handler h is subscribed. cnt is 1 and h
                        // matches at index 0, so the list becomes empty. Unadvise ends the
                        // connection, and this branch releases the connection point.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Breaking here also stops index from running up to the stale cnt after
                        // the list has shrunk by one.
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnTryingToUnRegister event.
/// </summary>
        public void add_OnTryingToUnRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToUnRegisterEventHandler handler)
        {
            lock (this)
            {
                // The test for being initialized is the presence of the connection point, not of
                // the list. Init sets both together, and a teardown clears both together.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // The sink helper has a handler field for each event used in this class. This path
                // fills only the OnTryingToUnRegister one.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                // The cookie is an Int32 chosen by the source. This class never interprets it; it
                // only passes it back to Unadvise.
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnTryingToUnRegisterDelegate = handler;
                // The list append is the last step. A throw from Advise therefore leaves the list
                // and its count unchanged.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnTryingToUnRegister event.
/// </summary>
        public void remove_OnTryingToUnRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToUnRegisterEventHandler handler)
        {
            lock (this)
            {
                // With no list there is nothing to scan, and the call leaves the provider
                // unchanged.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                System.Int32 cnt = m_aEventSinkHelpers.Count;
                // The loop visits sinks in the order they were added, across all events.
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Delegate.Equals compares invocation targets and methods. Passing a new
                    // delegate for the same instance method therefore removes the earlier
                    // subscription.
                    if ((tmpSink.m_OnTryingToUnRegisterDelegate != null) && (tmpSink.m_OnTryingToUnRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise asks the source to end this advise connection. The cookie
                        // stored at add time identifies which connection ends.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: sinks for OnTryingToUnRegister and OnIncomingCall are listed,
                        // so cnt is 2. Removing this one leaves the OnIncomingCall sink in place,
                        // and the connection point stays.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToUnRegister event.
/// </summary>
        public void add_OnFailToUnRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToUnRegisterEventHandler handler)
        {
            // The lock also covers Advise. The cookie assignment and list append finish before any
            // remove_ can scan for this sink.
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    // When the lookup fails, the exception leaves this method, the lock is
                    // released on the way out, and no sink has been created.
                    this.Init();
                }

                // A new sink per call means the same handler subscribed to several events produces
                // several sinks, each advised separately.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // Only this event's field is set. No sink is reused for a second event, because
                // each add_ call creates its own.
                tmpSink.m_OnFailToUnRegisterDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToUnRegister event.
/// </summary>
        public void remove_OnFailToUnRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToUnRegisterEventHandler handler)
        {
            lock (this)
            {
                // When the list is null, no sink of any event is listed, so no handler can be
                // found to remove.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The list is never left empty and non-null here, because the last removal nulls
                // it. An empty list would give a count of 0, and the loop body would not run.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Of the add_ methods, only add_OnFailToUnRegister assigns this field. Sinks
                    // made by the other add_ methods fail the test.
                    if ((tmpSink.m_OnFailToUnRegisterDelegate != null) && (tmpSink.m_OnFailToUnRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // A count of 1 also holds when this event's sink is the only one left
                        // after the handlers of other events were removed.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // The list is dropped rather than cleared; the next Init creates a new
                            // one.
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnSuccessToUnRegister event.
/// </summary>
        public void add_OnSuccessToUnRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnRegisterEventHandler handler)
        {
            lock (this)
            {
                // Example: a new provider receives add_OnSuccessToUnRegister first.
                // m_ConnectionPoint is null, so Init looks up the connection point and creates the
                // list. Advise then returns a cookie, and the list count becomes 1.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // If the source refuses the sink, Advise throws and nothing after it runs, so no
                // cookie or handler is recorded.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnSuccessToUnRegisterDelegate = handler;
                // The listed sink is what remove_OnSuccessToUnRegister scans for, so a handler
                // counts as subscribed only from this point on.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnSuccessToUnRegister event.
/// </summary>
        public void remove_OnSuccessToUnRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnRegisterEventHandler handler)
        {
            lock (this)
            {
                // The early return covers removals made before any add_ as well as repeated
                // removals after teardown.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count covers all events, not just OnSuccessToUnRegister. This is why it can
                // decide whether the shared connection point is still needed.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The handler is compared as given. Passing null never matches, because the
                    // stored field must be non-null before Equals is tried.
                    if ((tmpSink.m_OnSuccessToUnRegisterDelegate != null) && (tmpSink.m_OnSuccessToUnRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise runs while m_ConnectionPoint is still set. The release below
                        // comes after it, because a released wrapper can no longer be called.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // This branch is reached only when the list just went from one sink to
                            // none.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnTryingToRegister event.
/// </summary>
        public void add_OnTryingToRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToRegisterEventHandler handler)
        {
            // The add_ and remove_ methods all guard their work with this lock, so the list is
            // never changed by two threads at once.
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    // Init runs at most once per connected period. It runs again only after a
                    // removal has nulled the connection point.
                    this.Init();
                }

                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The sink is advised before it is listed. A failure here therefore cannot leave a
                // listed sink without a valid cookie.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // The sink used for OnTryingToRegister serves this handler only. Adding the same
                // handler to another event creates a separate sink.
                tmpSink.m_OnTryingToRegisterDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnTryingToRegister event.
/// </summary>
        public void remove_OnTryingToRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToRegisterEventHandler handler)
        {
            lock (this)
            {
                // After teardown, the list and the connection point are both null, so this one
                // test covers both.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // Example: cnt is 4 and the OnTryingToRegister sink is at index 1. Index 0 is
                // skipped, index 1 matches, RemoveAt leaves 3 sinks, and cnt is not 1, so nothing
                // is released.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Both conditions must hold. A sink made for another event fails the first
                    // one, and a different handler for this event fails Equals.
                    if ((tmpSink.m_OnTryingToRegisterDelegate != null) && (tmpSink.m_OnTryingToRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Only the connection of the removed sink ends here; the sinks of other
                        // events keep their cookies and connections.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        // Without this break the loop would continue with a bound one larger than
                        // the list and could read past its end.
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToRegister event.
/// </summary>
        public void add_OnFailToRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterEventHandler handler)
        {
            lock (this)
            {
                // This check is repeated in every add_ method, so whichever event is subscribed
                // first triggers the lookup.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A handler added to OnFailToRegister gets its own sink even if the same handler
                // already serves this event on another sink.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise can throw if the source rejects the sink. In that case no cookie is set
                // and the list does not grow.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnFailToRegisterDelegate = handler;
                // After this append, the count reflects one more live connection on the shared
                // connection point.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToRegister event.
/// </summary>
        public void remove_OnFailToRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterEventHandler handler)
        {
            lock (this)
            {
                // There is nothing to remove and no connection point to use, so the call returns
                // at once.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // A snapshot is enough because the loop ends as soon as it changes the list.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The comparison uses the OnFailToRegister field only. A sink with a different
                    // event's handler can never be removed by this method.
                    if ((tmpSink.m_OnFailToRegisterDelegate != null) && (tmpSink.m_OnFailToRegisterDelegate.Equals(handler)))
                    {
                        // Removing first keeps the list consistent with the source even if the
                        // following Unadvise throws, although that sink can then no longer be
                        // found by any remove_.
                        m_aEventSinkHelpers.RemoveAt(index);
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: after every other event was unsubscribed, the last
                        // OnFailToRegister sink gives cnt 1, so this removal also releases the
                        // connection point.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnSuccessToRegister event.
/// </summary>
        public void add_OnSuccessToRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToRegisterEventHandler handler)
        {
            lock (this)
            {
                // If this is the first subscription since construction or since the last teardown,
                // the connection point is looked up now.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // The new sink carries no handler until the field assignment below.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise returns the cookie through an out parameter. The local is copied onto the
                // sink so remove_OnSuccessToRegister can pass it to Unadvise.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnSuccessToRegisterDelegate = handler;
                // Adding the sink makes it visible to every remove_ method. Only
                // remove_OnSuccessToRegister can match it, through the field assigned just above.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnSuccessToRegister event.
/// </summary>
        public void remove_OnSuccessToRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToRegisterEventHandler handler)
        {
            lock (this)
            {
                // This guard keeps the loop from dereferencing a null list when no sink exists.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal is later compared with 1 to decide whether the
                // connection point is still needed.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Equals on the stored delegate receives the handler argument. Two delegates
                    // for the same static method also compare equal.
                    if ((tmpSink.m_OnSuccessToRegisterDelegate != null) && (tmpSink.m_OnSuccessToRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise uses the cookie saved on this sink when it was advised.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // Reaching this line means the list just became empty. The reference
                            // to the connection point is released before the fields are cleared.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToConnect event.
/// </summary>
        public void add_OnFailToConnect(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler handler)
        {
            lock (this)
            {
                // The connection point is looked up only when it is null, so repeated
                // subscriptions do not query the container again.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Each call allocates one sink and each successful call adds one list entry. The
                // list count therefore equals the number of successful add_ calls not yet removed.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The connection point receives the sink object itself. Any handler dispatch
                // depends on the delegate field set afterwards.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // Setting this field is what lets remove_OnFailToConnect identify the sink later
                // by delegate equality.
                tmpSink.m_OnFailToConnectDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToConnect event.
/// </summary>
        public void remove_OnFailToConnect(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToConnectEventHandler handler)
        {
            lock (this)
            {
                // If every earlier subscription was already removed, the list is null and this
                // removal does nothing.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The bound is the count before removal. The break right after RemoveAt keeps this
                // snapshot safe.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: OnFailToConnect handlers h1 and h2 are at indexes 0 and 1. Removing
                    // h2 skips index 0 because h1 does not Equal h2, then matches index 1.
                    if ((tmpSink.m_OnFailToConnectDelegate != null) && (tmpSink.m_OnFailToConnectDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The connection is ended only after the sink has left the list.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // A count of 1 means no other sink of any event remains, so the shared
                        // connection point is no longer needed.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnConnecting event.
/// </summary>
        public void add_OnConnecting(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler handler)
        {
            lock (this)
            {
                // The OnConnecting subscription shares this initialization path with all other
                // events.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // The sink is not reused across calls, so adding the same OnConnecting handler
                // twice creates two sinks with distinct cookies.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // This is the only call that ties the sink to the source; failure here leaves no
                // trace in the provider's state.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnConnectingDelegate = handler;
                // Appending is the final step, so the list holds only fully set-up sinks.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnConnecting event.
/// </summary>
        public void remove_OnConnecting(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnConnectingEventHandler handler)
        {
            lock (this)
            {
                // A removal before any add_, or after the last removal, returns here without
                // error.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // Reading the count before the loop also gives the value that the teardown test
                // below relies on.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Because only add_OnConnecting fills this field, the sinks of other events
                    // drop out at the null test.
                    if ((tmpSink.m_OnConnectingDelegate != null) && (tmpSink.m_OnConnectingDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The removed sink's cookie ends exactly one connection on the shared
                        // connection point.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: two OnConnecting subscriptions give cnt 2 on the first removal,
                        // so the connection stays. The second removal sees cnt 1 and tears it
                        // down.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnIncomingCallRingingStart event.
/// </summary>
        public void add_OnIncomingCallRingingStart(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler handler)
        {
            lock (this)
            {
                // A first subscription to OnIncomingCallRingingStart performs the lookup if no
                // other event has done so yet.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // One sink per subscription keeps the advise connections and cookies separate.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // A failing Advise throws here, and the list and cookie stay untouched.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // The handler is attached to the sink only after the cookie is stored, so both are
                // set before the sink is listed.
                tmpSink.m_OnIncomingCallRingingStartDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnIncomingCallRingingStart event.
/// </summary>
        public void remove_OnIncomingCallRingingStart(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStartEventHandler handler)
        {
            lock (this)
            {
                // The null list means nothing is subscribed; the method returns without searching.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The loop bound counts sinks of all events, not only OnIncomingCallRingingStart.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // A null field means the sink belongs to another event. The null test avoids
                    // calling Equals on it and skips to the next index.
                    if ((tmpSink.m_OnIncomingCallRingingStartDelegate != null) && (tmpSink.m_OnIncomingCallRingingStartDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise receives the cookie that Advise produced when this sink was
                        // added.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // The release here is the counterpart of Init: it happens only when
                            // the list has just been emptied.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnIncomingCallRingingStop event.
/// </summary>
        public void add_OnIncomingCallRingingStop(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler handler)
        {
            lock (this)
            {
                // Init is skipped whenever another event already connected, because they share one
                // connection point.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Subscribing the same handler to OnIncomingCallRingingStop and to
                // OnIncomingCallRingingStart yields two sinks, one per event.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie from Advise is tied to this sink alone and must be kept for Unadvise.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnIncomingCallRingingStopDelegate = handler;
                // The list grows only after Advise has succeeded.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnIncomingCallRingingStop event.
/// </summary>
        public void remove_OnIncomingCallRingingStop(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallRingingStopEventHandler handler)
        {
            lock (this)
            {
                // A removal during the disconnected state has nothing to undo, so it returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count is read before the removal, so the teardown test sees the old size.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The match also requires a non-null field, so sinks of other events are
                    // skipped.
                    if ((tmpSink.m_OnIncomingCallRingingStopDelegate != null) && (tmpSink.m_OnIncomingCallRingingStopDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The source stops calling this sink once Unadvise completes.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: sinks for OnIncomingCallRingingStop, OnIncomingCall and
                        // OnDisconnectCall give cnt 3. Removing this one leaves two sinks, and the
                        // connection point is kept.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnDisconnectCall event.
/// </summary>
        public void add_OnDisconnectCall(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler handler)
        {
            lock (this)
            {
                // The connection state is checked inside the lock, so a concurrent teardown cannot
                // null the connection point between this check and Advise.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A dedicated sink per subscription means a removal for this event never affects
                // the sinks of other events.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise both connects the sink and yields the cookie that the removal path needs.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // Only OnDisconnectCall's field is set on this sink.
                tmpSink.m_OnDisconnectCallDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnDisconnectCall event.
/// </summary>
        public void remove_OnDisconnectCall(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnDisconnectCallEventHandler handler)
        {
            lock (this)
            {
                // Both fields are null after a teardown, so this guard also protects the Unadvise
                // call below.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // This count is compared with 1 below, so it must reflect the list before
                // RemoveAt.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The handler passed to the remove call must Equal the one stored. A different
                    // instance method on a different object does not match.
                    if ((tmpSink.m_OnDisconnectCallDelegate != null) && (tmpSink.m_OnDisconnectCallDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvising after the removal ends the connection of the sink that was
                        // just removed.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // Only the removal that empties the list releases the connection
                            // point.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnCallTransferAccepted event.
/// </summary>
        public void add_OnCallTransferAccepted(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler handler)
        {
            lock (this)
            {
                // Every add_ method uses this same pattern of checking, connecting and then
                // advising.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // The sink is created fresh, so no handler from an earlier subscription is carried
                // over.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // If Advise throws, the exception leaves the method and no state changes.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnCallTransferAcceptedDelegate = handler;
                // The sink is listed last, so a remove_OnCallTransferAccepted running afterwards
                // can find it.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnCallTransferAccepted event.
/// </summary>
        public void remove_OnCallTransferAccepted(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnCallTransferAcceptedEventHandler handler)
        {
            lock (this)
            {
                // There are no sinks, so nothing can match the handler.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The bound stays valid because the loop stops right after the only removal it
                // makes.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: subscribing handler h to OnCallTransferAccepted and to
                    // OnDisconnectCall makes two sinks. This test matches only the first, because
                    // the second sink's OnCallTransferAccepted field is never assigned.
                    if ((tmpSink.m_OnCallTransferAcceptedDelegate != null) && (tmpSink.m_OnCallTransferAcceptedDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie identifies the connection that belongs to the removed sink.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // If other sinks remain, cnt is above 1 and the connection point stays
                        // connected.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnProvisionalResponse event.
/// </summary>
        public void add_OnProvisionalResponse(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler handler)
        {
            lock (this)
            {
                // Until this check passes once, the list does not exist and the Add call below
                // would fail.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A separate sink per subscription lets removal target exactly one handler.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise is the step that can fail for reasons on the COM side, and it comes
                // before any list change.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // The OnProvisionalResponse field is the one remove_OnProvisionalResponse reads.
                tmpSink.m_OnProvisionalResponseDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnProvisionalResponse event.
/// </summary>
        public void remove_OnProvisionalResponse(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnProvisionalResponseEventHandler handler)
        {
            lock (this)
            {
                // A removal while disconnected returns, leaving both fields null.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count covers every event's sinks and decides the teardown below.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Non-null first, then equality: sinks from other events and sinks with other
                    // handlers are both skipped.
                    if ((tmpSink.m_OnProvisionalResponseDelegate != null) && (tmpSink.m_OnProvisionalResponseDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The matching connection ends. The others continue to use the shared
                        // connection point.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // This releases the shared connection point, which only happens once
                            // no subscriptions remain.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnRedirectionResponse event.
/// </summary>
        public void add_OnRedirectionResponse(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler handler)
        {
            lock (this)
            {
                // A previous teardown leaves m_ConnectionPoint null, so the first subscription
                // afterwards reconnects through Init.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // One sink per call, even for duplicate handlers.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise gives a cookie through its out parameter, and the following line stores
                // it.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnRedirectionResponseDelegate = handler;
                // Listing the sink raises the count used by the teardown test in every remove_
                // method.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnRedirectionResponse event.
/// </summary>
        public void remove_OnRedirectionResponse(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnRedirectionResponseEventHandler handler)
        {
            lock (this)
            {
                // With no list, the handler cannot have a sink, so the method returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The snapshot matches the real count until the single RemoveAt, after which the
                // loop exits.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: removing a handler that was added only to OnProvisionalResponse
                    // finds no match here, because this test reads OnRedirectionResponse.
                    if ((tmpSink.m_OnRedirectionResponseDelegate != null) && (tmpSink.m_OnRedirectionResponseDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise uses the cookie recorded when this sink was added.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // When this was the last sink of all, teardown follows.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnRequestFailureResponse event.
/// </summary>
        public void add_OnRequestFailureResponse(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler handler)
        {
            lock (this)
            {
                // The initialization check is inside the lock, so it and the Advise below see the
                // same connection point.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A fresh sink means this handler gets its own cookie.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // If Advise fails, the new sink is simply not kept.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnRequestFailureResponseDelegate = handler;
                // After this line remove_OnRequestFailureResponse can find the sink.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnRequestFailureResponse event.
/// </summary>
        public void remove_OnRequestFailureResponse(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnRequestFailureResponseEventHandler handler)
        {
            lock (this)
            {
                // Nothing is subscribed, so nothing is removed.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // Read before RemoveAt, the count tells whether this removal leaves the list
                // empty.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // A sink matches only through its OnRequestFailureResponse field.
                    if ((tmpSink.m_OnRequestFailureResponseDelegate != null) && (tmpSink.m_OnRequestFailureResponseDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The source is told to stop using this sink.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: if this is the only sink left, cnt is 1, the list empties, and
                        // the connection point is released and both fields nulled.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnServerFailureResponse event.
/// </summary>
        public void add_OnServerFailureResponse(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler handler)
        {
            lock (this)
            {
                // A null connection point sends the call through Init; otherwise the stored one is
                // reused.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // The new sink is independent of all other sinks in the list.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The returned cookie ties this sink to one connection on the shared connection
                // point.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnServerFailureResponseDelegate = handler;
                // The append happens only after Advise and the field assignments have completed.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnServerFailureResponse event.
/// </summary>
        public void remove_OnServerFailureResponse(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnServerFailureResponseEventHandler handler)
        {
            lock (this)
            {
                // This check also protects against a remove_ call made after the last sink was
                // released.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal drives both the loop bound and the teardown test.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The null test filters out sinks of other events before Equals is tried.
                    if ((tmpSink.m_OnServerFailureResponseDelegate != null) && (tmpSink.m_OnServerFailureResponseDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The removed sink's connection ends here.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // Teardown runs only for the removal that takes the list from one sink
                            // to none.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnGeneralFailureResponse event.
/// </summary>
        public void add_OnGeneralFailureResponse(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler handler)
        {
            lock (this)
            {
                // Whichever event is subscribed first triggers Init; this event is no exception.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Each add_OnGeneralFailureResponse call produces one more sink.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // A failure from Advise leaves the provider as it was.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnGeneralFailureResponseDelegate = handler;
                // Once listed, the sink counts toward the total that decides teardown.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnGeneralFailureResponse event.
/// </summary>
        public void remove_OnGeneralFailureResponse(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnGeneralFailureResponseEventHandler handler)
        {
            lock (this)
            {
                // The early return means this method never throws because of missing state.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The loop examines at most cnt sinks and stops at the first match.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: handlers h1 for OnGeneralFailureResponse and h1 for
                    // OnServerFailureResponse sit on two sinks. Removing h1 here matches only the
                    // first sink, because the second sink's OnGeneralFailureResponse field is
                    // never assigned.
                    if ((tmpSink.m_OnGeneralFailureResponseDelegate != null) && (tmpSink.m_OnGeneralFailureResponseDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends exactly this sink's connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // The count includes sinks of all events, so the connection point outlives
                        // this event's handlers while other events still have handlers.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnSuccessToConnect event.
/// </summary>
        public void add_OnSuccessToConnect(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler handler)
        {
            lock (this)
            {
                // The shared connection point is looked up once and then reused by every event.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink is created even if this handler is already subscribed.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise returns the cookie that Unadvise later needs.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnSuccessToConnectDelegate = handler;
                // The sink is listed only after it is fully set up.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnSuccessToConnect event.
/// </summary>
        public void remove_OnSuccessToConnect(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler handler)
        {
            lock (this)
            {
                // A null list means a removal has nothing to look through.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The snapshot stays correct because the list changes at most once, just before
                // the break.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Matching reads only OnSuccessToConnect's field, so the handlers of other
                    // events are ignored.
                    if ((tmpSink.m_OnSuccessToConnectDelegate != null) && (tmpSink.m_OnSuccessToConnectDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie on the removed sink ends its one connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: OnSuccessToConnect and OnIncomingCall each have one sink.
                        // Removing the OnSuccessToConnect handler sees cnt 2 and keeps the
                        // connection point.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnIncomingCall event.
/// </summary>
        public void add_OnIncomingCall(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler handler)
        {
            lock (this)
            {
                // The connection point may be null here if all earlier subscriptions were removed;
                // Init restores it.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Adding the same OnIncomingCall handler twice creates two sinks with two cookies.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // If Advise throws, the sink is dropped and the list is unchanged.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // This field is what remove_OnIncomingCall compares against.
                tmpSink.m_OnIncomingCallDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnIncomingCall event.
/// </summary>
        public void remove_OnIncomingCall(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnIncomingCallEventHandler handler)
        {
            lock (this)
            {
                // After a teardown, this check returns before the loop would touch a null list.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count includes sinks of all events, which matters for the teardown test
                // below.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: handlers h1 and h2 for OnIncomingCall were added in that order.
                    // Removing h2 checks index 0 (h1, no match) and then index 1 (h2, match).
                    if ((tmpSink.m_OnIncomingCallDelegate != null) && (tmpSink.m_OnIncomingCallDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends the connection of the sink that was just removed.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // Release is reached only once the list has become empty.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnVoiceMailMsg event.
/// </summary>
        public void add_OnVoiceMailMsg(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler handler)
        {
            lock (this)
            {
                // The first subscription to OnVoiceMailMsg connects only if no other event is
                // already connected.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A sink per subscription keeps the removal of one handler from affecting the
                // others.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise must succeed before the sink is recorded anywhere.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnVoiceMailMsgDelegate = handler;
                // The sink joins the list that all remove_ methods scan.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnVoiceMailMsg event.
/// </summary>
        public void remove_OnVoiceMailMsg(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler handler)
        {
            lock (this)
            {
                // No subscriptions exist, so the call returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal is what the teardown test compares with 1.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The OnVoiceMailMsg field must be non-null and equal to the handler for the
                    // sink to match.
                    if ((tmpSink.m_OnVoiceMailMsgDelegate != null) && (tmpSink.m_OnVoiceMailMsgDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // This call ends only the removed sink's connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // A single remaining sink across all events means this removal empties the
                        // list, and the connection point is released.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnTryingToReRegister event.
/// </summary>
        public void add_OnTryingToReRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToReRegisterEventHandler handler)
        {
            lock (this)
            {
                // The connection point is set up here if this is the first subscription.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink is created, independent of any earlier OnTryingToReRegister
                // subscription.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie returned by Advise is unique to this sink's connection.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnTryingToReRegisterDelegate = handler;
                // Appending makes the sink findable by remove_OnTryingToReRegister.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnTryingToReRegister event.
/// </summary>
        public void remove_OnTryingToReRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToReRegisterEventHandler handler)
        {
            lock (this)
            {
                // A null list returns early; both fields stay null.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The loop runs at most once per listed sink and ends at the first match.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Sinks for other events fail the null test on this field.
                    if ((tmpSink.m_OnTryingToReRegisterDelegate != null) && (tmpSink.m_OnTryingToReRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The sink is out of the list by the time Unadvise runs.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: when the only remaining sink is this event's, cnt is 1, and the
                        // removal releases the connection point and nulls the list.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToReRegister event.
/// </summary>
        public void add_OnFailToReRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterEventHandler handler)
        {
            lock (this)
            {
                // Init runs here only when no connection point is stored.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A separate sink per call, so duplicate handlers get separate connections.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // A failed Advise throws, and the sink is never listed.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                // Only OnFailToReRegister's field is assigned on this sink.
                tmpSink.m_OnFailToReRegisterDelegate = handler;
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToReRegister event.
/// </summary>
        public void remove_OnFailToReRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterEventHandler handler)
        {
            lock (this)
            {
                // Nothing is connected, so there is nothing to disconnect.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The bound is fixed before the loop, and the break keeps it valid after RemoveAt.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The handler must be equal by delegate equality, meaning the same target and
                    // method.
                    if ((tmpSink.m_OnFailToReRegisterDelegate != null) && (tmpSink.m_OnFailToReRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends the connection identified by this sink's cookie.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Teardown happens only when no other sink of any event remains.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnSuccessToReRegister event.
/// </summary>
        public void add_OnSuccessToReRegister(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToReRegisterEventHandler handler)
        {
            lock (this)
            {
                // The connection point is reused if any event is already subscribed.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A fresh sink carries this subscription alone.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise either succeeds and gives a cookie, or throws and leaves no state behind.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnSuccessToReRegisterDelegate = handler;
                // The listed sink will be found by remove_OnSuccessToReRegister through its
                // handler.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnSuccessToReRegister event.
/// </summary>
        public void remove_OnSuccessToReRegister(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToReRegisterEventHandler handler)
        {
            lock (this)
            {
                // A removal while disconnected changes nothing.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count from before the removal decides whether the connection point is
                // released.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: removing handler h from OnSuccessToReRegister when h was added
                    // twice removes only the sink at the lower index. The other sink stays
                    // advised.
                    if ((tmpSink.m_OnSuccessToReRegisterDelegate != null) && (tmpSink.m_OnSuccessToReRegisterDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie on the removed sink identifies the connection to end.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // If this was the only sink, the list is now empty, and teardown follows.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToTransfer event.
/// </summary>
        public void add_OnFailToTransfer(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler handler)
        {
            lock (this)
            {
                // The usual lazy connection step, under the provider's lock.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A sink dedicated to this OnFailToTransfer subscription.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // If the source rejects the sink, the exception leaves this method with the list
                // unchanged.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnFailToTransferDelegate = handler;
                // The append makes this subscription count toward the total that keeps the
                // connection alive.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToTransfer event.
/// </summary>
        public void remove_OnFailToTransfer(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToTransferEventHandler handler)
        {
            lock (this)
            {
                // A null list means no subscription exists, so the method returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // This snapshot gives both the loop bound and the value for the teardown test.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Sinks of other events fail the null test on this field and are passed over.
                    if ((tmpSink.m_OnFailToTransferDelegate != null) && (tmpSink.m_OnFailToTransferDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The removed sink's connection is ended on the shared connection point.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Release is skipped while other sinks remain in the list.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToRegisterEx event.
/// </summary>
        public void add_OnFailToRegisterEx(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler handler)
        {
            lock (this)
            {
                // Subscribing to OnFailToRegisterEx connects the provider if it is not already
                // connected.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // OnFailToRegisterEx and OnFailToRegister have separate fields. Adding one handler
                // to both creates two sinks.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie from Advise is needed to undo this exact connection.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnFailToRegisterExDelegate = handler;
                // After this append the sink takes part in every later scan.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToRegisterEx event.
/// </summary>
        public void remove_OnFailToRegisterEx(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToRegisterExEventHandler handler)
        {
            lock (this)
            {
                // The early exit covers removal without any prior subscription.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count is the list size before any change in this call.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Matching reads only the OnFailToRegisterEx field, not the similarly named
                    // OnFailToRegister field.
                    if ((tmpSink.m_OnFailToRegisterExDelegate != null) && (tmpSink.m_OnFailToRegisterExDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise uses the removed sink's cookie.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: a sink for OnFailToRegisterEx and one for OnFailToRegister give
                        // cnt 2, so removing this one keeps the connection point.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToReRegisterEx event.
/// </summary>
        public void add_OnFailToReRegisterEx(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler handler)
        {
            lock (this)
            {
                // The shared connection point is looked up only if it is not stored yet.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Each subscription gets its own sink and its own cookie.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // If Advise throws, nothing is recorded.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnFailToReRegisterExDelegate = handler;
                // Only fully advised sinks are listed.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToReRegisterEx event.
/// </summary>
        public void remove_OnFailToReRegisterEx(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToReRegisterExEventHandler handler)
        {
            lock (this)
            {
                // Returning on a null list avoids any access to the connection point in the
                // disconnected state.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // Read once, this count bounds the loop and feeds the teardown test.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The null test runs before Equals, so sinks without an OnFailToReRegisterEx
                    // handler are skipped safely.
                    if ((tmpSink.m_OnFailToReRegisterExDelegate != null) && (tmpSink.m_OnFailToReRegisterExDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The connection of the removed sink ends here.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // The connection point is released only when this was the last sink of all
                        // events.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnSessionLostEvent event.
/// </summary>
        public void add_OnSessionLostEvent(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler handler)
        {
            lock (this)
            {
                // The connection step is shared by all add_ methods and runs only while
                // disconnected.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink is made for this OnSessionLostEvent subscription.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The sink is advised before its handler is attached, and the cookie is stored
                // first.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnSessionLostEventDelegate = handler;
                // Listing the sink lets remove_OnSessionLostEvent find it and counts it toward
                // teardown.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnSessionLostEvent event.
/// </summary>
        public void remove_OnSessionLostEvent(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSessionLostEventEventHandler handler)
        {
            lock (this)
            {
                // With nothing subscribed, the method exits at once.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count includes all events' sinks.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: handler h subscribed to OnSessionLostEvent and OnSuccessToHold
                    // makes two sinks. Here only the first matches; the OnSuccessToHold sink's
                    // OnSessionLostEvent field is never assigned.
                    if ((tmpSink.m_OnSessionLostEventDelegate != null) && (tmpSink.m_OnSessionLostEventDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends only this sink's connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Teardown runs only if no other sink remains.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnSuccessToHold event.
/// </summary>
        public void add_OnSuccessToHold(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler handler)
        {
            lock (this)
            {
                // The first subscription after construction or teardown connects through Init.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // The sink is created fresh for this OnSuccessToHold handler.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise connects the sink and gives back the cookie.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnSuccessToHoldDelegate = handler;
                // The sink is listed only after all of its fields are set.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnSuccessToHold event.
/// </summary>
        public void remove_OnSuccessToHold(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler handler)
        {
            lock (this)
            {
                // No list means no sink to remove.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal lets the code tell whether the list will become empty.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // A sink matches only if its OnSuccessToHold field equals the handler.
                    if ((tmpSink.m_OnSuccessToHoldDelegate != null) && (tmpSink.m_OnSuccessToHoldDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie saved at add time ends this connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        if (cnt == 1)
                        {
                            // Reached only when the list was holding just this sink.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnTryingToHold event.
/// </summary>
        public void add_OnTryingToHold(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler handler)
        {
            lock (this)
            {
                // Connecting happens lazily, under the same lock as every removal.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Separate sinks per subscription keep the removal of one handler exact.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // A failing Advise throws before any state changes.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnTryingToHoldDelegate = handler;
                // The list append is the last step of a successful subscription.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnTryingToHold event.
/// </summary>
        public void remove_OnTryingToHold(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToHoldEventHandler handler)
        {
            lock (this)
            {
                // An early return leaves the provider disconnected and unchanged.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count covers all sinks and is used again for the teardown decision.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: sinks for OnTryingToHold (h1) and OnFailToHold (h1) are listed.
                    // Removing h1 here matches the first sink, because the second sink's
                    // OnTryingToHold field is never assigned.
                    if ((tmpSink.m_OnTryingToHoldDelegate != null) && (tmpSink.m_OnTryingToHoldDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise uses the cookie of the sink just removed.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // The connection point stays while any sink of any event is left.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToHold event.
/// </summary>
        public void add_OnFailToHold(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler handler)
        {
            lock (this)
            {
                // If the provider is disconnected, Init looks up the connection point and creates
                // the list.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink per subscription, even for a repeated handler.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie returned here is the only key for ending this connection later.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnFailToHoldDelegate = handler;
                // The sink joins the shared list of all events.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToHold event.
/// </summary>
        public void remove_OnFailToHold(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToHoldEventHandler handler)
        {
            lock (this)
            {
                // No subscriptions exist, so the method returns without work.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal is what the teardown test below needs.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The OnFailToHold field must be non-null and equal to the handler.
                    if ((tmpSink.m_OnFailToHoldDelegate != null) && (tmpSink.m_OnFailToHoldDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The connection for the removed sink ends.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // A count of 1 means this was the last sink of any event, so the
                        // connection point goes too.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnSuccessToUnHold event.
/// </summary>
        public void add_OnSuccessToUnHold(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler handler)
        {
            lock (this)
            {
                // Init runs only if no event currently holds a connection.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // This subscription gets its own sink.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise either returns a cookie or throws; a throw leaves no partial state.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnSuccessToUnHoldDelegate = handler;
                // Once appended, the sink can be found by remove_OnSuccessToUnHold.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnSuccessToUnHold event.
/// </summary>
        public void remove_OnSuccessToUnHold(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnSuccessToUnHoldEventHandler handler)
        {
            lock (this)
            {
                // A removal with no sinks listed does nothing.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The loop bound is fixed here and remains valid because of the break after
                // RemoveAt.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: if OnSuccessToUnHold has handlers h1 and h2 and h1 is removed,
                    // index 0 matches, the list shrinks by one, and h2's sink keeps its
                    // connection.
                    if ((tmpSink.m_OnSuccessToUnHoldDelegate != null) && (tmpSink.m_OnSuccessToUnHoldDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends exactly the removed sink's connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Only the removal of the very last sink triggers the release.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnTryingToUnHold event.
/// </summary>
        public void add_OnTryingToUnHold(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler handler)
        {
            lock (this)
            {
                // The connection point is looked up only while disconnected.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A sink specific to this OnTryingToUnHold subscription.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie from Advise is recorded on the sink for later Unadvise.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnTryingToUnHoldDelegate = handler;
                // Appending adds this sink to the count that keeps the connection alive.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnTryingToUnHold event.
/// </summary>
        public void remove_OnTryingToUnHold(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnTryingToUnHoldEventHandler handler)
        {
            lock (this)
            {
                // Null list, so no sinks exist and there is nothing to remove.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count is read before the single removal this loop may make.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Sinks for other events fail the null test on the OnTryingToUnHold field.
                    if ((tmpSink.m_OnTryingToUnHoldDelegate != null) && (tmpSink.m_OnTryingToUnHoldDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The removed sink's cookie ends its connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Teardown follows only if the list has just become empty.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnFailToUnHold event.
/// </summary>
        public void add_OnFailToUnHold(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler handler)
        {
            lock (this)
            {
                // Connecting lazily means a provider with no subscriptions holds no connection
                // point.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Each subscription creates its own sink.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise failure throws before the sink is recorded.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnFailToUnHoldDelegate = handler;
                // The sink is listed after the handler has been attached.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnFailToUnHold event.
/// </summary>
        public void remove_OnFailToUnHold(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnFailToUnHoldEventHandler handler)
        {
            lock (this)
            {
                // An early return when nothing is subscribed.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The snapshot gives both the loop bound and the value for the teardown test.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: with sinks A (OnFailToUnHold h) and B (OnSuccessToUnHold h),
                    // removing h here matches A at index 0 and leaves B. cnt was 2, so nothing is
                    // released.
                    if ((tmpSink.m_OnFailToUnHoldDelegate != null) && (tmpSink.m_OnFailToUnHoldDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends the connection of sink A in that example.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // The release occurs only when no sinks of any event remain.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatContactStatus event.
/// </summary>
        public void add_OnChatContactStatus(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler handler)
        {
            lock (this)
            {
                // The shared connection point is set up on the first subscription of any event.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A dedicated sink for this OnChatContactStatus handler.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie identifies this sink's connection on the shared connection point.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatContactStatusDelegate = handler;
                // The append is the final step; an earlier failure leaves the list unchanged.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatContactStatus event.
/// </summary>
        public void remove_OnChatContactStatus(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatContactStatusEventHandler handler)
        {
            lock (this)
            {
                // No sinks are listed, so the call returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal also decides the teardown below.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Only the OnChatContactStatus field is compared; sinks of other events drop
                    // out at the null test.
                    if ((tmpSink.m_OnChatContactStatusDelegate != null) && (tmpSink.m_OnChatContactStatusDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The connection for the removed sink is ended.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // If this was the only sink, the connection point is released and both
                        // fields reset.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatSendMsgTextSuccess event.
/// </summary>
        public void add_OnChatSendMsgTextSuccess(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler handler)
        {
            lock (this)
            {
                // A null connection point means disconnected; Init reconnects.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Every add_ call yields one new sink, so repeated adds of the same handler stack
                // up.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise is done before the handler is attached and the sink is listed.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatSendMsgTextSuccessDelegate = handler;
                // Listing makes the sink visible to remove_OnChatSendMsgTextSuccess.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatSendMsgTextSuccess event.
/// </summary>
        public void remove_OnChatSendMsgTextSuccess(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextSuccessEventHandler handler)
        {
            lock (this)
            {
                // With the list null, nothing can match the handler.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The loop bound counts sinks of all events.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: OnChatSendMsgTextSuccess handler h was added twice, so two sinks
                    // are listed. The first remove takes the sink at the lower index, and a second
                    // remove takes the other.
                    if ((tmpSink.m_OnChatSendMsgTextSuccessDelegate != null) && (tmpSink.m_OnChatSendMsgTextSuccessDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie stored at add time ends this specific connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Teardown follows only when this sink was the last one.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatSendMsgTextFail event.
/// </summary>
        public void add_OnChatSendMsgTextFail(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler handler)
        {
            lock (this)
            {
                // Init creates the list and the connection point if this is the first
                // subscription.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A separate sink keeps this OnChatSendMsgTextFail subscription independent.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // If the source refuses the sink, nothing is recorded.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatSendMsgTextFailDelegate = handler;
                // The sink is now counted among the live subscriptions.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatSendMsgTextFail event.
/// </summary>
        public void remove_OnChatSendMsgTextFail(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTextFailEventHandler handler)
        {
            lock (this)
            {
                // The method returns when there are no sinks to search.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal is compared with 1 further down.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // A non-null OnChatSendMsgTextFail field equal to the handler identifies the
                    // sink to remove.
                    if ((tmpSink.m_OnChatSendMsgTextFailDelegate != null) && (tmpSink.m_OnChatSendMsgTextFailDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The removed sink's connection ends.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // The connection point is kept while other sinks remain.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatSendMsgTypingSuccess event.
/// </summary>
        public void add_OnChatSendMsgTypingSuccess(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler handler)
        {
            lock (this)
            {
                // The lookup runs only while disconnected.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink carries this OnChatSendMsgTypingSuccess handler alone.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie returned by Advise is stored for Unadvise.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatSendMsgTypingSuccessDelegate = handler;
                // Appending completes the subscription.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatSendMsgTypingSuccess event.
/// </summary>
        public void remove_OnChatSendMsgTypingSuccess(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingSuccessEventHandler handler)
        {
            lock (this)
            {
                // Early exit with nothing subscribed.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // Fixed before the loop, this count stays valid because the loop breaks right
                // after the one RemoveAt.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Sinks of other events are skipped because this field was not assigned on
                    // them here.
                    if ((tmpSink.m_OnChatSendMsgTypingSuccessDelegate != null) && (tmpSink.m_OnChatSendMsgTypingSuccessDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends this one connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: if only this sink was listed, cnt is 1, and the list,
                        // connection point and wrapper reference are all dropped.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatSendMsgTypingFail event.
/// </summary>
        public void add_OnChatSendMsgTypingFail(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler handler)
        {
            lock (this)
            {
                // The first subscription connects through Init; later ones reuse the connection.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // One sink per OnChatSendMsgTypingFail subscription.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise can throw, which leaves the list untouched.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatSendMsgTypingFailDelegate = handler;
                // The sink joins the list scanned by every remove_ method.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatSendMsgTypingFail event.
/// </summary>
        public void remove_OnChatSendMsgTypingFail(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatSendMsgTypingFailEventHandler handler)
        {
            lock (this)
            {
                // A removal without any sinks does nothing.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count covers sinks of all events and feeds the teardown test.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Only the OnChatSendMsgTypingFail field is tested for a match.
                    if ((tmpSink.m_OnChatSendMsgTypingFailDelegate != null) && (tmpSink.m_OnChatSendMsgTypingFailDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The connection of the removed sink ends.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Teardown only when the list was holding this sink alone.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatRecvMsgText event.
/// </summary>
        public void add_OnChatRecvMsgText(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler handler)
        {
            lock (this)
            {
                // The connection point is obtained here if no event is subscribed yet.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A fresh sink is created for this OnChatRecvMsgText handler.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie from Advise ties the sink to its connection.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatRecvMsgTextDelegate = handler;
                // The sink is listed after it is advised and its fields are set.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatRecvMsgText event.
/// </summary>
        public void remove_OnChatRecvMsgText(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTextEventHandler handler)
        {
            lock (this)
            {
                // With the list null, nothing is subscribed and the method returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal bounds the loop.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: handlers h1 and h2 were added to OnChatRecvMsgText. Removing h1
                    // matches index 0, removes it and unadvises it, and h2's sink moves to index
                    // 0.
                    if ((tmpSink.m_OnChatRecvMsgTextDelegate != null) && (tmpSink.m_OnChatRecvMsgTextDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise receives the removed sink's cookie.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // A count above 1 keeps the shared connection point for the remaining
                        // sinks.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatRecvMsgTypingStart event.
/// </summary>
        public void add_OnChatRecvMsgTypingStart(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler handler)
        {
            lock (this)
            {
                // A disconnected provider connects again on this first subscription.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Each OnChatRecvMsgTypingStart subscription has its own sink.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Failure in Advise leaves no sink, cookie or list change.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatRecvMsgTypingStartDelegate = handler;
                // Listing the sink counts it toward keeping the connection alive.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatRecvMsgTypingStart event.
/// </summary>
        public void remove_OnChatRecvMsgTypingStart(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStartEventHandler handler)
        {
            lock (this)
            {
                // Nothing to remove, so the call returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count is read once and used for both the loop and teardown.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The sink must hold this handler in its OnChatRecvMsgTypingStart field.
                    if ((tmpSink.m_OnChatRecvMsgTypingStartDelegate != null) && (tmpSink.m_OnChatRecvMsgTypingStartDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The removed sink's connection ends.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Only the removal of the last sink releases the connection point.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnChatRecvMsgTypingStop event.
/// </summary>
        public void add_OnChatRecvMsgTypingStop(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler handler)
        {
            lock (this)
            {
                // Init is skipped when another event already connected.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink is used even if the handler is already subscribed to this event.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie is stored on the sink so the matching remove_ can end this
                // connection.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnChatRecvMsgTypingStopDelegate = handler;
                // Appending is the last step of the subscription.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnChatRecvMsgTypingStop event.
/// </summary>
        public void remove_OnChatRecvMsgTypingStop(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnChatRecvMsgTypingStopEventHandler handler)
        {
            lock (this)
            {
                // After a teardown the list is null, and this check returns early.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The snapshot count is safe because of the break after RemoveAt.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The null test skips sinks belonging to other events.
                    if ((tmpSink.m_OnChatRecvMsgTypingStopDelegate != null) && (tmpSink.m_OnChatRecvMsgTypingStopDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // This connection ends; other sinks stay connected.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: OnChatRecvMsgTypingStop and OnChatRecvMsgTypingStart each have
                        // one sink, so cnt is 2 and the connection point survives this removal.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnVoiceStreamPCM event.
/// </summary>
        public void add_OnVoiceStreamPCM(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler handler)
        {
            lock (this)
            {
                // The connection point is looked up here if no subscription currently exists.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A dedicated sink for this OnVoiceStreamPCM handler.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // Advise connects the sink; the cookie it returns is kept for Unadvise.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnVoiceStreamPCMDelegate = handler;
                // The sink is listed only after Advise has succeeded.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnVoiceStreamPCM event.
/// </summary>
        public void remove_OnVoiceStreamPCM(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler handler)
        {
            lock (this)
            {
                // No sinks are listed, so there is nothing to remove.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal bounds the loop and decides teardown.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Only the OnVoiceStreamPCM field is compared.
                    if ((tmpSink.m_OnVoiceStreamPCMDelegate != null) && (tmpSink.m_OnVoiceStreamPCMDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends the removed sink's connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // If this was the final sink, the connection point is released.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnDetectedAMD event.
/// </summary>
        public void add_OnDetectedAMD(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler handler)
        {
            lock (this)
            {
                // Init runs only while the provider is disconnected.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A fresh sink is created for this OnDetectedAMD subscription.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie from Advise is stored on the new sink.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnDetectedAMDDelegate = handler;
                // Appending makes the sink findable and counted.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnDetectedAMD event.
/// </summary>
        public void remove_OnDetectedAMD(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnDetectedAMDEventHandler handler)
        {
            lock (this)
            {
                // A null list means no subscription exists.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count covers all events and is used for the teardown test.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // Example: if h was added to OnDetectedAMD once, removing h finds its sink. A
                    // second removal of h finds nothing and leaves everything as it is.
                    if ((tmpSink.m_OnDetectedAMDDelegate != null) && (tmpSink.m_OnDetectedAMDDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The cookie on the removed sink ends its connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Teardown occurs only when no sinks remain after this removal.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnHoldCall event.
/// </summary>
        public void add_OnHoldCall(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler handler)
        {
            lock (this)
            {
                // The first subscription of any kind sets up the shared connection point.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // Each OnHoldCall subscription gets its own sink.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // A throw from Advise leaves the provider unchanged.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnHoldCallDelegate = handler;
                // The sink joins the list after it is fully set up.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnHoldCall event.
/// </summary>
        public void remove_OnHoldCall(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnHoldCallEventHandler handler)
        {
            lock (this)
            {
                // With nothing subscribed, the method returns.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count is taken before the loop may remove one element.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // OnHoldCall and OnUnHoldCall use separate fields, so a handler on one is not
                    // removed through the other.
                    if ((tmpSink.m_OnHoldCallDelegate != null) && (tmpSink.m_OnHoldCallDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // Unadvise ends the removed sink's connection.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // The connection point is released only if this was the last sink.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
/// <summary>
/// Adds an event handler for the OnUnHoldCall event.
/// </summary>
        public void add_OnUnHoldCall(MiriTra._DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler handler)
        {
            lock (this)
            {
                // Connecting happens here if no event currently has a subscription.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }

                // A new sink is created for this OnUnHoldCall handler.
                MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                           = new MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper();
                System.Int32 tmpCookie;
                // The cookie is needed later by remove_OnUnHoldCall.
                m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
                tmpSink.m_dwCookie = tmpCookie;
                tmpSink.m_OnUnHoldCallDelegate = handler;
                // Listing the sink completes the subscription.
                m_aEventSinkHelpers.Add(tmpSink);
            }
        }

/// <summary>
/// Removes an event handler from the OnUnHoldCall event.
/// </summary>
        public void remove_OnUnHoldCall(
            MiriTra._DZalvinorSIPUserAgentOCXEvents_OnUnHoldCallEventHandler handler)
        {
            lock (this)
            {
                // No sinks exist, so the call returns without using the connection point.
                if (m_aEventSinkHelpers == null)
                {
                    return;
                }

                // The count before removal serves as both the loop bound and the teardown value.
                System.Int32 cnt = m_aEventSinkHelpers.Count;
                for (int index = 0; index < cnt; index++)
                {
                    MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink
                                  = (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper)m_aEventSinkHelpers[index];
                    // The sink must carry this handler in its OnUnHoldCall field to match.
                    if ((tmpSink.m_OnUnHoldCallDelegate != null) && (tmpSink.m_OnUnHoldCallDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(index);
                        // The connection identified by the removed sink's cookie ends.
                        m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);

                        // Example: when the OnUnHoldCall sink is the last one listed, cnt is 1.
                        // The removal empties the list, releases the connection point and nulls
                        // both fields, so the next add_ of any event runs Init again.
                        if (cnt == 1)
                        {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }


        #endregion
        /// <summary>
        /// Casts objSource to IConnectionPointContainer at once, so a source without that interface
        /// fails here with InvalidCastException. Nothing is looked up or advised until the first
        /// add_ call.
        /// </summary>
        public _DZalvinorSIPUserAgentOCXEvents_EventProvider(System.Object objSource)
        {

            // Only the container is kept. Init uses it again each time the connection point has to
            // be found after a teardown.
            m_ConnectionPointContainer
              = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)objSource);
        }

        #region IDisposable Members

        /// <summary>
        /// Releases the sinks as the finalizer does, then SuppressFinalize so the garbage collector
        /// does not run the finalizer a second time for this object.
        /// </summary>
        public void Dispose()
        {
            // Release runs before SuppressFinalize. If Release throws, the suppression is skipped
            // and finalization stays registered for this object.
            this.Release();
            System.GC.SuppressFinalize(this);
        }

        #endregion
    }

}
