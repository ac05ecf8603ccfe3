/*
 * Unsubscribes the event provider's COM sinks when it is finalized: Release unadvises every listed
 * sink and releases the connection point, under the same lock the add and remove methods take.
 */
namespace MiriTra
{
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
                // Null means no handler is subscribed or teardown already ran, so a repeated
                // Release returns here.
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
                // With both fields null, a later add runs Init again.
                m_aEventSinkHelpers = null;
            }
        }
    }
}
