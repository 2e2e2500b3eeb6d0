// Stand-in for Actipro UIStudio TabStrip: a tab strip whose pages are child controls; the selected page shows.
using System;
using System.Drawing;
using System.Windows.Forms;
using ActiproSoftware.Drawing;

namespace ActiproSoftware.UIStudio.TabStrip
{
    public partial class VisualStudio2005DocumentWindowTabStripRenderer
    {
        /// <summary>
        /// Only TabStripTabSelectedFont is read from this renderer by the stub; its background
        /// fills and unselected font are never drawn, unlike UIStudio, whose renderer paints the
        /// strip with them.
        /// </summary>
        public BackgroundFill TabStripPageDefaultBackgroundFill { get; set; }
        public BackgroundFill TabStripTabContainerBackgroundFill { get; set; }
        public Font TabStripTabSelectedFont { get; set; }
        public Font TabStripTabUnselectedFont { get; set; }
    }

    public partial class TabStripPage : Panel
    {
        public string Key { get; set; }
    }

    public partial class TabStrip : Control, System.ComponentModel.ISupportInitialize
    {
        public void BeginInit() { SuspendLayout(); }
        public void EndInit() { ResumeLayout(); }
        public TabStrip() { SetStyle(ControlStyles.ResizeRedraw, true); }
        public VisualStudio2005DocumentWindowTabStripRenderer Renderer { get; set; }
        public bool AutoSetFocusOnClick { get; set; }
        const int Header = 22;
        public TabStripPage SelectedPage
        {
            get { foreach (Control c in Controls) if (c is TabStripPage && c.Visible) return (TabStripPage)c; return null; }
            set { foreach (Control c in Controls) if (c is TabStripPage) c.Visible = c == value; Invalidate(); }
        }
        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is TabStripPage) { e.Control.Visible = SelectedPage == null || SelectedPage == e.Control; LayoutPages(); }
        }
        protected override void OnResize(EventArgs e) { base.OnResize(e); LayoutPages(); }
        void LayoutPages() { foreach (Control c in Controls) if (c is TabStripPage) c.Bounds = new Rectangle(0, Header, Width, Math.Max(0, Height - Header)); }
        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e); int x = 0;
            foreach (Control c in Controls) if (c is TabStripPage) { int w = TextRenderer.MeasureText(c.Text, Font).Width + 16; if (e.Y < Header && e.X >= x && e.X < x + w) { SelectedPage = (TabStripPage)c; break; } x += w; }
        }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e); int x = 0;
            foreach (Control c in Controls) if (c is TabStripPage)
            {
                var f = c.Visible && Renderer != null && Renderer.TabStripTabSelectedFont != null ? Renderer.TabStripTabSelectedFont : Font;
                int w = TextRenderer.MeasureText(c.Text, Font).Width + 16; var r = new Rectangle(x, 0, w - 1, Header - 1);
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r); TextRenderer.DrawText(e.Graphics, c.Text, f, r, ForeColor); x += w;
            }
        }
    }

    public class TabStripPageEventArgs : EventArgs { }
}

namespace ActiproSoftware.UIStudio.Dock
{
    public enum PanelBorderStyle { None }
}
