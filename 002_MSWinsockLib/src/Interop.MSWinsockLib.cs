/*
 * Exposes a COM socket control to .NET: IMSWinsockControl carries the calls made on the control,
 * and DMSWinsockControlEvents describes the events it raises through IDispatch. Event subscription
 * runs through DMSWinsockControlEvents_EventProvider. The first add_ call looks up the control's
 * connection point for the event interface, and each add_ creates a
 * DMSWinsockControlEvents_SinkHelper that holds one delegate, registers it with Advise and keeps
 * it with its cookie. An incoming event reaches every registered helper, and each helper forwards
 * only to the delegate it holds. A remove_ call unadvises the matching helper and, when that
 * helper was the last, releases the connection point so the next add_ starts over.
 */
using System;
using System.Runtime.InteropServices;

#pragma warning disable 1591
#pragma warning disable 0108
#pragma warning disable 1574
#pragma warning disable 1573

namespace MSWinsockLib {

	/// <summary>
	/// Interface for MSWinsockLib.DMSWinsockControlEvents
	/// </summary>
	
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("248DD893-BB45-11CF-9ABC-0080C7E7B78D")]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	[System.Reflection.DefaultMember("DataArrival")]
	public interface DMSWinsockControlEvents {
		
		/// <summary>
		/// Events on a dispatch-only interface are matched by dispatch ID, not by position, so
		/// these DispId values must stay as they are even though the declaration order differs from
		/// them. Description and CancelDisplay are passed by reference, so values a handler writes
		/// into them go back to the caller.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		void Error(short Number, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref System.String Description, int Scode, 
			[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Source, 
			[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String HelpFile, int HelpContext, ref bool CancelDisplay);
		
		/// <summary>
		/// Dispatch ID 0 is also the member named by DefaultMember on this interface.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(0)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		void DataArrival(int bytesTotal);
		
		[System.Runtime.InteropServices.DispIdAttribute(1)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		void Connect();
		
		/// <summary>
		/// requestID arrives as an int, the same type that IMSWinsockControl.Accept takes.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(2)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		void ConnectionRequest(int requestID);
		
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		void Close();
		
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		void SendProgress(int bytesSent, int bytesRemaining);
		
		[System.Runtime.InteropServices.DispIdAttribute(4)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		void SendComplete();
	}
	
	/// <summary>
	/// The delegate types below mirror the event methods one for one. ComVisible(false) keeps them
	/// out of what COM sees, because only the sink helper and the event provider use them.
	/// </summary>
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DMSWinsockControlEvents_CloseEventHandler();
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DMSWinsockControlEvents_ConnectEventHandler();
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DMSWinsockControlEvents_ConnectionRequestEventHandler(int requestID);
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DMSWinsockControlEvents_DataArrivalEventHandler(int bytesTotal);
	
	/// <summary>
	/// Keeps the ref parameters of the event method, so a handler can change Description or set
	/// CancelDisplay and the change reaches the sink helper's caller.
	/// </summary>
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DMSWinsockControlEvents_ErrorEventHandler(short Number, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref System.String Description, int Scode, 
		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Source, 
		[System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String HelpFile, int HelpContext, ref bool CancelDisplay);
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DMSWinsockControlEvents_SendCompleteEventHandler();
	
	[System.Runtime.InteropServices.ComVisible(false)]
	public delegate void DMSWinsockControlEvents_SendProgressEventHandler(int bytesSent, int bytesRemaining);
	
	/// <summary>
	/// Acts as the COM sink for the event interface, and ClassInterfaceType.None means COM sees
	/// only DMSWinsockControlEvents. The event provider creates each instance with a single
	/// delegate field set, so for an incoming event only a helper made for that event kind runs a
	/// handler, and every other helper returns without doing anything.
	/// </summary>
	[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	public sealed class DMSWinsockControlEvents_SinkHelper : DMSWinsockControlEvents
	{
		
		/// <summary>
		/// Set by add_Error. For a helper created for any other event, this stays null.
		/// </summary>
		public DMSWinsockControlEvents_ErrorEventHandler m_ErrorDelegate;
		
		public DMSWinsockControlEvents_DataArrivalEventHandler m_DataArrivalDelegate;
		
		public DMSWinsockControlEvents_ConnectEventHandler m_ConnectDelegate;
		
		public DMSWinsockControlEvents_ConnectionRequestEventHandler m_ConnectionRequestDelegate;
		
		public DMSWinsockControlEvents_CloseEventHandler m_CloseDelegate;
		
		public DMSWinsockControlEvents_SendProgressEventHandler m_SendProgressDelegate;
		
		public DMSWinsockControlEvents_SendCompleteEventHandler m_SendCompleteDelegate;
		
		/// <summary>
		/// Cookie that IConnectionPoint.Advise returned for this helper. The remove_ methods pass
		/// it to Unadvise.
		/// </summary>
		public int m_dwCookie;
		
		/// <summary>
		/// description and cancelDisplay go into the delegate by reference, so whatever the handler
		/// assigns is what the caller sees when this returns.
		/// </summary>
		public void Error(short number, ref System.String description, int scode, System.String source, System.String helpFile, int helpContext, ref bool cancelDisplay)
		{
			// With no Error handler in this helper, the call has no effect.
			if (this.m_ErrorDelegate != null)
			{
				this.m_ErrorDelegate(number, ref description, scode, source, helpFile, helpContext, ref cancelDisplay);
				return;
			}
		}
		
		/// <summary>
		/// Forwards the byte count unchanged. A helper made for another event ignores this call.
		/// </summary>
		public void DataArrival(int bytesTotal)
		{
			if (this.m_DataArrivalDelegate != null)
			{
				this.m_DataArrivalDelegate(bytesTotal);
				return;
			}
		}
		
		public void Connect()
		{
			if (this.m_ConnectDelegate != null)
			{
				this.m_ConnectDelegate();
				return;
			}
		}
		
		/// <summary>
		/// Passes requestID through only when this helper was created by add_ConnectionRequest.
		/// </summary>
		public void ConnectionRequest(int requestID)
		{
			if (this.m_ConnectionRequestDelegate != null)
			{
				this.m_ConnectionRequestDelegate(requestID);
				return;
			}
		}
		
		public void Close()
		{
			if (this.m_CloseDelegate != null)
			{
				this.m_CloseDelegate();
				return;
			}
		}
		
		/// <summary>
		/// Both counts reach the handler exactly as the control supplied them.
		/// </summary>
		public void SendProgress(int bytesSent, int bytesRemaining)
		{
			if (this.m_SendProgressDelegate != null)
			{
				this.m_SendProgressDelegate(bytesSent, bytesRemaining);
				return;
			}
		}
		
		public void SendComplete()
		{
			if (this.m_SendCompleteDelegate != null)
			{
				this.m_SendCompleteDelegate();
				return;
			}
		}
		
		/// <summary>
		/// The constructor is internal, so only this assembly, for example the event provider,
		/// creates helpers. Every delegate starts null and the cookie starts at 0 until Advise
		/// supplies one.
		/// </summary>
		internal DMSWinsockControlEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_ErrorDelegate = null;
			this.m_DataArrivalDelegate = null;
			this.m_ConnectDelegate = null;
			this.m_ConnectionRequestDelegate = null;
			this.m_CloseDelegate = null;
			this.m_SendProgressDelegate = null;
			this.m_SendCompleteDelegate = null;
			return;
		}
	}
	
	/// <summary>
	/// The values are neither sorted nor contiguous, so code should use member names and never
	/// arithmetic or ordering on the numbers.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("248DD891-BB45-11CF-9ABC-0080C7E7B78D")]
	public enum ErrorConstants {
		sckInvalidPropertyValue = 380,
		sckGetNotSupported = 394,
		sckSetNotSupported = 383,
		sckOutOfMemory = 7,
		sckBadState = 40006,
		sckInvalidArg = 40014,
		/// <summary>
		/// sckSuccess is 40017, not 0, and no member of this enum has the value 0.
		/// </summary>
		sckSuccess = 40017,
		sckUnsupported = 40018,
		sckInvalidOp = 40020,
		sckOutOfRange = 40021,
		sckWrongProtocol = 40026,
		sckOpCanceled = 10004,
		sckInvalidArgument = 10014,
		sckWouldBlock = 10035,
		sckInProgress = 10036,
		sckAlreadyComplete = 10037,
		sckNotSocket = 10038,
		sckMsgTooBig = 10040,
		sckPortNotSupported = 10043,
		sckAddressInUse = 10048,
		sckAddressNotAvailable = 10049,
		sckNetworkSubsystemFailed = 10050,
		sckNetworkUnreachable = 10051,
		sckNetReset = 10052,
		sckConnectAborted = 10053,
		sckConnectionReset = 10054,
		sckNoBufferSpace = 10055,
		sckAlreadyConnected = 10056,
		sckNotConnected = 10057,
		sckSocketShutdown = 10058,
		sckTimedout = 10060,
		sckConnectionRefused = 10061,
		sckNotInitialized = 10093,
		sckHostNotFound = 11001,
		sckHostNotFoundTryAgain = 11002,
		sckNonRecoverableError = 11003,
		sckNoData = 11004,
    }
	
	/// <summary>
	/// States run from 0 to 9 with no gaps. sckClosed is 0, so a default StateConstants value reads
	/// as closed.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("248DD894-BB45-11CF-9ABC-0080C7E7B78D")]
	public enum StateConstants {
		sckClosed = 0,
		sckOpen = 1,
		sckListening = 2,
		sckConnectionPending = 3,
		sckResolvingHost = 4,
		sckHostResolved = 5,
		sckConnecting = 6,
		sckConnected = 7,
		sckClosing = 8,
		sckError = 9,
    }
	
	/// <summary>
	/// 0, the default value of this enum, is TCP.
	/// </summary>
	[System.Runtime.InteropServices.GuidAttribute("248DD895-BB45-11CF-9ABC-0080C7E7B78D")]
	public enum ProtocolConstants {
		sckTCPProtocol = 0,
		sckUDPProtocol = 1,
    }
	
	/// <summary>
	/// Interface for MSWinsockLib.IMSWinsockControl
	/// </summary>
	
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("248DD892-BB45-11CF-9ABC-0080C7E7B78D")]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsDual)]
	[System.Reflection.DefaultMember("_RemoteHost")]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
	public interface IMSWinsockControl {
		
		/// <summary>
		/// A dual interface is bound through its vtable in declaration order as well as by dispatch
		/// ID, so members must not be reordered, inserted or removed. FHidden hides AboutBox from
		/// type-library browsers.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		[System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AboutBox();
		
		/// <summary>
		/// RemoteHost and RemotePort are optional and marshaled as VARIANTs. When C# omits an
		/// optional object argument on a COM call, it passes Type.Missing, which COM receives as a
		/// missing argument.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(64)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Connect([System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object RemoteHost, [System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object RemotePort);
		
		[System.Runtime.InteropServices.DispIdAttribute(65)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Listen();
		
		[System.Runtime.InteropServices.DispIdAttribute(66)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Accept([System.Runtime.InteropServices.In] int requestID);
		
		/// <summary>
		/// data is marshaled as a VARIANT, so its runtime type decides what the control receives: a
		/// string becomes a BSTR and a byte[] becomes a SAFEARRAY of bytes.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(67)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SendData([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object data);
		
		/// <summary>
		/// data is in/out by reference, so the value the control returns replaces the caller's
		/// variable. type and maxLen are optional VARIANTs, handled like the Connect arguments.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(68)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void GetData([System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object data, [System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object type, [System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object maxLen);
		
		/// <summary>
		/// Same signature as GetData. On this interface the two differ only in dispatch ID, 69
		/// against 68.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(69)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void PeekData([System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Out, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] ref System.Object data, [System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object type, [System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object maxLen);
		
		/// <summary>
		/// This Close is a call made on the control. The Close with dispatch ID 5 on the event
		/// interface is a callback to sink helpers, and the two are separate members.
		/// </summary>
		[System.Runtime.InteropServices.DispIdAttribute(70)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Close();
		
		[System.Runtime.InteropServices.DispIdAttribute(71)]
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Bind([System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object LocalPort, [System.Runtime.InteropServices.InAttribute, System.Runtime.InteropServices.Optional, 
			System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] System.Object LocalIP);
	}
	
	internal sealed partial class DMSWinsockControlEvents_EventProvider : DMSWinsockControlEvents_Event, System.IDisposable
	{
		
		/// <summary>
		/// Set by the constructor and used only by Init to look up the connection point.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		
		/// <summary>
		/// One sink helper per added handler, in the order they were added. It is null before the
		/// first add_ and again after the last handler is removed.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		
		/// <summary>
		/// A null value means no subscription is active. Each add_ method tests it to decide
		/// whether to call Init, and the last remove_ releases it and sets it back to null.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
		
		/// <summary>
		/// Looks up the connection point and starts a fresh helper list. It is called only from the
		/// add_ methods, under the lock, when m_ConnectionPoint is null, and always before any
		/// Advise.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint connectionPoint = null;
			// This GUID equals the one on DMSWinsockControlEvents. The two must match, or the
			// lookup will not find that interface's connection point.
			System.Guid g = new System.Guid(0x248dd893, 0xbb45, 0x11cf, 0x9a, 0xbc, 0x0, 0x80, 0xc7, 0xe7, 0xb7, 0x8d);
			// If the container has no such connection point, this call throws. Init then stops
			// here and leaves m_ConnectionPoint and the list unchanged.
			this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out connectionPoint);
			this.m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)connectionPoint;
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
			return;
		}
		
		/// <summary>
		/// Each added handler gets its own helper and its own Advise. Adding the same delegate
		/// twice creates two helpers, and each of them invokes it when the event arrives.
		/// </summary>
		public void add_Error(DMSWinsockControlEvents_ErrorEventHandler h)
		{
			// lock(this) serializes every add_ and remove_ call on this provider, so two calls
			// never touch Init, the helper list or the connection point at once.
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMSWinsockControlEvents_SinkHelper helper = new DMSWinsockControlEvents_SinkHelper();
				int cookie = 0;
				// Advise runs before the helper is stored, so if Advise throws, nothing is added
				// to the list.
				this.m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ErrorDelegate = h;
				this.m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Removes only the first helper whose Error delegate equals h. Delegate equality compares
		/// target and method, so a new delegate for the same method and object also matches. With
		/// no match, or no list yet, nothing changes.
		/// </summary>
		public void remove_Error(DMSWinsockControlEvents_ErrorEventHandler h)
		{
			lock (this)
			{
				if ((this.m_aEventSinkHelpers != null))
				{
					// count is the size before removal. The loop stops right after RemoveAt, so
					// shifted indexes are never read, and count == 1 below means the removed
					// helper was the only one.
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i = (i + 1))
					{
						DMSWinsockControlEvents_SinkHelper helper = ((DMSWinsockControlEvents_SinkHelper) (this.m_aEventSinkHelpers[i]));
						if (((helper.m_ErrorDelegate != null) 
									&& helper.m_ErrorDelegate.Equals(h)))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							// Unadvise with the stored cookie stops the connection point from
							// calling this helper.
							this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							// The connection point is released only when the list held just this
							// one helper. While helpers for any other event remain, it stays in
							// place.
							if ((count == 1))
							{
								// After release, the next add_ finds m_ConnectionPoint null and
								// calls Init again, which looks the connection point up anew.
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		
		/// <summary>
		/// Example: after add_Error and then add_DataArrival, the list holds two helpers, each with
		/// the cookie from its own Advise call.
		/// </summary>
		public void add_DataArrival(DMSWinsockControlEvents_DataArrivalEventHandler h)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMSWinsockControlEvents_SinkHelper helper = new DMSWinsockControlEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_DataArrivalDelegate = h;
				this.m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Example: with helpers [Error, DataArrival], count is 2. Index 1 matches, is removed and
		/// unadvised, and because count is not 1 the connection point stays for the Error helper.
		/// </summary>
		public void remove_DataArrival(DMSWinsockControlEvents_DataArrivalEventHandler h)
		{
			lock (this)
			{
				if ((this.m_aEventSinkHelpers != null))
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i = (i + 1))
					{
						DMSWinsockControlEvents_SinkHelper helper = ((DMSWinsockControlEvents_SinkHelper) (this.m_aEventSinkHelpers[i]));
						if (((helper.m_DataArrivalDelegate != null) 
									&& helper.m_DataArrivalDelegate.Equals(h)))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if ((count == 1))
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		
		/// <summary>
		/// Init runs here only when no handler of any kind is attached, because all seven event
		/// kinds share m_ConnectionPoint.
		/// </summary>
		public void add_Connect(DMSWinsockControlEvents_ConnectEventHandler h)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMSWinsockControlEvents_SinkHelper helper = new DMSWinsockControlEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ConnectDelegate = h;
				this.m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Removing a handler that was never added leaves both the list and the connection point as
		/// they are.
		/// </summary>
		public void remove_Connect(DMSWinsockControlEvents_ConnectEventHandler h)
		{
			lock (this)
			{
				if ((this.m_aEventSinkHelpers != null))
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i = (i + 1))
					{
						DMSWinsockControlEvents_SinkHelper helper = ((DMSWinsockControlEvents_SinkHelper) (this.m_aEventSinkHelpers[i]));
						if (((helper.m_ConnectDelegate != null) 
									&& helper.m_ConnectDelegate.Equals(h)))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if ((count == 1))
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		
		/// <summary>
		/// The ConnectionRequest event reaches every helper, but only the helper created here
		/// forwards requestID.
		/// </summary>
		public void add_ConnectionRequest(DMSWinsockControlEvents_ConnectionRequestEventHandler h)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMSWinsockControlEvents_SinkHelper helper = new DMSWinsockControlEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ConnectionRequestDelegate = h;
				this.m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// If h was added twice, one call removes only the first matching helper, and a second
		/// remove_ is needed for the other.
		/// </summary>
		public void remove_ConnectionRequest(DMSWinsockControlEvents_ConnectionRequestEventHandler h)
		{
			lock (this)
			{
				if ((this.m_aEventSinkHelpers != null))
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i = (i + 1))
					{
						DMSWinsockControlEvents_SinkHelper helper = ((DMSWinsockControlEvents_SinkHelper) (this.m_aEventSinkHelpers[i]));
						if (((helper.m_ConnectionRequestDelegate != null) 
									&& helper.m_ConnectionRequestDelegate.Equals(h)))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if ((count == 1))
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		
		/// <summary>
		/// Subscribes to the Close event delivered to the sinks, not to IMSWinsockControl.Close.
		/// </summary>
		public void add_Close(DMSWinsockControlEvents_CloseEventHandler h)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMSWinsockControlEvents_SinkHelper helper = new DMSWinsockControlEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_CloseDelegate = h;
				this.m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// When this removes the last helper, the list also becomes null, so a later remove_ of any
		/// kind returns at the null check.
		/// </summary>
		public void remove_Close(DMSWinsockControlEvents_CloseEventHandler h)
		{
			lock (this)
			{
				if ((this.m_aEventSinkHelpers != null))
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i = (i + 1))
					{
						DMSWinsockControlEvents_SinkHelper helper = ((DMSWinsockControlEvents_SinkHelper) (this.m_aEventSinkHelpers[i]));
						if (((helper.m_CloseDelegate != null) 
									&& helper.m_CloseDelegate.Equals(h)))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if ((count == 1))
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		
		/// <summary>
		/// N calls from any threads mean N separate sink registrations on the connection point, one
		/// Advise each.
		/// </summary>
		public void add_SendProgress(DMSWinsockControlEvents_SendProgressEventHandler h)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMSWinsockControlEvents_SinkHelper helper = new DMSWinsockControlEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SendProgressDelegate = h;
				this.m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// The connection point's wrapper is released with Marshal.ReleaseComObject, but the
		/// container field is kept, so Init can call FindConnectionPoint on it again.
		/// </summary>
		public void remove_SendProgress(DMSWinsockControlEvents_SendProgressEventHandler h)
		{
			lock (this)
			{
				if ((this.m_aEventSinkHelpers != null))
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i = (i + 1))
					{
						DMSWinsockControlEvents_SinkHelper helper = ((DMSWinsockControlEvents_SinkHelper) (this.m_aEventSinkHelpers[i]));
						if (((helper.m_SendProgressDelegate != null) 
									&& helper.m_SendProgressDelegate.Equals(h)))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if ((count == 1))
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		
		/// <summary>
		/// SendComplete carries no arguments, so the helper invokes a parameterless delegate.
		/// </summary>
		public void add_SendComplete(DMSWinsockControlEvents_SendCompleteEventHandler h)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				DMSWinsockControlEvents_SinkHelper helper = new DMSWinsockControlEvents_SinkHelper();
				int cookie = 0;
				this.m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SendCompleteDelegate = h;
				this.m_aEventSinkHelpers.Add(helper);
			}
		}

		/// <summary>
		/// Ends like the other remove_ methods: the helper is unadvised, and the shared connection
		/// point is torn down if this was the last helper.
		/// </summary>
		public void remove_SendComplete(DMSWinsockControlEvents_SendCompleteEventHandler h)
		{
			lock (this)
			{
				if ((this.m_aEventSinkHelpers != null))
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i = (i + 1))
					{
						DMSWinsockControlEvents_SinkHelper helper = ((DMSWinsockControlEvents_SinkHelper) (this.m_aEventSinkHelpers[i]));
						if (((helper.m_SendCompleteDelegate != null) 
									&& helper.m_SendCompleteDelegate.Equals(h)))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if ((count == 1))
							{
								System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		
		/// <summary>
		/// Only stores the container, and no connection point is looked up until the first add_.
		/// The cast throws InvalidCastException if the object does not implement
		/// IConnectionPointContainer.
		/// </summary>
		public DMSWinsockControlEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(container));
		}

		/// <summary>
		/// Invokes Finalize, found on System.Object through reflection, on this instance, then asks
		/// the runtime not to run the finalizer for it. Handlers are unadvised and the connection
		/// point released by the remove_ methods.
		/// </summary>
		public void Dispose()
		{
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			System.GC.SuppressFinalize(this);
			return;
		}
	}
}
#pragma warning restore 1591
