// Stand-in for Actipro TabStripPanel: a strip of tabs that shows the selected item's page and hides the others.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace ActiproSoftware.TabStripPanel
{
    public enum TabStripPanelAlignment { Top, Bottom }
    public enum TabStripPanelStyle { Office, Normal, Office2003 }
    public enum TabLayoutStyle { ScrollingSingleRowFixedTabs }
    public enum SharedTabSizeMode { Fit }

    public partial class TabStripPanelItem
    {
        /// <summary>
        /// The image index and image are ignored here; Actipro's item shows its image on the tab.
        /// </summary>
        public TabStripPanelItem(string text, int imageIndex, Image image, Control panel) { Text = text; Panel = panel; }
        public string Text { get { return text; } set { text = value; if (Owner != null) Owner.Invalidate(); } }
        string text = "";
        public Control Panel { get; set; }
        internal FitTabStripPanel Owner;
    }

    public partial class TabStripPanelItemCollection : List<TabStripPanelItem>
    {
        readonly FitTabStripPanel owner;
        internal TabStripPanelItemCollection(FitTabStripPanel owner) { this.owner = owner; }
        public new void Add(TabStripPanelItem item) { item.Owner = owner; base.Add(item); owner.ShowSelected(); }
        public new void AddRange(IEnumerable<TabStripPanelItem> items) { foreach (var i in items) Add(i); }
    }

    public partial class FitTabStripPanel : Control
    {
        int selectedIndex;
        public FitTabStripPanel() { Items = new TabStripPanelItemCollection(this); Height = 23; SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, true); }
        public TabStripPanelItemCollection Items { get; private set; }
        public event EventHandler SelectedIndexChanged;
        public int SelectedIndex
        {
            get { return selectedIndex; }
            set
            {
                if (value < 0 || value >= Items.Count) throw new ArgumentOutOfRangeException("value");
                bool changed = value != selectedIndex; selectedIndex = value; ShowSelected();
                if (changed) { SelectedIndexChanged?.Invoke(this, EventArgs.Empty); OnTabIndexChanged(EventArgs.Empty); }
            }
        }
        public Color TextColor { get; set; } = Color.Black;
        public Color SelectedTextColor { get; set; } = Color.Black;
        public Color SelectedBackColor { get; set; } = Color.White;
        public Color TabBorderLightColor { get; set; } = Color.WhiteSmoke;
        public Color TabBorderDarkColor { get; set; } = Color.Gray;
        /// <summary>
        /// This and the settings below, through TabLayoutStyle, are only stored. The strip here is
        /// always drawn at the top, with no separators or tooltip, whereas Actipro places the strip
        /// at the bottom for Bottom alignment.
        /// </summary>
        public Color SeparatorColor { get; set; } = Color.Gray;
        public string DefaultToolTipText { get; set; }
        public TabStripPanelAlignment Alignment { get; set; }
        public TabLayoutStyle TabLayoutStyle { get; set; }

        internal void ShowSelected()
        {
            for (int i = 0; i < Items.Count; i++)
                if (Items[i].Panel != null) { Items[i].Panel.Visible = i == selectedIndex; if (i == selectedIndex) Items[i].Panel.BringToFront(); }
            Invalidate();
        }

        Rectangle TabBounds(int i) { int w = Items.Count == 0 ? Width : Width / Items.Count; return new Rectangle(i * w, 0, w - 1, Math.Min(Height, StripHeight) - 1); }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            for (int i = 0; i < Items.Count; i++) if (TabBounds(i).Contains(e.Location)) { SelectedIndex = i; break; }
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            e.Graphics.Clear(BackColor);
            for (int i = 0; i < Items.Count; i++)
            {
                var r = TabBounds(i); bool sel = i == selectedIndex;
                if (sel) using (var b = new SolidBrush(SelectedBackColor)) e.Graphics.FillRectangle(b, r);
                using (var p = new Pen(TabBorderDarkColor)) e.Graphics.DrawRectangle(p, r);
                TextRenderer.DrawText(e.Graphics, Items[i].Text, Font, r, sel ? SelectedTextColor : TextColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            }
        }
    }
}
