// Stand-in for DevComponents DotNetBar: TextBoxX (a text box with a styled border and two optional custom buttons) and eButtonPosition.
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public enum eButtonPosition { Left, Right }

    /// <summary>A custom button's position: set from an int (its order) or from eButtonPosition.</summary>
    public struct ButtonDisplayPosition
    {
        readonly int value;
        ButtonDisplayPosition(int v) { value = v; }
        public static implicit operator ButtonDisplayPosition(int v) { return new ButtonDisplayPosition(v); }
        public static implicit operator ButtonDisplayPosition(eButtonPosition p) { return new ButtonDisplayPosition((int)p); }
        public static implicit operator int(ButtonDisplayPosition p) { return p.value; }
    }

    public class InputButtonSettings
    {
        public ButtonDisplayPosition DisplayPosition { get; set; }
        public Image Image { get; set; }
        public string Text { get; set; }
        public bool Visible { get; set; }
    }
}

namespace DevComponents.DotNetBar.Controls
{
    public class TextBoxX : TextBox
    {
        public ElementStyle Border { get; } = new ElementStyle();
        public InputButtonSettings ButtonCustom { get; } = new InputButtonSettings();
        public InputButtonSettings ButtonCustom2 { get; } = new InputButtonSettings();
    }
}
