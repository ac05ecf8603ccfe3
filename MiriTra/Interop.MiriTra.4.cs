namespace MiriTra
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Delegate types marked ComVisible(false) are not exposed back to COM; they exist only for
    /// managed handlers of the control's events. CA1711 is suppressed because these names must end
    /// in EventHandler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToConnectEventHandler(int LineNo, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ToRTPIP, int ToRTPPort);
    
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnSuccessToHoldEventHandler(int LineNo);
    
    /// <summary>
    /// Registration events carry no line number because they apply to the whole user agent, not to
    /// one call line.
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
    
    /// <summary>
    /// Hold and unhold each have a trying event and a success event carrying the same LineNo, which
    /// lets a handler match the two for one line.
    /// </summary>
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
    /// The four message counts are passed as separate ints with no check between them, so a handler
    /// should not assume the new counts are within the old ones or that IsMsgWaiting matches a
    /// nonzero count.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnVoiceMailMsgEventHandler(bool IsMsgWaiting, int NewMsgCount, int OldMsgCount, int NewUrgentMsgCount, int OldUrgentMsgCount, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MsgAccount);
    
    /// <summary>
    /// DataPCM arrives as an int, not a managed buffer, so the handler receives no byte array; any
    /// copy of the audio must be made from that value and SizePCM while the callback is running.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Naming", "CA1711:IdentifiersShouldNotHaveIncorrectSuffix")]
    public delegate void _DZalvinorSIPUserAgentOCXEvents_OnVoiceStreamPCMEventHandler(int LineNo, int DataPCM, int SizePCM);
}
