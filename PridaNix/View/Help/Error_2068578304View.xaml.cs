/*
 * Help page code-behind whose constructor does nothing but load its markup.
 */
namespace PridaNix.View.Help
{
    public partial class Error_2068578304View
    {
        public Error_2068578304View()
        {
            InitializeComponent();
        }
    }
}
