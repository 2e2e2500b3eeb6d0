/*
 * Help page code-behind; constructing it only loads the page's markup content.
 */
namespace PridaNix.View.Help
{
    public partial class Error_2067919934View
    {
        public Error_2067919934View()
        {
            InitializeComponent();
        }
    }
}
