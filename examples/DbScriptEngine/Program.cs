/*
 * Console demo that logs every DbScriptEngine event and then, in order, creates the database in
 * the data folder, updates it from the script file beside the executable with version 2.1.5, sets
 * the company title, prints the databases GetSgDatabases returns and the shell version, and
 * removes a temporary folder with DirectoryDeleter. Exit code 2 means too few arguments, 1 an
 * exception and 0 success.
 */
using System;
using System.IO;
using RENNOTIA.DbScriptEngine;

namespace DbScriptEngineExample
{
    /// <summary>Usage: DbScriptEngine.Example.exe DATA_FOLDER [DATABASE] [COMPANY_TITLE]</summary>
    static class Program
    {
        static int Main(string[] args)
        {
            if (args.Length < 1) { Console.WriteLine("usage: DbScriptEngine.Example.exe DATA_FOLDER [DATABASE] [COMPANY_TITLE]"); return 2; }
            // The database name and company title fall back to fixed defaults when the second or
            // third argument is missing.
            string folder = args[0], db = args.Length > 1 ? args[1] : "Nornevel01", title = args.Length > 2 ? args[2] : "Example company";
            var engine = new DbScriptEngine();
            engine.EngineInitRun += (s, e) => Console.WriteLine("  run " + e.FileCount + " file(s)");
            engine.EngineNextScriptRunning += (s, e) => Console.WriteLine("  next " + Path.GetFileName(e.FileName));
            engine.EngineScriptExecutionSucceeded += (s, e) => Console.WriteLine("  ok   " + Path.GetFileName(e.FileName));
            engine.EngineScriptExecutionFailed += (s, e) => Console.WriteLine("  FAIL " + Path.GetFileName(e.FileName) + ": " + e.Error.Message);
            engine.EngineOperationCanceled += (s, e) => Console.WriteLine("  canceled");
            // The first exception stops the remaining steps; it is printed and the process returns
            // 1.
            try
            {
                Console.WriteLine("CreateDatabase " + db + " in " + folder);
                engine.CreateDatabase(db, folder);
                Console.WriteLine("UpdateDatabase " + db);
                engine.UpdateDatabase(db, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, DbScriptEngine.SCRIPT_FILE_NAME), new Version(2, 1, 5));
                Console.WriteLine("SetCompanyNames " + db + " = " + title);
                engine.SetCompanyNames(db, title);
                Console.WriteLine("GetSgDatabases:");
                foreach (var i in engine.GetSgDatabases()) Console.WriteLine("  " + i.Name + " \"" + i.Title + "\"");
                int major, minor, build;
                engine.GetShellVersion(out major, out minor, out build);
                Console.WriteLine("GetShellVersion " + major + "." + minor + "." + build);
                // A folder with a subfolder gives the deleter a non-empty tree; the existence
                // check after it reports the outcome.
                var temp = Path.Combine(Path.GetTempPath(), "DbScriptEngineExample");
                Directory.CreateDirectory(Path.Combine(temp, "sub"));
                DirectoryDeleter.DeleteFoldrtWhenUnlocked(temp);
                Console.WriteLine("DirectoryDeleter: " + (Directory.Exists(temp) ? "still there" : "deleted"));
                return 0;
            }
            catch (Exception ex)
            {
                Console.WriteLine("Error: " + ex.GetType().Name + " " + ex.Message);
                return 1;
            }
        }
    }
}
