// The coclass's properties (dispatch ids 1-35) and the five events of its outgoing interface.
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace COMPAREFILESXLib
{
	public partial class CompareFilesXClass
	{
		/// <summary>
		/// Declares the managed face of the file-compare COM object: ten typed settings and five
		/// events. Every accessor and event is extern and marked InternalCall, so the runtime
		/// supplies each call and no C# body runs. The properties match _DCompareFilesX by name,
		/// type and dispatch id, so a caller gets the same member through either the class or the
		/// interface.
		/// </summary>
		[DispId(1)] public virtual extern int Key { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(2)] public virtual extern string FileMaster { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(3)] public virtual extern string FileSource { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Dispatch ids 4 to 7 are the four on/off compare options, and each id has to stay the
		/// same as in _DCompareFilesX.
		/// </summary>
		[DispId(4)] public virtual extern bool FileIgnoreCase { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(5)] public virtual extern bool FileIgnoreEmptyLines { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(6)] public virtual extern bool FileIgnoreWhiteSpace { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(7)] public virtual extern bool FileQuickCompare { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		/// <summary>
		/// Dispatch ids 8 to 10 hold the report strings, separate from the two compare inputs at
		/// ids 2 and 3.
		/// </summary>
		[DispId(8)] public virtual extern string ReportFileMaster { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(9)] public virtual extern string ReportFileSource { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }
		[DispId(10)] public virtual extern string ReportFileTitle { [MethodImpl(MethodImplOptions.InternalCall)] get; [MethodImpl(MethodImplOptions.InternalCall)] set; }

		/// <summary>
		/// These five events have the same names and delegate types as those of
		/// _DCompareFilesXEvents_Event.
		/// </summary>
		public virtual extern event _DCompareFilesXEvents_DirCompareCompletedEventHandler DirCompareCompleted;
		public virtual extern event _DCompareFilesXEvents_OnErrorEventHandler OnError;
		public virtual extern event _DCompareFilesXEvents_DirCompareStartedEventHandler DirCompareStarted;
		public virtual extern event _DCompareFilesXEvents_FileCompareStartedEventHandler FileCompareStarted;
		public virtual extern event _DCompareFilesXEvents_FileCompareCompletedEventHandler FileCompareCompleted;
	}
}
