/*
 * Runs one session against the licensing control: it sets a user name, attaches OnIllegal and
 * OnExpired handlers, asks for registration, forces expiry, detaches the handlers, and then reads
 * back the name and days installed. The handlers are attached before the two calls so that any
 * notices those calls raise reach the console.
 */
namespace LockItExample {
	using System;

	class Program {
		static void Main() {
			// Where COM serves the control, this line reads: VBOLock.LockIt lockIt = new VBOLock.LockIt();
			VBOLock.LockIt lockIt = new VBOLock.Stubs.LockItStandIn();
			lockIt.SetUserName("Example User");
			VBOLock.IActiveFormXEvents_OnIllegalEventHandler onIllegal = delegate { Console.WriteLine("notice: OnIllegal"); };
			VBOLock.IActiveFormXEvents_OnExpiredEventHandler onExpired = delegate { Console.WriteLine("notice: OnExpired"); };
			lockIt.OnIllegal += onIllegal;
			lockIt.OnExpired += onExpired;
			string registration = lockIt.RegisterProduct();
			Console.WriteLine(registration.Length == 0 ? "RegisterProduct returned nothing: registration refused" : "registered: " + registration);
			lockIt.ExpireLicense(1);
			Console.WriteLine("ExpireLicense(1) called");
			lockIt.OnIllegal -= onIllegal;
			lockIt.OnExpired -= onExpired;
			Console.WriteLine("user name: " + lockIt.GetUserName());
			Console.WriteLine("days installed: " + lockIt.DaysInstalled());
		}
	}
}
