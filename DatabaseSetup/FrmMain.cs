/*
 * Opens a fixed menu form whose five buttons each open one company or database dialog modally:
 * new, update, remove, backup and restore. When the program is started with the /Auto argument,
 * the load handler skips the menu. It runs the new-company dialog twice in a row, marking the
 * second run with IsSecond, and then closes the menu form.
 */
using System;
using System.Windows.Forms;
using System.Linq;
namespace DatabaseSetup
{
    public partial class FrmMain : DevComponents.DotNetBar.Office2007Form
    {
        public FrmMain()
        {
            InitializeComponent();
            // Overrides the alignment set in the designer, so button text sits on the right for a
            // right-to-left session language and on the left otherwise.
            btnRestore.TextAlignment = btnUpdateCompany.TextAlignment = btnNewCompany.TextAlignment = btnDeleteCompany.TextAlignment = btnBackup.TextAlignment =
                Helper.IsRightToLeftLanguage(Session.Language) ? DevComponents.DotNetBar.eButtonTextAlignment.Right : DevComponents.DotNetBar.eButtonTextAlignment.Left;
        }

        private void radioButton1_CheckedChanged(object sender, EventArgs e)
        {

        }

        private void radioButton2_CheckedChanged(object sender, EventArgs e)
        {

        }

        private void btnNewCompany_Click(object sender, EventArgs e)
        {
            new FrmNewCompany().ShowDialog();
        }

        private void btnUpdateCompany_Click(object sender, EventArgs e)
        {
            new FrmUpdateCompany().ShowDialog();
        }

        private void btnDeleteCompany_Click(object sender, EventArgs e)
        {
            new FrmRemoveCompany().ShowDialog();
        }

        private void btnBackup_Click(object sender, EventArgs e)
        {
            new FrmBackup().ShowDialog();
        }

        private void btnRestore_Click(object sender, EventArgs e)
        {
            new FrmRestore().ShowDialog();
        }

        private void FrmMain_Load(object sender, EventArgs e)
        {
            var args = Environment.GetCommandLineArgs();
            // ShowDialog blocks, so the second company dialog starts only after the first has
            // closed, and Close runs after both.
            if(args.Contains("/Auto"))
            {
                new FrmNewCompany().ShowDialog();
                new FrmNewCompany() { IsSecond = true }.ShowDialog();
                Close();
            }
        }
    }
}
