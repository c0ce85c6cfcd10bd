using System;
using System.Runtime.InteropServices;

namespace WOW2Lib
{
    /// <summary>
    /// The rest of IWow2CtlEvents_EventProvider: the Finalize that Dispose calls.
    /// </summary>
    internal sealed partial class IWow2CtlEvents_EventProvider
    {
#pragma warning disable CS0465 // Dispose calls this by name; C# lets no class override object.Finalize.
        /// <summary>
        /// Unadvises every sink still registered and lets go of the connection point. Dispose
        /// calls it; it is a plain method, not the GC's finalizer.
        /// </summary>
        private void Finalize()
#pragma warning restore CS0465
        {
            lock (this)
            {
                if (m_ConnectionPoint == null)
                    return;
                foreach (IWow2CtlEvents_SinkHelper helper in m_aEventSinkHelpers)
                    m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                Marshal.ReleaseComObject(m_ConnectionPoint);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }
}
