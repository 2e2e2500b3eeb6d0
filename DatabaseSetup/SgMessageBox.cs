/*
 * Shows modal message and confirmation boxes built in code; each box is created, shown and
 * disposed within one call. SgMessageBoxForm takes its direction from Session.Language and adds a
 * Cancel button only for Confirm.
 */
using System.Drawing;
using System.Windows.Forms;

namespace DatabaseSetup
{
    /// <summary>Message and confirmation boxes laid out in the session language's direction.</summary>
    public static class SgMessageBox
    {
        public static DialogResult Show(string message)
        {
            using (var f = new SgMessageBoxForm(message, "OK", false)) return f.ShowDialog();
        }

        public static bool Confirm(string message, string okText)
        {
            // Closing with the title bar and clicking Cancel both give Cancel, so only the OK
            // button yields true.
            using (var f = new SgMessageBoxForm(message, okText, true)) return f.ShowDialog() == DialogResult.OK;
        }

        public static void ShowOperationIsDone()
        {
            Show("The operation is done.");
        }
    }

    public class SgMessageBoxForm : Form
    {
        public SgMessageBoxForm(string message, string okText, bool withCancel)
        {
            Text = Application.ProductName;
            Message = message;
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterScreen;
            MinimizeBox = MaximizeBox = false;
            ClientSize = new Size(380, 150);
            RightToLeft = Helper.IsRightToLeftLanguage(Session.Language) ? RightToLeft.Yes : RightToLeft.No;
            // The label is fixed at 356 by 90 pixels; AutoEllipsis cuts text that does not fit
            // instead of growing the box.
            var label = new Label { Text = message, Location = new Point(12, 12), Size = new Size(356, 90), AutoEllipsis = true };
            var ok = new Button { Text = okText, DialogResult = DialogResult.OK, Location = new Point(190, 112), Size = new Size(85, 28) };
            Controls.Add(label);
            Controls.Add(ok);
            AcceptButton = ok;
            // Without Cancel, no CancelButton is set, so Escape does not close a plain message
            // box; the title bar close still does.
            if (withCancel)
            {
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(283, 112), Size = new Size(85, 28) };
                Controls.Add(cancel);
                CancelButton = cancel;
            }
        }

        public string Message { get; private set; }
    }
}
