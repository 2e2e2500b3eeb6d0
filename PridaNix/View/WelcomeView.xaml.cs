/*
 * Code-behind of the welcome view; constructing it only loads the markup.
 */
namespace PridaNix.View
{
    public partial class WelcomeView
    {
        public WelcomeView()
        {
            InitializeComponent();
        }
    }
}
