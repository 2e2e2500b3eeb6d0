/*
 * Thin WinForms controls: a check box and a group box with no added behavior, a panel that paints
 * a vertical gradient background, and a label whose text follows PlainText and Required. Setting
 * either panel color calls Invalidate, so the panel repaints with the new color.
 */
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using DevComponents.DotNetBar;
using DevComponents.DotNetBar.Controls;

namespace RENNOTIA.Controls
{
    public class SgCheckBox : CheckBoxX { }

    public class SgGroupBox : GroupBox { }

    /// <summary>A panel filled with a gradient from BackColor1 to BackColor2.</summary>
    public class SgPanel : Panel
    {
        Color backColor1 = SystemColors.Control, backColor2 = SystemColors.Control;

        public Color BackColor1 { get { return backColor1; } set { backColor1 = value; Invalidate(); } }
        public Color BackColor2 { get { return backColor2; } set { backColor2 = value; Invalidate(); } }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            // A zero-size panel is skipped, since LinearGradientBrush cannot be built on a
            // rectangle of zero width or height.
            if (Width == 0 || Height == 0) return;
            // Vertical mode blends from BackColor1 at the top to BackColor2 at the bottom; the
            // brush is disposed once the fill is done.
            using (var brush = new LinearGradientBrush(ClientRectangle, backColor1, backColor2, LinearGradientMode.Vertical))
                e.Graphics.FillRectangle(brush, ClientRectangle);
        }
    }

    /// <summary>A caption: PlainText is its text, followed by a star when Required.</summary>
    public class SgLabel : LabelX
    {
        string plainText;
        bool required;

        /// <summary>
        /// AutoHeight is another name for AutoSize.
        /// </summary>
        public bool AutoHeight { get { return AutoSize; } set { AutoSize = value; } }
        public string FormatString { get; set; }
        public string PlainText { get { return plainText; } set { plainText = value; ShowText(); } }
        public bool Required { get { return required; } set { required = value; ShowText(); } }

        /// <summary>
        /// Text is rebuilt from both fields whenever either one changes; for example, PlainText
        /// "Name" with Required true shows "Name *".
        /// </summary>
        void ShowText() { Text = required ? plainText + " *" : plainText; }
    }
}

namespace RENNOTIA.Controls.Panels
{
    /// <summary>A view that hands out its presenter.</summary>
    public interface IBaseView
    {
        object ViewPresenter { get; }
    }
}
