using System.Drawing;
using System.Windows.Forms;

namespace UpdateInstaller.Controls
{
    /// <summary>A read-only log: each line appended in black, or red for an error.</summary>
    public class LogTextBox : RichTextBox
    {
        public LogTextBox()
        {
            ReadOnly = true;
            BackColor = Color.White;
        }

        public void AppendLine(string text, bool isError)
        {
            SelectionStart = TextLength;
            SelectionLength = 0;
            SelectionColor = isError ? Color.Red : Color.Black;
            AppendText(text + "\n");
            SelectionColor = ForeColor;
            ScrollToCaret();
        }
    }
}
