// The coclass interface of the file-compare component: what `new CompareFilesX()` creates.
using System.Runtime.InteropServices;

namespace COMPAREFILESXLib
{
	[ComImport]
	[Guid("1094B086-D29F-11D4-9BC6-00008636AA81")]
	[CoClass(typeof(CompareFilesXClass))]
	public interface CompareFilesX : _DCompareFilesX, _DCompareFilesXEvents_Event
	{
	}
}
