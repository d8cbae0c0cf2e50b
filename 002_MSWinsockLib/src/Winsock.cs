namespace MSWinsockLib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The control's events as .NET events: the event provider raises them from the control's
    /// connection point, and WinsockClass declares them. Connect and Close are named ConnectEvent
    /// and CloseEvent, as the control's methods of those names come first.
    /// </summary>
    [ComVisible(false)]
    [TypeLibType(16)]
    public interface DMSWinsockControlEvents_Event
    {
        event DMSWinsockControlEvents_ErrorEventHandler Error;
        event DMSWinsockControlEvents_DataArrivalEventHandler DataArrival;
        event DMSWinsockControlEvents_ConnectEventHandler ConnectEvent;
        event DMSWinsockControlEvents_ConnectionRequestEventHandler ConnectionRequest;
        event DMSWinsockControlEvents_CloseEventHandler CloseEvent;
        event DMSWinsockControlEvents_SendProgressEventHandler SendProgress;
        event DMSWinsockControlEvents_SendCompleteEventHandler SendComplete;
    }

    /// <summary>
    /// The coclass interface of the Winsock control: its methods and its events.
    /// </summary>
    [ComImport]
    [Guid("248DD892-BB45-11CF-9ABC-0080C7E7B78D")]
    [CoClass(typeof(WinsockClass))]
    public interface Winsock : IMSWinsockControl, DMSWinsockControlEvents_Event
    {
    }
}
