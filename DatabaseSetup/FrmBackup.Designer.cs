using System;
using System.Text;
using System.Windows.Forms;
using DevComponents.DotNetBar.Controls;
namespace DatabaseSetup
{
    partial class FrmBackup
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmBackup));
            this.panel4 = new System.Windows.Forms.Panel();
            this.labelX4 = new DevComponents.DotNetBar.LabelX();
            this.txtLabel = new DevComponents.DotNetBar.Controls.TextBoxX();
            this.cbCompanies = new System.Windows.Forms.ComboBox();
            this.btnBrowsePath = new DevComponents.DotNetBar.ButtonX();
            this.labelX3 = new DevComponents.DotNetBar.LabelX();
            this.labelX2 = new DevComponents.DotNetBar.LabelX();
            this.txtPath = new DevComponents.DotNetBar.Controls.TextBoxX();
            this.txtFileName = new DevComponents.DotNetBar.Controls.TextBoxX();
            this.btnUpdateDatabase = new DevComponents.DotNetBar.ButtonX();
            this.labelX1 = new DevComponents.DotNetBar.LabelX();
            this.sqlBrowser = new SgSQLFileBrowser.SgSQLFileBrowser();
            this.toolTip1 = new System.Windows.Forms.ToolTip(this.components);
            this.panel4.SuspendLayout();
            this.SuspendLayout();
            // 
            // panel4
            // 
            resources.ApplyResources(this.panel4, "panel4");
            this.panel4.BackColor = System.Drawing.Color.AliceBlue;
            this.panel4.Controls.Add(this.labelX4);
            this.panel4.Controls.Add(this.txtLabel);
            this.panel4.Controls.Add(this.cbCompanies);
            this.panel4.Controls.Add(this.btnBrowsePath);
            this.panel4.Controls.Add(this.labelX3);
            this.panel4.Controls.Add(this.labelX2);
            this.panel4.Controls.Add(this.txtPath);
            this.panel4.Controls.Add(this.txtFileName);
            this.panel4.Controls.Add(this.btnUpdateDatabase);
            this.panel4.Controls.Add(this.labelX1);
            this.panel4.Name = "panel4";
            this.toolTip1.SetToolTip(this.panel4, resources.GetString("panel4.ToolTip"));
            // 
            // labelX4
            // 
            resources.ApplyResources(this.labelX4, "labelX4");
            // 
            // 
            // 
            this.labelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.labelX4.Name = "labelX4";
            this.toolTip1.SetToolTip(this.labelX4, resources.GetString("labelX4.ToolTip"));
            // 
            // txtLabel
            // 
            resources.ApplyResources(this.txtLabel, "txtLabel");
            // 
            // 
            // 
            this.txtLabel.Border.Class = "TextBoxBorder";
            this.txtLabel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.txtLabel.ButtonCustom.DisplayPosition = ((DevComponents.DotNetBar.eButtonPosition)(resources.GetObject("txtLabel.ButtonCustom.DisplayPosition")));
            this.txtLabel.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtLabel.ButtonCustom.Image")));
            this.txtLabel.ButtonCustom.Text = resources.GetString("txtLabel.ButtonCustom.Text");
            this.txtLabel.ButtonCustom2.DisplayPosition = ((DevComponents.DotNetBar.eButtonPosition)(resources.GetObject("txtLabel.ButtonCustom2.DisplayPosition")));
            this.txtLabel.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtLabel.ButtonCustom2.Image")));
            this.txtLabel.ButtonCustom2.Text = resources.GetString("txtLabel.ButtonCustom2.Text");
            this.txtLabel.Name = "txtLabel";
            this.toolTip1.SetToolTip(this.txtLabel, resources.GetString("txtLabel.ToolTip"));
            this.txtLabel.Enter += new System.EventHandler(this.txtLabel_Enter);
            // 
            // cbCompanies
            // 
            resources.ApplyResources(this.cbCompanies, "cbCompanies");
            this.cbCompanies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbCompanies.FormattingEnabled = true;
            this.cbCompanies.Name = "cbCompanies";
            this.toolTip1.SetToolTip(this.cbCompanies, resources.GetString("cbCompanies.ToolTip"));
            this.cbCompanies.SelectedValueChanged += new System.EventHandler(this.cbCompanies_SelectedValueChanged);
            // 
            // btnBrowsePath
            // 
            resources.ApplyResources(this.btnBrowsePath, "btnBrowsePath");
            this.btnBrowsePath.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnBrowsePath.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat;
            this.btnBrowsePath.Image = global::DatabaseSetup.ResourceFile.tbtnOpen_Image;
            this.btnBrowsePath.Name = "btnBrowsePath";
            this.toolTip1.SetToolTip(this.btnBrowsePath, resources.GetString("btnBrowsePath.ToolTip"));
            this.btnBrowsePath.Click += new System.EventHandler(this.btnBrowsePath_Click);
            // 
            // labelX3
            // 
            resources.ApplyResources(this.labelX3, "labelX3");
            // 
            // 
            // 
            this.labelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.labelX3.Name = "labelX3";
            this.toolTip1.SetToolTip(this.labelX3, resources.GetString("labelX3.ToolTip"));
            // 
            // labelX2
            // 
            resources.ApplyResources(this.labelX2, "labelX2");
            // 
            // 
            // 
            this.labelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.labelX2.Name = "labelX2";
            this.toolTip1.SetToolTip(this.labelX2, resources.GetString("labelX2.ToolTip"));
            // 
            // txtPath
            // 
            resources.ApplyResources(this.txtPath, "txtPath");
            // 
            // 
            // 
            this.txtPath.Border.Class = "TextBoxBorder";
            this.txtPath.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.txtPath.ButtonCustom.DisplayPosition = ((DevComponents.DotNetBar.eButtonPosition)(resources.GetObject("txtPath.ButtonCustom.DisplayPosition")));
            this.txtPath.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtPath.ButtonCustom.Image")));
            this.txtPath.ButtonCustom.Text = resources.GetString("txtPath.ButtonCustom.Text");
            this.txtPath.ButtonCustom2.DisplayPosition = ((DevComponents.DotNetBar.eButtonPosition)(resources.GetObject("txtPath.ButtonCustom2.DisplayPosition")));
            this.txtPath.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtPath.ButtonCustom2.Image")));
            this.txtPath.ButtonCustom2.Text = resources.GetString("txtPath.ButtonCustom2.Text");
            this.txtPath.Name = "txtPath";
            this.txtPath.ReadOnly = true;
            this.toolTip1.SetToolTip(this.txtPath, resources.GetString("txtPath.ToolTip"));
            // 
            // txtFileName
            // 
            resources.ApplyResources(this.txtFileName, "txtFileName");
            // 
            // 
            // 
            this.txtFileName.Border.Class = "TextBoxBorder";
            this.txtFileName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.txtFileName.ButtonCustom.DisplayPosition = ((DevComponents.DotNetBar.eButtonPosition)(resources.GetObject("txtFileName.ButtonCustom.DisplayPosition")));
            this.txtFileName.ButtonCustom.Image = ((System.Drawing.Image)(resources.GetObject("txtFileName.ButtonCustom.Image")));
            this.txtFileName.ButtonCustom.Text = resources.GetString("txtFileName.ButtonCustom.Text");
            this.txtFileName.ButtonCustom2.DisplayPosition = ((DevComponents.DotNetBar.eButtonPosition)(resources.GetObject("txtFileName.ButtonCustom2.DisplayPosition")));
            this.txtFileName.ButtonCustom2.Image = ((System.Drawing.Image)(resources.GetObject("txtFileName.ButtonCustom2.Image")));
            this.txtFileName.ButtonCustom2.Text = resources.GetString("txtFileName.ButtonCustom2.Text");
            this.txtFileName.Name = "txtFileName";
            this.toolTip1.SetToolTip(this.txtFileName, resources.GetString("txtFileName.ToolTip"));
            this.txtFileName.Enter += new System.EventHandler(this.txtFileName_Enter);
            // 
            // btnUpdateDatabase
            // 
            resources.ApplyResources(this.btnUpdateDatabase, "btnUpdateDatabase");
            this.btnUpdateDatabase.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnUpdateDatabase.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat;
            this.btnUpdateDatabase.Image = global::DatabaseSetup.ResourceFile.Backup;
            this.btnUpdateDatabase.Name = "btnUpdateDatabase";
            this.toolTip1.SetToolTip(this.btnUpdateDatabase, resources.GetString("btnUpdateDatabase.ToolTip"));
            this.btnUpdateDatabase.Click += new System.EventHandler(this.btnUpdateDatabase_Click);
            // 
            // labelX1
            // 
            resources.ApplyResources(this.labelX1, "labelX1");
            // 
            // 
            // 
            this.labelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square;
            this.labelX1.Name = "labelX1";
            this.toolTip1.SetToolTip(this.labelX1, resources.GetString("labelX1.ToolTip"));
            // 
            // sqlBrowser
            // 
            this.sqlBrowser.BrowseMode = SgSQLFileBrowser.BrowseMode.Backup;
            this.sqlBrowser.Password = null;
            this.sqlBrowser.Server = null;
            this.sqlBrowser.UserName = null;
            // 
            // FrmBackup
            // 
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.panel4);
            this.DoubleBuffered = true;
            this.Name = "FrmBackup";
            this.toolTip1.SetToolTip(this, resources.GetString("$this.ToolTip"));
            this.panel4.ResumeLayout(false);
            this.ResumeLayout(false);
    
        }

        #endregion

        private DevComponents.DotNetBar.ButtonX btnBrowsePath;
        private SgSQLFileBrowser.SgSQLFileBrowser sqlBrowser;
        private DevComponents.DotNetBar.LabelX labelX3;
        private DevComponents.DotNetBar.LabelX labelX2;
        private TextBoxX txtPath;
        private DevComponents.DotNetBar.ButtonX btnUpdateDatabase;
        private TextBoxX txtFileName;
        private Panel panel4;
        private DevComponents.DotNetBar.LabelX labelX1;
        private ComboBox cbCompanies;
        private DevComponents.DotNetBar.LabelX labelX4;
        private TextBoxX txtLabel;
        private ToolTip toolTip1;
    }
}
