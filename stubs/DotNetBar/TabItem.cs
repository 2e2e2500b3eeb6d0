// Stand-in for DevComponents DotNetBar: TabItem, a tab of a tab strip that a container holds.
using System.ComponentModel;

namespace DevComponents.DotNetBar
{
    public class TabItem : Component
    {
        public TabItem() { }
        public TabItem(IContainer container) { if (container != null) container.Add(this); }
        public string Name { get; set; }
        public string Text { get; set; }
    }
}
