// Stand-in for DevComponents DotNetBar: Bar (a tool or status bar that draws its items' texts), BaseItem and LabelItem.
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    public enum eBarType { Toolbar, StatusBar, MenuBar, DockWindow }
    public enum eDotNetBarStyle { OfficeXP, Office2003, VS2005, Office2007, StyleManagerControlled }

    public class BaseItem : Component
    {
        string text;
        internal Bar Owner;
        public string Name { get; set; }
        public string Text { get { return text; } set { text = value; if (Owner != null) Owner.Invalidate(); } }
    }

    public class LabelItem : BaseItem { }

    public class SubItemsCollection : List<BaseItem>
    {
        readonly Bar owner;
        internal SubItemsCollection(Bar owner) { this.owner = owner; }
        public new void Add(BaseItem item) { item.Owner = owner; base.Add(item); owner.Invalidate(); }
        public new void AddRange(IEnumerable<BaseItem> items) { foreach (var i in items) Add(i); }
    }

    public class Bar : Control, ISupportInitialize
    {
        public Bar() { Items = new SubItemsCollection(this); DoubleBuffered = true; }
        public SubItemsCollection Items { get; private set; }
        public eBarType BarType { get; set; }
        public bool Stretch { get; set; }
        public eDotNetBarStyle Style { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var flags = TextFormatFlags.VerticalCenter | (RightToLeft == RightToLeft.Yes ? TextFormatFlags.Right | TextFormatFlags.RightToLeft : TextFormatFlags.Left);
            // Items are drawn as one string of their texts joined by three spaces, and BarType,
            // Stretch and Style change nothing here; DotNetBar lays out and renders each item
            // itself.
            TextRenderer.DrawText(e.Graphics, string.Join("   ", Items.ConvertAll(i => i.Text ?? "")), Font, ClientRectangle, ForeColor, flags);
        }
    }
}
