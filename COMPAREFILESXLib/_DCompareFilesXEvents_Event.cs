// The .NET events of the component's outgoing interface, connected through _DCompareFilesXEvents_EventProvider.
using System.Runtime.InteropServices;

namespace COMPAREFILESXLib
{
	/// <summary>
	/// Gives the five outgoing COM events a .NET shape. ComEventInterface ties them to the
	/// _DCompareFilesXEvents source interface and to _DCompareFilesXEvents_EventProvider, which the
	/// runtime uses to connect handlers to the COM object and to disconnect them.
	/// </summary>
	[ComVisible(false)]
	[ComEventInterface(typeof(_DCompareFilesXEvents), typeof(_DCompareFilesXEvents_EventProvider))]
	[TypeLibType(16)]
	public interface _DCompareFilesXEvents_Event
	{
		event _DCompareFilesXEvents_DirCompareCompletedEventHandler DirCompareCompleted;
		event _DCompareFilesXEvents_OnErrorEventHandler OnError;
		event _DCompareFilesXEvents_DirCompareStartedEventHandler DirCompareStarted;
		event _DCompareFilesXEvents_FileCompareStartedEventHandler FileCompareStarted;
		event _DCompareFilesXEvents_FileCompareCompletedEventHandler FileCompareCompleted;
	}
}
