/*
 * Backs up one chosen database to a .bak file through SQL Server. The constructor shows the folder
 * saved under the registry value "DBPath" and fills the combo with the list from
 * UpdateInstallerHelper.GetSgDatabases(true). Picking a folder with sqlBrowser stores it back to
 * the registry. Picking a database fills in a file name and a backup label from the current time,
 * using the Persian calendar in Farsi sessions and the Gregorian calendar otherwise. The backup
 * button builds a BACKUP DATABASE statement from the folder, file name and label, runs it against
 * master, and reports either the collected errors or success.
 */
using System;
using System.Windows.Forms;
using RENNOTIA.Framework;
using System.IO;
using System.Globalization;
using DevComponents.DotNetBar.Controls;

namespace DatabaseSetup
{
    public partial class FrmBackup : DevComponents.DotNetBar.Office2007Form
    {
      
        
        
        /// <summary>
        /// The items added here are later cast to SgDatabaseInfo, and any item that is not one is
        /// ignored.
        /// </summary>
        public FrmBackup()
        {
            InitializeComponent();
            txtPath.Text = LastPath;
            var backupDatabases = UpdateInstallerHelper.GetSgDatabases(true);
            cbCompanies.Items.Clear();
            backupDatabases.ForEach(i => cbCompanies.Items.Add(i));
        }
 
        private void btnBrowsePath_Click(object sender, EventArgs e)
        {
            // The current session's server and login are copied in on each click, so the browser
            // connects with them.
            sqlBrowser.Server=Session.Server;
            sqlBrowser.Password = Session.Password ;
            sqlBrowser.UserName =Session.User;
            if (sqlBrowser.ShowDialog() == DialogResult.OK)
            {
                this.LastPath = sqlBrowser.FileName;
                txtPath.Text = LastPath;
            }
        }
        public string LastPath 
        {
            // The 'as string' cast returns null when the registry value is missing or is not a
            // string.
            get { return (UpdateInstallerHelper.RegisteryKey.GetValue("DBPath") as string); ; }
            set { UpdateInstallerHelper.RegisteryKey.SetValue("DBPath", value); ; }
        }

        private void cbCompanies_SelectedValueChanged(object sender, EventArgs e)
        {
            Calendar cal;
            if (Session.Language == Language.Farsi)
                cal = new PersianCalendar();
            else
                cal = new GregorianCalendar();
            var db=cbCompanies.SelectedItem as SgDatabaseInfo ;
            if (db != null)
            {
                toolTip1.SetToolTip(cbCompanies, db.Name);
                // For a database named My Co with version 12, month 3 and minute 7, the pattern
                // gives Backup_My_Co_<year>03<day>_<hour>07_DB12.bak, with every part padded to
                // two digits except the year.
                txtFileName.Text = 
                    string.Format("Backup_{0}_{1}{2}{3}_{4}{5}_DB{6}.bak",
                    db.Name.Replace(" ", "_"),
                    cal.GetYear(DateTime.Now).ToString(),
                    cal.GetMonth(DateTime.Now).ToString("00"),
                    cal.GetDayOfMonth(DateTime.Now).ToString("00"),
                    DateTime.Now.Hour.ToString("00"),
                    DateTime.Now.Minute.ToString("00"),
                    db.ShortDatabaseVersion );
                // UITitle is a format string that receives the year, month, day, hour and minute
                // as {0} to {4} and the localized title as {5}.
                txtLabel.Text =
                    string.Format(DatabaseSetupMessages.BackupVersion.UITitle,
                    cal.GetYear(DateTime.Now).ToString(),
                    cal.GetMonth(DateTime.Now).ToString("00"),
                    cal.GetDayOfMonth(DateTime.Now).ToString("00"),
                    DateTime.Now.Hour.ToString("00"),
                    DateTime.Now.Minute.ToString("00"),
                    Session.Language == Language.Farsi ? db.PersianTitle : db.EnglishTitle);
            }
        }

        private void btnUpdateDatabase_Click(object sender, EventArgs e)
        {
            var db = cbCompanies.SelectedItem as SgDatabaseInfo;
            if (db == null)
                return;
            // A ']' in the name is doubled to keep it inside the brackets, and quotes in the path
            // and label are doubled to keep them inside the SQL string literals.
            var sql = string.Format("Backup Database [{0}] To Disk='{1}' with Init ,name ='{2}'", 
                db.Name.Replace("]", "]]"), 
                Path.Combine(txtPath.Text, txtFileName.Text.Replace(" ","_")).Replace("'", "''"),
                txtLabel.Text.Replace("'", "''"));
            SMO.ScriptEngine se=new SMO.ScriptEngine(Session.Server, "master", Session.User, Session.Password,UpdateInstallerHelper.ApplicationName);
            se.RunScript(sql);
            string errorMsg = "";
            // Each error message goes on its own line in one box, and the success message appears
            // only when no errors were collected.
            if (se.ExceptionMessages.Count > 0)
            {
                foreach (string msg in se.ExceptionMessages)
                {
                    errorMsg += msg + "\r\n";
                }
                SgMessageBox.Show(errorMsg);
            }
            else
            {
                SgMessageBox.ShowOperationIsDone();
            }
            


        }

        /// <summary>
        /// The file name is typed with the English keyboard layout and the label with the Farsi
        /// one.
        /// </summary>
        private void txtFileName_Enter(object sender, EventArgs e)
        {
            Helper.SetLanguageToEnglish();
        }

        private void txtLabel_Enter(object sender, EventArgs e)
        {
            Helper.SetLanguageToFarsi();
        }
    }
}
