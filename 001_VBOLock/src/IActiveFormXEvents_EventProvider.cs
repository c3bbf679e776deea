namespace VBOLock {
	internal sealed partial class IActiveFormXEvents_EventProvider {
		/// <summary>
		/// Dispose calls this. Under the same lock as the accessors it unadvises every listed sink,
		/// releases the connection point and nulls both fields, so a second call does nothing.
		/// </summary>
		private void Finalize() {
			System.Threading.Monitor.Enter(this);
			try {
				if(m_ConnectionPoint != null) {
					for(int i = 0; i < m_aEventSinkHelpers.Count; i++) {
						VBOLock.IActiveFormXEvents_SinkHelper helper = (VBOLock.IActiveFormXEvents_SinkHelper)(m_aEventSinkHelpers[i]);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
					}
					System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
					m_ConnectionPoint = null;
					m_aEventSinkHelpers = null;
				}
			} finally {
				System.Threading.Monitor.Exit(this);
			}
		}
	}
}
