// Stand-in for DevComponents DotNetBar: ElementStyle (a control's background style) and eCornerType.
namespace DevComponents.DotNetBar
{
    public enum eCornerType { Inherit, Square, Rounded, Diagonal }

    public class ElementStyle
    {
        public string Class { get; set; } = "";
        public eCornerType CornerType { get; set; }
    }
}
