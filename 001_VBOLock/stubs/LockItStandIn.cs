// A plain stand-in for the licensing ActiveX control, a COM server that this machine can't run.
// It is written from this project's callers, not from the control. Its licence server always
// refuses: no key or unlock code passes it, RegisterProduct registers nothing and raises OnIllegal.
// Its events go to the project's own event provider, which advises the connection point below.
namespace VBOLock.Stubs {
	public class LockItStandIn : VBOLock.LockIt, System.Runtime.InteropServices.UCOMIConnectionPointContainer {
		private readonly System.DateTime m_Started = System.DateTime.Now;
		private readonly VBOLock.Stubs.ConnectionPoint m_ConnectionPoint = new VBOLock.Stubs.ConnectionPoint();
		private VBOLock.IActiveFormXEvents_Event m_EventProvider;
		private string m_UserName = "";

		public string GetUserName() { return m_UserName; }
		public void SetUserName(string UserName) { m_UserName = UserName; }
		public double DaysInstalled() { return (System.DateTime.Now - m_Started).TotalDays; }

		/// <summary>
		/// The licence server refuses every registration.
		/// </summary>
		public string RegisterProduct() {
			m_ConnectionPoint.Raise(delegate(VBOLock.IActiveFormXEvents sink) { sink.OnIllegal(); });
			return "";
		}

		public void ExpireLicense(int Expire) {
			if(Expire != 0) {
				m_ConnectionPoint.Raise(delegate(VBOLock.IActiveFormXEvents sink) { sink.OnExpired(); });
			}
		}

		// Nothing sets what these read, so they read empty or zero.
		public int GetTrialStatus() { return 0; }
		public string GetRegNumber() { return ""; }
		public string GetVBOVersion() { return ""; }
		public string DaysRemaining() { return ""; }
		public string NumUses() { return ""; }
		public string GetCompanyName() { return ""; }

		// Settings that nothing reads back here, and screens this stand-in does not show.
		public void AboutBox() { }
		public void SetPath(string PathName) { }
		public void SetOrderButton(int Param1) { }
		public void SetUnlockCode(string code) { }
		public void AntiCode(bool Value) { }
		public void Events(bool Events) { }
		public void HideScreen(bool Screen) { }
		public void SetTimer(int MS) { }
		public void RevertLicense(int Revert) { }
		public void UseBios(int Allow) { }
		public void UseNetWork(int Allow) { }
		public void AntiDump() { }
		public void EnhSoftIce() { }
		public void SetSecurity(string Value) { }

		/// <summary>
		/// As the runtime does for a COM object: the provider named by the ComEventInterface
		/// attribute, created on first use with this object as its container.
		/// </summary>
		private VBOLock.IActiveFormXEvents_Event EventProvider {
			get {
				if(m_EventProvider == null) {
					System.Runtime.InteropServices.ComEventInterfaceAttribute attribute = (System.Runtime.InteropServices.ComEventInterfaceAttribute)System.Attribute.GetCustomAttribute(typeof(VBOLock.IActiveFormXEvents_Event), typeof(System.Runtime.InteropServices.ComEventInterfaceAttribute));
					m_EventProvider = (VBOLock.IActiveFormXEvents_Event)System.Activator.CreateInstance(attribute.EventProvider, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Public, null, new object[] { this }, null);
				}
				return m_EventProvider;
			}
		}

		public event VBOLock.IActiveFormXEvents_OnVerifiedEventHandler OnVerified { add { EventProvider.OnVerified += value; } remove { EventProvider.OnVerified -= value; } }
		public event VBOLock.IActiveFormXEvents_OnBackDateEventHandler OnBackDate { add { EventProvider.OnBackDate += value; } remove { EventProvider.OnBackDate -= value; } }
		public event VBOLock.IActiveFormXEvents_OnRunningEventHandler OnRunning { add { EventProvider.OnRunning += value; } remove { EventProvider.OnRunning -= value; } }
		public event VBOLock.IActiveFormXEvents_OnMissingEventHandler OnMissing { add { EventProvider.OnMissing += value; } remove { EventProvider.OnMissing -= value; } }
		public event VBOLock.IActiveFormXEvents_OnExpiredEventHandler OnExpired { add { EventProvider.OnExpired += value; } remove { EventProvider.OnExpired -= value; } }
		public event VBOLock.IActiveFormXEvents_OnIllegalEventHandler OnIllegal { add { EventProvider.OnIllegal += value; } remove { EventProvider.OnIllegal -= value; } }
		public event VBOLock.IActiveFormXEvents_OnMaxtimesEventHandler OnMaxtimes { add { EventProvider.OnMaxtimes += value; } remove { EventProvider.OnMaxtimes -= value; } }
		public event VBOLock.IActiveFormXEvents_OnRegisteredEventHandler OnRegistered { add { EventProvider.OnRegistered += value; } remove { EventProvider.OnRegistered -= value; } }

		/// <summary>
		/// Hands out the one connection point, the one for IActiveFormXEvents, as a COM wrapper,
		/// since the provider releases it with Marshal.ReleaseComObject.
		/// </summary>
		public void FindConnectionPoint(ref System.Guid riid, out System.Runtime.InteropServices.UCOMIConnectionPoint ppCP) {
			System.IntPtr unknown = System.Runtime.InteropServices.Marshal.GetIUnknownForObject(m_ConnectionPoint);
			try {
				ppCP = (System.Runtime.InteropServices.UCOMIConnectionPoint)System.Runtime.InteropServices.Marshal.GetTypedObjectForIUnknown(unknown, typeof(VBOLock.Stubs.ConnectionPointWrapper));
			} finally {
				System.Runtime.InteropServices.Marshal.Release(unknown);
			}
		}

		public void EnumConnectionPoints(out System.Runtime.InteropServices.UCOMIEnumConnectionPoints ppEnum) {
			throw new System.NotImplementedException();
		}
	}

	/// <summary>
	/// The connection point for IActiveFormXEvents: one advised sink per cookie.
	/// </summary>
	public class ConnectionPoint : System.Runtime.InteropServices.UCOMIConnectionPoint {
		private readonly System.Collections.Generic.Dictionary<int, VBOLock.IActiveFormXEvents> m_Sinks = new System.Collections.Generic.Dictionary<int, VBOLock.IActiveFormXEvents>();
		private int m_LastCookie;

		public void Advise(object pUnkSink, out int pdwCookie) {
			pdwCookie = ++m_LastCookie;
			m_Sinks.Add(pdwCookie, (VBOLock.IActiveFormXEvents)pUnkSink);
		}

		public void Unadvise(int dwCookie) {
			m_Sinks.Remove(dwCookie);
		}

		internal void Raise(System.Action<VBOLock.IActiveFormXEvents> notice) {
			foreach(VBOLock.IActiveFormXEvents sink in new System.Collections.Generic.List<VBOLock.IActiveFormXEvents>(m_Sinks.Values)) {
				notice(sink);
			}
		}

		public void GetConnectionInterface(out System.Guid pIID) {
			throw new System.NotImplementedException();
		}

		public void GetConnectionPointContainer(out System.Runtime.InteropServices.UCOMIConnectionPointContainer ppCPC) {
			throw new System.NotImplementedException();
		}

		public void EnumConnections(out System.Runtime.InteropServices.UCOMIEnumConnections ppEnum) {
			throw new System.NotImplementedException();
		}
	}

	/// <summary>
	/// An empty COM class for the IConnectionPoint IID, so that the point goes out as a COM wrapper.
	/// </summary>
	[System.Runtime.InteropServices.ComImport]
	[System.Runtime.InteropServices.GuidAttribute("B196B286-BAB4-101A-B69C-00AA00341D07")]
	internal class ConnectionPointWrapper {
	}
}
