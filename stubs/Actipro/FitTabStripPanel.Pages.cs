// Stand-in for Actipro TabStripPanel (continued): child panels added to the strip become its tab pages, shown one at a time below the tabs.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace ActiproSoftware.TabStripPanel
{
    /// <summary>A page of the strip with its own colour (Panel1 to Panel5).</summary>
    public class TabStripPage : Panel
    {
        public Color Color { get { return BackColor; } set { BackColor = value; } }
    }

    public partial class FitTabStripPanel : ISupportInitialize
    {
        internal const int StripHeight = 23;
        readonly List<Control> pages = new List<Control>();
        TabStripPage[] numbered;
        Panel shortcuts;

        public void BeginInit() { }
        public void EndInit() { ShowSelected(); }
        /// <summary>
        /// Only stored: this stub has no tab dragging, whereas Actipro's panel lets the user
        /// reorder tabs when this is true.
        /// </summary>
        public bool CanReorderTabs { get; set; }
        /// <summary>
        /// Only stored: no tab draws an image here, whereas Actipro's tabs show images.
        /// </summary>
        public ImageList ImageList { get; set; }
        public Color BorderColor { get; set; }
        public Size MinimumPanelSize { get; set; }
        public TabStripPanelStyle PanelStyle { get; set; }
        public SharedTabSizeMode TabSizeMode { get; set; }

        /// <summary>The pages in tab order.</summary>
        public List<Control> Tabs { get { return pages; } }
        public Control SelectedTab { get { return pages.Count == 0 ? null : pages[SelectedIndex]; } set { int i = pages.IndexOf(value); if (i >= 0) SelectedIndex = i; } }
        public Control SelectedPanel { get { return SelectedTab; } set { SelectedTab = value; } }
        public int SelectedTabIndex { get { return SelectedIndex; } set { if (value < Items.Count) SelectedIndex = value; } }
        public Panel ShortcutsPanel { get { return shortcuts ?? (shortcuts = new Panel()); } }
        public TabStripPage Panel1 { get { return Numbered(0); } }
        public TabStripPage Panel2 { get { return Numbered(1); } }
        public TabStripPage Panel3 { get { return Numbered(2); } }
        public TabStripPage Panel4 { get { return Numbered(3); } }
        public TabStripPage Panel5 { get { return Numbered(4); } }

        TabStripPage Numbered(int i)
        {
            if (numbered == null) { numbered = new TabStripPage[5]; for (int k = 0; k < 5; k++) Controls.Add(numbered[k] = new TabStripPage { Text = "Panel" + (k + 1) }); }
            return numbered[i];
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (pages.Contains(e.Control)) return;
            pages.Add(e.Control);
            var item = new TabStripPanelItem(e.Control.Text, -1, null, e.Control);
            e.Control.TextChanged += (s, a) => item.Text = e.Control.Text;
            Items.Add(item);
            PerformLayout();
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            foreach (var p in pages) p.Bounds = new Rectangle(0, StripHeight, Width, System.Math.Max(0, Height - StripHeight));
        }
    }
}
