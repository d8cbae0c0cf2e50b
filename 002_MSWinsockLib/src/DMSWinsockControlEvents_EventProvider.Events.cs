/*
 * Explicitly implements the seven events of DMSWinsockControlEvents_Event, so that code holding
 * the provider through that interface can subscribe and unsubscribe. Each accessor only forwards
 * the handler to the class's add_ or remove_ method for that event.
 */
namespace MSWinsockLib
{
    /// <summary>
    /// The provider's events, each joined to its add_ and remove_ method.
    /// </summary>
    internal sealed partial class DMSWinsockControlEvents_EventProvider
    {
        /// <summary>
        /// Being explicit, these events are reachable only through a DMSWinsockControlEvents_Event
        /// reference, not through the provider type itself.
        /// </summary>
        event DMSWinsockControlEvents_ErrorEventHandler DMSWinsockControlEvents_Event.Error { add { add_Error(value); } remove { remove_Error(value); } }
        event DMSWinsockControlEvents_DataArrivalEventHandler DMSWinsockControlEvents_Event.DataArrival { add { add_DataArrival(value); } remove { remove_DataArrival(value); } }
        /// <summary>
        /// ConnectEvent forwards to add_Connect and remove_Connect, without the Event suffix.
        /// </summary>
        event DMSWinsockControlEvents_ConnectEventHandler DMSWinsockControlEvents_Event.ConnectEvent { add { add_Connect(value); } remove { remove_Connect(value); } }
        event DMSWinsockControlEvents_ConnectionRequestEventHandler DMSWinsockControlEvents_Event.ConnectionRequest { add { add_ConnectionRequest(value); } remove { remove_ConnectionRequest(value); } }
        /// <summary>
        /// CloseEvent likewise forwards to add_Close and remove_Close.
        /// </summary>
        event DMSWinsockControlEvents_CloseEventHandler DMSWinsockControlEvents_Event.CloseEvent { add { add_Close(value); } remove { remove_Close(value); } }
        event DMSWinsockControlEvents_SendProgressEventHandler DMSWinsockControlEvents_Event.SendProgress { add { add_SendProgress(value); } remove { remove_SendProgress(value); } }
        event DMSWinsockControlEvents_SendCompleteEventHandler DMSWinsockControlEvents_Event.SendComplete { add { add_SendComplete(value); } remove { remove_SendComplete(value); } }
    }
}
