// The component's properties (dispatch ids 1-35) that its callers set before a compare and a report.
using System.Runtime.InteropServices;

namespace COMPAREFILESXLib
{
	public partial interface _DCompareFilesX
	{
		[DispId(1)] int Key { get; set; }
		[DispId(2)] string FileMaster { get; set; }
		[DispId(3)] string FileSource { get; set; }
		[DispId(4)] bool FileIgnoreCase { get; set; }
		[DispId(5)] bool FileIgnoreEmptyLines { get; set; }
		[DispId(6)] bool FileIgnoreWhiteSpace { get; set; }
		[DispId(7)] bool FileQuickCompare { get; set; }
		[DispId(8)] string ReportFileMaster { get; set; }
		[DispId(9)] string ReportFileSource { get; set; }
		[DispId(10)] string ReportFileTitle { get; set; }
	}
}
