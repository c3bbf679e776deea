namespace VBOLock
{
    using System;
    using System.Runtime.InteropServices;
	
	/// <summary>
	/// Each enum member has an explicit value because COM passes these values as plain integers.
	/// Renumbering or reordering them would change what the COM side receives.
	/// </summary>
	[Guid("25C91094-1613-11D3-AA3C-00E0291E4D4F")]
	public enum TxActiveFormBorderStyle { afbNone = 0, afbSingle = 1, afbSunken = 2, afbRaised = 3 }

	[Guid("25C91097-1613-11D3-AA3C-00E0291E4D4F")]
	public enum TxBiDiMode { bdLeftToRight = 0, bdRightToLeft = 1, bdRightToLeftNoAlign = 2, bdRightToLeftReadingOnly = 3 }

	[Guid("25C91096-1613-11D3-AA3C-00E0291E4D4F")]
	public enum TxMouseButton { mbLeft = 0, mbRight = 1, mbMiddle = 2 }

	[Guid("25C91095-1613-11D3-AA3C-00E0291E4D4F")]
	public enum TxPrintScale { poNone = 0, poProportional = 1, poPrintToFit = 2 }

    /// <summary>
    /// The runtime creates this class through COM by its GUID because it is marked ComImport, so no
    /// managed code runs for its members. ClassInterfaceType.None keeps the runtime from generating
    /// a class interface, so callers reach the object only through the interfaces it lists.
    /// ComSourceInterfaces names the interface whose callbacks feed the events declared at the end.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl), Guid("25C91092-1613-11D3-AA3C-00E0291E4D4F"), ClassInterface(ClassInterfaceType.None), ComSourceInterfaces(typeof(VBOLock.IActiveFormXEvents))]
    public class LockItClass : IActiveFormX,  LockIt, IActiveFormXEvents_Event
    {
        /// <summary>
        /// None of these extern members has a managed body, and each call is dispatched to the COM
        /// object by its DispId. The numbers must match the COM side, so a changed DispId would
        /// invoke a different member or fail. -552 is the standard dispatch identifier for an About
        /// box.
        /// </summary>
        [DispId(-552)]
        public virtual extern void AboutBox();

		[DispId(15)]
        public virtual extern int GetTrialStatus();

		[DispId(16)]
        public virtual extern void SetPath([MarshalAs(UnmanagedType.BStr)] string PathName);

		[DispId(4)]
        public virtual extern void SetOrderButton([In] int Param1);

		/// <summary>
		/// The string comes back as a COM BSTR, and this attribute makes the marshaler convert it
		/// to a managed string.
		/// </summary>
		[DispId(3)]
		[return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetUserName();

		[DispId(5)]
		[return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetRegNumber();

		[DispId(6)]
		[return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetVBOVersion();

		[DispId(7)]
        public virtual extern void SetUserName([MarshalAs(UnmanagedType.BStr)] string UserName);

		[DispId(12)]
        public virtual extern void SetUnlockCode([MarshalAs(UnmanagedType.BStr)] string code);

		[DispId(13)]
		[return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string RegisterProduct();

		[DispId(18)]
		[return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string DaysRemaining();

		[DispId(14)]
		[return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string NumUses();

		[DispId(17)]
		[return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string GetCompanyName();

		[DispId(19)]
        public virtual extern void AntiCode(bool Value);

		[DispId(20)]
        public virtual extern void Events(bool Events);

		[DispId(21)]
        public virtual extern void HideScreen([In] bool Screen);

		/// <summary>
		/// A caller that omits MS passes 2000, because the Optional and DefaultParameterValue
		/// attributes supply that value.
		/// </summary>
		[DispId(22)]
        public virtual extern void SetTimer([In, Optional, DefaultParameterValue(2000)] int MS);

		[DispId(8)]
        public virtual extern double DaysInstalled();

		[DispId(23)]
        public virtual extern void ExpireLicense(int Expire);

		[DispId(24)]
        public virtual extern void RevertLicense(int Revert);

		[DispId(25)]
        public virtual extern void UseBios(int Allow);

		[DispId(26)]
        public virtual extern void UseNetWork(int Allow);

		[DispId(27)]
        public virtual extern void AntiDump();

		[DispId(28)]
        public virtual extern void EnhSoftIce();

		[DispId(201)]
        public virtual extern void SetSecurity([MarshalAs(UnmanagedType.BStr)] string Value);

        /// <summary>
        /// These events are also extern. Adding or removing a handler subscribes it to callbacks
        /// through the source interface named in ComSourceInterfaces.
        /// </summary>
        public virtual extern event IActiveFormXEvents_OnVerifiedEventHandler OnVerified;
        public virtual extern event IActiveFormXEvents_OnBackDateEventHandler OnBackDate;
        public virtual extern event IActiveFormXEvents_OnRunningEventHandler OnRunning;
        public virtual extern event IActiveFormXEvents_OnMissingEventHandler OnMissing;
        public virtual extern event IActiveFormXEvents_OnExpiredEventHandler OnExpired;
        public virtual extern event IActiveFormXEvents_OnIllegalEventHandler OnIllegal;
        public virtual extern event IActiveFormXEvents_OnMaxtimesEventHandler OnMaxtimes;
        public virtual extern event IActiveFormXEvents_OnRegisteredEventHandler OnRegistered;
    }
}
