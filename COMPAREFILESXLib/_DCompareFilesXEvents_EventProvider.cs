// The finalization half of the event provider: unadvises every sink and releases the connection point.
using System.Runtime.InteropServices;

namespace COMPAREFILESXLib
{
	internal sealed partial class _DCompareFilesXEvents_EventProvider
	{
		~_DCompareFilesXEvents_EventProvider()
		{
			Cleanup();
		}

		private void Cleanup()
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					return;
				}
				foreach (_DCompareFilesXEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
				{
					m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
				}
				Marshal.ReleaseComObject(m_ConnectionPoint);
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
			}
		}
	}
}
