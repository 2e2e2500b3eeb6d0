/*
 * Code-behind of the setup summary view; the constructor just loads its markup.
 */
namespace PridaNix.View
{
    public partial class SetupSummaryView
    {
        public SetupSummaryView()
        {
            InitializeComponent();
        }
    }
}
