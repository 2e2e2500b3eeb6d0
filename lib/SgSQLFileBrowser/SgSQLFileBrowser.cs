/*
 * A modal dialog for picking a path on the SQL Server machine instead of the local disk. List asks
 * the server, through xp_dirtree in master, for one level of a folder's entries, and the dialog
 * marks folders with a leading backslash. Double-clicking a folder opens it, ".." goes up, and
 * Enter in the path box reloads the list. OK stores the choice in FileName. In Files mode a file
 * must be highlighted; the other modes return the highlighted folder, or the typed path when none
 * is highlighted.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace SgSQLFileBrowser
{
    /// <summary>
    /// Only Files is treated differently by the code here: it lists files and requires one to be
    /// picked. The other three modes act alike except for the dialog title.
    /// </summary>
    public enum BrowseMode { Folder, Backup, Files, Path }

    /// <summary>
    /// Lets the user pick a folder (Folder, Backup, Path) or a file (Files) on the SQL server's disks; the server
    /// lists them (xp_dirtree), so the paths are the server's own.
    /// </summary>
    public class SgSQLFileBrowser : Component
    {
        public string Server { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        public string FileName { get; set; }
        public BrowseMode BrowseMode { get; set; }

        /// <summary>Entries of a folder on the server: name, and whether it is a file.</summary>
        public DataTable List(string folder)
        {
            // Connects to master with the browser's credentials; an empty UserName means Windows
            // authentication.
            using (var c = SMO.ScriptEngine.CreateConnection(Server, "master", UserName, Password, null))
            {
                c.Open();
                using (var cmd = c.CreateCommand())
                {
                    // A depth of 1 lists only direct entries. A third argument of 1 includes files
                    // and adds the file column that the dialog reads.
                    cmd.CommandText = "EXEC master.sys.xp_dirtree @path, 1, @file";
                    var path = cmd.CreateParameter();
                    path.ParameterName = "@path";
                    path.Value = folder;
                    cmd.Parameters.Add(path);
                    var file = cmd.CreateParameter();
                    file.ParameterName = "@file";
                    // Files are listed only in Files mode, so the other modes see folders only.
                    file.Value = BrowseMode == BrowseMode.Files ? 1 : 0;
                    cmd.Parameters.Add(file);
                    var t = new DataTable();
                    using (var r = cmd.ExecuteReader()) t.Load(r);
                    return t;
                }
            }
        }

        public DialogResult ShowDialog()
        {
            bool files = BrowseMode == BrowseMode.Files;
            // The dialog starts at the root of the app's local drive when FileName is empty, at
            // the folder of FileName in Files mode, and at FileName itself otherwise. For example,
            // an app in C:\App starts at C:\, which is then read on the server.
            string start = string.IsNullOrEmpty(FileName) ? Path.GetPathRoot(AppDomain.CurrentDomain.BaseDirectory) : files ? Path.GetDirectoryName(FileName) : FileName;
            using (var form = new Form { Text = BrowseMode.ToString(), ClientSize = new Size(420, 360), StartPosition = FormStartPosition.CenterParent, MinimizeBox = false, MaximizeBox = false })
            {
                var path = new TextBox { Dock = DockStyle.Top, Text = start };
                var list = new ListBox { Dock = DockStyle.Fill, IntegralHeight = false };
                var buttons = new FlowLayoutPanel { Dock = DockStyle.Bottom, Height = 34, FlowDirection = FlowDirection.RightToLeft };
                var ok = new Button { Text = "OK" }; var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel }; var up = new Button { Text = ".." };
                buttons.Controls.AddRange(new Control[] { cancel, ok, up });
                // The list is added first, so it docks last and fills the space between the path
                // box and the button bar.
                form.Controls.AddRange(new Control[] { list, path, buttons });
                form.AcceptButton = ok; form.CancelButton = cancel;
                // Reloads the list from the server for the text in the path box; the backslash
                // prefix is how the handlers tell folders from files. Any failure is shown in a
                // message box and leaves the list empty.
                Action fill = () =>
                {
                    list.Items.Clear();
                    try { foreach (DataRow r in List(path.Text).Rows) list.Items.Add((Convert.ToInt32(r["file"]) == 1 ? "" : "\\") + r["subdirectory"]); }
                    catch (Exception ex) { MessageBox.Show(form, ex.Message, form.Text); }
                };
                // Gives the highlighted entry without its folder marker, or null when nothing is
                // highlighted.
                Func<string> selected = () => list.SelectedItem == null ? null : ((string)list.SelectedItem).TrimStart('\\');
                list.DoubleClick += (s, e) =>
                {
                    var item = (string)list.SelectedItem;
                    if (item == null) return;
                    // A folder is opened; double-clicking a file acts like OK.
                    if (item.StartsWith("\\")) { path.Text = System.IO.Path.Combine(path.Text, selected()); fill(); }
                    else ok.PerformClick();
                };
                // GetParent works on the path string alone, so it also steps up through server
                // paths; at a root it returns null and nothing happens.
                up.Click += (s, e) => { var parent = Directory.GetParent(path.Text); if (parent != null) { path.Text = parent.FullName; fill(); } };
                path.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) { fill(); e.SuppressKeyPress = true; } };
                ok.Click += (s, e) =>
                {
                    var item = (string)list.SelectedItem;
                    // In Files mode, OK does nothing until a file, not a folder, is highlighted.
                    if (files && (item == null || item.StartsWith("\\"))) return;
                    // For example, with the path D:\Backup and \Daily highlighted, a folder mode
                    // gives D:\Backup\Daily; with nothing highlighted it gives D:\Backup.
                    FileName = files ? System.IO.Path.Combine(path.Text, item) : item != null && item.StartsWith("\\") ? System.IO.Path.Combine(path.Text, selected()) : path.Text;
                    // The OK button has no DialogResult of its own, so a refused click leaves the
                    // form open; setting it here closes the modal form.
                    form.DialogResult = DialogResult.OK;
                };
                // Loading on Shown lets the form appear before the server query runs.
                form.Shown += (s, e) => fill();
                return form.ShowDialog();
            }
        }
    }
}
