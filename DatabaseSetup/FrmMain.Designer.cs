using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace DatabaseSetup
{
    partial class FrmMain
    {
        private DevComponents.DotNetBar.ButtonX btnUpdateCompany;

        private DevComponents.DotNetBar.ButtonX btnNewCompany;

        private DevComponents.DotNetBar.ButtonX btnDeleteCompany;
        private DevComponents.DotNetBar.ButtonX btnRestore;
        private DevComponents.DotNetBar.ButtonX btnBackup;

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
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmMain));
            this.btnUpdateCompany = new DevComponents.DotNetBar.ButtonX();
            this.btnNewCompany = new DevComponents.DotNetBar.ButtonX();
            this.btnDeleteCompany = new DevComponents.DotNetBar.ButtonX();
            this.btnRestore = new DevComponents.DotNetBar.ButtonX();
            this.btnBackup = new DevComponents.DotNetBar.ButtonX();
            this.SuspendLayout();
            resources.ApplyResources(this.btnUpdateCompany, "btnUpdateCompany");
            this.btnUpdateCompany.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnUpdateCompany.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnUpdateCompany.Image = ResourceFile.Data_0_Process_2;
            this.btnUpdateCompany.Name = "btnUpdateCompany";
            this.btnUpdateCompany.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right;
            this.btnUpdateCompany.Click += new EventHandler(this.btnUpdateCompany_Click);
            resources.ApplyResources(this.btnNewCompany, "btnNewCompany");
            this.btnNewCompany.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnNewCompany.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnNewCompany.Image = (System.Drawing.Image)(resources.GetObject("btnNewCompany.Image"));
            this.btnNewCompany.Name = "btnNewCompany";
            this.btnNewCompany.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right;
            this.btnNewCompany.Click += new EventHandler(this.btnNewCompany_Click);
            resources.ApplyResources(this.btnDeleteCompany, "btnDeleteCompany");
            this.btnDeleteCompany.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnDeleteCompany.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnDeleteCompany.Image = ResourceFile.Data_0_Delete;
            this.btnDeleteCompany.Name = "btnDeleteCompany";
            this.btnDeleteCompany.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right;
            this.btnDeleteCompany.Click += new EventHandler(this.btnDeleteCompany_Click);
            resources.ApplyResources(this.btnRestore, "btnRestore");
            this.btnRestore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnRestore.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnRestore.Image = ResourceFile.Backup_Restore1;
            this.btnRestore.Name = "btnRestore";
            this.btnRestore.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right;
            this.btnRestore.Click += new EventHandler(this.btnRestore_Click);
            resources.ApplyResources(this.btnBackup, "btnBackup");
            this.btnBackup.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton;
            this.btnBackup.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground;
            this.btnBackup.Image = ResourceFile.Backup1;
            this.btnBackup.Name = "btnBackup";
            this.btnBackup.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right;
            this.btnBackup.Click += new EventHandler(this.btnBackup_Click);
            resources.ApplyResources(this, "$this");
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.AliceBlue;
            this.Controls.Add(this.btnBackup);
            this.Controls.Add(this.btnNewCompany);
            this.Controls.Add(this.btnRestore);
            this.Controls.Add(this.btnDeleteCompany);
            this.Controls.Add(this.btnUpdateCompany);
            this.DoubleBuffered = true;
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.Name = "FrmMain";
            this.Load += new System.EventHandler(this.FrmMain_Load);
            this.ResumeLayout(false);
        }
    }
}
