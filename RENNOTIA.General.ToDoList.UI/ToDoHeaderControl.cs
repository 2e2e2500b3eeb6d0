/*
 * Header for the to-do review form holding one checkbox; each change saves the current user's
 * ShowToDoListOnStartup value as "True" or "False", while ComponentInitializer sets the box's
 * initial state and reads the same key at startup.
 */
using System.Windows.Forms;
using RENNOTIA.Framework.Common;
using RENNOTIA.Framework.Configuration;
using RENNOTIA.Framework.Security;
using RENNOTIA.Framework.Service;

namespace RENNOTIA.General.ToDoList.UI
{
    public class ToDoHeaderControl : General.Review.Controls.SgReviewFilter
    {
        private System.ComponentModel.IContainer components;
        public RENNOTIA.Controls.SgCheckBox chbShowToDoListOnStartup;

        public ToDoHeaderControl()
        {
            InitializeComponent();
        }

        private void chbShowToDoListOnStartup_CheckedChanged(object sender, System.EventArgs e)
        {
            IConfigurationService configurationService = ServiceFactory.Create<IConfigurationService>();
            // The key literal must match the ShowToDoListOnStartup constant in
            // ComponentInitializer.
            configurationService.SaveUserConfigurationValue("ShowToDoListOnStartup", this.chbShowToDoListOnStartup.Checked.ToString(), SecurityService.CurrentUser);
        }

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
            this.chbShowToDoListOnStartup = new RENNOTIA.Controls.SgCheckBox();
            this.pnlMain.SuspendLayout();
            this.SuspendLayout();
            // 
            // pnlMain
            // 
            this.pnlMain.Controls.Add(this.chbShowToDoListOnStartup);
            this.pnlMain.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.pnlMain.Size = new System.Drawing.Size(919, 39);
            // 
            // chbShowToDoListOnStartup
            // 
            this.chbShowToDoListOnStartup.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Right)));
            this.chbShowToDoListOnStartup.Location = new System.Drawing.Point(564, 8);
            this.chbShowToDoListOnStartup.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.chbShowToDoListOnStartup.Name = "chbShowToDoListOnStartup";
            this.chbShowToDoListOnStartup.Size = new System.Drawing.Size(332, 24);
            this.chbShowToDoListOnStartup.TabIndex = 0;
            this.chbShowToDoListOnStartup.Text = "با هر بار اجراي اين برنامه اين صفحه را به من نمايش بده";
            this.chbShowToDoListOnStartup.CheckedChanged += new System.EventHandler(this.chbShowToDoListOnStartup_CheckedChanged);
            // 
            // ToDoHeaderControl
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(7F, 24F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Font = new System.Drawing.Font("Traffic", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
            this.Margin = new System.Windows.Forms.Padding(3, 6, 3, 6);
            this.Name = "ToDoHeaderControl";
            this.Size = new System.Drawing.Size(919, 39);
            this.pnlMain.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }
}
