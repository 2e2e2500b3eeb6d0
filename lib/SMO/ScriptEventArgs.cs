/*
 * Event data for ScriptEngine.Execute: the number of queued files at the start, the path with its
 * position before each file, and the path after each file, plus the caught exception on failure.
 */
using System;

namespace SMO
{
    public class InitRunEventArgs : EventArgs
    {
        public InitRunEventArgs(int fileCount) { FileCount = fileCount; }
        public int FileCount { get; private set; }
    }

    public class NextScriptRunningEventArgs : EventArgs
    {
        public NextScriptRunningEventArgs(string fileName, int index, int count) { FileName = fileName; Index = index; Count = count; }
        public string FileName { get; private set; }
        /// <summary>
        /// Zero-based: the second of five files gives an Index of 1 and a Count of 5.
        /// </summary>
        public int Index { get; private set; }
        public int Count { get; private set; }
    }

    public class ScriptExecutionSucceededEventArgs : EventArgs
    {
        public ScriptExecutionSucceededEventArgs(string fileName) { FileName = fileName; }
        public string FileName { get; private set; }
    }

    public class ScriptExecutionFailedEventArgs : EventArgs
    {
        public ScriptExecutionFailedEventArgs(string fileName, Exception error) { FileName = fileName; Error = error; }
        public string FileName { get; private set; }
        public Exception Error { get; private set; }
    }
}
