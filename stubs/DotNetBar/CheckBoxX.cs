// Stand-in for DevComponents DotNetBar: CheckBoxX (a check box drawn by the DotNetBar renderer) and eRenderMode.
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public enum eRenderMode { Global, Instance, Custom }
}

namespace DevComponents.DotNetBar.Controls
{
    public class CheckBoxX : CheckBox
    {
        public eRenderMode RenderMode { get; set; }
    }
}
