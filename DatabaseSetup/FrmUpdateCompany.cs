/*
 * Lists the server's databases, all pre-checked, and after confirmation runs the extracted update
 * scripts on each checked one in turn through the embedded updater control, naming the current one
 * in the status bar.
 */
using System;
using System.Windows.Forms;
using DevComponents.DotNetBar;

namespace DatabaseSetup
{
    public partial class FrmUpdateCompany : Office2007Form
    {

        public FrmUpdateCompany()
        {
            InitializeComponent();

            var allDbs = UpdateInstallerHelper.GetSgDatabases(true);

            clbDatabases.Items.Clear();

            allDbs.ForEach(i => clbDatabases.Items.Add(i, true));

        }

        private void btnUpdateDatabase_Click(object sender, EventArgs e)
        {
            if (SgMessageBox.Confirm(RENNOTIA.Framework.DatabaseSetupMessages.UpdateSeletcedCompanies.UITitle, RENNOTIA.Framework.DatabaseSetupMessages.OK.UITitle))
            {
                databaseUpdater.Canceled = false;

                databaseUpdater.ClearLog();
                // Extracted once; the same folder serves every database in the loop.
                var scriptDir = Helper.ExtractScripts();

                foreach (SgDatabaseInfo item in clbDatabases.CheckedItems)
                {
                    // Falls back to the Persian title when English is active but its title is
                    // empty.
                    lblDB.Text = string.Format(RENNOTIA.Framework.DatabaseSetupMessages.Updating.UITitle, Session.Language == Language.English && !string.IsNullOrEmpty(item.EnglishTitle) ? item.EnglishTitle : item.PersianTitle);
                    this.databaseUpdater.Update(item.Name, false, Session.Language == Language.Persian ? item.PersianTitle : item.EnglishTitle, scriptDir);
                    // Pumps pending UI messages so a cancel can set Canceled before the next
                    // database starts.
                    Application.DoEvents();
                    if (databaseUpdater.Canceled)
                    {
                        break;
                    }
                }
                SgMessageBox.ShowOperationIsDone();
            }
            lblDB.Text = "";
        }

    }

}
