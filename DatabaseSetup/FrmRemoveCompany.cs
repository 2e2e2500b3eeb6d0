/*
 * Lets the user check databases in a list and drops each one from the server after three levels of
 * confirmation. The list is loaded from UpdateInstallerHelper.GetSgDatabases when the form opens
 * and again after each delete run. Each drop connects to master with the Session credentials. If
 * the drop reports an error, clearDBUsers is run for that name and the drop is retried once.
 */
using DevComponents.DotNetBar;
using RENNOTIA.Framework;
using SMO;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using UpdateInstaller.Controls;

namespace DatabaseSetup
{
	public class FrmRemoveCompany : Office2007Form
	{
		private Panel panel4;

		private ButtonX btnUpdateDatabase;

		private LabelX labelX1;

		private CheckedListBox clbDatabases;

		private System.ComponentModel.IContainer components = null;

		public FrmRemoveCompany()
		{
			this.InitializeComponent();
			this.RefreshDatabaseList();
		}

		private void RefreshDatabaseList()
		{
			List<SgDatabaseInfo> sgDatabases = UpdateInstallerHelper.GetSgDatabases(false);
			this.clbDatabases.Items.Clear();
			// Items are the SgDatabaseInfo objects themselves, so the click handler can cast
			// CheckedItems back to that type.
			sgDatabases.ForEach(delegate(SgDatabaseInfo i)
			{
				this.clbDatabases.Items.Add(i);
			});
		}

		/// <summary>
		/// Example: "a]b" becomes "[a]]b]", and null becomes "[]".
		/// </summary>
		private static string QuoteName(string name)
		{
			return "[" + (name ?? "").Replace("]", "]]") + "]";
		}

		/// <summary>
		/// Example: "O'Neil" becomes "O''Neil"; the caller supplies the outer quotes.
		/// </summary>
		private static string QuoteLiteral(string value)
		{
			return (value ?? "").Replace("'", "''");
		}

		private void btnUpdateDatabase_Click(object sender, EventArgs e)
		{
			// Declining either of the first two prompts cancels everything, while declining a
			// per-database prompt skips only that database.
			if (!SgMessageBox.Confirm(DatabaseSetupMessages.DeleteCompanies.UITitle, DatabaseSetupMessages.OK.UITitle))
			{
				return;
			}
			if (!SgMessageBox.Confirm(DatabaseSetupMessages.ConfirmDeleteCompany.UITitle, DatabaseSetupMessages.OK.UITitle))
			{
				return;
			}
			foreach (SgDatabaseInfo sgDatabaseInfo in this.clbDatabases.CheckedItems)
			{
				string message = string.Format(DatabaseSetupMessages.DeleteCompany.UITitle, sgDatabaseInfo.PersianTitle);
				if (SgMessageBox.Confirm(message, DatabaseSetupMessages.OK.UITitle))
				{
					ScriptEngine scriptEngine = new ScriptEngine(@Session.Server, "master", @Session.User, @Session.Password, UpdateInstallerHelper.ApplicationName);
					try
					{
						// Single-user mode with immediate rollback ends other sessions so they
						// cannot block the drop. Errors here are shown, but the drop is still
						// attempted.
						scriptEngine.RunScript(string.Format("ALTER DATABASE {0} SET SINGLE_USER WITH ROLLBACK IMMEDIATE", QuoteName(sgDatabaseInfo.Name)));
						scriptEngine.RunScript(string.Format("ALTER DATABASE {0} SET MULTI_USER", QuoteName(sgDatabaseInfo.Name)));
					}
					catch
					{
					}
					if (scriptEngine.ExceptionMessages.Count > 0)
					{
						SgMessageBox.Show(scriptEngine.ExceptionMessages[0]);
					}
					ScriptEngine dropEngine = new ScriptEngine(@Session.Server, "master", @Session.User, @Session.Password, UpdateInstallerHelper.ApplicationName);
					dropEngine.RunScript(string.Format(" drop database {0}", QuoteName(sgDatabaseInfo.Name)));
					if (dropEngine.ExceptionMessages.Count > 0)
					{
						scriptEngine.RunScript(string.Format("exec clearDBUsers '{0}'", QuoteLiteral(sgDatabaseInfo.Name)));
						if (scriptEngine.ExceptionMessages.Count > 0)
						{
							SgMessageBox.Show(scriptEngine.ExceptionMessages[0]);
						}
						dropEngine.RunScript(string.Format(" drop database {0}", QuoteName(sgDatabaseInfo.Name)));
						if (dropEngine.ExceptionMessages.Count > 0)
						{
							SgMessageBox.Show(dropEngine.ExceptionMessages[0]);
						}
					}
				}
			}
			// Reloads the list after all checked items are handled, whether or not each drop
			// succeeded.
			this.RefreshDatabaseList();
			SgMessageBox.ShowOperationIsDone();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmRemoveCompany));
			this.panel4 = new System.Windows.Forms.Panel();
			this.btnUpdateDatabase = new DevComponents.DotNetBar.ButtonX();
			this.labelX1 = new DevComponents.DotNetBar.LabelX();
			this.clbDatabases = new System.Windows.Forms.CheckedListBox();
			this.panel4.SuspendLayout();
			this.SuspendLayout();
			resources.ApplyResources(this.panel4, "panel4");
			this.panel4.Controls.Add(this.btnUpdateDatabase);
			this.panel4.Controls.Add(this.labelX1);
			this.panel4.Controls.Add(this.clbDatabases);
			this.panel4.Name = "panel4";
			resources.ApplyResources(this.btnUpdateDatabase, "btnUpdateDatabase");
			this.btnUpdateDatabase.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
			this.btnUpdateDatabase.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnUpdateDatabase.Image = (Image)ResourceFile.Data_0_Delete_16;
			this.btnUpdateDatabase.Name = "btnUpdateDatabase";
			this.btnUpdateDatabase.Click += new System.EventHandler(this.btnUpdateDatabase_Click);
			resources.ApplyResources(this.labelX1, "labelX1");
			this.labelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
			this.labelX1.Name = "labelX1";
			resources.ApplyResources(this.clbDatabases, "clbDatabases");
			this.clbDatabases.FormattingEnabled = true;
			this.clbDatabases.Name = "clbDatabases";
			resources.ApplyResources(this, "$this");
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.AliceBlue;
			this.Controls.Add(this.panel4);
			this.DoubleBuffered = true;
			this.Name = "FrmRemoveCompany";
			this.panel4.ResumeLayout(false);
			this.ResumeLayout(false);
		}
	}
}
