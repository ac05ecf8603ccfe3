namespace MiriTra
{
    /// <summary>
    /// The coclass interface: the control's dispatch interface and its events as one type, which
    /// ZalvinorSIPUserAgentOCXClass implements.
    /// </summary>
    public interface ZalvinorSIPUserAgentOCX : _DZalvinorSIPUserAgentOCX, _DZalvinorSIPUserAgentOCXEvents_Event
    {
    }

    /// <summary>
    /// The control's events for COM clients. The event provider holds their add and remove
    /// methods; the Windows Forms host receives events through its own multicaster instead.
    /// </summary>
    public interface _DZalvinorSIPUserAgentOCXEvents_Event
    {
    }

    internal sealed partial class _DZalvinorSIPUserAgentOCXEvents_EventProvider
    {
        ~_DZalvinorSIPUserAgentOCXEvents_EventProvider()
        {
            this.Release();
        }

        /// <summary>
        /// Unadvises every sink still listed and releases the connection point, as the last remove
        /// does.
        /// </summary>
        private void Release()
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                {
                    return;
                }
                foreach (MiriTra._DZalvinorSIPUserAgentOCXEvents_SinkHelper tmpSink in m_aEventSinkHelpers)
                {
                    m_ConnectionPoint.Unadvise(tmpSink.m_dwCookie);
                }
                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }
}
