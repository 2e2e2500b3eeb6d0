/*
 * Runs an external program without a window, reads and discards its standard output, waits for it
 * to end and returns its exit code, or -1 if starting or reading throws.
 */
using System;
using System.Diagnostics;
using System.IO;

namespace PridaNix.Helper
{
    static class CommandHelper
    {
        /// <summary>
        /// وظیفه اجرای برنامه ها را دارد.
        /// </summary>
        /// <param name="filename">مسیر فایل مورد نظر</param>
        /// <param name="parameters">پارامتر های برنامه در صورت وجود</param>
        public static int RunApplication(string filename, string parameters)
        {
            var process = new Process();
            process.StartInfo.FileName = filename;
            process.StartInfo.Arguments = parameters;
            process.StartInfo.UseShellExecute = false;
            process.StartInfo.CreateNoWindow = true;
            process.StartInfo.RedirectStandardOutput = true;
            // The program's own folder becomes its working directory, so relative paths it uses
            // resolve beside it.
            process.StartInfo.WorkingDirectory = Path.GetDirectoryName(filename);
            try
            {
                process.Start();
                // The output is read to the end before WaitForExit, so the child cannot block on a
                // full output pipe while this side waits for it to exit.
                if (process.StandardOutput != null) process.StandardOutput.ReadToEnd();
                process.WaitForExit();
                return process.ExitCode;
            }
            catch (Exception)
            {
                return -1;
            }
            finally
            {
                // Runs on every path, freeing the process handle after a return or a failure.
                process.Close();
            }
        }
    }
}
