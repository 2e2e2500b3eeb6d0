/*
 * Runs a folder tree of SQL scripts against one database and shows the outcome in a log, a
 * progress bar and a Cancel button. Update creates one ScriptEngine per call and hooks its events
 * to the bar and the log. It then runs each known folder in turn and finally retries the failed
 * files once.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using SMO;
using UpdateInstaller.Controls;

namespace DatabaseSetup
{
    /// <summary>Cancel is only recorded (Canceled) for the caller to check between databases. Runs the script folders on a database (BeforeInstall, Table, View, Function, StoredProcedure, Trigger, StaticData, AfterInstall; *.SqlEn skipped; failed files once more at the end) and logs each file.</summary>
    public class uscUpdateDatabase : UserControl
    {
        /// <summary>
        /// The array order is the run order, so every Table script runs before any View script, and
        /// so on down the list.
        /// </summary>
        public static readonly string[] Folders = { "BeforeInstall", "Table", "View", "Function", "StoredProcedure", "Trigger", "StaticData", "AfterInstall" };
        readonly LogTextBox log = new LogTextBox { Dock = DockStyle.Fill };
        readonly ProgressBar progress = new ProgressBar { Dock = DockStyle.Bottom, Height = 18 };
        readonly Button btnCancel = new Button { Dock = DockStyle.Bottom, Height = 28, Text = "Cancel" };
        bool onlyShowError;

        public uscUpdateDatabase()
        {
            Controls.Add(log);
            Controls.Add(progress);
            Controls.Add(btnCancel);
            btnCancel.Click += btnCancel_Click;
        }

        /// <summary>
        /// Set by the Cancel button; nothing in this class clears it or stops an Update that is
        /// already running.
        /// </summary>
        public bool Canceled { get; set; }
        public bool IsCancelEnabled { get { return btnCancel.Visible; } set { btnCancel.Visible = value; } }
        public bool OnlyShowError { get { return onlyShowError; } set { onlyShowError = value; } }
        public string LogText { get { return log.Text; } }

        internal void btnCancel_Click(object sender, EventArgs e)
        {
            Canceled = true;
        }

        public void ClearLog() { log.Clear(); }

        public void AppendText(string text, bool isError)
        {
            // With OnlyShowError, the heading and success lines are dropped while failures still
            // appear.
            if (!isError && OnlyShowError) return;
            log.AppendLine(text, isError);
        }

        /// <summary>Runs the scripts under scriptDir on dbName; title names the company in the log.</summary>
        public void Update(string dbName, bool useTransaction, string title, string scriptDir)
        {
            var se = new ScriptEngine(Session.Server, dbName, Session.User, Session.Password, UpdateInstallerHelper.ApplicationName);
            se.InitRun += (s, e) => { progress.Value = 0; progress.Maximum = Math.Max(e.FileCount, 1); };
            // Math.Min keeps Value within the range, since a Value above Maximum throws. DoEvents
            // repaints the window and lets a Cancel click be handled during the run.
            se.NextScriptRunning += (s, e) => { progress.Value = Math.Min(e.Index, progress.Maximum); Application.DoEvents(); };
            se.ScriptExecutionSucceeded += (s, e) => AppendText(Path.GetFileName(e.FileName), false);
            se.ScriptExecutionFailed += (s, e) => AppendText(Path.GetFileName(e.FileName) + ": " + e.Error.Message, true);
            AppendText(string.Format(RENNOTIA.Framework.DatabaseSetupMessages.Updating.UITitle, string.IsNullOrEmpty(title) ? dbName : title), false);
            var errors = new List<string>();
            foreach (var folder in Folders)
            {
                var dir = Path.Combine(scriptDir, folder);
                if (!Directory.Exists(dir)) continue;
                se.ResetFileList();
                // Files are sorted by full path, ordinally and ignoring case, so 10_x.sql runs
                // before 9_x.sql.
                se.AddFiles(Directory.GetFiles(dir).Where(f => string.Compare(Path.GetExtension(f), ".SqlEn", true) != 0).OrderBy(f => f, StringComparer.OrdinalIgnoreCase).ToList());
                se.Execute(useTransaction, true);
                // Failures are gathered by full path across all folders for a single retry.
                errors.AddRange(se.ErrorList.Select(i => i.FullName));
            }
            // The retry runs all failed files as one list, in the order they failed. Files that
            // fail again are logged again but not retried.
            if (errors.Count > 0)
            {
                AppendText("Retrying " + errors.Count + " file(s)", false);
                se.ResetFileList();
                se.AddFiles(errors);
                se.Execute(useTransaction, true);
            }
            // The bar is filled at the end even when some files failed.
            progress.Value = progress.Maximum;
        }
    }
}
