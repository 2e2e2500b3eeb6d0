/*
 * Appends lines to SMO.log in the temp folder, each stamped with the local date and time; the
 * exception overload writes the exception's full text, or a marker when it is null.
 */
using System;
using System.IO;

namespace SMO
{
    /// <summary>Appends time-stamped lines to SMO.log in the temp folder.</summary>
    public static class LogService
    {
        public static string LogFile { get { return Path.Combine(Path.GetTempPath(), "SMO.log"); } }

        public static void Log(string message)
        {
            // The lock serializes writers within this process only.
            lock (typeof(LogService))
                File.AppendAllText(LogFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss ") + message + Environment.NewLine);
        }

        public static void Log(Exception ex)
        {
            Log(ex == null ? "(null exception)" : ex.ToString());
        }
    }
}
