// Stand-in for ActiproSoftware.Drawing: the background fills that tab strip renderers take.
using System.Drawing;

namespace ActiproSoftware.Drawing
{
    public enum TwoColorLinearGradientStyle { Horizontal, Vertical }
    public enum BackgroundFillRotationType { RotateNoneFlipNone, Rotate180FlipNone }

    public abstract class BackgroundFill { }

    public class SolidColorBackgroundFill : BackgroundFill
    {
        public SolidColorBackgroundFill(Color color) { Color = color; }
        public Color Color { get; set; }
    }

    public class TwoColorLinearGradient : BackgroundFill
    {
        public TwoColorLinearGradient(Color startColor, Color endColor, float angle, TwoColorLinearGradientStyle style, BackgroundFillRotationType rotation)
        { StartColor = startColor; EndColor = endColor; Angle = angle; Style = style; Rotation = rotation; }
        public Color StartColor { get; set; }
        public Color EndColor { get; set; }
        public float Angle { get; set; }
        public TwoColorLinearGradientStyle Style { get; set; }
        public BackgroundFillRotationType Rotation { get; set; }
    }
}
