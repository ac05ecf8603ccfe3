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
}
