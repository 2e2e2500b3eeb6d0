/*
 * Runs T-SQL on one database, either as a single string through RunScript or as a queue of files
 * filled by AddFiles and run by Execute. Each text is cut into batches at GO lines and sent one
 * command per batch over a connection from CreateConnection, which the file browser also uses.
 * Callers find the outcome in ExceptionMessages, and for files in ErrorList, after each call.
 * Execute raises events before each file and after it succeeds or fails. It can also wrap all
 * files in one transaction.
 */
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Data.Common;
using System.IO;
using System.Text.RegularExpressions;
using Microsoft.Win32;

namespace SMO
{
    /// <summary>
    /// Runs T-SQL scripts (split at GO lines) on one database, through the ADO.NET provider named by the
    /// DbProvider setting (System.Data.SqlClient for a real server). Errors are collected, not thrown.
    /// </summary>
    public class ScriptEngine
    {
        /// <summary>
        /// These settings are fixed at construction; a null or empty user means integrated
        /// security.
        /// </summary>
        readonly string server, database, user, password, appName;
        /// <summary>
        /// Paths queued by AddFiles. They stay queued across Execute calls until ResetFileList is
        /// called.
        /// </summary>
        readonly List<string> files = new List<string>();

        public ScriptEngine(string server, string database, string user, string password, string appName)
        {
            this.server = server; this.database = database; this.user = user; this.password = password; this.appName = appName;
            ExceptionMessages = new List<string>();
            ErrorList = new List<FileInfo>();
        }

        /// <summary>Integrated security.</summary>
        public ScriptEngine(string server, string database) : this(server, database, null, null, null) { }

        /// <summary>Messages of the last RunScript or Execute.</summary>
        public List<string> ExceptionMessages { get; private set; }
        /// <summary>Files that failed in the last Execute; ResetFileList empties it too.</summary>
        public List<FileInfo> ErrorList { get; private set; }
        /// <summary>Set to stop Execute before its next file; stays set.</summary>
        public bool Cancelled { get; set; }

        public event EventHandler<InitRunEventArgs> InitRun;
        public event EventHandler<NextScriptRunningEventArgs> NextScriptRunning;
        public event EventHandler<ScriptExecutionSucceededEventArgs> ScriptExecutionSucceeded;
        public event EventHandler<ScriptExecutionFailedEventArgs> ScriptExecutionFailed;
        public event EventHandler OperationCanceled;

        public static DbConnection CreateConnection(string server, string database, string user, string password, string appName)
        {
            // The provider comes from the DbProvider app setting and falls back to SqlClient when
            // that setting is absent.
            var factory = DbProviderFactories.GetFactory(ConfigurationManager.AppSettings["DbProvider"] ?? "System.Data.SqlClient");
            // A provider without its own builder falls back to the generic builder, which only
            // joins key=value pairs.
            var b = factory.CreateConnectionStringBuilder() ?? new DbConnectionStringBuilder();
            b["Data Source"] = server;
            b["Initial Catalog"] = database;
            // With no user, Windows authentication is used and the password is ignored; with a
            // user, a null password becomes an empty one.
            if (string.IsNullOrEmpty(user)) b["Integrated Security"] = true;
            else { b["User ID"] = user; b["Password"] = password ?? ""; }
            if (!string.IsNullOrEmpty(appName)) b["Application Name"] = appName;
            var c = factory.CreateConnection();
            c.ConnectionString = b.ConnectionString;
            return c;
        }

        DbConnection Open()
        {
            var c = CreateConnection(server, database, user, password, appName);
            c.Open();
            return c;
        }

        static IEnumerable<string> Batches(string sql)
        {
            // In multiline mode the pattern matches a line holding only GO, in any case,
            // optionally followed by a -- comment. For example, "A\nGO\nB" gives "A\n" and "\nB".
            // Blank pieces, such as the text after a trailing GO, are dropped, and a null script
            // yields no batches.
            foreach (var b in Regex.Split(sql ?? "", @"^\s*GO\s*(?:--[^\n]*)?$", RegexOptions.Multiline | RegexOptions.IgnoreCase))
                if (b.Trim().Length > 0) yield return b;
        }

        static void RunBatches(DbConnection c, DbTransaction t, string sql)
        {
            foreach (var b in Batches(sql))
                using (var cmd = c.CreateCommand())
                {
                    cmd.Transaction = t;
                    // A timeout of 0 means no limit, so a long batch runs to completion.
                    cmd.CommandTimeout = 0;
                    cmd.CommandText = b;
                    // The first failing batch throws and skips the rest of its script. Earlier
                    // batches stay applied unless a transaction is rolled back.
                    cmd.ExecuteNonQuery();
                }
        }

        public void RunScript(string sql) { RunScript(sql, null); }

        public void RunScript(string sql, string title)
        {
            // Clears only the messages; ErrorList keeps whatever the last Execute left in it.
            ExceptionMessages.Clear();
            try
            {
                // Opens its own connection without a transaction, so each batch commits on its
                // own.
                using (var c = Open()) RunBatches(c, null, sql);
                if (title != null) LogService.Log(title + ": done");
            }
            catch (Exception ex)
            {
                LogService.Log((title ?? "Script") + ": " + ex.Message);
                ExceptionMessages.Add(ex.Message);
            }
        }

        public void ResetFileList() { files.Clear(); ErrorList.Clear(); }

        /// <summary>
        /// Paths are not checked here. A missing file fails later in Execute, when it is read.
        /// </summary>
        public void AddFiles(List<string> fileNames) { files.AddRange(fileNames); }

        /// <summary>Runs the listed files in order, each in its own batches; a failed file goes to ErrorList and ExceptionMessages.</summary>
        public void Execute(bool useTransaction, bool continueOnError)
        {
            ExceptionMessages.Clear();
            ErrorList.Clear();
            // FileCount is the whole queue, even if cancellation or an error stops the run early.
            if (InitRun != null) InitRun(this, new InitRunEventArgs(files.Count));
            DbConnection c = null;
            DbTransaction t = null;
            try
            {
                c = Open();
                // With a transaction, all files share it; without one, each batch commits as it
                // runs.
                if (useTransaction) t = c.BeginTransaction();
                for (int i = 0; i < files.Count; i++)
                {
                    // Checked only between files, so a file that is already running completes.
                    // Cancelled stays set, so a later Execute also stops before its first file
                    // until the flag is cleared.
                    if (Cancelled)
                    {
                        if (OperationCanceled != null) OperationCanceled(this, EventArgs.Empty);
                        break;
                    }
                    if (NextScriptRunning != null) NextScriptRunning(this, new NextScriptRunningEventArgs(files[i], i, files.Count));
                    try
                    {
                        // The file is read inside this try, so an unreadable file counts as a
                        // failed file just like an SQL error.
                        RunBatches(c, t, File.ReadAllText(files[i]));
                        if (ScriptExecutionSucceeded != null) ScriptExecutionSucceeded(this, new ScriptExecutionSucceededEventArgs(files[i]));
                    }
                    catch (Exception ex)
                    {
                        LogService.Log(files[i] + ": " + ex.Message);
                        ErrorList.Add(new FileInfo(files[i]));
                        ExceptionMessages.Add(Path.GetFileName(files[i]) + ": " + ex.Message);
                        if (ScriptExecutionFailed != null) ScriptExecutionFailed(this, new ScriptExecutionFailedEventArgs(files[i], ex));
                        // With continueOnError false, the first failure ends the loop, and the
                        // remaining files run no batches and raise no events.
                        if (!continueOnError) break;
                    }
                }
                // Commits only when no file failed. For example, with three files, continueOnError
                // true and the second file failing, the work of all three is rolled back. A cancel
                // with no failures commits the files run so far.
                if (t != null) { if (ErrorList.Count == 0) t.Commit(); else t.Rollback(); }
            }
            catch (Exception ex)
            {
                // Reached on failures outside a single file, such as opening the connection,
                // beginning the transaction or committing.
                LogService.Log(ex);
                ExceptionMessages.Add(ex.Message);
            }
            finally
            {
                if (c != null) c.Dispose();
            }
        }

        /// <summary>Lets distributed transactions through MSDTC (network access on), as the update scopes need.</summary>
        public static void ReconfigureMSDTC()
        {
            try
            {
                // CreateSubKey opens the key or creates it. Writing under HKLM needs administrator
                // rights, and any failure here is only logged.
                using (var key = Registry.LocalMachine.CreateSubKey(@"SOFTWARE\Microsoft\MSDTC\Security"))
                    foreach (var name in new[] { "NetworkDtcAccess", "NetworkDtcAccessTransactions", "NetworkDtcAccessInbound", "NetworkDtcAccessOutbound" })
                        key.SetValue(name, 1, RegistryValueKind.DWord);
            }
            catch (Exception ex)
            {
                LogService.Log(ex);
            }
        }
    }
}
