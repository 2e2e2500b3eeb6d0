/*
 * Code-behind whose constructor just builds the setup-change view from its markup.
 */
namespace PridaNix.View
{
    public partial class ChangeSetupView
    {
        public ChangeSetupView()
        {
            InitializeComponent();
        }
    }
}
