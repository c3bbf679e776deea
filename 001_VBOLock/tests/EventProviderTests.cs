/*
 * Checks that notices reach only the handlers attached at the time they are raised. It covers
 * duplicate adds, removals, re-adding after the last removal, and disposal of the provider,
 * counting each delivery.
 */
namespace VBOLock.Tests {
	using Xunit;

	/// <summary>
	/// The project's event provider and sinks, run against the stand-in for the control, which
	/// raises OnIllegal from RegisterProduct and OnExpired from ExpireLicense.
	/// </summary>
	public class EventProviderTests {
		/// <summary>
		/// xUnit creates a new instance for each Fact, so both counts start at zero in every test.
		/// </summary>
		private int illegal;
		private int expired;
		private void CountIllegal() { illegal++; }
		private void CountExpired() { expired++; }

		[Fact]
		public void NoticeReachesOnlyItsOwnHandlers() {
			VBOLock.LockIt lockIt = new VBOLock.Stubs.LockItStandIn();
			lockIt.OnIllegal += CountIllegal;
			lockIt.OnExpired += CountExpired;
			lockIt.RegisterProduct();
			Assert.Equal(1, illegal);
			Assert.Equal(0, expired);
			lockIt.ExpireLicense(1);
			Assert.Equal(1, illegal);
			Assert.Equal(1, expired);
		}

		[Fact]
		public void SameHandlerAddedTwiceRunsTwice() {
			VBOLock.LockIt lockIt = new VBOLock.Stubs.LockItStandIn();
			lockIt.OnIllegal += CountIllegal;
			// The test expects each add of the same delegate to be delivered on its own, so one
			// OnIllegal counts 2.
			lockIt.OnIllegal += CountIllegal;
			lockIt.RegisterProduct();
			Assert.Equal(2, illegal);
		}

		[Fact]
		public void RemoveStopsDeliveryAndAnAddAfterTheLastRemoveDeliversAgain() {
			VBOLock.LockIt lockIt = new VBOLock.Stubs.LockItStandIn();
			lockIt.OnIllegal += CountIllegal;
			lockIt.OnExpired += CountExpired;
			lockIt.OnIllegal -= CountIllegal;
			lockIt.RegisterProduct();
			lockIt.ExpireLicense(1);
			Assert.Equal(0, illegal);
			Assert.Equal(1, expired);
			// Once the last OnExpired handler is removed, the next ExpireLicense reaches no one,
			// so expired stays at 1.
			lockIt.OnExpired -= CountExpired;
			lockIt.ExpireLicense(1);
			Assert.Equal(1, expired);
			// Adding a handler after the last one was removed must deliver again, so illegal goes
			// from 0 to 1.
			lockIt.OnIllegal += CountIllegal;
			lockIt.RegisterProduct();
			Assert.Equal(1, illegal);
		}

		[Fact]
		public void DisposeUnadvisesEverySink() {
			VBOLock.LockIt lockIt = new VBOLock.Stubs.LockItStandIn();
			System.Runtime.InteropServices.ComEventInterfaceAttribute attribute = (System.Runtime.InteropServices.ComEventInterfaceAttribute)System.Attribute.GetCustomAttribute(typeof(VBOLock.IActiveFormXEvents_Event), typeof(System.Runtime.InteropServices.ComEventInterfaceAttribute));
			VBOLock.IActiveFormXEvents_Event provider = (VBOLock.IActiveFormXEvents_Event)System.Activator.CreateInstance(attribute.EventProvider, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Public, null, new object[] { lockIt }, null);
			provider.OnIllegal += CountIllegal;
			provider.OnExpired += CountExpired;
			((System.IDisposable)provider).Dispose();
			((System.IDisposable)provider).Dispose();
			// After two Dispose calls, where the second must not throw, neither notice reaches a
			// counter, so both stay at zero.
			lockIt.RegisterProduct();
			lockIt.ExpireLicense(1);
			Assert.Equal(0, illegal);
			Assert.Equal(0, expired);
		}
	}
}
