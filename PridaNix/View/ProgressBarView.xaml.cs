/*
 * Code-behind of the progress bar view; all of its layout comes from markup.
 */
namespace PridaNix.View
{
    public partial class ProgressBarView
    {
        public ProgressBarView()
        {
            InitializeComponent();
        }
    }
}
