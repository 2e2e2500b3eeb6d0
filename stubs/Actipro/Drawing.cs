// Stand-in for ActiproSoftware.Drawing: the background fills that tab strip renderers take.
using System.Drawing;

namespace ActiproSoftware.Drawing
{
    public enum TwoColorLinearGradientStyle { Horizontal, Vertical }
    public enum BackgroundFillRotationType { RotateNoneFlipNone, Rotate180FlipNone }

    public abstract class BackgroundFill { }

    public class SolidColorBackgroundFill : BackgroundFill
    {
        /// <summary>
        /// The colour is dropped here, whereas Actipro's fill keeps it and paints with it.
        /// </summary>
        public SolidColorBackgroundFill(Color color) { }
    }

    public class TwoColorLinearGradient : BackgroundFill
    {
        public TwoColorLinearGradient(Color startColor, Color endColor, float angle, TwoColorLinearGradientStyle style, BackgroundFillRotationType rotation) { }
    }
}
