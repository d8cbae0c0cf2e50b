/*
 * Declares a managed wrapper for a COM Winsock control so .NET code can create it and drive it
 * through its dispatch IDs. The class has no managed bodies: each method is an extern call that
 * the runtime routes to the COM object named by the Guid, and each event is hooked through the
 * source interface named in ComSourceInterfaces.
 */
namespace MSWinsockLib
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    using System.Reflection;
    
    
    [ComImport]
    [Guid("248DD896-BB45-11CF-9ABC-0080C7E7B78D")]
    [TypeLibType(34)]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("_RemoteHost")]
    [ComSourceInterfaces("MSWinsockLib.DMSWinsockControlEvents\0\0")]
    public class WinsockClass : IMSWinsockControl, Winsock, DMSWinsockControlEvents_Event
    {
        
        // Methods:
        
        [TypeLibFunc(64)]
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// Both arguments are VARIANTs (UnmanagedType.Struct on object). Because they are marked
        /// Optional, callers may leave either one out.
        /// </summary>
        [DispId(64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Connect([In][MarshalAs(UnmanagedType.Struct)] [Optional] object RemoteHost, [In][MarshalAs(UnmanagedType.Struct)] [Optional] object RemotePort);
        
        [DispId(65)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Listen();
        
        [DispId(66)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Accept([In] int requestID);
        
        [DispId(67)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void SendData([In][MarshalAs(UnmanagedType.Struct)] object data);
        
        /// <summary>
        /// The control fills data through the ref VARIANT. The optional type and maxLen VARIANTs
        /// may be left out.
        /// </summary>
        [DispId(68)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void GetData([In][MarshalAs(UnmanagedType.Struct)] [Out] ref object data, [In][MarshalAs(UnmanagedType.Struct)] [Optional] object type, [In][MarshalAs(UnmanagedType.Struct)] [Optional] object maxLen);
        
        /// <summary>
        /// Takes the same arguments as GetData and is bound to its own dispatch ID.
        /// </summary>
        [DispId(69)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void PeekData([In][MarshalAs(UnmanagedType.Struct)] [Out] ref object data, [In][MarshalAs(UnmanagedType.Struct)] [Optional] object type, [In][MarshalAs(UnmanagedType.Struct)] [Optional] object maxLen);
        
        [DispId(70)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Close();
        
        /// <summary>
        /// The port comes before the IP, so a call with one positional argument binds only
        /// LocalPort.
        /// </summary>
        [DispId(71)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        public virtual extern void Bind([In][MarshalAs(UnmanagedType.Struct)] [Optional] object LocalPort, [In][MarshalAs(UnmanagedType.Struct)] [Optional] object LocalIP);

        // Events:

        public virtual extern event DMSWinsockControlEvents_ErrorEventHandler Error;
        public virtual extern event DMSWinsockControlEvents_DataArrivalEventHandler DataArrival;
        /// <summary>
        /// The names ConnectEvent and CloseEvent differ from Connect and Close because C# cannot
        /// give a method and an event the same name in one class.
        /// </summary>
        public virtual extern event DMSWinsockControlEvents_ConnectEventHandler ConnectEvent;
        public virtual extern event DMSWinsockControlEvents_ConnectionRequestEventHandler ConnectionRequest;
        public virtual extern event DMSWinsockControlEvents_CloseEventHandler CloseEvent;
        public virtual extern event DMSWinsockControlEvents_SendProgressEventHandler SendProgress;
        public virtual extern event DMSWinsockControlEvents_SendCompleteEventHandler SendComplete;
    }
}
