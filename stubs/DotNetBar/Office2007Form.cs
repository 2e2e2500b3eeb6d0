// Stand-in for DevComponents DotNetBar: Office2007Form, a form drawn in the Office 2007 style (here a plain form).
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public class Office2007Form : Form { }
}
