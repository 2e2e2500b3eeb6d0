/*
 * Restores a SQL Server backup file either over an existing company database or into a newly
 * created numbered one, moving its data files into a chosen folder, and then stores a company
 * title for it. The constructor fills the company list, and the shared radio handler switches
 * between the list and the name box, suggesting a free name. Both browse buttons reuse one
 * SgSQLFileBrowser, filled each time with the Session server and credentials, to pick the backup
 * file and then the target folder. The restore button checks every input, creates the database
 * when needed, ends open connections, relocates each backed-up file, restores with replace, brings
 * the database online and finally writes the title.
 */
using DevComponents.DotNetBar;
using DevComponents.DotNetBar.Controls;
using Microsoft.SqlServer.Management.Common;
using Microsoft.SqlServer.Management.Smo;
using RENNOTIA.Framework;
using SgSQLFileBrowser;
using SMO;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;

namespace DatabaseSetup
{
	/// <summary>
	/// Restores a backup into an existing company database or a new numbered one, places its files
	/// in a chosen folder, then stores the company title.
	/// </summary>
	public class FrmRestore : Office2007Form
	{
		private Panel panel4;

		private RadioButton rbNewDb;

		private RadioButton rbCompany;

		private TextBoxX txtDbName;

		private ComboBox cbCompanies;

		private ButtonX btnBrowsePath;

		private LabelX labelX3;

		private TextBoxX txtPath;

		private ButtonX btnUpdateDatabase;

		private SgSQLFileBrowser.SgSQLFileBrowser sqlBrowser;

		private ToolTip toolTip1;

		private ButtonX buttonX1;

		private LabelX labelX1;

		private TextBoxX txtDBPath;

		private LabelX labelX2;

		private TextBoxX txtCompanyName;

		private System.ComponentModel.IContainer components = null;

		public FrmRestore()
		{
			this.InitializeComponent();
			// Applies the designer's initial choice (rbCompany checked) to the enabled state
			// before any click.
			this.rbCompany_CheckedChanged(null, EventArgs.Empty);
			// The combo box is filled only here and is not refreshed after a restore creates a new
			// database.
			List<SgDatabaseInfo> sgDatabases = UpdateInstallerHelper.GetSgDatabases(true);
			this.cbCompanies.Items.Clear();
			sgDatabases.ForEach(delegate(SgDatabaseInfo i)
			{
				this.cbCompanies.Items.Add(i);
			});
		}

		/// <summary>
		/// Both radio buttons share this handler, so it also runs for the button being unchecked.
		/// </summary>
		private void rbCompany_CheckedChanged(object sender, EventArgs e)
		{
			this.cbCompanies.Enabled = this.rbCompany.Checked;
			this.txtDbName.Enabled = this.rbNewDb.Checked;
			if (this.rbNewDb.Checked)
			{
				// The list is fetched again on each switch to the new-database option, so numbers
				// taken since the form opened are counted.
				List<SgDatabaseInfo> sgDatabases = UpdateInstallerHelper.GetSgDatabases(true);
				// Suggests the next number after the highest one found. With Nornevel03 and
				// Nornevel07 present, it suggests Nornevel08. If no name has a positive number
				// after the prefix, the box keeps its current text.
				List<SgDatabaseInfo> list = (from i in sgDatabases
				where i.Name.StartsWith("Nornevel", StringComparison.OrdinalIgnoreCase)
				select i).OrderByDescending(delegate(SgDatabaseInfo i) { int n; int.TryParse(i.Name.Substring("Nornevel".Length), out n); return n; }).ToList<SgDatabaseInfo>();
				// No database name starts with the prefix, so numbering begins at 01.
				if (list.Count == 0)
				{
					this.txtDbName.Text = "Nornevel01";
					return;
				}
				foreach (SgDatabaseInfo databaseInfo in list)
				{
					int number = 0;
					int.TryParse(databaseInfo.Name.Substring("Nornevel".Length), out number);
					// A suffix that is not a number parses as 0, so a name like NornevelTest sorts
					// last and is skipped here.
					if (number > 0)
					{
						number++;
						// The "00" format pads only to two digits: 7 gives Nornevel08, while 99
						// gives Nornevel100.
						this.txtDbName.Text = "Nornevel" + number.ToString("00");
						break;
					}
				}
			}
		}

		private void btnBrowsePath_Click(object sender, EventArgs e)
		{
			this.sqlBrowser.BrowseMode = BrowseMode.Files;
			this.sqlBrowser.Server = @Session.Server;
			this.sqlBrowser.Password = @Session.Password;
			this.sqlBrowser.UserName = @Session.User;
			if (this.sqlBrowser.ShowDialog() == DialogResult.OK)
			{
				this.txtPath.Text = this.sqlBrowser.FileName;
				// The data-file folder defaults to the backup file's folder.
				this.txtDBPath.Text = Path.GetDirectoryName(this.txtPath.Text);
			}
		}

		private void btnUpdateDatabase_Click(object sender, EventArgs e)
		{
			// Each check shows a message and returns before the server is contacted.
			if (this.rbNewDb.Checked && string.IsNullOrEmpty(this.txtDbName.Text))
			{
				SgMessageBox.Show(DatabaseSetupMessages.EnterDatabaseName.UITitle);
				return;
			}
			// When the helper rejects the name, this method shows no message of its own.
			if (this.rbNewDb.Checked && !Helper.DbNameIsvalid(this.txtDbName.Text))
			{
				return;
			}
			SgDatabaseInfo selectedDatabase = this.cbCompanies.SelectedItem as SgDatabaseInfo;
			if (this.rbCompany.Checked && selectedDatabase == null)
			{
				SgMessageBox.Show(DatabaseSetupMessages.ChooseCompany.UITitle);
				return;
			}
			// The company name is required in both modes, because the title is written after the
			// restore.
			if (string.IsNullOrEmpty(this.txtCompanyName.Text))
			{
				SgMessageBox.Show(DatabaseSetupMessages.EnterCompanyName.UITitle);
				return;
			}
			if (string.IsNullOrEmpty(this.txtPath.Text))
			{
				SgMessageBox.Show(DatabaseSetupMessages.ChooseBackupFile.UITitle);
				return;
			}
			if (string.IsNullOrEmpty(this.txtDBPath.Text))
			{
				SgMessageBox.Show(DatabaseSetupMessages.ChooseDatabaseFilesPath.UITitle);
				return;
			}
			Microsoft.SqlServer.Management.Smo.Server server = new Microsoft.SqlServer.Management.Smo.Server(new ServerConnection(@Session.Server, @Session.User, @Session.Password));
			string databaseName = "";
			if (this.rbCompany.Checked)
			{
				databaseName = selectedDatabase.Name;
			}
			else if (this.rbNewDb.Checked)
			{
				databaseName = this.txtDbName.Text;
				// The new database is created before the restore, so a failed restore leaves it in
				// place.
				Helper.CreateDatabase(databaseName, this.txtDBPath.Text);
			}
			Restore restore = new Restore();
			try
			{
				// The backup is restored under this name, whatever name the database had when it
				// was backed up.
				restore.Database = databaseName;
				Microsoft.SqlServer.Management.Smo.Database database = server.Databases[databaseName];
				if (database != null)
				{
					// Only an existing database has connections to end before the restore.
					server.KillAllProcesses(databaseName);
				}
				// Replace is required in both modes, since the target database already exists,
				// either as the chosen company or as the one just created.
				restore.ReplaceDatabase = true;
				restore.Devices.AddDevice(this.txtPath.Text, DeviceType.File);
				// Column 0 is the logical file name and column 1 is the backed-up path. Only the
				// file name is kept, so ...\Acc.mdf goes to the chosen folder as Acc.mdf.
				DataTable dataTable = restore.ReadFileList(server);
				// Every file listed in the backup, data and log alike, is moved into the chosen
				// folder.
				foreach (DataRow dataRow in dataTable.Rows)
				{
					restore.RelocateFiles.Add(new RelocateFile(dataRow[0].ToString(), Path.Combine(this.txtDBPath.Text, Path.GetFileName(dataRow[1].ToString()))));
				}
				restore.ReplaceDatabase = true;
				restore.PercentCompleteNotification = 10;
				// The restore runs synchronously, so the form does not respond until it finishes.
				restore.SqlRestore(server);
				// The database is looked up again because the lookup before the restore may have
				// returned null.
				database = server.Databases[databaseName];
				database.SetOnline();
			}
			catch (Exception ex)
			{
				LogService.Log(ex);
				// ToString includes the stack trace and any inner exceptions, so the full text is
				// shown unless the pattern below matches.
				string errorMessage = ex.ToString();
				// Matches the server's English error text to show a shorter message.
				if (ex.ToString().Contains("Use WITH MOVE to identify a valid location for the file"))
				{
					errorMessage = DatabaseSetupMessages.FileAlreadyExists.UITitle;
				}
				SgMessageBox.Show(DatabaseSetupMessages.ErrorInOperation.UITitle + "\r\n" + errorMessage);
				// Returning here means no title is written after a failed restore.
				return;
			}
			if (!string.IsNullOrEmpty(this.txtCompanyName.Text))
			{
				string titleError = Helper.SetDatabaseTitle(databaseName, this.txtCompanyName.Text);
				// An empty result means the title was stored.
				if (string.IsNullOrEmpty(titleError))
				{
					SgMessageBox.ShowOperationIsDone();
					return;
				}
				// By this point the restore has already succeeded; only the title step has failed.
				SgMessageBox.Show(DatabaseSetupMessages.ErrorInOperation.UITitle + "\r\n" + titleError);
			}
		}

		private void buttonX1_Click(object sender, EventArgs e)
		{
			// Path mode picks a folder, and FileName then holds that folder's path.
			this.sqlBrowser.BrowseMode = BrowseMode.Path;
			this.sqlBrowser.Server = @Session.Server;
			this.sqlBrowser.Password = @Session.Password;
			this.sqlBrowser.UserName = @Session.User;
			if (this.sqlBrowser.ShowDialog() == DialogResult.OK)
			{
				this.txtDBPath.Text = this.sqlBrowser.FileName;
			}
		}

		private void cbCompanies_SelectedValueChanged(object sender, EventArgs e)
		{
			SgDatabaseInfo sgDatabaseInfo = this.cbCompanies.SelectedItem as SgDatabaseInfo;
			if (sgDatabaseInfo != null)
			{
				this.toolTip1.SetToolTip(this.cbCompanies, sgDatabaseInfo.Name);
				// The title box is prefilled from the selected database, and the user can still
				// edit it before restoring.
				this.txtCompanyName.Text = sgDatabaseInfo.PersianTitle;
			}
		}

		private void txtDbName_Enter(object sender, EventArgs e)
		{
			// Database names are typed with the English layout and the company title with Farsi.
			Helper.SetLanguageToEnglish();
		}

		private void txtCompanyName_Enter(object sender, EventArgs e)
		{
			Helper.SetLanguageToFarsi();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Texts and layout come from the form's resources. rbCompany starts checked, and txtPath
		/// and txtDBPath are read-only, so they change only through the browse buttons. Every event
		/// handler of the form is wired here.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmRestore));
			this.panel4 = new System.Windows.Forms.Panel();
			this.labelX2 = new DevComponents.DotNetBar.LabelX();
			this.txtCompanyName = new DevComponents.DotNetBar.Controls.TextBoxX();
			this.buttonX1 = new DevComponents.DotNetBar.ButtonX();
			this.labelX1 = new DevComponents.DotNetBar.LabelX();
			this.txtDBPath = new DevComponents.DotNetBar.Controls.TextBoxX();
			this.rbNewDb = new System.Windows.Forms.RadioButton();
			this.rbCompany = new System.Windows.Forms.RadioButton();
			this.cbCompanies = new System.Windows.Forms.ComboBox();
			this.btnBrowsePath = new DevComponents.DotNetBar.ButtonX();
			this.labelX3 = new DevComponents.DotNetBar.LabelX();
			this.txtPath = new DevComponents.DotNetBar.Controls.TextBoxX();
			this.btnUpdateDatabase = new DevComponents.DotNetBar.ButtonX();
			this.txtDbName = new DevComponents.DotNetBar.Controls.TextBoxX();
			this.sqlBrowser = new SgSQLFileBrowser.SgSQLFileBrowser();
			this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.panel4.SuspendLayout();
			this.SuspendLayout();
			resources.ApplyResources(this.panel4, "panel4");
			this.panel4.BackColor = System.Drawing.Color.AliceBlue;
			this.panel4.Controls.Add(this.labelX2);
			this.panel4.Controls.Add(this.txtCompanyName);
			this.panel4.Controls.Add(this.buttonX1);
			this.panel4.Controls.Add(this.labelX1);
			this.panel4.Controls.Add(this.txtDBPath);
			this.panel4.Controls.Add(this.rbNewDb);
			this.panel4.Controls.Add(this.rbCompany);
			this.panel4.Controls.Add(this.cbCompanies);
			this.panel4.Controls.Add(this.btnBrowsePath);
			this.panel4.Controls.Add(this.labelX3);
			this.panel4.Controls.Add(this.txtPath);
			this.panel4.Controls.Add(this.btnUpdateDatabase);
			this.panel4.Controls.Add(this.txtDbName);
			this.panel4.Name = "panel4";
			this.toolTip1.SetToolTip(this.panel4, resources.GetString("panel4.ToolTip"));
			resources.ApplyResources(this.labelX2, "labelX2");
			this.labelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.labelX2.Name = "labelX2";
			this.toolTip1.SetToolTip(this.labelX2, resources.GetString("labelX2.ToolTip"));
			resources.ApplyResources(this.txtCompanyName, "txtCompanyName");
			this.txtCompanyName.Border.Class = "TextBoxBorder";
			this.txtCompanyName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.txtCompanyName.ButtonCustom.DisplayPosition = ((int)(resources.GetObject("txtCompanyName.ButtonCustom.DisplayPosition")));
            this.txtCompanyName.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtCompanyName.ButtonCustom.Image")));
			this.txtCompanyName.ButtonCustom.Text = resources.GetString("txtCompanyName.ButtonCustom.Text");
			this.txtCompanyName.ButtonCustom2.DisplayPosition = ((int)(resources.GetObject("txtCompanyName.ButtonCustom2.DisplayPosition")));
            this.txtCompanyName.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtCompanyName.ButtonCustom2.Image")));
			this.txtCompanyName.ButtonCustom2.Text = resources.GetString("txtCompanyName.ButtonCustom2.Text");
			this.txtCompanyName.Name = "txtCompanyName";
			this.toolTip1.SetToolTip(this.txtCompanyName, resources.GetString("txtCompanyName.ToolTip"));
			this.txtCompanyName.Enter += new System.EventHandler(this.txtCompanyName_Enter);
			resources.ApplyResources(this.buttonX1, "buttonX1");
			this.buttonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
			this.buttonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.buttonX1.Image = ResourceFile.tbtnOpen_Image;
			this.buttonX1.Name = "buttonX1";
			this.toolTip1.SetToolTip(this.buttonX1, resources.GetString("buttonX1.ToolTip"));
			this.buttonX1.Click += new System.EventHandler(this.buttonX1_Click);
			resources.ApplyResources(this.labelX1, "labelX1");
			this.labelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.labelX1.Name = "labelX1";
			this.toolTip1.SetToolTip(this.labelX1, resources.GetString("labelX1.ToolTip"));
			resources.ApplyResources(this.txtDBPath, "txtDBPath");
			this.txtDBPath.Border.Class = "TextBoxBorder";
			this.txtDBPath.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.txtDBPath.ButtonCustom.DisplayPosition = ((int)(resources.GetObject("txtDBPath.ButtonCustom.DisplayPosition")));
            this.txtDBPath.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtDBPath.ButtonCustom.Image")));
			this.txtDBPath.ButtonCustom.Text = resources.GetString("txtDBPath.ButtonCustom.Text");
			this.txtDBPath.ButtonCustom2.DisplayPosition = ((int)(resources.GetObject("txtDBPath.ButtonCustom2.DisplayPosition")));
            this.txtDBPath.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtDBPath.ButtonCustom2.Image")));
			this.txtDBPath.ButtonCustom2.Text = resources.GetString("txtDBPath.ButtonCustom2.Text");
			this.txtDBPath.Name = "txtDBPath";
			this.txtDBPath.ReadOnly = true;
			this.toolTip1.SetToolTip(this.txtDBPath, resources.GetString("txtDBPath.ToolTip"));
			resources.ApplyResources(this.rbNewDb, "rbNewDb");
			this.rbNewDb.Name = "rbNewDb";
			this.toolTip1.SetToolTip(this.rbNewDb, resources.GetString("rbNewDb.ToolTip"));
			this.rbNewDb.UseVisualStyleBackColor = true;
			this.rbNewDb.CheckedChanged += new System.EventHandler(this.rbCompany_CheckedChanged);
			resources.ApplyResources(this.rbCompany, "rbCompany");
			this.rbCompany.Checked = true;
			this.rbCompany.Name = "rbCompany";
			this.rbCompany.TabStop = true;
			this.toolTip1.SetToolTip(this.rbCompany, resources.GetString("rbCompany.ToolTip"));
			this.rbCompany.UseVisualStyleBackColor = true;
			this.rbCompany.CheckedChanged += new System.EventHandler(this.rbCompany_CheckedChanged);
			resources.ApplyResources(this.cbCompanies, "cbCompanies");
			this.cbCompanies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbCompanies.FormattingEnabled = true;
			this.cbCompanies.Name = "cbCompanies";
			this.toolTip1.SetToolTip(this.cbCompanies, resources.GetString("cbCompanies.ToolTip"));
			this.cbCompanies.SelectedValueChanged += new System.EventHandler(this.cbCompanies_SelectedValueChanged);
			resources.ApplyResources(this.btnBrowsePath, "btnBrowsePath");
			this.btnBrowsePath.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
			this.btnBrowsePath.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnBrowsePath.Image = ResourceFile.tbtnOpen_Image;
			this.btnBrowsePath.Name = "btnBrowsePath";
			this.toolTip1.SetToolTip(this.btnBrowsePath, resources.GetString("btnBrowsePath.ToolTip"));
			this.btnBrowsePath.Click += new System.EventHandler(this.btnBrowsePath_Click);
			resources.ApplyResources(this.labelX3, "labelX3");
			this.labelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.labelX3.Name = "labelX3";
			this.toolTip1.SetToolTip(this.labelX3, resources.GetString("labelX3.ToolTip"));
			resources.ApplyResources(this.txtPath, "txtPath");
			this.txtPath.Border.Class = "TextBoxBorder";
			this.txtPath.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.txtPath.ButtonCustom.DisplayPosition = ((int)(resources.GetObject("txtPath.ButtonCustom.DisplayPosition")));
            this.txtPath.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtPath.ButtonCustom.Image")));
			this.txtPath.ButtonCustom.Text = resources.GetString("txtPath.ButtonCustom.Text");
			this.txtPath.ButtonCustom2.DisplayPosition = ((int)(resources.GetObject("txtPath.ButtonCustom2.DisplayPosition")));
            this.txtPath.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtPath.ButtonCustom2.Image")));
			this.txtPath.ButtonCustom2.Text = resources.GetString("txtPath.ButtonCustom2.Text");
			this.txtPath.Name = "txtPath";
			this.txtPath.ReadOnly = true;
			this.toolTip1.SetToolTip(this.txtPath, resources.GetString("txtPath.ToolTip"));
			resources.ApplyResources(this.btnUpdateDatabase, "btnUpdateDatabase");
			this.btnUpdateDatabase.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
			this.btnUpdateDatabase.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnUpdateDatabase.Image = ResourceFile.Backup_Restore;
			this.btnUpdateDatabase.Name = "btnUpdateDatabase";
			this.toolTip1.SetToolTip(this.btnUpdateDatabase, resources.GetString("btnUpdateDatabase.ToolTip"));
			this.btnUpdateDatabase.Click += new System.EventHandler(this.btnUpdateDatabase_Click);
			resources.ApplyResources(this.txtDbName, "txtDbName");
			this.txtDbName.Border.Class = "TextBoxBorder";
			this.txtDbName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.txtDbName.ButtonCustom.DisplayPosition = ((int)(resources.GetObject("txtDbName.ButtonCustom.DisplayPosition")));
            this.txtDbName.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtDbName.ButtonCustom.Image")));
			this.txtDbName.ButtonCustom.Text = resources.GetString("txtDbName.ButtonCustom.Text");
			this.txtDbName.ButtonCustom2.DisplayPosition = ((int)(resources.GetObject("txtDbName.ButtonCustom2.DisplayPosition")));
            this.txtDbName.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtDbName.ButtonCustom2.Image")));
			this.txtDbName.ButtonCustom2.Text = resources.GetString("txtDbName.ButtonCustom2.Text");
			this.txtDbName.Name = "txtDbName";
			this.toolTip1.SetToolTip(this.txtDbName, resources.GetString("txtDbName.ToolTip"));
			this.txtDbName.Enter += new System.EventHandler(this.txtDbName_Enter);
			this.sqlBrowser.Password = null;
			this.sqlBrowser.Server = null;
			this.sqlBrowser.UserName = null;
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.Controls.Add(this.panel4);
			this.DoubleBuffered = true;
			this.Name = "FrmRestore";
			this.toolTip1.SetToolTip(this, resources.GetString("$this.ToolTip"));
			this.panel4.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
