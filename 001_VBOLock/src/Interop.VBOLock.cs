/*
 * Connects .NET code to the methods and events of the COM control reached through LockIt. A caller
 * subscribes to an event on an object typed as LockIt or IActiveFormXEvents_Event, and the runtime
 * routes the add to IActiveFormXEvents_EventProvider. On first use the provider looks up the
 * control's connection point for IActiveFormXEvents. For each handler it then creates one
 * IActiveFormXEvents_SinkHelper, advises it and records its cookie. A sink that receives a notice
 * forwards it only if it holds a delegate for that notice. Removing a handler unadvises its sink,
 * and removing the last one releases the connection point, so the next add looks it up again;
 * every add and remove locks on the provider, which owns the connection point and the sink list.
 */
namespace VBOLock {
    /// <summary>
    /// One sink backs one event subscription. ClassInterfaceType.None stops a class interface
    /// from being generated, so COM reaches this object only through IActiveFormXEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class IActiveFormXEvents_SinkHelper : VBOLock.IActiveFormXEvents {
        /// <summary>
        /// The provider sets only one of these eight fields on each sink, the one for the event
        /// being subscribed. The rest stay null, so the sink drops any other notice that reaches
        /// it.
        /// </summary>
        public VBOLock.IActiveFormXEvents_OnVerifiedEventHandler m_OnVerifiedDelegate;
        public VBOLock.IActiveFormXEvents_OnBackDateEventHandler m_OnBackDateDelegate;
        public VBOLock.IActiveFormXEvents_OnRunningEventHandler m_OnRunningDelegate;
        public VBOLock.IActiveFormXEvents_OnMissingEventHandler m_OnMissingDelegate;
        public VBOLock.IActiveFormXEvents_OnExpiredEventHandler m_OnExpiredDelegate;
        public VBOLock.IActiveFormXEvents_OnIllegalEventHandler m_OnIllegalDelegate;
        public VBOLock.IActiveFormXEvents_OnMaxtimesEventHandler m_OnMaxtimesDelegate;
        public VBOLock.IActiveFormXEvents_OnRegisteredEventHandler m_OnRegisteredDelegate;
        /// <summary>
        /// Holds 0 until the provider copies in the cookie returned by Advise. The provider later
        /// passes this value to Unadvise to detach exactly this sink.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Reached through IDispatch with DispId 16. When this sink was made for another event, its
        /// OnVerified field is null and the call returns without doing anything; for example, a
        /// sink added for OnExpired ignores OnVerified.
        /// </summary>
        public void OnVerified() {
            if(m_OnVerifiedDelegate != null) {
                // An exception thrown by the handler is not caught here, so it propagates out of
                // this method to the COM caller that delivered the notice.
                m_OnVerifiedDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern for DispId 14: it forwards only when this sink was created for an
        /// OnBackDate subscription.
        /// </summary>
        public void OnBackDate() {
            if(m_OnBackDateDelegate != null) {
                m_OnBackDateDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern for DispId 13, forwarding only for a sink created for OnRunning.
        /// </summary>
        public void OnRunning() {
            if(m_OnRunningDelegate != null) {
                m_OnRunningDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern for DispId 12, forwarding only for a sink created for OnMissing.
        /// </summary>
        public void OnMissing() {
            if(m_OnMissingDelegate != null) {
                m_OnMissingDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern for DispId 11, forwarding only for a sink created for OnExpired.
        /// </summary>
        public void OnExpired() {
            if(m_OnExpiredDelegate != null) {
                m_OnExpiredDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern for DispId 9, forwarding only for a sink created for OnIllegal.
        /// </summary>
        public void OnIllegal() {
            if(m_OnIllegalDelegate != null) {
                m_OnIllegalDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern for DispId 8, forwarding only for a sink created for OnMaxtimes.
        /// </summary>
        public void OnMaxtimes() {
            if(m_OnMaxtimesDelegate != null) {
                m_OnMaxtimesDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Same pattern for DispId 7, forwarding only for a sink created for OnRegistered.
        /// </summary>
        public void OnRegistered() {
            if(m_OnRegisteredDelegate != null) {
                m_OnRegisteredDelegate();
                return;
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly, such as the provider's add accessors, creates
        /// sinks. The assignments restate the runtime's default zero and null values.
        /// </summary>
        internal IActiveFormXEvents_SinkHelper() {
            this.m_dwCookie = 0;
            this.m_OnVerifiedDelegate = null;
            this.m_OnBackDateDelegate = null;
            this.m_OnRunningDelegate = null;
            this.m_OnMissingDelegate = null;
            this.m_OnExpiredDelegate = null;
            this.m_OnIllegalDelegate = null;
            this.m_OnMaxtimesDelegate = null;
            this.m_OnRegisteredDelegate = null;
        }
    }

    internal sealed partial class IActiveFormXEvents_EventProvider : VBOLock.IActiveFormXEvents_Event, System.IDisposable {
        /// <summary>
        /// Taken from the control in the constructor and kept for the provider's lifetime. This
        /// lets Init look up the connection point again after it has been released.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one entry per live subscription across all eight events, in add order. It is null
        /// before the first add and again after the last remove, until Init rebuilds it.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null until the first add and again after the last remove. Each add accessor tests it to
        /// decide whether Init must run.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Runs under the provider lock from an add accessor, and only while m_ConnectionPoint is
        /// null. The sink list is therefore replaced only when no sinks are held.
        /// </summary>
        private void Init() {
// FindConnectionPoint takes the identifier of the outgoing interface that the sinks implement;
// any other gives no connection point to advise.
System.Guid eventsGuid = typeof(VBOLock.IActiveFormXEvents).GUID;
m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out this.m_ConnectionPoint);
// A fresh, empty list each time. The previous list was set to null at the moment the connection
// point was released.
m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Every add accessor follows the same steps: lock, look up the connection point if needed,
        /// advise a new sink, store its cookie and delegate, then record the sink. Adding handler A
        /// twice yields two sinks with two cookies, and A is called from both.
        /// </summary>
        public event VBOLock.IActiveFormXEvents_OnVerifiedEventHandler OnVerified {
            add {
// Locks on the provider itself. This serializes adds and removes across all eight events, since
// they share m_ConnectionPoint and m_aEventSinkHelpers.
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	// Advise hands the sink to the control. If Advise throws, the sink is never added to the list,
	// and the finally block still releases the lock.
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
// The delegate is stored after Advise, so a notice that reached this sink before this line would
// find a null field and be dropped.
helper.m_OnVerifiedDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
// Searches in add order for the first sink whose OnVerified delegate equals value, meaning the
// same target and method; with no match nothing changes. Example: with sinks [A for OnVerified, B
// for OnExpired], removing A unadvises sink 0, one sink remains, and the connection point stays.
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
if(helper.m_OnVerifiedDelegate != null && helper.m_OnVerifiedDelegate.Equals(value)) {
// The sink leaves the list before Unadvise runs. If Unadvise throws, the list no longer holds the
// sink.
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
// When the last sink of any event is gone, the connection point is released and both fields are
// cleared. That sends the next add, for any event, back through Init.
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
// Stops after the first match, so each remove undoes one add even when the same handler was added
// more than once.
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}

/// <summary>
/// Same steps as OnVerified, but the delegate goes into m_OnBackDateDelegate and remove matches on
/// that field.
/// </summary>
public event VBOLock.IActiveFormXEvents_OnBackDateEventHandler OnBackDate {
	add {
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_OnBackDateDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
// Only sinks made for OnBackDate can match. A sink for another event has null here and is skipped,
// even if it holds the same delegate object.
if(helper.m_OnBackDateDelegate != null && helper.m_OnBackDateDelegate.Equals(value)) {
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}

/// <summary>
/// Same add and remove steps as OnVerified, keyed on m_OnRunningDelegate.
/// </summary>
public event VBOLock.IActiveFormXEvents_OnRunningEventHandler OnRunning {
	add {
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_OnRunningDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
if(helper.m_OnRunningDelegate != null && helper.m_OnRunningDelegate.Equals(value)) {
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}

/// <summary>
/// Same add and remove steps as OnVerified, keyed on m_OnMissingDelegate.
/// </summary>
public event VBOLock.IActiveFormXEvents_OnMissingEventHandler OnMissing {
	add {
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_OnMissingDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
if(helper.m_OnMissingDelegate != null && helper.m_OnMissingDelegate.Equals(value)) {
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}

/// <summary>
/// Same add and remove steps as OnVerified, keyed on m_OnExpiredDelegate.
/// </summary>
public event VBOLock.IActiveFormXEvents_OnExpiredEventHandler OnExpired {
	add {
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_OnExpiredDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
if(helper.m_OnExpiredDelegate != null && helper.m_OnExpiredDelegate.Equals(value)) {
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}

/// <summary>
/// Same add and remove steps as OnVerified, keyed on m_OnIllegalDelegate.
/// </summary>
public event VBOLock.IActiveFormXEvents_OnIllegalEventHandler OnIllegal {
	add {
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_OnIllegalDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
if(helper.m_OnIllegalDelegate != null && helper.m_OnIllegalDelegate.Equals(value)) {
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}

/// <summary>
/// Same add and remove steps as OnVerified, keyed on m_OnMaxtimesDelegate.
/// </summary>
public event VBOLock.IActiveFormXEvents_OnMaxtimesEventHandler OnMaxtimes {
	add {
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_OnMaxtimesDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
if(helper.m_OnMaxtimesDelegate != null && helper.m_OnMaxtimesDelegate.Equals(value)) {
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}

/// <summary>
/// Same add and remove steps as OnVerified, keyed on m_OnRegisteredDelegate.
/// </summary>
public event VBOLock.IActiveFormXEvents_OnRegisteredEventHandler OnRegistered {
	add {
System.Threading.Monitor.Enter(this);
try {
if(this.m_ConnectionPoint == null) {
this.Init();
}
VBOLock.IActiveFormXEvents_SinkHelper helper = new VBOLock.IActiveFormXEvents_SinkHelper();
int cookie;
	this.m_ConnectionPoint.Advise(helper, out cookie);
helper.m_dwCookie = cookie;
helper.m_OnRegisteredDelegate = value;
m_aEventSinkHelpers.Add(helper);
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
remove {
	System.Threading.Monitor.Enter(this);
try {
for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
if(helper.m_OnRegisteredDelegate != null && helper.m_OnRegisteredDelegate.Equals(value)) {
m_aEventSinkHelpers.RemoveAt(i);
this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
// As in every remove accessor, emptying the list here releases the connection point shared by all
// eight events, not one kept only for OnRegistered.
if(m_aEventSinkHelpers.Count == 0) {
System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
m_ConnectionPoint = null;
	m_aEventSinkHelpers = null;
}
break;
}
}
} finally {
		System.Threading.Monitor.Exit(this);
	}
}
}
		/// <summary>
		/// The cast asks the object for the connection point container interface. An object lacking
		/// it fails here with InvalidCastException, before any handler is added.
		/// </summary>
		public  IActiveFormXEvents_EventProvider(System.Object container) {
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.UCOMIConnectionPointContainer)container;
		}
		/// <summary>
		/// SuppressFinalize after the explicit call keeps the collector from running Finalize for
		/// this object a second time.
		/// </summary>
		public void Dispose() {
			this.Finalize();
			System.GC.SuppressFinalize(this);
		}
	}

	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnVerified
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnVerifiedEventHandler();
	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnBackDate
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnBackDateEventHandler();
	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnRunning
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnRunningEventHandler();
	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnMissing
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnMissingEventHandler();
	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnExpired
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnExpiredEventHandler();
	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnIllegal
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnIllegalEventHandler();
	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnMaxtimes
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnMaxtimesEventHandler();
	/// <summary>
	/// Defines an Event Handler delegate signature for IActiveFormXEvents::OnRegistered
	/// </summary>
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public delegate void IActiveFormXEvents_OnRegisteredEventHandler();

	/// <summary>
	/// IActiveFormXEvents
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
	[System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
	[System.Runtime.InteropServices.GuidAttribute("25C91090-1613-11D3-AA3C-00E0291E4D4F")]
	public interface IActiveFormXEvents {
		/// <summary>
		/// InterfaceIsIDispatch makes this interface dispatch-only, so the control fires these notices
		/// by DispId. Changing a DispId stops delivery of that notice, while renaming the method
		/// does not. These DispIds are numbered separately from those on IActiveFormX, so sharing
		/// values such as 16 causes no clash.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(16)]
		void OnVerified();
	
		/// <summary>
		/// The eight notices use DispIds 16, 14, 13, 12, 11, 9, 8 and 7, all distinct, which is
		/// what lets dispatch tell them apart.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(14)]
		void OnBackDate();
	
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(13)]
		void OnRunning();
	
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(12)]
		void OnMissing();
	
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(11)]
		void OnExpired();
	
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(9)]
		void OnIllegal();
	
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(8)]
		void OnMaxtimes();
	
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall | System.Runtime.CompilerServices.MethodImplOptions.PreserveSig)]
		[System.Runtime.InteropServices.DispIdAttribute(7)]
		void OnRegistered();
	}

	/// <summary>
	/// IActiveFormX
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
	[System.Runtime.InteropServices.GuidAttribute("25C9108E-1613-11D3-AA3C-00E0291E4D4F")]
	public interface IActiveFormX {
		/// <summary>
		/// With no InterfaceType attribute, this interface is treated as dual. Declaration order
		/// therefore fixes the vtable slots, so reordering or inserting methods breaks early-bound
		/// calls even when the DispIds stay the same. AboutBox's negative DispId is OLE's reserved
		/// number for an about box.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(-552)]
		void AboutBox();

		/// <summary>
		/// PreserveSig is not set on these methods, unlike on IActiveFormXEvents. A failing HRESULT
		/// from the control therefore surfaces as a COMException, and the declared return value
		/// comes from the call's out value.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(15)]
		int GetTrialStatus();

		/// <summary>
		/// The string is marshaled as a BSTR that is allocated for the call and freed after it
		/// returns; a null string passes a null BSTR.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(16)]
		void SetPath([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName);

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(4)]
		void SetOrderButton([System.Runtime.InteropServices.In] int Param1);

		/// <summary>
		/// The returned BSTR is copied into a managed string and then freed by the marshaler, so
		/// callers hold only the managed copy.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(3)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		string GetUserName();

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(5)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		string GetRegNumber();

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(6)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		string GetVBOVersion();

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(7)]
		void SetUserName([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string UserName);

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(12)]
		void SetUnlockCode([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string code);

		/// <summary>
		/// DispIds do not follow declaration order: SetUnlockCode is 12, RegisterProduct 13,
		/// NumUses 14 and DaysRemaining 18. Late-bound callers depend on these numbers, while
		/// early-bound ones depend on declaration order.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(13)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		string RegisterProduct();

		/// <summary>
		/// DaysRemaining and NumUses return strings, while DaysInstalled returns a double, so code
		/// that needs numbers from the first two must parse them.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(18)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		string DaysRemaining();

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(14)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		string NumUses();

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(17)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
		string GetCompanyName();

		/// <summary>
		/// A bool with no MarshalAs on a COM interface is marshaled as VARIANT_BOOL, so true
		/// reaches the control as -1 and false as 0; the same holds for Events and HideScreen.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(19)]
		void AntiCode(bool Value);

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(20)]
		void Events(bool Events);

		/// <summary>
		/// In on a by-value parameter matches its default direction: the value is only sent to the
		/// control, never copied back.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(21)]
		void HideScreen([System.Runtime.InteropServices.In] bool Screen);

		/// <summary>
		/// DefaultParameterValue records 2000 as the default in metadata. Without
		/// OptionalAttribute, C# callers still have to pass a value.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(22)]
		void SetTimer([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.DefaultParameterValue(2000)] int MS);

		/// <summary>
		/// The only method here returning a double. On an error HRESULT it throws rather than
		/// returning a value.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(8)]
		double DaysInstalled();

		/// <summary>
		/// ExpireLicense, RevertLicense, UseBios and UseNetWork take a 32-bit int rather than a
		/// bool, and the value passes to the control unchanged.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(23)]
		void ExpireLicense(int Expire);

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(24)]
		void RevertLicense(int Revert);

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(25)]
		void UseBios(int Allow);

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(26)]
		void UseNetWork(int Allow);

		/// <summary>
		/// AntiDump and EnhSoftIce take and return nothing, so a caller learns of a failure only
		/// through an exception from an error HRESULT.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(27)]
		void AntiDump();

		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(28)]
		void EnhSoftIce();

		/// <summary>
		/// DispId 201 stands apart from the other positive DispIds on this interface, which lie
		/// between 3 and 28.
		/// </summary>
		[System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.InteropServices.DispIdAttribute(201)]
		void SetSecurity([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
	}

	/// <summary>
	/// The events of IActiveFormXEvents as .NET events. The runtime hands every add and remove to
	/// the event provider named here, which advises the control's connection point.
	/// </summary>
	[System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(VBOLock.IActiveFormXEvents), typeof(VBOLock.IActiveFormXEvents_EventProvider))]
	[System.Runtime.InteropServices.ComVisibleAttribute(false)]
	public interface IActiveFormXEvents_Event {
		/// <summary>
		/// Each add or remove on these events reaches IActiveFormXEvents_EventProvider. Handlers
		/// added through the same provider, whatever the event, therefore share its lock,
		/// connection point and sink list.
		/// </summary>
		event VBOLock.IActiveFormXEvents_OnVerifiedEventHandler OnVerified;
		event VBOLock.IActiveFormXEvents_OnBackDateEventHandler OnBackDate;
		event VBOLock.IActiveFormXEvents_OnRunningEventHandler OnRunning;
		event VBOLock.IActiveFormXEvents_OnMissingEventHandler OnMissing;
		event VBOLock.IActiveFormXEvents_OnExpiredEventHandler OnExpired;
		event VBOLock.IActiveFormXEvents_OnIllegalEventHandler OnIllegal;
		event VBOLock.IActiveFormXEvents_OnMaxtimesEventHandler OnMaxtimes;
		event VBOLock.IActiveFormXEvents_OnRegisteredEventHandler OnRegistered;
	}

	/// <summary>
	/// LockIt, the control's coclass interface: IActiveFormX with the control's events.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("25C9108E-1613-11D3-AA3C-00E0291E4D4F")]
	[System.Runtime.InteropServices.CoClassAttribute(typeof(VBOLock.LockItClass))]
	public interface LockIt : VBOLock.IActiveFormX, VBOLock.IActiveFormXEvents_Event {
	}
}
