/*
 * Connects .NET code to a COM comparison component in both directions. Calls go out through the
 * coclass and its dispatch interface, which forward each method by dispatch id into the native
 * component. Events come back through sink objects. Adding a handler makes the provider find the
 * component's connection point on first use, create a new sink holding only that delegate, and
 * advise it, keeping the cookie it returns. When the component raises an event, COM calls the
 * matching method on every advised sink. Removing a handler unadvises the first sink holding an
 * equal delegate and releases the connection point once no sinks remain.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace COMPAREFILESXLib
{
	/// <summary>
	/// Receives the component's outgoing calls through the events interface. Each instance is
	/// created by exactly one add accessor and carries exactly one non-null delegate, so a callback
	/// for any other event finds its field null and does nothing. ClassInterfaceType.None means COM
	/// sees only the implemented events interface.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _DCompareFilesXEvents_SinkHelper : _DCompareFilesXEvents
	{
		public _DCompareFilesXEvents_FileCompareCompletedEventHandler m_FileCompareCompletedDelegate;

		public _DCompareFilesXEvents_FileCompareStartedEventHandler m_FileCompareStartedDelegate;

		public _DCompareFilesXEvents_DirCompareStartedEventHandler m_DirCompareStartedDelegate;

		public _DCompareFilesXEvents_OnErrorEventHandler m_OnErrorDelegate;

		public _DCompareFilesXEvents_DirCompareCompletedEventHandler m_DirCompareCompletedDelegate;

		/// <summary>
		/// Cookie returned by Advise. Unadvise needs it to disconnect exactly this sink. It stays
		/// zero until the sink is advised.
		/// </summary>
		public int m_dwCookie;

		public void FileCompareCompleted(int compareResult)
		{
			// The null check matters because every sink receives every event but holds only one
			// delegate, so most callbacks on a given sink must do nothing.
			if (m_FileCompareCompletedDelegate != null)
			{
				m_FileCompareCompletedDelegate(compareResult);
			}
		}

		public void FileCompareStarted()
		{
			if (m_FileCompareStartedDelegate != null)
			{
				m_FileCompareStartedDelegate();
			}
		}

		public void DirCompareStarted()
		{
			if (m_DirCompareStartedDelegate != null)
			{
				m_DirCompareStartedDelegate();
			}
		}

		/// <summary>
		/// errorString is passed by reference, so a value the handler assigns to it is written back
		/// through the ref BStr parameter to the caller of the event.
		/// </summary>
		public void OnError(int errorCode, ref string errorString)
		{
			if (m_OnErrorDelegate != null)
			{
				m_OnErrorDelegate(errorCode, ref errorString);
			}
		}

		public void DirCompareCompleted()
		{
			if (m_DirCompareCompletedDelegate != null)
			{
				m_DirCompareCompletedDelegate();
			}
		}

		/// <summary>
		/// Internal so that only code in this assembly, such as the provider, creates sinks. The
		/// explicit assignments match the default field values.
		/// </summary>
		internal _DCompareFilesXEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_FileCompareCompletedDelegate = null;
			m_FileCompareStartedDelegate = null;
			m_DirCompareStartedDelegate = null;
			m_OnErrorDelegate = null;
			m_DirCompareCompletedDelegate = null;
		}
	}

	internal sealed partial class _DCompareFilesXEvents_EventProvider : _DCompareFilesXEvents_Event, IDisposable
	{
		/// <summary>
		/// Set by the constructor from the component object. Only Init reads it, to locate the
		/// connection point.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Holds one sink per added handler, in subscription order. It is null before Init and
		/// after the last sink is removed.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Null means either not yet initialized or released after the last removal. Every add
		/// accessor checks this field to decide whether to call Init.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Asks the container for the connection point of the events interface, identified by the
		/// GUID built below, and starts a new empty sink list, so reconnecting after a full release
		/// never reuses old sinks.
		/// </summary>
		private void Init()
		{
			UCOMIConnectionPoint connectionPoint = null;
			Guid eventsGuid = new Guid(new byte[]
			{
				135,
				176,
				148,
				16,
				159,
				210,
				212,
				17,
				155,
				198,
				0,
				0,
				134,
				54,
				170,
				129
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref eventsGuid, out connectionPoint);
			m_ConnectionPoint = connectionPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// The add and remove accessors below manage sinks for this one event. The other four
		/// events repeat the same pattern with a different delegate field.
		/// </summary>
		public event _DCompareFilesXEvents_FileCompareCompletedEventHandler FileCompareCompleted
		{
			add
			{
				// Locking serializes all accessors on this provider, so Init, Advise and list
				// changes from different threads cannot interleave.
				lock (this)
				{
					// Lazy setup: this branch runs on the first add, and again after a removal has
					// released the connection point.
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_DCompareFilesXEvents_SinkHelper sinkHelper = new _DCompareFilesXEvents_SinkHelper();
					int cookie = 0;
					// Advise registers the sink with the component and returns the cookie that
					// must be kept for Unadvise.
					m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					sinkHelper.m_FileCompareCompletedDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock (this)
				{
					// The count is read before the loop. The loop always breaks right after
					// RemoveAt, so the stale count is never used to index past the shrunken list.
					int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_DCompareFilesXEvents_SinkHelper sinkHelper = (_DCompareFilesXEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Delegate Equals compares target and method, so removing the same method
						// on the same object matches. Only the first match is removed, so a
						// handler added twice needs two removals.
						if (sinkHelper.m_FileCompareCompletedDelegate != null && sinkHelper.m_FileCompareCompletedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// count is the size before removal, so a value of 1 or less means the
							// list is now empty. For example, with one handler, count is 1: the
							// connection point is released and both fields are cleared, so the
							// next add reinitializes. With two handlers, count is 2 and the
							// connection stays.
							if (count <= 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Same add/remove scheme, using the sink's FileCompareStarted delegate field.
		/// </summary>
		public event _DCompareFilesXEvents_FileCompareStartedEventHandler FileCompareStarted
		{
			add
			{
				lock (this)
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_DCompareFilesXEvents_SinkHelper sinkHelper = new _DCompareFilesXEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					sinkHelper.m_FileCompareStartedDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock (this)
				{
					int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_DCompareFilesXEvents_SinkHelper sinkHelper = (_DCompareFilesXEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (sinkHelper.m_FileCompareStartedDelegate != null && sinkHelper.m_FileCompareStartedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count <= 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Same add/remove scheme, using the sink's DirCompareStarted delegate field.
		/// </summary>
		public event _DCompareFilesXEvents_DirCompareStartedEventHandler DirCompareStarted
		{
			add
			{
				lock (this)
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_DCompareFilesXEvents_SinkHelper sinkHelper = new _DCompareFilesXEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					sinkHelper.m_DirCompareStartedDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock (this)
				{
					int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_DCompareFilesXEvents_SinkHelper sinkHelper = (_DCompareFilesXEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (sinkHelper.m_DirCompareStartedDelegate != null && sinkHelper.m_DirCompareStartedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count <= 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Same add/remove scheme, using the sink's OnError delegate field. The handler receives
		/// the error text by reference.
		/// </summary>
		public event _DCompareFilesXEvents_OnErrorEventHandler OnError
		{
			add
			{
				lock (this)
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_DCompareFilesXEvents_SinkHelper sinkHelper = new _DCompareFilesXEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					sinkHelper.m_OnErrorDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock (this)
				{
					int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_DCompareFilesXEvents_SinkHelper sinkHelper = (_DCompareFilesXEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (sinkHelper.m_OnErrorDelegate != null && sinkHelper.m_OnErrorDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count <= 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Same add/remove scheme, using the sink's DirCompareCompleted delegate field.
		/// </summary>
		public event _DCompareFilesXEvents_DirCompareCompletedEventHandler DirCompareCompleted
		{
			add
			{
				lock (this)
				{
					if (m_ConnectionPoint == null)
					{
						Init();
					}
					_DCompareFilesXEvents_SinkHelper sinkHelper = new _DCompareFilesXEvents_SinkHelper();
					int cookie = 0;
					m_ConnectionPoint.Advise(sinkHelper, out cookie);
					sinkHelper.m_dwCookie = cookie;
					sinkHelper.m_DirCompareCompletedDelegate = value;
					m_aEventSinkHelpers.Add(sinkHelper);
				}
			}
			remove
			{
				lock (this)
				{
					int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						_DCompareFilesXEvents_SinkHelper sinkHelper = (_DCompareFilesXEvents_SinkHelper)m_aEventSinkHelpers[i];
						if (sinkHelper.m_DirCompareCompletedDelegate != null && sinkHelper.m_DirCompareCompletedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (count <= 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// The cast throws InvalidCastException if the object is not a connection point container.
		/// Nothing is connected until the first handler is added.
		/// </summary>
		public _DCompareFilesXEvents_EventProvider(object container)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
		}

		/// <summary>
		/// Runs the finalization cleanup immediately, then suppresses the finalizer so the garbage
		/// collector does not repeat it.
		/// </summary>
		public void Dispose()
		{
			Cleanup();
			GC.SuppressFinalize(this);
		}
	}

	/// <summary>
	/// The ComImport class with extern InternalCall members routes each call to the native
	/// component. ComSourceInterfaces names the outgoing interface, which the runtime uses to
	/// connect this class's events to the provider.
	/// </summary>
	[ComImport]
	[ComSourceInterfaces("COMPAREFILESXLib._DCompareFilesXEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(38)]
	[Guid("1094B088-D29F-11D4-9BC6-00008636AA81")]
	public partial class CompareFilesXClass : _DCompareFilesX, CompareFilesX, _DCompareFilesXEvents_Event
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(36)]
		public virtual extern bool DirCompareBegin();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(37)]
		public virtual extern void DirCompareAbort();

		/// <summary>
		/// Each call fills one result, chosen by ResultIndex, through its ref parameters. The
		/// string arguments are BStrs, and the per-entry difference flags come back as ints.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(38)]
		public virtual extern bool DirCompareResultsGet(int ResultIndex, [MarshalAs(UnmanagedType.BStr)] ref string FileName, [MarshalAs(UnmanagedType.BStr)] ref string DirMaster, [MarshalAs(UnmanagedType.BStr)] ref string DirSource, ref int IsFile, ref int OnlyInSource, ref int OnlyInMaster, ref int SizeDifferent, ref int DateDifferent, ref int ContentDifferent);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(39)]
		public virtual extern bool FileCompareBegin();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(40)]
		public virtual extern void FileCompareAbort();

		[DispId(41)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern bool DirSaveDataToTabFile([MarshalAs(UnmanagedType.BStr)] string FileName);

		/// <summary>
		/// Gives the number of line results. Use it to bound ResultIndex when calling
		/// FileCompareResultsGet.
		/// </summary>
		[DispId(42)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int FileCompareResultsCount();

		/// <summary>
		/// Describes one change by its type and its start and end lines in the master and source
		/// files. All values are returned through ref ints, and the bool result reports success.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(43)]
		public virtual extern bool FileCompareResultsGet(int ResultIndex, ref int ChangeType, ref int MasterStart, ref int MasterEnd, ref int SourceStart, ref int SourceEnd);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(44)]
		public virtual extern bool FileCompareBeginSynchronous();

		[DispId(45)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern int FileCompareCreateReport([MarshalAs(UnmanagedType.BStr)] string TargetFile, int Format, int Style);

		/// <summary>
		/// Alignment changes can be added one at a time, undone, or cleared together by the two
		/// methods that follow.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(46)]
		public virtual extern bool AlignmentChangeAdd(int ChangeType, int LineStart, int LineEnd, int NumLines);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(47)]
		public virtual extern bool AlignmentChangeClear();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(48)]
		public virtual extern bool AlignmentChangeUndo();

		/// <summary>
		/// -552 is the standard COM dispatch id for showing an About box.
		/// </summary>
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		public virtual extern void AboutBox();
	}

	/// <summary>
	/// Members take the values 0 through 4 in declaration order. Reordering them changes the
	/// numbers they convert to.
	/// </summary>
	public enum ThreadPriorities
	{
		Idle,
		Lowest,
		Normal,
		Highest,
		TimeCritical
	}

	/// <summary>
	/// A dispatch interface whose members are called by dispatch id. Each DispId must match the
	/// native component and the coclass declaration above.
	/// </summary>
	[ComImport]
	[TypeLibType(4112)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("1094B086-D29F-11D4-9BC6-00008636AA81")]
	public partial interface _DCompareFilesX
	{
		[DispId(36)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool DirCompareBegin();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(37)]
		void DirCompareAbort();

		[DispId(38)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool DirCompareResultsGet(int ResultIndex, [MarshalAs(UnmanagedType.BStr)] ref string FileName, [MarshalAs(UnmanagedType.BStr)] ref string DirMaster, [MarshalAs(UnmanagedType.BStr)] ref string DirSource, ref int IsFile, ref int OnlyInSource, ref int OnlyInMaster, ref int SizeDifferent, ref int DateDifferent, ref int ContentDifferent);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(39)]
		bool FileCompareBegin();

		[DispId(40)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void FileCompareAbort();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(41)]
		bool DirSaveDataToTabFile([MarshalAs(UnmanagedType.BStr)] string FileName);

		[DispId(42)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int FileCompareResultsCount();

		[DispId(43)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool FileCompareResultsGet(int ResultIndex, ref int ChangeType, ref int MasterStart, ref int MasterEnd, ref int SourceStart, ref int SourceEnd);

		[DispId(44)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool FileCompareBeginSynchronous();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(45)]
		int FileCompareCreateReport([MarshalAs(UnmanagedType.BStr)] string TargetFile, int Format, int Style);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(46)]
		bool AlignmentChangeAdd(int ChangeType, int LineStart, int LineEnd, int NumLines);

		[DispId(47)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool AlignmentChangeClear();

		[DispId(48)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool AlignmentChangeUndo();

		[DispId(-552)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AboutBox();
	}

	/// <summary>
	/// The outgoing interface that the sink helper implements. The component picks which sink
	/// method to call by these dispatch ids.
	/// </summary>
	[ComImport]
	[TypeLibType(4096)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("1094B087-D29F-11D4-9BC6-00008636AA81")]
	public interface _DCompareFilesXEvents
	{
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		void DirCompareCompleted();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		void OnError(int ErrorCode, [MarshalAs(UnmanagedType.BStr)] ref string ErrorString);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		void DirCompareStarted();

		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void FileCompareStarted();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(5)]
		void FileCompareCompleted(int CompareResult);
	}

	/// <summary>
	/// The event delegates are marked ComVisible(false). Only .NET handlers use them, and sinks
	/// wrap them before COM sees anything.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DCompareFilesXEvents_DirCompareCompletedEventHandler();

	[ComVisible(false)]
	public delegate void _DCompareFilesXEvents_DirCompareStartedEventHandler();

	[ComVisible(false)]
	public delegate void _DCompareFilesXEvents_FileCompareCompletedEventHandler(int CompareResult);

	[ComVisible(false)]
	public delegate void _DCompareFilesXEvents_FileCompareStartedEventHandler();

	/// <summary>
	/// ErrorString is a by-reference BStr, matching the events interface, so handler changes pass
	/// back through the sink.
	/// </summary>
	[ComVisible(false)]
	public delegate void _DCompareFilesXEvents_OnErrorEventHandler(int ErrorCode, [MarshalAs(UnmanagedType.BStr)] ref string ErrorString);
}
