// Stand-in for DevComponents DotNetBar: ButtonX (a button with a colour table and text alignment), LabelX, and their enums.
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public enum eButtonColor { Flat, Blue, BlueWithBackground, Magenta, MagentaWithBackground, Office2007WithBackground, Orange, OrangeWithBackground }
    public enum eButtonTextAlignment { Left, Center, Right }

    public class ButtonX : Button
    {
        eButtonTextAlignment textAlignment = eButtonTextAlignment.Center;
        public eButtonColor ColorTable { get; set; }

        /// <summary>Where the text stands in the button; the image stands on the other side.</summary>
        public eButtonTextAlignment TextAlignment
        {
            get { return textAlignment; }
            set
            {
                textAlignment = value;
                TextAlign = value == eButtonTextAlignment.Left ? ContentAlignment.MiddleLeft : value == eButtonTextAlignment.Right ? ContentAlignment.MiddleRight : ContentAlignment.MiddleCenter;
                ImageAlign = value == eButtonTextAlignment.Left ? ContentAlignment.MiddleRight : value == eButtonTextAlignment.Right ? ContentAlignment.MiddleLeft : ContentAlignment.MiddleCenter;
            }
        }
    }

    public class LabelX : Label
    {
        public ElementStyle BackgroundStyle { get; } = new ElementStyle();
    }
}
