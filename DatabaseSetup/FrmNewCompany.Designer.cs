using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace DatabaseSetup
{
    partial class FrmNewCompany
    {
        private System.Windows.Forms.Panel panel1;
        private DevComponents.DotNetBar.LabelX labelX10;
        private DevComponents.DotNetBar.Controls.TextBoxX txtCompanyName;
        private System.Windows.Forms.Panel panel2;
        private DatabaseSetup.uscUpdateDatabase databaseUpdater;
        private DevComponents.DotNetBar.ButtonX btnCreate;
        private DevComponents.DotNetBar.Controls.TextBoxX txtDBName;
        private DevComponents.DotNetBar.ButtonX btnChoosePath;
        private DevComponents.DotNetBar.Controls.TextBoxX txtPath;
        private DevComponents.DotNetBar.LabelX labelX2;
        private DevComponents.DotNetBar.LabelX labelX1;
        private SgSQLFileBrowser.SgSQLFileBrowser sqlBrowser;

        private IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmNewCompany));
            this.panel1 = new System.Windows.Forms.Panel();
            this.txtPath = new DevComponents.DotNetBar.Controls.TextBoxX();
            this.btnChoosePath = new DevComponents.DotNetBar.ButtonX();
            this.labelX1 = new DevComponents.DotNetBar.LabelX();
            this.labelX2 = new DevComponents.DotNetBar.LabelX();
            this.txtDBName = new DevComponents.DotNetBar.Controls.TextBoxX();
            this.btnCreate = new DevComponents.DotNetBar.ButtonX();
            this.labelX10 = new DevComponents.DotNetBar.LabelX();
            this.txtCompanyName = new DevComponents.DotNetBar.Controls.TextBoxX();
            this.panel2 = new System.Windows.Forms.Panel();
            this.databaseUpdater = new DatabaseSetup.uscUpdateDatabase();
            this.sqlBrowser = new SgSQLFileBrowser.SgSQLFileBrowser();
            this.panel1.SuspendLayout();
            this.panel2.SuspendLayout();
            this.SuspendLayout();
            resources.ApplyResources(this.panel1, "panel1");
            this.panel1.Controls.Add(this.txtPath);
            this.panel1.Controls.Add(this.btnChoosePath);
            this.panel1.Controls.Add(this.labelX1);
            this.panel1.Controls.Add(this.labelX2);
            this.panel1.Controls.Add(this.txtDBName);
            this.panel1.Controls.Add(this.btnCreate);
            this.panel1.Controls.Add(this.labelX10);
            this.panel1.Controls.Add(this.txtCompanyName);
            this.panel1.Name = "panel1";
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
            this.txtPath.TextChanged += new System.EventHandler(this.textBoxX9_TextChanged);
            resources.ApplyResources(this.btnChoosePath, "btnChoosePath");
            this.btnChoosePath.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnChoosePath.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnChoosePath.Image = ResourceFile.tbtnOpen_Image;
            this.btnChoosePath.Name = "btnChoosePath";
            this.btnChoosePath.Click += new System.EventHandler(this.btnChoosePath_Click);
            resources.ApplyResources(this.labelX1, "labelX1");
            this.labelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.labelX1.Name = "labelX1";
            this.labelX1.Click += new System.EventHandler(this.labelX2_Click);
            resources.ApplyResources(this.labelX2, "labelX2");
            this.labelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.labelX2.Name = "labelX2";
            this.labelX2.Click += new System.EventHandler(this.labelX2_Click);
            resources.ApplyResources(this.txtDBName, "txtDBName");
            this.txtDBName.Border.Class = "TextBoxBorder";
            this.txtDBName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.txtDBName.ButtonCustom.DisplayPosition = ((int)(resources.GetObject("txtDBName.ButtonCustom.DisplayPosition")));
            this.txtDBName.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtDBName.ButtonCustom.Image")));
            this.txtDBName.ButtonCustom.Text = resources.GetString("txtDBName.ButtonCustom.Text");
            this.txtDBName.ButtonCustom2.DisplayPosition = ((int)(resources.GetObject("txtDBName.ButtonCustom2.DisplayPosition")));
            this.txtDBName.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtDBName.ButtonCustom2.Image")));
            this.txtDBName.ButtonCustom2.Text = resources.GetString("txtDBName.ButtonCustom2.Text");
            this.txtDBName.Name = "txtDBName";
            this.txtDBName.TextChanged += new System.EventHandler(this.txtDBName_TextChanged);
            this.txtDBName.Enter += new System.EventHandler(this.txtDBName_Enter);
            resources.ApplyResources(this.btnCreate, "btnCreate");
            this.btnCreate.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnCreate.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnCreate.Image = ResourceFile.Data_0_Add_16;
            this.btnCreate.Name = "btnCreate";
            this.btnCreate.Click += new System.EventHandler(this.buttonX1_Click);
            resources.ApplyResources(this.labelX10, "labelX10");
            this.labelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.labelX10.Name = "labelX10";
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
            this.txtCompanyName.TextChanged += new System.EventHandler(this.textBoxX9_TextChanged);
            this.txtCompanyName.Enter += new System.EventHandler(this.txtCompanyName_Enter);
            resources.ApplyResources(this.panel2, "panel2");
            this.panel2.Controls.Add(this.databaseUpdater);
            this.panel2.Name = "panel2";
            resources.ApplyResources(this.databaseUpdater, "databaseUpdater");
            this.databaseUpdater.Canceled = false;
            this.databaseUpdater.IsCancelEnabled = true;
            this.databaseUpdater.Name = "databaseUpdater";
            this.databaseUpdater.OnlyShowError = false;
            this.sqlBrowser.BrowseMode = SgSQLFileBrowser.BrowseMode.Folder;
            this.sqlBrowser.Password = null;
            this.sqlBrowser.Server = null;
            this.sqlBrowser.UserName = null;
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.AliceBlue;
            this.Controls.Add(this.panel2);
            this.Controls.Add(this.panel1);
            this.DoubleBuffered = true;
            this.Name = "FrmNewCompany";
            this.Load += new System.EventHandler(this.FrmNewCompany_Load);
            this.panel1.ResumeLayout(false);
            this.panel2.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
