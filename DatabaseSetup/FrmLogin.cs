/*
 * Builds the SQL Server login dialog entirely in code and writes what the user enters into the
 * static Session. The constructor lays out three text rows through Row, a language list and
 * OK/Cancel, all prefilled from Session. btnOK_Click copies the fields back and, when checkLogin
 * is set, runs a trivial query before closing. Passing /Auto clicks OK as soon as the form loads.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using SMO;

namespace DatabaseSetup
{
    /// <summary>Asks for the SQL server, login (empty user: Windows login) and language; fills Session. With checkLogin, OK stays on the dialog until the server accepts the login.</summary>
    public class FrmLogin : DevComponents.DotNetBar.Office2007Form
    {
        /// <summary>
        /// When false, OK accepts whatever was typed without contacting the server.
        /// </summary>
        readonly bool checkLogin;
        internal TextBox txtServer, txtUser, txtPassword;
        internal ComboBox cbLanguage;
        internal Button btnOK, btnCancel;

        public FrmLogin(bool checkLogin)
        {
            this.checkLogin = checkLogin;
            Text = "SQL Server login";
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterScreen;
            MinimizeBox = MaximizeBox = false;
            BackColor = Color.AliceBlue;
            ClientSize = new Size(340, 175);
            // The direction is read once, when the dialog is built, so picking another language in
            // the list does not change this dialog's layout.
            RightToLeft = Helper.IsRightToLeftLanguage(Session.Language) ? RightToLeft.Yes : RightToLeft.No;
            // ?? only replaces null, so an empty server kept from an earlier login stays empty.
            txtServer = Row("Server", 0, Session.Server ?? @".\Nornevel");
            txtUser = Row("User (empty: Windows)", 1, Session.User ?? "");
            txtPassword = Row("Password", 2, Session.Password ?? "");
            txtPassword.UseSystemPasswordChar = true;
            Controls.Add(new Label { Text = "Language", Location = new Point(10, 103), AutoSize = true });
            cbLanguage = new ComboBox { DropDownStyle = ComboBoxStyle.DropDownList, Location = new Point(150, 100), Width = 175 };
            cbLanguage.Items.AddRange(new object[] { Language.English, Language.Persian, Language.Kurdish, Language.Arabic });
            // A Session that was never set holds English (value 0), so a first run preselects
            // English.
            cbLanguage.SelectedItem = Session.Language;
            Controls.Add(cbLanguage);
            btnOK = new Button { Text = "OK", Location = new Point(150, 138), Size = new Size(85, 27) };
            btnCancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(240, 138), Size = new Size(85, 27) };
            btnOK.Click += btnOK_Click;
            Controls.AddRange(new Control[] { btnOK, btnCancel });
            AcceptButton = btnOK;
            CancelButton = btnCancel;
            // Unattended installs (/Auto) log in with the prefilled server and Windows login when the server accepts it.
            Load += (s, e) => { if (Environment.GetCommandLineArgs().Contains("/Auto")) btnOK_Click(btnOK, EventArgs.Empty); };
        }

        /// <summary>
        /// Rows are 30 pixels apart, with each label 3 pixels lower than its box; row 2, for
        /// example, puts the label at y 73 and the box at y 70.
        /// </summary>
        TextBox Row(string label, int row, string text)
        {
            Controls.Add(new Label { Text = label, Location = new Point(10, 13 + row * 30), AutoSize = true });
            var t = new TextBox { Text = text, Location = new Point(150, 10 + row * 30), Width = 175 };
            Controls.Add(t);
            return t;
        }

        internal void btnOK_Click(object sender, EventArgs e)
        {
            // Session is written before the check, so a rejected login still leaves the typed
            // values in Session.
            Session.Server = txtServer.Text;
            Session.User = txtUser.Text;
            Session.Password = txtPassword.Text;
            Session.Language = (Language)cbLanguage.SelectedItem;
            if (checkLogin)
            {
                var engine = new ScriptEngine(Session.Server, "master", Session.User, Session.Password, UpdateInstallerHelper.ApplicationName);
                engine.RunScript("select 1");
                // A failed login shows up as collected messages rather than a thrown exception.
                // Only the first message is shown, and returning without setting DialogResult
                // keeps the dialog open for another try.
                if (engine.ExceptionMessages.Count > 0)
                {
                    SgMessageBox.Show(engine.ExceptionMessages[0]);
                    return;
                }
            }
            DialogResult = DialogResult.OK;
        }
    }
}
