/*
 * Creates a new company database, either from user input or unattended when the program runs with
 * /Auto. The constructor suggests the next database name and reads DbPath= and CompanyName=
 * arguments into private fields. The load handler later copies them into the form and calls the
 * create handler directly. Creating a database writes installer values to the registry, creates
 * the database, runs the extracted scripts through the updater control and sets the company title.
 * Any message returned along the way is written to the updater's log.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using DevComponents.DotNetBar;
using Microsoft.Win32;
using RENNOTIA.Framework;
using SMO;
using System.IO;

namespace DatabaseSetup
{
    public partial class FrmNewCompany : DevComponents.DotNetBar.Office2007Form
    {
        /// <summary>
        /// Set only from an existing directory named by a DbPath= argument; it stays null
        /// otherwise, and /Auto mode then exits.
        /// </summary>
        private string _dbPath;
        private string _companyName;

        /// <summary>
        /// Backed by the "DBPath" value of the installer registry key, so the last chosen folder
        /// outlives the form; reads give null when that value is absent.
        /// </summary>
        public string LastPath
        {
            get { return (string)UpdateInstallerHelper.RegisteryKey.GetValue("DBPath"); }
            set { UpdateInstallerHelper.RegisteryKey.SetValue("DBPath", value); }
        }

        public FrmNewCompany()
        {
            InitializeComponent();
            IsSecond = false;
            databaseUpdater.IsCancelEnabled = false;
            List<SgDatabaseInfo> allSgDatabases = UpdateInstallerHelper.GetSgDatabases(false);
            // Suggest the next number. The highest name whose suffix parses as a positive integer
            // is incremented, e.g. Nornevel07 gives Nornevel08. Names with other suffixes parse to
            // 0 and are skipped, and past 99 the name grows to three digits.
            var dbs = allSgDatabases.Where(i => i.Name.StartsWith("Nornevel", StringComparison.OrdinalIgnoreCase)).OrderByDescending(i => { int v; int.TryParse(i.Name.Substring("Nornevel".Length), out v); return v; }).ToList();
            if (dbs.Count == 0)
                txtDBName.Text = "Nornevel01";
            else
            {
                foreach (var item in dbs)
                {
                    int n = 0;
                    int.TryParse(item.Name.Substring("Nornevel".Length), out n);
                    if (n > 0)
                    {
                        n++;
                        txtDBName.Text = "Nornevel" + n.ToString("00");
                        break;
                    }
                }
            }
            var args = Environment.GetCommandLineArgs();
            // Zero opacity keeps the form invisible while the load handler runs the creation
            // unattended.
            if (args.Contains("/Auto"))
                Opacity = 0;
            ParseCommandLine(args);
        }

        private void ParseCommandLine(string[] args)
        {
            // SingleOrDefault throws if two arguments start with DbPath=, and gives null if none
            // does.
            var dataPathArg = args.Where(p => p.ToString().StartsWith("DbPath=", StringComparison.CurrentCultureIgnoreCase)).SingleOrDefault();
            if (!string.IsNullOrEmpty(dataPathArg))
            {
                // Only the text between the first and second '=' is kept, so "DbPath=C:\Data"
                // gives "C:\Data", while a value containing '=' is cut at it.
                var dataPath = dataPathArg.Split('=');
                if (dataPath.Length >= 2)
                {
                    if (System.IO.Directory.Exists(dataPath[1]))
                    {
                        _dbPath = dataPath[1];
                    }
                }
            }
            var companyNameArg = args.Where(p => p.ToString().StartsWith("CompanyName=", StringComparison.CurrentCultureIgnoreCase)).SingleOrDefault();
            if (!string.IsNullOrEmpty(companyNameArg))
            {
                var companyName = companyNameArg.Split('=');
                if (companyName.Length >= 2)
                {
                    _companyName = companyName[1];
                }
            }
        }

        private void buttonX1_Click(object sender, EventArgs e)
        {
            // An invalid name stops here before anything is written to the registry.
            if (!Helper.DbNameIsvalid(txtDBName.Text))
            {
                return;
            }
            Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\NornevelInstallation", "DataBaseSetupLocation", Path.GetDirectoryName(Application.ExecutablePath));
            Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\NornevelInstallation", "DataPath", _dbPath ?? string.Empty);
            var cla = Environment.GetCommandLineArgs();
            // /Auto skips the confirmation, so unattended runs always go on to create.
            if (cla.Contains("/Auto") || SgMessageBox.Confirm(string.Format(DatabaseSetupMessages.CreateCompany.UITitle, txtCompanyName.Text), DatabaseSetupMessages.OK.UITitle))
            {
                LastPath = txtPath.Text;
                // Hiding the button keeps a second creation from being started on the same form.
                btnCreate.Visible = false;
                databaseUpdater.ClearLog();
                var sce = new ScriptEngine(Session.Server, "master", Session.User, Session.Password, UpdateInstallerHelper.ApplicationName);
                var msg = Helper.CreateDatabase(txtDBName.Text, txtPath.Text);
                // A non-empty message from CreateDatabase means the database was not created, so
                // the scripts and title steps are skipped.
                if (!string.IsNullOrEmpty(msg))
                    databaseUpdater.AppendText(msg, true);
                else
                {
                    var scriptPath = Helper.ExtractScripts();
                    databaseUpdater.Update(txtDBName.Text, false, "", scriptPath);
                    msg = Helper.SetDatabaseTitle(txtDBName.Text, txtCompanyName.Text);
                    // The done dialog appears only in interactive runs with no title error; in
                    // /Auto mode, or on an error, the text goes to the log instead.
                    if (!cla.Contains("/Auto") && string.IsNullOrEmpty(msg))
                        SgMessageBox.ShowOperationIsDone();
                    else
                        databaseUpdater.AppendText(msg, true);
                }
            }
        }

        private void textBoxX9_TextChanged(object sender, EventArgs e)
        {
            SetBtnCreateEnabled();
        }

        private void btnChoosePath_Click(object sender, EventArgs e)
        {
            sqlBrowser.Server = DatabaseSetup.Session.Server;
            sqlBrowser.Password = DatabaseSetup.Session.Password;
            sqlBrowser.UserName = DatabaseSetup.Session.User;

            var result = DialogResult.Cancel;

            bool isDbPathValid = true;
            // The loop reopens the browser while the chosen folder is a drive root, such as "D:\"
            // whose root equals itself, and stops once the user cancels. The invalid-path warning
            // is shown at the top of the next pass.
            do
            {
                if (!isDbPathValid)
                    SgMessageBox.Show(DatabaseSetupMessages.InvalidPath.UITitle);
                result = sqlBrowser.ShowDialog();
                var dataPath = sqlBrowser.FileName;
                isDbPathValid = System.IO.Directory.GetDirectoryRoot(dataPath) != dataPath;
            } while (!isDbPathValid && !(result == DialogResult.Cancel));

            if (result == DialogResult.OK)
            {
                LastPath = sqlBrowser.FileName;
                txtPath.Text = LastPath;
            }
        }

        private void txtDBName_TextChanged(object sender, EventArgs e)
        {
            SetBtnCreateEnabled();
        }

        private void SetBtnCreateEnabled()
        {
            // The path box is read-only, so it is filled only by the folder browser or by the
            // DbPath argument in /Auto mode.
            btnCreate.Enabled = txtCompanyName.Text != string.Empty && txtDBName.Text != string.Empty && txtPath.Text != string.Empty;
        }

        private void labelX2_Click(object sender, EventArgs e)
        {

        }

        private void txtCompanyName_Enter(object sender, EventArgs e)
        {
            // The input language switches per field: company names are typed in Farsi and database
            // names in English.
            Helper.SetLanguageToFarsi();
        }

        private void txtDBName_Enter(object sender, EventArgs e)
        {
            Helper.SetLanguageToEnglish();
        }

        /// <summary>
        /// Marks the second unattended run; it allows one existing database, the one the first run
        /// made, and adds "(2)" to the company name.
        /// </summary>
        public bool IsSecond { get; set; }
        private void FrmNewCompany_Load(object sender, EventArgs e)
        {
            var args = Environment.GetCommandLineArgs();
            if (args.Contains("/Auto"))
            {
                var dbs = UpdateInstallerHelper.GetSgDatabases(true);
                // The first run needs no existing databases and the second at most one; otherwise
                // the whole process exits.
                if (dbs.Count > (IsSecond ? 1 : 0))
                {
                    SgMessageBox.Show(DatabaseSetupMessages.DataExists.UITitle);
                    Environment.Exit(0);
                    return;
                }
                if (!string.IsNullOrEmpty(_dbPath))
                {
                    txtPath.Text = _dbPath;
                }
                else
                {
                    SgMessageBox.Show(DatabaseSetupMessages.InvalidDataPath.UITitle);
                    Environment.Exit(0);
                    return;
                }
                if (!string.IsNullOrEmpty(_companyName))
                {
                    if (IsSecond)
                        _companyName += "(2)";
                    txtCompanyName.Text = _companyName;
                }
                // Calls the create handler directly, so the same validation and steps run as for a
                // button click, then closes the hidden form.
                buttonX1_Click(btnCreate, EventArgs.Empty);
                Close();
            }
        }
    }
}
